' Helper members of the main form: they turn an XML file into a single text string through an XSL
' stylesheet, spell a number out in Spanish words, hide print-preview toolbar options, and handle
' clicks and hovers on pictures and menu items. Two nested comparers order stcFacturas values by
' Fecha or by RFCEmisor, highest first. Choosing a new folder stores it in the shared rutaFacturas
' field and then runs the refresh methods in a fixed sequence. OcultaOpcionesBarra is applied
' again each time the preview's selected page changes.
Imports System.IO
Imports DevExpress.XtraPrinting

Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Preview toolbar check items that OcultaOpcionesBarra hides; WithEvents lets handlers be
    ''' attached to them with Handles clauses.
    ''' </summary>
    Friend WithEvents PrintPreviewBarCheckItem3 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem4 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem5 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem6 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem7 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem8 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem11 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem12 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem13 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem

    ''' <summary>
    ''' Loads the XML file at strFileName, applies the stylesheet found next to the executable, and
    ''' returns the output text. Exceptions from loading or transforming are not caught here and
    ''' reach the caller.
    ''' </summary>
    Private Function CadenaOriginal(ByVal strFileName As String) As String
        Dim strCadena As String = "FALTA LA CADENA ORIGINAL"
        Dim xpDoc As XPath.XPathDocument
        Dim xslTran As Xsl.XslTransform
        xpDoc = New XPath.XPathDocument(strFileName)
        xslTran = New Xsl.XslTransform()
        xslTran.Load(Application.StartupPath & "\Cadena Original Version 2.0.xsl")

        Dim sw As New StringWriter()
        xslTran.Transform(xpDoc, Nothing, sw)
        strCadena = sw.ToString
        ' Spaces become non-breaking spaces (Chr(160)) and hyphens become the minus sign. Standard
        ' line breaking does not split text at these characters.
        strCadena = Replace(strCadena, " ", Chr(160))
        strCadena = Replace(strCadena, "-", "−")
        Return strCadena
    End Function

    ''' <summary>
    ''' Sets twelve preview check items to BarItemVisibility.Never. It is called from
    ''' PrintControl1_SelectedPageChanged, so the hiding is redone on every page change.
    ''' </summary>
    Private Sub OcultaOpcionesBarra()
        PrintPreviewBarCheckItem3.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        PrintPreviewBarCheckItem4.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        PrintPreviewBarCheckItem5.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        PrintPreviewBarCheckItem6.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        PrintPreviewBarCheckItem7.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        PrintPreviewBarCheckItem8.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        PrintPreviewBarCheckItem11.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        PrintPreviewBarCheckItem12.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        PrintPreviewBarCheckItem13.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        PrintPreviewBarCheckItem14.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        PrintPreviewBarCheckItem15.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        PrintPreviewBarCheckItem16.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub

    'convertir valor numerico de la factura a letras
    Private Function Num2Text(ByVal value As Double) As String
        ' Builds the words recursively, and each range delegates smaller parts back to this
        ' function. Select Case tests the cases in order, so each "Is <" case only receives values
        ' above every case before it. For example, 2345 gives "DOS MIL TRESCIENTOS CUARENTA Y
        ' CINCO".
        Select Case value
            Case 0 : Num2Text = "CERO"
            Case 1 : Num2Text = "UN"
            Case 2 : Num2Text = "DOS"
            Case 3 : Num2Text = "TRES"
            Case 4 : Num2Text = "CUATRO"
            Case 5 : Num2Text = "CINCO"
            Case 6 : Num2Text = "SEIS"
            Case 7 : Num2Text = "SIETE"
            Case 8 : Num2Text = "OCHO"
            Case 9 : Num2Text = "NUEVE"
            Case 10 : Num2Text = "DIEZ"
            Case 11 : Num2Text = "ONCE"
            Case 12 : Num2Text = "DOCE"
            Case 13 : Num2Text = "TRECE"
            Case 14 : Num2Text = "CATORCE"
            Case 15 : Num2Text = "QUINCE"
            ' Covers 16 to 19. For example, 17 gives "DIECI" & "SIETE" = "DIECISIETE".
            Case Is < 20 : Num2Text = "DIECI" & Num2Text(value - 10)
            Case 20 : Num2Text = "VEINTE"
            Case Is < 30 : Num2Text = "VEINTI" & Num2Text(value - 20)
            Case 30 : Num2Text = "TREINTA"
            Case 40 : Num2Text = "CUARENTA"
            Case 50 : Num2Text = "CINCUENTA"
            Case 60 : Num2Text = "SESENTA"
            Case 70 : Num2Text = "SETENTA"
            Case 80 : Num2Text = "OCHENTA"
            Case 90 : Num2Text = "NOVENTA"
            ' Tens with units: 47 gives Num2Text(40) & " Y " & Num2Text(7) = "CUARENTA Y SIETE".
            Case Is < 100 : Num2Text = Num2Text(Int(value \ 10) * 10) & " Y " & Num2Text(value Mod 10)
            Case 100 : Num2Text = "CIEN"
            Case Is < 200 : Num2Text = "CIENTO " & Num2Text(value - 100)
            ' Regular hundreds prefix the digit word, so 300 gives "TRES" & "CIENTOS". The
            ' irregular forms 500, 700 and 900 are listed separately.
            Case 200, 300, 400, 600, 800 : Num2Text = Num2Text(Int(value \ 100)) & "CIENTOS"
            Case 500 : Num2Text = "QUINIENTOS"
            Case 700 : Num2Text = "SETECIENTOS"
            Case 900 : Num2Text = "NOVECIENTOS"
            ' 345 gives Num2Text(300) & " " & Num2Text(45) = "TRESCIENTOS CUARENTA Y CINCO".
            Case Is < 1000 : Num2Text = Num2Text(Int(value \ 100) * 100) & " " & Num2Text(value Mod 100)
            Case 1000 : Num2Text = "MIL"
            Case Is < 2000 : Num2Text = "MIL " & Num2Text(value Mod 1000)
            Case Is < 1000000
                Num2Text = Num2Text(Int(value \ 1000)) & " MIL"
                ' A nonzero Double converts to True, so the remainder is appended only when it is
                ' not zero. 2000 yields just "DOS MIL".
                If value Mod 1000 Then Num2Text = Num2Text & " " & Num2Text(value Mod 1000)
            Case 1000000 : Num2Text = "UN MILLON"
            Case Is < 2000000 : Num2Text = "UN MILLON " & Num2Text(value Mod 1000000)
            Case Is < 1000000000000.0#
                Num2Text = Num2Text(Int(value / 1000000)) & " MILLONES"
                ' Int(value / 1000000) is the millions count, and the subtraction leaves the
                ' remainder below a million. For example, 3500000 gives "TRES MILLONES QUINIENTOS
                ' MIL".
                If (value - Int(value / 1000000) * 1000000) Then Num2Text = Num2Text & " " & Num2Text(value - Int(value / 1000000) * 1000000)
            Case 1000000000000.0# : Num2Text = "UN BILLON"
            Case Is < 2000000000000.0#
                ' Here a billion is 10^12, so values from 10^12 up to 2·10^12 are spelled "UN
                ' BILLON" plus the remainder.
                Num2Text = "UN BILLON " & Num2Text(value - Int(value / 1000000000000.0#) * 1000000000000.0#)
            Case Else
                Num2Text = Num2Text(Int(value / 1000000000000.0#)) & " BILLONES"
                If (value - Int(value / 1000000000000.0#) * 1000000000000.0#) Then Num2Text = Num2Text & " " & Num2Text(value - Int(value / 1000000000000.0#) * 1000000000000.0#)
        End Select
    End Function


    Private Sub picLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmAcercaDe.ShowDialog()
    End Sub

    ''' <summary>
    ''' Changes the form's Cursor while the pointer is over PictureBox1. MouseLeave restores the
    ''' default.
    ''' </summary>
    Private Sub picLogo_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseEnter
        Cursor = Cursors.Hand
    End Sub

    Private Sub picLogo_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        Cursor = Cursors.Default
    End Sub

    Private Sub picPublicidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPublicidad.Click
        ' Process.Start with a web address opens it through the shell, normally in the default
        ' browser.
        Process.Start("http://www.vendor.example")
    End Sub

    Private Sub picPublicidad_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picPublicidad.MouseEnter
        Cursor = Cursors.Hand
    End Sub

    Private Sub picPublicidad_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picPublicidad.MouseLeave
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' End stops the whole application at once, without raising the forms' closing events.
    ''' </summary>
    Private Sub PrintPreviewBarItem26_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewBarItem26.ItemClick
        End
    End Sub

    Private Sub PrintControl1_SelectedPageChanged(ByVal sender As Object, ByVal e As PageEventArgs) Handles PrintControl1.SelectedPageChanged
        OcultaOpcionesBarra()
    End Sub


    'Comparadores para ordenamiento
    Public Class clsSortFecha
        Implements IComparer(Of stcFacturas)
        ''' <summary>
        ''' Returns -1 when s1 has the later Fecha, so a sort with this comparer puts the newest
        ''' entries first. Equal dates return 0.
        ''' </summary>
        Public Function Compare(ByVal s1 As stcFacturas, ByVal s2 As stcFacturas) As Integer Implements System.Collections.Generic.IComparer(Of stcFacturas).Compare
            If s1.Fecha > s2.Fecha Then Return -1 ' time1 > time2
            If s2.Fecha > s1.Fecha Then Return 1 ' time1 < time2
            Return 0 ' time1 == time2
        End Function
    End Class


    Public Class clsSortEmisor
        Implements IComparer(Of stcFacturas)
        ''' <summary>
        ''' Same pattern as clsSortFecha, applied to RFCEmisor, so sorting orders entries from the
        ''' highest RFC string to the lowest.
        ''' </summary>
        Public Function Compare(ByVal s1 As stcFacturas, ByVal s2 As stcFacturas) As Integer Implements System.Collections.Generic.IComparer(Of stcFacturas).Compare
            If s1.RFCEmisor > s2.RFCEmisor Then Return -1 ' time1 > time2
            If s2.RFCEmisor > s1.RFCEmisor Then Return 1 ' time1 < time2
            Return 0 ' time1 == time2
        End Function
    End Class

    Partial Public Class Localizer
        Inherits DevExpress.XtraPrinting.Localization.PreviewLocalizer
    End Class

    ''' <summary>
    ''' Opens the folder dialog starting at the current rutaFacturas. Cancelling leaves everything
    ''' unchanged.
    ''' </summary>
    Private Sub mnuCambiaCarpeta_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles mnuCambiaCarpeta.ItemClick
        dlgFolderBrowser.Dispose()
        dlgFolderBrowser.SelectedPath = rutaFacturas
        If dlgFolderBrowser.ShowDialog = DialogResult.OK Then
            ' rutaFacturas is assigned before the parameterless refresh calls, so any of them that
            ' read the field see the newly chosen folder.
            rutaFacturas = dlgFolderBrowser.SelectedPath
            ActualizaRegistro()
            ObtieneArchivosXMLdeFacturas()
            ObtieneInfoDeXMLdeFacturas()
            LlenaArboles()
            ' Both trees have their back colors reset after they are refilled.
            ClearBackColor(tvEmisor)
            ClearBackColor(tvFechas)
        End If
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        frmAcercaDe.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shown fires when the form is first displayed, so the warning appears once at startup if
    ''' versionMenor was set before then.
    ''' </summary>
    Private Sub frmPrincipal_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If versionMenor Then

            MessageBox.Show("Hay facturas cuya versión no es soportada por éste visualizador")
        End If
    End Sub

    ''' <summary>
    ''' Opens the about form modally through its default instance, as PictureBox1_Click does.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        frmAcercaDe.ShowDialog()
    End Sub

End Class
