''' <summary>Validation of the shown invoice against the validation service stand-in.</summary>
Public Class PruebasValidacion
    Implements IClassFixture(Of Servidor)

    ''' <summary>
    ''' The class fixture starts one Servidor before this class's first test and disposes it after
    ''' its last. Valida selects the first invoice of the first month and returns the preview colour
    ''' and the message, as in "Tomato:El año de aprobación no es correcto.".
    ''' </summary>
    Private Shared Function Valida(ByVal carpeta As String) As String
        Using f = Abre(carpeta)
            f.tvFechas.SelectedNode = f.tvFechas.Nodes(0).Nodes(0)
            Return f.PrintControl1.BackColor.Name & ":" & f.barMensajes.Caption
        End Using
    End Function

    <Fact>
    Public Sub ValidaLaFacturaMostrada()
        Assert.Equal("Gray:", Valida(Carpeta("facturas\A1.xml")))
        ' An empty approval year leaves the preview gray, with the message that the CFD could not
        ' be validated.
        Assert.Equal("Gray:No se pudo validar el CFD de la factura", Valida(Modificada("Comprobante", "anoAprobacion", "")))
    End Sub

    ''' <summary>
    ''' The expected messages are compared verbatim, including the leading space of some of them.
    ''' </summary>
    <Theory>
    <InlineData("Comprobante", "folio", "500", "El RFC no corresponde con el folio y/o la serie.")>
    <InlineData("Comprobante", "anoAprobacion", "2011", "El año de aprobación no es correcto.")>
    <InlineData("Comprobante", "noAprobacion", "99999", "El número de aprobación no es correcto.")>
    <InlineData("Comprobante", "noCertificado", "00001000000100000009", " El folio de la factura no existe.")>
    <InlineData("Emisor", "rfc", "ZZZ990909ZZZ", "El RFC no corresponde con el folio y/o la serie. El folio no corresponde al RFC.")>
    <InlineData("Comprobante", "fecha", "2015-01-10T10:00:00", " La fecha de la factura no está dentro del rango del folio.")>
    Public Sub MarcaEnRojoLoQueNoValida(ByVal elemento As String, ByVal atributo As String, ByVal valor As String, ByVal mensaje As String)
        Assert.Equal("Tomato:" & mensaje, Valida(Modificada(elemento, atributo, valor)))
    End Sub
End Class

''' <summary>
''' This class has no fixture. Because the assembly disables parallel test runs, the Servidor of
''' PruebasValidacion is already killed when this test runs, so nothing listens for the client.
''' </summary>
Public Class PruebasSinServidor
    <Fact>
    Public Sub AvisaCuandoNoHayServidorDeValidacion()
        Using f = Abre(Path.Combine(Datos, "facturas"))
            Elige(f.tvFechas, "A1")
            Assert.Equal("Gray:No se pudo conectar con el servidor de validación.", f.PrintControl1.BackColor.Name & ":" & f.barMensajes.Caption)
        End Using
    End Sub
End Class
