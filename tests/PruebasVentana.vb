Imports DevExpress.XtraBars
Imports Microsoft.Win32

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The main window's jobs: start, load, browse, folder, about box, banner, Salir, warnings.</summary>
Public Class PruebasVentana

    ''' <summary>
    ''' Each root becomes one string, "root text: child / child", so a whole tree can be compared in
    ''' one assertion.
    ''' </summary>
    Private Shared Function Textos(ByVal arbol As TreeView) As String()
        Return arbol.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text & ": " & String.Join(" / ", n.Nodes.Cast(Of TreeNode).Select(Function(h) h.Text))).ToArray()
    End Function

    <Fact>
    Public Sub AbreConMenusBarrasArbolesYLogo()
        Using f = Abre(Path.Combine(Datos, "facturas"))
            ' Only the top-level menu items are compared, in order; the entries below them are
            ' found through Entrada.
            Assert.Equal({"&Archivo", "&Ver", "Acerca De..."}, f.MainMenuStrip.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text))
            Assert.True(Entrada(f, "Sele&ccionar Folder...").Available)
            Assert.True(Entrada(f, "Mapa de Documento").Available)
            ' Exactly one StatusStrip must be a direct child of the form.
            Assert.Single(f.Controls.OfType(Of StatusStrip))
            Assert.Equal(2, f.tvFechas.Nodes.Count)
            Assert.Equal(2, f.tvEmisor.Nodes.Count)
            Assert.NotNull(f.PictureBox1.Image)
            ' The window must already have a 795 by 94 initial image for the banner.
            Assert.Equal(New Size(795, 94), f.picPublicidad.InitialImage.Size)
        End Using
    End Sub

    <Fact>
    Public Sub PrimerArranqueGuardaLaCarpetaDeInicioYAvisaQueNoHayFacturas()
        ' Deleting the key gives the window a first start; False keeps this from throwing when the
        ' key is already absent. Every test shares this key, which is one reason test
        ' parallelization is disabled.
        Registry.CurrentUser.DeleteSubKeyTree(Clave, False)
        Dim f As VisFact.frmPrincipal = Nothing
        ' The window is built and shown inside ConDialogo because the empty-folder message is
        ' modal during Show; the timer reads its text and closes it.
        Dim mensaje As String = ConDialogo(Sub()
                                               f = New VisFact.frmPrincipal()
                                               f.Show()
                                           End Sub)
        Using f
            Assert.Equal("No hay facturas dentro de la carpeta" & vbCrLf & "Favor de agregar los archivos a la carpeta", mensaje)
            ' The default folder is StartupPath plus "\facturas", built by plain concatenation.
            Assert.Equal(Application.StartupPath & "\facturas", Registry.CurrentUser.OpenSubKey(Clave).GetValue("Folder"))
            Assert.Empty(f.tvFechas.Nodes)
            Assert.True(Entrada(f, "&Salir").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub AgrupaPorMesLoMasRecientePrimero()
        Using f = Abre(Path.Combine(Datos, "facturas"))
            ' Months are newest first, so 2010-04 comes before 2010-03; within April, day 20 comes
            ' before day 02. Each child reads day, serie and folio, then emitter, separated by
            ' runs of spaces.
            Assert.Equal({"2010-04: 20     15    Empresa Uno SA de CV / 02    B7    Comercial Dos", "2010-03: 15    A1    Empresa Uno SA de CV"}, Textos(f.tvFechas))
        End Using
    End Sub

    <Fact>
    Public Sub AgrupaPorEmisor()
        Using f = Abre(Path.Combine(Datos, "facturas"))
            ' Emitters are listed by name, Comercial Dos first; under Empresa Uno, 2010-03-15
            ' precedes 2010-04-20.
            Assert.Equal({"Comercial Dos: 2010-04-02    B7", "Empresa Uno SA de CV: 2010-03-15    A1 / 2010-04-20     15"}, Textos(f.tvEmisor))
        End Using
    End Sub

    <Fact>
    Public Sub DejaFueraVersionesAnterioresYArchivosIlegibles()
        ' The form is never shown. The loading routines are called through reflection in the order
        ' list files, read their data, fill trees, with rutaFacturas set directly.
        Using f As New VisFact.frmPrincipal()
            Dim lee As Action(Of String) = Sub(carpeta)
                                               f.rutaFacturas = carpeta
                                               Llama(f, "ObtieneArchivosXMLdeFacturas")
                                               Llama(f, "ObtieneInfoDeXMLdeFacturas")
                                               Llama(f, "LlenaArboles")
                                           End Sub
            ' A1.xml is current, v1.xml is an older version and roto.xml is unreadable. Only A1 is
            ' listed, and versionMenor records the older one.
            lee(Carpeta("facturas\A1.xml", "otras\v1.xml", "otras\roto.xml"))
            Assert.Equal({"2010-03: 15    A1    Empresa Uno SA de CV"}, Textos(f.tvFechas))
            Assert.Equal({"Empresa Uno SA de CV: 2010-03-15    A1"}, Textos(f.tvEmisor))
            Assert.True(f.versionMenor)
            ' The unreadable file is closed again.
            File.Open(Path.Combine(f.rutaFacturas, "roto.xml"), FileMode.Open, FileAccess.ReadWrite, FileShare.None).Dispose()
            ' The file that fails last leaves no slot behind, to be listed or taken for an old version.
            f.versionMenor = False
            ' versionMenor is reset first so that the assertion below reflects only this load of
            ' the broken file.
            lee(Carpeta("otras\roto.xml"))
            Assert.Empty(f.tvFechas.Nodes)
            Assert.False(f.versionMenor)
            ' A folder without invoices keeps none of the files listed before.
            f.rutaFacturas = Carpeta()
            Llama(f, "ObtieneArchivosXMLdeFacturas")
            ' After an empty folder, ArchivosXML is Nothing rather than the earlier list.
            Assert.Null(f.ArchivosXML)
        End Using
    End Sub

    <Fact>
    Public Sub AvisaDeFacturasDeVersionNoSoportada()
        Dim f As VisFact.frmPrincipal = Nothing
        ' Abre runs inside ConDialogo because the unsupported-version warning is modal while the
        ' window opens.
        Dim aviso As String = ConDialogo(Sub() f = Abre(Carpeta("facturas\B7.xml", "otras\v1.xml")))
        Using f
            Assert.Equal("Hay facturas cuya versión no es soportada por éste visualizador", aviso)
        End Using
    End Sub

    <Fact>
    Public Sub CambiaLaCarpetaLaGuardaYRecargaLosArboles()
        Dim otra As String = Carpeta("facturas\B7.xml")
        Using f = Abre(Path.Combine(Datos, "facturas"))
            ' The answer sets the chosen path and then DialogResult OK, which closes the modal
            ' browser as an OK.
            ConDialogo(Sub() Entrada(f, "Sele&ccionar Folder...").PerformClick(),
                       Sub(dialogo)
                           f.dlgFolderBrowser.SelectedPath = otra
                           dialogo.DialogResult = DialogResult.OK
                       End Sub)
            ' The new folder replaces the registry value, and both trees are rebuilt from it.
            Assert.Equal(otra, Registry.CurrentUser.OpenSubKey(Clave).GetValue("Folder"))
            Assert.Equal({"2010-04: 02    B7    Comercial Dos"}, Textos(f.tvFechas))
            Assert.Equal({"Comercial Dos: 2010-04-02    B7"}, Textos(f.tvEmisor))
        End Using
    End Sub

    <Fact>
    Public Sub AcercaDeDesdeElMenuYElLogo()
        Using f = Abre(Path.Combine(Datos, "facturas"))
            Dim datos As String = Nothing
            ' The handler reads the title and labels, then presses Aceptar to close the modal box.
            Dim lee As Action(Of Form) = Sub(d)
                                             Dim acerca = DirectCast(d, VisFact.frmAcercaDe)
                                             datos = acerca.Text & "|" & acerca.lblNombre.Text & "|" & acerca.lblVersion.Text & "|" & acerca.lblCopyright.Text
                                             acerca.btnAceptar.PerformClick()
                                         End Sub
            ConDialogo(Sub() Entrada(f, "Acerca De...").PerformClick(), lee)
            Assert.Equal("Acerca De|VisFact|Versión 2.0.0.0|Copyright © Selvotor", datos)
            datos = Nothing
            ' PictureBox has no PerformClick, so the protected OnClick is invoked by reflection to
            ' raise Click as a user's click would.
            ConDialogo(Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.PictureBox1, {EventArgs.Empty}), lee)
            ' Only the title prefix is checked for the logo path.
            Assert.StartsWith("Acerca De|", datos)
        End Using
    End Sub

    <Fact>
    Public Sub BannerLocalCuandoNoSeDescarga()
        Using f = Abre(Path.Combine(Datos, "facturas"))
            Assert.Equal("http://www.selvotor.example/_pubfact/publi.jpg", f.picPublicidad.ImageLocation)
            ' The error image has the same 795 by 94 size as the initial one; PictureBox shows it
            ' when loading from ImageLocation fails.
            Assert.Equal(New Size(795, 94), f.picPublicidad.ErrorImage.Size)
        End Using
    End Sub

    <Fact>
    Public Sub SalirTerminaElPrograma()
        ' The test assembly runs itself as a program under mono with the invoice folder. Its Main
        ' chooses A1, clicks Salir, then calls Environment.Exit(3), so exit code 0 shows that
        ' Salir ended the process before that call.
        Dim programa As New ProcessStartInfo("mono", """" & Path.Combine(Datos, "VisFact.Tests.exe") & """ """ & Path.Combine(Datos, "facturas") & """") With {.UseShellExecute = False}
        Using proceso As Process = Process.Start(programa)
            ' The run fails if the process has not ended within 60 seconds.
            Assert.True(proceso.WaitForExit(60000))
            Assert.Equal(0, proceso.ExitCode)
        End Using
    End Sub

    <Fact>
    Public Sub OcultaLasOpcionesDeExportarYEnviar()
        Using f = Abre(Path.Combine(Datos, "facturas"))
            ' The four items are forced visible first, so the final assertion proves that choosing
            ' an invoice hides them.
            Dim opciones = {f.PrintPreviewBarCheckItem3, f.PrintPreviewBarCheckItem8, f.PrintPreviewBarCheckItem11, f.PrintPreviewBarCheckItem16}
            For Each opcion In opciones
                opcion.Visibility = BarItemVisibility.Always
            Next
            Elige(f.tvFechas, "A1")
            Assert.All(opciones, Sub(o) Assert.Equal(BarItemVisibility.Never, o.Visibility))
        End Using
    End Sub

End Class
