Partial Class frmDocker
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDocker))
        Me.XtraScrollableControl36.Size = New System.Drawing.Size(157, 140)
        Me.XtraScrollableControl36.TabIndex = 0
        Me.cmdCOApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdCOApply.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCOApply.Appearance.Options.UseBackColor = True
        Me.cmdCOApply.Appearance.Options.UseFont = True
        Me.cmdCOApply.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdCOApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdCOApply.AppearanceHovered.Options.UseFont = True
        Me.cmdCOApply.AppearanceHovered.Options.UseForeColor = True
        Me.cmdCOApply.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdCOApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdCOApply.AppearancePressed.Options.UseFont = True
        Me.cmdCOApply.AppearancePressed.Options.UseForeColor = True
        Me.cmdCOApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdCOApply.ImageOptions.Image = CType(resources.GetObject("cmdCOApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdCOApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdCOApply.Location = New System.Drawing.Point(28, 78)
        Me.cmdCOApply.Name = "cmdCOApply"
        Me.cmdCOApply.Size = New System.Drawing.Size(100, 40)
        Me.cmdCOApply.TabIndex = 396
        Me.cmdCOApply.Text = "Apply"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(10, 17)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(51, 16)
        Me.Label19.TabIndex = 112
        Me.Label19.Text = "Copies"
        '
        'txtCO
        '
        Me.txtCO.CharacterOnly = False
        Me.txtCO.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtCO.EnterKey = False
        Me.txtCO.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCO.Location = New System.Drawing.Point(70, 14)
        Me.txtCO.Mandatory = False
        Me.txtCO.MandatoryColor = System.Drawing.Color.Empty
        Me.txtCO.Name = "txtCO"
        Me.txtCO.NumericOnly = True
        Me.txtCO.ReplaceApostrophe = False
        Me.txtCO.ReplaceChar = False
        Me.txtCO.Size = New System.Drawing.Size(62, 23)
        Me.txtCO.TabIndex = 111
        Me.txtCO.Text = "1"
        Me.txtCO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelControl38
        '
        Me.LabelControl38.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl38.Appearance.Options.UseBackColor = True
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl38.Location = New System.Drawing.Point(19, 59)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(115, 2)
        Me.LabelControl38.TabIndex = 110
        '
        'frmDocker
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(2043, 891)
        Me.Controls.Add(Me.fraCO)
        Me.Controls.Add(Me.fraSE)
        Me.Controls.Add(Me.fraTEChange)
        Me.Controls.Add(Me.fraSZ)
        Me.Controls.Add(Me.fraRA)
        Me.Controls.Add(Me.fraOF)
        Me.Controls.Add(Me.fraSF)
        Me.Controls.Add(Me.fraLP)
        Me.Controls.Add(Me.fraRC)
        Me.Controls.Add(Me.fraSQ)
        Me.Controls.Add(Me.fraRU)
        Me.Controls.Add(Me.fraSymSelect)
        Me.Controls.Add(Me.fraSG)
        Me.Controls.Add(Me.fraSK)
        Me.Controls.Add(Me.lstSymbolFiles)
        Me.Controls.Add(Me.fraPR)
        Me.Controls.Add(Me.fraCH)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frmDocker"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Pattern Design"
        CType(Me.fraCH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraCH.ResumeLayout(False)
        Me.XtraScrollableControl31.ResumeLayout(False)
        Me.XtraScrollableControl31.PerformLayout()
        CType(Me.cboCHStyle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCHColorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCHWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCHStyle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCHColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fraPR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraPR.ResumeLayout(False)
        Me.XtraScrollableControl41.ResumeLayout(False)
        Me.XtraScrollableControl41.PerformLayout()
        CType(Me.cboStyle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboColorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPRDefaults.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fraSK, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraSK.ResumeLayout(False)
        Me.XtraScrollableControl6.ResumeLayout(False)
        Me.XtraScrollableControl6.PerformLayout()
        CType(Me.fraSymSelect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraSymSelect.ResumeLayout(False)
        Me.XtraScrollableControl42.ResumeLayout(False)
        Me.XtraScrollableControl42.PerformLayout()
        CType(Me.fraSG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraSG.ResumeLayout(False)
        Me.XtraScrollableControl37.ResumeLayout(False)
        Me.XtraScrollableControl37.PerformLayout()
        CType(Me.fraRU, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraRU.ResumeLayout(False)
        Me.XtraScrollableControl23.ResumeLayout(False)
        Me.XtraScrollableControl23.PerformLayout()
        CType(Me.PictureEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optRUDirection1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optRUDirection0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fraOF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraOF.ResumeLayout(False)
        Me.XtraScrollableControl34.ResumeLayout(False)
        Me.XtraScrollableControl34.PerformLayout()
        CType(Me.cboOFStyle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOFColorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOF4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOF7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOF6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOF5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOF3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOF2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOF1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOF0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fraSQ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraSQ.ResumeLayout(False)
        Me.XtraScrollableControl30.ResumeLayout(False)
        Me.XtraScrollableControl30.PerformLayout()
        CType(Me.fraRC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraRC.ResumeLayout(False)
        Me.XtraScrollableControl14.ResumeLayout(False)
        Me.XtraScrollableControl14.PerformLayout()
        CType(Me.fraLP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraLP.ResumeLayout(False)
        Me.XtraScrollableControl38.ResumeLayout(False)
        Me.XtraScrollableControl38.PerformLayout()
        CType(Me.optLP1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optLP0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fraSF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraSF.ResumeLayout(False)
        Me.XtraScrollableControl18.ResumeLayout(False)
        Me.XtraScrollableControl18.PerformLayout()
        CType(Me.cboSFStyle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSFObject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.fraSZ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraSZ.ResumeLayout(False)
        Me.XtraScrollableControl26.ResumeLayout(False)
        Me.XtraScrollableControl26.PerformLayout()
        CType(Me.optScale2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optScale1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        Me.ResumeLayout(False)

    End Sub

End Class
