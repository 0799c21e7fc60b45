Partial Class FormAjustes
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        BackgroundWorker1 = New ComponentModel.BackgroundWorker()
        BackstageViewControl1 = New DevExpress.XtraBars.Ribbon.BackstageViewControl()
        BackstageViewClientControl1 = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl()
        LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        ComboBoxMouseBoton = New DevExpress.XtraEditors.ComboBoxEdit()
        LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        CheckEdit9 = New DevExpress.XtraEditors.CheckEdit()
        SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        CheckEdit8 = New DevExpress.XtraEditors.CheckEdit()
        CheckEdit7 = New DevExpress.XtraEditors.CheckEdit()
        Button2 = New DevExpress.XtraEditors.SimpleButton()
        LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        CheckEdit6 = New DevExpress.XtraEditors.CheckEdit()
        CheckEdit5 = New DevExpress.XtraEditors.CheckEdit()
        CheckEdit4 = New DevExpress.XtraEditors.CheckEdit()
        TextBox2 = New DevExpress.XtraEditors.TextEdit()
        CheckEdit3 = New DevExpress.XtraEditors.CheckEdit()
        CheckEdit2 = New DevExpress.XtraEditors.CheckEdit()
        CheckEdit1 = New DevExpress.XtraEditors.CheckEdit()
        LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        SimpleSeparator3 = New DevExpress.XtraLayout.SimpleSeparator()
        LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        SimpleSeparator2 = New DevExpress.XtraLayout.SimpleSeparator()
        LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        BackstageViewClientControl2 = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl()
        LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        PictureLanzador = New DevExpress.XtraEditors.PictureEdit()
        LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        LabelDescripcion = New DevExpress.XtraEditors.LabelControl()
        BotonAñadirLauncher = New DevExpress.XtraEditors.SimpleButton()
        BotonActualizarLauncher = New DevExpress.XtraEditors.SimpleButton()
        ComboBox3 = New DevExpress.XtraEditors.ComboBoxEdit()
        LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        LayoutControlGroup9 = New DevExpress.XtraLayout.LayoutControlGroup()
        LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        BackstageViewClientControl3 = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl()
        LayoutControl7 = New DevExpress.XtraLayout.LayoutControl()
        textjava = New DevExpress.XtraEditors.TextEdit()
        TrackBarControl1 = New DevExpress.XtraEditors.TrackBarControl()
        SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlGroup10 = New DevExpress.XtraLayout.LayoutControlGroup()
        LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlGroup11 = New DevExpress.XtraLayout.LayoutControlGroup()
        LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem36 = New DevExpress.XtraLayout.LayoutControlItem()
        EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        BackstageViewClientControl4 = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl()
        LayoutControl12 = New DevExpress.XtraLayout.LayoutControl()
        Label28 = New DevExpress.XtraEditors.LabelControl()
        LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        JavaV = New DevExpress.XtraEditors.MemoEdit()
        LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        LauncherSelect = New DevExpress.XtraEditors.TextEdit()
        LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        MemoRam = New DevExpress.XtraEditors.TextEdit()
        LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        OsArchitectureBox = New DevExpress.XtraEditors.TextEdit()
        LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        OsNameBox = New DevExpress.XtraEditors.TextEdit()
        LayoutControlGroup8 = New DevExpress.XtraLayout.LayoutControlGroup()
        LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem46 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlGroup12 = New DevExpress.XtraLayout.LayoutControlGroup()
        LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem38 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem40 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem42 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem44 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem39 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem41 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem43 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem45 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem37 = New DevExpress.XtraLayout.LayoutControlItem()
        BackstageViewClientControl5 = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl()
        LayoutControl4 = New DevExpress.XtraLayout.LayoutControl()
        SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        TextEditRegistrar = New DevExpress.XtraEditors.TextEdit()
        LabelControl32 = New DevExpress.XtraEditors.LabelControl()
        LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        PictureIconUser = New DevExpress.XtraEditors.PictureEdit()
        LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        PictureLicenciaStatus = New DevExpress.XtraEditors.LabelControl()
        LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        TextBoxActivar = New DevExpress.XtraEditors.TextEdit()
        LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlGroup14 = New DevExpress.XtraLayout.LayoutControlGroup()
        LayoutControlItem51 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem53 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem54 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem55 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem56 = New DevExpress.XtraLayout.LayoutControlItem()
        EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        SimpleSeparator6 = New DevExpress.XtraLayout.SimpleSeparator()
        LayoutControlItem52 = New DevExpress.XtraLayout.LayoutControlItem()
        SimpleSeparator4 = New DevExpress.XtraLayout.SimpleSeparator()
        LayoutControlGroup15 = New DevExpress.XtraLayout.LayoutControlGroup()
        LayoutControlItem57 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem58 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem59 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem60 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem61 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem62 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem63 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem64 = New DevExpress.XtraLayout.LayoutControlItem()
        SimpleSeparator5 = New DevExpress.XtraLayout.SimpleSeparator()
        EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        BackstageViewClientControl6 = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl()
        LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        TextEdit2 = New DevExpress.XtraEditors.TextEdit()
        LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        LayoutControlGroup13 = New DevExpress.XtraLayout.LayoutControlGroup()
        LayoutControlItem47 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem48 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem49 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem50 = New DevExpress.XtraLayout.LayoutControlItem()
        BackstageViewTabItem1 = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        BackstageViewTabItem2 = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        BackstageViewTabItem3 = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        BackstageViewTabItem4 = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        BackstageViewTabItem5 = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        BackstageViewTabItem6 = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        BackstageViewItemSeparator1 = New DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator()
        BotonGuardar = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        BackstageViewItemSeparator2 = New DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator()
        BotonRestablecer = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        BackgroundWorker2 = New ComponentModel.BackgroundWorker()
        BackgroundWorker3 = New ComponentModel.BackgroundWorker()
        Timer1 = New Timer(components)
        Timer2 = New Timer(components)
        BackgroundSelectLauncher = New ComponentModel.BackgroundWorker()
        BackgroundGuardar = New ComponentModel.BackgroundWorker()
        CType(BackstageViewControl1, ComponentModel.ISupportInitialize).BeginInit()
        BackstageViewControl1.SuspendLayout()
        BackstageViewClientControl1.SuspendLayout()
        CType(LayoutControl3, ComponentModel.ISupportInitialize).BeginInit()
        LayoutControl3.SuspendLayout()
        CType(ComboBoxMouseBoton.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(CheckEdit9.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(CheckEdit8.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(CheckEdit7.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(CheckEdit6.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(CheckEdit5.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(CheckEdit4.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(TextBox2.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(CheckEdit3.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(CheckEdit2.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(CheckEdit1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup3, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup6, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem5, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem9, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem6, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem10, ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleSeparator3, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup7, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem11, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem13, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem14, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem15, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem16, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem17, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem18, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem20, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem21, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem22, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem23, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem25, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem26, ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleSeparator1, ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleSeparator2, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem3, ComponentModel.ISupportInitialize).BeginInit()
        BackstageViewClientControl2.SuspendLayout()
        CType(LayoutControl1, ComponentModel.ISupportInitialize).BeginInit()
        LayoutControl1.SuspendLayout()
        CType(PictureLanzador.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(ComboBox3.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup2, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup9, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem7, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem19, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem24, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem27, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem28, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem29, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem3, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem7, ComponentModel.ISupportInitialize).BeginInit()
        BackstageViewClientControl3.SuspendLayout()
        CType(LayoutControl7, ComponentModel.ISupportInitialize).BeginInit()
        LayoutControl7.SuspendLayout()
        CType(textjava.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(TrackBarControl1, ComponentModel.ISupportInitialize).BeginInit()
        CType(TrackBarControl1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup4, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem8, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem30, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup10, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem34, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup11, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem32, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem35, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem36, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem1, ComponentModel.ISupportInitialize).BeginInit()
        BackstageViewClientControl4.SuspendLayout()
        CType(LayoutControl12, ComponentModel.ISupportInitialize).BeginInit()
        LayoutControl12.SuspendLayout()
        CType(JavaV.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(LauncherSelect.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(MemoRam.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(OsArchitectureBox.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(OsNameBox.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup8, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem12, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem31, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem46, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup12, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem33, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem38, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem40, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem42, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem44, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem39, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem41, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem43, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem45, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem37, ComponentModel.ISupportInitialize).BeginInit()
        BackstageViewClientControl5.SuspendLayout()
        CType(LayoutControl4, ComponentModel.ISupportInitialize).BeginInit()
        LayoutControl4.SuspendLayout()
        CType(TextEditRegistrar.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(PictureIconUser.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(TextBoxActivar.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup5, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem4, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup14, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem51, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem53, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem54, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem55, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem56, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem4, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem5, ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleSeparator6, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem52, ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleSeparator4, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup15, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem57, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem58, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem59, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem60, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem61, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem62, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem63, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem64, ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleSeparator5, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem6, ComponentModel.ISupportInitialize).BeginInit()
        BackstageViewClientControl6.SuspendLayout()
        CType(LayoutControl2, ComponentModel.ISupportInitialize).BeginInit()
        LayoutControl2.SuspendLayout()
        CType(TextEdit2.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup1, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem2, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem2, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup13, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem47, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem48, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem49, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem50, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' BackgroundWorker1
        ' 
        BackgroundWorker1.WorkerReportsProgress = True
        BackgroundWorker1.WorkerSupportsCancellation = True
        ' 
        ' BackstageViewControl1
        ' 
        BackstageViewControl1.Appearance.Options.UseTextOptions = True
        BackstageViewControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        BackstageViewControl1.Controls.Add(BackstageViewClientControl1)
        BackstageViewControl1.Controls.Add(BackstageViewClientControl2)
        BackstageViewControl1.Controls.Add(BackstageViewClientControl3)
        BackstageViewControl1.Controls.Add(BackstageViewClientControl4)
        BackstageViewControl1.Controls.Add(BackstageViewClientControl5)
        BackstageViewControl1.Controls.Add(BackstageViewClientControl6)
        BackstageViewControl1.Dock = DockStyle.Fill
        BackstageViewControl1.Font = New Font(StringResolver.GetString(1216403408), 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BackstageViewControl1.Items.Add(BackstageViewTabItem1)
        BackstageViewControl1.Items.Add(BackstageViewTabItem2)
        BackstageViewControl1.Items.Add(BackstageViewTabItem3)
        BackstageViewControl1.Items.Add(BackstageViewTabItem4)
        BackstageViewControl1.Items.Add(BackstageViewTabItem5)
        BackstageViewControl1.Items.Add(BackstageViewTabItem6)
        BackstageViewControl1.Items.Add(BackstageViewItemSeparator1)
        BackstageViewControl1.Items.Add(BotonGuardar)
        BackstageViewControl1.Items.Add(BackstageViewItemSeparator2)
        BackstageViewControl1.Items.Add(BotonRestablecer)
        BackstageViewControl1.Location = New Point(0, 0)
        BackstageViewControl1.Margin = New Padding(1)
        BackstageViewControl1.Name = StringResolver.GetString(1216410049)
        BackstageViewControl1.SelectedTab = BackstageViewTabItem5
        BackstageViewControl1.SelectedTabIndex = 4
        BackstageViewControl1.Size = New Size(620, 588)
        BackstageViewControl1.TabIndex = 55
        BackstageViewControl1.Text = StringResolver.GetString(1216410049)
        BackstageViewControl1.VisibleInDesignTime = True
        ' 
        ' BackstageViewClientControl1
        ' 
        BackstageViewClientControl1.AutoSize = True
        BackstageViewClientControl1.Controls.Add(LayoutControl3)
        BackstageViewClientControl1.Location = New Point(172, 0)
        BackstageViewClientControl1.Margin = New Padding(0)
        BackstageViewClientControl1.Name = StringResolver.GetString(1216410093)
        BackstageViewClientControl1.Size = New Size(448, 588)
        BackstageViewClientControl1.TabIndex = 1
        ' 
        ' LayoutControl3
        ' 
        LayoutControl3.Controls.Add(ComboBoxMouseBoton)
        LayoutControl3.Controls.Add(LabelControl5)
        LayoutControl3.Controls.Add(LabelControl28)
        LayoutControl3.Controls.Add(CheckEdit9)
        LayoutControl3.Controls.Add(SimpleButton4)
        LayoutControl3.Controls.Add(CheckEdit8)
        LayoutControl3.Controls.Add(CheckEdit7)
        LayoutControl3.Controls.Add(Button2)
        LayoutControl3.Controls.Add(LabelControl1)
        LayoutControl3.Controls.Add(LabelControl4)
        LayoutControl3.Controls.Add(LabelControl2)
        LayoutControl3.Controls.Add(CheckEdit6)
        LayoutControl3.Controls.Add(CheckEdit5)
        LayoutControl3.Controls.Add(CheckEdit4)
        LayoutControl3.Controls.Add(TextBox2)
        LayoutControl3.Controls.Add(CheckEdit3)
        LayoutControl3.Controls.Add(CheckEdit2)
        LayoutControl3.Controls.Add(CheckEdit1)
        LayoutControl3.Dock = DockStyle.Fill
        LayoutControl3.Location = New Point(0, 0)
        LayoutControl3.Name = StringResolver.GetString(1216409871)
        LayoutControl3.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New Rectangle(1084, 263, 650, 400)
        LayoutControl3.Root = LayoutControlGroup3
        LayoutControl3.Size = New Size(448, 588)
        LayoutControl3.TabIndex = 54
        LayoutControl3.Text = StringResolver.GetString(1216409871)
        ' 
        ' ComboBoxMouseBoton
        ' 
        ComboBoxMouseBoton.EditValue = String.Empty
        ComboBoxMouseBoton.Location = New Point(176, 516)
        ComboBoxMouseBoton.Name = StringResolver.GetString(1216409874)
        ComboBoxMouseBoton.Properties.AllowFocused = False
        ComboBoxMouseBoton.Properties.Appearance.Font = New Font(StringResolver.GetString(1216403447), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ComboBoxMouseBoton.Properties.Appearance.Options.UseFont = True
        ComboBoxMouseBoton.Properties.Appearance.Options.UseTextOptions = True
        ComboBoxMouseBoton.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        ComboBoxMouseBoton.Properties.AppearanceDropDown.Font = New Font(StringResolver.GetString(1216403447), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ComboBoxMouseBoton.Properties.AppearanceDropDown.Options.UseFont = True
        ComboBoxMouseBoton.Properties.AppearanceDropDown.Options.UseTextOptions = True
        ComboBoxMouseBoton.Properties.AppearanceDropDown.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        ComboBoxMouseBoton.Properties.AutoComplete = False
        ComboBoxMouseBoton.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ComboBoxMouseBoton.Properties.DropDownRows = 12
        ComboBoxMouseBoton.Properties.Items.AddRange(New Object() {StringResolver.GetString(1216409917), StringResolver.GetString(1216409945)})
        ComboBoxMouseBoton.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        ComboBoxMouseBoton.Size = New Size(219, 22)
        ComboBoxMouseBoton.StyleController = LayoutControl3
        ComboBoxMouseBoton.TabIndex = 65
        ' 
        ' LabelControl5
        ' 
        LabelControl5.Appearance.Font = New Font(StringResolver.GetString(1216403447), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LabelControl5.Appearance.Options.UseFont = True
        LabelControl5.Appearance.Options.UseTextOptions = True
        LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LabelControl5.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        LabelControl5.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl5.Location = New Point(35, 516)
        LabelControl5.Name = StringResolver.GetString(1216402245)
        LabelControl5.Size = New Size(119, 22)
        LabelControl5.StyleController = LayoutControl3
        LabelControl5.TabIndex = 61
        LabelControl5.Text = StringResolver.GetString(1216409959)
        ' 
        ' LabelControl28
        ' 
        LabelControl28.Appearance.Font = New Font(StringResolver.GetString(1216403447), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LabelControl28.Appearance.Options.UseFont = True
        LabelControl28.Appearance.Options.UseTextOptions = True
        LabelControl28.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LabelControl28.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        LabelControl28.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        LabelControl28.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl28.Location = New Point(35, 425)
        LabelControl28.Name = StringResolver.GetString(1216409743)
        LabelControl28.Size = New Size(119, 65)
        LabelControl28.StyleController = LayoutControl3
        LabelControl28.TabIndex = 66
        LabelControl28.Text = StringResolver.GetString(1216409746)
        ' 
        ' CheckEdit9
        ' 
        CheckEdit9.EditValue = True
        CheckEdit9.Enabled = False
        CheckEdit9.Location = New Point(158, 471)
        CheckEdit9.Name = StringResolver.GetString(1216409779)
        CheckEdit9.Properties.AllowFocused = False
        CheckEdit9.Properties.Appearance.Font = New Font(StringResolver.GetString(1216403447), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CheckEdit9.Properties.Appearance.Options.UseFont = True
        CheckEdit9.Properties.Caption = StringResolver.GetString(1216409794)
        CheckEdit9.Size = New Size(255, 19)
        CheckEdit9.StyleController = LayoutControl3
        CheckEdit9.TabIndex = 60
        ' 
        ' SimpleButton4
        ' 
        SimpleButton4.Appearance.Font = New Font(StringResolver.GetString(1216403447), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        SimpleButton4.Appearance.Options.UseFont = True
        SimpleButton4.Cursor = Cursors.Hand
        SimpleButton4.Location = New Point(35, 176)
        SimpleButton4.Name = StringResolver.GetString(1216401971)
        SimpleButton4.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.False
        SimpleButton4.Size = New Size(378, 22)
        SimpleButton4.StyleController = LayoutControl3
        SimpleButton4.TabIndex = 52
        SimpleButton4.Text = StringResolver.GetString(1216409829)
        ' 
        ' CheckEdit8
        ' 
        CheckEdit8.EditValue = True
        CheckEdit8.Location = New Point(158, 448)
        CheckEdit8.Name = StringResolver.GetString(1216409610)
        CheckEdit8.Properties.AllowFocused = False
        CheckEdit8.Properties.Appearance.Font = New Font(StringResolver.GetString(1216403447), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CheckEdit8.Properties.Appearance.Options.UseFont = True
        CheckEdit8.Properties.Caption = StringResolver.GetString(1216409629)
        CheckEdit8.Size = New Size(255, 19)
        CheckEdit8.StyleController = LayoutControl3
        CheckEdit8.TabIndex = 59
        ' 
        ' CheckEdit7
        ' 
        CheckEdit7.EditValue = True
        CheckEdit7.Location = New Point(158, 425)
        CheckEdit7.Name = StringResolver.GetString(1216409653)
        CheckEdit7.Properties.AllowFocused = False
        CheckEdit7.Properties.Appearance.Font = New Font(StringResolver.GetString(1216403447), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CheckEdit7.Properties.Appearance.Options.UseFont = True
        CheckEdit7.Properties.Caption = StringResolver.GetString(1216409668)
        CheckEdit7.Size = New Size(255, 19)
        CheckEdit7.StyleController = LayoutControl3
        CheckEdit7.TabIndex = 58
        ' 
        ' Button2
        ' 
        Button2.Appearance.Font = New Font(StringResolver.GetString(1216403408), 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Button2.Appearance.Options.UseFont = True
        Button2.Cursor = Cursors.Hand
        Button2.Location = New Point(364, 78)
        Button2.Margin = New Padding(0)
        Button2.Name = StringResolver.GetString(1216409722)
        Button2.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.False
        Button2.Size = New Size(49, 23)
        Button2.StyleController = LayoutControl3
        Button2.TabIndex = 51
        Button2.Text = StringResolver.GetString(1216409480)
        ' 
        ' LabelControl1
        ' 
        LabelControl1.Appearance.Font = New Font(StringResolver.GetString(1216403439), 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LabelControl1.Appearance.Options.UseFont = True
        LabelControl1.Appearance.Options.UseTextOptions = True
        LabelControl1.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisWord
        LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl1.ImageOptions.Alignment = ContentAlignment.MiddleRight
        LabelControl1.ImageOptions.Image = ImageResources.ConfigImage()
        LabelControl1.Location = New Point(17, 4)
        LabelControl1.Name = StringResolver.GetString(1216403274)
        LabelControl1.Size = New Size(414, 32)
        LabelControl1.StyleController = LayoutControl3
        LabelControl1.TabIndex = 52
        LabelControl1.Text = StringResolver.GetString(1216409474)
        ' 
        ' LabelControl4
        ' 
        LabelControl4.Appearance.Font = New Font(StringResolver.GetString(1216403447), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LabelControl4.Appearance.Options.UseFont = True
        LabelControl4.Appearance.Options.UseTextOptions = True
        LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LabelControl4.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        LabelControl4.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl4.Location = New Point(35, 265)
        LabelControl4.Name = StringResolver.GetString(1216402811)
        LabelControl4.Size = New Size(119, 134)
        LabelControl4.StyleController = LayoutControl3
        LabelControl4.TabIndex = 55
        LabelControl4.Text = StringResolver.GetString(1216409513)
        ' 
        ' LabelControl2
        ' 
        LabelControl2.Appearance.Font = New Font(StringResolver.GetString(1216403447), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LabelControl2.Appearance.Options.UseFont = True
        LabelControl2.Appearance.Options.UseTextOptions = True
        LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LabelControl2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        LabelControl2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl2.Location = New Point(35, 105)
        LabelControl2.Name = StringResolver.GetString(1216403121)
        LabelControl2.Size = New Size(378, 45)
        LabelControl2.StyleController = LayoutControl3
        LabelControl2.TabIndex = 53
        LabelControl2.Text = StringResolver.GetString(1216409527)
        ' 
        ' CheckEdit6
        ' 
        CheckEdit6.Location = New Point(158, 380)
        CheckEdit6.Name = StringResolver.GetString(1216409440)
        CheckEdit6.Properties.AllowFocused = False
        CheckEdit6.Properties.Appearance.Font = New Font(StringResolver.GetString(1216403447), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CheckEdit6.Properties.Appearance.Options.UseFont = True
        CheckEdit6.Properties.Caption = StringResolver.GetString(1216409459)
        CheckEdit6.Size = New Size(255, 19)
        CheckEdit6.StyleController = LayoutControl3
        CheckEdit6.TabIndex = 55
        ' 
        ' CheckEdit5
        ' 
        CheckEdit5.EditValue = True
        CheckEdit5.Location = New Point(158, 357)
        CheckEdit5.Name = StringResolver.GetString(1216409237)
        CheckEdit5.Properties.AllowFocused = False
        CheckEdit5.Properties.Appearance.Font = New Font(StringResolver.GetString(1216403447), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CheckEdit5.Properties.Appearance.Options.UseFont = True
        CheckEdit5.Properties.Caption = StringResolver.GetString(1216409252)
        CheckEdit5.Size = New Size(255, 19)
        CheckEdit5.StyleController = LayoutControl3
        CheckEdit5.TabIndex = 54
        ' 
        ' CheckEdit4
        ' 
        CheckEdit4.Location = New Point(158, 334)
        CheckEdit4.Name = StringResolver.GetString(1216409298)
        CheckEdit4.Properties.AllowFocused = False
        CheckEdit4.Properties.Appearance.Font = New Font(StringResolver.GetString(1216403447), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CheckEdit4.Properties.Appearance.Options.UseFont = True
        CheckEdit4.Properties.Caption = StringResolver.GetString(1216409317)
        CheckEdit4.Size = New Size(255, 19)
        CheckEdit4.StyleController = LayoutControl3
        CheckEdit4.TabIndex = 53
        ' 
        ' TextBox2
        ' 
        TextBox2.EditValue = String.Empty
        TextBox2.Location = New Point(35, 78)
        TextBox2.Name = StringResolver.GetString(1216409119)
        TextBox2.Properties.AllowFocused = False
        TextBox2.Properties.Appearance.Font = New Font(StringResolver.GetString(1216403447), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        TextBox2.Properties.Appearance.Options.UseFont = True
        TextBox2.Properties.Appearance.Options.UseTextOptions = True
        TextBox2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        TextBox2.Properties.ReadOnly = True
        TextBox2.Size = New Size(325, 22)
        TextBox2.StyleController = LayoutControl3
        TextBox2.TabIndex = 51
        ' 
        ' CheckEdit3
        ' 
        CheckEdit3.Enabled = False
        CheckEdit3.Location = New Point(158, 311)
        CheckEdit3.Name = StringResolver.GetString(1216409132)
        CheckEdit3.Properties.AllowFocused = False
        CheckEdit3.Properties.Appearance.Font = New Font(StringResolver.GetString(1216403447), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CheckEdit3.Properties.Appearance.Options.UseFont = True
        CheckEdit3.Properties.Caption = StringResolver.GetString(1216409151)
        CheckEdit3.Size = New Size(255, 19)
        CheckEdit3.StyleController = LayoutControl3
        CheckEdit3.TabIndex = 52
        ' 
        ' CheckEdit2
        ' 
        CheckEdit2.Enabled = False
        CheckEdit2.Location = New Point(158, 288)
        CheckEdit2.Name = StringResolver.GetString(1216409195)
        CheckEdit2.Properties.AllowFocused = False
        CheckEdit2.Properties.Appearance.Font = New Font(StringResolver.GetString(1216403447), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CheckEdit2.Properties.Appearance.Options.UseFont = True
        CheckEdit2.Properties.Caption = StringResolver.GetString(1216409210)
        CheckEdit2.Size = New Size(255, 19)
        CheckEdit2.StyleController = LayoutControl3
        CheckEdit2.TabIndex = 51
        ' 
        ' CheckEdit1
        ' 
        CheckEdit1.EditValue = True
        CheckEdit1.Location = New Point(158, 265)
        CheckEdit1.Name = StringResolver.GetString(1216408977)
        CheckEdit1.Properties.AllowFocused = False
        CheckEdit1.Properties.Appearance.Font = New Font(StringResolver.GetString(1216403447), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CheckEdit1.Properties.Appearance.Options.UseFont = True
        CheckEdit1.Properties.Caption = StringResolver.GetString(1216408992)
        CheckEdit1.Size = New Size(255, 19)
        CheckEdit1.StyleController = LayoutControl3
        CheckEdit1.TabIndex = 50
        ' 
        ' LayoutControlGroup3
        ' 
        LayoutControlGroup3.DefaultLayoutType = DevExpress.XtraLayout.Utils.LayoutType.Horizontal
        LayoutControlGroup3.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        LayoutControlGroup3.GroupBordersVisible = False
        LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlGroup6, LayoutControlGroup7, LayoutControlItem1, EmptySpaceItem3})
        LayoutControlGroup3.Name = StringResolver.GetString(1216410543)
        LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
        LayoutControlGroup3.Size = New Size(448, 588)
        LayoutControlGroup3.TextVisible = False
        ' 
        ' LayoutControlGroup6
        ' 
        LayoutControlGroup6.AppearanceGroup.Font = New Font(StringResolver.GetString(1216403447), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LayoutControlGroup6.AppearanceGroup.Options.UseFont = True
        LayoutControlGroup6.AppearanceGroup.Options.UseTextOptions = True
        LayoutControlGroup6.AppearanceGroup.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
