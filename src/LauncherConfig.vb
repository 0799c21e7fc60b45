''' <summary>
''' Holds imported launcher settings until they are applied to Form1, and writes or resets the
''' settings that Form1 holds. The settings file is ConfiguracionMMDL.json in
''' Form1.UbicacionActualApp.
''' </summary>
Module LauncherConfig
    Public UniversalPath As String
    Public InstallPath As String
    Public LauncherName As String
    Public MaxRamSetting As String
    Public PendingValue As String
    ''' <summary>
    ''' Declared with indices 0 to 11. ApplySettings copies only indices 1 through 10, matching
    ''' Comportamiento_1 to Comportamiento_10 in the file.
    ''' </summary>
    Public BehaviorSettings(11) As String
    ''' <summary>
    ''' LoadDefaults sets this to True, and only a save that completes sets it back to False.
    ''' </summary>
    Public IsLoading As Boolean = False
    Public IsSaved As Boolean = False

    ''' <summary>
    ''' Copies the imported values onto Form1 without writing anything to disk. RamMin, JavaRuta,
    ''' JavaArgum, Vista and VersionConf are not touched here, so Form1 keeps its current values for
    ''' those.
    ''' </summary>
    Sub ApplySettings()
        Form1.RutaUniversal = UniversalPath
        Form1.Ubicacion = InstallPath
        Form1.Launcher = LauncherName
        Form1.RamMax = MaxRamSetting
        Form1.Comportamiento(1) = BehaviorSettings(1)
        Form1.Comportamiento(2) = BehaviorSettings(2)
        Form1.Comportamiento(3) = BehaviorSettings(3)
        Form1.Comportamiento(4) = BehaviorSettings(4)
        Form1.Comportamiento(5) = BehaviorSettings(5)
        Form1.Comportamiento(6) = BehaviorSettings(6)
        Form1.Comportamiento(7) = BehaviorSettings(7)
        Form1.Comportamiento(8) = BehaviorSettings(8)
        Form1.Comportamiento(9) = BehaviorSettings(9)
        Form1.Comportamiento(10) = BehaviorSettings(10)
    End Sub

    ''' <summary>
    ''' Writes Form1's current settings and the settings panel positions to the JSON file, replacing
    ''' any existing file. Any exception is swallowed. The old file and both flags are then left as
    ''' they were, unless the failure happens after the writer is opened.
    ''' </summary>
    Sub SaveConfigFile()
        Try
            ' Nothing, an empty string, "Nada" and "nada" are all stored as "Ninguno". In Visual
            ' Basic, "= Nothing" on a String is also True for an empty string.
            If Form1.JavaArgum = Nothing Or Form1.JavaArgum = String.Empty Or Form1.JavaArgum = "Nada" Or Form1.JavaArgum = "nada" Or Form1.JavaArgum = "Ninguno" Then
                Form1.JavaArgum = "Ninguno"
            End If

            ' Scrolls the settings panel to the top before any positions are read. The saved
            ' positions are then taken at the same scroll offset every time.
            AppHelpers.InvokeOnControl(Form1.XtraScrollableControl1, Sub()
                                                                                   CType(Form1.XtraScrollableControl1.VerticalScroll, DevExpress.XtraEditors.XtraScrollProperties).Value = CType(Form1.XtraScrollableControl1.VerticalScroll, DevExpress.XtraEditors.XtraScrollProperties).Minimum
                                                                               End Sub)

            Dim ConFiguracion As String
            Dim Objeto As System.IO.StreamWriter
            Dim Lineas() As String
            Dim i As Integer
            ConFiguracion = Form1.UbicacionActualApp & "\ConfiguracionMMDL.json"
            ' Index 68 is the last line. The write loop below also runs to 68, so both must change
            ' together when an entry is added.
            ReDim Lineas(68)

            Lineas(0) = "{"
            ' Backslashes in the files folder path become forward slashes, so the value contains
            ' no JSON escape sequences. For example, C:\Juegos is written as C:/Juegos. The other
            ' values are written exactly as held.
            Lineas(1) = vbTab & """RutaArchivos""" & " : " & """" & Form1.RutaUniversal.Replace("\"c, "/"c) & ""","
            Lineas(2) = vbTab & """Version""" & " : " & """" & Form1.VersionConf & ""","
            Lineas(3) = vbTab & """Ubicacion""" & " : " & """" & Form1.Ubicacion & ""","
            Lineas(4) = vbTab & """Launcher""" & " : " & """" & Form1.Launcher & ""","
            Lineas(5) = vbTab & """RamMax""" & " : " & """" & Form1.RamMax & ""","
            Lineas(6) = vbTab & """RamMin""" & " : " & """" & Form1.RamMin & ""","
            Lineas(7) = vbTab & """JavaRuta""" & " : " & """" & Form1.JavaRuta & ""","
            Lineas(8) = vbTab & """JavaArgum""" & " : " & """" & Form1.JavaArgum & ""","
            Lineas(9) = vbTab & """Vista""" & " : " & """" & Form1.Vista & ""","
            Lineas(10) = vbTab & """Comportamiento"" :"
            Lineas(11) = vbTab & "{"
            Lineas(12) = vbTab & vbTab & """Comportamiento_1"": """ & Form1.Comportamiento(1) & ""","
            Lineas(13) = vbTab & vbTab & """Comportamiento_2"": """ & Form1.Comportamiento(2) & ""","
            Lineas(14) = vbTab & vbTab & """Comportamiento_3"": """ & Form1.Comportamiento(3) & ""","
            Lineas(15) = vbTab & vbTab & """Comportamiento_4"": """ & Form1.Comportamiento(4) & ""","
            Lineas(16) = vbTab & vbTab & """Comportamiento_5"": """ & Form1.Comportamiento(5) & ""","
            Lineas(17) = vbTab & vbTab & """Comportamiento_6"": """ & Form1.Comportamiento(6) & ""","
            Lineas(18) = vbTab & vbTab & """Comportamiento_7"": """ & Form1.Comportamiento(7) & ""","
            Lineas(19) = vbTab & vbTab & """Comportamiento_8"": """ & Form1.Comportamiento(8) & ""","
            Lineas(20) = vbTab & vbTab & """Comportamiento_9"": """ & Form1.Comportamiento(9) & ""","
            ' The last entry of the Comportamiento object has no trailing comma.
            Lineas(21) = vbTab & vbTab & """Comportamiento_10"": """ & Form1.Comportamiento(10) & """"
            Lineas(22) = vbTab & "},"
            Lineas(23) = vbTab & """Designación"" :"
            Lineas(24) = vbTab & "{"
            Lineas(25) = vbTab & "{"

            ' Each value is the panel's location as one "X,Y" string. For example, a panel at (12,
            ' 340) is written as "12,340". If no child has the given name, Controls(...) returns
            ' Nothing and .Location throws. The save then stops before the file is opened, so the
            ' existing file is kept.
            Lineas(26) = vbTab & vbTab & """X_MMToolBar"": """ & Form1.XtraScrollableControl1.Controls("MMToolBar").Location.X & "," & Form1.XtraScrollableControl1.Controls("MMToolBar").Location.Y & ""","
            Lineas(27) = vbTab & vbTab & """Y_MMToolBar"": """ & Form1.XtraScrollableControl1.Controls("MMToolBar").Location.X & "," & Form1.XtraScrollableControl1.Controls("MMToolBar").Location.Y & ""","
            Lineas(28) = vbTab & vbTab & """X_Estetica"": """ & Form1.XtraScrollableControl1.Controls("Estetica").Location.X & "," & Form1.XtraScrollableControl1.Controls("Estetica").Location.Y & ""","
            Lineas(29) = vbTab & vbTab & """Y_Estetica"": """ & Form1.XtraScrollableControl1.Controls("Estetica").Location.X & "," & Form1.XtraScrollableControl1.Controls("Estetica").Location.Y & ""","
            Lineas(30) = vbTab & vbTab & """X_Funcionalidades"": """ & Form1.XtraScrollableControl1.Controls("Funcionalidades").Location.X & "," & Form1.XtraScrollableControl1.Controls("Funcionalidades").Location.Y & ""","
            Lineas(31) = vbTab & vbTab & """Y_Funcionalidades"": """ & Form1.XtraScrollableControl1.Controls("Funcionalidades").Location.X & "," & Form1.XtraScrollableControl1.Controls("Funcionalidades").Location.Y & ""","
            Lineas(32) = vbTab & vbTab & """X_Funcionalidades_2"": """ & Form1.XtraScrollableControl1.Controls("Funcionalidades_2").Location.X & "," & Form1.XtraScrollableControl1.Controls("Funcionalidades_2").Location.Y & ""","
            Lineas(33) = vbTab & vbTab & """Y_Funcionalidades_2"": """ & Form1.XtraScrollableControl1.Controls("Funcionalidades_2").Location.X & "," & Form1.XtraScrollableControl1.Controls("Funcionalidades_2").Location.Y & ""","
            Lineas(34) = vbTab & vbTab & """X_Preferencias"": """ & Form1.XtraScrollableControl1.Controls("Preferencias").Location.X & "," & Form1.XtraScrollableControl1.Controls("Preferencias").Location.Y & ""","
            Lineas(35) = vbTab & vbTab & """Y_Preferencias"": """ & Form1.XtraScrollableControl1.Controls("Preferencias").Location.X & "," & Form1.XtraScrollableControl1.Controls("Preferencias").Location.Y & ""","
            Lineas(36) = vbTab & vbTab & """X_Sistema"": """ & Form1.XtraScrollableControl1.Controls("Sistema").Location.X & "," & Form1.XtraScrollableControl1.Controls("Sistema").Location.Y & ""","
            Lineas(37) = vbTab & vbTab & """Y_Sistema"": """ & Form1.XtraScrollableControl1.Controls("Sistema").Location.X & "," & Form1.XtraScrollableControl1.Controls("Sistema").Location.Y & ""","
            ' The Tamaño entries read the panel named "Windows".
            Lineas(38) = vbTab & vbTab & """X_Tamaño"": """ & Form1.XtraScrollableControl1.Controls("Windows").Location.X & "," & Form1.XtraScrollableControl1.Controls("Windows").Location.Y & ""","
            Lineas(39) = vbTab & vbTab & """Y_Tamaño"": """ & Form1.XtraScrollableControl1.Controls("Windows").Location.X & "," & Form1.XtraScrollableControl1.Controls("Windows").Location.Y & ""","
            Lineas(40) = vbTab & vbTab & """X_Interfaz"": """ & Form1.XtraScrollableControl1.Controls("Interfaz").Location.X & "," & Form1.XtraScrollableControl1.Controls("Interfaz").Location.Y & ""","
            Lineas(41) = vbTab & vbTab & """Y_Interfaz"": """ & Form1.XtraScrollableControl1.Controls("Interfaz").Location.X & "," & Form1.XtraScrollableControl1.Controls("Interfaz").Location.Y & ""","
            Lineas(42) = vbTab & vbTab & """X_Mensaje"": """ & Form1.XtraScrollableControl1.Controls("Mensaje").Location.X & "," & Form1.XtraScrollableControl1.Controls("Mensaje").Location.Y & ""","
            Lineas(43) = vbTab & vbTab & """Y_Mensaje"": """ & Form1.XtraScrollableControl1.Controls("Mensaje").Location.X & "," & Form1.XtraScrollableControl1.Controls("Mensaje").Location.Y & ""","
            Lineas(44) = vbTab & vbTab & """X_Icono"": """ & Form1.XtraScrollableControl1.Controls("Icono").Location.X & "," & Form1.XtraScrollableControl1.Controls("Icono").Location.Y & ""","
            Lineas(45) = vbTab & vbTab & """Y_Icono"": """ & Form1.XtraScrollableControl1.Controls("Icono").Location.X & "," & Form1.XtraScrollableControl1.Controls("Icono").Location.Y & ""","
            Lineas(46) = vbTab & vbTab & """X_Descripcion"": """ & Form1.XtraScrollableControl1.Controls("Descripcion").Location.X & "," & Form1.XtraScrollableControl1.Controls("Descripcion").Location.Y & ""","
            Lineas(47) = vbTab & vbTab & """Y_Descripcion"": """ & Form1.XtraScrollableControl1.Controls("Descripcion").Location.X & "," & Form1.XtraScrollableControl1.Controls("Descripcion").Location.Y & ""","
            Lineas(48) = vbTab & vbTab & """X_Seguridad"": """ & Form1.XtraScrollableControl1.Controls("Seguridad").Location.X & "," & Form1.XtraScrollableControl1.Controls("Seguridad").Location.Y & ""","
            Lineas(49) = vbTab & vbTab & """Y_Seguridad"": """ & Form1.XtraScrollableControl1.Controls("Seguridad").Location.X & "," & Form1.XtraScrollableControl1.Controls("Seguridad").Location.Y & ""","
            Lineas(50) = vbTab & vbTab & """X_SubDescripcion"": """ & Form1.XtraScrollableControl1.Controls("SubDescripcion").Location.X & "," & Form1.XtraScrollableControl1.Controls("SubDescripcion").Location.Y & ""","
            Lineas(51) = vbTab & vbTab & """Y_SubDescripcion"": """ & Form1.XtraScrollableControl1.Controls("SubDescripcion").Location.X & "," & Form1.XtraScrollableControl1.Controls("SubDescripcion").Location.Y & ""","
            Lineas(52) = vbTab & vbTab & """X_Perfil1"": """ & Form1.XtraScrollableControl1.Controls("Perfil1").Location.X & "," & Form1.XtraScrollableControl1.Controls("Perfil1").Location.Y & ""","
            Lineas(53) = vbTab & vbTab & """Y_Perfil1"": """ & Form1.XtraScrollableControl1.Controls("Perfil1").Location.X & "," & Form1.XtraScrollableControl1.Controls("Perfil1").Location.Y & ""","
            Lineas(54) = vbTab & vbTab & """X_Perfil2"": """ & Form1.XtraScrollableControl1.Controls("Perfil2").Location.X & "," & Form1.XtraScrollableControl1.Controls("Perfil2").Location.Y & ""","
            Lineas(55) = vbTab & vbTab & """Y_Perfil2"": """ & Form1.XtraScrollableControl1.Controls("Perfil2").Location.X & "," & Form1.XtraScrollableControl1.Controls("Perfil2").Location.Y & ""","
            Lineas(56) = vbTab & vbTab & """X_ModoDeJuego"": """ & Form1.XtraScrollableControl1.Controls("ModoDeJuego").Location.X & "," & Form1.XtraScrollableControl1.Controls("ModoDeJuego").Location.Y & ""","
            Lineas(57) = vbTab & vbTab & """Y_ModoDeJuego"": """ & Form1.XtraScrollableControl1.Controls("ModoDeJuego").Location.X & "," & Form1.XtraScrollableControl1.Controls("ModoDeJuego").Location.Y & ""","
            Lineas(58) = vbTab & vbTab & """X_GeneraciónDeCarpetasAutomáticas"": """ & Form1.XtraScrollableControl1.Controls("GeneraciónDeCarpetasAutomáticas").Location.X & "," & Form1.XtraScrollableControl1.Controls("GeneraciónDeCarpetasAutomáticas").Location.Y & ""","
            Lineas(59) = vbTab & vbTab & """Y_GeneraciónDeCarpetasAutomáticas"": """ & Form1.XtraScrollableControl1.Controls("GeneraciónDeCarpetasAutomáticas").Location.X & "," & Form1.XtraScrollableControl1.Controls("GeneraciónDeCarpetasAutomáticas").Location.Y & ""","
            Lineas(60) = vbTab & vbTab & """X_GarvazaBuildTools"": """ & Form1.XtraScrollableControl1.Controls("GarvazaBuildTools").Location.X & "," & Form1.XtraScrollableControl1.Controls("GarvazaBuildTools").Location.Y & ""","
            Lineas(61) = vbTab & vbTab & """Y_GarvazaBuildTools"": """ & Form1.XtraScrollableControl1.Controls("GarvazaBuildTools").Location.X & "," & Form1.XtraScrollableControl1.Controls("GarvazaBuildTools").Location.Y & ""","
            Lineas(62) = vbTab & vbTab & """X_ReparacionJavaJDK"": """ & Form1.XtraScrollableControl1.Controls("ReparacionJavaJDK").Location.X & "," & Form1.XtraScrollableControl1.Controls("ReparacionJavaJDK").Location.Y & ""","
            Lineas(63) = vbTab & vbTab & """Y_ReparacionJavaJDK"": """ & Form1.XtraScrollableControl1.Controls("ReparacionJavaJDK").Location.X & "," & Form1.XtraScrollableControl1.Controls("ReparacionJavaJDK").Location.Y & ""","
            Lineas(64) = vbTab & vbTab & """X_Backups"": """ & Form1.XtraScrollableControl1.Controls("Backups").Location.X & "," & Form1.XtraScrollableControl1.Controls("Backups").Location.Y & ""","
            ' The last position entry has no trailing comma.
            Lineas(65) = vbTab & vbTab & """Y_Backups"": """ & Form1.XtraScrollableControl1.Controls("Backups").Location.X & "," & Form1.XtraScrollableControl1.Controls("Backups").Location.Y & """"
            Lineas(66) = vbTab & "},"
            Lineas(67) = "'}'"
            Lineas(68) = "}"
            ' The file is only opened once every line has been built. A failure while reading a
            ' panel therefore never leaves a half-written file.
            Objeto = New System.IO.StreamWriter(ConFiguracion)
            For i = 0 To 68
                Objeto.WriteLine(Lineas(i))
            Next i
            Objeto.Close()
            ' The flags are updated only after the writer has closed without an exception.
            IsLoading = False
            IsSaved = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Resets Form1's settings to their defaults and restarts BackgroundVista. It does not write
    ''' the file. IsLoading stays True until a later successful save. JavaRuta is not reset.
    ''' </summary>
    Sub LoadDefaults()
        IsLoading = True
        Form1.RutaUniversal = Form1.UbicacionActualApp
        ' The version stored is the running assembly's version, not the one from any previous
        ' file.
        Form1.VersionConf = My.Application.Info.Version.ToString
        Form1.Ubicacion = "SinDefinir"
        Form1.Launcher = "SinDefinir"
        Form1.RamMax = "8192"
        Form1.RamMin = "512"
        Form1.JavaArgum = "Ninguno"
        Form1.Vista = "SinDefinir"
        Form1.Comportamiento(1) = "SinDefinir"
        Form1.Comportamiento(2) = "Activado"
        Form1.Comportamiento(3) = "Activado"
        Form1.Comportamiento(4) = "Activado"
        Form1.Comportamiento(5) = "Activado"
        Form1.Comportamiento(6) = "Activado"
        Form1.Comportamiento(7) = "SinDefinir"
        Form1.Comportamiento(8) = "SinDefinir"
        Form1.Comportamiento(9) = "SinDefinir"
        Form1.Comportamiento(10) = "Desactivado"
        ' CancelAsync only sets CancellationPending. The running DoWork has to check that flag and
        ' return before the worker stops being busy.
        If Form1.BackgroundVista.IsBusy Then
            Form1.BackgroundVista.CancelAsync()
        End If
        Form1.BackgroundVista.RunWorkerAsync()
    End Sub
End Module
