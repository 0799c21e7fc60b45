Partial Public Class FormAjustes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "ChildComponents"
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAjustes))
        Me.BotonRestablecer.AppearanceHover.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BotonRestablecer.AppearancePressed.Font = New System.Drawing.Font(StringResolver.GetString(1216403439), 9!, CType(((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic) _
            Or System.Drawing.FontStyle.Underline),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.BotonRestablecer.AppearancePressed.Options.UseFont = True
        Me.BotonRestablecer.AppearancePressed.Options.UseTextOptions = True
        Me.BotonRestablecer.AppearancePressed.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BotonRestablecer.Caption = StringResolver.GetString(1216386954)
        Me.BotonRestablecer.CaptionHorizontalAlignment = CType(2,DevExpress.Utils.Drawing.ItemHorizontalAlignment)
        Me.BotonRestablecer.Name = StringResolver.GetString(1216386964)
        Me.BackgroundWorker2.WorkerReportsProgress = True
        Me.BackgroundWorker2.WorkerSupportsCancellation = True
        Me.BackgroundWorker3.WorkerReportsProgress = True
        Me.BackgroundWorker3.WorkerSupportsCancellation = True
        Me.Timer1.Interval = 60000
        Me.Timer2.Interval = 60000
        Me.BackgroundSelectLauncher.WorkerReportsProgress = True
        Me.BackgroundSelectLauncher.WorkerSupportsCancellation = True
        Me.BackgroundGuardar.WorkerReportsProgress = True
        Me.BackgroundGuardar.WorkerSupportsCancellation = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(620, 588)
        Me.Controls.Add(Me.BackstageViewControl1)
        Me.DoubleBuffered = True
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject(StringResolver.GetString(1216387005)),System.Drawing.Icon)
        Me.IconOptions.Image = CType(ImageResources.IconImage(),System.Drawing.Image)
        Me.IconOptions.LargeImage = CType(ImageResources.LargeIconImage(),System.Drawing.Image)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(648, 636)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(630, 620)
        Me.Name = StringResolver.GetString(1216387038)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = StringResolver.GetString(1216387040)
        Me.Text = StringResolver.GetString(1216412333)
        CType(Me.BackstageViewControl1,System.ComponentModel.ISupportInitialize).EndInit
        Me.BackstageViewControl1.ResumeLayout(False)
        Me.BackstageViewControl1.PerformLayout
        Me.BackstageViewClientControl1.ResumeLayout(False)
        CType(Me.LayoutControl3,System.ComponentModel.ISupportInitialize).EndInit
        Me.LayoutControl3.ResumeLayout(False)
        CType(Me.ComboBoxMouseBoton.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.CheckEdit9.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.CheckEdit8.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.CheckEdit7.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.CheckEdit6.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.CheckEdit5.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.CheckEdit4.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBox2.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.CheckEdit3.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.CheckEdit2.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.CheckEdit1.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlGroup3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlGroup6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem9,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem10,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.SimpleSeparator3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlGroup7,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem11,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem13,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem14,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem15,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem16,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem17,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem18,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem20,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem21,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem22,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem23,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem25,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem26,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.SimpleSeparator1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.SimpleSeparator2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.EmptySpaceItem3,System.ComponentModel.ISupportInitialize).EndInit
        Me.BackstageViewClientControl2.ResumeLayout(False)
        CType(Me.LayoutControl1,System.ComponentModel.ISupportInitialize).EndInit
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.PictureLanzador.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.ComboBox3.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlGroup2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlGroup9,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem7,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem19,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem24,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem27,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem28,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem29,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.EmptySpaceItem7,System.ComponentModel.ISupportInitialize).EndInit
        Me.BackstageViewClientControl3.ResumeLayout(False)
        CType(Me.LayoutControl7,System.ComponentModel.ISupportInitialize).EndInit
        Me.LayoutControl7.ResumeLayout(False)
        CType(Me.textjava.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TrackBarControl1.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TrackBarControl1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlGroup4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem8,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem30,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlGroup10,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem34,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlGroup11,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem32,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem35,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem36,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.EmptySpaceItem1,System.ComponentModel.ISupportInitialize).EndInit
        Me.BackstageViewClientControl4.ResumeLayout(False)
        CType(Me.LayoutControl12,System.ComponentModel.ISupportInitialize).EndInit
        Me.LayoutControl12.ResumeLayout(False)
        CType(Me.JavaV.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LauncherSelect.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.MemoRam.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.OsArchitectureBox.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.OsNameBox.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlGroup8,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem12,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem31,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem46,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlGroup12,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem33,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem38,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem40,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem42,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem44,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem39,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem41,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem43,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem45,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem37,System.ComponentModel.ISupportInitialize).EndInit
        Me.BackstageViewClientControl5.ResumeLayout(False)
        CType(Me.LayoutControl4,System.ComponentModel.ISupportInitialize).EndInit
        Me.LayoutControl4.ResumeLayout(False)
        CType(Me.TextEditRegistrar.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.PictureIconUser.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxActivar.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlGroup5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlGroup14,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem51,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem53,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem54,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem55,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem56,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.EmptySpaceItem4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.EmptySpaceItem5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.SimpleSeparator6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem52,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.SimpleSeparator4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlGroup15,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem57,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem58,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem59,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem60,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem61,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem62,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem63,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem64,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.SimpleSeparator5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.EmptySpaceItem6,System.ComponentModel.ISupportInitialize).EndInit
        Me.BackstageViewClientControl6.ResumeLayout(False)
        CType(Me.LayoutControl2,System.ComponentModel.ISupportInitialize).EndInit
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.TextEdit2.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlGroup1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.EmptySpaceItem2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlGroup13,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem47,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem48,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem49,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem50,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
