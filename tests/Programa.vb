Imports System.Reflection
Imports System.Xml
Imports VisFact

''' <summary>
''' Opens the program's main window on a folder of invoices and works it as a user does. Run as a
''' program, it chooses an invoice and clicks Salir, which ends the whole process.
''' </summary>
Public Module Programa
    Public Const Clave As String = "SOFTWARE\SELVOTOR\VisFact"
    Public ReadOnly Datos As String = AppDomain.CurrentDomain.BaseDirectory

    Public Sub Main(ByVal args() As String)
        Dim f As frmPrincipal = Abre(args(0))
        Elige(f.tvFechas, "A1")
        Entrada(f, "&Salir").PerformClick()
        Environment.Exit(3)
    End Sub

    ''' <summary>A new folder holding copies of the named test files.</summary>
    Public Function Carpeta(ByVal ParamArray archivos() As String) As String
        Dim ruta As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(ruta)
        For Each archivo As String In archivos
            File.Copy(Path.Combine(Datos, archivo), Path.Combine(ruta, Path.GetFileName(archivo)))
        Next
        Return ruta
    End Function

    ''' <summary>A folder with a copy of facturas\A1.xml whose attribute of the element is changed.</summary>
    Public Function Modificada(ByVal elemento As String, ByVal atributo As String, ByVal valor As String) As String
        Dim ruta As String = Carpeta()
        Dim doc As New XmlDocument()
        doc.Load(Path.Combine(Datos, "facturas", "A1.xml"))
        DirectCast(doc.GetElementsByTagName(elemento)(0), XmlElement).SetAttribute(atributo, valor)
        doc.Save(Path.Combine(ruta, "A1.xml"))
        Return ruta
    End Function

    ''' <summary>Keeps the folder in the registry and opens the main window, as a start does.</summary>
    Public Function Abre(ByVal carpeta As String) As frmPrincipal
        ' The program reads its stylesheet beside the running executable: here, the test host.
        Dim hoja As String = Path.Combine(Application.StartupPath, "Cadena Original Version 2.0.xsl")
        If Path.GetFullPath(hoja) <> Path.GetFullPath(Path.Combine(Datos, Path.GetFileName(hoja))) Then File.Copy(Path.Combine(Datos, Path.GetFileName(hoja)), hoja, True)
        Microsoft.Win32.Registry.CurrentUser.CreateSubKey(Clave).SetValue("Folder", carpeta)
        ' As the program's start does (My Project/ApplicationEvents.vb): under Mono, the WCF client's
        ' synchronous call waits for a completion posted to the window's context, which that call blocks.
        WindowsFormsSynchronizationContext.AutoInstall = False
        Dim f As New frmPrincipal()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Chooses in the tree the invoice of this serie and folio.</summary>
    Public Sub Elige(ByVal arbol As TreeView, ByVal serieFolio As String)
        arbol.SelectedNode = arbol.Nodes.Cast(Of TreeNode).SelectMany(Function(n) n.Nodes.Cast(Of TreeNode)).First(Function(n) n.Name = serieFolio)
        Application.DoEvents()
    End Sub

    ''' <summary>The entry of the window's menus, toolbar or status bar that shows this text.</summary>
    Public Function Entrada(ByVal f As Form, ByVal texto As String) As ToolStripItem
        Return f.Controls.OfType(Of ToolStrip).SelectMany(Function(s) Entradas(s.Items)).FirstOrDefault(Function(i) i.Text = texto)
    End Function

    Private Function Entradas(ByVal items As ToolStripItemCollection) As IEnumerable(Of ToolStripItem)
        Return items.Cast(Of ToolStripItem).SelectMany(Function(i) {i}.Concat(If(TypeOf i Is ToolStripMenuItem, Entradas(DirectCast(i, ToolStripMenuItem).DropDownItems), {})))
    End Function

    ''' <summary>
    ''' Runs the action and answers the first modal dialog it opens (by default, closing it); returns the
    ''' dialog's message, or Nothing when none opened.
    ''' </summary>
    Public Function ConDialogo(ByVal accion As Action, Optional ByVal responde As Action(Of Form) = Nothing) As String
        Dim texto As String = Nothing
        Using reloj As New Timer With {.Interval = 50}
            AddHandler reloj.Tick, Sub()
                                       Dim dialogo As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(d) d.Modal AndAlso d.Visible)
                                       If dialogo Is Nothing Then Return
                                       reloj.Stop()
                                       Dim mensaje As FieldInfo = dialogo.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                       texto = If(mensaje Is Nothing, dialogo.Text, CStr(mensaje.GetValue(dialogo)))
                                       If responde Is Nothing Then dialogo.Close() Else responde(dialogo)
                                   End Sub
            reloj.Start()
            accion()
            Application.DoEvents()
        End Using
        Return texto
    End Function

    ''' <summary>The texts on the pages of the document the preview shows.</summary>
    Public Function Textos(ByVal f As frmPrincipal) As List(Of String)
        Return f.PrintControl1.PrintingSystem.Pages.SelectMany(Function(p) p.Bricks).Select(Function(b) b.Text).Where(Function(t) t IsNot Nothing).ToList()
    End Function

    ''' <summary>Calls one of the window's own private routines.</summary>
    Public Function Llama(ByVal f As frmPrincipal, ByVal nombre As String, ByVal ParamArray args() As Object) As Object
        Return GetType(frmPrincipal).GetMethod(nombre, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, args)
    End Function

    ''' <summary>Runs the validation service stand-in until disposed.</summary>
    Public Class Servidor
        Implements IDisposable
        Private ReadOnly proceso As Process = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(Datos, "ValidationService.exe") & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})

        Public Sub New()
            proceso.StandardOutput.ReadLine()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            proceso.Kill()
            proceso.WaitForExit()
        End Sub
    End Class
End Module
