Partial Class FormAjustes
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim TrackBarLabel9 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel10 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel1 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel2 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel3 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel4 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel5 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel6 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel7 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAjustes))
        Me.LayoutControlGroup6.AppearanceItemCaption.Font = New System.Drawing.Font(StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup6.ExpandButtonVisible = True
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem9, Me.LayoutControlItem6, Me.LayoutControlItem10, Me.SimpleSeparator3})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 36)
        Me.LayoutControlGroup6.Name = StringResolver.GetString(1216409024)
        Me.LayoutControlGroup6.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 15, 10)
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(418, 181)
        Me.LayoutControlGroup6.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 8)
        Me.LayoutControlGroup6.Text = StringResolver.GetString(1216409066)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.TextBox2
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(0, 27)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(54, 27)
        Me.LayoutControlItem5.Name = StringResolver.GetString(1216408834)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(329, 27)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.Button2
        Me.LayoutControlItem9.Location = New System.Drawing.Point(329, 0)
        Me.LayoutControlItem9.Name = StringResolver.GetString(1216408877)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(53, 27)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.LabelControl2
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 27)
        Me.LayoutControlItem6.Name = StringResolver.GetString(1216408884)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(382, 49)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.SimpleButton4
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 98)
        Me.LayoutControlItem10.Name = StringResolver.GetString(1216408927)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(382, 26)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'SimpleSeparator3
        '
        Me.SimpleSeparator3.AllowHotTrack = False
        Me.SimpleSeparator3.Location = New System.Drawing.Point(0, 76)
        Me.SimpleSeparator3.Name = StringResolver.GetString(1216408953)
        Me.SimpleSeparator3.Size = New System.Drawing.Size(382, 22)
        Me.SimpleSeparator3.Spacing = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.AppearanceGroup.Font = New System.Drawing.Font(StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup7.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup7.AppearanceGroup.Options.UseTextOptions = True
        Me.LayoutControlGroup7.AppearanceGroup.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlGroup7.AppearanceItemCaption.Font = New System.Drawing.Font(StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup7.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup7.ExpandButtonVisible = True
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.LayoutControlItem25, Me.LayoutControlItem26, Me.SimpleSeparator1, Me.SimpleSeparator2})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 217)
        Me.LayoutControlGroup7.Name = StringResolver.GetString(1216408718)
        Me.LayoutControlGroup7.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 15, 10)
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(418, 334)
        Me.LayoutControlGroup7.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 8, 2)
        Me.LayoutControlGroup7.Text = StringResolver.GetString(1216408744)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.LabelControl4
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(0, 138)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(15, 138)
        Me.LayoutControlItem11.Name = StringResolver.GetString(1216408767)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(123, 138)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.CheckEdit1
        Me.LayoutControlItem13.Location = New System.Drawing.Point(123, 0)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(168, 23)
        Me.LayoutControlItem13.Name = StringResolver.GetString(1216408793)
        Me.LayoutControlItem13.Size = New System.Drawing.Size(259, 23)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.CheckEdit2
        Me.LayoutControlItem14.Location = New System.Drawing.Point(123, 23)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(194, 23)
        Me.LayoutControlItem14.Name = StringResolver.GetString(1216408803)
        Me.LayoutControlItem14.Size = New System.Drawing.Size(259, 23)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.CheckEdit3
        Me.LayoutControlItem15.Location = New System.Drawing.Point(123, 46)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(230, 23)
        Me.LayoutControlItem15.Name = StringResolver.GetString(1216408589)
        Me.LayoutControlItem15.Size = New System.Drawing.Size(259, 23)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.CheckEdit4
        Me.LayoutControlItem16.Location = New System.Drawing.Point(123, 69)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(221, 23)
        Me.LayoutControlItem16.Name = StringResolver.GetString(1216408599)
        Me.LayoutControlItem16.Size = New System.Drawing.Size(259, 23)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.CheckEdit5
        Me.LayoutControlItem17.Location = New System.Drawing.Point(123, 92)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(233, 23)
        Me.LayoutControlItem17.Name = StringResolver.GetString(1216408625)
        Me.LayoutControlItem17.Size = New System.Drawing.Size(259, 23)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.CheckEdit6
        Me.LayoutControlItem18.Location = New System.Drawing.Point(123, 115)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(170, 23)
        Me.LayoutControlItem18.Name = StringResolver.GetString(1216408667)
        Me.LayoutControlItem18.Size = New System.Drawing.Size(259, 23)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.LabelControl28
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 160)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(0, 69)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(15, 69)
        Me.LayoutControlItem20.Name = StringResolver.GetString(1216408677)
        Me.LayoutControlItem20.Size = New System.Drawing.Size(123, 69)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.CheckEdit7
        Me.LayoutControlItem21.Location = New System.Drawing.Point(123, 160)
        Me.LayoutControlItem21.Name = StringResolver.GetString(1216408463)
        Me.LayoutControlItem21.Size = New System.Drawing.Size(259, 23)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.CheckEdit8
        Me.LayoutControlItem22.Location = New System.Drawing.Point(123, 183)
        Me.LayoutControlItem22.Name = StringResolver.GetString(1216408489)
        Me.LayoutControlItem22.Size = New System.Drawing.Size(259, 23)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.CheckEdit9
        Me.LayoutControlItem23.Location = New System.Drawing.Point(123, 206)
        Me.LayoutControlItem23.Name = StringResolver.GetString(1216408499)
        Me.LayoutControlItem23.Size = New System.Drawing.Size(259, 23)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.LabelControl5
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 251)
        Me.LayoutControlItem25.MaxSize = New System.Drawing.Size(0, 26)
        Me.LayoutControlItem25.MinSize = New System.Drawing.Size(15, 26)
        Me.LayoutControlItem25.Name = StringResolver.GetString(1216408541)
        Me.LayoutControlItem25.Size = New System.Drawing.Size(123, 26)
        Me.LayoutControlItem25.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextVisible = False
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.ComboBoxMouseBoton
        Me.LayoutControlItem26.Location = New System.Drawing.Point(123, 251)
        Me.LayoutControlItem26.MaxSize = New System.Drawing.Size(0, 26)
        Me.LayoutControlItem26.MinSize = New System.Drawing.Size(54, 26)
        Me.LayoutControlItem26.Name = StringResolver.GetString(1216408551)
        Me.LayoutControlItem26.Padding = New DevExpress.XtraLayout.Utils.Padding(20, 20, 2, 2)
        Me.LayoutControlItem26.Size = New System.Drawing.Size(259, 26)
        Me.LayoutControlItem26.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 229)
        Me.SimpleSeparator1.Name = StringResolver.GetString(1216408321)
        Me.SimpleSeparator1.Size = New System.Drawing.Size(382, 22)
        Me.SimpleSeparator1.Spacing = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        '
        'SimpleSeparator2
        '
        Me.SimpleSeparator2.AllowHotTrack = False
        Me.SimpleSeparator2.Location = New System.Drawing.Point(0, 138)
        Me.SimpleSeparator2.Name = StringResolver.GetString(1216408342)
        Me.SimpleSeparator2.Size = New System.Drawing.Size(382, 22)
        Me.SimpleSeparator2.Spacing = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.LabelControl1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = StringResolver.GetString(1216410552)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(418, 36)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 551)
        Me.EmptySpaceItem3.Name = StringResolver.GetString(1216408383)
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(418, 33)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BackstageViewClientControl2
        '
        Me.BackstageViewClientControl2.Controls.Add(Me.LayoutControl1)
        Me.BackstageViewClientControl2.Location = New System.Drawing.Point(172, 0)
        Me.BackstageViewClientControl2.Margin = New System.Windows.Forms.Padding(0)
        Me.BackstageViewClientControl2.Name = StringResolver.GetString(1216408389)
        Me.BackstageViewClientControl2.Size = New System.Drawing.Size(448, 588)
        Me.BackstageViewClientControl2.TabIndex = 2
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.PictureLanzador)
        Me.LayoutControl1.Controls.Add(Me.LabelControl6)
        Me.LayoutControl1.Controls.Add(Me.LabelDescripcion)
        Me.LayoutControl1.Controls.Add(Me.BotonAñadirLauncher)
        Me.LayoutControl1.Controls.Add(Me.BotonActualizarLauncher)
        Me.LayoutControl1.Controls.Add(Me.ComboBox3)
        Me.LayoutControl1.Controls.Add(Me.LabelControl7)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = StringResolver.GetString(1216410740)
        Me.LayoutControl1.Root = Me.LayoutControlGroup2
        Me.LayoutControl1.Size = New System.Drawing.Size(448, 588)
        Me.LayoutControl1.TabIndex = 65
        Me.LayoutControl1.Text = StringResolver.GetString(1216410740)
        '
        'PictureLanzador
        '
        Me.PictureLanzador.EditValue = ImageResources.Minecraft_Sin_Mods()
        Me.PictureLanzador.Location = New System.Drawing.Point(29, 254)
        Me.PictureLanzador.Name = StringResolver.GetString(1216408423)
        Me.PictureLanzador.Properties.AllowFocused = False
        Me.PictureLanzador.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureLanzador.Properties.Appearance.Options.UseBackColor = True
        Me.PictureLanzador.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureLanzador.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureLanzador.Properties.ShowMenu = False
        Me.PictureLanzador.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.PictureLanzador.Size = New System.Drawing.Size(390, 244)
        Me.PictureLanzador.StyleController = Me.LayoutControl1
        Me.PictureLanzador.TabIndex = 57
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font(StringResolver.GetString(1216403439), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseTextOptions = True
        Me.LabelControl6.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisWord
        Me.LabelControl6.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl6.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelControl6.ImageOptions.Image = ImageResources.icons8_carga_48()
        Me.LabelControl6.Location = New System.Drawing.Point(17, 4)
        Me.LabelControl6.Name = StringResolver.GetString(1216402553)
        Me.LabelControl6.Size = New System.Drawing.Size(414, 32)
        Me.LabelControl6.StyleController = Me.LayoutControl1
        Me.LabelControl6.TabIndex = 53
        Me.LabelControl6.Text = StringResolver.GetString(1216408205)
        '
        'LabelDescripcion
        '
        Me.LabelDescripcion.Appearance.Font = New System.Drawing.Font(StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDescripcion.Appearance.Options.UseFont = True
        Me.LabelDescripcion.Appearance.Options.UseTextOptions = True
        Me.LabelDescripcion.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelDescripcion.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelDescripcion.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelDescripcion.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelDescripcion.Location = New System.Drawing.Point(29, 171)
        Me.LabelDescripcion.Name = StringResolver.GetString(1216408221)
        Me.LabelDescripcion.Size = New System.Drawing.Size(390, 79)
        Me.LabelDescripcion.StyleController = Me.LayoutControl1
        Me.LabelDescripcion.TabIndex = 56
        Me.LabelDescripcion.Text = StringResolver.GetString(1216408226)
        '
        'BotonAñadirLauncher
        '
        Me.BotonAñadirLauncher.Appearance.Font = New System.Drawing.Font(StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonAñadirLauncher.Appearance.Options.UseFont = True
        Me.BotonAñadirLauncher.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BotonAñadirLauncher.ImageOptions.Image = ImageResources.icons8_instalar_24()
        Me.BotonAñadirLauncher.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BotonAñadirLauncher.Location = New System.Drawing.Point(226, 139)
        Me.BotonAñadirLauncher.Name = StringResolver.GetString(1216408276)
        Me.BotonAñadirLauncher.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.BotonAñadirLauncher.Size = New System.Drawing.Size(193, 22)
        Me.BotonAñadirLauncher.StyleController = Me.LayoutControl1
        Me.BotonAñadirLauncher.TabIndex = 58
        Me.BotonAñadirLauncher.Text = StringResolver.GetString(1216408318)
        '
        'BotonActualizarLauncher
        '
        Me.BotonActualizarLauncher.Appearance.Font = New System.Drawing.Font(StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonActualizarLauncher.Appearance.Options.UseFont = True
        Me.BotonActualizarLauncher.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BotonActualizarLauncher.ImageOptions.Image = ImageResources.icons8_bucle_24()
        Me.BotonActualizarLauncher.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BotonActualizarLauncher.Location = New System.Drawing.Point(29, 139)
        Me.BotonActualizarLauncher.Name = StringResolver.GetString(1216408068)
        Me.BotonActualizarLauncher.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.BotonActualizarLauncher.Size = New System.Drawing.Size(193, 22)
        Me.BotonActualizarLauncher.StyleController = Me.LayoutControl1
        Me.BotonActualizarLauncher.TabIndex = 57
        Me.BotonActualizarLauncher.Text = StringResolver.GetString(1216408098)
        '
        'ComboBox3
        '
        Me.ComboBox3.EditValue = String.Empty
        Me.ComboBox3.Location = New System.Drawing.Point(29, 105)
        Me.ComboBox3.Name = StringResolver.GetString(1216408142)
        Me.ComboBox3.Properties.AllowFocused = False
        Me.ComboBox3.Properties.Appearance.Font = New System.Drawing.Font(StringResolver.GetString(1216403447), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox3.Properties.Appearance.Options.UseFont = True
        Me.ComboBox3.Properties.Appearance.Options.UseTextOptions = True
        Me.ComboBox3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ComboBox3.Properties.AppearanceDropDown.Font = New System.Drawing.Font(StringResolver.GetString(1216403447), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox3.Properties.AppearanceDropDown.Options.UseFont = True
        Me.ComboBox3.Properties.AppearanceDropDown.Options.UseTextOptions = True
        Me.ComboBox3.Properties.AppearanceDropDown.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ComboBox3.Properties.AutoComplete = False
        Me.ComboBox3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBox3.Properties.DropDownRows = 16
        Me.ComboBox3.Properties.Items.AddRange(New Object() {StringResolver.GetString(1216408158), StringResolver.GetString(1216399915), StringResolver.GetString(1216407944), StringResolver.GetString(1216399948), StringResolver.GetString(1216399956), StringResolver.GetString(1216399996), StringResolver.GetString(1216407971), StringResolver.GetString(1216399747)})
        Me.ComboBox3.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.ComboBox3.Size = New System.Drawing.Size(390, 24)
        Me.ComboBox3.StyleController = Me.LayoutControl1
        Me.ComboBox3.TabIndex = 46
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font(StringResolver.GetString(1216403439), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseTextOptions = True
        Me.LabelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl7.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl7.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Location = New System.Drawing.Point(29, 72)
        Me.LabelControl7.Name = StringResolver.GetString(1216402875)
        Me.LabelControl7.Size = New System.Drawing.Size(390, 29)
        Me.LabelControl7.StyleController = Me.LayoutControl1
        Me.LabelControl7.TabIndex = 54
        Me.LabelControl7.Text = StringResolver.GetString(1216408026)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.DefaultLayoutType = DevExpress.XtraLayout.Utils.LayoutType.Horizontal
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup9, Me.LayoutControlItem3, Me.EmptySpaceItem7})
        Me.LayoutControlGroup2.Name = StringResolver.GetString(1216407835)
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(448, 588)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlGroup9
        '
        Me.LayoutControlGroup9.AppearanceGroup.Font = New System.Drawing.Font(StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup9.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup9.AppearanceGroup.Options.UseTextOptions = True
        Me.LayoutControlGroup9.AppearanceGroup.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlGroup9.AppearanceGroup.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LayoutControlGroup9.AppearanceItemCaption.Font = New System.Drawing.Font(StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup9.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup9.ExpandButtonVisible = True
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem19, Me.LayoutControlItem24, Me.LayoutControlItem27, Me.LayoutControlItem28, Me.LayoutControlItem29})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 36)
        Me.LayoutControlGroup9.Name = StringResolver.GetString(1216407845)
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(418, 474)
        Me.LayoutControlGroup9.Text = StringResolver.GetString(1216407887)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.LabelControl7
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(0, 33)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(16, 33)
        Me.LayoutControlItem7.Name = StringResolver.GetString(1216407909)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(394, 33)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.ComboBox3
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 33)
        Me.LayoutControlItem19.Name = StringResolver.GetString(1216407692)
        Me.LayoutControlItem19.Size = New System.Drawing.Size(394, 28)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BotonActualizarLauncher
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 61)
        Me.LayoutControlItem24.Name = StringResolver.GetString(1216407702)
        Me.LayoutControlItem24.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 8, 8)
        Me.LayoutControlItem24.Size = New System.Drawing.Size(197, 38)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.BotonAñadirLauncher
        Me.LayoutControlItem27.Location = New System.Drawing.Point(197, 61)
        Me.LayoutControlItem27.Name = StringResolver.GetString(1216407728)
        Me.LayoutControlItem27.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 8, 8)
        Me.LayoutControlItem27.Size = New System.Drawing.Size(197, 38)
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.LabelDescripcion
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 99)
        Me.LayoutControlItem28.MaxSize = New System.Drawing.Size(0, 83)
        Me.LayoutControlItem28.MinSize = New System.Drawing.Size(15, 83)
        Me.LayoutControlItem28.Name = StringResolver.GetString(1216407770)
        Me.LayoutControlItem28.Size = New System.Drawing.Size(394, 83)
        Me.LayoutControlItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextVisible = False
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.PictureLanzador
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 182)
        Me.LayoutControlItem29.MaxSize = New System.Drawing.Size(0, 248)
        Me.LayoutControlItem29.MinSize = New System.Drawing.Size(24, 248)
        Me.LayoutControlItem29.Name = StringResolver.GetString(1216407780)
        Me.LayoutControlItem29.Size = New System.Drawing.Size(394, 248)
        Me.LayoutControlItem29.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.LabelControl6
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = StringResolver.GetString(1216407566)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(418, 36)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 510)
        Me.EmptySpaceItem7.Name = StringResolver.GetString(1216407593)
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(418, 74)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'BackstageViewClientControl3
        '
        Me.BackstageViewClientControl3.Controls.Add(Me.LayoutControl7)
        Me.BackstageViewClientControl3.Location = New System.Drawing.Point(172, 0)
        Me.BackstageViewClientControl3.Margin = New System.Windows.Forms.Padding(0)
        Me.BackstageViewClientControl3.Name = StringResolver.GetString(1216407615)
        Me.BackstageViewClientControl3.Size = New System.Drawing.Size(448, 588)
        Me.BackstageViewClientControl3.TabIndex = 3
        '
        'LayoutControl7
        '
        Me.LayoutControl7.Controls.Add(Me.textjava)
        Me.LayoutControl7.Controls.Add(Me.TrackBarControl1)
        Me.LayoutControl7.Controls.Add(Me.SimpleButton5)
        Me.LayoutControl7.Controls.Add(Me.LabelControl11)
        Me.LayoutControl7.Controls.Add(Me.LabelControl3)
        Me.LayoutControl7.Controls.Add(Me.LabelControl9)
        Me.LayoutControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl7.Name = StringResolver.GetString(1216407633)
        Me.LayoutControl7.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(938, 231, 650, 400)
        Me.LayoutControl7.Root = Me.LayoutControlGroup4
        Me.LayoutControl7.Size = New System.Drawing.Size(448, 588)
        Me.LayoutControl7.TabIndex = 64
        Me.LayoutControl7.Text = StringResolver.GetString(1216407633)
        '
        'textjava
        '
        Me.textjava.EditValue = String.Empty
        Me.textjava.Location = New System.Drawing.Point(29, 317)
        Me.textjava.Name = StringResolver.GetString(1216407652)
        Me.textjava.Properties.Appearance.Font = New System.Drawing.Font(StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textjava.Properties.Appearance.Options.UseFont = True
        Me.textjava.Properties.Appearance.Options.UseTextOptions = True
        Me.textjava.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.textjava.Properties.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisPath
        Me.textjava.Size = New System.Drawing.Size(390, 22)
        Me.textjava.StyleController = Me.LayoutControl7
        Me.textjava.TabIndex = 52
        '
        'TrackBarControl1
        '
        Me.TrackBarControl1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TrackBarControl1.EditValue = Nothing
        Me.TrackBarControl1.Location = New System.Drawing.Point(25, 166)
        Me.TrackBarControl1.Name = StringResolver.GetString(1216407669)
        Me.TrackBarControl1.Properties.LabelAppearance.Font = New System.Drawing.Font(StringResolver.GetString(1216403447), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TrackBarControl1.Properties.LabelAppearance.Options.UseFont = True
        Me.TrackBarControl1.Properties.LabelAppearance.Options.UseTextOptions = True
        Me.TrackBarControl1.Properties.LabelAppearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        TrackBarLabel9.Label = StringResolver.GetString(1216407450)
        TrackBarLabel10.Label = StringResolver.GetString(1216407446)
        TrackBarLabel10.Value = 1
        TrackBarLabel1.Label = StringResolver.GetString(1216407456)
        TrackBarLabel1.Value = 2
        TrackBarLabel2.Label = StringResolver.GetString(1216407482)
        TrackBarLabel2.Value = 3
        TrackBarLabel3.Label = StringResolver.GetString(1216407476)
        TrackBarLabel3.Value = 4
        TrackBarLabel4.Label = StringResolver.GetString(1216407502)
        TrackBarLabel4.Value = 5
        TrackBarLabel5.Label = StringResolver.GetString(1216407512)
        TrackBarLabel5.Value = 6
        TrackBarLabel6.Label = StringResolver.GetString(1216407506)
        TrackBarLabel6.Value = 7
        TrackBarLabel7.Label = StringResolver.GetString(1216407532)
        TrackBarLabel7.Value = 8
        Me.TrackBarControl1.Properties.Labels.AddRange(New DevExpress.XtraEditors.Repository.TrackBarLabel() {TrackBarLabel9, TrackBarLabel10, TrackBarLabel1, TrackBarLabel2, TrackBarLabel3, TrackBarLabel4, TrackBarLabel5, TrackBarLabel6, TrackBarLabel7})
        Me.TrackBarControl1.Properties.Maximum = 8
        Me.TrackBarControl1.Properties.ShowLabels = True
        Me.TrackBarControl1.Size = New System.Drawing.Size(398, 72)
        Me.TrackBarControl1.StyleController = Me.LayoutControl7
        Me.TrackBarControl1.TabIndex = 54
        '
        'SimpleButton5
        '
        Me.SimpleButton5.AllowFocus = False
        Me.SimpleButton5.Appearance.Font = New System.Drawing.Font(StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton5.Appearance.Options.UseFont = True
        Me.SimpleButton5.Appearance.Options.UseTextOptions = True
        Me.SimpleButton5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.SimpleButton5.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.SimpleButton5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton5.ImageOptions.Image = CType(resources.GetObject(StringResolver.GetString(1216407526)), System.Drawing.Image)
        Me.SimpleButton5.Location = New System.Drawing.Point(161, 291)
        Me.SimpleButton5.Margin = New System.Windows.Forms.Padding(0)
        Me.SimpleButton5.Name = StringResolver.GetString(1216402459)
        Me.SimpleButton5.Size = New System.Drawing.Size(258, 22)
        Me.SimpleButton5.StyleController = Me.LayoutControl7
        Me.SimpleButton5.TabIndex = 58
        Me.SimpleButton5.Text = StringResolver.GetString(1216407327)
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font(StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Appearance.Options.UseTextOptions = True
        Me.LabelControl11.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl11.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl11.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.Location = New System.Drawing.Point(29, 294)
        Me.LabelControl11.Name = StringResolver.GetString(1216407368)
        Me.LabelControl11.Size = New System.Drawing.Size(128, 15)
        Me.LabelControl11.StyleController = Me.LayoutControl7
        Me.LabelControl11.TabIndex = 58
        Me.LabelControl11.Text = StringResolver.GetString(1216407391)
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font(StringResolver.GetString(1216403439), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisWord
        Me.LabelControl3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl3.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelControl3.ImageOptions.Image = ImageResources.icons8_ram_40()
        Me.LabelControl3.Location = New System.Drawing.Point(17, 4)
        Me.LabelControl3.Name = StringResolver.GetString(1216402638)
        Me.LabelControl3.Size = New System.Drawing.Size(414, 32)
        Me.LabelControl3.StyleController = Me.LayoutControl7
        Me.LabelControl3.TabIndex = 58
        Me.LabelControl3.Text = StringResolver.GetString(1216407418)
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font(StringResolver.GetString(1216403447), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Appearance.Options.UseTextOptions = True
        Me.LabelControl9.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl9.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl9.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Location = New System.Drawing.Point(17, 40)
        Me.LabelControl9.Name = StringResolver.GetString(1216407415)
        Me.LabelControl9.Size = New System.Drawing.Size(414, 97)
        Me.LabelControl9.StyleController = Me.LayoutControl7
        Me.LabelControl9.TabIndex = 56
        Me.LabelControl9.Text = StringResolver.GetString(1216407195)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup4.GroupBordersVisible = False
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8, Me.LayoutControlItem30, Me.LayoutControlGroup10, Me.LayoutControlGroup11, Me.EmptySpaceItem1})
        Me.LayoutControlGroup4.Name = StringResolver.GetString(1216410543)
        Me.LayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(448, 588)
        Me.LayoutControlGroup4.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.LabelControl3
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = StringResolver.GetString(1216407122)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(418, 36)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.LabelControl9
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 36)
        Me.LayoutControlItem30.MaxSize = New System.Drawing.Size(0, 101)
        Me.LayoutControlItem30.MinSize = New System.Drawing.Size(16, 101)
        Me.LayoutControlItem30.Name = StringResolver.GetString(1216407165)
        Me.LayoutControlItem30.Size = New System.Drawing.Size(418, 101)
        Me.LayoutControlItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextVisible = False
        '
        'LayoutControlGroup10
        '
        Me.LayoutControlGroup10.AppearanceGroup.Font = New System.Drawing.Font(StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup10.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup10.AppearanceGroup.Options.UseTextOptions = True
        Me.LayoutControlGroup10.AppearanceGroup.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlGroup10.ExpandButtonVisible = True
        Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem34})
        Me.LayoutControlGroup10.Location = New System.Drawing.Point(0, 137)
        Me.LayoutControlGroup10.Name = StringResolver.GetString(1216406919)
        Me.LayoutControlGroup10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(418, 112)
        Me.LayoutControlGroup10.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 8)
        Me.LayoutControlGroup10.Text = StringResolver.GetString(1216406944)
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.TrackBarControl1
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem34.MaxSize = New System.Drawing.Size(0, 76)
        Me.LayoutControlItem34.MinSize = New System.Drawing.Size(76, 76)
        Me.LayoutControlItem34.Name = StringResolver.GetString(1216406962)
        Me.LayoutControlItem34.Size = New System.Drawing.Size(402, 76)
        Me.LayoutControlItem34.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextVisible = False
    End Sub

End Class
