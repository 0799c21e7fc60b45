Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormInstalacion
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
        Me.TextRuta = New DevExpress.XtraEditors.TextEdit()
        Me.BotonBuscar = New DevExpress.XtraEditors.SimpleButton()
        Me.BotonAñadir = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'TextRuta
        '
        Me.TextRuta.Location = New System.Drawing.Point(12, 15)
        Me.TextRuta.Name = "TextRuta"
        Me.TextRuta.Size = New System.Drawing.Size(300, 20)
        '
        'BotonBuscar
        '
        Me.BotonBuscar.Location = New System.Drawing.Point(126, 45)
        Me.BotonBuscar.Name = "BotonBuscar"
        Me.BotonBuscar.Size = New System.Drawing.Size(90, 25)
        Me.BotonBuscar.Text = "Buscar..."
        '
        'BotonAñadir
        '
        Me.BotonAñadir.Location = New System.Drawing.Point(222, 45)
        Me.BotonAñadir.Name = "BotonAñadir"
        Me.BotonAñadir.Size = New System.Drawing.Size(90, 25)
        Me.BotonAñadir.Text = "Añadir"
        '
        'FormInstalacion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(324, 82)
        Me.Controls.Add(Me.BotonAñadir)
        Me.Controls.Add(Me.BotonBuscar)
        Me.Controls.Add(Me.TextRuta)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FormInstalacion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Añadir launcher"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TextRuta As TextEdit
    Friend WithEvents BotonBuscar As SimpleButton
    Friend WithEvents BotonAñadir As SimpleButton
End Class
