''' <summary>Viewing an invoice: its report, amount in words, cadena original and preview texts.</summary>
Public Class PruebasFactura

    Private Shared Sub Muestra(ByVal textos As List(Of String), ByVal ParamArray esperados() As String)
        For Each esperado As String In esperados
            Assert.Contains(esperado, textos)
        Next
    End Sub

    <Fact>
    Public Sub MuestraLaFacturaDesdeElArbolPorMes()
        ' Abre writes this folder to the registry and shows the window; the Using disposes the
        ' form when the test ends.
        Using f = Abre(Path.Combine(Datos, "facturas"))
            ' Elige searches only the second level of the tree and matches the node's Name
            ' exactly, so "B7" must be the name of a day node under some month.
            Elige(f.tvFechas, "B7")
            Dim impresos As List(Of String) = Textos(f)
            ' Assert.Contains on a list compares whole elements, so each expected text must equal
            ' one printed text exactly, trailing spaces included: "Hidalgo 5 " with one space,
            ' "Madero  " with two.
            Muestra(impresos, "Comercial Dos", "BBB020202BBB", "Hidalgo 5 ", "64000 , Monterrey", "Cliente Dos", "CCC030303CCC", "Madero  ", "72000 , Puebla",
                    "B", "7", "2010-04-02T09:00:00", "54321", "2009", "00001000000100000002", "Importacion de equipo", "1800.00", "c2VsbG8gQjc=",
                    "MIL OCHOCIENTOS PESOS 00/100", "Pedimento", "10 47 3807 0001234", "2010-03-30", "Nuevo Laredo")
            ' B7 prints no line that begins with "Expedido en", while A1 in the next test does.
            Assert.DoesNotContain(impresos, Function(t) t.StartsWith("Expedido en"))
        End Using
    End Sub

    <Fact>
    Public Sub MuestraLaFacturaDesdeElArbolPorEmisor()
        Using f = Abre(Path.Combine(Datos, "facturas"))
            Elige(f.tvEmisor, "A1")
            Dim impresos As List(Of String) = Textos(f)
            Muestra(impresos, "Empresa Uno SA de CV", "AAA010101AAA", "Av. Juarez 100 ", "Centro", "44100 Guadalajara, Guadalajara", "Cliente Uno", "Reforma 1 B", "Juarez",
                    "Expedido en: Calle 5 20 Moderna  Zapopan Jalisco Mexico 45000", "A", "1", "2010-03-15T10:22:00", "Silla   de  madera", "532.14",
                    "1164.28", "100.00", "1234.56", "MIL DOSCIENTOS TREINTA Y CUATRO PESOS 56/100")
            ' This is an exact element match, so A1 must print no text that is just "Pedimento",
            ' which B7 does print.
            Assert.DoesNotContain("Pedimento", impresos)
        End Using
    End Sub

    ''' <summary>
    ''' The extra InlineData values after the first fill the ParamArray, so " 15" expects two tax
    ''' lines and the other rows one each; the leading space in " 15" is part of the node name Elige
    ''' compares.
    ''' </summary>
    <Theory>
    <InlineData("A1", "Traslado IVA 16.00 170.28")>
    <InlineData("B7", "Retención ISR 200.00")>
    <InlineData(" 15", "Traslado IVA 16.00 80.00", "Retención IVA 50.00")>
    Public Sub ImprimeLosImpuestosQueEligenElReporte(ByVal serieFolio As String, ByVal ParamArray impuestos() As String)
        Using f = Abre(Path.Combine(Datos, "facturas"))
            Elige(f.tvFechas, serieFolio)
            ' The texts are joined with spaces so that a tax line can still be found as one
            ' substring, for example "Traslado IVA 16.00 170.28", even where it is printed as
            ' several texts.
            Dim impreso As String = String.Join(" ", Textos(f))
            ' Keeping the expected taxes that occur and comparing with all of them fails if any
            ' one is missing.
            Assert.Equal(impuestos, impuestos.Where(Function(i) impreso.Contains(i)))
            ' This counts kinds, not lines: for A1 the count of prefixes found must be 1, so no
            ' "Retención " may appear. For " 15" both prefixes must appear; two Traslado lines
            ' would still count once.
            Assert.Equal(impuestos.Length, {"Traslado ", "Retención "}.Count(Function(i) impreso.Contains(i)))
        End Using
    End Sub

    <Fact>
    Public Sub ImprimeLaCadenaOriginal()
        Using f = Abre(Path.Combine(Datos, "facturas"))
            Elige(f.tvFechas, "A1")
            Dim cadena As String = "||2.0|A|1|2010-03-15T10:22:00|12345|2010|ingreso|PAGO EN UNA SOLA EXHIBICION|Contado|1164.28|100.00|1234.56|" &
                "AAA010101AAA|Empresa Uno SA de CV|Av. Juarez|100|Centro|Guadalajara|Guadalajara|Jalisco|Mexico|44100|Calle 5|20|Moderna|Zapopan|Jalisco|Mexico|45000|" &
                "XAXX010101000|Cliente Uno|Reforma|1|B|Juarez|Cuauhtemoc|Distrito Federal|Mexico|06600|" &
                "2|pieza|S-01|Silla de madera|532.14|1064.28|1|Flete|100.00|100.00|CP-77|IVA|16.00|170.28|170.28||"
            ' The printed cadena uses no-break spaces (ChrW(160)) and minus signs (U+2212), so the
            ' expected string is converted before the whole-text match. For example, "S-01"
            ' becomes "S−01", and each space in "Silla de madera" becomes ChrW(160).
            Assert.Contains(cadena.Replace(" ", ChrW(160)).Replace("-", ChrW(&H2212)), Textos(f))
        End Using
    End Sub

    <Fact>
    Public Sub LosTextosDelPreviewSonLosDelLocalizador()
        Using f = Abre(Path.Combine(Datos, "facturas"))
            Elige(f.tvFechas, "A1")
            ' The page counter caption must read "Página 1 de 1" after choosing A1. The same text
            ' must also be found as an available entry of a ToolStrip.
            Assert.Equal("Página 1 de 1", f.BarStaticItem1.Caption)
            Assert.True(Entrada(f, "Página 1 de 1").Available)
            ' The building message is read straight from the preview localizer, not from the
            ' window.
            Assert.Equal("Creando documento...", DevExpress.XtraPrinting.Localization.PreviewLocalizer.GetString(DevExpress.XtraPrinting.Localization.PreviewStringId.BuildingDocumentStr))
        End Using
    End Sub

    <Theory>
    <InlineData(0, "CERO")>
    <InlineData(15, "QUINCE")>
    <InlineData(17, "DIECISIETE")>
    <InlineData(21, "VEINTIUN")>
    <InlineData(45, "CUARENTA Y CINCO")>
    <InlineData(100, "CIEN")>
    <InlineData(115, "CIENTO QUINCE")>
    <InlineData(300, "TRESCIENTOS")>
    <InlineData(700, "SETECIENTOS")>
    <InlineData(999, "NOVECIENTOS NOVENTA Y NUEVE")>
    <InlineData(1000, "MIL")>
    <InlineData(1500, "MIL QUINIENTOS")>
    <InlineData(2000, "DOS MIL")>
    <InlineData(21001, "VEINTIUN MIL UN")>
    <InlineData(1000000, "UN MILLON")>
    <InlineData(1500000, "UN MILLON QUINIENTOS MIL")>
    <InlineData(3000000, "TRES MILLONES")>
    <InlineData(2500000, "DOS MILLONES QUINIENTOS MIL")>
    Public Sub EscribeLasCantidadesConLetra(ByVal cantidad As Double, ByVal letra As String)
        ' The form is created but never shown. Llama invokes the private Num2Text by reflection,
        ' and xUnit widens each integer row to Double. The rows expect shortened forms before a
        ' noun or at the end: 21 gives "VEINTIUN" and 21001 gives "VEINTIUN MIL UN".
        Using f As New VisFact.frmPrincipal()
            Assert.Equal(letra, Llama(f, "Num2Text", cantidad))
        End Using
    End Sub

    <Fact>
    Public Sub LeeDatosDelXmlEnSusTresNiveles()
        Dim factura As String = Path.Combine(Datos, "facturas", "A1.xml")
        Using f As New VisFact.frmPrincipal()
            ' The arguments are level, element, attribute, file and sub-element. Level -1 reads an
            ' attribute of the comprobante, level 0 one of emisor or receptor, and level 1 one
            ' below emisor. With level 1, "***" gives the emisor's own address ("Av. Juarez"), and
            ' "ExpedidoEn" gives that element's ("Calle 5").
            Assert.Equal("1234.56", Llama(f, "ObtieneDatoDeXML", -1, "comprobante", "total", factura, "***"))
            Assert.Equal("AAA010101AAA", Llama(f, "ObtieneDatoDeXML", 0, "emisor", "rfc", factura, "***"))
            Assert.Equal("Av. Juarez", Llama(f, "ObtieneDatoDeXML", 1, "emisor", "calle", factura, "***"))
            Assert.Equal("Calle 5", Llama(f, "ObtieneDatoDeXML", 1, "emisor", "calle", factura, "ExpedidoEn"))
            ' An attribute that is absent gives an empty string, not an exception.
            Assert.Equal("", Llama(f, "ObtieneDatoDeXML", 1, "emisor", "localidad", factura, "ExpedidoEn"))
            ' An unreadable file also gives an empty string.
            Assert.Equal("", Llama(f, "ObtieneDatoDeXML", 0, "receptor", "nombre", Path.Combine(Datos, "otras", "roto.xml"), "***"))
        End Using
    End Sub

End Class
