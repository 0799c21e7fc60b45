''' <summary>
''' Holds imported launcher settings until they are applied to Form1, and writes or resets the
''' settings that Form1 holds. The settings file is ConfiguracionMMDL.json in
''' Form1.UbicacionActualApp, read back by Form1.BackgroundLoad.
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
    ''' Writes Form1's current settings and the icon positions to the JSON file, replacing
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
            ' Backslashes in the files folder and Java paths become forward slashes, so the values
            ' contain no JSON escape sequences. For example, C:\Juegos is written as C:/Juegos. The
            ' other values are written exactly as held.
            Lineas(1) = vbTab & """rutaUni""" & " : " & """" & Form1.RutaUniversal.Replace("\"c, "/"c) & ""","
            Lineas(2) = vbTab & """verCfg""" & " : " & """" & Form1.VersionConf & ""","
            Lineas(3) = vbTab & """ubica""" & " : " & """" & Form1.Ubicacion & ""","
            Lineas(4) = vbTab & """launch""" & " : " & """" & Form1.Launcher & ""","
            Lineas(5) = vbTab & """ramMax""" & " : " & """" & Form1.RamMax & ""","
            Lineas(6) = vbTab & """ramMin""" & " : " & """" & Form1.RamMin & ""","
            Lineas(7) = vbTab & """javaR""" & " : " & """" & Replace(Form1.JavaRuta, "\", "/") & ""","
            Lineas(8) = vbTab & """javaA""" & " : " & """" & Form1.JavaArgum & ""","
            Lineas(9) = vbTab & """vista""" & " : " & """" & Form1.Vista & ""","
            Lineas(10) = vbTab & """comportamiento"" : ["
            Lineas(11) = vbTab & "{"
            Lineas(12) = vbTab & vbTab & """comp1"": """ & Form1.Comportamiento(1) & ""","
            Lineas(13) = vbTab & vbTab & """comp2"": """ & Form1.Comportamiento(2) & ""","
            Lineas(14) = vbTab & vbTab & """comp3"": """ & Form1.Comportamiento(3) & ""","
            Lineas(15) = vbTab & vbTab & """comp4"": """ & Form1.Comportamiento(4) & ""","
            Lineas(16) = vbTab & vbTab & """comp5"": """ & Form1.Comportamiento(5) & ""","
            Lineas(17) = vbTab & vbTab & """comp6"": """ & Form1.Comportamiento(6) & ""","
            Lineas(18) = vbTab & vbTab & """comp7"": """ & Form1.Comportamiento(7) & ""","
            Lineas(19) = vbTab & vbTab & """comp8"": """ & Form1.Comportamiento(8) & ""","
            Lineas(20) = vbTab & vbTab & """comp9"": """ & Form1.Comportamiento(9) & ""","
            ' The last entry of the Comportamiento object has no trailing comma.
            Lineas(21) = vbTab & vbTab & """comp10"": """ & Form1.Comportamiento(10) & """"
            Lineas(22) = vbTab & "}],"
            Lineas(23) = vbTab & """instancias"" :"
            Lineas(24) = vbTab & "["
            Lineas(25) = vbTab & "{"

            ' Each value is the location of icon N as one "X_Y" string, the form BackgroundLoad reads
            ' back. For example, an icon at (12, 340) is written as "12_340". The last entry has no
            ' trailing comma.
            For i = 1 To 40
                Dim Icono As Control = Form1.XtraScrollableControl1.Controls("b_p" & i)
                Lineas(25 + i) = vbTab & vbTab & """instancia" & i & """: """ & Icono.Location.X & "_" & Icono.Location.Y & """" & If(i < 40, ",", "")
            Next i
            Lineas(66) = vbTab & "}"
            Lineas(67) = vbTab & "]"
            Lineas(68) = "}"
            ' The file is only opened once every line has been built. A failure while reading an
            ' icon therefore never leaves a half-written file.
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
        ' The install path the settings window always stores, and no launcher chosen yet.
        Form1.Ubicacion = StringResolver.GetString(1216399785)
        Form1.Launcher = Nothing
        Form1.RamMax = "8192"
        Form1.RamMin = "512"
        Form1.JavaArgum = "Ninguno"
        Form1.Vista = "Cuadricula"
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
        Do While Form1.BackgroundVista.IsBusy : Application.DoEvents() : Loop
        Form1.BackgroundVista.RunWorkerAsync()
    End Sub
End Module
