' Stand-in for the DevExpress XtraReports types that VisFact calls: not the report engine. A report
' reads its XmlDataPath into a DataSet and lays its bands out into the pages of its printing system.
Imports System.Data
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.Parameters

Namespace DevExpress.XtraReports.Parameters
    Public Class Parameter
        Inherits Component
        Public Property Name As String
        Public Property Description As String
        Public Property Value As Object
    End Class
End Namespace

Namespace DevExpress.XtraReports.UI

    ''' <summary>Binds a property of a control to a parameter or to a column ("Table.column") of the data.</summary>
    Public Class XRBinding
        Public ReadOnly Property PropertyName As String
        Public ReadOnly Property Parameter As Parameter
        Public ReadOnly Property DataMember As String
        Public ReadOnly Property FormatString As String

        Public Sub New(ByVal parameter As Parameter, ByVal propertyName As String, ByVal formatString As String)
            Me.Parameter = parameter
            Me.PropertyName = propertyName
            Me.FormatString = formatString
        End Sub

        Public Sub New(ByVal propertyName As String, ByVal dataSource As Object, ByVal dataMember As String)
            Me.PropertyName = propertyName
            Me.DataMember = dataMember
            Me.FormatString = ""
        End Sub

        Friend Function GetValue(ByVal data As DataSet, ByVal row As DataRow) As String
            Dim value As Object = Nothing
            If Parameter IsNot Nothing Then
                value = Parameter.Value
            Else
                Dim parts() As String = DataMember.Split("."c)
                If row Is Nothing OrElse row.Table.TableName <> parts(0) Then
                    row = Nothing
                    If data.Tables.Contains(parts(0)) AndAlso data.Tables(parts(0)).Rows.Count > 0 Then row = data.Tables(parts(0)).Rows(0)
                End If
                If row IsNot Nothing AndAlso row.Table.Columns.Contains(parts(1)) Then value = row(parts(1))
            End If
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If FormatString = "" Then Return value.ToString()
            Return String.Format(FormatString, value)
        End Function
    End Class

    Public Class XRControl
        Inherits Component
        Public Property Name As String
        Public Property Text As String = ""
        Public Property Location As Point
        Public Property Size As Size
        Public Property Font As Font = New Font("Arial", 8.0!)
        Public Property Borders As BorderSide
        Public Property Visible As Boolean = True
        Public Property Weight As Double = 1
        Public ReadOnly Property Controls As New List(Of XRControl)
        Public ReadOnly Property DataBindings As New List(Of XRBinding)

        ''' <summary>Puts the control and what it holds on the page, within bounds.</summary>
        Friend Overridable Sub Draw(ByVal page As Page, ByVal bounds As RectangleF, ByVal data As DataSet, ByVal row As DataRow)
            Dim text As String = Me.Text
            For Each binding As XRBinding In DataBindings
                If binding.PropertyName = "Text" Then text = binding.GetValue(data, row)
            Next
            page.Bricks.Add(New Brick With {.Bounds = bounds, .Text = text, .Font = Font, .Borders = Borders})
        End Sub
    End Class

    Public Class XRLabel
        Inherits XRControl
    End Class

    Public Class XRTableCell
        Inherits XRLabel
    End Class

    Public Class XRLine
        Inherits XRControl
        Friend Overrides Sub Draw(ByVal page As Page, ByVal bounds As RectangleF, ByVal data As DataSet, ByVal row As DataRow)
            page.Bricks.Add(New Brick With {.Bounds = bounds, .IsLine = True})
        End Sub
    End Class

    ''' <summary>Shows the page number: Format takes {0} for the page and {1} for the page count.</summary>
    Public Class XRPageInfo
        Inherits XRControl
        Public Property Format As String = "{0}"
        Friend Overrides Sub Draw(ByVal page As Page, ByVal bounds As RectangleF, ByVal data As DataSet, ByVal row As DataRow)
            page.Bricks.Add(New Brick With {.Bounds = bounds, .Font = Font, .Borders = Borders, .PageFormat = Format})
        End Sub
    End Class

    Public Class XRTableRow
        Inherits XRControl
        Public ReadOnly Property Cells As New List(Of XRTableCell)
    End Class

    ''' <summary>Lays its rows out top to bottom and their cells left to right, each by its Weight.</summary>
    Public Class XRTable
        Inherits XRControl
        Public ReadOnly Property Rows As New List(Of XRTableRow)

        Friend Overrides Sub Draw(ByVal page As Page, ByVal bounds As RectangleF, ByVal data As DataSet, ByVal row As DataRow)
            Dim y As Single = bounds.Top
            Dim rowsWeight As Double = 0
            For Each tableRow As XRTableRow In Rows
                rowsWeight += tableRow.Weight
            Next
            For Each tableRow As XRTableRow In Rows
                Dim height As Single = CSng(bounds.Height * tableRow.Weight / rowsWeight)
                Dim cellsWeight As Double = 0
                For Each cell As XRTableCell In tableRow.Cells
                    cellsWeight += cell.Weight
                Next
                Dim x As Single = bounds.Left
                For Each cell As XRTableCell In tableRow.Cells
                    Dim width As Single = CSng(bounds.Width * cell.Weight / cellsWeight)
                    If cell.Borders = BorderSide.None Then cell.Borders = Borders
                    cell.Draw(page, New RectangleF(x, y, width, height), data, row)
                    x += width
                Next
                y += height
            Next
        End Sub
    End Class

    Public Class CalculatedField
        Inherits Component
    End Class

    Public Class FormattingRule
        Inherits Component
    End Class

    Public Class Band
        Inherits XRControl
        Public Property Height As Integer
    End Class

    Public Class TopMarginBand
        Inherits Band
    End Class

    Public Class BottomMarginBand
        Inherits Band
    End Class

    Public Class ReportHeaderBand
        Inherits Band
    End Class

    Public Class GroupHeaderBand
        Inherits Band
    End Class

    Public Class DetailBand
        Inherits Band
    End Class

    Public Class ReportFooterBand
        Inherits Band
    End Class

    Public Class PageFooterBand
        Inherits Band
    End Class

    ''' <summary>Prints its detail band once per row of the table named by DataMember.</summary>
    Public Class DetailReportBand
        Inherits Band
        Public Property DataMember As String
        Public ReadOnly Property Bands As New List(Of Band)
    End Class

    ''' <summary>
    ''' CreateDocument lays the visible bands out top to bottom (report header, group header, detail,
    ''' detail reports, report footer) into pages between the margin bands, with the page footer at
    ''' the foot of every page.
    ''' </summary>
    Public Class XtraReport
        Inherits Component
        Private _data As DataSet
        Private _margin As Integer
        Private _footer As Band
        Private _y As Integer
        Public Property Name As String
        Public Property XmlDataPath As String
        Public ReadOnly Property Bands As New List(Of Band)
        Public ReadOnly Property Parameters As New List(Of Parameter)
        Public ReadOnly Property PrintingSystem As New PrintingSystem

        Public Sub CreateDocument()
            PrintingSystem.Begin()
            _data = New DataSet()
            If XmlDataPath <> "" Then _data.ReadXml(XmlDataPath)
            _margin = BandHeight(Of TopMarginBand)(Bands, 100)
            _footer = Bands.Find(Function(b) TypeOf b Is PageFooterBand AndAlso b.Visible)
            NewPage()
            PrintBands(Bands, New DataRow() {Nothing})
            Dim pages As List(Of Page) = PrintingSystem.Pages
            For Each page As Page In pages
                If _footer IsNot Nothing Then Place(page, _footer, FooterTop, Nothing)
                For Each brick As Brick In page.Bricks
                    If brick.PageFormat IsNot Nothing Then brick.Text = String.Format(brick.PageFormat, page.Index + 1, pages.Count)
                Next
            Next
            PrintingSystem.Finish()
        End Sub

        Private Shared Function BandHeight(Of T As Band)(ByVal bands As List(Of Band), ByVal otherwise As Integer) As Integer
            Dim band As Band = bands.Find(Function(b) TypeOf b Is T)
            Return If(band Is Nothing, otherwise, band.Height)
        End Function

        Private ReadOnly Property FooterTop As Integer
            Get
                Return PrintingSystem.PageHeight - BandHeight(Of BottomMarginBand)(Bands, 100) - If(_footer Is Nothing, 0, _footer.Height)
            End Get
        End Property

        Private Sub NewPage()
            PrintingSystem.Pages.Add(New Page(PrintingSystem.Pages.Count))
            _y = _margin
        End Sub

        ''' <summary>Prints the bands of one level: its detail band once per row, any other band once.</summary>
        Private Sub PrintBands(ByVal bands As List(Of Band), ByVal rows As IEnumerable)
            For Each kind As Type In {GetType(ReportHeaderBand), GetType(GroupHeaderBand), GetType(DetailBand), GetType(DetailReportBand), GetType(ReportFooterBand)}
                For Each band As Band In bands
                    If band.GetType() IsNot kind OrElse Not band.Visible Then Continue For
                    Dim detailReport As DetailReportBand = TryCast(band, DetailReportBand)
                    If detailReport IsNot Nothing Then
                        If _data.Tables.Contains(detailReport.DataMember) Then PrintBands(detailReport.Bands, _data.Tables(detailReport.DataMember).Rows)
                    ElseIf kind Is GetType(DetailBand) Then
                        For Each row As DataRow In rows
                            PrintBand(band, row)
                        Next
                    Else
                        PrintBand(band, Nothing)
                    End If
                Next
            Next
        End Sub

        Private Sub PrintBand(ByVal band As Band, ByVal row As DataRow)
            If _y + band.Height > FooterTop AndAlso _y > _margin Then NewPage()
            Place(PrintingSystem.Pages(PrintingSystem.Pages.Count - 1), band, _y, row)
            _y += band.Height
        End Sub

        Private Sub Place(ByVal page As Page, ByVal band As Band, ByVal top As Integer, ByVal row As DataRow)
            For Each control As XRControl In band.Controls
                If control.Visible Then control.Draw(page, New RectangleF(control.Location.X + _margin, control.Location.Y + top, control.Size.Width, control.Size.Height), _data, row)
            Next
        End Sub
    End Class

End Namespace
