Imports DevExpress.XtraBars.Ribbon
Imports ValmeLio

''' <summary>
''' The settings window (FormAjustes) as Form1 opens it: its default instance, on settings each
''' test puts into Form1's shared fields first.
''' </summary>
Public Class FormAjustesTests
    Private Shared Function H(id As Integer) As String
        Return Global.StringResolver.GetString(id)
    End Function

    ' Values the window knows: a launcher of its list, slider position 3, behaviour 1, 3, 5, 7, 9
    ' on and the others off, the first mouse-button mode.
    Private Shared Sub Ajustar()
        Programa.Principal()
        Form1.RutaUniversal = Programa.Carpeta
        Form1.Ubicacion = H(1216399785)
        Form1.Launcher = H(1216399948)
        Form1.RamMax = H(1216386935)
        Form1.JavaRuta = "C:\Java\bin\javaw.exe"
        For i As Integer = 1 To 9
            Form1.Comportamiento(i) = If(i Mod 2 = 1, H(1216399843), H(1216385877))
        Next
        Form1.Comportamiento(10) = H(1216400035)
        Form1.Total = 20
        Form1.iconoInstancia = False
        Programa.Respuesta = DialogResult.OK
        ' A settings window that other steps opened (a closed dialog is only hidden) ends its
        ' loading and goes: its late end would reset and close the window a test opens.
        Dim anterior = ValmeLio.My.MyProject.Forms.FormAjustes
        Programa.Esperar(Function() Not anterior.BackgroundWorker3.IsBusy AndAlso Not anterior.BackgroundSelectLauncher.IsBusy)
        ValmeLio.My.MyProject.Forms.FormAjustes = Nothing
        ' The work other steps left running ends first: Mono's text boxes are not safe to fill
        ' beside it.
        Programa.EsperarQuietud(0.5)
    End Sub

    ''' <summary>Opens the window without blocking the test and waits until it is filled.</summary>
    Private Shared Function Abrir() As FormAjustes
        For intento As Integer = 1 To 3
            Ajustar()
            Dim f = ValmeLio.My.MyProject.Forms.FormAjustes
            f.Show()
            Assert.True(Programa.Esperar(Function() Not f.BackgroundWorker3.IsBusy AndAlso Not f.BackgroundSelectLauncher.IsBusy))
            ' Under Mono a text box filled beside other work may throw; the window then resets the
            ' settings and closes, and it is opened again.
            If Not f.IsDisposed Then Return f
        Next
        Assert.True(False, "The settings window closed itself three times while loading.")
        Return Nothing
    End Function

    ''' <summary>Clicks an item of the window's left column as the user does.</summary>
    Private Shared Sub Pulsar(f As FormAjustes, item As BackstageViewItemBase)
        Dim columna = f.BackstageViewControl1.Controls.OfType(Of FlowLayoutPanel)().First()
        columna.Controls.OfType(Of Button)().First(Function(b) b.Text = item.Caption).PerformClick()
    End Sub

    Private Shared Function Leidos() As Integer
        Return Programa.Mensajes.Count
    End Function

    ''' <summary>Reads the settings file back the way the main window does when it starts.</summary>
    Private Shared Sub RecargarComoForm1()
        Form1.Launcher = Nothing
        Form1.RamMax = Nothing
        Form1.Comportamiento(2) = Nothing
        Dim ventana = Programa.Principal()
        Assert.True(Programa.Esperar(Function() Not ventana.BackgroundLoad.IsBusy))
        ventana.BackgroundLoad.RunWorkerAsync()
        Assert.True(Programa.Esperar(Function() Not ventana.BackgroundLoad.IsBusy AndAlso Not ventana.BackgroundWorker1.IsBusy, 30))
    End Sub

    ' Job 1: "Acerca de" on the main toolbar opens the window filled from Form1's settings; closing
    ' it unchanged asks nothing.
    <Fact>
    Public Sub AbrirDesdeLaBarraLlenaLasPaginas()
        Ajustar()
        Form1.MsgActivacion = "Inactiva"
        Form1.code2 = "Usuario"
        Dim visto As FormAjustes = Nothing
        Dim llenos As Boolean
        Dim antes = Leidos()
        Programa.AlAbrir = Sub(v)
                               visto = TryCast(v, FormAjustes)
                               llenos = Programa.Esperar(Function() Not visto.BackgroundWorker3.IsBusy AndAlso Not visto.BackgroundSelectLauncher.IsBusy)
                               v.Close()
                           End Sub
        Programa.Principal().ToolStripButton7.PerformClick()
        ' The closed dialog stays the default instance; the next test gets a new window.
        visto.Dispose()

        Assert.NotNull(visto)
        Assert.True(llenos)
        Assert.Equal(Programa.Carpeta, visto.TextBox2.Text)
        Assert.Equal(H(1216399948), visto.ComboBox3.SelectedItem)
        Assert.Equal(3, visto.TrackBarControl1.Value)
        Assert.Equal("C:\Java\bin\javaw.exe", visto.textjava.Text)
        Dim casillas = {visto.CheckEdit1, visto.CheckEdit2, visto.CheckEdit3, visto.CheckEdit4, visto.CheckEdit5, visto.CheckEdit6, visto.CheckEdit7, visto.CheckEdit8, visto.CheckEdit9}
        For i As Integer = 1 To 9
            Assert.Equal(If(i Mod 2 = 1, CheckState.Checked, CheckState.Unchecked), casillas(i - 1).CheckState)
        Next
        Assert.Equal(H(1216409917), visto.ComboBoxMouseBoton.SelectedItem)
        Assert.Equal("Inactiva", visto.PictureLicenciaStatus.Text)
        Assert.Equal("Usuario", visto.LabelControl29.Text)
        Assert.Equal(antes, Leidos())
    End Sub

    ' Job 2: Guardar puts the choices into Form1's settings and into the file the main window
    ' reads back.
    <Fact>
    Public Sub GuardarPasaLasOpcionesAForm1YAlArchivo()
        Dim f = Abrir()
        Dim antes = Leidos()
        f.CheckEdit2.CheckState = CheckState.Checked
        f.TrackBarControl1.Value = 5
        f.ComboBox3.SelectedItem = H(1216399996)
        f.ComboBoxMouseBoton.SelectedItem = H(1216409945)
        Pulsar(f, f.BotonGuardar)
        Assert.True(Programa.Esperar(Function() f.IsDisposed))

        Assert.Equal(antes, Leidos())
        Assert.Equal(H(1216399996), Form1.Launcher)
        Assert.Equal(H(1216386735), Form1.RamMax)
        Assert.Equal(H(1216399843), Form1.Comportamiento(2))
        Assert.Equal(H(1216400063), Form1.Comportamiento(10))
        RecargarComoForm1()
        Assert.Equal(H(1216399996), Form1.Launcher)
        Assert.Equal(H(1216386735), Form1.RamMax)
        Assert.Equal(H(1216399843), Form1.Comportamiento(2))
    End Sub

    ' Job 3: Restablecer, answered Yes, puts the defaults back and saves them.
    <Fact>
    Public Sub RestablecerVuelveALosValoresPorDefectoYLosGuarda()
        Dim f = Abrir()
        Programa.Respuesta = DialogResult.Yes
        Try
            Pulsar(f, f.BotonRestablecer)
            Assert.True(Programa.Esperar(Function() f.IsDisposed))
        Finally
            Programa.Respuesta = DialogResult.OK
        End Try
        Assert.True(String.IsNullOrEmpty(Form1.Launcher))
        Assert.Equal("8192", Form1.RamMax)
        Assert.Equal("Activado", Form1.Comportamiento(2))
        RecargarComoForm1()
        Assert.True(String.IsNullOrEmpty(Form1.Launcher))
        Assert.Equal("8192", Form1.RamMax)
        Assert.Equal("Activado", Form1.Comportamiento(2))
    End Sub

    ' Job 4: closing with a change asks; No leaves Form1's settings as they were, Yes applies them.
    <Fact>
    Public Sub CerrarConCambiosPregunta()
        For Each opcion In {DialogResult.No, DialogResult.Yes}
            Dim f = Abrir()
            ' Messages the opening may still show come first.
            Programa.Esperar(Function() False, 2)
            Dim antes = Leidos()
            f.CheckEdit1.CheckState = CheckState.Unchecked
            Programa.Respuesta = opcion
            Try
                f.Close()
                Assert.True(Programa.Esperar(Function() f.IsDisposed))
            Finally
                Programa.Respuesta = DialogResult.OK
            End Try
            Assert.Equal(antes + 1, Leidos())
            Assert.StartsWith("RensaVel - Advertencia", Programa.Mensajes.Last())
            Assert.Equal(If(opcion = DialogResult.No, H(1216399843), H(1216385877)), Form1.Comportamiento(1))
        Next
    End Sub

    ' Job 5: the chosen launcher's description and picture show on the launcher page.
    <Fact>
    Public Sub ElegirLauncherMuestraDescripcionEImagen()
        Ajustar()
        Form1.Launcher = H(1216399996)
        Dim f = ValmeLio.My.MyProject.Forms.FormAjustes
        f.Show()
        Try
            Assert.True(Programa.Esperar(Function() Not f.BackgroundWorker3.IsBusy AndAlso Not f.BackgroundSelectLauncher.IsBusy))
            Pulsar(f, f.BackstageViewTabItem2)
            Assert.True(Programa.Esperar(Function() f.LabelDescripcion.Text = H(1216385559) AndAlso f.PictureLanzador.Visible AndAlso f.PictureLanzador.Image IsNot Nothing))
            Assert.True(f.LabelDescripcion.Visible)
        Finally
            f.Close()
        End Try
    End Sub

    ' Job 6: "update launchers" runs Form1's launcher update with every launcher forced; here the
    ' list and the launchers are local files. When it ends both buttons are enabled again.
    <Fact>
    Public Sub ActualizarLaunchersDescargaTodosYReactivaLosBotones()
        Ajustar()
        Dim ventana = Programa.Principal()
        Dim origen = Programa.Carpeta & "servidor_lanzadores\"
        Directory.CreateDirectory(origen)
        Dim lista As New List(Of ViewModelFactory.Launcher)
        For Each id In {1216400765, 1216400558, 1216400583, 1216400636}
            File.WriteAllText(origen & H(id), "lanzador " & id)
            lista.Add(New ViewModelFactory.Launcher With {.nombre = H(id), .version = "1", .sha1 = AppHelpers.ComputeDefaultFileHash(origen & H(id)), .link1 = origen & H(id), .link2 = origen & H(id)})
        Next
        File.WriteAllText(origen & "lista.json", Newtonsoft.Json.JsonConvert.SerializeObject(New ViewModelFactory.LauncherJson With {.launchers = lista.ToArray()}))
        Form1.LaunchersJson1 = origen & "lista.json"
        Form1.LaunchersJson2 = origen & "lista.json"
        Dim destino = Programa.Carpeta & "Datos\Launchers\"
        If Directory.Exists(destino) Then Directory.Delete(destino, True)
        Assert.True(Programa.Esperar(Function() Not ventana.BackgroundLauncherJson.IsBusy AndAlso Not ventana.BackgroundLauncherJson2.IsBusy, 30))

        Dim ajustes As FormAjustes = Nothing
        Programa.AlAbrir = Sub(v)
                               ajustes = TryCast(v, FormAjustes)
                               Programa.Esperar(Function() Not ajustes.BackgroundWorker3.IsBusy AndAlso Not ajustes.BackgroundSelectLauncher.IsBusy)
                               ajustes.BackstageViewTabItem2.Selected = True
                               ajustes.BotonActualizarLauncher.PerformClick()
                           End Sub
        ventana.ToolStripButton7.PerformClick()

        Assert.NotNull(ajustes)
        Try
            Assert.True(Programa.Esperar(Function() File.Exists(destino & H(1216400765)) AndAlso File.Exists(destino & H(1216400558)) AndAlso File.Exists(destino & H(1216400583)) AndAlso File.Exists(destino & H(1216400636)), 60))
            Assert.True(Programa.Esperar(Function() ventana.ToolStripButton4.Enabled AndAlso ajustes.BotonActualizarLauncher.Enabled AndAlso Not Form1.ForceLaunchers, 30))
        Finally
            ajustes.Dispose()
        End Try
    End Sub

    ' Job 7: "add launcher" opens FormInstalacion, which copies the chosen file into the launchers
    ' folder; SimpleButton4 opens the activation prompt (FormPassword).
    <Fact>
    Public Sub AnadirLauncherYAbrirActivacion()
        Dim f = Abrir()
        Dim archivo = Programa.Carpeta & "MiLauncher.exe"
        File.WriteAllText(archivo, "launcher propio")
        Pulsar(f, f.BackstageViewTabItem2)
        Programa.AlAbrir = Sub(v)
                               Dim instalar = DirectCast(v, FormInstalacion)
                               instalar.TextRuta.Text = archivo
                               instalar.BotonAñadir.PerformClick()
                           End Sub
        f.BotonAñadirLauncher.PerformClick()
        Assert.True(File.Exists(Programa.Carpeta & "Datos\Launchers\MiLauncher.exe"))

        Dim abierto As Form = Nothing
        Pulsar(f, f.BackstageViewTabItem1)
        Programa.AlAbrir = Sub(v)
                               abierto = v
                               v.Close()
                           End Sub
        f.SimpleButton4.PerformClick()
        Assert.IsType(Of FormPassword)(abierto)
        f.Close()
    End Sub

    ' Job 8: the licence server can't be reached here: activation ends refused or offline and
    ' leaves 20 slots and iconoInstancia False (the same for deactivation).
    <Fact>
    Public Sub ActivarSinServidorDejaVeinteEspacios()
        Dim f = Abrir()
        Pulsar(f, f.BackstageViewTabItem5)
        f.TextBoxActivar.Text = "AAAAA-BBBBB-CCCCC-DDDDD"
        f.SimpleButton1.PerformClick()
        Assert.True(Programa.Esperar(Function() f.SimpleButton1.Enabled AndAlso Not f.BackgroundWorker1.IsBusy, 60))
        f.TextEditRegistrar.Text = "AAAAA-BBBBB-CCCCC-DDDDD"
        f.SimpleButton2.PerformClick()
        Assert.True(Programa.Esperar(Function() f.SimpleButton2.Enabled AndAlso Not f.BackgroundWorker2.IsBusy, 60))
        Assert.Equal(20, Form1.Total)
        Assert.False(Form1.iconoInstancia)
        f.Close()
    End Sub

    ' Job 8, the guard: an empty key and the untouched placeholder are refused before anything is
    ' sent, for both activation and deactivation.
    <Fact>
    Public Sub ClaveVaciaOMarcadorSeRechazan()
        Dim f = Abrir()
        Pulsar(f, f.BackstageViewTabItem5)
        Assert.Equal("Key de activación", f.TextBoxActivar.Text)
        For Each texto In {"", "Key de activación"}
            Dim antes = Leidos()
            f.TextBoxActivar.Text = texto
            f.SimpleButton1.PerformClick()
            f.TextEditRegistrar.Text = texto
            f.SimpleButton2.PerformClick()
            Assert.True(Programa.Esperar(Function() Leidos() = antes + 2))
            Assert.False(f.BackgroundWorker1.IsBusy OrElse f.BackgroundWorker2.IsBusy OrElse f.Timer1.Enabled OrElse f.Timer2.Enabled)
        Next
        f.Close()
    End Sub

    ' Job 10: the "Acerca de" page shows the system, the chosen launcher and the Java version.
    <Fact>
    Public Sub InformacionDelSistema()
        Dim f = Abrir()
        Pulsar(f, f.BackstageViewTabItem4)
        Assert.Equal(My.Computer.Info.OSFullName, f.OsNameBox.Text)
        Assert.Equal(If(Environment.Is64BitOperatingSystem, "Arquitectura de 64 BITS", "Arquitectura de 86 BITS"), f.OsArchitectureBox.Text)
        Assert.Equal(CStr(Convert.ToInt32(My.Computer.Info.TotalPhysicalMemory / 1073741824)), f.MemoRam.Text)
        Assert.Equal(H(1216399948), f.LauncherSelect.Text)
        Assert.Equal(AppHelpers.RunCommandAndReadError(), f.JavaV.Text)
        f.Close()
    End Sub
End Class
