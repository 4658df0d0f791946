' Declares the controls and parameters of a DevExpress report, plus a constructor that fills the
' report's parameters from plain strings. The constructor first runs InitializeComponent. It then
' copies each argument into the Value of the matching Parameter, grouped into the Emisor values,
' the Receptor values and parImporteLetra. The cells, rows, tables, bands, lines and labels
' declared here are only held as fields, and the shown code reads or changes none of them. A
' Boolean argument finally switches one nested detail report on or off, so the caller decides when
' constructing the report whether that section renders.
Imports DevExpress.XtraReports.UI

Partial Public Class XtraReport2
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Friend WithEvents lets other code in the same assembly reach each control, and lets handlers
    ''' in this class bind to its events through Handles clauses. The numbers in the names carry no
    ''' order: rows, cells and parameters are interleaved rather than grouped by table.
    ''' </summary>
    Friend WithEvents XrTableCell15 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell18 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow23 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell46 As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' Parameter fields such as this one get their values only in the constructor below. The
    ''' constructor does not validate its arguments, so Nothing or empty strings pass straight
    ''' through into Value.
    ''' </summary>
    Friend WithEvents parEmisor_Colonia As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents XrTableRow6 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell16 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell31 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents parReceptor_RFC As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents XrTableRow20 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell45 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents parEmisor_Nombre As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents parEmisor_CDyEDO As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents XrTableCell27 As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' Receives the cadenaOriginal argument exactly as passed, with no trimming, length check or
    ''' reformatting.
    ''' </summary>
    Friend WithEvents parCadenaOriginal As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents Detail3 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrTable5 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow5 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell13 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell14 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell9 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell37 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents parReceptor_CDyEDO As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents parEmisor_Dir As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents XrTableRow17 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrTableCell34 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents parReceptor_Colonia As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents XrTableRow15 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell38 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents parReceptor_Dir As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents XrTable9 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow19 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell42 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow21 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell43 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents parEmisor_RFC As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents XrTableRow22 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell44 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow24 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell47 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Detail5 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrTable6 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrTable4 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow9 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell36 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents parImporteLetra As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents XrTableRow4 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell11 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell12 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow18 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell39 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell48 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell49 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell28 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrTableRow13 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell25 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents parReceptor_Nombre As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrTable2 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow2 As DevExpress.XtraReports.UI.XRTableRow

    ''' <summary>
    ''' Takes fourteen positional arguments, thirteen of them Strings. Swapping two of those, for
    ''' example Emisor_RFC and Emisor_Direccion, still compiles but puts each value into the wrong
    ''' parameter. Emisor_ExpedidoEn comes after Importe_Letra in this list, even though it is
    ''' stored with the other Emisor values.
    ''' </summary>
    Public Sub New(ByVal cadenaOriginal As String, ByVal Emisor_nombre As String, ByVal Emisor_RFC As String, ByVal Emisor_Direccion As String, _
                   ByVal Emisor_Colonia As String, ByVal Emisor_CDyEdo As String, _
                   ByVal Receptor_Nombre As String, ByVal Receptor_RFC As String, ByVal Receptor_Direccion As String, ByVal Receptor_Colonia As String, _
                   ByVal Receptor_CDyEdo As String, _
                   ByVal Importe_Letra As String, ByVal Emisor_ExpedidoEn As String, ByVal hasPedimento As Boolean)
        InitializeComponent()
        ' Runs only after InitializeComponent. This constructor never creates the parameter
        ' objects itself, so moving these assignments above that call would dereference fields
        ' that are not yet set here.
        Me.parCadenaOriginal.Value = cadenaOriginal

        Me.parEmisor_Nombre.Value = Emisor_nombre
        Me.parEmisor_RFC.Value = Emisor_RFC
        Me.parEmisor_Dir.Value = Emisor_Direccion
        Me.parEmisor_Colonia.Value = Emisor_Colonia
        Me.parEmisor_CDyEDO.Value = Emisor_CDyEdo
        Me.parEmisor_ExpedidoEn.Value = Emisor_ExpedidoEn

        ' Mirrors the Emisor block field for field, except that this side has no ExpedidoEn value.
        Me.parReceptor_Nombre.Value = Receptor_Nombre
        Me.parReceptor_RFC.Value = Receptor_RFC
        Me.parReceptor_Dir.Value = Receptor_Direccion
        Me.parReceptor_Colonia.Value = Receptor_Colonia
        Me.parReceptor_CDyEDO.Value = Receptor_CDyEdo

        ' Stored as given, with no conversion, so any formatting must already be done by the
        ' caller. The constructor's last step then copies hasPedimento into DetailReport5.Visible.
        ' Passing False hides that whole nested report section, and passing True shows it.
        Me.parImporteLetra.Value = Importe_Letra
        'Pedimento
        DetailReport5.Visible = hasPedimento
    End Sub

End Class
