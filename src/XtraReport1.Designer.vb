Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.Parameters

Partial Public Class XtraReport1
    Inherits DevExpress.XtraReports.UI.XtraReport

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ReportHeader = New ReportHeaderBand
        Me.Detail = New DetailBand
        Me.Detail1 = New DetailBand
        Me.DetailReport = New DetailReportBand
        Me.Detail7 = New DetailBand
        Me.DetailReport6 = New DetailReportBand
        Me.Detail2 = New DetailBand
        Me.DetailReport1 = New DetailReportBand
        Me.ReportFooter = New ReportFooterBand
        Me.PageFooter = New PageFooterBand
        Me.TopMarginBand1 = New TopMarginBand
        Me.BottomMarginBand1 = New BottomMarginBand
        Me.XrPageInfo1 = New XRPageInfo
        Me.XrLabel8 = New XRLabel
        Me.XrTable11 = New XRTable
        Me.XrTableRow11 = New XRTableRow
        Me.XrTableCell56 = New XRTableCell
        Me.XrTable6 = New XRTable
        Me.XrTableRow6 = New XRTableRow
        Me.XrTableCell16 = New XRTableCell
        Me.XrTableRow18 = New XRTableRow
        Me.XrTableCell48 = New XRTableCell
        Me.XrLine1 = New XRLine
        Me.XrLabel7 = New XRLabel
        Me.XrTable4 = New XRTable
        Me.XrTableRow4 = New XRTableRow
        Me.XrTableCell12 = New XRTableCell
        Me.XrTableCell11 = New XRTableCell
        Me.XrTableRow3 = New XRTableRow
        Me.XrTableCell15 = New XRTableCell
        Me.XrTableCell9 = New XRTableCell
        Me.XrTableRow9 = New XRTableRow
        Me.XrTableCell6 = New XRTableCell
        Me.XrTableCell36 = New XRTableCell
        Me.XrTable3 = New XRTable
        Me.XrTableRow25 = New XRTableRow
        Me.XrTableCell60 = New XRTableCell
        Me.XrTableCell59 = New XRTableCell
        Me.XrTableCell58 = New XRTableCell
        Me.XrTableCell57 = New XRTableCell
        Me.XrTable10 = New XRTable
        Me.XrTableRow10 = New XRTableRow
        Me.XrTableCell52 = New XRTableCell
        Me.XrTableCell51 = New XRTableCell
        Me.XrTableCell50 = New XRTableCell
        Me.XrTableCell53 = New XRTableCell
        Me.XrTable2 = New XRTable
        Me.XrTableRow2 = New XRTableRow
        Me.XrTableCell8 = New XRTableCell
        Me.XrTableCell5 = New XRTableCell
        Me.XrTableCell4 = New XRTableCell
        Me.XrTableCell41 = New XRTableCell
        Me.XrTableCell2 = New XRTableCell
        Me.XrTable1 = New XRTable
        Me.XrTableRow1 = New XRTableRow
        Me.XrTableCell10 = New XRTableCell
        Me.XrTableCell7 = New XRTableCell
        Me.XrTableCell3 = New XRTableCell
        Me.XrTableCell40 = New XRTableCell
        Me.XrTableCell1 = New XRTableCell
        Me.XrTable7 = New XRTable
        Me.XrTableRow8 = New XRTableRow
        Me.XrTableCell30 = New XRTableCell
        Me.XrTableCell29 = New XRTableCell
        Me.XrTableCell35 = New XRTableCell
        Me.XrTableCell28 = New XRTableCell
        Me.XrTableCell27 = New XRTableCell
        Me.XrTableCell26 = New XRTableCell
        Me.XrTableCell24 = New XRTableCell
        Me.XrTableRow7 = New XRTableRow
        Me.XrTableCell21 = New XRTableCell
        Me.XrTableCell20 = New XRTableCell
        Me.XrTableCell32 = New XRTableCell
        Me.XrTableCell19 = New XRTableCell
        Me.XrTableCell22 = New XRTableCell
        Me.XrTableCell17 = New XRTableCell
        Me.XrTableCell23 = New XRTableCell
        Me.XrLabel6 = New XRLabel
        Me.XrTable8 = New XRTable
        Me.XrTableRow17 = New XRTableRow
        Me.XrTableCell37 = New XRTableCell
        Me.XrTableRow16 = New XRTableRow
        Me.XrTableCell34 = New XRTableCell
        Me.XrTableRow15 = New XRTableRow
        Me.XrTableCell38 = New XRTableCell
        Me.XrTableRow14 = New XRTableRow
        Me.XrTableCell31 = New XRTableCell
        Me.XrTableRow13 = New XRTableRow
        Me.XrTableCell25 = New XRTableCell
        Me.XrTableRow12 = New XRTableRow
        Me.XrTableCell18 = New XRTableCell
        Me.XrTable9 = New XRTable
        Me.XrTableRow24 = New XRTableRow
        Me.XrTableCell47 = New XRTableCell
        Me.XrTableRow23 = New XRTableRow
        Me.XrTableCell46 = New XRTableCell
        Me.XrTableRow22 = New XRTableRow
        Me.XrTableCell44 = New XRTableCell
        Me.XrTableRow21 = New XRTableRow
        Me.XrTableCell43 = New XRTableCell
        Me.XrTableRow20 = New XRTableRow
        Me.XrTableCell45 = New XRTableCell
        Me.XrTableRow19 = New XRTableRow
        Me.XrTableCell42 = New XRTableCell
        Me.XrLabel1 = New XRLabel
        Me.parCadenaOriginal = New Parameter
        Me.parEmisor_Nombre = New Parameter
        Me.parEmisor_RFC = New Parameter
        Me.parEmisor_Dir = New Parameter
        Me.parEmisor_Colonia = New Parameter
        Me.parEmisor_CDyEDO = New Parameter
        Me.parEmisor_ExpedidoEn = New Parameter
        Me.parReceptor_Nombre = New Parameter
        Me.parReceptor_RFC = New Parameter
        Me.parReceptor_Dir = New Parameter
        Me.parReceptor_Colonia = New Parameter
        Me.parReceptor_CDyEDO = New Parameter
        Me.parImporteLetra = New Parameter
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New XRControl() {Me.XrLabel1, Me.XrTable9, Me.XrTable8, Me.XrLabel6, Me.XrTable7})
        Me.ReportHeader.Height = 270
        Me.ReportHeader.Name = "ReportHeader"
        '
        'XrLabel1
        '
        Me.XrLabel1.DataBindings.Add(New XRBinding(Me.parEmisor_Nombre, "Text", ""))
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel1.Location = New System.Drawing.Point(0, 0)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(750, 30)
        '
        'XrTable9
        '
        Me.XrTable9.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrTable9.Location = New System.Drawing.Point(0, 35)
        Me.XrTable9.Name = "XrTable9"
        Me.XrTable9.Rows.AddRange(New XRTableRow() {Me.XrTableRow19, Me.XrTableRow20, Me.XrTableRow21, Me.XrTableRow22, Me.XrTableRow23, Me.XrTableRow24})
        Me.XrTable9.Size = New System.Drawing.Size(370, 150)
        '
        'XrTableRow19
        '
        Me.XrTableRow19.Name = "XrTableRow19"
        Me.XrTableRow19.Cells.AddRange(New XRTableCell() {Me.XrTableCell42})
        '
        'XrTableCell42
        '
        Me.XrTableCell42.Name = "XrTableCell42"
        Me.XrTableCell42.Text = "EMISOR"
        '
        'XrTableRow20
        '
        Me.XrTableRow20.Name = "XrTableRow20"
        Me.XrTableRow20.Cells.AddRange(New XRTableCell() {Me.XrTableCell45})
        '
        'XrTableCell45
        '
        Me.XrTableCell45.DataBindings.Add(New XRBinding(Me.parEmisor_Nombre, "Text", ""))
        Me.XrTableCell45.Name = "XrTableCell45"
        '
        'XrTableRow21
        '
        Me.XrTableRow21.Name = "XrTableRow21"
        Me.XrTableRow21.Cells.AddRange(New XRTableCell() {Me.XrTableCell43})
        '
        'XrTableCell43
        '
        Me.XrTableCell43.DataBindings.Add(New XRBinding(Me.parEmisor_RFC, "Text", ""))
        Me.XrTableCell43.Name = "XrTableCell43"
        '
        'XrTableRow22
        '
        Me.XrTableRow22.Name = "XrTableRow22"
        Me.XrTableRow22.Cells.AddRange(New XRTableCell() {Me.XrTableCell44})
        '
        'XrTableCell44
        '
        Me.XrTableCell44.DataBindings.Add(New XRBinding(Me.parEmisor_Dir, "Text", ""))
        Me.XrTableCell44.Name = "XrTableCell44"
        '
        'XrTableRow23
        '
        Me.XrTableRow23.Name = "XrTableRow23"
        Me.XrTableRow23.Cells.AddRange(New XRTableCell() {Me.XrTableCell46})
        '
        'XrTableCell46
        '
        Me.XrTableCell46.DataBindings.Add(New XRBinding(Me.parEmisor_Colonia, "Text", ""))
        Me.XrTableCell46.Name = "XrTableCell46"
        '
        'XrTableRow24
        '
        Me.XrTableRow24.Name = "XrTableRow24"
        Me.XrTableRow24.Cells.AddRange(New XRTableCell() {Me.XrTableCell47})
        '
        'XrTableCell47
        '
        Me.XrTableCell47.DataBindings.Add(New XRBinding(Me.parEmisor_CDyEDO, "Text", ""))
        Me.XrTableCell47.Name = "XrTableCell47"
        '
        'XrTable8
        '
        Me.XrTable8.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrTable8.Location = New System.Drawing.Point(380, 35)
        Me.XrTable8.Name = "XrTable8"
        Me.XrTable8.Rows.AddRange(New XRTableRow() {Me.XrTableRow12, Me.XrTableRow13, Me.XrTableRow14, Me.XrTableRow15, Me.XrTableRow16, Me.XrTableRow17})
        Me.XrTable8.Size = New System.Drawing.Size(370, 150)
        '
        'XrTableRow12
        '
        Me.XrTableRow12.Name = "XrTableRow12"
        Me.XrTableRow12.Cells.AddRange(New XRTableCell() {Me.XrTableCell18})
        '
        'XrTableCell18
        '
        Me.XrTableCell18.Name = "XrTableCell18"
        Me.XrTableCell18.Text = "RECEPTOR"
        '
        'XrTableRow13
        '
        Me.XrTableRow13.Name = "XrTableRow13"
        Me.XrTableRow13.Cells.AddRange(New XRTableCell() {Me.XrTableCell25})
        '
        'XrTableCell25
        '
        Me.XrTableCell25.DataBindings.Add(New XRBinding(Me.parReceptor_Nombre, "Text", ""))
        Me.XrTableCell25.Name = "XrTableCell25"
        '
        'XrTableRow14
        '
        Me.XrTableRow14.Name = "XrTableRow14"
        Me.XrTableRow14.Cells.AddRange(New XRTableCell() {Me.XrTableCell31})
        '
        'XrTableCell31
        '
        Me.XrTableCell31.DataBindings.Add(New XRBinding(Me.parReceptor_RFC, "Text", ""))
        Me.XrTableCell31.Name = "XrTableCell31"
        '
        'XrTableRow15
        '
        Me.XrTableRow15.Name = "XrTableRow15"
        Me.XrTableRow15.Cells.AddRange(New XRTableCell() {Me.XrTableCell38})
        '
        'XrTableCell38
        '
        Me.XrTableCell38.DataBindings.Add(New XRBinding(Me.parReceptor_Dir, "Text", ""))
        Me.XrTableCell38.Name = "XrTableCell38"
        '
        'XrTableRow16
        '
        Me.XrTableRow16.Name = "XrTableRow16"
        Me.XrTableRow16.Cells.AddRange(New XRTableCell() {Me.XrTableCell34})
        '
        'XrTableCell34
        '
        Me.XrTableCell34.DataBindings.Add(New XRBinding(Me.parReceptor_Colonia, "Text", ""))
        Me.XrTableCell34.Name = "XrTableCell34"
        '
        'XrTableRow17
        '
        Me.XrTableRow17.Name = "XrTableRow17"
        Me.XrTableRow17.Cells.AddRange(New XRTableCell() {Me.XrTableCell37})
        '
        'XrTableCell37
        '
        Me.XrTableCell37.DataBindings.Add(New XRBinding(Me.parReceptor_CDyEDO, "Text", ""))
        Me.XrTableCell37.Name = "XrTableCell37"
        '
        'XrLabel6
        '
        Me.XrLabel6.DataBindings.Add(New XRBinding(Me.parEmisor_ExpedidoEn, "Text", ""))
        Me.XrLabel6.Location = New System.Drawing.Point(0, 190)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Size = New System.Drawing.Size(750, 20)
        '
        'XrTable7
        '
        Me.XrTable7.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrTable7.Location = New System.Drawing.Point(0, 215)
        Me.XrTable7.Name = "XrTable7"
        Me.XrTable7.Rows.AddRange(New XRTableRow() {Me.XrTableRow7, Me.XrTableRow8})
        Me.XrTable7.Size = New System.Drawing.Size(750, 50)
        '
        'XrTableRow7
        '
        Me.XrTableRow7.Name = "XrTableRow7"
        Me.XrTableRow7.Cells.AddRange(New XRTableCell() {Me.XrTableCell23, Me.XrTableCell17, Me.XrTableCell22, Me.XrTableCell19, Me.XrTableCell32, Me.XrTableCell20, Me.XrTableCell21})
        '
        'XrTableCell23
        '
        Me.XrTableCell23.Name = "XrTableCell23"
        Me.XrTableCell23.Text = "Serie"
        '
        'XrTableCell17
        '
        Me.XrTableCell17.Name = "XrTableCell17"
        Me.XrTableCell17.Text = "Folio"
        '
        'XrTableCell22
        '
        Me.XrTableCell22.Name = "XrTableCell22"
        Me.XrTableCell22.Text = "Fecha"
        '
        'XrTableCell19
        '
        Me.XrTableCell19.Name = "XrTableCell19"
        Me.XrTableCell19.Text = "No. Aprobación"
        '
        'XrTableCell32
        '
        Me.XrTableCell32.Name = "XrTableCell32"
        Me.XrTableCell32.Text = "Año Aprobación"
        '
        'XrTableCell20
        '
        Me.XrTableCell20.Name = "XrTableCell20"
        Me.XrTableCell20.Text = "No. Certificado"
        '
        'XrTableCell21
        '
        Me.XrTableCell21.Name = "XrTableCell21"
        Me.XrTableCell21.Text = "Forma de Pago"
        '
        'XrTableRow8
        '
        Me.XrTableRow8.Name = "XrTableRow8"
        Me.XrTableRow8.Cells.AddRange(New XRTableCell() {Me.XrTableCell24, Me.XrTableCell26, Me.XrTableCell27, Me.XrTableCell28, Me.XrTableCell35, Me.XrTableCell29, Me.XrTableCell30})
        '
        'XrTableCell24
        '
        Me.XrTableCell24.DataBindings.Add(New XRBinding("Text", Nothing, "Comprobante.serie"))
        Me.XrTableCell24.Name = "XrTableCell24"
        '
        'XrTableCell26
        '
        Me.XrTableCell26.DataBindings.Add(New XRBinding("Text", Nothing, "Comprobante.folio"))
        Me.XrTableCell26.Name = "XrTableCell26"
        '
        'XrTableCell27
        '
        Me.XrTableCell27.DataBindings.Add(New XRBinding("Text", Nothing, "Comprobante.fecha"))
        Me.XrTableCell27.Name = "XrTableCell27"
        '
        'XrTableCell28
        '
        Me.XrTableCell28.DataBindings.Add(New XRBinding("Text", Nothing, "Comprobante.noAprobacion"))
        Me.XrTableCell28.Name = "XrTableCell28"
        '
        'XrTableCell35
        '
        Me.XrTableCell35.DataBindings.Add(New XRBinding("Text", Nothing, "Comprobante.anoAprobacion"))
        Me.XrTableCell35.Name = "XrTableCell35"
        '
        'XrTableCell29
        '
        Me.XrTableCell29.DataBindings.Add(New XRBinding("Text", Nothing, "Comprobante.noCertificado"))
        Me.XrTableCell29.Name = "XrTableCell29"
        '
        'XrTableCell30
        '
        Me.XrTableCell30.DataBindings.Add(New XRBinding("Text", Nothing, "Comprobante.formaDePago"))
        Me.XrTableCell30.Name = "XrTableCell30"
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New XRControl() {Me.XrTable1})
        Me.Detail.Height = 25
        Me.Detail.Name = "Detail"
        '
        'XrTable1
        '
        Me.XrTable1.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrTable1.Location = New System.Drawing.Point(0, 0)
        Me.XrTable1.Name = "XrTable1"
        Me.XrTable1.Rows.AddRange(New XRTableRow() {Me.XrTableRow1})
        Me.XrTable1.Size = New System.Drawing.Size(750, 25)
        '
        'XrTableRow1
        '
        Me.XrTableRow1.Name = "XrTableRow1"
        Me.XrTableRow1.Cells.AddRange(New XRTableCell() {Me.XrTableCell1, Me.XrTableCell40, Me.XrTableCell3, Me.XrTableCell7, Me.XrTableCell10})
        '
        'XrTableCell1
        '
        Me.XrTableCell1.Name = "XrTableCell1"
        Me.XrTableCell1.Text = "Cantidad"
        '
        'XrTableCell40
        '
        Me.XrTableCell40.Name = "XrTableCell40"
        Me.XrTableCell40.Text = "Unidad"
        '
        'XrTableCell3
        '
        Me.XrTableCell3.Name = "XrTableCell3"
        Me.XrTableCell3.Text = "Descripción"
        Me.XrTableCell3.Weight = 3
        '
        'XrTableCell7
        '
        Me.XrTableCell7.Name = "XrTableCell7"
        Me.XrTableCell7.Text = "Valor Unitario"
        Me.XrTableCell7.Weight = 1.2
        '
        'XrTableCell10
        '
        Me.XrTableCell10.Name = "XrTableCell10"
        Me.XrTableCell10.Text = "Importe"
        Me.XrTableCell10.Weight = 1.2
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New XRControl() {Me.XrTable2})
        Me.Detail1.Height = 25
        Me.Detail1.Name = "Detail1"
        '
        'XrTable2
        '
        Me.XrTable2.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrTable2.Location = New System.Drawing.Point(0, 0)
        Me.XrTable2.Name = "XrTable2"
        Me.XrTable2.Rows.AddRange(New XRTableRow() {Me.XrTableRow2})
        Me.XrTable2.Size = New System.Drawing.Size(750, 25)
        '
        'XrTableRow2
        '
        Me.XrTableRow2.Name = "XrTableRow2"
        Me.XrTableRow2.Cells.AddRange(New XRTableCell() {Me.XrTableCell2, Me.XrTableCell41, Me.XrTableCell4, Me.XrTableCell5, Me.XrTableCell8})
        '
        'XrTableCell2
        '
        Me.XrTableCell2.DataBindings.Add(New XRBinding("Text", Nothing, "Concepto.cantidad"))
        Me.XrTableCell2.Name = "XrTableCell2"
        '
        'XrTableCell41
        '
        Me.XrTableCell41.DataBindings.Add(New XRBinding("Text", Nothing, "Concepto.unidad"))
        Me.XrTableCell41.Name = "XrTableCell41"
        '
        'XrTableCell4
        '
        Me.XrTableCell4.DataBindings.Add(New XRBinding("Text", Nothing, "Concepto.descripcion"))
        Me.XrTableCell4.Name = "XrTableCell4"
        Me.XrTableCell4.Weight = 3
        '
        'XrTableCell5
        '
        Me.XrTableCell5.DataBindings.Add(New XRBinding("Text", Nothing, "Concepto.valorUnitario"))
        Me.XrTableCell5.Name = "XrTableCell5"
        Me.XrTableCell5.Weight = 1.2
        '
        'XrTableCell8
        '
        Me.XrTableCell8.DataBindings.Add(New XRBinding("Text", Nothing, "Concepto.importe"))
        Me.XrTableCell8.Name = "XrTableCell8"
        Me.XrTableCell8.Weight = 1.2
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New Band() {Me.Detail1})
        Me.DetailReport.DataMember = "Concepto"
        Me.DetailReport.Name = "DetailReport"
        '
        'Detail7
        '
        Me.Detail7.Controls.AddRange(New XRControl() {Me.XrTable10})
        Me.Detail7.Height = 25
        Me.Detail7.Name = "Detail7"
        '
        'XrTable10
        '
        Me.XrTable10.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrTable10.Location = New System.Drawing.Point(0, 0)
        Me.XrTable10.Name = "XrTable10"
        Me.XrTable10.Rows.AddRange(New XRTableRow() {Me.XrTableRow10})
        Me.XrTable10.Size = New System.Drawing.Size(750, 25)
        '
        'XrTableRow10
        '
        Me.XrTableRow10.Name = "XrTableRow10"
        Me.XrTableRow10.Cells.AddRange(New XRTableCell() {Me.XrTableCell53, Me.XrTableCell50, Me.XrTableCell51, Me.XrTableCell52})
        '
        'XrTableCell53
        '
        Me.XrTableCell53.Name = "XrTableCell53"
        Me.XrTableCell53.Text = "Pedimento"
        '
        'XrTableCell50
        '
        Me.XrTableCell50.DataBindings.Add(New XRBinding("Text", Nothing, "InformacionAduanera.numero"))
        Me.XrTableCell50.Name = "XrTableCell50"
        '
        'XrTableCell51
        '
        Me.XrTableCell51.DataBindings.Add(New XRBinding("Text", Nothing, "InformacionAduanera.fecha"))
        Me.XrTableCell51.Name = "XrTableCell51"
        '
        'XrTableCell52
        '
        Me.XrTableCell52.DataBindings.Add(New XRBinding("Text", Nothing, "InformacionAduanera.aduana"))
        Me.XrTableCell52.Name = "XrTableCell52"
        '
        'DetailReport6
        '
        Me.DetailReport6.Bands.AddRange(New Band() {Me.Detail7})
        Me.DetailReport6.DataMember = "InformacionAduanera"
        Me.DetailReport6.Name = "DetailReport6"
        '
        'Detail2
        '
        Me.Detail2.Controls.AddRange(New XRControl() {Me.XrTable3})
        Me.Detail2.Height = 20
        Me.Detail2.Name = "Detail2"
        '
        'XrTable3
        '
        Me.XrTable3.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrTable3.Location = New System.Drawing.Point(400, 0)
        Me.XrTable3.Name = "XrTable3"
        Me.XrTable3.Rows.AddRange(New XRTableRow() {Me.XrTableRow25})
        Me.XrTable3.Size = New System.Drawing.Size(350, 20)
        '
        'XrTableRow25
        '
        Me.XrTableRow25.Name = "XrTableRow25"
        Me.XrTableRow25.Cells.AddRange(New XRTableCell() {Me.XrTableCell57, Me.XrTableCell58, Me.XrTableCell59, Me.XrTableCell60})
        '
        'XrTableCell57
        '
        Me.XrTableCell57.Name = "XrTableCell57"
        Me.XrTableCell57.Text = "Traslado"
        '
        'XrTableCell58
        '
        Me.XrTableCell58.DataBindings.Add(New XRBinding("Text", Nothing, "Traslado.impuesto"))
        Me.XrTableCell58.Name = "XrTableCell58"
        '
        'XrTableCell59
        '
        Me.XrTableCell59.DataBindings.Add(New XRBinding("Text", Nothing, "Traslado.tasa"))
        Me.XrTableCell59.Name = "XrTableCell59"
        '
        'XrTableCell60
        '
        Me.XrTableCell60.DataBindings.Add(New XRBinding("Text", Nothing, "Traslado.importe"))
        Me.XrTableCell60.Name = "XrTableCell60"
        '
        'DetailReport1
        '
        Me.DetailReport1.Bands.AddRange(New Band() {Me.Detail2})
        Me.DetailReport1.DataMember = "Traslado"
        Me.DetailReport1.Name = "DetailReport1"
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New XRControl() {Me.XrTable4, Me.XrLabel7, Me.XrLine1, Me.XrTable6, Me.XrTable11, Me.XrLabel8})
        Me.ReportFooter.Height = 330
        Me.ReportFooter.Name = "ReportFooter"
        '
        'XrTable4
        '
        Me.XrTable4.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrTable4.Location = New System.Drawing.Point(500, 5)
        Me.XrTable4.Name = "XrTable4"
        Me.XrTable4.Rows.AddRange(New XRTableRow() {Me.XrTableRow9, Me.XrTableRow3, Me.XrTableRow4})
        Me.XrTable4.Size = New System.Drawing.Size(250, 75)
        '
        'XrTableRow9
        '
        Me.XrTableRow9.Name = "XrTableRow9"
        Me.XrTableRow9.Cells.AddRange(New XRTableCell() {Me.XrTableCell36, Me.XrTableCell6})
        '
        'XrTableCell36
        '
        Me.XrTableCell36.Name = "XrTableCell36"
        Me.XrTableCell36.Text = "Subtotal"
        '
        'XrTableCell6
        '
        Me.XrTableCell6.DataBindings.Add(New XRBinding("Text", Nothing, "Comprobante.subTotal"))
        Me.XrTableCell6.Name = "XrTableCell6"
        '
        'XrTableRow3
        '
        Me.XrTableRow3.Name = "XrTableRow3"
        Me.XrTableRow3.Cells.AddRange(New XRTableCell() {Me.XrTableCell9, Me.XrTableCell15})
        '
        'XrTableCell9
        '
        Me.XrTableCell9.Name = "XrTableCell9"
        Me.XrTableCell9.Text = "Descuento"
        '
        'XrTableCell15
        '
        Me.XrTableCell15.DataBindings.Add(New XRBinding("Text", Nothing, "Comprobante.descuento"))
        Me.XrTableCell15.Name = "XrTableCell15"
        '
        'XrTableRow4
        '
        Me.XrTableRow4.Name = "XrTableRow4"
        Me.XrTableRow4.Cells.AddRange(New XRTableCell() {Me.XrTableCell11, Me.XrTableCell12})
        '
        'XrTableCell11
        '
        Me.XrTableCell11.Name = "XrTableCell11"
        Me.XrTableCell11.Text = "Total"
        '
        'XrTableCell12
        '
        Me.XrTableCell12.DataBindings.Add(New XRBinding("Text", Nothing, "Comprobante.total"))
        Me.XrTableCell12.Name = "XrTableCell12"
        '
        'XrLabel7
        '
        Me.XrLabel7.DataBindings.Add(New XRBinding(Me.parImporteLetra, "Text", ""))
        Me.XrLabel7.Location = New System.Drawing.Point(0, 85)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Size = New System.Drawing.Size(750, 20)
        '
        'XrLine1
        '
        Me.XrLine1.Location = New System.Drawing.Point(0, 110)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.Size = New System.Drawing.Size(750, 5)
        '
        'XrTable6
        '
        Me.XrTable6.Location = New System.Drawing.Point(0, 120)
        Me.XrTable6.Name = "XrTable6"
        Me.XrTable6.Rows.AddRange(New XRTableRow() {Me.XrTableRow18, Me.XrTableRow6})
        Me.XrTable6.Size = New System.Drawing.Size(750, 70)
        '
        'XrTableRow18
        '
        Me.XrTableRow18.Name = "XrTableRow18"
        Me.XrTableRow18.Cells.AddRange(New XRTableCell() {Me.XrTableCell48})
        '
        'XrTableCell48
        '
        Me.XrTableCell48.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrTableCell48.Name = "XrTableCell48"
        Me.XrTableCell48.Text = "Sello digital:"
        '
        'XrTableRow6
        '
        Me.XrTableRow6.Name = "XrTableRow6"
        Me.XrTableRow6.Cells.AddRange(New XRTableCell() {Me.XrTableCell16})
        '
        'XrTableCell16
        '
        Me.XrTableCell16.DataBindings.Add(New XRBinding("Text", Nothing, "Comprobante.sello"))
        Me.XrTableCell16.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrTableCell16.Name = "XrTableCell16"
        Me.XrTableCell16.Weight = 3
        '
        'XrTable11
        '
        Me.XrTable11.Location = New System.Drawing.Point(0, 195)
        Me.XrTable11.Name = "XrTable11"
        Me.XrTable11.Rows.AddRange(New XRTableRow() {Me.XrTableRow11})
        Me.XrTable11.Size = New System.Drawing.Size(750, 20)
        '
        'XrTableRow11
        '
        Me.XrTableRow11.Name = "XrTableRow11"
        Me.XrTableRow11.Cells.AddRange(New XRTableCell() {Me.XrTableCell56})
        '
        'XrTableCell56
        '
        Me.XrTableCell56.Name = "XrTableCell56"
        Me.XrTableCell56.Text = "Cadena original:"
        '
        'XrLabel8
        '
        Me.XrLabel8.DataBindings.Add(New XRBinding(Me.parCadenaOriginal, "Text", ""))
        Me.XrLabel8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel8.Location = New System.Drawing.Point(0, 215)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Size = New System.Drawing.Size(750, 110)
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New XRControl() {Me.XrPageInfo1})
        Me.PageFooter.Height = 25
        Me.PageFooter.Name = "PageFooter"
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Format = "Página {0} de {1}"
        Me.XrPageInfo1.Location = New System.Drawing.Point(600, 0)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Size = New System.Drawing.Size(150, 25)
        '
        'TopMarginBand1
        '
        Me.TopMarginBand1.Height = 50
        Me.TopMarginBand1.Name = "TopMarginBand1"
        '
        'BottomMarginBand1
        '
        Me.BottomMarginBand1.Height = 50
        Me.BottomMarginBand1.Name = "BottomMarginBand1"
        '
        'parCadenaOriginal
        '
        Me.parCadenaOriginal.Name = "parCadenaOriginal"
        '
        'parEmisor_Nombre
        '
        Me.parEmisor_Nombre.Name = "parEmisor_Nombre"
        '
        'parEmisor_RFC
        '
        Me.parEmisor_RFC.Name = "parEmisor_RFC"
        '
        'parEmisor_Dir
        '
        Me.parEmisor_Dir.Name = "parEmisor_Dir"
        '
        'parEmisor_Colonia
        '
        Me.parEmisor_Colonia.Name = "parEmisor_Colonia"
        '
        'parEmisor_CDyEDO
        '
        Me.parEmisor_CDyEDO.Name = "parEmisor_CDyEDO"
        '
        'parEmisor_ExpedidoEn
        '
        Me.parEmisor_ExpedidoEn.Name = "parEmisor_ExpedidoEn"
        '
        'parReceptor_Nombre
        '
        Me.parReceptor_Nombre.Name = "parReceptor_Nombre"
        '
        'parReceptor_RFC
        '
        Me.parReceptor_RFC.Name = "parReceptor_RFC"
        '
        'parReceptor_Dir
        '
        Me.parReceptor_Dir.Name = "parReceptor_Dir"
        '
        'parReceptor_Colonia
        '
        Me.parReceptor_Colonia.Name = "parReceptor_Colonia"
        '
        'parReceptor_CDyEDO
        '
        Me.parReceptor_CDyEDO.Name = "parReceptor_CDyEDO"
        '
        'parImporteLetra
        '
        Me.parImporteLetra.Name = "parImporteLetra"
        '
        'XtraReport1
        '
        Me.Bands.AddRange(New Band() {Me.TopMarginBand1, Me.ReportHeader, Me.Detail, Me.DetailReport, Me.DetailReport6, Me.DetailReport1, Me.ReportFooter, Me.PageFooter, Me.BottomMarginBand1})
        Me.Parameters.AddRange(New Parameter() {Me.parCadenaOriginal, Me.parEmisor_Nombre, Me.parEmisor_RFC, Me.parEmisor_Dir, Me.parEmisor_Colonia, Me.parEmisor_CDyEDO, Me.parEmisor_ExpedidoEn, Me.parReceptor_Nombre, Me.parReceptor_RFC, Me.parReceptor_Dir, Me.parReceptor_Colonia, Me.parReceptor_CDyEDO, Me.parImporteLetra})

    End Sub
    Friend WithEvents ReportHeader As ReportHeaderBand
    Friend WithEvents Detail As DetailBand
    Friend WithEvents Detail1 As DetailBand
    Friend WithEvents DetailReport As DetailReportBand
    Friend WithEvents Detail7 As DetailBand
    Friend WithEvents DetailReport6 As DetailReportBand
    Friend WithEvents Detail2 As DetailBand
    Friend WithEvents DetailReport1 As DetailReportBand
    Friend WithEvents ReportFooter As ReportFooterBand
    Friend WithEvents PageFooter As PageFooterBand
    Friend WithEvents TopMarginBand1 As TopMarginBand
    Friend WithEvents BottomMarginBand1 As BottomMarginBand
    Friend WithEvents XrPageInfo1 As XRPageInfo
    Friend WithEvents XrLabel8 As XRLabel
    Friend WithEvents XrTable11 As XRTable
    Friend WithEvents XrTableRow11 As XRTableRow
    Friend WithEvents XrTableCell56 As XRTableCell
    Friend WithEvents XrTable6 As XRTable
    Friend WithEvents XrTableRow6 As XRTableRow
    Friend WithEvents XrTableCell16 As XRTableCell
    Friend WithEvents XrTableRow18 As XRTableRow
    Friend WithEvents XrTableCell48 As XRTableCell
    Friend WithEvents XrLine1 As XRLine
    Friend WithEvents XrLabel7 As XRLabel
    Friend WithEvents XrTable4 As XRTable
    Friend WithEvents XrTableRow4 As XRTableRow
    Friend WithEvents XrTableCell12 As XRTableCell
    Friend WithEvents XrTableCell11 As XRTableCell
    Friend WithEvents XrTableRow3 As XRTableRow
    Friend WithEvents XrTableCell15 As XRTableCell
    Friend WithEvents XrTableCell9 As XRTableCell
    Friend WithEvents XrTableRow9 As XRTableRow
    Friend WithEvents XrTableCell6 As XRTableCell
    Friend WithEvents XrTableCell36 As XRTableCell
    Friend WithEvents XrTable3 As XRTable
    Friend WithEvents XrTableRow25 As XRTableRow
    Friend WithEvents XrTableCell60 As XRTableCell
    Friend WithEvents XrTableCell59 As XRTableCell
    Friend WithEvents XrTableCell58 As XRTableCell
    Friend WithEvents XrTableCell57 As XRTableCell
    Friend WithEvents XrTable10 As XRTable
    Friend WithEvents XrTableRow10 As XRTableRow
    Friend WithEvents XrTableCell52 As XRTableCell
    Friend WithEvents XrTableCell51 As XRTableCell
    Friend WithEvents XrTableCell50 As XRTableCell
    Friend WithEvents XrTableCell53 As XRTableCell
    Friend WithEvents XrTable2 As XRTable
    Friend WithEvents XrTableRow2 As XRTableRow
    Friend WithEvents XrTableCell8 As XRTableCell
    Friend WithEvents XrTableCell5 As XRTableCell
    Friend WithEvents XrTableCell4 As XRTableCell
    Friend WithEvents XrTableCell41 As XRTableCell
    Friend WithEvents XrTableCell2 As XRTableCell
    Friend WithEvents XrTable1 As XRTable
    Friend WithEvents XrTableRow1 As XRTableRow
    Friend WithEvents XrTableCell10 As XRTableCell
    Friend WithEvents XrTableCell7 As XRTableCell
    Friend WithEvents XrTableCell3 As XRTableCell
    Friend WithEvents XrTableCell40 As XRTableCell
    Friend WithEvents XrTableCell1 As XRTableCell
    Friend WithEvents XrTable7 As XRTable
    Friend WithEvents XrTableRow8 As XRTableRow
    Friend WithEvents XrTableCell30 As XRTableCell
    Friend WithEvents XrTableCell29 As XRTableCell
    Friend WithEvents XrTableCell35 As XRTableCell
    Friend WithEvents XrTableCell28 As XRTableCell
    Friend WithEvents XrTableCell27 As XRTableCell
    Friend WithEvents XrTableCell26 As XRTableCell
    Friend WithEvents XrTableCell24 As XRTableCell
    Friend WithEvents XrTableRow7 As XRTableRow
    Friend WithEvents XrTableCell21 As XRTableCell
    Friend WithEvents XrTableCell20 As XRTableCell
    Friend WithEvents XrTableCell32 As XRTableCell
    Friend WithEvents XrTableCell19 As XRTableCell
    Friend WithEvents XrTableCell22 As XRTableCell
    Friend WithEvents XrTableCell17 As XRTableCell
    Friend WithEvents XrTableCell23 As XRTableCell
    Friend WithEvents XrLabel6 As XRLabel
    Friend WithEvents XrTable8 As XRTable
    Friend WithEvents XrTableRow17 As XRTableRow
    Friend WithEvents XrTableCell37 As XRTableCell
    Friend WithEvents XrTableRow16 As XRTableRow
    Friend WithEvents XrTableCell34 As XRTableCell
    Friend WithEvents XrTableRow15 As XRTableRow
    Friend WithEvents XrTableCell38 As XRTableCell
    Friend WithEvents XrTableRow14 As XRTableRow
    Friend WithEvents XrTableCell31 As XRTableCell
    Friend WithEvents XrTableRow13 As XRTableRow
    Friend WithEvents XrTableCell25 As XRTableCell
    Friend WithEvents XrTableRow12 As XRTableRow
    Friend WithEvents XrTableCell18 As XRTableCell
    Friend WithEvents XrTable9 As XRTable
    Friend WithEvents XrTableRow24 As XRTableRow
    Friend WithEvents XrTableCell47 As XRTableCell
    Friend WithEvents XrTableRow23 As XRTableRow
    Friend WithEvents XrTableCell46 As XRTableCell
    Friend WithEvents XrTableRow22 As XRTableRow
    Friend WithEvents XrTableCell44 As XRTableCell
    Friend WithEvents XrTableRow21 As XRTableRow
    Friend WithEvents XrTableCell43 As XRTableCell
    Friend WithEvents XrTableRow20 As XRTableRow
    Friend WithEvents XrTableCell45 As XRTableCell
    Friend WithEvents XrTableRow19 As XRTableRow
    Friend WithEvents XrTableCell42 As XRTableCell
    Friend WithEvents XrLabel1 As XRLabel
    Friend WithEvents parCadenaOriginal As Parameter
    Friend WithEvents parEmisor_Nombre As Parameter
    Friend WithEvents parEmisor_RFC As Parameter
    Friend WithEvents parEmisor_Dir As Parameter
    Friend WithEvents parEmisor_Colonia As Parameter
    Friend WithEvents parEmisor_CDyEDO As Parameter
    Friend WithEvents parEmisor_ExpedidoEn As Parameter
    Friend WithEvents parReceptor_Nombre As Parameter
    Friend WithEvents parReceptor_RFC As Parameter
    Friend WithEvents parReceptor_Dir As Parameter
    Friend WithEvents parReceptor_Colonia As Parameter
    Friend WithEvents parReceptor_CDyEDO As Parameter
    Friend WithEvents parImporteLetra As Parameter
End Class
