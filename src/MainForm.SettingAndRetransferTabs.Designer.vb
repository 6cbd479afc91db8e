Partial Class MainForm
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
		'NOTE: The following procedure is required by the Windows Form Designer
		'It can be modified using the Windows Form Designer.
		'Do not modify it using the code editor.
		Me._Frame1_21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame1_21.Size = New System.Drawing.Size(243, 41)
		Me._Frame1_21.TabIndex = 4
		Me._Frame1_21.TabStop = False
		Me._Frame1_21.Text = "Back Side Cooling"
		Me.Tab1_GrpArray(21) = Me._Frame1_21
		Me._Opt1_9_0.BackColor = System.Drawing.SystemColors.Control
		Me._Opt1_9_0.Checked = True
		Me._Opt1_9_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Opt1_9_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Opt1_9_0.Location = New System.Drawing.Point(17, 17)
		Me._Opt1_9_0.Name = "_Opt1_9_0"
		Me._Opt1_9_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Opt1_9_0.Size = New System.Drawing.Size(80, 18)
		Me._Opt1_9_0.TabIndex = 0
		Me._Opt1_9_0.TabStop = True
		Me._Opt1_9_0.Text = "Enable"
		Me._Opt1_9_0.UseVisualStyleBackColor = False
		Me.MainForm_RadioButtonListTab1_9(0) = Me._Opt1_9_0
		Me._Opt1_9_1.BackColor = System.Drawing.SystemColors.Control
		Me._Opt1_9_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Opt1_9_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Opt1_9_1.Location = New System.Drawing.Point(116, 17)
		Me._Opt1_9_1.Name = "_Opt1_9_1"
		Me._Opt1_9_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Opt1_9_1.Size = New System.Drawing.Size(83, 18)
		Me._Opt1_9_1.TabIndex = 1
		Me._Opt1_9_1.TabStop = True
		Me._Opt1_9_1.Text = "Disable"
		Me._Opt1_9_1.UseVisualStyleBackColor = False
		Me.MainForm_RadioButtonListTab1_9(1) = Me._Opt1_9_1
		Me._Frame1_12.BackColor = System.Drawing.SystemColors.Control
		Me._Frame1_12.Controls.Add(Me._Cmd1_0)
		Me._Frame1_12.Controls.Add(Me._Cmd1_1)
		Me._Frame1_12.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Frame1_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Frame1_12.Location = New System.Drawing.Point(369, 456)
		Me._Frame1_12.Name = "_Frame1_12"
		Me._Frame1_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame1_12.Size = New System.Drawing.Size(160, 54)
		Me._Frame1_12.TabIndex = 0
		Me._Frame1_12.TabStop = False
		Me.Tab1_GrpArray(12) = Me._Frame1_12
		Me._Cmd1_0.BackColor = System.Drawing.SystemColors.Control
		Me._Cmd1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Cmd1_0.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Cmd1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Cmd1_0.Location = New System.Drawing.Point(8, 18)
		Me._Cmd1_0.Name = "_Cmd1_0"
		Me._Cmd1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Cmd1_0.Size = New System.Drawing.Size(65, 25)
		Me._Cmd1_0.TabIndex = 0
		Me._Cmd1_0.Text = "Update"
		Me._Cmd1_0.UseVisualStyleBackColor = False
		Me._Cmd1_1.BackColor = System.Drawing.SystemColors.Control
		Me._Cmd1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Cmd1_1.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Cmd1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Cmd1_1.Location = New System.Drawing.Point(87, 18)
		Me._Cmd1_1.Name = "_Cmd1_1"
		Me._Cmd1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Cmd1_1.Size = New System.Drawing.Size(65, 25)
		Me._Cmd1_1.TabIndex = 1
		Me._Cmd1_1.Text = "Refresh"
		Me._Cmd1_1.UseVisualStyleBackColor = False
		Me._SSTab1_TabPage2.Controls.Add(Me._Frame2_7)
		Me._SSTab1_TabPage2.Controls.Add(Me._Frame2_6)
		Me._SSTab1_TabPage2.Controls.Add(Me._Frame2_2)
		Me._SSTab1_TabPage2.Controls.Add(Me._Frame2_0)
		Me._SSTab1_TabPage2.Controls.Add(Me._Frame2_5)
		Me._SSTab1_TabPage2.Controls.Add(Me._Frame2_4)
		Me._SSTab1_TabPage2.Location = New System.Drawing.Point(4, 40)
		Me._SSTab1_TabPage2.Name = "_SSTab1_TabPage2"
		Me._SSTab1_TabPage2.Size = New System.Drawing.Size(543, 518)
		Me._SSTab1_TabPage2.TabIndex = 2
		Me._SSTab1_TabPage2.Text = "Retransfer"
		Me._Frame2_7.BackColor = System.Drawing.SystemColors.Control
		Me._Frame2_7.BorderColor = System.Drawing.Color.Transparent
		Me._Frame2_7.Controls.Add(Me._Label2_7_1)
		Me._Frame2_7.Controls.Add(Me._Label2_7_0)
		Me._Frame2_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Frame2_7.Location = New System.Drawing.Point(14, 427)
		Me._Frame2_7.Name = "_Frame2_7"
		Me._Frame2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame2_7.Size = New System.Drawing.Size(305, 87)
		Me._Frame2_7.TabIndex = 389
		Me._Frame2_7.TabStop = False
		Me._Label2_7_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_7_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_7_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_7_1.Location = New System.Drawing.Point(8, 28)
		Me._Label2_7_1.Name = "_Label2_7_1"
		Me._Label2_7_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_7_1.Size = New System.Drawing.Size(300, 50)
		Me._Label2_7_1.TabIndex = 362
		Me._Label2_7_1.Text = "Setting a value toward the top right end increases the transfer force, however he" & "at deformation of the card with also be greater."
		Me._Label2_7_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_7_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_7_0.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label2_7_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_7_0.Location = New System.Drawing.Point(8, 9)
		Me._Label2_7_0.Name = "_Label2_7_0"
		Me._Label2_7_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_7_0.Size = New System.Drawing.Size(80, 23)
		Me._Label2_7_0.TabIndex = 361
		Me._Label2_7_0.Text = "Note:"
		Me._Frame2_6.BackColor = System.Drawing.SystemColors.Control
		Me._Frame2_6.BorderColor = System.Drawing.Color.Transparent
		Me._Frame2_6.Controls.Add(Me._Label2_6_10)
		Me._Frame2_6.Controls.Add(Me._Label2_6_9)
		Me._Frame2_6.Controls.Add(Me._Label2_6_8)
		Me._Frame2_6.Controls.Add(Me._Label2_6_7)
		Me._Frame2_6.Controls.Add(Me._Label2_6_6)
		Me._Frame2_6.Controls.Add(Me._Label2_6_5)
		Me._Frame2_6.Controls.Add(Me._Label2_6_4)
		Me._Frame2_6.Controls.Add(Me._Label2_6_3)
		Me._Frame2_6.Controls.Add(Me._Label2_6_2)
		Me._Frame2_6.Controls.Add(Me._Label2_6_1)
		Me._Frame2_6.Controls.Add(Me._Label2_6_0)
		Me._Frame2_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Frame2_6.Location = New System.Drawing.Point(320, 15)
		Me._Frame2_6.Name = "_Frame2_6"
		Me._Frame2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame2_6.Size = New System.Drawing.Size(208, 163)
		Me._Frame2_6.TabIndex = 388
		Me._Frame2_6.TabStop = False
		Me._Label2_6_10.BackColor = System.Drawing.Color.Red
		Me._Label2_6_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_6_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_6_10.Location = New System.Drawing.Point(17, 133)
		Me._Label2_6_10.Name = "_Label2_6_10"
		Me._Label2_6_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_6_10.Size = New System.Drawing.Size(24, 16)
		Me._Label2_6_10.TabIndex = 285
		Me._Label2_6_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
		Me._Label2_6_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_6_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_6_9.Location = New System.Drawing.Point(17, 110)
		Me._Label2_6_9.Name = "_Label2_6_9"
		Me._Label2_6_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_6_9.Size = New System.Drawing.Size(24, 16)
		Me._Label2_6_9.TabIndex = 284
		Me._Label2_6_8.BackColor = System.Drawing.Color.Yellow
		Me._Label2_6_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_6_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_6_8.Location = New System.Drawing.Point(17, 87)
		Me._Label2_6_8.Name = "_Label2_6_8"
		Me._Label2_6_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_6_8.Size = New System.Drawing.Size(24, 16)
		Me._Label2_6_8.TabIndex = 283
		Me._Label2_6_7.BackColor = System.Drawing.Color.Cyan
		Me._Label2_6_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_6_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_6_7.Location = New System.Drawing.Point(17, 64)
		Me._Label2_6_7.Name = "_Label2_6_7"
		Me._Label2_6_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_6_7.Size = New System.Drawing.Size(24, 16)
		Me._Label2_6_7.TabIndex = 282
		Me._Label2_6_6.BackColor = System.Drawing.Color.Lime
		Me._Label2_6_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_6_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_6_6.Location = New System.Drawing.Point(17, 41)
		Me._Label2_6_6.Name = "_Label2_6_6"
		Me._Label2_6_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_6_6.Size = New System.Drawing.Size(24, 16)
		Me._Label2_6_6.TabIndex = 281
		Me._Label2_6_5.BackColor = System.Drawing.Color.Transparent
		Me._Label2_6_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_6_5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label2_6_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_6_5.Location = New System.Drawing.Point(17, 133)
		Me._Label2_6_5.Name = "_Label2_6_5"
		Me._Label2_6_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_6_5.Size = New System.Drawing.Size(180, 20)
		Me._Label2_6_5.TabIndex = 280
		Me._Label2_6_5.Text = "        Prohibited. Don't choose them"
		Me._Label2_6_4.BackColor = System.Drawing.Color.Transparent
		Me._Label2_6_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_6_4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label2_6_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_6_4.Location = New System.Drawing.Point(17, 110)
		Me._Label2_6_4.Name = "_Label2_6_4"
		Me._Label2_6_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_6_4.Size = New System.Drawing.Size(180, 20)
		Me._Label2_6_4.TabIndex = 279
		Me._Label2_6_4.Text = "        Retransfer defects happen"
		Me._Label2_6_3.BackColor = System.Drawing.Color.Transparent
		Me._Label2_6_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_6_3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label2_6_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_6_3.Location = New System.Drawing.Point(17, 87)
		Me._Label2_6_3.Name = "_Label2_6_3"
		Me._Label2_6_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_6_3.Size = New System.Drawing.Size(180, 20)
		Me._Label2_6_3.TabIndex = 278
		Me._Label2_6_3.Text = "        Card bends much"
		Me._Label2_6_2.BackColor = System.Drawing.Color.Transparent
		Me._Label2_6_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_6_2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label2_6_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_6_2.Location = New System.Drawing.Point(17, 64)
		Me._Label2_6_2.Name = "_Label2_6_2"
		Me._Label2_6_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_6_2.Size = New System.Drawing.Size(180, 20)
		Me._Label2_6_2.TabIndex = 277
		Me._Label2_6_2.Text = "        Recomended"
		Me._Label2_6_1.BackColor = System.Drawing.Color.Transparent
		Me._Label2_6_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_6_1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label2_6_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_6_1.Location = New System.Drawing.Point(17, 41)
		Me._Label2_6_1.Name = "_Label2_6_1"
		Me._Label2_6_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_6_1.Size = New System.Drawing.Size(180, 20)
		Me._Label2_6_1.TabIndex = 276
		Me._Label2_6_1.Text = "        Standard"
		Me._Label2_6_0.BackColor = System.Drawing.Color.Transparent
		Me._Label2_6_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_6_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label2_6_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_6_0.Location = New System.Drawing.Point(8, 14)
		Me._Label2_6_0.Name = "_Label2_6_0"
		Me._Label2_6_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_6_0.Size = New System.Drawing.Size(188, 20)
		Me._Label2_6_0.TabIndex = 240
		Me._Label2_6_0.Text = "The color shows a hint for the choice."
		Me._Frame2_2.BackColor = System.Drawing.SystemColors.Control
		Me._Frame2_2.Controls.Add(Me.Check2_1)
		Me._Frame2_2.Controls.Add(Me._HScroll2_3)
		Me._Frame2_2.Controls.Add(Me._Label2_2_18)
		Me._Frame2_2.Controls.Add(Me._HScroll2_1)
		Me._Frame2_2.Controls.Add(Me._Frame2_3)
		Me._Frame2_2.Controls.Add(Me._Label2_2_17)
		Me._Frame2_2.Controls.Add(Me._Label2_2_16)
		Me._Frame2_2.Controls.Add(Me._Label2_2_15)
		Me._Frame2_2.Controls.Add(Me._Label2_2_14)
		Me._Frame2_2.Controls.Add(Me._Label2_2_13)
		Me._Frame2_2.Controls.Add(Me._Label2_2_12)
		Me._Frame2_2.Controls.Add(Me._Label2_2_11)
		Me._Frame2_2.Controls.Add(Me._Label2_2_10)
		Me._Frame2_2.Controls.Add(Me._Label2_2_9)
		Me._Frame2_2.Controls.Add(Me._Label2_2_8)
		Me._Frame2_2.Controls.Add(Me._Label2_2_7)
		Me._Frame2_2.Controls.Add(Me._Label2_2_6)
		Me._Frame2_2.Controls.Add(Me._Label2_2_5)
		Me._Frame2_2.Controls.Add(Me._Label2_2_4)
		Me._Frame2_2.Controls.Add(Me._Label2_2_3)
		Me._Frame2_2.Controls.Add(Me._Label2_2_2)
		Me._Frame2_2.Controls.Add(Me._Label2_2_1)
		Me._Frame2_2.Controls.Add(Me._Label2_2_0)
		Me._Frame2_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Frame2_2.Location = New System.Drawing.Point(14, 225)
		Me._Frame2_2.Name = "_Frame2_2"
		Me._Frame2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame2_2.Size = New System.Drawing.Size(302, 201)
		Me._Frame2_2.TabIndex = 2
		Me._Frame2_2.TabStop = False
		Me._Frame2_2.Text = "Back Side"
		Me.Tab2_GrpArray(2) = Me._Frame2_2
		Me.Check2_1.AutoSize = True
		Me.Check2_1.Location = New System.Drawing.Point(228, 173)
		Me.Check2_1.Name = "Check2_1"
		Me.Check2_1.Size = New System.Drawing.Size(96, 25)
		Me.Check2_1.TabIndex = 391
		Me.Check2_1.Text = "Disable"
		Me.Check2_1.UseVisualStyleBackColor = True
		Me._HScroll2_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._HScroll2_3.LargeChange = 1
		Me._HScroll2_3.Location = New System.Drawing.Point(66, 173)
		Me._HScroll2_3.Maximum = 5
		Me._HScroll2_3.Name = "_HScroll2_3"
		Me._HScroll2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._HScroll2_3.Size = New System.Drawing.Size(155, 15)
		Me._HScroll2_3.TabIndex = 3
		Me._HScroll2_3.TabStop = True
		Me._Label2_2_18.BackColor = System.Drawing.Color.Transparent
		Me._Label2_2_18.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2_18.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_2_18.Location = New System.Drawing.Point(3, 173)
		Me._Label2_2_18.Name = "_Label2_2_18"
		Me._Label2_2_18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2_18.Size = New System.Drawing.Size(88, 16)
		Me._Label2_2_18.TabIndex = 2
		Me._Label2_2_18.Text = "OC Speed"
		Me._HScroll2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._HScroll2_1.LargeChange = 1
		Me._HScroll2_1.Location = New System.Drawing.Point(66, 149)
		Me._HScroll2_1.Maximum = 5
		Me._HScroll2_1.Name = "_HScroll2_1"
		Me._HScroll2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._HScroll2_1.Size = New System.Drawing.Size(155, 15)
		Me._HScroll2_1.TabIndex = 1
		Me._HScroll2_1.TabStop = True
		Me.Tab2_HScrollArray(1) = Me._HScroll2_1
		Me._Frame2_3.BackColor = System.Drawing.SystemColors.Control
		Me._Frame2_3.Controls.Add(Me._Label2_4_0)
		Me._Frame2_3.Controls.Add(Me._Label2_4_1)
		Me._Frame2_3.Controls.Add(Me._Label2_4_2)
		Me._Frame2_3.Controls.Add(Me._Label2_4_3)
		Me._Frame2_3.Controls.Add(Me._Label2_4_4)
		Me._Frame2_3.Controls.Add(Me._Label2_4_5)
		Me._Frame2_3.Controls.Add(Me._Label2_4_6)
		Me._Frame2_3.Controls.Add(Me._Label2_4_7)
		Me._Frame2_3.Controls.Add(Me._Label2_4_8)
		Me._Frame2_3.Controls.Add(Me._Label2_4_9)
		Me._Frame2_3.Controls.Add(Me._Label2_4_10)
		Me._Frame2_3.Controls.Add(Me._Label2_4_11)
		Me._Frame2_3.Controls.Add(Me._Label2_4_12)
		Me._Frame2_3.Controls.Add(Me._Label2_4_13)
		Me._Frame2_3.Controls.Add(Me._Label2_4_14)
		Me._Frame2_3.Controls.Add(Me._Label2_4_15)
		Me._Frame2_3.Controls.Add(Me._Label2_4_16)
		Me._Frame2_3.Controls.Add(Me._Label2_4_17)
		Me._Frame2_3.Controls.Add(Me._Label2_4_18)
		Me._Frame2_3.Controls.Add(Me._Label2_4_19)
		Me._Frame2_3.Controls.Add(Me._Label2_4_20)
		Me._Frame2_3.Controls.Add(Me._Label2_4_21)
		Me._Frame2_3.Controls.Add(Me._Label2_4_22)
		Me._Frame2_3.Controls.Add(Me._Label2_4_23)
		Me._Frame2_3.Controls.Add(Me._Label2_4_24)
		Me._Frame2_3.Controls.Add(Me._Label2_4_25)
		Me._Frame2_3.Controls.Add(Me._Label2_4_26)
		Me._Frame2_3.Controls.Add(Me._Label2_4_27)
		Me._Frame2_3.Controls.Add(Me._Label2_4_28)
		Me._Frame2_3.Controls.Add(Me._Label2_4_29)
		Me._Frame2_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Frame2_3.Location = New System.Drawing.Point(82, 28)
		Me._Frame2_3.Name = "_Frame2_3"
		Me._Frame2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame2_3.Size = New System.Drawing.Size(121, 95)
		Me._Frame2_3.TabIndex = 182
		Me._Frame2_3.TabStop = False
		Me.Tab2_GrpArray(3) = Me._Frame2_3
		Me._Label2_4_0.BackColor = System.Drawing.Color.Red
		Me._Label2_4_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_4_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_4_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Label2_4_0.Location = New System.Drawing.Point(100, 75)
		Me._Label2_4_0.Name = "_Label2_4_0"
		Me._Label2_4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_4_0.Size = New System.Drawing.Size(21, 18)
		Me._Label2_4_0.TabIndex = 212
		Me._Label2_4_0.Text = "*"
		Me._Label2_4_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_4_0.UseMnemonic = False
		Me.Tab2_Lbl4Array(0) = Me._Label2_4_0
		Me._Label2_4_1.BackColor = System.Drawing.Color.Red
		Me._Label2_4_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_4_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_4_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Label2_4_1.Location = New System.Drawing.Point(80, 75)
		Me._Label2_4_1.Name = "_Label2_4_1"
		Me._Label2_4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_4_1.Size = New System.Drawing.Size(21, 18)
		Me._Label2_4_1.TabIndex = 211
		Me._Label2_4_1.Text = "*"
		Me._Label2_4_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_4_1.UseMnemonic = False
		Me.Tab2_Lbl4Array(1) = Me._Label2_4_1
		Me._Label2_4_2.BackColor = System.Drawing.Color.Red
		Me._Label2_4_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_4_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_4_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Label2_4_2.Location = New System.Drawing.Point(60, 75)
		Me._Label2_4_2.Name = "_Label2_4_2"
		Me._Label2_4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_4_2.Size = New System.Drawing.Size(21, 18)
		Me._Label2_4_2.TabIndex = 210
		Me._Label2_4_2.Text = "*"
		Me._Label2_4_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_4_2.UseMnemonic = False
		Me.Tab2_Lbl4Array(2) = Me._Label2_4_2
		Me._Label2_4_3.BackColor = System.Drawing.Color.Red
		Me._Label2_4_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_4_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_4_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Label2_4_3.Location = New System.Drawing.Point(40, 75)
		Me._Label2_4_3.Name = "_Label2_4_3"
		Me._Label2_4_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_4_3.Size = New System.Drawing.Size(21, 18)
		Me._Label2_4_3.TabIndex = 209
		Me._Label2_4_3.Text = "*"
		Me._Label2_4_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_4_3.UseMnemonic = False
		Me.Tab2_Lbl4Array(3) = Me._Label2_4_3
		Me._Label2_4_4.BackColor = System.Drawing.Color.Red
		Me._Label2_4_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_4_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_4_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Label2_4_4.Location = New System.Drawing.Point(20, 75)
		Me._Label2_4_4.Name = "_Label2_4_4"
		Me._Label2_4_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_4_4.Size = New System.Drawing.Size(21, 18)
		Me._Label2_4_4.TabIndex = 208
		Me._Label2_4_4.Text = "*"
		Me._Label2_4_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_4_4.UseMnemonic = False
		Me.Tab2_Lbl4Array(4) = Me._Label2_4_4
		Me._Label2_4_5.BackColor = System.Drawing.Color.Red
		Me._Label2_4_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_4_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_4_5.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Label2_4_5.Location = New System.Drawing.Point(0, 75)
		Me._Label2_4_5.Name = "_Label2_4_5"
		Me._Label2_4_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_4_5.Size = New System.Drawing.Size(21, 18)
		Me._Label2_4_5.TabIndex = 207
		Me._Label2_4_5.Text = "*"
		Me._Label2_4_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_4_5.UseMnemonic = False
		Me.Tab2_Lbl4Array(5) = Me._Label2_4_5
		Me._Label2_4_6.BackColor = System.Drawing.Color.Red
		Me._Label2_4_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_4_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_4_6.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Label2_4_6.Location = New System.Drawing.Point(100, 58)
		Me._Label2_4_6.Name = "_Label2_4_6"
		Me._Label2_4_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_4_6.Size = New System.Drawing.Size(21, 18)
		Me._Label2_4_6.TabIndex = 206
		Me._Label2_4_6.Text = "*"
		Me._Label2_4_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_4_6.UseMnemonic = False
		Me.Tab2_Lbl4Array(6) = Me._Label2_4_6
		Me._Label2_4_7.BackColor = System.Drawing.Color.Red
		Me._Label2_4_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_4_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_4_7.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Label2_4_7.Location = New System.Drawing.Point(80, 58)
		Me._Label2_4_7.Name = "_Label2_4_7"
		Me._Label2_4_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_4_7.Size = New System.Drawing.Size(21, 18)
		Me._Label2_4_7.TabIndex = 205
		Me._Label2_4_7.Text = "*"
		Me._Label2_4_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_4_7.UseMnemonic = False
		Me.Tab2_Lbl4Array(7) = Me._Label2_4_7
		Me._Label2_4_8.BackColor = System.Drawing.Color.Red
		Me._Label2_4_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_4_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_4_8.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Label2_4_8.Location = New System.Drawing.Point(60, 58)
		Me._Label2_4_8.Name = "_Label2_4_8"
		Me._Label2_4_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_4_8.Size = New System.Drawing.Size(21, 18)
		Me._Label2_4_8.TabIndex = 204
		Me._Label2_4_8.Text = "*"
		Me._Label2_4_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_4_8.UseMnemonic = False
		Me.Tab2_Lbl4Array(8) = Me._Label2_4_8
		Me._Label2_4_9.BackColor = System.Drawing.Color.Red
		Me._Label2_4_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_4_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_4_9.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Label2_4_9.Location = New System.Drawing.Point(40, 58)
		Me._Label2_4_9.Name = "_Label2_4_9"
		Me._Label2_4_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_4_9.Size = New System.Drawing.Size(21, 18)
		Me._Label2_4_9.TabIndex = 203
		Me._Label2_4_9.Text = "*"
		Me._Label2_4_9.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_4_9.UseMnemonic = False
		Me.Tab2_Lbl4Array(9) = Me._Label2_4_9
		Me._Label2_4_10.BackColor = System.Drawing.Color.Red
		Me._Label2_4_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_4_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_4_10.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Label2_4_10.Location = New System.Drawing.Point(20, 58)
		Me._Label2_4_10.Name = "_Label2_4_10"
		Me._Label2_4_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_4_10.Size = New System.Drawing.Size(21, 18)
		Me._Label2_4_10.TabIndex = 202
		Me._Label2_4_10.Text = "*"
		Me._Label2_4_10.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_4_10.UseMnemonic = False
		Me.Tab2_Lbl4Array(10) = Me._Label2_4_10
		Me._Label2_4_11.BackColor = System.Drawing.Color.Red
		Me._Label2_4_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_4_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_4_11.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Label2_4_11.Location = New System.Drawing.Point(0, 58)
		Me._Label2_4_11.Name = "_Label2_4_11"
		Me._Label2_4_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_4_11.Size = New System.Drawing.Size(21, 18)
		Me._Label2_4_11.TabIndex = 201
		Me._Label2_4_11.Text = "*"
		Me._Label2_4_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_4_11.UseMnemonic = False
		Me.Tab2_Lbl4Array(11) = Me._Label2_4_11
		Me._Label2_4_12.BackColor = System.Drawing.Color.Red
		Me._Label2_4_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_4_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_4_12.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Label2_4_12.Location = New System.Drawing.Point(100, 41)
		Me._Label2_4_12.Name = "_Label2_4_12"
		Me._Label2_4_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_4_12.Size = New System.Drawing.Size(21, 18)
		Me._Label2_4_12.TabIndex = 200
		Me._Label2_4_12.Text = "*"
		Me._Label2_4_12.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_4_12.UseMnemonic = False
		Me.Tab2_Lbl4Array(12) = Me._Label2_4_12
		Me._Label2_4_13.BackColor = System.Drawing.Color.Red
		Me._Label2_4_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_4_13.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_4_13.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Label2_4_13.Location = New System.Drawing.Point(80, 41)
		Me._Label2_4_13.Name = "_Label2_4_13"
		Me._Label2_4_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_4_13.Size = New System.Drawing.Size(21, 18)
		Me._Label2_4_13.TabIndex = 199
		Me._Label2_4_13.Text = "*"
		Me._Label2_4_13.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_4_13.UseMnemonic = False
		Me.Tab2_Lbl4Array(13) = Me._Label2_4_13
		Me._Label2_4_14.BackColor = System.Drawing.Color.Red
		Me._Label2_4_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_4_14.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_4_14.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Label2_4_14.Location = New System.Drawing.Point(60, 41)
		Me._Label2_4_14.Name = "_Label2_4_14"
		Me._Label2_4_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_4_14.Size = New System.Drawing.Size(21, 18)
		Me._Label2_4_14.TabIndex = 198
		Me._Label2_4_14.Text = "*"
		Me._Label2_4_14.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_4_14.UseMnemonic = False
		Me.Tab2_Lbl4Array(14) = Me._Label2_4_14
		Me._Label2_4_15.BackColor = System.Drawing.Color.Red
		Me._Label2_4_15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_4_15.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_4_15.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Label2_4_15.Location = New System.Drawing.Point(40, 41)
		Me._Label2_4_15.Name = "_Label2_4_15"
		Me._Label2_4_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_4_15.Size = New System.Drawing.Size(21, 18)
		Me._Label2_4_15.TabIndex = 197
		Me._Label2_4_15.Text = "*"
		Me._Label2_4_15.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_4_15.UseMnemonic = False
		Me.Tab2_Lbl4Array(15) = Me._Label2_4_15
		Me._Label2_4_16.BackColor = System.Drawing.Color.Red
		Me._Label2_4_16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_4_16.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_4_16.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Label2_4_16.Location = New System.Drawing.Point(20, 41)
		Me._Label2_4_16.Name = "_Label2_4_16"
		Me._Label2_4_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_4_16.Size = New System.Drawing.Size(21, 18)
		Me._Label2_4_16.TabIndex = 196
		Me._Label2_4_16.Text = "*"
		Me._Label2_4_16.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_4_16.UseMnemonic = False
		Me.Tab2_Lbl4Array(16) = Me._Label2_4_16
		Me._Label2_4_17.BackColor = System.Drawing.Color.Red
		Me._Label2_4_17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_4_17.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_4_17.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Label2_4_17.Location = New System.Drawing.Point(0, 41)
		Me._Label2_4_17.Name = "_Label2_4_17"
		Me._Label2_4_17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_4_17.Size = New System.Drawing.Size(21, 18)
		Me._Label2_4_17.TabIndex = 195
		Me._Label2_4_17.Text = "*"
		Me._Label2_4_17.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_4_17.UseMnemonic = False
		Me.Tab2_Lbl4Array(17) = Me._Label2_4_17
		Me._Label2_4_18.BackColor = System.Drawing.Color.Red
		Me._Label2_4_18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_4_18.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_4_18.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Label2_4_18.Location = New System.Drawing.Point(100, 24)
		Me._Label2_4_18.Name = "_Label2_4_18"
		Me._Label2_4_18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_4_18.Size = New System.Drawing.Size(21, 18)
		Me._Label2_4_18.TabIndex = 194
		Me._Label2_4_18.Text = "*"
		Me._Label2_4_18.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_4_18.UseMnemonic = False
		Me.Tab2_Lbl4Array(18) = Me._Label2_4_18
		Me._Label2_4_19.BackColor = System.Drawing.Color.Red
		Me._Label2_4_19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_4_19.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_4_19.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Label2_4_19.Location = New System.Drawing.Point(80, 24)
		Me._Label2_4_19.Name = "_Label2_4_19"
		Me._Label2_4_19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_4_19.Size = New System.Drawing.Size(21, 18)
		Me._Label2_4_19.TabIndex = 193
		Me._Label2_4_19.Text = "*"
		Me._Label2_4_19.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_4_19.UseMnemonic = False
		Me.Tab2_Lbl4Array(19) = Me._Label2_4_19
		Me._Label2_4_20.BackColor = System.Drawing.Color.Red
		Me._Label2_4_20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_4_20.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_4_20.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Label2_4_20.Location = New System.Drawing.Point(60, 24)
		Me._Label2_4_20.Name = "_Label2_4_20"
		Me._Label2_4_20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_4_20.Size = New System.Drawing.Size(21, 18)
		Me._Label2_4_20.TabIndex = 192
		Me._Label2_4_20.Text = "*"
		Me._Label2_4_20.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_4_20.UseMnemonic = False
		Me.Tab2_Lbl4Array(20) = Me._Label2_4_20
		Me._Label2_4_21.BackColor = System.Drawing.Color.Red
		Me._Label2_4_21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_4_21.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_4_21.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Label2_4_21.Location = New System.Drawing.Point(40, 24)
		Me._Label2_4_21.Name = "_Label2_4_21"
		Me._Label2_4_21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_4_21.Size = New System.Drawing.Size(21, 18)
		Me._Label2_4_21.TabIndex = 191
		Me._Label2_4_21.Text = "*"
		Me._Label2_4_21.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_4_21.UseMnemonic = False
		Me.Tab2_Lbl4Array(21) = Me._Label2_4_21
		Me._Label2_4_22.BackColor = System.Drawing.Color.Red
		Me._Label2_4_22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_4_22.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_4_22.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Label2_4_22.Location = New System.Drawing.Point(20, 24)
		Me._Label2_4_22.Name = "_Label2_4_22"
		Me._Label2_4_22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_4_22.Size = New System.Drawing.Size(21, 18)
		Me._Label2_4_22.TabIndex = 190
		Me._Label2_4_22.Text = "*"
		Me._Label2_4_22.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_4_22.UseMnemonic = False
		Me.Tab2_Lbl4Array(22) = Me._Label2_4_22
		Me._Label2_4_23.BackColor = System.Drawing.Color.Red
		Me._Label2_4_23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_4_23.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_4_23.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Label2_4_23.Location = New System.Drawing.Point(0, 24)
		Me._Label2_4_23.Name = "_Label2_4_23"
		Me._Label2_4_23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_4_23.Size = New System.Drawing.Size(21, 18)
		Me._Label2_4_23.TabIndex = 189
		Me._Label2_4_23.Text = "*"
		Me._Label2_4_23.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_4_23.UseMnemonic = False
		Me.Tab2_Lbl4Array(23) = Me._Label2_4_23
		Me._Label2_4_24.BackColor = System.Drawing.Color.Red
		Me._Label2_4_24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_4_24.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_4_24.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Label2_4_24.Location = New System.Drawing.Point(100, 7)
		Me._Label2_4_24.Name = "_Label2_4_24"
		Me._Label2_4_24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_4_24.Size = New System.Drawing.Size(21, 18)
		Me._Label2_4_24.TabIndex = 188
		Me._Label2_4_24.Text = "*"
		Me._Label2_4_24.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_4_24.UseMnemonic = False
		Me.Tab2_Lbl4Array(24) = Me._Label2_4_24
		Me._Label2_4_25.BackColor = System.Drawing.Color.Red
		Me._Label2_4_25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_4_25.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_4_25.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Label2_4_25.Location = New System.Drawing.Point(80, 7)
		Me._Label2_4_25.Name = "_Label2_4_25"
		Me._Label2_4_25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_4_25.Size = New System.Drawing.Size(21, 18)
		Me._Label2_4_25.TabIndex = 187
		Me._Label2_4_25.Text = "*"
		Me._Label2_4_25.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_4_25.UseMnemonic = False
		Me.Tab2_Lbl4Array(25) = Me._Label2_4_25
		Me._Label2_4_26.BackColor = System.Drawing.Color.Red
		Me._Label2_4_26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_4_26.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_4_26.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Label2_4_26.Location = New System.Drawing.Point(60, 7)
		Me._Label2_4_26.Name = "_Label2_4_26"
		Me._Label2_4_26.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_4_26.Size = New System.Drawing.Size(21, 18)
		Me._Label2_4_26.TabIndex = 186
		Me._Label2_4_26.Text = "*"
		Me._Label2_4_26.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_4_26.UseMnemonic = False
		Me.Tab2_Lbl4Array(26) = Me._Label2_4_26
		Me._Label2_4_27.BackColor = System.Drawing.Color.Red
		Me._Label2_4_27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_4_27.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_4_27.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Label2_4_27.Location = New System.Drawing.Point(40, 7)
		Me._Label2_4_27.Name = "_Label2_4_27"
		Me._Label2_4_27.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_4_27.Size = New System.Drawing.Size(21, 18)
		Me._Label2_4_27.TabIndex = 185
		Me._Label2_4_27.Text = "*"
		Me._Label2_4_27.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_4_27.UseMnemonic = False
		Me.Tab2_Lbl4Array(27) = Me._Label2_4_27
		Me._Label2_4_28.BackColor = System.Drawing.Color.Red
		Me._Label2_4_28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_4_28.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_4_28.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Label2_4_28.Location = New System.Drawing.Point(20, 7)
		Me._Label2_4_28.Name = "_Label2_4_28"
		Me._Label2_4_28.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_4_28.Size = New System.Drawing.Size(21, 18)
		Me._Label2_4_28.TabIndex = 184
		Me._Label2_4_28.Text = "*"
		Me._Label2_4_28.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_4_28.UseMnemonic = False
		Me.Tab2_Lbl4Array(28) = Me._Label2_4_28
		Me._Label2_4_29.BackColor = System.Drawing.Color.Red
		Me._Label2_4_29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_4_29.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_4_29.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Label2_4_29.Location = New System.Drawing.Point(0, 7)
		Me._Label2_4_29.Name = "_Label2_4_29"
		Me._Label2_4_29.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_4_29.Size = New System.Drawing.Size(21, 18)
		Me._Label2_4_29.TabIndex = 183
		Me._Label2_4_29.Text = "*"
		Me._Label2_4_29.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_4_29.UseMnemonic = False
		Me.Tab2_Lbl4Array(29) = Me._Label2_4_29
		Me._Label2_2_17.BackColor = System.Drawing.Color.Transparent
		Me._Label2_2_17.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2_17.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_2_17.Location = New System.Drawing.Point(5, 149)
		Me._Label2_2_17.Name = "_Label2_2_17"
		Me._Label2_2_17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2_17.Size = New System.Drawing.Size(88, 16)
		Me._Label2_2_17.TabIndex = 0
		Me._Label2_2_17.Text = "UV Speed"
		Me.Tab2_Lbl2Array(17) = Me._Label2_2_17
		Me._Label2_2_16.BackColor = System.Drawing.Color.Transparent
		Me._Label2_2_16.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2_16.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_2_16.Location = New System.Drawing.Point(184, 14)
		Me._Label2_2_16.Name = "_Label2_2_16"
		Me._Label2_2_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2_16.Size = New System.Drawing.Size(21, 20)
		Me._Label2_2_16.TabIndex = 263
		Me._Label2_2_16.Text = "-3"
		Me._Label2_2_16.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Tab2_Lbl2Array(16) = Me._Label2_2_16
		Me._Label2_2_15.BackColor = System.Drawing.Color.Transparent
		Me._Label2_2_15.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2_15.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_2_15.Location = New System.Drawing.Point(164, 14)
		Me._Label2_2_15.Name = "_Label2_2_15"
		Me._Label2_2_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2_15.Size = New System.Drawing.Size(21, 20)
		Me._Label2_2_15.TabIndex = 262
		Me._Label2_2_15.Text = "-2"
		Me._Label2_2_15.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Tab2_Lbl2Array(15) = Me._Label2_2_15
		Me._Label2_2_14.BackColor = System.Drawing.Color.Transparent
		Me._Label2_2_14.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2_14.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_2_14.Location = New System.Drawing.Point(144, 14)
		Me._Label2_2_14.Name = "_Label2_2_14"
		Me._Label2_2_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2_14.Size = New System.Drawing.Size(21, 20)
		Me._Label2_2_14.TabIndex = 261
		Me._Label2_2_14.Text = "-1"
		Me._Label2_2_14.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Tab2_Lbl2Array(14) = Me._Label2_2_14
		Me._Label2_2_13.BackColor = System.Drawing.Color.Transparent
		Me._Label2_2_13.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2_13.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_2_13.Location = New System.Drawing.Point(124, 14)
		Me._Label2_2_13.Name = "_Label2_2_13"
		Me._Label2_2_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2_13.Size = New System.Drawing.Size(21, 20)
		Me._Label2_2_13.TabIndex = 260
		Me._Label2_2_13.Text = "0"
		Me._Label2_2_13.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Tab2_Lbl2Array(13) = Me._Label2_2_13
		Me._Label2_2_12.BackColor = System.Drawing.Color.Transparent
		Me._Label2_2_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_2_12.Location = New System.Drawing.Point(104, 14)
		Me._Label2_2_12.Name = "_Label2_2_12"
		Me._Label2_2_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2_12.Size = New System.Drawing.Size(21, 20)
		Me._Label2_2_12.TabIndex = 259
		Me._Label2_2_12.Text = "+1"
		Me._Label2_2_12.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Tab2_Lbl2Array(12) = Me._Label2_2_12
		Me._Label2_2_11.BackColor = System.Drawing.Color.Transparent
		Me._Label2_2_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_2_11.Location = New System.Drawing.Point(85, 14)
		Me._Label2_2_11.Name = "_Label2_2_11"
		Me._Label2_2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2_11.Size = New System.Drawing.Size(21, 20)
		Me._Label2_2_11.TabIndex = 258
		Me._Label2_2_11.Text = "+2"
		Me._Label2_2_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Tab2_Lbl2Array(11) = Me._Label2_2_11
		Me._Label2_2_10.BackColor = System.Drawing.Color.Transparent
		Me._Label2_2_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_2_10.Location = New System.Drawing.Point(212, 107)
		Me._Label2_2_10.Name = "_Label2_2_10"
		Me._Label2_2_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2_10.Size = New System.Drawing.Size(21, 20)
		Me._Label2_2_10.TabIndex = 273
		Me._Label2_2_10.Text = "-2"
		Me.Tab2_Lbl2Array(10) = Me._Label2_2_10
		Me._Label2_2_9.BackColor = System.Drawing.Color.Transparent
		Me._Label2_2_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_2_9.Location = New System.Drawing.Point(212, 87)
		Me._Label2_2_9.Name = "_Label2_2_9"
		Me._Label2_2_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2_9.Size = New System.Drawing.Size(21, 20)
		Me._Label2_2_9.TabIndex = 272
		Me._Label2_2_9.Text = "-1"
		Me.Tab2_Lbl2Array(9) = Me._Label2_2_9
		Me._Label2_2_8.BackColor = System.Drawing.Color.Transparent
		Me._Label2_2_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_2_8.Location = New System.Drawing.Point(212, 69)
		Me._Label2_2_8.Name = "_Label2_2_8"
		Me._Label2_2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2_8.Size = New System.Drawing.Size(21, 20)
		Me._Label2_2_8.TabIndex = 271
		Me._Label2_2_8.Text = " 0"
		Me.Tab2_Lbl2Array(8) = Me._Label2_2_8
		Me._Label2_2_7.BackColor = System.Drawing.Color.Transparent
		Me._Label2_2_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_2_7.Location = New System.Drawing.Point(212, 51)
		Me._Label2_2_7.Name = "_Label2_2_7"
		Me._Label2_2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2_7.Size = New System.Drawing.Size(21, 20)
		Me._Label2_2_7.TabIndex = 270
		Me._Label2_2_7.Text = "+1"
		Me.Tab2_Lbl2Array(7) = Me._Label2_2_7
		Me._Label2_2_6.BackColor = System.Drawing.Color.Transparent
		Me._Label2_2_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_2_6.Location = New System.Drawing.Point(212, 34)
		Me._Label2_2_6.Name = "_Label2_2_6"
		Me._Label2_2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2_6.Size = New System.Drawing.Size(21, 20)
		Me._Label2_2_6.TabIndex = 269
		Me._Label2_2_6.Text = "+2"
		Me.Tab2_Lbl2Array(6) = Me._Label2_2_6
		Me._Label2_2_5.BackColor = System.Drawing.Color.Transparent
		Me._Label2_2_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_2_5.Location = New System.Drawing.Point(176, 126)
		Me._Label2_2_5.Name = "_Label2_2_5"
		Me._Label2_2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2_5.Size = New System.Drawing.Size(43, 20)
		Me._Label2_2_5.TabIndex = 99
		Me._Label2_2_5.Text = "(Slow)"
		Me.Tab2_Lbl2Array(5) = Me._Label2_2_5
		Me._Label2_2_4.BackColor = System.Drawing.Color.Transparent
		Me._Label2_2_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_2_4.Location = New System.Drawing.Point(125, 126)
		Me._Label2_2_4.Name = "_Label2_2_4"
		Me._Label2_2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2_4.Size = New System.Drawing.Size(41, 20)
		Me._Label2_2_4.TabIndex = 100
		Me._Label2_2_4.Text = "Speed"
		Me.Tab2_Lbl2Array(4) = Me._Label2_2_4
		Me._Label2_2_3.BackColor = System.Drawing.Color.Transparent
		Me._Label2_2_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_2_3.Location = New System.Drawing.Point(76, 126)
		Me._Label2_2_3.Name = "_Label2_2_3"
		Me._Label2_2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2_3.Size = New System.Drawing.Size(43, 20)
		Me._Label2_2_3.TabIndex = 101
		Me._Label2_2_3.Text = "(Fast)"
		Me.Tab2_Lbl2Array(3) = Me._Label2_2_3
		Me._Label2_2_2.BackColor = System.Drawing.Color.Transparent
		Me._Label2_2_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_2_2.Location = New System.Drawing.Point(42, 106)
		Me._Label2_2_2.Name = "_Label2_2_2"
		Me._Label2_2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2_2.Size = New System.Drawing.Size(48, 20)
		Me._Label2_2_2.TabIndex = 102
		Me._Label2_2_2.Text = "(Low)"
		Me.Tab2_Lbl2Array(2) = Me._Label2_2_2
		Me._Label2_2_1.BackColor = System.Drawing.Color.Transparent
		Me._Label2_2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_2_1.Location = New System.Drawing.Point(5, 71)
		Me._Label2_2_1.Name = "_Label2_2_1"
		Me._Label2_2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2_1.Size = New System.Drawing.Size(94, 37)
		Me._Label2_2_1.TabIndex = 103
		Me._Label2_2_1.Text = "Temperature"
		Me.Tab2_Lbl2Array(1) = Me._Label2_2_1
		Me._Label2_2_0.BackColor = System.Drawing.Color.Transparent
		Me._Label2_2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_2_0.Location = New System.Drawing.Point(42, 34)
		Me._Label2_2_0.Name = "_Label2_2_0"
		Me._Label2_2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2_0.Size = New System.Drawing.Size(48, 18)
		Me._Label2_2_0.TabIndex = 104
		Me._Label2_2_0.Text = "(High)"
		Me.Tab2_Lbl2Array(0) = Me._Label2_2_0
		Me._Frame2_0.BackColor = System.Drawing.SystemColors.Control
		Me._Frame2_0.Controls.Add(Me.Check2_0)
		Me._Frame2_0.Controls.Add(Me._HScroll2_2)
		Me._Frame2_0.Controls.Add(Me._HScroll2_0)
		Me._Frame2_0.Controls.Add(Me._Label2_1_18)
		Me._Frame2_0.Controls.Add(Me._Frame2_1)
		Me._Frame2_0.Controls.Add(Me._Label2_1_17)
		Me._Frame2_0.Controls.Add(Me._Label2_1_16)
		Me._Frame2_0.Controls.Add(Me._Label2_1_15)
		Me._Frame2_0.Controls.Add(Me._Label2_1_14)
		Me._Frame2_0.Controls.Add(Me._Label2_1_13)
		Me._Frame2_0.Controls.Add(Me._Label2_1_12)
		Me._Frame2_0.Controls.Add(Me._Label2_1_11)
		Me._Frame2_0.Controls.Add(Me._Label2_1_10)
	End Sub
#End Region
End Class
