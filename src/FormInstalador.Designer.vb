Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormInstalador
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.BotonListo = New DevExpress.XtraEditors.SimpleButton()
        Me.BotonCancelar = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 15)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(300, 40)
        Me.LabelControl1.Text = "Termina la instalación en el instalador y pulsa Listo."
        '
        'BotonListo
        '
        Me.BotonListo.Location = New System.Drawing.Point(126, 70)
        Me.BotonListo.Name = "BotonListo"
        Me.BotonListo.Size = New System.Drawing.Size(90, 25)
        Me.BotonListo.Text = "Listo"
        '
        'BotonCancelar
        '
        Me.BotonCancelar.Location = New System.Drawing.Point(222, 70)
        Me.BotonCancelar.Name = "BotonCancelar"
        Me.BotonCancelar.Size = New System.Drawing.Size(90, 25)
        Me.BotonCancelar.Text = "Cancelar"
        '
        'FormInstalador
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(324, 107)
        Me.Controls.Add(Me.BotonCancelar)
        Me.Controls.Add(Me.BotonListo)
        Me.Controls.Add(Me.LabelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FormInstalador"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Instalador"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LabelControl1 As LabelControl
    Friend WithEvents BotonListo As SimpleButton
    Friend WithEvents BotonCancelar As SimpleButton
End Class
