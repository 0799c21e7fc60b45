' Runs the main window's actions for the instance icons and the toolbar. While the icons are
' unlocked, dragging a picture moves it and its numbered label together, using the mouse button
' that Comportamiento(10) selects. The play entries store a launcher choice in Launcher2 and the
' selected slot in ModpackPlay, then start BackgroundPlay. The edit buttons set InstanciaModifi
' before opening FormOpInsta, so that dialog knows which task was asked for. A view change scrolls
' to the top and lays the slots out again on BackgroundVista's thread, and its completion restarts
' BackgroundWorker1, cancelling any busy run first and pumping messages until it stops.
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraEditors
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json
Imports DevExpress.XtraBars
Imports DevExpress.XtraLayout
Imports System.Net.Security
Imports System.Reflection
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraEditors.Drawing



Partial Public Class Form1
    Inherits XtraForm



    ''' <summary>
    ''' Moves a picture and its label to follow the cursor. Control.MousePosition is in screen
    ''' coordinates, and the fields X, Y and X2, Y2 are subtracted from it. With the cursor at (500,
    ''' 300) and X = 200, Y = 100, the picture goes to (300, 200), and the label is placed the same
    ''' way with its own pair.
    ''' </summary>
    Private Sub BotonesMouseMove(sender As Object, e As MouseEventArgs)

        ' Every failure is swallowed, including a sender that is not a PictureEdit, so a mouse
        ' move never raises an error here.
        Try
            ' When ContextBloquear is checked the handler does nothing at all, and IsLoading is
            ' left as it was.
            If ContextBloquear.Checked = False Then

                ' This is set on every move while unlocked, whether or not a button is pressed,
                ' and nothing in this handler sets it back.
                LauncherConfig.IsLoading = True
                Dim PictureBox1 As PictureEdit = CType(sender, PictureEdit)
                ' The button number comes from the control name: "b_p7" gives 7.
                ' A name with anything else after the prefix makes Convert throw, and the Catch
                ' swallows it.
                Dim Numeroboton As Integer = Convert.ToInt32(PictureBox1.Name.Replace("b_p", ""))
                ' The label is found by the same number, so every picture needs a
                ' "l_p" partner. Without one, LabelBoton is Nothing and the move
                ' stops at its first use.
                Dim LabelBoton As LabelControl = CType(XtraScrollableControl1.Controls("l_p" & Numeroboton), LabelControl)

                ' Comportamiento(10) chooses the drag button. The first value drags with the right
                ' button, and both the second value and "No mover" drag with the left. Any other
                ' value leaves the controls where they are.
                Select Case Comportamiento(10)

                    Case StringResolver.GetString(1216400035)

                        If e.Button = MouseButtons.Right Then

                            ' point and pointLabel are form fields, not locals, so the lambdas
                            ' below read the fields as they stand when they run.
                            point = Control.MousePosition
                            point.X -= X
                            point.Y -= Y

                            pointLabel = Control.MousePosition
                            pointLabel.X -= X2
                            pointLabel.Y -= Y2

                            PictureBox1.InvokeOnControl(Sub()

                                                            PictureBox1.Location = point

                                                        End Sub)

                            LabelBoton.InvokeOnControl(Sub()

                                                           LabelBoton.Location = pointLabel

                                                       End Sub)

                            ' Refresh repaints the container at once, so the picture and label
                            ' show at their new places during the drag rather than after the next
                            ' paint.
                            XtraScrollableControl1.InvokeOnControl(Sub()

                                                                       XtraScrollableControl1.Refresh()

                                                                   End Sub)

                        End If


                    Case StringResolver.GetString(1216400063)

                        If e.Button = MouseButtons.Left Then

                            point = Control.MousePosition
                            point.X -= X
                            point.Y -= Y

                            pointLabel = Control.MousePosition
                            pointLabel.X -= X2
                            pointLabel.Y -= Y2

                            PictureBox1.InvokeOnControl(Sub()

                                                            PictureBox1.Location = point

                                                        End Sub)

                            LabelBoton.InvokeOnControl(Sub()

                                                           LabelBoton.Location = pointLabel

                                                       End Sub)

                            XtraScrollableControl1.InvokeOnControl(Sub()

                                                                       XtraScrollableControl1.Refresh()

                                                                   End Sub)

                        End If


                    Case "No mover"
                        If e.Button = MouseButtons.Left Then

                            point = Control.MousePosition
                            point.X -= X
                            point.Y -= Y

                            pointLabel = Control.MousePosition
                            pointLabel.X -= X2
                            pointLabel.Y -= Y2

                            PictureBox1.InvokeOnControl(Sub()

                                                            PictureBox1.Location = point

                                                        End Sub)

                            LabelBoton.InvokeOnControl(Sub()

                                                           LabelBoton.Location = pointLabel

                                                       End Sub)

                            XtraScrollableControl1.InvokeOnControl(Sub()

                                                                       XtraScrollableControl1.Refresh()

                                                                   End Sub)


                        End If


                End Select

            End If

        Catch

        End Try

    End Sub


    ''' <summary>
    ''' Select Case on a Boolean against var, which is always True, works like an If on Checked. The
    ''' first branch runs when the menu item is checked.
    ''' </summary>
    Private Sub ContextBloquear_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles ContextBloquear.CheckedChanged

        Dim var As Boolean = True

        Select Case ContextBloquear.Checked

            Case var

                ' BloquearIconos records the lock for other code, while BotonesMouseMove reads
                ' ContextBloquear.Checked itself.
                BloquearIconos = True

                ' The caption change is queued with BeginInvoke, so it runs on the form's thread
                ' after this handler returns. The caption names the action the next click would
                ' take.
                BarManager1.Form.BeginInvoke(New MethodInvoker(Sub()

                                                                   ContextBloquear.Caption = "Desbloquear iconos"


                                                               End Sub))


            Case Else


                ' Unchecking clears the lock flag, and the caption goes back to offering the lock.
                BloquearIconos = False

                BarManager1.Form.BeginInvoke(New MethodInvoker(Sub()

                                                                   ContextBloquear.Caption = "Bloquear iconos"

                                                               End Sub))

        End Select
    End Sub


    ''' <summary>
    ''' One handler serves seven launcher menu items, and the clicked item's Name picks the value
    ''' stored in Launcher2. A name that matches no case leaves Launcher2 as it was before the
    ''' click.
    ''' </summary>
    Private Sub LauncherN_ItemClick(sender As Object, e As ItemClickEventArgs) Handles LauncherN.ItemClick, LauncherVjar.ItemClick, LauncherVexe.ItemClick, LauncherSKjar.ItemClick, LauncherSKexe.ItemClick, LauncherCustom.ItemClick, LauncherTitan.ItemClick

        Try
            Dim E2 As BarItem = e.Item

            Select Case E2.Name

                Case "LauncherN"
                    Launcher2 = StringResolver.GetString(1216399915)
                Case "LauncherVjar"
                    Launcher2 = "Vanilajar"
                Case "LauncherVexe"
                    Launcher2 = "Vanilaexe"
                Case "LauncherSKexe"
                    Launcher2 = StringResolver.GetString(1216399948)
                Case "LauncherSKjar"
                    Launcher2 = StringResolver.GetString(1216399956)
                Case "LauncherTitan"
                    Launcher2 = StringResolver.GetString(1216399996)
                Case "LauncherCustom"
                    Launcher2 = StringResolver.GetString(1216399747)

            End Select

            ' The normal play path then runs. Passing Nothing for sender and e works because
            ' Iniciar11_Click reads neither one.
            Iniciar11_Click(Nothing, Nothing)
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Starts the selected instance. It is reached from the play button, the context menu and every
    ''' launcher menu item, and Ubicacion decides whether a launch happens at all.
    ''' </summary>
    Private Sub Iniciar11_Click(sender As Object, e As EventArgs) Handles iniciar11.Click, ContextPlay.ItemClick

        ' All seven actions are disabled before the launch starts; BackgroundPlay's completed
        ' handler turns them back on.
        iniciar11.InvokeOnControl(Sub()

                                      iniciar11.Enabled = False

                                  End Sub)

        renombrar11.InvokeOnControl(Sub()

                                        renombrar11.Enabled = False

                                    End Sub)

        icono11.InvokeOnControl(Sub()

                                    icono11.Enabled = False

                                End Sub)

        editarmods11.InvokeOnControl(Sub()

                                         editarmods11.Enabled = False

                                     End Sub)

        mapas11.InvokeOnControl(Sub()

                                    mapas11.Enabled = False

                                End Sub)
        ubicacion11.InvokeOnControl(Sub()

                                        ubicacion11.Enabled = False

                                    End Sub)

        borrar11.InvokeOnControl(Sub()

                                     borrar11.Enabled = False

                                 End Sub)


        ' The selected slot number is copied into ModpackPlay before the worker is started.
        ModpackPlay = NumeroBotonSeleccionado

        ' Ubicacion is compared against resolved strings. Only the first case starts
        ' BackgroundPlay, and matching the second case ends the Select with no further action.
        Select Case Ubicacion

            Case StringResolver.GetString(1216399785)

                ' CancelAsync only asks the worker to stop. The DoEvents loop keeps the window's
                ' messages flowing until IsBusy clears, which also lets RunWorkerCompleted run on
                ' this thread. RunWorkerAsync would throw InvalidOperationException on a worker
                ' that is still busy.
                If BackgroundPlay.IsBusy Then BackgroundPlay.CancelAsync()
                Do While BackgroundPlay.IsBusy : Application.DoEvents() : Loop

                BackgroundPlay.RunWorkerAsync()

            Case StringResolver.GetString(1216399776)


            ' VB compares strings with Nothing treated as "", so an unset Ubicacion also lands
            ' here and opens FormVanilla instead of launching. The seven action buttons disabled
            ' above stay disabled on this path.
            Case String.Empty

                ' The message tells the user how to add instances, and FormVanilla then opens as a
                ' modal dialog.
                AppHelpers.ShowMessageBox("Para añadir instancias, usa el botón + del menu superior", "Mensaje", MessageBoxButtons.OK, MessageBoxIcon.Information)
                FormVanilla.ShowDialog()


        End Select


    End Sub

    ''' <summary>
    ''' Renombrar11 passes 1, Editarmods11 passes 3 and Mapas11 passes 4 in InstanciaModifi. Each
    ''' sets the value just before FormOpInsta opens, because the same dialog serves all three
    ''' buttons.
    ''' </summary>
    Private Sub Renombrar11_Click(sender As Object, e As EventArgs) Handles renombrar11.Click

        InstanciaModifi = 1
        FormOpInsta.ShowDialog()

    End Sub

    Private Sub Manager_Click(sender As Object, e As EventArgs) Handles icono11.Click, ContextAgregar.ItemClick

        ' Clearing rutaicono first means a path left over from an earlier pick cannot reach
        ' AplicarIcono when the icon dialog is closed without a choice. Because VB treats Nothing
        ' and "" as equal in this test, an empty path also counts as no choice.
        rutaicono = Nothing
        FormIconUniversal.ShowDialog()
        ' A picked icon goes to the selected instance through the instance window's OK.
        If Not rutaicono = Nothing Then FormOpInsta.AplicarIcono()

    End Sub

    Private Sub Editarmods11_Click(sender As Object, e As EventArgs) Handles editarmods11.Click

        InstanciaModifi = 3
        FormOpInsta.ShowDialog()

    End Sub

    Private Sub Mapas11_Click(sender As Object, e As EventArgs) Handles mapas11.Click

        InstanciaModifi = 4
        FormOpInsta.ShowDialog()

    End Sub


    Private Sub Ubicacion11_Click(sender As Object, e As EventArgs) Handles ubicacion11.Click, ContextUbicacion.ItemClick


        ' The instance only counts as present when it has a ".minecraft" folder under
        ' InstanciaSelec.
        If My.Computer.FileSystem.DirectoryExists(InstanciaSelec & "\.minecraft") Then

            ' Process.Start with a folder path opens that folder in the shell's file browser.
            Process.Start(InstanciaSelec)


            ' When Comportamiento(5) matches the resolved value, the program quits after opening
            ' the folder.
            Select Case Comportamiento(5)
                Case StringResolver.GetString(1216399843)


                    ' Close runs the form's closing handlers first, and End then ends the program
                    ' at once.
                    Me.Close()
                    End

            End Select

        Else
            ' This branch only shows the message, and the handler returns after the user closes
            ' it.
            AppHelpers.ShowMessageBox("La instancia ya no existe, se recargará la lista de instancias para reparar errores", "Mensaje", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub Borrar11_Click(sender As Object, e As EventArgs) Handles borrar11.Click, ContextBorrar.ItemClick

        ' FormBorrar opens as a modal dialog.
        FormBorrar.ShowDialog()

    End Sub


    ''' <summary>
    ''' Disables the button through the form's thread, then restarts BackgroundWorker1. Cuadricula
    ''' turns the button back on after a layout pass.
    ''' </summary>
    Private Sub ToolStripButton1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ToolStripButton1.ItemClick

        Try

            BarManager1.Form.BeginInvoke(New MethodInvoker(Sub()

                                                               ToolStripButton1.Enabled = False

                                                           End Sub))
            ' If the earlier run has not finished stopping, this waits for it before starting
            ' again.
            If BackgroundWorker1.IsBusy Then BackgroundWorker1.CancelAsync()
            ' The same cancel-and-pump wait as in Iniciar11_Click, so RunWorkerAsync is called
            ' only once the worker is idle. Errors in this handler are swallowed.
            Do While BackgroundWorker1.IsBusy : Application.DoEvents() : Loop
            BackgroundWorker1.RunWorkerAsync()

        Catch

        End Try

    End Sub

    Private Sub ToolStripButton4_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ToolStripButton4.ItemClick

        ' This does the same as BotonAddCrear and ContextAddCarpeta.
        FormVanilla.ShowDialog()

    End Sub

    Private Sub ToolStripButton5_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ToolStripButton5.ItemClick

        ' The button is disabled before the busy check, on both branches.
        BarManager1.Form.BeginInvoke(New MethodInvoker(Sub()

                                                           ToolStripButton5.Enabled = False

                                                       End Sub))

        ' Unlike the other handlers, a busy BackgroundWorker4 is not cancelled here. The user is
        ' told to wait, and no second run is started.
        If BackgroundWorker4.IsBusy Then

            AppHelpers.ShowMessageBox("Búsqueda de instancias, espera a que la tarea activa finalice", "Mensaje", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else

            BackgroundWorker4.RunWorkerAsync()

        End If

    End Sub

    Private Sub ToolStripButton8_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ToolStripButton8.ItemClick

        FormForgeWebModificar.ShowDialog()


    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem4.ItemClick

        ' Opens a web page in the default browser through the shell.
        Process.Start("https://panel.example/")

    End Sub

    Private Sub ToolStripButton6_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ToolStripButton6.ItemClick


        ' Opens an invite link in the default browser through the shell.
        Process.Start("https://discord.gg/example")

    End Sub


    Private Sub ToolStripButton7_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ToolStripButton7.ItemClick

        ' FormAjustes opens as a modal dialog.
        FormAjustes.ShowDialog()

    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonPalette.ItemClick

        Try

            ' The DevExpress skin palette picker is tied to this form. Using disposes it when the
            ' dialog closes, and any error, such as a skin without palettes, is swallowed.
            Using Dlg As New DevExpress.Customization.SvgSkinPaletteSelector(Me)
                Dlg.ShowDialog()
            End Using

        Catch

        End Try
    End Sub

    Private Sub BotonAddCrear_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BotonAddCrear.ItemClick, ContextAddCarpeta.ItemClick

        ' This opens the same dialog as ToolStripButton4 and the Case String.Empty path of
        ' Iniciar11_Click.
        FormVanilla.ShowDialog()

    End Sub

    Private Sub BotonAddModpack_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BotonAddModpack.ItemClick, ContextAddModpacks.ItemClick

        ' The main window stays hidden while the modal dialog is open. ShowDialog blocks until it
        ' closes, and Show then brings the window back.
        Me.Hide()
        FormProjectInstall.ShowDialog()
        Me.Show()

    End Sub

    Private Sub BotonAddCurse_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BotonAddCurse.ItemClick, ContextAddCurse.ItemClick

        ' This follows the same hide, modal dialog and show order as BotonAddModpack.
        Me.Hide()
        FormCurse.ShowDialog()
        Me.Show()


    End Sub

    Private Sub BarButtonVistaCuadricula_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonVistaCuadricula.ItemClick

        Try

            ' Vista must be set before RunWorkerAsync, because DoWork reads it to choose the
            ' layout.
            Vista = "Cuadricula"
            LauncherConfig.IsLoading = True
            If BackgroundVista.IsBusy Then BackgroundVista.CancelAsync()
            ' The same cancel-and-pump wait as the other worker starts. Unlike most handlers here,
            ' an exception is shown to the user.
            Do While BackgroundVista.IsBusy : Application.DoEvents() : Loop
            BackgroundVista.RunWorkerAsync()

        Catch ex As Exception

            AppHelpers.ShowMessageBox(ex.Message, "Mensaje", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    ''' <summary>
    ''' This runs on a thread-pool thread, so every control change is sent through InvokeOnControl.
    ''' </summary>
    Private Sub BackgroundVista_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundVista.DoWork

        ' The container is scrolled to the top first. In a scrolling container a child's Location
        ' is measured from the visible area, so this keeps the positions set afterwards relative
        ' to the top of the content.
        XtraScrollableControl1.InvokeOnControl(Sub()

                                                   XtraScrollableControl1.VerticalScroll.Value = XtraScrollableControl1.VerticalScroll.Minimum

                                               End Sub)
        ' "Lista" and "Cuadricula" both run the same grid layout, and any other value does
        ' nothing.
        Select Case Vista

            Case "Lista"

                Cuadricula()

            Case "Cuadricula"

                Cuadricula()


        End Select


    End Sub

    ''' <summary>
    ''' This runs on the UI thread once DoWork ends. It sets the window to 622 by 527, then restarts
    ''' BackgroundWorker1 with the same cancel-and-wait order as ToolStripButton1.
    ''' </summary>
    Private Sub BackgroundVista_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundVista.RunWorkerCompleted

        Try
            Me.Size = New Size(622, 527)

            If BackgroundWorker1.IsBusy Then BackgroundWorker1.CancelAsync()
            Do While BackgroundWorker1.IsBusy : Application.DoEvents() : Loop
            BackgroundWorker1.RunWorkerAsync()

        Catch ex As Exception

            AppHelpers.ShowMessageBox(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    ''' <summary>
    ''' Lays out up to 40 icon slots, named l_pN and b_pN for N = 1
    ''' to 40, in eight groups of five. It runs on BackgroundVista's worker thread, so every control
    ''' change goes through InvokeOnControl or BeginInvoke.
    ''' </summary>
    Public Sub Cuadricula()

        ' Both status captions are cleared through BeginInvoke, so the clears are queued on the
        ' form's thread while this worker thread carries on.
        BarManager1.Form.BeginInvoke(New MethodInvoker(Sub()


                                                           ToolStripStatusLabel2.Caption = Nothing

                                                       End Sub))


        ' The same seven action controls that Iniciar11_Click disables are disabled again here.
        ' Nothing in this method turns them back on.
        iniciar11.InvokeOnControl(Sub()

                                      iniciar11.Enabled = False

                                  End Sub)

        renombrar11.InvokeOnControl(Sub()

                                        renombrar11.Enabled = False

                                    End Sub)

        icono11.InvokeOnControl(Sub()

                                    icono11.Enabled = False

                                End Sub)

        editarmods11.InvokeOnControl(Sub()

                                         editarmods11.Enabled = False

                                     End Sub)

        mapas11.InvokeOnControl(Sub()

                                    mapas11.Enabled = False

                                End Sub)

        ubicacion11.InvokeOnControl(Sub()

                                        ubicacion11.Enabled = False

                                    End Sub)

        borrar11.InvokeOnControl(Sub()

                                     borrar11.Enabled = False

                                 End Sub)


        ' This re-enables the button that ToolStripButton1_ItemClick disables.
        BarManager1.Form.BeginInvoke(New MethodInvoker(Sub()

                                                           ToolStripButton1.Enabled = True

                                                       End Sub))

        BarManager1.Form.BeginInvoke(New MethodInvoker(Sub()

                                                           BarStaticFecha.Caption = Nothing

                                                       End Sub))



        Try


            ' Each group starts from offset (11, 23). The same LayoutOffset object is handed to
            ' every slot's layout object in the group.
            Dim coordenadax As LayoutOffset = New LayoutOffset(Nothing)
            coordenadax.OffsetX = 11
            coordenadax.OffsetY = 23


            ' Slots 1 to 5 use LabelPictureLayoutFifth. Each group of five uses its own layout
            ' class: Eighth, Third, Top, Seventh, Fourth, Second and then Sixth for the later
            ' groups.
            For i2 As Integer = 1 To 5

                Dim Botonescontenedor2 As LabelPictureLayoutFifth
                Botonescontenedor2 = New LabelPictureLayoutFifth(Botonescontenedor2)
                Botonescontenedor2.FifthLayoutOffset = coordenadax

                ' The slot number builds both control keys, for example "l_p3" and "b_p3". Both
                ' lookups must find a control, or the cast or the call that follows fails.
                Dim numerodeboton2 = i2

                Botonescontenedor2.FifthTitleLabel = CType(XtraScrollableControl1.Controls("l_p" & numerodeboton2), LabelControl)
                ' The positioning method runs through the label's InvokeOnControl, so the move is
                ' made on the control's thread and not on the worker's.
                Botonescontenedor2.FifthTitleLabel.InvokeOnControl(AddressOf Botonescontenedor2.PositionFifthLabel)
                Botonescontenedor2.FifthThumbnailPicture = CType(XtraScrollableControl1.Controls("b_p" & numerodeboton2), PictureEdit)
                Botonescontenedor2.FifthThumbnailPicture.InvokeOnControl(AddressOf Botonescontenedor2.PositionFifthPicture)

                ' After both controls are positioned, 89 is added to each offset the layout object
                ' holds, so (11, 23) becomes (100, 112).
                Botonescontenedor2.FifthLayoutOffset.OffsetX = Botonescontenedor2.FifthLayoutOffset.OffsetX + 89
                Botonescontenedor2.FifthLayoutOffset.OffsetY = Botonescontenedor2.FifthLayoutOffset.OffsetY + 89


            Next


            ' Resetting to (11, 23) gives the next group the same starting values as the first.
            coordenadax.OffsetX = 11
            coordenadax.OffsetY = 23

            ' Slots 6 to 10 follow the same steps through the Eighth layout class.
            For i2 As Integer = 6 To 10

                Dim Botonescontenedor2 As LabelPictureLayoutEighth
                Botonescontenedor2 = New LabelPictureLayoutEighth(Botonescontenedor2)
                Botonescontenedor2.EighthLayoutOffset = coordenadax

                Dim numerodeboton2 = i2

                ' A missing "l_p" or "b_p" control throws here. The single Catch at the end then
                ' skips this slot and every later one.
                Botonescontenedor2.EighthTitleLabel = CType(XtraScrollableControl1.Controls("l_p" & numerodeboton2), LabelControl)
                Botonescontenedor2.EighthTitleLabel.InvokeOnControl(AddressOf Botonescontenedor2.PositionEighthLabel)
                Botonescontenedor2.EighthThumbnailPicture = CType(XtraScrollableControl1.Controls("b_p" & numerodeboton2), PictureEdit)
                Botonescontenedor2.EighthThumbnailPicture.InvokeOnControl(AddressOf Botonescontenedor2.PositionEighthPicture)

                Botonescontenedor2.EighthLayoutOffset.OffsetX = Botonescontenedor2.EighthLayoutOffset.OffsetX + 89
                Botonescontenedor2.EighthLayoutOffset.OffsetY = Botonescontenedor2.EighthLayoutOffset.OffsetY + 89


            Next

            coordenadax.OffsetX = 11
            coordenadax.OffsetY = 23

            ' Slots 11 to 15 use the Third layout class.
            For i2 As Integer = 11 To 15

                Dim Botonescontenedor2 As LabelPictureLayoutThird
                Botonescontenedor2 = New LabelPictureLayoutThird(Botonescontenedor2)
                Botonescontenedor2.ThirdLayoutOffset = coordenadax

                Dim numerodeboton2 = i2

                Botonescontenedor2.ThirdTitleLabel = CType(XtraScrollableControl1.Controls("l_p" & numerodeboton2), LabelControl)
                Botonescontenedor2.ThirdTitleLabel.InvokeOnControl(AddressOf Botonescontenedor2.PositionThirdLabel)
                Botonescontenedor2.ThirdThumbnailPicture = CType(XtraScrollableControl1.Controls("b_p" & numerodeboton2), PictureEdit)
                Botonescontenedor2.ThirdThumbnailPicture.InvokeOnControl(AddressOf Botonescontenedor2.PositionThirdPicture)

                Botonescontenedor2.ThirdLayoutOffset.OffsetX = Botonescontenedor2.ThirdLayoutOffset.OffsetX + 89
                Botonescontenedor2.ThirdLayoutOffset.OffsetY = Botonescontenedor2.ThirdLayoutOffset.OffsetY + 89


            Next

            coordenadax.OffsetX = 11
            coordenadax.OffsetY = 23

            ' Slots 16 to 20 use LabelPictureLayoutTop, whose members have no ordinal prefix:
            ' LayoutOffset, TitleLabel, ThumbnailPicture, PositionLabel and PositionPicture.
            For i2 As Integer = 16 To 20

                Dim Botonescontenedor2 As LabelPictureLayoutTop
                Botonescontenedor2 = New LabelPictureLayoutTop(Botonescontenedor2)
                Botonescontenedor2.LayoutOffset = coordenadax

                Dim numerodeboton2 = i2

                Botonescontenedor2.TitleLabel = CType(XtraScrollableControl1.Controls("l_p" & numerodeboton2), LabelControl)
                Botonescontenedor2.TitleLabel.InvokeOnControl(AddressOf Botonescontenedor2.PositionLabel)
                Botonescontenedor2.ThumbnailPicture = CType(XtraScrollableControl1.Controls("b_p" & numerodeboton2), PictureEdit)
                Botonescontenedor2.ThumbnailPicture.InvokeOnControl(AddressOf Botonescontenedor2.PositionPicture)

                Botonescontenedor2.LayoutOffset.OffsetX = Botonescontenedor2.LayoutOffset.OffsetX + 89
                Botonescontenedor2.LayoutOffset.OffsetY = Botonescontenedor2.LayoutOffset.OffsetY + 89


            Next

            coordenadax.OffsetX = 11
            coordenadax.OffsetY = 23

            ' Slots 21 to 25 use the Seventh layout class.
            For i2 As Integer = 21 To 25

                Dim Botonescontenedor2 As LabelPictureLayoutSeventh
                Botonescontenedor2 = New LabelPictureLayoutSeventh(Botonescontenedor2)
                Botonescontenedor2.SeventhLayoutOffset = coordenadax

                Dim numerodeboton2 = i2

                Botonescontenedor2.SeventhTitleLabel = CType(XtraScrollableControl1.Controls("l_p" & numerodeboton2), LabelControl)
                Botonescontenedor2.SeventhTitleLabel.InvokeOnControl(AddressOf Botonescontenedor2.PositionSeventhLabel)
                Botonescontenedor2.SeventhThumbnailPicture = CType(XtraScrollableControl1.Controls("b_p" & numerodeboton2), PictureEdit)
                Botonescontenedor2.SeventhThumbnailPicture.InvokeOnControl(AddressOf Botonescontenedor2.PositionSeventhPicture)

                Botonescontenedor2.SeventhLayoutOffset.OffsetX = Botonescontenedor2.SeventhLayoutOffset.OffsetX + 89
                Botonescontenedor2.SeventhLayoutOffset.OffsetY = Botonescontenedor2.SeventhLayoutOffset.OffsetY + 89


            Next

            coordenadax.OffsetX = 11
            coordenadax.OffsetY = 23

            ' Slots 26 to 30 use the Fourth layout class.
            For i2 As Integer = 26 To 30

                Dim Botonescontenedor2 As LabelPictureLayoutFourth
                Botonescontenedor2 = New LabelPictureLayoutFourth(Botonescontenedor2)
                Botonescontenedor2.FourthLayoutOffset = coordenadax

                Dim numerodeboton2 = i2

                Botonescontenedor2.FourthTitleLabel = CType(XtraScrollableControl1.Controls("l_p" & numerodeboton2), LabelControl)
                Botonescontenedor2.FourthTitleLabel.InvokeOnControl(AddressOf Botonescontenedor2.PositionFourthLabel)
                Botonescontenedor2.FourthThumbnailPicture = CType(XtraScrollableControl1.Controls("b_p" & numerodeboton2), PictureEdit)
                Botonescontenedor2.FourthThumbnailPicture.InvokeOnControl(AddressOf Botonescontenedor2.PositionFourthPicture)

                Botonescontenedor2.FourthLayoutOffset.OffsetX = Botonescontenedor2.FourthLayoutOffset.OffsetX + 89
                Botonescontenedor2.FourthLayoutOffset.OffsetY = Botonescontenedor2.FourthLayoutOffset.OffsetY + 89


            Next

            coordenadax.OffsetX = 11
            coordenadax.OffsetY = 23

            ' Slots 31 to 35 use the Second layout class.
            For i2 As Integer = 31 To 35

                Dim Botonescontenedor2 As LabelPictureLayoutSecond
                Botonescontenedor2 = New LabelPictureLayoutSecond(Botonescontenedor2)
                Botonescontenedor2.SecondLayoutOffset = coordenadax

                Dim numerodeboton2 = i2

                Botonescontenedor2.SecondTitleLabel = CType(XtraScrollableControl1.Controls("l_p" & numerodeboton2), LabelControl)
                Botonescontenedor2.SecondTitleLabel.InvokeOnControl(AddressOf Botonescontenedor2.PositionSecondLabel)
                Botonescontenedor2.SecondThumbnailPicture = CType(XtraScrollableControl1.Controls("b_p" & numerodeboton2), PictureEdit)
                Botonescontenedor2.SecondThumbnailPicture.InvokeOnControl(AddressOf Botonescontenedor2.PositionSecondPicture)

                Botonescontenedor2.SecondLayoutOffset.OffsetX = Botonescontenedor2.SecondLayoutOffset.OffsetX + 89
                Botonescontenedor2.SecondLayoutOffset.OffsetY = Botonescontenedor2.SecondLayoutOffset.OffsetY + 89


            Next

            coordenadax.OffsetX = 11
            coordenadax.OffsetY = 23

            ' Slots 36 to 40 use the Sixth layout class, the last group the loop covers.
            For i2 As Integer = 36 To 40

                Dim Botonescontenedor2 As LabelPictureLayoutSixth
                Botonescontenedor2 = New LabelPictureLayoutSixth(Botonescontenedor2)
                Botonescontenedor2.SixthLayoutOffset = coordenadax

                Dim numerodeboton2 = i2

                Botonescontenedor2.SixthTitleLabel = CType(XtraScrollableControl1.Controls("l_p" & numerodeboton2), LabelControl)
                Botonescontenedor2.SixthTitleLabel.InvokeOnControl(AddressOf Botonescontenedor2.PositionSixthLabel)
                Botonescontenedor2.SixthThumbnailPicture = CType(XtraScrollableControl1.Controls("b_p" & numerodeboton2), PictureEdit)
                Botonescontenedor2.SixthThumbnailPicture.InvokeOnControl(AddressOf Botonescontenedor2.PositionSixthPicture)

                ' The offset is not reset after the last group. Any error stops the layout without
                ' a message, because the Catch below is empty.
                Botonescontenedor2.SixthLayoutOffset.OffsetX = Botonescontenedor2.SixthLayoutOffset.OffsetX + 89
                Botonescontenedor2.SixthLayoutOffset.OffsetY = Botonescontenedor2.SixthLayoutOffset.OffsetY + 89


            Next


        Catch

        End Try

    End Sub

End Class
