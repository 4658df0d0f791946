Partial Public Class XtraReport1
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' The report for invoices with Traslado taxes and no Retencion. Its arguments are those of
    ''' XtraReport3, in the same order; hasPedimento shows or hides the customs section.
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
        ' This call creates the designer-built components, including the parameters set below, so
        ' it must come before any Value assignment.
        Me.InitializeComponent()
        ' Each argument goes into the report parameter with the same purpose. ExpedidoEn arrives
        ' already trimmed by the caller and is "" when the invoice has no ExpedidoEn address.
        Me.parCadenaOriginal.Value = cadenaOriginal
        parEmisor_Nombre.Value = Emisor_nombre
        parEmisor_RFC.Value = Emisor_RFC
        parEmisor_Dir.Value = Emisor_Direccion
        parEmisor_Colonia.Value = Emisor_Colonia
        parEmisor_CDyEDO.Value = Emisor_CDyEdo
        parEmisor_ExpedidoEn.Value = Emisor_ExpedidoEn

        ' The customer block mirrors the issuer block but has no ExpedidoEn line.
        parReceptor_Nombre.Value = Receptor_Nombre
        parReceptor_RFC.Value = Receptor_RFC
        parReceptor_Dir.Value = Receptor_Direccion
        parReceptor_Colonia.Value = Receptor_Colonia
        parReceptor_CDyEDO.Value = Receptor_CDyEdo
        ' The caller builds this text from the invoice total, so 100.00 arrives as "CIEN PESOS
        ' 00/100".
        parImporteLetra.Value = Importe_Letra
        'Pedimento
        DetailReport6.Visible = hasPedimento
    End Sub

End Class
