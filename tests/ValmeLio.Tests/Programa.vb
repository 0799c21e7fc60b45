Imports System.Threading
Imports Xunit.Abstractions

' Every test drives the one program: the forms are default instances (one set per thread), so the
' tests run one after another on one thread.
<Assembly: CollectionBehavior(DisableTestParallelization:=True, MaxParallelThreads:=1)>

''' <summary>
''' Starts the program as Sub Main does, once, in a folder of the test's own, and pumps its
''' messages while a test waits; dialogs the program opens are answered and their text kept.
''' </summary>
Public Module Programa
    Public ReadOnly Carpeta As String = Path.Combine(Path.GetTempPath(), "valmelio_" & Guid.NewGuid().ToString("N")) & Path.DirectorySeparatorChar
    ' Texts of the message boxes and dialogs that were closed, and what the next message is answered.
    Public ReadOnly Mensajes As New List(Of String)
    Public Respuesta As DialogResult = DialogResult.OK
    ' A dialog the test wants to use itself while it is shown (it is not closed).
    Public AlAbrir As Action(Of Form)
    Private Cerrador As System.Windows.Forms.Timer
    ' Boxes shown on a worker thread of the program, closed through that thread.
    Private ReadOnly Cerrando As New HashSet(Of Form)
    ' Dialogs already seen open once: one is handled from the second time, as the first may
    ' fall while it is still being shown.
    Private ReadOnly Vistas As New HashSet(Of Form)
    Private Iniciado As Boolean

    ''' <summary>
    ''' The main window, created and loaded the way Sub Main does (its Load and start-up workers run).
    ''' </summary>
    Public Function Principal() As ValmeLio.Form1
        ' The program's workers report back through the window thread's context, as under
        ' Application.Run.
        If Not TypeOf SynchronizationContext.Current Is WindowsFormsSynchronizationContext Then
            SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        End If
        If Not Iniciado Then
            Iniciado = True
            Directory.CreateDirectory(Carpeta & "appdata")
            Directory.CreateDirectory(Carpeta & "localappdata")
            Environment.SetEnvironmentVariable("appdata", Carpeta & "appdata")
            Environment.SetEnvironmentVariable("localappdata", Carpeta & "localappdata")
            ValmeLio.Form1.UbicacionActualApp = Carpeta
            ' The program's folder holds the icon library the build ships.
            Directory.CreateDirectory(Carpeta & "images/icon")
            For Each icono In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "images", "icon"))
                File.Copy(icono, Carpeta & "images/icon/" & Path.GetFileName(icono))
            Next
            Cerrador = New System.Windows.Forms.Timer() With {.Interval = 200}
            AddHandler Cerrador.Tick, AddressOf CerrarDialogos
            Cerrador.Start()
        End If
        ' A test that closed the main window gets a new one, started the same way.
        Dim ventana = ValmeLio.My.MyProject.Forms.Form1
        If Not ventana.Visible Then
            ventana.Show()
            ' Its start runs workers one after another (icons, licence, update check, launcher list,
            ' settings, refresh): it has started when none has run for two seconds.
            EsperarQuietud(2)
        End If
        Return ventana
    End Function

    ''' <summary>
    ''' Pumps the program's messages until no worker of an open window has run for that long.
    ''' </summary>
    Public Sub EsperarQuietud(segundos As Double)
        Dim quieto As Date = Now
        Esperar(Function()
                    If Trabajando() Then quieto = Now
                    Return Now > quieto.AddSeconds(segundos)
                End Function, 60)
    End Sub

    ''' <summary>
    ''' The open windows; Nothing when a worker thread of the program opened or closed one while
    ''' they were read.
    ''' </summary>
    Private Function Abiertas() As List(Of Form)
        Try
            Return Application.OpenForms.Cast(Of Form)().ToList()
        Catch ex As InvalidOperationException
            Return Nothing
        End Try
    End Function

    Private Function Trabajando() As Boolean
        Dim ventanas = Abiertas()
        Return ventanas Is Nothing OrElse ventanas.Any(Function(v) v.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Any(Function(f)
                                                                                                                                     Dim t = TryCast(f.GetValue(v), System.ComponentModel.BackgroundWorker)
                                                                                                                                     Return t IsNot Nothing AndAlso t.IsBusy
                                                                                                                                 End Function))
    End Function

    ''' <summary>
    ''' Pumps the program's messages until the condition holds; False when the time ran out.
    ''' </summary>
    Public Function Esperar(condicion As Func(Of Boolean), Optional segundos As Integer = 20) As Boolean
        Dim limite As Date = Now.AddSeconds(segundos)
        Do
            Application.DoEvents()
            If condicion() Then Return True
            Thread.Sleep(20)
        Loop While Now < limite
        Return False
    End Function

    ''' <summary>
    ''' Clicks the bar or menu item with this caption on the form, as a user does.
    ''' </summary>
    Public Sub Pulsar(ventana As Form, texto As String)
        Dim elemento As ToolStripItem = Nothing
        Esperar(Function()
                    Try
                        elemento = Elementos(ventana.Controls.OfType(Of ToolStrip)().SelectMany(Function(t) t.Items.Cast(Of ToolStripItem)())).First(Function(i) i.Text = texto)
                        Return True
                    Catch ex As InvalidOperationException When ex.Message.Contains("modified")
                        ' A worker of the program changed the bars while they were read.
                        Return False
                    End Try
                End Function)
        elemento.PerformClick()
    End Sub

    Private Function Elementos(lista As IEnumerable(Of ToolStripItem)) As IEnumerable(Of ToolStripItem)
        Return lista.Concat(lista.OfType(Of ToolStripDropDownItem)().SelectMany(Function(d) Elementos(d.DropDownItems.Cast(Of ToolStripItem)())))
    End Function

    ''' <summary>
    ''' Presses and clicks the control with the left button, as a user does.
    ''' </summary>
    Public Sub Clic(control As Control, Optional dobles As Integer = 1)
        Dim tipo = GetType(Control)
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim e As New MouseEventArgs(MouseButtons.Left, dobles, 5, 5, 0)
        tipo.GetMethod("OnMouseDown", flags).Invoke(control, {e})
        tipo.GetMethod("OnClick", flags).Invoke(control, {EventArgs.Empty})
        If dobles = 2 Then tipo.GetMethod("OnMouseDoubleClick", flags).Invoke(control, {e})
        tipo.GetMethod("OnMouseUp", flags).Invoke(control, {e})
    End Sub

    ''' <summary>
    ''' Calls the program's own method of that name (a private handler, an On... of a control) as
    ''' its event would.
    ''' </summary>
    Public Function Llamar(obj As Object, nombre As String, ParamArray args As Object()) As Object
        Dim t = obj.GetType()
        Do
            Dim m = t.GetMethods(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.DeclaredOnly).FirstOrDefault(Function(x) x.Name = nombre AndAlso x.GetParameters().Length = args.Length)
            If m IsNot Nothing Then Return m.Invoke(obj, args)
            t = t.BaseType
        Loop
    End Function

    Private Sub CerrarDialogos(sender As Object, e As EventArgs)
        Dim ventanas = Abiertas()
        If ventanas Is Nothing Then Return
        For Each ventana As Form In ventanas
            If Not ventana.Modal OrElse ventana Is ValmeLio.My.MyProject.Forms.Form1 OrElse Cerrando.Contains(ventana) OrElse Vistas.Add(ventana) Then Continue For
            If AlAbrir IsNot Nothing AndAlso Not ventana.GetType().FullName.StartsWith("System.Windows.Forms") Then
                Dim accion = AlAbrir
                AlAbrir = Nothing
                accion(ventana)
                Continue For
            End If
            ' A message box draws its text itself: it is read from the box's own fields.
            Dim textos = ventana.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.DeclaredOnly).Where(Function(f) f.FieldType Is GetType(String)).Select(Function(f) CStr(f.GetValue(ventana)))
            Mensajes.Add(ventana.Text & ": " & String.Join(" ", ventana.Controls.Cast(Of Control)().Select(Function(c) c.Text).Concat(textos)))
            Dim respuestaDada = Respuesta
            Dim cerrar As MethodInvoker = Sub()
                                              ventana.DialogResult = respuestaDada
                                              ventana.Close()
                                          End Sub
            If ventana.InvokeRequired Then
                Cerrando.Add(ventana)
                ventana.BeginInvoke(cerrar)
            Else
                cerrar()
            End If
        Next
        Cerrando.RemoveWhere(Function(v) v.IsDisposed OrElse Not v.Visible)
        Vistas.IntersectWith(ventanas.Where(Function(v) v.Visible))
    End Sub
End Module
