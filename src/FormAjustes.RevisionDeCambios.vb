' Copies the settings form's controls into the shared LauncherConfig values, then compares each
' value with the matching one Form1 currently holds. The text box, combo boxes, track bar and
' check edits each feed one LauncherConfig field. Strings resolved through StringResolver stand
' for the chosen options. When any field differs from Form1, LauncherConfig.IsLoading is set to
' True; when all match, the flag is left as it was. RevisionDeCambios must therefore run after the
' controls hold the user's choices and before any code reads IsLoading.
Partial Public Class FormAjustes
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub RevisionDeCambios()

        LauncherConfig.UniversalPath = TextBox2.Text
        ' The install path does not come from any control; it is set to the same resolved string
        ' on every call, so it differs from Form1.Ubicacion only when Form1 holds another value.
        LauncherConfig.InstallPath = StringResolver.GetString(1216399785)
        ' With no launcher picked, a fixed default name is stored instead of calling ToString on
        ' Nothing.
        If ComboBox3.SelectedItem Is Nothing Then
            LauncherConfig.LauncherName = StringResolver.GetString(1216399915)
        Else
            LauncherConfig.LauncherName = ComboBox3.SelectedItem.ToString
        End If
        ' Each track bar position from 0 to 8 maps to its own RAM string. A value outside that
        ' range matches no Case and leaves MaxRamSetting as it was before this call; for example,
        ' a position of 9 would keep the previous setting.
        Select Case TrackBarControl1.Value
            Case = 0
                LauncherConfig.MaxRamSetting = StringResolver.GetString(1216386880)
            Case = 1
                LauncherConfig.MaxRamSetting = StringResolver.GetString(1216386902)
            Case = 2
                LauncherConfig.MaxRamSetting = StringResolver.GetString(1216386879)
            Case = 3
                LauncherConfig.MaxRamSetting = StringResolver.GetString(1216386935)
            Case = 4
                LauncherConfig.MaxRamSetting = StringResolver.GetString(1216386715)
            Case = 5
                LauncherConfig.MaxRamSetting = StringResolver.GetString(1216386735)
            Case = 6
                LauncherConfig.MaxRamSetting = StringResolver.GetString(1216386739)
            Case = 7
                LauncherConfig.MaxRamSetting = StringResolver.GetString(1216386759)
            Case = 8
                LauncherConfig.MaxRamSetting = StringResolver.GetString(1216386795)
        End Select

        ' Slots 1 to 9 of BehaviorSettings mirror CheckEdit1 to CheckEdit9 in order. Each uses one
        ' shared string for Checked and another for any other state, so Indeterminate is stored
        ' the same as unchecked. Slot 0 is never written here.
        If CheckEdit1.CheckState = CheckState.Checked Then
            LauncherConfig.BehaviorSettings(1) = StringResolver.GetString(1216399843)
        Else
            LauncherConfig.BehaviorSettings(1) = StringResolver.GetString(1216385877)
        End If

        If CheckEdit2.CheckState = CheckState.Checked Then
            LauncherConfig.BehaviorSettings(2) = StringResolver.GetString(1216399843)
        Else
            LauncherConfig.BehaviorSettings(2) = StringResolver.GetString(1216385877)
        End If

        If CheckEdit3.CheckState = CheckState.Checked Then
            LauncherConfig.BehaviorSettings(3) = StringResolver.GetString(1216399843)
        Else
            LauncherConfig.BehaviorSettings(3) = StringResolver.GetString(1216385877)
        End If

        If CheckEdit4.CheckState = CheckState.Checked Then
            LauncherConfig.BehaviorSettings(4) = StringResolver.GetString(1216399843)
        Else
            LauncherConfig.BehaviorSettings(4) = StringResolver.GetString(1216385877)
        End If

        If CheckEdit5.CheckState = CheckState.Checked Then
            LauncherConfig.BehaviorSettings(5) = StringResolver.GetString(1216399843)
        Else
            LauncherConfig.BehaviorSettings(5) = StringResolver.GetString(1216385877)
        End If

        If CheckEdit6.CheckState = CheckState.Checked Then
            LauncherConfig.BehaviorSettings(6) = StringResolver.GetString(1216399843)
        Else
            LauncherConfig.BehaviorSettings(6) = StringResolver.GetString(1216385877)
        End If

        If CheckEdit7.CheckState = CheckState.Checked Then
            LauncherConfig.BehaviorSettings(7) = StringResolver.GetString(1216399843)
        Else
            LauncherConfig.BehaviorSettings(7) = StringResolver.GetString(1216385877)
        End If

        If CheckEdit8.CheckState = CheckState.Checked Then
            LauncherConfig.BehaviorSettings(8) = StringResolver.GetString(1216399843)
        Else
            LauncherConfig.BehaviorSettings(8) = StringResolver.GetString(1216385877)
        End If

        If CheckEdit9.CheckState = CheckState.Checked Then
            LauncherConfig.BehaviorSettings(9) = StringResolver.GetString(1216399843)
        Else
            LauncherConfig.BehaviorSettings(9) = StringResolver.GetString(1216385877)
        End If

        ' Slot 10 holds the mouse button choice. An empty selection becomes Nothing and gets the
        ' same value as the first option. Selected text that matches neither Case leaves slot 10
        ' unchanged.
        Select Case If(ComboBoxMouseBoton.SelectedItem Is Nothing, Nothing, ComboBoxMouseBoton.SelectedItem.ToString)
            Case StringResolver.GetString(1216409917)
                LauncherConfig.BehaviorSettings(10) = StringResolver.GetString(1216400035)
            Case StringResolver.GetString(1216409945)
                LauncherConfig.BehaviorSettings(10) = StringResolver.GetString(1216400063)
            Case Nothing
                LauncherConfig.BehaviorSettings(10) = StringResolver.GetString(1216400035)
        End Select

        ' The checks run in a fixed order and stop at the first mismatch, since one difference is
        ' enough to set the flag; for example, a changed RAM setting exits here before any
        ' behavior slot is compared. VB's string <> treats Nothing as an empty string, so a
        ' missing value compares equal to empty text.
        If LauncherConfig.UniversalPath <> Form1.RutaUniversal Then
            LauncherConfig.IsLoading = True
            Exit Sub
        ElseIf LauncherConfig.InstallPath <> Form1.Ubicacion Then
            LauncherConfig.IsLoading = True
            Exit Sub
        ElseIf LauncherConfig.LauncherName <> Form1.Launcher Then
            LauncherConfig.IsLoading = True
            Exit Sub
        ElseIf LauncherConfig.MaxRamSetting <> Form1.RamMax Then
            LauncherConfig.IsLoading = True
            Exit Sub
        ElseIf LauncherConfig.BehaviorSettings(1) <> Form1.Comportamiento(1) Then
            LauncherConfig.IsLoading = True
            Exit Sub
        ElseIf LauncherConfig.BehaviorSettings(2) <> Form1.Comportamiento(2) Then
            LauncherConfig.IsLoading = True
            Exit Sub
        ElseIf LauncherConfig.BehaviorSettings(3) <> Form1.Comportamiento(3) Then
            LauncherConfig.IsLoading = True
            Exit Sub
        ElseIf LauncherConfig.BehaviorSettings(4) <> Form1.Comportamiento(4) Then
            LauncherConfig.IsLoading = True
            Exit Sub
        ElseIf LauncherConfig.BehaviorSettings(5) <> Form1.Comportamiento(5) Then
            LauncherConfig.IsLoading = True
            Exit Sub
        ElseIf LauncherConfig.BehaviorSettings(6) <> Form1.Comportamiento(6) Then
            LauncherConfig.IsLoading = True
            Exit Sub
        ElseIf LauncherConfig.BehaviorSettings(7) <> Form1.Comportamiento(7) Then
            LauncherConfig.IsLoading = True
            Exit Sub
        ElseIf LauncherConfig.BehaviorSettings(8) <> Form1.Comportamiento(8) Then
            LauncherConfig.IsLoading = True
            Exit Sub
        ElseIf LauncherConfig.BehaviorSettings(9) <> Form1.Comportamiento(9) Then
            LauncherConfig.IsLoading = True
            Exit Sub
        ElseIf LauncherConfig.BehaviorSettings(10) <> Form1.Comportamiento(10) Then
            LauncherConfig.IsLoading = True
            Exit Sub

        End If
    End Sub

End Class
