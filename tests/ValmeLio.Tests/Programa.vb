Imports System.Threading
Imports Xunit.Abstractions

' Every test drives the one program: the forms are default instances, so the tests run one after
' another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program as Sub Main does, once, in a folder of the test's own, and pumps its
''' messages while a test waits; dialogs the program opens are answered and their text kept.
''' </summary>
Public Module Programa
    Public ReadOnly Carpeta As String = Path.Combine(Path.GetTempPath(), "valmelio_" & Guid.NewGuid().ToString("N")) & "\"
    ' Texts of the message boxes and dialogs that were closed, and what the next message is answered.
    Public ReadOnly Mensajes As New List(Of String)
    Public Respuesta As DialogResult = DialogResult.OK
    ' A dialog the test wants to use itself while it is shown (it is not closed).
    Public AlAbrir As Action(Of Form)
    Private Cerrador As System.Windows.Forms.Timer
    Private Iniciado As Boolean

    ''' <summary>
    ''' The main window, created and loaded the way Sub Main does (its Load and start-up workers run).
    ''' </summary>
    Public Function Principal() As ValmeLio.Form1
        If Not Iniciado Then
            Iniciado = True
            Directory.CreateDirectory(Carpeta & "appdata")
            Directory.CreateDirectory(Carpeta & "localappdata")
            Environment.SetEnvironmentVariable("appdata", Carpeta & "appdata")
            Environment.SetEnvironmentVariable("localappdata", Carpeta & "localappdata")
            ValmeLio.Form1.UbicacionActualApp = Carpeta
            Cerrador = New System.Windows.Forms.Timer() With {.Interval = 200}
            AddHandler Cerrador.Tick, AddressOf CerrarDialogos
            Cerrador.Start()
            ValmeLio.My.MyProject.Forms.Form1.Show()
            Esperar(Function() Not ValmeLio.My.MyProject.Forms.Form1.BackgroundPreInicio.IsBusy)
        End If
        Return ValmeLio.My.MyProject.Forms.Form1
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

    Private Sub CerrarDialogos(sender As Object, e As EventArgs)
        For Each ventana As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not ventana.Modal OrElse ventana Is ValmeLio.My.MyProject.Forms.Form1 Then Continue For
            If AlAbrir IsNot Nothing AndAlso Not ventana.GetType().FullName.StartsWith("System.Windows.Forms") Then
                Dim accion = AlAbrir
                AlAbrir = Nothing
                accion(ventana)
                Continue For
            End If
            Mensajes.Add(ventana.Text & ": " & String.Join(" ", ventana.Controls.Cast(Of Control)().Select(Function(c) c.Text)))
            ventana.DialogResult = Respuesta
            ventana.Close()
        Next
    End Sub
End Module
