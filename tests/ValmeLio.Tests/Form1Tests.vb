Imports Newtonsoft.Json
Imports ValmeLio

''' <summary>
''' The jobs of the main window, on instance folders made in the program's folder the way the
''' instance creators write them.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' Builds slot n's game folder by appending the bare number to a resolved suffix under
    ''' Programa.Carpeta, so slots 3 and 21 differ only in their trailing digits; the tests compare
    ''' this same string with Form1.InstanciaSelec and with the arguments the launcher receives.
    ''' </summary>
    Private Shared Function Juego(n As Integer) As String
        Return Programa.Carpeta & StringResolver.GetString(1216401877) & n
    End Function

    ''' <summary>
    ''' An instance in slot N: its game folder with .minecraft and dates, its data folder with
    ''' the name and icon file, and its icon in the icon library.
    ''' </summary>
    Private Shared Sub CrearInstancia(n As Integer, nombre As String)
        ' Creating the .minecraft subfolder also creates the game folder itself, which the dates
        ' file below is written into.
        Directory.CreateDirectory(Path.Combine(Juego(n), ".minecraft"))
        ' The dates start as creado "hoy" and jugado "nunca", so a later play shows as jugado no
        ' longer being "nunca" while creado stays "hoy".
        File.WriteAllText(Juego(n) & StringResolver.GetString(1216413031), JsonConvert.SerializeObject(New ViewModelFactory.DatosInstancia With {.creado = "hoy", .jugado = "nunca"}))
        Dim datos As String = Programa.Carpeta & StringResolver.GetString(1216400024) & n
        Directory.CreateDirectory(datos)
        ' The icon name "icono" & n must match the PNG saved below; for slot 3 that is icono3.png.
        File.WriteAllText(datos & StringResolver.GetString(1216399603), JsonConvert.SerializeObject(New ViewModelFactory.ClassInfoInsta With {.Nombre = nombre, .Icono = "icono" & n}))
        ' CreateDirectory does nothing when the folder exists, so several instances can share the
        ' icon library.
        Directory.CreateDirectory(Path.Combine(Programa.Carpeta, "images", "icon"))
        ' A blank 8 by 8 bitmap gives the instance a loadable icon file; Using disposes it after
        ' the save.
        Using imagen As New Bitmap(8, 8)
            imagen.Save(Path.Combine(Programa.Carpeta, "images", "icon", "icono" & n & ".png"))
        End Using
    End Sub

    ''' <summary>
    ''' Waits for earlier listing work, clicks Refrescar, then waits again so the icons reflect the
    ''' folders CrearInstancia wrote before the caller looks at them.
    ''' </summary>
    Private Shared Function Refrescar() As Form1
        Dim ventana = Programa.Principal()
        ' Without this first wait the click could land while BackgroundWorker1 is still busy from
        ' start-up or a previous refresh.
        Programa.Esperar(Function() Not ventana.BackgroundWorker1.IsBusy)
        Programa.Pulsar(ventana, "Refrescar")
        Programa.Esperar(Function() Not ventana.BackgroundWorker1.IsBusy)
        Return ventana
    End Function

    ''' <summary>
    ''' Finds slot n's picture by the name "b_p" &amp; n in the scrollable panel; an unknown name
    ''' gives Nothing.
    ''' </summary>
    Private Shared Function Icono(ventana As Form1, n As Integer) As Control
        Return ventana.XtraScrollableControl1.Controls("b_p" & n)
    End Function

    <Fact>
    Public Sub ElProgramaArrancaConSusCuarentaIconosYSinLicencia()
        Dim ventana = Programa.Principal()
        ' Both start-up workers must finish before the forty "b_p" and "l_p" pairs are checked.
        Assert.True(Programa.Esperar(Function() Not ventana.BackgroundWorker1.IsBusy AndAlso Not ventana.BackgroundWorker3.IsBusy))
        For i As Integer = 1 To 40
            Assert.IsAssignableFrom(Of DevExpress.XtraEditors.PictureEdit)(ventana.XtraScrollableControl1.Controls("b_p" & i))
            Assert.IsAssignableFrom(Of DevExpress.XtraEditors.LabelControl)(ventana.XtraScrollableControl1.Controls("l_p" & i))
        Next
        ' No key and no licence server: the start-up check sets the free limits again.
        Form1.Total = 40
        ' Raising the limits to 40 and True first means the asserts after the rerun pass only if
        ' the check itself puts them back to 20 and False.
        Form1.iconoInstancia = True
        ventana.BackgroundWorker3.RunWorkerAsync()
        Assert.True(Programa.Esperar(Function() Not ventana.BackgroundWorker3.IsBusy))
        Assert.Equal(20, Form1.Total)
        Assert.False(Form1.iconoInstancia)
    End Sub

    <Fact>
    Public Sub RefrescarMuestraLasInstanciasYOcultaLosHuecos()
        CrearInstancia(3, "Mi mundo")
        Dim ventana = Refrescar()
        Assert.True(Icono(ventana, 3).Visible)
        Assert.Equal("Mi mundo", ventana.XtraScrollableControl1.Controls("l_p3").Text)
        ' Slot 39 has no folders, so the refresh hides it.
        Assert.False(Icono(ventana, 39).Visible)
    End Sub

    <Fact>
    Public Sub SeleccionarHabilitaLasAccionesSoloConCarpeta()
        CrearInstancia(3, "Mi mundo")
        Dim ventana = Refrescar()
        Programa.Clic(Icono(ventana, 3))
        Assert.Equal(Juego(3), Form1.InstanciaSelec)
        Assert.True(ventana.iniciar11.Enabled)
        ' The name label is filled asynchronously, hence the wait instead of a direct assert.
        Assert.True(Programa.Esperar(Function() ventana.SeleccionNombre.Text = "Mi mundo"))
        ' Clicking the empty slot 39 turns the play and delete actions off again.
        Programa.Clic(Icono(ventana, 39))
        Assert.False(ventana.iniciar11.Enabled)
        Assert.False(ventana.borrar11.Enabled)
    End Sub

    <Fact>
    Public Sub IniciarArrancaElLanzadorYGuardaLaHoraDeJuego()
        CrearInstancia(3, "Mi mundo")
        Dim ventana = Refrescar()
        ' The chosen launcher's file in Datos\Launchers and the program it starts, a stand-in
        ' that writes down its arguments.
        Dim lanzadores As String = Path.Combine(Programa.Carpeta, "Datos", "Launchers")
        Directory.CreateDirectory(lanzadores)
        File.WriteAllText(Path.Combine(lanzadores, StringResolver.GetString(1216400765)), "")
        Dim lanzado As String = Path.Combine(Programa.Carpeta, "lanzado.txt")
        Dim inicio As String = Programa.Carpeta & StringResolver.GetString(1216413617)
        ' The script writes all its arguments into lanzado.txt, which lets the test check that the
        ' game folder was passed.
        File.WriteAllText(inicio, "#!/bin/sh" & vbLf & "echo ""$@"" > '" & lanzado & "'" & vbLf)
        ' Without the execute bit the shell script could not be started; WaitForExit makes sure
        ' chmod is done before the play.
        Process.Start("chmod", "+x " & inicio).WaitForExit()
        Form1.Ubicacion = StringResolver.GetString(1216399785)
        Form1.Launcher = StringResolver.GetString(1216399915)
        ' The program stays open after the play.
        Form1.Comportamiento(1) = Nothing
        ' A click with count 2 on slot 3 starts the play.
        Programa.Clic(Icono(ventana, 3), 2)
        Assert.True(Programa.Esperar(Function() File.Exists(lanzado)))
        Assert.Contains(Juego(3), File.ReadAllText(lanzado))
        Dim fechas = JsonConvert.DeserializeObject(Of ViewModelFactory.DatosInstancia)(File.ReadAllText(Juego(3) & StringResolver.GetString(1216413031)))
        Assert.Equal("hoy", fechas.creado)
        ' jugado changing while creado stays "hoy" shows that the play time was written back into
        ' the same file.
        Assert.NotEqual("nunca", fechas.jugado)
        Assert.True(ventana.iniciar11.Enabled)

        ' The menu's Titan item plays through Titan's own launcher file, which is missing: the
        ' program says so and starts nothing.
        File.Delete(Path.Combine(lanzadores, StringResolver.GetString(1216400636)))
        ' Removing the output file means any new one would prove a launch happened.
        File.Delete(lanzado)
        Programa.Mensajes.Clear()
        ventana.LauncherTitan.PerformClick()
        Assert.True(Programa.Esperar(Function() Programa.Mensajes.Any(Function(m) m.Contains(StringResolver.GetString(1216413664)))))
        ' The pause gives a late start time to appear before the test asserts that none did.
        Programa.EsperarQuietud(2)
        Assert.False(File.Exists(lanzado))
    End Sub

    <Fact>
    Public Sub IniciarPorEncimaDeVeinteQuedaBloqueadoSinLicencia()
        ' Slot 21 is above the limit of 20 the start-up check sets without a licence.
        CrearInstancia(21, "Grande")
        Dim ventana = Refrescar()
        Form1.Ubicacion = StringResolver.GetString(1216399785)
        Form1.Launcher = StringResolver.GetString(1216399915)
        ' The dates file is read before the click so it can be compared unchanged afterwards.
        Dim jugado As String = File.ReadAllText(Juego(21) & StringResolver.GetString(1216413031))
        Programa.Mensajes.Clear()
        Programa.Clic(Icono(ventana, 21), 2)
        Try
            ' Waits until BackgroundPlay is idle and some message has been shown; a Win32Exception
            ' raised meanwhile is swallowed.
            Programa.Esperar(Function() Not ventana.BackgroundPlay.IsBusy AndAlso Programa.Mensajes.Count > 0)
        Catch ex As ComponentModel.Win32Exception
            ' Then the code opens the hidden page address, which is no file here.
        End Try
        Assert.Contains(Programa.Mensajes, Function(m) m.Contains(StringResolver.GetString(1216397600)))
        ' An unchanged dates file shows that no play time was saved for the blocked slot.
        Assert.Equal(jugado, File.ReadAllText(Juego(21) & StringResolver.GetString(1216413031)))
    End Sub

    <Fact>
    Public Sub VistaDeCuadriculaColocaLosGruposEnFilas()
        Dim ventana = Refrescar()
        Programa.Pulsar(ventana, "Vista de Cuadricula")
        Programa.Esperar(Function() Not ventana.BackgroundVista.IsBusy)
        ' Slots 1 to 5 make the first row, 6 to 10 the second, in the same columns.
        Assert.Equal(Icono(ventana, 1).Top, Icono(ventana, 5).Top)
        Assert.True(Icono(ventana, 6).Top > Icono(ventana, 1).Top)
        Assert.Equal(Icono(ventana, 1).Left, Icono(ventana, 6).Left)
        Assert.True(Icono(ventana, 2).Left > Icono(ventana, 1).Left)
    End Sub

    ' A start without a settings file lays the cards out as the grid, and each card carries the
    ' instance menu.
    <Fact>
    Public Sub UnPrimerInicioColocaLasTarjetasConSuMenu()
        Dim ventana = Refrescar()
        ' Removing the settings file makes BackgroundLoad take the first-start path.
        File.Delete(Path.Combine(Programa.Carpeta, "ConfiguracionMMDL.json"))
        For i As Integer = 1 To 40
            ' Piling all forty icons on one point means 40 distinct locations afterwards can only
            ' come from the layout BackgroundLoad applies.
            Icono(ventana, i).Location = New Point(40, 40)
        Next
        ventana.BackgroundLoad.RunWorkerAsync()
        Programa.EsperarQuietud(1)
        Assert.Equal(40, Enumerable.Range(1, 40).Select(Function(i) Icono(ventana, i).Location).Distinct().Count())

        Dim menu = Icono(ventana, 1).ContextMenuStrip
        ' The menu is shown before its items are read; Close in the Finally keeps it from staying
        ' open for later tests.
        menu.Show(Icono(ventana, 1), Point.Empty)
        Try
            Assert.Contains("Iniciar >", menu.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
        Finally
            menu.Close()
        End Try
    End Sub

    <Fact>
    Public Sub CerrarGuardaLosAjustesYAlArrancarSeLeen()
        Dim ventana = Refrescar()
        Form1.RamMax = "3072"
        LauncherConfig.IsLoading = True
        Icono(ventana, 7).Location = New Point(301, 402)
        ventana.CerrarMulti()
        Dim ajustes = JsonConvert.DeserializeObject(Of ViewModelFactory.MultiAjustes)(File.ReadAllText(Path.Combine(Programa.Carpeta, "ConfiguracionMMDL.json")))
        Assert.Equal("3072", ajustes.ramMax)
        ' A location is stored as "X_Y" in the first instancias entry, so 301,402 becomes
        ' "301_402".
        Assert.Equal("301_402", ajustes.instancias(0).instancia7)
        ' Read back the way the start-up does.
        Form1.RamMax = Nothing
        Icono(ventana, 7).Location = New Point(0, 0)
        ventana.BackgroundLoad.RunWorkerAsync()
        Programa.Esperar(Function() Not ventana.BackgroundLoad.IsBusy)
        Assert.Equal("3072", Form1.RamMax)
        Assert.Equal(New Point(301, 402), Icono(ventana, 7).Location)
    End Sub

    <Fact>
    Public Sub ActualizarLanzadoresDescargaLosQueFaltan()
        Dim ventana = Refrescar()
        ' The launcher list and the launchers, served from local files.
        Form1.ForceLaunchers = False
        Dim destino As String = Path.Combine(Programa.Carpeta, "Datos", "Launchers")
        ' Deleting the launchers folder makes every listed launcher missing.
        If Directory.Exists(destino) Then Directory.Delete(destino, True)
        Dim origen As String = Path.Combine(Programa.Carpeta, "servidor")
        Directory.CreateDirectory(origen)
        Dim lista As New List(Of Object)
        For Each id In {1216400765, 1216400558, 1216400583, 1216400636}
            Dim archivo As String = Path.Combine(origen, StringResolver.GetString(id))
            File.WriteAllText(archivo, "lanzador " & id)
            ' The sha1 comes from the same helper the program uses, so each downloaded copy
            ' matches its entry; both links point at the local file.
            lista.Add(New With {.nombre = StringResolver.GetString(id), .version = "1.2", .sha1 = AppHelpers.ComputeDefaultFileHash(archivo), .link1 = archivo, .link2 = archivo})
        Next
        ' The list address is a local file path rather than a server.
        Form1.LaunchersJson1 = Path.Combine(origen, "launchers.json")
        File.WriteAllText(Form1.LaunchersJson1, JsonConvert.SerializeObject(New With {.launchers = lista}))
        ventana.BackgroundLauncherJson.RunWorkerAsync()
        ' The wait, limited to 40, is on a file whose name is not among the four listed launchers;
        ' the checks after it read one downloaded launcher's content and a file holding the listed
        ' version 1.2.
        Assert.True(Programa.Esperar(Function() File.Exists(Path.Combine(destino, StringResolver.GetString(1216400386))), 40))
        Assert.Equal("lanzador 1216400583", File.ReadAllText(Path.Combine(destino, StringResolver.GetString(1216400583))))
        Assert.Equal("1.2", File.ReadAllText(Path.Combine(destino, StringResolver.GetString(1216400514))))
    End Sub
End Class
