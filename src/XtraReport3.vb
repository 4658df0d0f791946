' Fills a DevExpress report with values the caller supplies; nothing is computed here. The
' constructor first runs InitializeComponent, then copies each string argument into its matching
' report Parameter (the par* fields), and finally shows or hides one detail report band based on a
' Boolean flag. The par* parameters are the state shared between the constructor and the report
' layout, so any part of the report that reads them sees the values set at construction. The other
' fields hold the layout's tables, rows, cells, bands, a line and a label, and are declared Friend
' WithEvents so that handlers in this class can attach to them with Handles clauses.
Imports DevExpress.XtraReports.UI
Partial Public Class XtraReport3
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Takes thirteen strings plus the hasPedimento flag. Every string argument is positional and
    ''' of type String, so swapping two arguments in a call still compiles but prints a value in the
    ''' wrong place. For example, Emisor_ExpedidoEn comes after Importe_Letra rather than next to
    ''' the other Emisor arguments. No argument is validated, so Nothing or empty strings are stored
    ''' as given.
    ''' </summary>
    Public Sub New(ByVal cadenaOriginal As String, _
                   ByVal Emisor_nombre As String, _
                           ByVal Emisor_RFC As String, _
                           ByVal Emisor_Direccion As String, _
                           ByVal Emisor_Colonia As String, _
                           ByVal Emisor_CDyEdo As String, _
                           ByVal Receptor_Nombre As String, _
                           ByVal Receptor_RFC As String, _
                           ByVal Receptor_Direccion As String, _
                           ByVal Receptor_Colonia As String, _
                           ByVal Receptor_CDyEdo As String, _
                           ByVal Importe_Letra As String, _
                           ByVal Emisor_ExpedidoEn As String, hasPedimento As Boolean)
        ' This call must stay first. The par* fields are declared without New, so they are Nothing
        ' until InitializeComponent creates them, and any Value assignment placed above this line
        ' would throw a NullReferenceException.
        Me.InitializeComponent()
        ' Each line maps one argument to one parameter. Parameter names differ slightly from
        ' argument names (Dir for Direccion, CDyEDO for CDyEdo, Nombre for nombre), so check the
        ' pairing when adding or renaming a field.
        Me.parCadenaOriginal.Value = cadenaOriginal
        parEmisor_Nombre.Value = Emisor_nombre
        parEmisor_RFC.Value = Emisor_RFC
        parEmisor_Dir.Value = Emisor_Direccion
        parEmisor_Colonia.Value = Emisor_Colonia
        parEmisor_CDyEDO.Value = Emisor_CDyEdo
        ' ExpedidoEn is the last string argument, but it is stored here together with the other
        ' Emisor values.
        parEmisor_ExpedidoEn.Value = Emisor_ExpedidoEn

        ' The Receptor values follow the same one-to-one pattern as the Emisor values above, in
        ' the same field order: name, RFC, address, colonia, city and state.
        parReceptor_Nombre.Value = Receptor_Nombre
        parReceptor_RFC.Value = Receptor_RFC
        parReceptor_Dir.Value = Receptor_Direccion
        parReceptor_Colonia.Value = Receptor_Colonia
        parReceptor_CDyEDO.Value = Receptor_CDyEdo
        parImporteLetra.Value = Importe_Letra
        ' DetailReport6 is shown only when hasPedimento is True. When the flag is False, the band
        ' and everything inside it are left out of the rendered report.
        DetailReport6.Visible = hasPedimento


    End Sub

    ''' <summary>
    ''' Receives cadenaOriginal in the constructor. Each of the par* Parameter fields below likewise
    ''' receives exactly one constructor argument.
    ''' </summary>
    Friend WithEvents parCadenaOriginal As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents XrTableRow14 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell31 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents parReceptor_RFC As DevExpress.XtraReports.Parameters.Parameter
    ''' <summary>
    ''' A ReportHeaderBand prints its content once, at the start of the report.
    ''' </summary>
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents XrTable8 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow12 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell18 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow13 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell25 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents parReceptor_Nombre As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents XrTableRow15 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell38 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents parReceptor_Dir As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents XrTableRow16 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell34 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents parReceptor_Colonia As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents XrTableRow17 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell37 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents parReceptor_CDyEDO As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents XrTable9 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow19 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell42 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow20 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell45 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents parEmisor_Nombre As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents XrTableRow21 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell43 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents parEmisor_RFC As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents XrTableRow22 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell44 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents parEmisor_Dir As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents XrTableRow23 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell46 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents parEmisor_Colonia As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents XrTableRow24 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell47 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents parEmisor_CDyEDO As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents XrTable7 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow7 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell23 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell17 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell22 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell19 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell32 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell20 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow8 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell24 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell26 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell27 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell28 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell35 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell29 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell21 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell30 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell33 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' A DetailBand prints once for each row of the data source that its parent report or detail
    ''' report band iterates.
    ''' </summary>
    Friend WithEvents Detail3 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrTable5 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow5 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell13 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell14 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell39 As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' A DetailReportBand prints its own detail band (Detail1 here) once for each row of its own
    ''' data member, separately from the main report's rows.
    ''' </summary>
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrTable2 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell4 As DevExpress.XtraReports.UI.XRTableCell
End Class
