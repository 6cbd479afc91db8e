Partial Class MainForm
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager
        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.
        'Do not modify it using the code editor.
        resources = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me._Label6_3_2.Text = "0"
        Me._Label6_3_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me._Label6_3_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label6_3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label6_3_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label6_3_0.Location = New System.Drawing.Point(12, 19)
        Me._Label6_3_0.Name = "_Label6_3_0"
        Me._Label6_3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label6_3_0.Size = New System.Drawing.Size(30, 18)
        Me._Label6_3_0.TabIndex = 0
        Me._Label6_3_0.Text = "-3"
        Me._Label6_3_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(166, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(30, 18)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "4"
        Me._Frame6_9.BackColor = System.Drawing.SystemColors.Control
        Me._Frame6_9.Controls.Add(Me.Combo6_2)
        Me._Frame6_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame6_9.Location = New System.Drawing.Point(268, 18)
        Me._Frame6_9.Name = "_Frame6_9"
        Me._Frame6_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame6_9.Size = New System.Drawing.Size(243, 50)
        Me._Frame6_9.TabIndex = 2
        Me._Frame6_9.TabStop = False
        Me._Frame6_9.Text = "Display Counter"
        Me.Combo6_2.BackColor = System.Drawing.SystemColors.Window
        Me.Combo6_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo6_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo6_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo6_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo6_2.Location = New System.Drawing.Point(8, 21)
        Me.Combo6_2.Name = "Combo6_2"
        Me.Combo6_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo6_2.Size = New System.Drawing.Size(160, 29)
        Me.Combo6_2.TabIndex = 0
        Me._Frame6_4.BackColor = System.Drawing.SystemColors.Control
        Me._Frame6_4.Controls.Add(Me._Label6_2_0)
        Me._Frame6_4.Controls.Add(Me._Label6_2_1)
        Me._Frame6_4.Controls.Add(Me._Label6_2_2)
        Me._Frame6_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Frame6_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame6_4.Location = New System.Drawing.Point(8, 351)
        Me._Frame6_4.Name = "_Frame6_4"
        Me._Frame6_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame6_4.Size = New System.Drawing.Size(524, 103)
        Me._Frame6_4.TabIndex = 4
        Me._Frame6_4.TabStop = False
        Me._Label6_2_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label6_2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label6_2_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label6_2_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label6_2_0.Location = New System.Drawing.Point(17, 18)
        Me._Label6_2_0.Name = "_Label6_2_0"
        Me._Label6_2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label6_2_0.Size = New System.Drawing.Size(320, 21)
        Me._Label6_2_0.TabIndex = 0
        Me._Label6_2_0.Text = "XID8600i Status Monitor(E)"
        Me.Tab6_Lbl2Array(0) = Me._Label6_2_0
        Me._Label6_2_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label6_2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label6_2_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label6_2_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label6_2_1.Location = New System.Drawing.Point(17, 44)
        Me._Label6_2_1.Name = "_Label6_2_1"
        Me._Label6_2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label6_2_1.Size = New System.Drawing.Size(320, 21)
        Me._Label6_2_1.TabIndex = 1
        Me._Label6_2_1.Text = "Version 1.00"
        Me.Tab6_Lbl2Array(1) = Me._Label6_2_1
        Me._Label6_2_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label6_2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label6_2_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label6_2_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label6_2_2.Location = New System.Drawing.Point(17, 75)
        Me._Label6_2_2.Name = "_Label6_2_2"
        Me._Label6_2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label6_2_2.Size = New System.Drawing.Size(340, 21)
        Me._Label6_2_2.TabIndex = 2
        Me._Label6_2_2.Text = "Copyright 2026 G-Cyvovel, Inc."
        Me.Tab6_Lbl2Array(2) = Me._Label6_2_2
        Me._Frame6_2.BackColor = System.Drawing.SystemColors.Control
        Me._Frame6_2.Controls.Add(Me._Cmd6_1)
        Me._Frame6_2.Controls.Add(Me.Text6)
        Me._Frame6_2.Controls.Add(Me._Cmd6_2)
        Me._Frame6_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame6_2.Location = New System.Drawing.Point(8, 121)
        Me._Frame6_2.Name = "_Frame6_2"
        Me._Frame6_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame6_2.Size = New System.Drawing.Size(524, 95)
        Me._Frame6_2.TabIndex = 2
        Me._Frame6_2.TabStop = False
        Me._Frame6_2.Text = "Firmware Download"
        Me.Tab6_GrpArray(2) = _Frame6_2
        Me._Cmd6_1.BackColor = System.Drawing.SystemColors.Control
        Me._Cmd6_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Cmd6_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Cmd6_1.Location = New System.Drawing.Point(446, 24)
        Me._Cmd6_1.Name = "_Cmd6_1"
        Me._Cmd6_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Cmd6_1.Size = New System.Drawing.Size(65, 24)
        Me._Cmd6_1.TabIndex = 1
        Me._Cmd6_1.Text = "Browse..."
        Me._Cmd6_1.UseVisualStyleBackColor = False
        Me.Text6.AcceptsReturn = True
        Me.Text6.BackColor = System.Drawing.SystemColors.Window
        Me.Text6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text6.Location = New System.Drawing.Point(17, 26)
        Me.Text6.MaxLength = 0
        Me.Text6.Name = "Text6"
        Me.Text6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text6.Size = New System.Drawing.Size(424, 25)
        Me.Text6.TabIndex = 0
        Me._Cmd6_2.BackColor = System.Drawing.SystemColors.Control
        Me._Cmd6_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Cmd6_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Cmd6_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Cmd6_2.Location = New System.Drawing.Point(444, 59)
        Me._Cmd6_2.Name = "_Cmd6_2"
        Me._Cmd6_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Cmd6_2.Size = New System.Drawing.Size(65, 25)
        Me._Cmd6_2.TabIndex = 2
        Me._Cmd6_2.Text = "Start"
        Me._Cmd6_2.UseVisualStyleBackColor = False
        Me._Frame6_5.BackColor = System.Drawing.SystemColors.Control
        Me._Frame6_5.Controls.Add(Me._Cmd6_3)
        Me._Frame6_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame6_5.Location = New System.Drawing.Point(8, 456)
        Me._Frame6_5.Name = "_Frame6_5"
        Me._Frame6_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame6_5.Size = New System.Drawing.Size(160, 54)
        Me._Frame6_5.TabIndex = 5
        Me._Frame6_5.TabStop = False
        Me.Tab6_GrpArray(5) = _Frame6_5
        Me._Cmd6_3.BackColor = System.Drawing.SystemColors.Control
        Me._Cmd6_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Cmd6_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Cmd6_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Cmd6_3.Location = New System.Drawing.Point(8, 18)
        Me._Cmd6_3.Name = "_Cmd6_3"
        Me._Cmd6_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Cmd6_3.Size = New System.Drawing.Size(144, 25)
        Me._Cmd6_3.TabIndex = 0
        Me._Cmd6_3.Text = "Administrators..."
        Me._Cmd6_3.UseVisualStyleBackColor = False
        Me._Frame6_0.BackColor = System.Drawing.SystemColors.Control
        Me._Frame6_0.Controls.Add(Me.Combo6_1)
        Me._Frame6_0.Controls.Add(Me._Opt6_0)
        Me._Frame6_0.Controls.Add(Me._Opt6_1)
        Me._Frame6_0.Controls.Add(Me._Cmd6_0)
        Me._Frame6_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame6_0.Location = New System.Drawing.Point(8, 15)
        Me._Frame6_0.Name = "_Frame6_0"
        Me._Frame6_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame6_0.Size = New System.Drawing.Size(524, 99)
        Me._Frame6_0.TabIndex = 1
        Me._Frame6_0.TabStop = False
        Me._Frame6_0.Text = "Test Print"
        Me.Tab6_GrpArray(0) = _Frame6_0
        Me.Combo6_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo6_1.FormattingEnabled = True
        Me.Combo6_1.Location = New System.Drawing.Point(109, 31)
        Me.Combo6_1.Name = "Combo6_1"
        Me.Combo6_1.Size = New System.Drawing.Size(402, 29)
        Me.Combo6_1.TabIndex = 2
        Me.Combo6_1.Text = "Combo7_1"
        Me._Opt6_0.BackColor = System.Drawing.SystemColors.Control
        Me._Opt6_0.Checked = True
        Me._Opt6_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Opt6_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Opt6_0.Location = New System.Drawing.Point(12, 22)
        Me._Opt6_0.Name = "_Opt6_0"
        Me._Opt6_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Opt6_0.Size = New System.Drawing.Size(90, 18)
        Me._Opt6_0.TabIndex = 0
        Me._Opt6_0.TabStop = True
        Me._Opt6_0.Text = "Single Side"
        Me._Opt6_0.UseVisualStyleBackColor = False
        MainForm_RadioButtonListTab6(0) = _Opt6_0
        Me._Opt6_1.BackColor = System.Drawing.SystemColors.Control
        Me._Opt6_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Opt6_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Opt6_1.Location = New System.Drawing.Point(12, 46)
        Me._Opt6_1.Name = "_Opt6_1"
        Me._Opt6_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Opt6_1.Size = New System.Drawing.Size(90, 18)
        Me._Opt6_1.TabIndex = 1
        Me._Opt6_1.TabStop = True
        Me._Opt6_1.Text = "Both Sides"
        Me._Opt6_1.UseVisualStyleBackColor = False
        MainForm_RadioButtonListTab6(1) = _Opt6_1
        Me._Cmd6_0.BackColor = System.Drawing.SystemColors.Control
        Me._Cmd6_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Cmd6_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Cmd6_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Cmd6_0.Location = New System.Drawing.Point(444, 62)
        Me._Cmd6_0.Name = "_Cmd6_0"
        Me._Cmd6_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Cmd6_0.Size = New System.Drawing.Size(65, 25)
        Me._Cmd6_0.TabIndex = 3
        Me._Cmd6_0.Text = "Print"
        Me._Cmd6_0.UseVisualStyleBackColor = False
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Location = New System.Drawing.Point(232, 166)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(81, 38)
        Me.Image2.TabIndex = 3
        Me.Image2.TabStop = False
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
        Me.Image1.Location = New System.Drawing.Point(151, 363)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(17, 18)
        Me.Image1.TabIndex = 4
        Me.Image1.TabStop = False
        Me.Image1.Visible = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(552, 604)
        Me.Controls.Add(Me.CmdMin)
        Me.Controls.Add(Me.SSTab1)
        Me.Controls.Add(Me.Image2)
        Me.Controls.Add(Me.Image1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 42)
        Me.MaximizeBox = False
        Me.Name = "MainForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "XID8600i Status Monitor"
        Me.SSTab1.ResumeLayout(False)
        Me._SSTab1_TabPage0.ResumeLayout(False)
        Me._Frame0_0.ResumeLayout(False)
        Me._Frame0_11.ResumeLayout(False)
        CType(Me._Pic0_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Pic0_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Pic0_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me._Frame0_9.ResumeLayout(False)
        Me._Frame0_8.ResumeLayout(False)
        Me._Frame0_7.ResumeLayout(False)
        Me._Frame0_6.ResumeLayout(False)
        Me._Frame0_5.ResumeLayout(False)
        CType(Me._Pic0_3, System.ComponentModel.ISupportInitialize).EndInit()
        Me._Frame0_1.ResumeLayout(False)
        Me._Frame0_2.ResumeLayout(False)
        Me._Frame0_3.ResumeLayout(False)
        CType(Me._Pic0_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me._Frame0_4.ResumeLayout(False)
        CType(Me._Pic0_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me._SSTab1_TabPage1.ResumeLayout(False)
        Me._Frame1_23.ResumeLayout(False)
        Me._Frame1_25.ResumeLayout(False)
        Me._Frame1_24.ResumeLayout(False)
        Me._Frame1_17.ResumeLayout(False)
        Me._Frame1_11.ResumeLayout(False)
        Me._Frame1_14.ResumeLayout(False)
        Me._Frame1_6.ResumeLayout(False)
        Me._Frame1_7.ResumeLayout(False)
        Me._Frame1_8.ResumeLayout(False)
        Me._Frame1_13.ResumeLayout(False)
        Me._Frame1_0.ResumeLayout(False)
        Me._Frame1_22.ResumeLayout(False)
        Me._Frame1_5.ResumeLayout(False)
        Me._Frame1_1.ResumeLayout(False)
        Me._Frame1_2.ResumeLayout(False)
        Me._Frame1_3.ResumeLayout(False)
        Me._Frame1_4.ResumeLayout(False)
        Me._Frame1_16.ResumeLayout(False)
        Me._Frame1_15.ResumeLayout(False)
        Me._Frame1_21.ResumeLayout(False)
        Me._Frame1_12.ResumeLayout(False)
        Me._SSTab1_TabPage2.ResumeLayout(False)
        Me._Frame2_7.ResumeLayout(False)
        Me._Frame2_6.ResumeLayout(False)
        Me._Frame2_2.ResumeLayout(False)
        Me._Frame2_2.PerformLayout()
        Me._Frame2_3.ResumeLayout(False)
        Me._Frame2_0.ResumeLayout(False)
        Me._Frame2_0.PerformLayout()
        Me._Frame2_1.ResumeLayout(False)
        Me._Frame2_5.ResumeLayout(False)
        Me._Frame2_4.ResumeLayout(False)
        Me._SSTab1_TabPage3.ResumeLayout(False)
        Me._Frame3_4.ResumeLayout(False)
        Me._Frame3_0.ResumeLayout(False)
        Me._Frame3_1.ResumeLayout(False)
        Me._Frame3_3.ResumeLayout(False)
        Me._Frame3_2.ResumeLayout(False)
        Me._SSTab1_TabPage4.ResumeLayout(False)
        Me._Frame4_9.ResumeLayout(False)
        Me._Frame4_10.ResumeLayout(False)
        Me._Frame4_11.ResumeLayout(False)
        Me._Frame4_12.ResumeLayout(False)
        Me._Frame4_7.ResumeLayout(False)
        Me._Frame4_4.ResumeLayout(False)
        Me._Frame4_5.ResumeLayout(False)
        Me._Frame4_6.ResumeLayout(False)
        Me._Frame4_0.ResumeLayout(False)
        Me._Frame4_1.ResumeLayout(False)
        Me._Frame4_2.ResumeLayout(False)
        Me._Frame4_3.ResumeLayout(False)
        Me._Frame4_8.ResumeLayout(False)
        Me._SSTab1_TabPage5.ResumeLayout(False)
        Me._Frame5_3.ResumeLayout(False)
        Me._Frame5_0.ResumeLayout(False)
        Me._Frame5_1.ResumeLayout(False)
        Me._Frame5_1.PerformLayout()
        Me._Frame5_2.ResumeLayout(False)
        Me._SSTab1_TabPage6.ResumeLayout(False)
        Me._Frame8_15.ResumeLayout(False)
        Me._Frame8_0.ResumeLayout(False)
        Me._Frame8_1.ResumeLayout(False)
        Me._Frame8_2.ResumeLayout(False)
        Me._Frame8_3.ResumeLayout(False)
        Me._Frame8_4.ResumeLayout(False)
        Me._Frame8_5.ResumeLayout(False)
        Me._Frame8_6.ResumeLayout(False)
        Me._Frame8_7.ResumeLayout(False)
        Me._Frame8_8.ResumeLayout(False)
        Me._Frame8_9.ResumeLayout(False)
        Me._Frame8_10.ResumeLayout(False)
        Me._Frame8_11.ResumeLayout(False)
        Me._Frame8_12.ResumeLayout(False)
        Me._Frame8_13.ResumeLayout(False)
        Me._Frame8_14.ResumeLayout(False)
        Me._SSTab1_TabPage7.ResumeLayout(False)
        Me._Frame7_7.ResumeLayout(False)
        Me._Frame7_0.ResumeLayout(False)
        Me._Frame7_1.ResumeLayout(False)
        Me._Frame7_1.PerformLayout()
        Me._Frame7_2.ResumeLayout(False)
        Me._Frame7_3.ResumeLayout(False)
        Me._Frame7_4.ResumeLayout(False)
        Me._Frame7_4.PerformLayout()
        Me._Frame7_9.ResumeLayout(False)
        Me._Frame7_8.ResumeLayout(False)
        Me._Frame7_5.ResumeLayout(False)
        Me._Frame7_6.ResumeLayout(False)
        Me._SSTab1_TabPage8.ResumeLayout(False)
        Me._Frame9_2.ResumeLayout(False)
        Me._Frame9_0.ResumeLayout(False)
        Me._Frame9_1.ResumeLayout(False)
        Me._Frame9_1.PerformLayout()
        Me._SSTab1_TabPage9.ResumeLayout(False)
        Me._Frame6_11.ResumeLayout(False)
        Me._Frame6_6.ResumeLayout(False)
        Me._Frame6_12.ResumeLayout(False)
        Me._Frame6_10.ResumeLayout(False)
        Me._Frame6_7.ResumeLayout(False)
        Me._Frame6_9.ResumeLayout(False)
        Me._Frame6_4.ResumeLayout(False)
        Me._Frame6_2.ResumeLayout(False)
        Me._Frame6_2.PerformLayout()
        Me._Frame6_5.ResumeLayout(False)
        Me._Frame6_0.ResumeLayout(False)
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
