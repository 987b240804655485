Partial Class frmDocker
	Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.LabelControl4.Location = New System.Drawing.Point(31, 193)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl4.TabIndex = 116
        '
        'optNT4
        '
        Me.optNT4.Location = New System.Drawing.Point(17, 142)
        Me.optNT4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optNT4.Name = "optNT4"
        Me.optNT4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNT4.Properties.Appearance.Options.UseFont = True
        Me.optNT4.Properties.Caption = "Castle Notch"
        Me.optNT4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optNT4.Properties.RadioGroupIndex = 1
        Me.optNT4.Size = New System.Drawing.Size(148, 26)
        Me.optNT4.TabIndex = 115
        Me.optNT4.TabStop = False
        Me.optNT4.Tag = "4"
        '
        'optNT3
        '
        Me.optNT3.Location = New System.Drawing.Point(17, 111)
        Me.optNT3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optNT3.Name = "optNT3"
        Me.optNT3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNT3.Properties.Appearance.Options.UseFont = True
        Me.optNT3.Properties.Caption = "V Notch"
        Me.optNT3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optNT3.Properties.RadioGroupIndex = 1
        Me.optNT3.Size = New System.Drawing.Size(133, 26)
        Me.optNT3.TabIndex = 114
        Me.optNT3.TabStop = False
        Me.optNT3.Tag = "3"
        '
        'optNT2
        '
        Me.optNT2.Location = New System.Drawing.Point(17, 80)
        Me.optNT2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optNT2.Name = "optNT2"
        Me.optNT2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNT2.Properties.Appearance.Options.UseFont = True
        Me.optNT2.Properties.Caption = "U Notch"
        Me.optNT2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optNT2.Properties.RadioGroupIndex = 1
        Me.optNT2.Size = New System.Drawing.Size(119, 26)
        Me.optNT2.TabIndex = 113
        Me.optNT2.TabStop = False
        Me.optNT2.Tag = "2"
        '
        'optNT1
        '
        Me.optNT1.Location = New System.Drawing.Point(17, 48)
        Me.optNT1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optNT1.Name = "optNT1"
        Me.optNT1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNT1.Properties.Appearance.Options.UseFont = True
        Me.optNT1.Properties.Caption = "T Notch"
        Me.optNT1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optNT1.Properties.RadioGroupIndex = 1
        Me.optNT1.Size = New System.Drawing.Size(119, 26)
        Me.optNT1.TabIndex = 112
        Me.optNT1.TabStop = False
        Me.optNT1.Tag = "1"
        '
        'optNT0
        '
        Me.optNT0.Location = New System.Drawing.Point(17, 15)
        Me.optNT0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optNT0.Name = "optNT0"
        Me.optNT0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNT0.Properties.Appearance.Options.UseFont = True
        Me.optNT0.Properties.Caption = "Slit Notch"
        Me.optNT0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optNT0.Properties.RadioGroupIndex = 1
        Me.optNT0.Size = New System.Drawing.Size(133, 26)
        Me.optNT0.TabIndex = 111
        Me.optNT0.TabStop = False
        Me.optNT0.Tag = "0"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl3.Location = New System.Drawing.Point(45, 481)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl3.TabIndex = 110
        '
        'frmDocker
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1896, 1022)
        Me.Controls.Add(Me.fraPS)
        Me.Controls.Add(Me.fraNT)
        Me.Controls.Add(Me.fraSZ)
        Me.Controls.Add(Me.fraOF)
        Me.Controls.Add(Me.fraRA)
        Me.Controls.Add(Me.fraSE)
        Me.Controls.Add(Me.fraTEChange)
        Me.Controls.Add(Me.fraTM)
        Me.Controls.Add(Me.fraCO)
        Me.Controls.Add(Me.lstSymbolFiles)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.IconOptions.ShowIcon = False
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmDocker"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Pattern Editor"
        CType(Me.fraOF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraOF.ResumeLayout(False)
        Me.XtraScrollableControl34.ResumeLayout(False)
        Me.XtraScrollableControl34.PerformLayout()
        CType(Me.chkOF4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOF7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOF6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOF5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOF3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOF2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOF1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOF0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fraRA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraRA.ResumeLayout(False)
        Me.XtraScrollableControl28.ResumeLayout(False)
        Me.XtraScrollableControl28.PerformLayout()
        CType(Me.optRA6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optRA5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optRA3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optRA4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optRA2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optRA1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optRA0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fraSE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraSE.ResumeLayout(False)
        Me.XtraScrollableControl40.ResumeLayout(False)
        CType(Me.fraTEChange, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraTEChange.ResumeLayout(False)
        Me.XtraScrollableControl29.ResumeLayout(False)
        Me.XtraScrollableControl29.PerformLayout()
        CType(Me.cboTEColorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTEChangeHeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTEChangeFont.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fraCO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraCO.ResumeLayout(False)
        Me.XtraScrollableControl36.ResumeLayout(False)
        Me.XtraScrollableControl36.PerformLayout()
        CType(Me.fraSZ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraSZ.ResumeLayout(False)
        Me.XtraScrollableControl26.ResumeLayout(False)
        Me.XtraScrollableControl26.PerformLayout()
        CType(Me.optScale2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optScale1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fraTM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraTM.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.PerformLayout()
        CType(Me.fraPS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraPS.ResumeLayout(False)
        Me.XtraScrollableControl17.ResumeLayout(False)
        Me.XtraScrollableControl17.PerformLayout()
        CType(Me.cboPSColorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optYPScale2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optYPScale1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkYP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optYPDirection1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optYPDirection0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboYP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fraNT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraNT.ResumeLayout(False)
        Me.XtraScrollableControl2.ResumeLayout(False)
        Me.XtraScrollableControl2.PerformLayout()
        CType(Me.cboNTCopies.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboNTColorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optNT4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optNT3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optNT2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optNT1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optNT0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
