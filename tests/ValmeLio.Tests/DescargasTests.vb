Imports System.Threading
Imports ValmeLio
Imports ValmeLio.Downloads.Classes

''' <summary>
''' The downloader every form uses, on local files (a plain path is a local file), and the shared
''' rules the jobs rest on.
''' </summary>
Public Class DescargasTests

    Private Shared Function CarpetaNueva() As String
        Dim carpeta As String = Path.Combine(Path.GetTempPath(), "fdl_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(carpeta)
        Return carpeta
    End Function

    <Fact>
    Public Sub DescargaDosArchivosLocalesYTermina()
        Dim origen As String = CarpetaNueva()
        Dim destino As String = Path.Combine(CarpetaNueva(), "out")
        File.WriteAllText(Path.Combine(origen, "a.txt"), "hola")
        File.WriteAllBytes(Path.Combine(origen, "b.bin"), New Byte(99999) {})
        Dim descargador As New FileDownloaderPRO(False)
        Dim terminado As New ManualResetEvent(False)
        AddHandler descargador.Completed, Sub(s, e) terminado.Set()
        descargador.LocalDirectory = destino
        descargador.Files.Add(New FileDownloaderPRO.DownloadFile(Path.Combine(origen, "a.txt")))
        descargador.Files.Add(New FileDownloaderPRO.DownloadFile(Path.Combine(origen, "b.bin")))
        descargador.Start()
        Assert.True(terminado.WaitOne(30000))
        Assert.Equal("hola", File.ReadAllText(Path.Combine(destino, "a.txt")))
        Assert.Equal(100000L, New FileInfo(Path.Combine(destino, "b.bin")).Length)
    End Sub

    <Fact>
    Public Sub DetenerCancelaYBorraElArchivoAMedias()
        Dim origen As String = CarpetaNueva()
        Dim destino As String = CarpetaNueva()
        Dim grande As String = Path.Combine(origen, "grande.bin")
        Using fs As New FileStream(grande, FileMode.Create)
            fs.SetLength(200L * 1024 * 1024)
        End Using
        Dim descargador As New FileDownloaderPRO(False)
        Dim cancelado As New ManualResetEvent(False)
        Dim terminado As Boolean = False
        ' Stopped at the first progress report, so the file is only partly written.
        AddHandler descargador.ProgressChanged, Sub(s, e) descargador.Stop()
        AddHandler descargador.Completed, Sub(s, e) terminado = True
        AddHandler descargador.Canceled, Sub(s, e) cancelado.Set()
        descargador.LocalDirectory = destino
        descargador.Files.Add(New FileDownloaderPRO.DownloadFile(grande))
        descargador.Start()
        Assert.True(cancelado.WaitOne(60000))
        Assert.False(terminado)
        Assert.False(File.Exists(Path.Combine(destino, "grande.bin")))
        File.Delete(grande)
    End Sub

    <Fact>
    Public Sub ReglasCompartidas()
        Programa.Principal()
        ' The first slot without an instance folder; 0 when every slot up to the limit is taken.
        Dim total As Integer = Form1.Total
        Dim carpetaPrograma As String = Form1.UbicacionActualApp
        Try
            Form1.UbicacionActualApp = CarpetaNueva() & Path.DirectorySeparatorChar
            Form1.Total = 2
            Directory.CreateDirectory(Form1.UbicacionActualApp & StringResolver.GetString(1216401877) & 1)
            Assert.Equal(2, AppHelpers.FindFreeFolderIndex())
            Directory.CreateDirectory(Form1.UbicacionActualApp & StringResolver.GetString(1216401877) & 2)
            Assert.Equal(0, AppHelpers.FindFreeFolderIndex())
        Finally
            Form1.Total = total
            Form1.UbicacionActualApp = carpetaPrograma
        End Try
        ' Every piece between the marks, in order.
        Assert.Equal({"uno", "dos"}, AppHelpers.SplitBetween("<b>uno</b> y <b>dos</b>", "<b>", "</b>").ToArray())
        ' A download that can't be had is Nothing, the value its callers test.
        Assert.Null(AppHelpers.DownloadText(Path.Combine(CarpetaNueva(), "no-existe.json")))
        ' A worker's call for a window that can't tell its thread yet runs on the UI thread.
        Dim hilo As Thread = Nothing
        Dim caja = New FormPassword().TextEdit1
        Dim trabajo = Tasks.Task.Run(Sub() AppHelpers.InvokeOnControl(caja, Sub() hilo = Thread.CurrentThread))
        Assert.True(Programa.Esperar(Function() trabajo.IsCompleted))
        Assert.Same(Thread.CurrentThread, hilo)
    End Sub
End Class
