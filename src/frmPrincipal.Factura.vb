' Shows an invoice XML file as a printable report when its node is picked in either of two tree
' views, then checks that invoice against a remote validation service. Each selection handler
' finds the matching DataFacturas entry by the node's Tag. It reads emitter, receiver and total
' fields through ObtieneDatoDeXML and uses the element flags from TieneElementosXML to pick one of
' three report classes. The new report replaces the previous one in PrintControl1, and the old one
' is disposed. ValidacionesDeFactura then reads the file named by the shared fileName field and
' turns two service results into PrintControl1's back color and the barMensajes caption.
Imports System.Xml
Imports Microsoft.VisualBasic
Imports System.Math
Imports System
Imports DevExpress.XtraPrinting


Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Path of the invoice XML being shown. Both selection handlers reset it to an empty string and
    ''' set it only on a match. ValidacionesDeFactura reads it, so it must hold the new path before
    ''' that call.
    ''' </summary>
    Public fileName As String

    ''' <summary>
    ''' The report on display, with its printing system; it is disposed when the next one is shown.
    ''' </summary>
    Private reporteMostrado As IDisposable

    ''' <summary>
    ''' Hosts the shown report's printing system. ValidacionesDeFactura also uses its BackColor as a
    ''' status color: Tomato for a check that reported a problem, Gray otherwise.
    ''' </summary>
    Friend WithEvents PrintControl1 As DevExpress.XtraPrinting.Control.PrintControl

    ''' <summary>
    ''' Runs on each selection in tvFechas: marks the chosen node, renders its invoice and validates
    ''' it. When no invoice matches, only the ClearBackColor calls take effect and focus returns to
    ''' the tree.
    ''' </summary>
    Private Sub tvFechas_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvFechas.AfterSelect


        ClearBackColor(Me.tvFechas)
        ClearBackColor(Me.tvEmisor)
        fileName = ""
        Dim vSerie As String
        Dim largoSerie As Integer
        vSerie = ""
        largoSerie = 1
        ' If DataFacturas is Nothing or the node's Tag cannot be converted, the exception is
        ' swallowed and fileName stays empty.
        Try
            ' Linear search. The first entry whose unico equals the node's Tag taken as an integer
            ' wins, and the GoTo leaves the loop at once, so later entries with the same unico are
            ' never reached.
            For J = 0 To UBound(DataFacturas)
                largoSerie = DataFacturas(J).Serie.Length
                If DataFacturas(J).unico = Int(Me.tvFechas.SelectedNode.Tag) Then
                    fileName = DataFacturas(J).Archivo
                    ' Serie and Folio are joined with no separator; for example, Serie A and Folio
                    ' 15 give A15. The result becomes the report's Name.
                    vSerie = DataFacturas(J).Serie & DataFacturas(J).Folio
                    Me.tvFechas.SelectedNode.BackColor = Color.LightBlue
                    GoTo salir
                End If
            Next J
        Catch
        End Try
salir:
        If fileName <> "" Then
            Dim DecimalTotal As String
            Dim Total As Double
            Dim intTotal As String
            Dim EmError As Boolean
            Dim NumTexto As String
            Dim Dom1 As String
            Dim Dom4 As String
            Dim Dom2 As String
            Dim Dom3 As String
            Dim ExpedidoEn As String
            Dim Elementos As String

            ' Each call below reopens and parses the file. With *** as the last argument, the
            ' value comes from the first child of emisor or receptor that carries the attribute.
            ' Dom1 and Dom2 build the emitter's address lines, and Dom3 and Dom4 build the
            ' receiver's.
            Dom1 = ObtieneDatoDeXML(1, "emisor", "calle", fileName, "***") & " " & ObtieneDatoDeXML(1, "emisor", "noExterior", fileName, "***") & " " & ObtieneDatoDeXML(1, "emisor", "noInterior", fileName, "***")
            Dom2 = ObtieneDatoDeXML(1, "emisor", "codigoPostal", fileName, "***") & " " & ObtieneDatoDeXML(1, "emisor", "localidad", fileName, "***") & ", " & ObtieneDatoDeXML(1, "emisor", "municipio", fileName, "***")
            Dom3 = ObtieneDatoDeXML(1, "receptor", "calle", fileName, "***") & " " & ObtieneDatoDeXML(1, "receptor", "noExterior", fileName, "***") & " " & ObtieneDatoDeXML(1, "receptor", "noInterior", fileName, "***")
            Dom4 = ObtieneDatoDeXML(1, "receptor", "codigoPostal", fileName, "***") & " " & ObtieneDatoDeXML(1, "receptor", "localidad", fileName, "***") & ", " & ObtieneDatoDeXML(1, "receptor", "municipio", fileName, "***")

            ' The total attribute of the document's top-level comprobante node comes back as a
            ' string and is converted to Double on assignment.
            Total = ObtieneDatoDeXML(-1, "comprobante", "total", fileName, "***")
            intTotal = Num2Text(Int(Total))
            ' Cents are rounded, not truncated. For 1234.56 the difference is about 0.55999 in
            ' binary floating point, times 100 that is 55.999…, and CInt gives 56; truncation
            ' would give 55.
            DecimalTotal = CInt((Total - Int(Total)) * 100)
            ' PadLeft keeps two digits, so 7 cents gives 07/100. For 1234.56 the text ends in
            ' PESOS 56/100, after whatever Num2Text returns for 1234.
            NumTexto = intTotal + " PESOS " + FormatNumber(DecimalTotal, 0).PadLeft(2, "0"c) & "/100"
            ' Passing ExpedidoEn limits each lookup to the child of emisor with that exact,
            ' case-sensitive name. If no such child exists, every piece is empty and the joined
            ' string holds only spaces.
            ExpedidoEn = ObtieneDatoDeXML(1, "emisor", "calle", fileName, "ExpedidoEn") & " " & ObtieneDatoDeXML(1, "emisor", "noExterior", fileName, "ExpedidoEn") & " " & ObtieneDatoDeXML(1, "emisor", "colonia", fileName, "ExpedidoEn") & " " &
                          ObtieneDatoDeXML(1, "emisor", "localidad", fileName, "ExpedidoEn") & " " & ObtieneDatoDeXML(1, "emisor", "municipio", fileName, "ExpedidoEn") & " " & ObtieneDatoDeXML(1, "emisor", "estado", fileName, "ExpedidoEn") & " " & ObtieneDatoDeXML(1, "emisor", "pais", fileName, "ExpedidoEn") & " " &
                          ObtieneDatoDeXML(1, "emisor", "codigoPostal", fileName, "ExpedidoEn")
            ' Trim detects the all-spaces result, so the label is added only when at least one
            ' piece was found.
            If Trim(ExpedidoEn) <> "" Then
                ExpedidoEn = "Expedido en: " & ExpedidoEn
            End If
            ' Elementos has the form T,R,I, such as 1,0,1, so characters 1, 3 and 5 are the
            ' Traslado, Retencion and InformacionAduanera flags.
            Elementos = TieneElementosXML(fileName)
            EmError = False
            ' EmError is true exactly when the file holds an InformacionAduanera element. The
            ' digit string is converted to a number for the comparison with 0.
            If Mid(Elementos, 5, 1) <> 0 Then EmError = True
            ' Declared without a type, so the member calls below are late-bound and work on
            ' whichever report class is chosen.
            Dim lReporte
            ' Traslado without Retencion selects XtraReport1, and Retencion without Traslado
            ' selects XtraReport2. Both or neither fall through to XtraReport3; for example, flags
            ' 1,1,0 give XtraReport3.
            If (Int(Mid(Elementos, 1, 1)) <> 0 And Int(Mid(Elementos, 3, 1)) = 0) Then
                lReporte = New XtraReport1(CadenaOriginal(fileName), ObtieneDatoDeXML(0, "emisor", "nombre", fileName, "***"), ObtieneDatoDeXML(0, "emisor", "rfc", fileName, "***"), Dom1, ObtieneDatoDeXML(1, "emisor", "colonia", fileName, "***"), Dom2, ObtieneDatoDeXML(0, "receptor", "nombre", fileName, "***"), ObtieneDatoDeXML(0, "receptor", "rfc", fileName, "***"), Dom3, ObtieneDatoDeXML(1, "receptor", "colonia", fileName, "***"), Dom4, NumTexto, Trim(ExpedidoEn), EmError)
            ElseIf (Int(Mid(Elementos, 1, 1)) = 0 And Int(Mid(Elementos, 3, 1)) <> 0) Then
                lReporte = New XtraReport2(CadenaOriginal(fileName), ObtieneDatoDeXML(0, "emisor", "nombre", fileName, "***"), ObtieneDatoDeXML(0, "emisor", "rfc", fileName, "***"), Dom1, ObtieneDatoDeXML(1, "emisor", "colonia", fileName, "***"), Dom2, ObtieneDatoDeXML(0, "receptor", "nombre", fileName, "***"), ObtieneDatoDeXML(0, "receptor", "rfc", fileName, "***"), Dom3, ObtieneDatoDeXML(1, "receptor", "colonia", fileName, "***"), Dom4, NumTexto, Trim(ExpedidoEn), EmError)
            Else
                lReporte = New XtraReport3(CadenaOriginal(fileName), ObtieneDatoDeXML(0, "emisor", "nombre", fileName, "***"), ObtieneDatoDeXML(0, "emisor", "rfc", fileName, "***"), Dom1, ObtieneDatoDeXML(1, "emisor", "colonia", fileName, "***"), Dom2, ObtieneDatoDeXML(0, "receptor", "nombre", fileName, "***"), ObtieneDatoDeXML(0, "receptor", "rfc", fileName, "***"), Dom3, ObtieneDatoDeXML(1, "receptor", "colonia", fileName, "***"), Dom4, NumTexto, Trim(ExpedidoEn), EmError)
            End If

            ' The report also takes its data from the same XML file.
            lReporte.XmlDataPath = fileName
            lReporte.Name = vSerie
            ' The control switches to the new printing system before the previous report is
            ' disposed, so it never points at a disposed one.
            Me.PrintControl1.PrintingSystem = lReporte.PrintingSystem
            If reporteMostrado IsNot Nothing Then reporteMostrado.Dispose()
            reporteMostrado = lReporte
            ' The report is stored before CreateDocument runs, so even if building fails, it is
            ' still the one disposed on the next selection.
            lReporte.CreateDocument()
            OcultaOpcionesBarra()
            ' Validation runs last and synchronously, after the report is on screen, and relies on
            ' fileName still holding this invoice's path.
            ValidacionesDeFactura()
        End If
        Me.tvFechas.Focus()
    End Sub

    ''' <summary>
    ''' Same steps as tvFechas_AfterSelect, driven by tvEmisor. Both handlers call ClearBackColor on
    ''' both trees before marking the chosen node LightBlue. The two bodies are duplicated, so a
    ''' change to one must be repeated in the other.
    ''' </summary>
    Private Sub tvEmisor_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvEmisor.AfterSelect


        ClearBackColor(Me.tvFechas)
        ClearBackColor(Me.tvEmisor)
        fileName = ""
        Dim vSerie As String
        Dim largoSerie As Integer
        vSerie = ""
        largoSerie = 1
        ' A missing DataFacturas or a non-numeric Tag ends up in the empty Catch, leaving fileName
        ' empty and nothing rendered.
        Try
            For J = 0 To UBound(DataFacturas)
                largoSerie = DataFacturas(J).Serie.Length
                If DataFacturas(J).unico = Int(Me.tvEmisor.SelectedNode.Tag) Then
                    fileName = DataFacturas(J).Archivo
                    vSerie = DataFacturas(J).Serie & DataFacturas(J).Folio
                    Me.tvEmisor.SelectedNode.BackColor = Color.LightBlue
                    GoTo salir
                End If
            Next J
        Catch
        End Try
salir:
        If fileName <> "" Then
            Dim DecimalTotal As String
            Dim Total As Double
            Dim intTotal As String
            Dim EmError As Boolean
            Dim NumTexto As String
            Dim Dom1 As String
            Dim Dom4 As String
            Dim Dom2 As String
            Dim Dom3 As String
            Dim ExpedidoEn As String
            Dim Elementos As String

            Dom1 = ObtieneDatoDeXML(1, "emisor", "calle", fileName, "***") & " " & ObtieneDatoDeXML(1, "emisor", "noExterior", fileName, "***") & " " & ObtieneDatoDeXML(1, "emisor", "noInterior", fileName, "***")
            Dom2 = ObtieneDatoDeXML(1, "emisor", "codigoPostal", fileName, "***") & " " & ObtieneDatoDeXML(1, "emisor", "localidad", fileName, "***") & ", " & ObtieneDatoDeXML(1, "emisor", "municipio", fileName, "***")
            Dom3 = ObtieneDatoDeXML(1, "receptor", "calle", fileName, "***") & " " & ObtieneDatoDeXML(1, "receptor", "noExterior", fileName, "***") & " " & ObtieneDatoDeXML(1, "receptor", "noInterior", fileName, "***")
            Dom4 = ObtieneDatoDeXML(1, "receptor", "codigoPostal", fileName, "***") & " " & ObtieneDatoDeXML(1, "receptor", "localidad", fileName, "***") & ", " & ObtieneDatoDeXML(1, "receptor", "municipio", fileName, "***")

            Total = ObtieneDatoDeXML(-1, "comprobante", "total", fileName, "***")
            intTotal = Num2Text(Int(Total))
            ' Same cents rule as in the tvFechas handler; for example, 0.05 of a peso yields
            ' 05/100.
            DecimalTotal = CInt((Total - Int(Total)) * 100)
            NumTexto = intTotal + " PESOS " + FormatNumber(DecimalTotal, 0).PadLeft(2, "0"c) & "/100"
            ExpedidoEn = ObtieneDatoDeXML(1, "emisor", "calle", fileName, "ExpedidoEn") & " " & ObtieneDatoDeXML(1, "emisor", "noExterior", fileName, "ExpedidoEn") & " " & ObtieneDatoDeXML(1, "emisor", "colonia", fileName, "ExpedidoEn") & " " &
                          ObtieneDatoDeXML(1, "emisor", "localidad", fileName, "ExpedidoEn") & " " & ObtieneDatoDeXML(1, "emisor", "municipio", fileName, "ExpedidoEn") & " " & ObtieneDatoDeXML(1, "emisor", "estado", fileName, "ExpedidoEn") & " " & ObtieneDatoDeXML(1, "emisor", "pais", fileName, "ExpedidoEn") & " " &
                          ObtieneDatoDeXML(1, "emisor", "codigoPostal", fileName, "ExpedidoEn")
            If Trim(ExpedidoEn) <> "" Then
                ExpedidoEn = "Expedido en: " & ExpedidoEn
            End If
            Elementos = TieneElementosXML(fileName)
            EmError = False
            If Mid(Elementos, 5, 1) <> 0 Then EmError = True
            Dim lReporte
            ' Same flag rules for the report choice; for example, a file with only Retencion,
            ' flags 0,1,0, gets XtraReport2.
            If (Int(Mid(Elementos, 1, 1)) <> 0 And Int(Mid(Elementos, 3, 1)) = 0) Then
                lReporte = New XtraReport1(CadenaOriginal(fileName), ObtieneDatoDeXML(0, "emisor", "nombre", fileName, "***"), ObtieneDatoDeXML(0, "emisor", "rfc", fileName, "***"), Dom1, ObtieneDatoDeXML(1, "emisor", "colonia", fileName, "***"), Dom2, ObtieneDatoDeXML(0, "receptor", "nombre", fileName, "***"), ObtieneDatoDeXML(0, "receptor", "rfc", fileName, "***"), Dom3, ObtieneDatoDeXML(1, "receptor", "colonia", fileName, "***"), Dom4, NumTexto, Trim(ExpedidoEn), EmError)
            ElseIf (Int(Mid(Elementos, 1, 1)) = 0 And Int(Mid(Elementos, 3, 1)) <> 0) Then
                lReporte = New XtraReport2(CadenaOriginal(fileName), ObtieneDatoDeXML(0, "emisor", "nombre", fileName, "***"), ObtieneDatoDeXML(0, "emisor", "rfc", fileName, "***"), Dom1, ObtieneDatoDeXML(1, "emisor", "colonia", fileName, "***"), Dom2, ObtieneDatoDeXML(0, "receptor", "nombre", fileName, "***"), ObtieneDatoDeXML(0, "receptor", "rfc", fileName, "***"), Dom3, ObtieneDatoDeXML(1, "receptor", "colonia", fileName, "***"), Dom4, NumTexto, Trim(ExpedidoEn), EmError)
            Else
                lReporte = New XtraReport3(CadenaOriginal(fileName), ObtieneDatoDeXML(0, "emisor", "nombre", fileName, "***"), ObtieneDatoDeXML(0, "emisor", "rfc", fileName, "***"), Dom1, ObtieneDatoDeXML(1, "emisor", "colonia", fileName, "***"), Dom2, ObtieneDatoDeXML(0, "receptor", "nombre", fileName, "***"), ObtieneDatoDeXML(0, "receptor", "rfc", fileName, "***"), Dom3, ObtieneDatoDeXML(1, "receptor", "colonia", fileName, "***"), Dom4, NumTexto, Trim(ExpedidoEn), EmError)
            End If

            lReporte.XmlDataPath = fileName
            lReporte.Name = vSerie
            Me.PrintControl1.PrintingSystem = lReporte.PrintingSystem
            ' Only the latest report is kept, so this disposes the one shown from either tree.
            If reporteMostrado IsNot Nothing Then reporteMostrado.Dispose()
            reporteMostrado = lReporte
            lReporte.CreateDocument()
            OcultaOpcionesBarra()
            ValidacionesDeFactura()
        End If
        Me.tvEmisor.Focus()
    End Sub

    ''' <summary>
    ''' Runs two service checks on the invoice in fileName, folios first and then the certificate,
    ''' and reports them through PrintControl1's BackColor and barMensajes. The second Select reads
    ''' and extends the caption left by the first, so the order matters.
    ''' </summary>
    Private Sub ValidacionesDeFactura()
        Dim anoAprobacion, noAprobacion, noCertificado, fecha, folio As String
        Dim rfc As String = ObtieneDatoDeXML(0, "emisor", "rfc", fileName, "***")
        Dim serie As String = ObtieneDatoDeXML(-1, "comprobante", "serie", fileName, "***")
        folio = ObtieneDatoDeXML(-1, "comprobante", "folio", fileName, "***")
        noAprobacion = ObtieneDatoDeXML(-1, "comprobante", "noAprobacion", fileName, "***")
        anoAprobacion = ObtieneDatoDeXML(-1, "comprobante", "anoAprobacion", fileName, "***")
        fecha = ObtieneDatoDeXML(-1, "comprobante", "fecha", fileName, "***")
        ' Replaces the 11th character with a space, turning the form yyyy-mm-ddThh:mm:ss into
        ' yyyy-mm-dd hh:mm:ss.
        fecha = Mid(fecha, 1, 10) & " " & Mid(fecha, 12)
        noCertificado = ObtieneDatoDeXML(-1, "comprobante", "noCertificado", fileName, "***")
        Dim resFolios, resCSD As Integer
        ' One client serves both calls and is closed at the end.
        Dim cliente As New CFDCSDSAT.Service1SoapClient()
        Try
            ' An empty or non-numeric anoAprobacion makes CInt throw inside this Try, so it is
            ' reported through Case Else.
            resFolios = cliente.ValidaFoliosCFD(rfc, serie, folio, noAprobacion, CInt(anoAprobacion))
        Catch ex As Exception When TypeOf ex Is System.ServiceModel.EndpointNotFoundException OrElse TypeOf ex Is TimeoutException
            ' Only a service that cannot be reached is mapped to code 4.
            resFolios = 4
        Catch ex As Exception
            ' Any other failure becomes -1 and is handled by Case Else.
            resFolios = -1
        End Try
        ' Code 0 is the only folio result that clears the caption, and only codes 1 to 3 paint the
        ' control Tomato.
        Select Case resFolios
            Case 0
                Me.PrintControl1.BackColor = Color.Gray
                Me.barMensajes.Caption = ""
            Case 1
                Me.PrintControl1.BackColor = Color.Tomato
                Me.barMensajes.Caption = "El RFC no corresponde con el folio y/o la serie."
            Case 2
                Me.PrintControl1.BackColor = Color.Tomato
                Me.barMensajes.Caption = "El año de aprobación no es correcto."
            Case 3
                Me.PrintControl1.BackColor = Color.Tomato
                Me.barMensajes.Caption = "El número de aprobación no es correcto."
            Case 4
                Me.PrintControl1.BackColor = Color.Gray
                Me.barMensajes.Caption = "No se pudo conectar con el servidor de validación"
            Case Else
                Me.PrintControl1.BackColor = Color.Gray
                Me.barMensajes.Caption = "No se pudo validar el CFD de la factura"
        End Select
        Try
            ' Runs even after a failed folio check, so messages from both checks can end up in the
            ' caption.
            resCSD = cliente.ValidaCSD(rfc, fecha, noCertificado)
        Catch ex As Exception When TypeOf ex Is System.ServiceModel.EndpointNotFoundException OrElse TypeOf ex Is TimeoutException
            resCSD = 4
        Catch ex As Exception
            resCSD = -1
        End Try
        Select Case resCSD
            Case 0
                ' A clean certificate result keeps the color set by the folio check and repaints
                ' Gray only when that check left no message.
                If Me.barMensajes.Caption = "" Then
                    Me.PrintControl1.BackColor = Color.Gray
                End If
            Case 1
                Me.PrintControl1.BackColor = Color.Tomato
                ' Codes 1 to 3 append to the folio message, which is why each text starts with a
                ' space.
                Me.barMensajes.Caption &= " El folio de la factura no existe."
            Case 2
                Me.PrintControl1.BackColor = Color.Tomato
                Me.barMensajes.Caption &= " El folio no corresponde al RFC."
            Case 3
                Me.PrintControl1.BackColor = Color.Tomato
                Me.barMensajes.Caption &= " La fecha de la factura no está dentro del rango del folio."
            Case 4
                Me.PrintControl1.BackColor = Color.Gray
                ' Unlike the other cases, an unreachable service replaces the whole caption and
                ' drops any folio message. If the folio call also failed to connect, this text
                ' differs from the earlier one only by its final period.
                Me.barMensajes.Caption = "No se pudo conectar con el servidor de validación."
            Case Else
                Me.PrintControl1.BackColor = Color.Gray
                Me.barMensajes.Caption &= " No se pudo validar el CSD de la factura"
        End Select
        ' The channel is released once both checks are done; one that cannot close is aborted.
        Try
            cliente.Close()
        Catch ex As Exception
            cliente.Abort()
        End Try
    End Sub

    ''' <summary>
    ''' Returns an attribute value from the XML file archivo, or an empty string when the file
    ''' cannot be loaded or no matching node has the attribute. OoI chooses where to look: -1 checks
    ''' the document's top-level nodes, 0 the root's direct children named elemento, and any other
    ''' value the children of those elements, filtered by InnerNodeName unless it is ***. Element
    ''' names match case-insensitively, InnerNodeName case-sensitively.
    ''' </summary>
    Private Function ObtieneDatoDeXML(ByVal OoI As Integer, ByVal elemento As String, ByVal atributo As String, ByVal archivo As String, Optional ByVal InnerNodeName As String = "***") As String
        ObtieneDatoDeXML = ""
        Try

            Dim doc As New XmlDocument()
            ' With no resolver, external DTDs and entities referenced by the file are not fetched.
            doc.XmlResolver = Nothing
            doc.Load(archivo)


            If OoI = -1 Then
                Dim nodeComp As XmlNode
                ' The parent of the root element is the document node. This loop therefore sees
                ' the root itself plus any declaration or comment beside it, and elemento is
                ' compared with the root element's own name.
                nodeComp = doc.DocumentElement.ParentNode
                For Each nodeA As XmlNode In nodeComp
                    If nodeA.Name.ToUpper = elemento.ToUpper Then
                        Try
                            ' A missing attribute makes GetNamedItem return Nothing, so .Value
                            ' throws. The catch clears the result and the search moves on to the
                            ' next node.
                            ObtieneDatoDeXML = nodeA.Attributes.GetNamedItem(atributo).Value
                            GoTo salir
                        Catch ex As Exception
                            ObtieneDatoDeXML = ""
                        End Try
                    End If
                Next
                ' Nothing matched, so the empty result is returned without scanning the root's
                ' children.
                GoTo salir
            End If
            Dim nodeList As XmlNodeList = doc.DocumentElement.ChildNodes
            If OoI = 0 Then
                For Each nodeE As XmlNode In nodeList
                    If nodeE.Name.ToUpper = elemento.ToUpper Then
                        ' Console output is diagnostic only and does not affect the result.
                        Console.WriteLine("--> Outer node name: " & nodeE.Name)
                        Try
                            Console.WriteLine("-----------> " & nodeE.Attributes.GetNamedItem(atributo).Value)
                            ObtieneDatoDeXML = nodeE.Attributes.GetNamedItem(atributo).Value
                            GoTo salir
                        Catch ex As Exception
                            ObtieneDatoDeXML = ""
                        End Try
                    End If
                    If ObtieneDatoDeXML <> "" Then GoTo salir
                Next
            Else
                For Each nodeE As XmlNode In nodeList
                    If nodeE.Name.ToUpper = elemento.ToUpper Then
                        Console.WriteLine("--> Outer node name: " & nodeE.Name)
                        ' The first inner child, in document order, that has the attribute
                        ' supplies the value. Children without it, including ones whose Attributes
                        ' is Nothing, are skipped through the catch.
                        For Each nodeInner As XmlNode In nodeE.ChildNodes
                            Console.WriteLine("------> Inner node Name: " & nodeInner.Name)
                            Console.WriteLine("------> Inner node InnerText: " & nodeInner.InnerText)
                            ' *** acts as a wildcard, so any inner child qualifies.
                            If InnerNodeName = nodeInner.Name Or InnerNodeName = "***" Then
                                Try
                                    Console.WriteLine("-----------> " & nodeInner.Attributes.GetNamedItem(atributo).Value)
                                    ObtieneDatoDeXML = nodeInner.Attributes.GetNamedItem(atributo).Value
                                    ' Exit For leaves only the inner loop; the check below then
                                    ' leaves the outer one. An attribute that exists but is empty
                                    ' does not stop the search.
                                    Exit For
                                Catch ex As Exception
                                    ObtieneDatoDeXML = ""
                                End Try
                            End If
                        Next
                    End If
                    If ObtieneDatoDeXML <> "" Then GoTo salir
                Next
            End If
salir:
        Catch ex2 As Exception
            ' Any load or parse error, such as a missing file or malformed XML, yields an empty
            ' string, and the exception text goes to the console.
            ObtieneDatoDeXML = ""
            Console.Write(ex2.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Reports which of the Traslado, Retencion and InformacionAduanera elements occur anywhere in
    ''' the file, as three 0 or 1 flags joined by commas, such as 1,0,0. Unlike ObtieneDatoDeXML it
    ''' has no error handling, so a load failure throws to the caller.
    ''' </summary>
    Private Function TieneElementosXML(ByVal archivo As String) As String
        'Traslado 1
        'Retencion 2
        'Informacion aduanera 3

        Dim doc As New XmlDocument()
        doc.XmlResolver = Nothing
        doc.Load(archivo)

        ' GetElementsByTagName searches the whole document and compares against each element's
        ' qualified name.
        Dim nTraslado As XmlNodeList = doc.GetElementsByTagName("Traslado")
        Dim nRetencion As XmlNodeList = doc.GetElementsByTagName("Retencion")
        Dim nInformacionAduanera As XmlNodeList = doc.GetElementsByTagName("InformacionAduanera")
        Dim nodoActual As XmlNode
        Dim T, R, I As Integer
        T = 0
        ' The loops only test for presence: any count from one upward gives 1, and an empty list
        ' leaves 0.
        For Each nodoActual In nTraslado
            T = 1
        Next
        R = 0
        For Each nodoActual In nRetencion
            R = 1
        Next
        I = 0
        For Each nodoActual In nInformacionAduanera
            I = 1
        Next
        TieneElementosXML = T.ToString & "," & R.ToString & "," & I.ToString

    End Function

End Class
