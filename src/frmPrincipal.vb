Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Localization
Imports Microsoft.Win32
Imports System.IO
Imports System.Xml
Imports System.Data.SqlClient

Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    Friend WithEvents picPublicidad As System.Windows.Forms.PictureBox
    Friend WithEvents PrintPreviewBarItem26 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarCheckItem14 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem15 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem16 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem17 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents mnuCambiaCarpeta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents dlgFolderBrowser As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents tvFechas As System.Windows.Forms.TreeView
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents tvEmisor As System.Windows.Forms.TreeView
    Friend WithEvents lblTitPorMes As System.Windows.Forms.Label
    Friend WithEvents lblTitPorEmpresa As System.Windows.Forms.Label
    Friend WithEvents bgWorkerDownload As System.ComponentModel.BackgroundWorker
    Friend WithEvents barMensajes As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem

    Private Sub frmPrincipal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        versionMenor = False

        PreviewLocalizer.Active = New Localizer()

        ' This is the default path. ChecaRegistro replaces it with the folder stored for the user.
        rutaFacturas = Application.StartupPath + "\facturas"

        ' Buscamos y actualizamos registro
        ChecaRegistro()

        'Crea arreglo con los nombre de archivos de facturas y lo llena
        ObtieneArchivosXMLdeFacturas()

        ' Obtiene información de los archivos XML de facturas
        ObtieneInfoDeXMLdeFacturas()

        ' Llenamos arboles
        LlenaArboles()
        ClearBackColor(tvEmisor)
        ClearBackColor(tvFechas)

        'Bajar banner
        Try
            picPublicidad.ImageLocation = "http://www.selvotor.example/_pubfact/publi.jpg"
        Catch exc As Exception
            picPublicidad.Image = My.Resources.Resources.banner
        End Try

        OcultaOpcionesBarra()
        ' OcultaOpcionesBarra has just run. When no invoice was loaded, PrintPreviewBarItem26 is
        ' shown and enabled.
        If DataFacturas Is Nothing Then
            PrintPreviewBarItem26.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            PrintPreviewBarItem26.Enabled = True
        End If

    End Sub

    Public DataFacturas() As stcFacturas

    Private Sub ClearBackColor(ByVal Arbol As TreeView)
        Dim root As TreeNode
        For Each root In Arbol.Nodes
            ClearRecursive(root)
        Next
    End Sub


    ''' <summary>
    ''' Only descendants are recoloured. The root node passed in keeps its own BackColor.
    ''' </summary>
    Private Sub ClearRecursive(ByVal treeNode As TreeNode)
        Dim tn As TreeNode
        For Each tn In treeNode.Nodes
            tn.BackColor = Color.White
            ClearRecursive(tn)
        Next
    End Sub

    Public ArchivosXML() As FileInfo
    Public nFiles As Integer ' Número de archivos de facturas en la carpeta
    Public rutaFacturas As String
    Public versionMenor As Boolean

    Private Sub ObtieneArchivosXMLdeFacturas()

        nFiles = 0
        ArchivosXML = Nothing
        Try
            ' Any error while walking the folder is swallowed. The files collected up to that
            ' point are kept.
            ObtieneArchivos(rutaFacturas)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub ObtieneArchivos(ByVal path As String)

        ' A file path is also accepted and is added as a single entry.
        If System.IO.File.Exists(path) Then
            ProcesaArchivos(path)
        ElseIf System.IO.Directory.Exists(path) Then
            ProcesaDirectorios(path)
        End If

    End Sub

    Private Sub ProcesaDirectorios(ByVal targetDirectory As String)

        ' Only *.xml files are taken, from this folder and every subfolder below it.
        Dim fileEntries() As String = System.IO.Directory.GetFiles(targetDirectory, "*.xml")

        For Each fileName As String In fileEntries
            ProcesaArchivos(fileName)
        Next

        Dim subdirectoryEntries() As String = System.IO.Directory.GetDirectories(targetDirectory)

        For Each subdirectory As String In subdirectoryEntries
            ' A subfolder that cannot be read is skipped; the walk goes on with the rest.
            Try
                ProcesaDirectorios(subdirectory)
            Catch ex As UnauthorizedAccessException
            End Try
        Next

    End Sub

    Private Sub ProcesaArchivos(ByVal path As String)

        Dim fi As New FileInfo(path)

        ' nFiles is both the count and the next free index. If no file is found, ArchivosXML stays
        ' Nothing, and the next step checks for that.
        ReDim Preserve ArchivosXML(nFiles)
        ArchivosXML(nFiles) = fi

        Console.WriteLine("Path: " + path)

        nFiles = nFiles + 1

    End Sub

    Private Sub ObtieneInfoDeXMLdeFacturas()

        Dim n As Integer
        n = 0

        ' ArchivosXML is Nothing when no file was found. The message box returns without filling
        ' DataFacturas.
        If ArchivosXML Is Nothing Then
            MessageBox.Show("No hay facturas dentro de la carpeta" & vbCrLf & "Favor de agregar los archivos a la carpeta", "Selvotor", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, MessageBoxOptions.ServiceNotification)
            Exit Sub
        End If

        If ArchivosXML.Length = 0 Then
            MessageBox.Show("No hay facturas dentro de la carpeta" & vbCrLf & "Favor de agregar los archivos a la carpeta", "Selvotor", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, MessageBoxOptions.ServiceNotification)
            Exit Sub
        End If

        For Each fi As System.IO.FileInfo In ArchivosXML
            Dim reader As XmlTextReader = Nothing
            Try
                ' The slot is made before parsing, and n only advances after the reader closes. A
                ' file that throws has its reader closed and its slot dropped in the Catch.
                ReDim Preserve DataFacturas(n)
                DataFacturas(n).Archivo = fi.FullName
                reader = New XmlTextReader(fi.FullName)
                ' With no resolver, DTDs and external entities named in the file are not fetched.
                reader.XmlResolver = Nothing
                reader.Read()

                While Not reader.EOF

                    If reader.IsStartElement Then

                        ' reader.Name includes any namespace prefix, so only elements written
                        ' exactly as Comprobante or Emisor are read.
                        If reader.Name = "Comprobante" Then
                            DataFacturas(n).Fecha = reader.GetAttribute("fecha")
                            DataFacturas(n).Serie = reader.GetAttribute("serie")
                            DataFacturas(n).Folio = reader.GetAttribute("folio")
                            DataFacturas(n).version = reader.GetAttribute("version")
                            ' unico keeps the load position of the invoice. DataFacturas is
                            ' re-sorted twice later, so each tree node carries this value in its
                            ' Tag instead of relying on the array index.
                            DataFacturas(n).unico = n
                            ' GetAttribute gives Nothing when the attribute is absent, and VB
                            ' treats that as equal to vbNullString. Missing and empty series both
                            ' become a single space.
                            If DataFacturas(n).Serie = vbNullString Then
                                DataFacturas(n).Serie = " "
                            End If
                        End If

                        If reader.Name = "Emisor" Then
                            DataFacturas(n).RFCEmisor = reader.GetAttribute("rfc")
                            DataFacturas(n).Emisor = reader.GetAttribute("nombre")
                        End If


                    End If ' reader.IsStartElement()

                    reader.Read()
                    ' DoEvents runs once per XML node so the window keeps painting while large
                    ' files are read.
                    Application.DoEvents()
                End While


                reader.Close()
                n = n + 1
            Catch exc As Exception
                If reader IsNot Nothing Then reader.Close()
                ReDim Preserve DataFacturas(n - 1)
            End Try

        Next

    End Sub

    ''' <summary>
    ''' Builds tvFechas by month and tvEmisor by issuer from DataFacturas. Each tree has its own
    ''' Try, so an error in one still lets the other be built.
    ''' </summary>
    Private Sub LlenaArboles()

        Dim n As Integer
        Dim i As Integer
        Dim ultfecha As String

        Dim a As Boolean

        n = 0
        a = True

        If Not DataFacturas Is Nothing Then

            tvFechas.Nodes.Clear()

            Try
                ' Grouping depends on this sort. A new month node is only started when the first
                ' seven characters of Fecha change from the previous invoice. For
                ' "2014-03-15T10:22:00" the month key is "2014-03" and the child text starts with
                ' the day "15".
                Array.Sort(Of stcFacturas)(DataFacturas, New clsSortFecha)
                a = True
                For i = 0 To UBound(DataFacturas)
                    ' Invoices below version 2 get no node in either tree. They are only recorded
                    ' through versionMenor.
                    If DataFacturas(i).version >= 2 Then
                        If a = True Then
                            ultfecha = Mid(DataFacturas(i).Fecha, 1, 7)
                            Dim t As New TreeNode
                            t.Name = ultfecha
                            t.Text = ultfecha
                            t.Tag = ultfecha
                            tvFechas.Nodes.Add(t)

                            Dim t3 As New TreeNode
                            t3.Name = DataFacturas(i).Serie & DataFacturas(i).Folio
                            t3.Text = Mid(DataFacturas(i).Fecha, 9, 2) & "    " & DataFacturas(i).Serie & DataFacturas(i).Folio & "    " & DataFacturas(i).Emisor
                            t3.Tag = DataFacturas(i).unico
                            tvFechas.Nodes(n).Nodes.Add(t3)
                            a = False
                        Else
                            If ultfecha = Mid(DataFacturas(i).Fecha, 1, 7) Then
                                Dim t3 As New TreeNode
                                t3.Name = DataFacturas(i).Serie & DataFacturas(i).Folio
                                t3.Text = Mid(DataFacturas(i).Fecha, 9, 2) & "    " & DataFacturas(i).Serie & DataFacturas(i).Folio & "    " & DataFacturas(i).Emisor
                                t3.Tag = DataFacturas(i).unico
                                tvFechas.Nodes(n).Nodes.Add(t3)
                            Else
                                ultfecha = Mid(DataFacturas(i).Fecha, 1, 7)
                                Dim t As New TreeNode
                                t.Name = ultfecha
                                t.Text = ultfecha
                                t.Tag = ultfecha
                                tvFechas.Nodes.Add(t)
                                ' n always points at the last month node added, so children go
                                ' under the node just created.
                                n = n + 1
                                Dim t3 As New TreeNode
                                t3.Name = DataFacturas(i).Serie & DataFacturas(i).Folio
                                t3.Text = Mid(DataFacturas(i).Fecha, 9, 2) & "    " & DataFacturas(i).Serie & DataFacturas(i).Folio & "    " & DataFacturas(i).Emisor
                                t3.Tag = DataFacturas(i).unico
                                tvFechas.Nodes(n).Nodes.Add(t3)
                            End If
                        End If
                        Application.DoEvents()
                    Else
                        versionMenor = True
                    End If
                Next

                tvFechas.CollapseAll()

            Catch exc As Exception
                MessageBox.Show(exc.Message, "Selvotor", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.ServiceNotification)
            End Try

            Try
                Dim inicial As String

                tvEmisor.Nodes.Clear()
                ' The issuer tree groups by RFCEmisor. The root text is the Emisor name of the
                ' first invoice met for that RFC.
                Array.Sort(Of stcFacturas)(DataFacturas, New clsSortEmisor)
                inicial = ""
                n = 0
                a = True
                For i = 0 To UBound(DataFacturas)
                    If DataFacturas(i).version >= 2 Then
                        If a = True Then
                            inicial = DataFacturas(i).RFCEmisor
                            Dim t As New TreeNode
                            t.Name = inicial
                            t.Text = DataFacturas(i).Emisor
                            t.Tag = inicial
                            tvEmisor.Nodes.Add(t)
                            Dim t3 As New TreeNode
                            t3.Name = DataFacturas(i).Serie & DataFacturas(i).Folio
                            ' The first ten characters of Fecha give the date, for example
                            ' "2014-03-15".
                            t3.Text = Mid(DataFacturas(i).Fecha, 1, 10) & "    " & DataFacturas(i).Serie & DataFacturas(i).Folio
                            t3.Tag = DataFacturas(i).unico
                            tvEmisor.Nodes(n).Nodes.Add(t3)
                            a = False
                        Else
                            If inicial = DataFacturas(i).RFCEmisor Then
                                Dim t3 As New TreeNode
                                t3.Name = DataFacturas(i).Serie & DataFacturas(i).Folio
                                t3.Text = Mid(DataFacturas(i).Fecha, 1, 10) & "    " & DataFacturas(i).Serie & DataFacturas(i).Folio
                                t3.Tag = DataFacturas(i).unico
                                tvEmisor.Nodes(n).Nodes.Add(t3)
                            Else
                                inicial = DataFacturas(i).RFCEmisor
                                Dim t As New TreeNode
                                t.Name = inicial
                                t.Text = DataFacturas(i).Emisor
                                t.Tag = inicial
                                tvEmisor.Nodes.Add(t)
                                n = n + 1
                                Dim t3 As New TreeNode
                                t3.Name = DataFacturas(i).Serie & DataFacturas(i).Folio
                                t3.Text = Mid(DataFacturas(i).Fecha, 1, 10) & "    " & DataFacturas(i).Serie & DataFacturas(i).Folio
                                t3.Tag = DataFacturas(i).unico
                                tvEmisor.Nodes(n).Nodes.Add(t3)
                            End If
                        End If
                        Application.DoEvents()
                    Else
                        versionMenor = True
                    End If

                Next
                tvFechas.CollapseAll()

                ' This re-sorts the roots and children by their Text, meaning issuer name and
                ' date, not by RFC.
                tvEmisor.Sort()
                tvEmisor.CollapseAll()
            Catch exc As Exception
                MessageBox.Show(exc.Message, "Selvotor", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.ServiceNotification)
            End Try
        End If

    End Sub

#Region " Registro "

    Private Sub ChecaRegistro()
        Dim regKey As RegistryKey
        regKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\SELVOTOR\VisFact", True)
        If regKey Is Nothing Then
            regKey = Registry.CurrentUser.CreateSubKey("SOFTWARE\SELVOTOR\VisFact")
        End If

        Dim x As String
        x = ""
        If Not regKey Is Nothing Then
            Try
                ' When Folder is absent the default 0 comes back as the string "0". That marks a
                ' first run, so the default folder is written.
                x = regKey.GetValue("Folder", 0)
                If x = "0" Then
                    x = Application.StartupPath + "\facturas"
                    regKey.SetValue("Folder", x)
                    regKey.Close()
                    rutaFacturas = x
                Else
                    rutaFacturas = x
                End If
            Catch ex As Exception
                rutaFacturas = Application.StartupPath + "\facturas"
            Finally
                regKey.Close()
            End Try
        End If

    End Sub

#End Region

#Region " Registro "

    ''' <summary>
    ''' Writes rutaFacturas as Folder under the current user so ChecaRegistro picks it up on the
    ''' next start.
    ''' </summary>
    Private Sub ActualizaRegistro()
        Dim regKey As RegistryKey
        regKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\SELVOTOR\VisFact", True)
        If regKey Is Nothing Then
            regKey = Registry.CurrentUser.CreateSubKey("SOFTWARE\SELVOTOR\VisFact")
        End If

        If Not regKey Is Nothing Then
            Try
                regKey.SetValue("Folder", rutaFacturas)
                regKey.Close()
            Catch ex As Exception

            Finally
                regKey.Close()
            End Try
        End If

    End Sub

#End Region

End Class
