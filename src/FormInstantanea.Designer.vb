<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormInstantanea
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Boton1 = New DevExpress.XtraEditors.PictureEdit()
        Me.Etiqueta1 = New DevExpress.XtraEditors.LabelControl()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        CType(Me.Boton1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Boton1
        '
        Me.Boton1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Boton1.EditValue = ImageResources.Espera
        Me.Boton1.Location = New System.Drawing.Point(102, 54)
        Me.Boton1.Name = "Boton1"
        Me.Boton1.Properties.AllowFocused = False
        Me.Boton1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Boton1.Properties.Appearance.Options.UseBackColor = True
        Me.Boton1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Boton1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.Boton1.Properties.ShowMenu = False
        Me.Boton1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.Boton1.Size = New System.Drawing.Size(80, 80)
        Me.Boton1.TabIndex = 178
        Me.Boton1.Tag = String.Empty
        '
        'Etiqueta1
        '
        Me.Etiqueta1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Etiqueta1.Appearance.Options.UseFont = True
        Me.Etiqueta1.Appearance.Options.UseTextOptions = True
        Me.Etiqueta1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Etiqueta1.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisWord
        Me.Etiqueta1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.Etiqueta1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Etiqueta1.Location = New System.Drawing.Point(12, 13)
        Me.Etiqueta1.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Etiqueta1.Name = "Etiqueta1"
        Me.Etiqueta1.Size = New System.Drawing.Size(260, 38)
        Me.Etiqueta1.TabIndex = 179
        Me.Etiqueta1.Tag = "Label"
        Me.Etiqueta1.Text = "Por favor, espere unos segundos..."
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'BackgroundWorker2
        '
        Me.BackgroundWorker2.WorkerReportsProgress = True
        Me.BackgroundWorker2.WorkerSupportsCancellation = True
        '
        'FormInstantanea
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 137)
        Me.Controls.Add(Me.Etiqueta1)
        Me.Controls.Add(Me.Boton1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.ShowIcon = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormInstantanea"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Estamos haciendo la copia de seguridad"
        CType(Me.Boton1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Boton1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents Etiqueta1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
End Class
