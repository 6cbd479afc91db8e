Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me._Frame2_0.Controls.Add(Me._Label2_1_9)
        Me._Frame2_0.Controls.Add(Me._Label2_1_8)
        Me._Frame2_0.Controls.Add(Me._Label2_1_7)
        Me._Frame2_0.Controls.Add(Me._Label2_1_6)
        Me._Frame2_0.Controls.Add(Me._Label2_1_5)
        Me._Frame2_0.Controls.Add(Me._Label2_1_4)
        Me._Frame2_0.Controls.Add(Me._Label2_1_3)
        Me._Frame2_0.Controls.Add(Me._Label2_1_2)
        Me._Frame2_0.Controls.Add(Me._Label2_1_1)
        Me._Frame2_0.Controls.Add(Me._Label2_1_0)
        Me._Frame2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame2_0.Location = New System.Drawing.Point(14, 15)
        Me._Frame2_0.Name = "_Frame2_0"
        Me._Frame2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame2_0.Size = New System.Drawing.Size(302, 201)
        Me._Frame2_0.TabIndex = 1
        Me._Frame2_0.TabStop = False
        Me._Frame2_0.Text = "Front Side"
        Me.Tab2_GrpArray(0) = _Frame2_0
        Me.Check2_0.AutoSize = True
        Me.Check2_0.Location = New System.Drawing.Point(228, 173)
        Me.Check2_0.Name = "Check2_0"
        Me.Check2_0.Size = New System.Drawing.Size(96, 25)
        Me.Check2_0.TabIndex = 390
        Me.Check2_0.Text = "Disable"
        Me.Check2_0.UseVisualStyleBackColor = True
        Me._HScroll2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._HScroll2_2.LargeChange = 1
        Me._HScroll2_2.Location = New System.Drawing.Point(66, 173)
        Me._HScroll2_2.Maximum = 5
        Me._HScroll2_2.Name = "_HScroll2_2"
        Me._HScroll2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._HScroll2_2.Size = New System.Drawing.Size(155, 15)
        Me._HScroll2_2.TabIndex = 3
        Me._HScroll2_2.TabStop = True
        Me._HScroll2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._HScroll2_0.LargeChange = 1
        Me._HScroll2_0.Location = New System.Drawing.Point(66, 149)
        Me._HScroll2_0.Maximum = 5
        Me._HScroll2_0.Name = "_HScroll2_0"
        Me._HScroll2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._HScroll2_0.Size = New System.Drawing.Size(155, 15)
        Me._HScroll2_0.TabIndex = 1
        Me._HScroll2_0.TabStop = True
        Me.Tab2_HScrollArray(0) = _HScroll2_0
        Me._Label2_1_18.BackColor = System.Drawing.Color.Transparent
        Me._Label2_1_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_1_18.Location = New System.Drawing.Point(5, 173)
        Me._Label2_1_18.Name = "_Label2_1_18"
        Me._Label2_1_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1_18.Size = New System.Drawing.Size(88, 16)
        Me._Label2_1_18.TabIndex = 2
        Me._Label2_1_18.Text = "OC Speed"
        Me._Frame2_1.BackColor = System.Drawing.SystemColors.Control
        Me._Frame2_1.Controls.Add(Me._Label2_3_0)
        Me._Frame2_1.Controls.Add(Me._Label2_3_1)
        Me._Frame2_1.Controls.Add(Me._Label2_3_2)
        Me._Frame2_1.Controls.Add(Me._Label2_3_3)
        Me._Frame2_1.Controls.Add(Me._Label2_3_4)
        Me._Frame2_1.Controls.Add(Me._Label2_3_5)
        Me._Frame2_1.Controls.Add(Me._Label2_3_6)
        Me._Frame2_1.Controls.Add(Me._Label2_3_7)
        Me._Frame2_1.Controls.Add(Me._Label2_3_8)
        Me._Frame2_1.Controls.Add(Me._Label2_3_9)
        Me._Frame2_1.Controls.Add(Me._Label2_3_10)
        Me._Frame2_1.Controls.Add(Me._Label2_3_11)
        Me._Frame2_1.Controls.Add(Me._Label2_3_12)
        Me._Frame2_1.Controls.Add(Me._Label2_3_13)
        Me._Frame2_1.Controls.Add(Me._Label2_3_14)
        Me._Frame2_1.Controls.Add(Me._Label2_3_15)
        Me._Frame2_1.Controls.Add(Me._Label2_3_16)
        Me._Frame2_1.Controls.Add(Me._Label2_3_17)
        Me._Frame2_1.Controls.Add(Me._Label2_3_18)
        Me._Frame2_1.Controls.Add(Me._Label2_3_19)
        Me._Frame2_1.Controls.Add(Me._Label2_3_20)
        Me._Frame2_1.Controls.Add(Me._Label2_3_21)
        Me._Frame2_1.Controls.Add(Me._Label2_3_22)
        Me._Frame2_1.Controls.Add(Me._Label2_3_23)
        Me._Frame2_1.Controls.Add(Me._Label2_3_24)
        Me._Frame2_1.Controls.Add(Me._Label2_3_25)
        Me._Frame2_1.Controls.Add(Me._Label2_3_26)
        Me._Frame2_1.Controls.Add(Me._Label2_3_27)
        Me._Frame2_1.Controls.Add(Me._Label2_3_28)
        Me._Frame2_1.Controls.Add(Me._Label2_3_29)
        Me._Frame2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame2_1.Location = New System.Drawing.Point(82, 28)
        Me._Frame2_1.Name = "_Frame2_1"
        Me._Frame2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame2_1.Size = New System.Drawing.Size(121, 95)
        Me._Frame2_1.TabIndex = 151
        Me._Frame2_1.TabStop = False
        Me.Tab2_GrpArray(1) = _Frame2_1
        Me._Label2_3_0.BackColor = System.Drawing.Color.Red
        Me._Label2_3_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label2_3_0.Location = New System.Drawing.Point(100, 75)
        Me._Label2_3_0.Name = "_Label2_3_0"
        Me._Label2_3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3_0.Size = New System.Drawing.Size(21, 18)
        Me._Label2_3_0.TabIndex = 181
        Me._Label2_3_0.Text = "*"
        Me._Label2_3_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_3_0.UseMnemonic = False
        Me.Tab2_Lbl3Array(0) = _Label2_3_0
        Me._Label2_3_1.BackColor = System.Drawing.Color.Red
        Me._Label2_3_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label2_3_1.Location = New System.Drawing.Point(80, 75)
        Me._Label2_3_1.Name = "_Label2_3_1"
        Me._Label2_3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3_1.Size = New System.Drawing.Size(21, 18)
        Me._Label2_3_1.TabIndex = 180
        Me._Label2_3_1.Text = "*"
        Me._Label2_3_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_3_1.UseMnemonic = False
        Me.Tab2_Lbl3Array(1) = _Label2_3_1
        Me._Label2_3_2.BackColor = System.Drawing.Color.Red
        Me._Label2_3_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_3_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label2_3_2.Location = New System.Drawing.Point(60, 75)
        Me._Label2_3_2.Name = "_Label2_3_2"
        Me._Label2_3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3_2.Size = New System.Drawing.Size(21, 18)
        Me._Label2_3_2.TabIndex = 179
        Me._Label2_3_2.Text = "*"
        Me._Label2_3_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_3_2.UseMnemonic = False
        Me.Tab2_Lbl3Array(2) = _Label2_3_2
        Me._Label2_3_3.BackColor = System.Drawing.Color.Red
        Me._Label2_3_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_3_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label2_3_3.Location = New System.Drawing.Point(40, 75)
        Me._Label2_3_3.Name = "_Label2_3_3"
        Me._Label2_3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3_3.Size = New System.Drawing.Size(21, 18)
        Me._Label2_3_3.TabIndex = 178
        Me._Label2_3_3.Text = "*"
        Me._Label2_3_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_3_3.UseMnemonic = False
        Me.Tab2_Lbl3Array(3) = _Label2_3_3
        Me._Label2_3_4.BackColor = System.Drawing.Color.Red
        Me._Label2_3_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_3_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label2_3_4.Location = New System.Drawing.Point(20, 75)
        Me._Label2_3_4.Name = "_Label2_3_4"
        Me._Label2_3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3_4.Size = New System.Drawing.Size(21, 18)
        Me._Label2_3_4.TabIndex = 177
        Me._Label2_3_4.Text = "*"
        Me._Label2_3_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_3_4.UseMnemonic = False
        Me.Tab2_Lbl3Array(4) = _Label2_3_4
        Me._Label2_3_5.BackColor = System.Drawing.Color.Red
        Me._Label2_3_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_3_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label2_3_5.Location = New System.Drawing.Point(0, 75)
        Me._Label2_3_5.Name = "_Label2_3_5"
        Me._Label2_3_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3_5.Size = New System.Drawing.Size(21, 18)
        Me._Label2_3_5.TabIndex = 176
        Me._Label2_3_5.Text = "*"
        Me._Label2_3_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_3_5.UseMnemonic = False
        Me.Tab2_Lbl3Array(5) = _Label2_3_5
        Me._Label2_3_6.BackColor = System.Drawing.Color.Red
        Me._Label2_3_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_3_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label2_3_6.Location = New System.Drawing.Point(100, 58)
        Me._Label2_3_6.Name = "_Label2_3_6"
        Me._Label2_3_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3_6.Size = New System.Drawing.Size(21, 18)
        Me._Label2_3_6.TabIndex = 175
        Me._Label2_3_6.Text = "*"
        Me._Label2_3_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_3_6.UseMnemonic = False
        Me.Tab2_Lbl3Array(6) = _Label2_3_6
        Me._Label2_3_7.BackColor = System.Drawing.Color.Red
        Me._Label2_3_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_3_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label2_3_7.Location = New System.Drawing.Point(80, 58)
        Me._Label2_3_7.Name = "_Label2_3_7"
        Me._Label2_3_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3_7.Size = New System.Drawing.Size(21, 18)
        Me._Label2_3_7.TabIndex = 174
        Me._Label2_3_7.Text = "*"
        Me._Label2_3_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_3_7.UseMnemonic = False
        Me.Tab2_Lbl3Array(7) = _Label2_3_7
        Me._Label2_3_8.BackColor = System.Drawing.Color.Red
        Me._Label2_3_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_3_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label2_3_8.Location = New System.Drawing.Point(60, 58)
        Me._Label2_3_8.Name = "_Label2_3_8"
        Me._Label2_3_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3_8.Size = New System.Drawing.Size(21, 18)
        Me._Label2_3_8.TabIndex = 173
        Me._Label2_3_8.Text = "*"
        Me._Label2_3_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_3_8.UseMnemonic = False
        Me.Tab2_Lbl3Array(8) = _Label2_3_8
        Me._Label2_3_9.BackColor = System.Drawing.Color.Red
        Me._Label2_3_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_3_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label2_3_9.Location = New System.Drawing.Point(40, 58)
        Me._Label2_3_9.Name = "_Label2_3_9"
        Me._Label2_3_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3_9.Size = New System.Drawing.Size(21, 18)
        Me._Label2_3_9.TabIndex = 172
        Me._Label2_3_9.Text = "*"
        Me._Label2_3_9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_3_9.UseMnemonic = False
        Me.Tab2_Lbl3Array(9) = _Label2_3_9
        Me._Label2_3_10.BackColor = System.Drawing.Color.Red
        Me._Label2_3_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_3_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label2_3_10.Location = New System.Drawing.Point(20, 58)
        Me._Label2_3_10.Name = "_Label2_3_10"
        Me._Label2_3_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3_10.Size = New System.Drawing.Size(21, 18)
        Me._Label2_3_10.TabIndex = 171
        Me._Label2_3_10.Text = "*"
        Me._Label2_3_10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_3_10.UseMnemonic = False
        Me.Tab2_Lbl3Array(10) = _Label2_3_10
        Me._Label2_3_11.BackColor = System.Drawing.Color.Red
        Me._Label2_3_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_3_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label2_3_11.Location = New System.Drawing.Point(0, 58)
        Me._Label2_3_11.Name = "_Label2_3_11"
        Me._Label2_3_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3_11.Size = New System.Drawing.Size(21, 18)
        Me._Label2_3_11.TabIndex = 170
        Me._Label2_3_11.Text = "*"
        Me._Label2_3_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_3_11.UseMnemonic = False
        Me.Tab2_Lbl3Array(11) = _Label2_3_11
        Me._Label2_3_12.BackColor = System.Drawing.Color.Red
        Me._Label2_3_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_3_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label2_3_12.Location = New System.Drawing.Point(100, 41)
        Me._Label2_3_12.Name = "_Label2_3_12"
        Me._Label2_3_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3_12.Size = New System.Drawing.Size(21, 18)
        Me._Label2_3_12.TabIndex = 169
        Me._Label2_3_12.Text = "*"
        Me._Label2_3_12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_3_12.UseMnemonic = False
        Me.Tab2_Lbl3Array(12) = _Label2_3_12
        Me._Label2_3_13.BackColor = System.Drawing.Color.Red
        Me._Label2_3_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_3_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label2_3_13.Location = New System.Drawing.Point(80, 41)
        Me._Label2_3_13.Name = "_Label2_3_13"
        Me._Label2_3_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3_13.Size = New System.Drawing.Size(21, 18)
        Me._Label2_3_13.TabIndex = 168
        Me._Label2_3_13.Text = "*"
        Me._Label2_3_13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_3_13.UseMnemonic = False
        Me.Tab2_Lbl3Array(13) = _Label2_3_13
        Me._Label2_3_14.BackColor = System.Drawing.Color.Red
        Me._Label2_3_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_3_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label2_3_14.Location = New System.Drawing.Point(60, 41)
        Me._Label2_3_14.Name = "_Label2_3_14"
        Me._Label2_3_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3_14.Size = New System.Drawing.Size(21, 18)
        Me._Label2_3_14.TabIndex = 167
        Me._Label2_3_14.Text = "*"
        Me._Label2_3_14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_3_14.UseMnemonic = False
        Me.Tab2_Lbl3Array(14) = _Label2_3_14
        Me._Label2_3_15.BackColor = System.Drawing.Color.Red
        Me._Label2_3_15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_3_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label2_3_15.Location = New System.Drawing.Point(40, 41)
        Me._Label2_3_15.Name = "_Label2_3_15"
        Me._Label2_3_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3_15.Size = New System.Drawing.Size(21, 18)
        Me._Label2_3_15.TabIndex = 166
        Me._Label2_3_15.Text = "*"
        Me._Label2_3_15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_3_15.UseMnemonic = False
        Me.Tab2_Lbl3Array(15) = _Label2_3_15
        Me._Label2_3_16.BackColor = System.Drawing.Color.Red
        Me._Label2_3_16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_3_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3_16.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label2_3_16.Location = New System.Drawing.Point(20, 41)
        Me._Label2_3_16.Name = "_Label2_3_16"
        Me._Label2_3_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3_16.Size = New System.Drawing.Size(21, 18)
        Me._Label2_3_16.TabIndex = 165
        Me._Label2_3_16.Text = "*"
        Me._Label2_3_16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_3_16.UseMnemonic = False
        Me.Tab2_Lbl3Array(16) = _Label2_3_16
        Me._Label2_3_17.BackColor = System.Drawing.Color.Red
        Me._Label2_3_17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_3_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3_17.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label2_3_17.Location = New System.Drawing.Point(0, 41)
        Me._Label2_3_17.Name = "_Label2_3_17"
        Me._Label2_3_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3_17.Size = New System.Drawing.Size(21, 18)
        Me._Label2_3_17.TabIndex = 164
        Me._Label2_3_17.Text = "*"
        Me._Label2_3_17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_3_17.UseMnemonic = False
        Me.Tab2_Lbl3Array(17) = _Label2_3_17
        Me._Label2_3_18.BackColor = System.Drawing.Color.Red
        Me._Label2_3_18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_3_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3_18.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label2_3_18.Location = New System.Drawing.Point(100, 24)
        Me._Label2_3_18.Name = "_Label2_3_18"
        Me._Label2_3_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3_18.Size = New System.Drawing.Size(21, 18)
        Me._Label2_3_18.TabIndex = 163
        Me._Label2_3_18.Text = "*"
        Me._Label2_3_18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_3_18.UseMnemonic = False
        Me.Tab2_Lbl3Array(18) = _Label2_3_18
        Me._Label2_3_19.BackColor = System.Drawing.Color.Red
        Me._Label2_3_19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_3_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3_19.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label2_3_19.Location = New System.Drawing.Point(80, 24)
        Me._Label2_3_19.Name = "_Label2_3_19"
        Me._Label2_3_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3_19.Size = New System.Drawing.Size(21, 18)
        Me._Label2_3_19.TabIndex = 162
        Me._Label2_3_19.Text = "*"
        Me._Label2_3_19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_3_19.UseMnemonic = False
        Me.Tab2_Lbl3Array(19) = _Label2_3_19
        Me._Label2_3_20.BackColor = System.Drawing.Color.Red
        Me._Label2_3_20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_3_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3_20.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label2_3_20.Location = New System.Drawing.Point(60, 24)
        Me._Label2_3_20.Name = "_Label2_3_20"
        Me._Label2_3_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3_20.Size = New System.Drawing.Size(21, 18)
        Me._Label2_3_20.TabIndex = 161
        Me._Label2_3_20.Text = "*"
        Me._Label2_3_20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_3_20.UseMnemonic = False
        Me.Tab2_Lbl3Array(20) = _Label2_3_20
        Me._Label2_3_21.BackColor = System.Drawing.Color.Red
        Me._Label2_3_21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_3_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3_21.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label2_3_21.Location = New System.Drawing.Point(40, 24)
        Me._Label2_3_21.Name = "_Label2_3_21"
        Me._Label2_3_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3_21.Size = New System.Drawing.Size(21, 18)
        Me._Label2_3_21.TabIndex = 160
        Me._Label2_3_21.Text = "*"
        Me._Label2_3_21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_3_21.UseMnemonic = False
        Me.Tab2_Lbl3Array(21) = _Label2_3_21
        Me._Label2_3_22.BackColor = System.Drawing.Color.Red
        Me._Label2_3_22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_3_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3_22.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label2_3_22.Location = New System.Drawing.Point(20, 24)
        Me._Label2_3_22.Name = "_Label2_3_22"
        Me._Label2_3_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3_22.Size = New System.Drawing.Size(21, 18)
        Me._Label2_3_22.TabIndex = 159
        Me._Label2_3_22.Text = "*"
        Me._Label2_3_22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_3_22.UseMnemonic = False
        Me.Tab2_Lbl3Array(22) = _Label2_3_22
        Me._Label2_3_23.BackColor = System.Drawing.Color.Red
        Me._Label2_3_23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_3_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3_23.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label2_3_23.Location = New System.Drawing.Point(0, 24)
        Me._Label2_3_23.Name = "_Label2_3_23"
        Me._Label2_3_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3_23.Size = New System.Drawing.Size(21, 18)
        Me._Label2_3_23.TabIndex = 158
        Me._Label2_3_23.Text = "*"
        Me._Label2_3_23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_3_23.UseMnemonic = False
        Me.Tab2_Lbl3Array(23) = _Label2_3_23
        Me._Label2_3_24.BackColor = System.Drawing.Color.Red
        Me._Label2_3_24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_3_24.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3_24.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label2_3_24.Location = New System.Drawing.Point(100, 7)
        Me._Label2_3_24.Name = "_Label2_3_24"
        Me._Label2_3_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3_24.Size = New System.Drawing.Size(21, 18)
        Me._Label2_3_24.TabIndex = 157
        Me._Label2_3_24.Text = "*"
        Me._Label2_3_24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_3_24.UseMnemonic = False
        Me.Tab2_Lbl3Array(24) = _Label2_3_24
        Me._Label2_3_25.BackColor = System.Drawing.Color.Red
        Me._Label2_3_25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_3_25.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3_25.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label2_3_25.Location = New System.Drawing.Point(80, 7)
        Me._Label2_3_25.Name = "_Label2_3_25"
        Me._Label2_3_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3_25.Size = New System.Drawing.Size(21, 18)
        Me._Label2_3_25.TabIndex = 156
        Me._Label2_3_25.Text = "*"
        Me._Label2_3_25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_3_25.UseMnemonic = False
        Me.Tab2_Lbl3Array(25) = _Label2_3_25
        Me._Label2_3_26.BackColor = System.Drawing.Color.Red
        Me._Label2_3_26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_3_26.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3_26.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label2_3_26.Location = New System.Drawing.Point(60, 7)
        Me._Label2_3_26.Name = "_Label2_3_26"
        Me._Label2_3_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3_26.Size = New System.Drawing.Size(21, 18)
        Me._Label2_3_26.TabIndex = 155
        Me._Label2_3_26.Text = "*"
        Me._Label2_3_26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_3_26.UseMnemonic = False
        Me.Tab2_Lbl3Array(26) = _Label2_3_26
        Me._Label2_3_27.BackColor = System.Drawing.Color.Red
        Me._Label2_3_27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_3_27.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3_27.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label2_3_27.Location = New System.Drawing.Point(40, 7)
        Me._Label2_3_27.Name = "_Label2_3_27"
        Me._Label2_3_27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3_27.Size = New System.Drawing.Size(21, 18)
        Me._Label2_3_27.TabIndex = 154
        Me._Label2_3_27.Text = "*"
        Me._Label2_3_27.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_3_27.UseMnemonic = False
        Me.Tab2_Lbl3Array(27) = _Label2_3_27
        Me._Label2_3_28.BackColor = System.Drawing.Color.Red
        Me._Label2_3_28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_3_28.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3_28.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label2_3_28.Location = New System.Drawing.Point(20, 7)
        Me._Label2_3_28.Name = "_Label2_3_28"
        Me._Label2_3_28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3_28.Size = New System.Drawing.Size(21, 18)
        Me._Label2_3_28.TabIndex = 153
        Me._Label2_3_28.Text = "*"
        Me._Label2_3_28.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_3_28.UseMnemonic = False
        Me.Tab2_Lbl3Array(28) = _Label2_3_28
        Me._Label2_3_29.BackColor = System.Drawing.Color.Red
        Me._Label2_3_29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_3_29.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3_29.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label2_3_29.Location = New System.Drawing.Point(0, 7)
        Me._Label2_3_29.Name = "_Label2_3_29"
        Me._Label2_3_29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3_29.Size = New System.Drawing.Size(21, 18)
        Me._Label2_3_29.TabIndex = 152
        Me._Label2_3_29.Text = "*"
        Me._Label2_3_29.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_3_29.UseMnemonic = False
        Me.Tab2_Lbl3Array(29) = _Label2_3_29
        Me._Label2_1_17.BackColor = System.Drawing.Color.Transparent
        Me._Label2_1_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_1_17.Location = New System.Drawing.Point(5, 149)
        Me._Label2_1_17.Name = "_Label2_1_17"
        Me._Label2_1_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1_17.Size = New System.Drawing.Size(88, 16)
        Me._Label2_1_17.TabIndex = 0
        Me._Label2_1_17.Text = "UV Speed"
        Me.Tab2_Lbl1Array(17) = _Label2_1_17
        Me._Label2_1_16.BackColor = System.Drawing.Color.Transparent
        Me._Label2_1_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_1_16.Location = New System.Drawing.Point(184, 14)
        Me._Label2_1_16.Name = "_Label2_1_16"
        Me._Label2_1_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1_16.Size = New System.Drawing.Size(21, 20)
        Me._Label2_1_16.TabIndex = 268
        Me._Label2_1_16.Text = "-3"
        Me._Label2_1_16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Tab2_Lbl1Array(16) = _Label2_1_16
        Me._Label2_1_15.BackColor = System.Drawing.Color.Transparent
        Me._Label2_1_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_1_15.Location = New System.Drawing.Point(164, 14)
        Me._Label2_1_15.Name = "_Label2_1_15"
        Me._Label2_1_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1_15.Size = New System.Drawing.Size(21, 20)
        Me._Label2_1_15.TabIndex = 256
        Me._Label2_1_15.Text = "-2"
        Me._Label2_1_15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Tab2_Lbl1Array(15) = _Label2_1_15
        Me._Label2_1_14.BackColor = System.Drawing.Color.Transparent
        Me._Label2_1_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_1_14.Location = New System.Drawing.Point(144, 14)
        Me._Label2_1_14.Name = "_Label2_1_14"
        Me._Label2_1_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1_14.Size = New System.Drawing.Size(21, 20)
        Me._Label2_1_14.TabIndex = 255
        Me._Label2_1_14.Text = "-1"
        Me._Label2_1_14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Tab2_Lbl1Array(14) = _Label2_1_14
        Me._Label2_1_13.BackColor = System.Drawing.Color.Transparent
        Me._Label2_1_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_1_13.Location = New System.Drawing.Point(124, 14)
        Me._Label2_1_13.Name = "_Label2_1_13"
        Me._Label2_1_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1_13.Size = New System.Drawing.Size(21, 20)
        Me._Label2_1_13.TabIndex = 254
        Me._Label2_1_13.Text = "0"
        Me._Label2_1_13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Tab2_Lbl1Array(13) = _Label2_1_13
        Me._Label2_1_12.BackColor = System.Drawing.Color.Transparent
        Me._Label2_1_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_1_12.Location = New System.Drawing.Point(104, 14)
        Me._Label2_1_12.Name = "_Label2_1_12"
        Me._Label2_1_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1_12.Size = New System.Drawing.Size(21, 20)
        Me._Label2_1_12.TabIndex = 253
        Me._Label2_1_12.Text = "+1"
        Me._Label2_1_12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Tab2_Lbl1Array(12) = _Label2_1_12
        Me._Label2_1_11.BackColor = System.Drawing.Color.Transparent
        Me._Label2_1_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_1_11.Location = New System.Drawing.Point(85, 14)
        Me._Label2_1_11.Name = "_Label2_1_11"
        Me._Label2_1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1_11.Size = New System.Drawing.Size(21, 20)
        Me._Label2_1_11.TabIndex = 252
        Me._Label2_1_11.Text = "+2"
        Me._Label2_1_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Tab2_Lbl1Array(11) = _Label2_1_11
        Me._Label2_1_10.BackColor = System.Drawing.Color.Transparent
        Me._Label2_1_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_1_10.Location = New System.Drawing.Point(212, 107)
        Me._Label2_1_10.Name = "_Label2_1_10"
        Me._Label2_1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1_10.Size = New System.Drawing.Size(21, 20)
        Me._Label2_1_10.TabIndex = 257
        Me._Label2_1_10.Text = "-2"
        Me.Tab2_Lbl1Array(10) = _Label2_1_10
        Me._Label2_1_9.BackColor = System.Drawing.Color.Transparent
        Me._Label2_1_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_1_9.Location = New System.Drawing.Point(212, 87)
        Me._Label2_1_9.Name = "_Label2_1_9"
        Me._Label2_1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1_9.Size = New System.Drawing.Size(21, 20)
        Me._Label2_1_9.TabIndex = 267
        Me._Label2_1_9.Text = "-1"
        Me.Tab2_Lbl1Array(9) = _Label2_1_9
        Me._Label2_1_8.BackColor = System.Drawing.Color.Transparent
        Me._Label2_1_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_1_8.Location = New System.Drawing.Point(212, 69)
        Me._Label2_1_8.Name = "_Label2_1_8"
        Me._Label2_1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1_8.Size = New System.Drawing.Size(21, 20)
        Me._Label2_1_8.TabIndex = 266
        Me._Label2_1_8.Text = " 0"
        Me.Tab2_Lbl1Array(8) = _Label2_1_8
        Me._Label2_1_7.BackColor = System.Drawing.Color.Transparent
        Me._Label2_1_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_1_7.Location = New System.Drawing.Point(212, 51)
        Me._Label2_1_7.Name = "_Label2_1_7"
        Me._Label2_1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1_7.Size = New System.Drawing.Size(21, 20)
        Me._Label2_1_7.TabIndex = 265
        Me._Label2_1_7.Text = "+1"
        Me.Tab2_Lbl1Array(7) = _Label2_1_7
        Me._Label2_1_6.BackColor = System.Drawing.Color.Transparent
        Me._Label2_1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_1_6.Location = New System.Drawing.Point(212, 34)
        Me._Label2_1_6.Name = "_Label2_1_6"
        Me._Label2_1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1_6.Size = New System.Drawing.Size(21, 20)
        Me._Label2_1_6.TabIndex = 264
        Me._Label2_1_6.Text = "+2"
        Me.Tab2_Lbl1Array(6) = _Label2_1_6
        Me._Label2_1_5.BackColor = System.Drawing.Color.Transparent
        Me._Label2_1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_1_5.Location = New System.Drawing.Point(176, 126)
        Me._Label2_1_5.Name = "_Label2_1_5"
        Me._Label2_1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1_5.Size = New System.Drawing.Size(43, 20)
        Me._Label2_1_5.TabIndex = 97
        Me._Label2_1_5.Text = "(Slow)"
        Me.Tab2_Lbl1Array(5) = _Label2_1_5
        Me._Label2_1_4.BackColor = System.Drawing.Color.Transparent
        Me._Label2_1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_1_4.Location = New System.Drawing.Point(125, 126)
        Me._Label2_1_4.Name = "_Label2_1_4"
        Me._Label2_1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1_4.Size = New System.Drawing.Size(41, 20)
        Me._Label2_1_4.TabIndex = 96
        Me._Label2_1_4.Text = "Speed"
        Me.Tab2_Lbl1Array(4) = _Label2_1_4
        Me._Label2_1_3.BackColor = System.Drawing.Color.Transparent
        Me._Label2_1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_1_3.Location = New System.Drawing.Point(76, 126)
        Me._Label2_1_3.Name = "_Label2_1_3"
        Me._Label2_1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1_3.Size = New System.Drawing.Size(43, 20)
        Me._Label2_1_3.TabIndex = 95
        Me._Label2_1_3.Text = "(Fast)"
        Me.Tab2_Lbl1Array(3) = _Label2_1_3
        Me._Label2_1_2.BackColor = System.Drawing.Color.Transparent
        Me._Label2_1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_1_2.Location = New System.Drawing.Point(42, 106)
        Me._Label2_1_2.Name = "_Label2_1_2"
        Me._Label2_1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1_2.Size = New System.Drawing.Size(48, 20)
        Me._Label2_1_2.TabIndex = 94
        Me._Label2_1_2.Text = "(Low)"
        Me.Tab2_Lbl1Array(2) = _Label2_1_2
        Me._Label2_1_1.BackColor = System.Drawing.Color.Transparent
        Me._Label2_1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_1_1.Location = New System.Drawing.Point(5, 71)
        Me._Label2_1_1.Name = "_Label2_1_1"
        Me._Label2_1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1_1.Size = New System.Drawing.Size(94, 37)
        Me._Label2_1_1.TabIndex = 93
        Me._Label2_1_1.Text = "Temperature"
        Me.Tab2_Lbl1Array(1) = _Label2_1_1
        Me._Label2_1_0.BackColor = System.Drawing.Color.Transparent
        Me._Label2_1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_1_0.Location = New System.Drawing.Point(42, 34)
        Me._Label2_1_0.Name = "_Label2_1_0"
        Me._Label2_1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1_0.Size = New System.Drawing.Size(48, 18)
        Me._Label2_1_0.TabIndex = 92
        Me._Label2_1_0.Text = "(High)"
        Me.Tab2_Lbl1Array(0) = _Label2_1_0
        Me._Frame2_5.BackColor = System.Drawing.SystemColors.Control
        Me._Frame2_5.Controls.Add(Me._Label2_5_0)
        Me._Frame2_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame2_5.Location = New System.Drawing.Point(369, 237)
        Me._Frame2_5.Name = "_Frame2_5"
        Me._Frame2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame2_5.Size = New System.Drawing.Size(160, 49)
        Me._Frame2_5.TabIndex = 3
        Me._Frame2_5.TabStop = False
        Me._Frame2_5.Text = "Card Type"
        Me.Tab2_GrpArray(5) = _Frame2_5
        Me._Label2_5_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Label2_5_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label2_5_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_5_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label2_5_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_5_0.Location = New System.Drawing.Point(8, 21)
        Me._Label2_5_0.Name = "_Label2_5_0"
        Me._Label2_5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_5_0.Size = New System.Drawing.Size(143, 18)
        Me._Label2_5_0.TabIndex = 0
        Me._Label2_5_0.Text = "PVC"
        Me._Label2_5_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Tab2_Lbl5Array(0) = _Label2_5_0
        Me._Frame2_4.BackColor = System.Drawing.SystemColors.Control
        Me._Frame2_4.Controls.Add(Me._Cmd2_0)
        Me._Frame2_4.Controls.Add(Me._Cmd2_1)
        Me._Frame2_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Frame2_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame2_4.Location = New System.Drawing.Point(369, 456)
        Me._Frame2_4.Name = "_Frame2_4"
        Me._Frame2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame2_4.Size = New System.Drawing.Size(160, 54)
        Me._Frame2_4.TabIndex = 0
        Me._Frame2_4.TabStop = False
        Me.Tab2_GrpArray(4) = _Frame2_4
        Me._Cmd2_0.BackColor = System.Drawing.SystemColors.Control
        Me._Cmd2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Cmd2_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Cmd2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Cmd2_0.Location = New System.Drawing.Point(8, 18)
        Me._Cmd2_0.Name = "_Cmd2_0"
        Me._Cmd2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Cmd2_0.Size = New System.Drawing.Size(65, 25)
        Me._Cmd2_0.TabIndex = 0
        Me._Cmd2_0.Text = "Update"
        Me._Cmd2_0.UseVisualStyleBackColor = False
        Me._Cmd2_1.BackColor = System.Drawing.SystemColors.Control
        Me._Cmd2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Cmd2_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Cmd2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Cmd2_1.Location = New System.Drawing.Point(87, 18)
        Me._Cmd2_1.Name = "_Cmd2_1"
        Me._Cmd2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Cmd2_1.Size = New System.Drawing.Size(65, 25)
        Me._Cmd2_1.TabIndex = 1
        Me._Cmd2_1.Text = "Refresh"
        Me._Cmd2_1.UseVisualStyleBackColor = False
        Me._SSTab1_TabPage3.Controls.Add(Me._Frame3_4)
        Me._SSTab1_TabPage3.Controls.Add(Me._Frame3_0)
        Me._SSTab1_TabPage3.Controls.Add(Me._Frame3_3)
        Me._SSTab1_TabPage3.Controls.Add(Me._Frame3_2)
        Me._SSTab1_TabPage3.Location = New System.Drawing.Point(4, 40)
        Me._SSTab1_TabPage3.Name = "_SSTab1_TabPage3"
        Me._SSTab1_TabPage3.Size = New System.Drawing.Size(543, 518)
        Me._SSTab1_TabPage3.TabIndex = 3
        Me._SSTab1_TabPage3.Text = "Bend Remedy"
        Me._Frame3_4.BackColor = System.Drawing.SystemColors.Control
        Me._Frame3_4.BorderColor = System.Drawing.Color.Transparent
        Me._Frame3_4.Controls.Add(Me._Label3_3_1)
        Me._Frame3_4.Controls.Add(Me._Label3_3_0)
        Me._Frame3_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame3_4.Location = New System.Drawing.Point(105, 200)
        Me._Frame3_4.Name = "_Frame3_4"
        Me._Frame3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame3_4.Size = New System.Drawing.Size(256, 124)
        Me._Frame3_4.TabIndex = 390
        Me._Frame3_4.TabStop = False
        Me._Label3_3_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_3_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_3_1.Location = New System.Drawing.Point(8, 28)
        Me._Label3_3_1.Name = "_Label3_3_1"
        Me._Label3_3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_3_1.Size = New System.Drawing.Size(226, 92)
        Me._Label3_3_1.TabIndex = 360
        Me._Label3_3_1.Text = resources.GetString("_Label3_3_1.Text")
        Me._Label3_3_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_3_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_3_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_3_0.Location = New System.Drawing.Point(8, 9)
        Me._Label3_3_0.Name = "_Label3_3_0"
        Me._Label3_3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_3_0.Size = New System.Drawing.Size(80, 23)
        Me._Label3_3_0.TabIndex = 239
        Me._Label3_3_0.Text = "Note:"
        Me._Frame3_0.BackColor = System.Drawing.SystemColors.Control
        Me._Frame3_0.Controls.Add(Me.Opt3_1)
        Me._Frame3_0.Controls.Add(Me._Frame3_1)
        Me._Frame3_0.Controls.Add(Me._Label3_0_16)
        Me._Frame3_0.Controls.Add(Me._Label3_0_15)
        Me._Frame3_0.Controls.Add(Me._Label3_0_14)
        Me._Frame3_0.Controls.Add(Me._Label3_0_13)
        Me._Frame3_0.Controls.Add(Me._Label3_0_12)
        Me._Frame3_0.Controls.Add(Me._Label3_0_11)
        Me._Frame3_0.Controls.Add(Me._Label3_0_10)
        Me._Frame3_0.Controls.Add(Me._Label3_0_9)
        Me._Frame3_0.Controls.Add(Me._Label3_0_8)
        Me._Frame3_0.Controls.Add(Me._Label3_0_7)
        Me._Frame3_0.Controls.Add(Me._Label3_0_6)
        Me._Frame3_0.Controls.Add(Me._Label3_0_5)
        Me._Frame3_0.Controls.Add(Me._Label3_0_4)
        Me._Frame3_0.Controls.Add(Me._Label3_0_3)
        Me._Frame3_0.Controls.Add(Me._Label3_0_2)
        Me._Frame3_0.Controls.Add(Me._Label3_0_1)
        Me._Frame3_0.Controls.Add(Me._Label3_0_0)
        Me._Frame3_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame3_0.Location = New System.Drawing.Point(105, 15)
        Me._Frame3_0.Name = "_Frame3_0"
        Me._Frame3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame3_0.Size = New System.Drawing.Size(320, 182)
        Me._Frame3_0.TabIndex = 1
        Me._Frame3_0.TabStop = False
        Me._Frame3_0.Text = "Bend Remedy Setting"
        Me.Tab3_GrpArray(0) = _Frame3_0
        Me.Opt3_1.BackColor = System.Drawing.SystemColors.Control
        Me.Opt3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Opt3_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opt3_1.Location = New System.Drawing.Point(227, 18)
        Me.Opt3_1.Name = "Opt3_1"
        Me.Opt3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Opt3_1.Size = New System.Drawing.Size(80, 18)
        Me.Opt3_1.TabIndex = 0
        Me.Opt3_1.TabStop = True
        Me.Opt3_1.Text = "Disable"
        Me.Opt3_1.UseVisualStyleBackColor = False
        Me._Frame3_1.BackColor = System.Drawing.SystemColors.Control
        Me._Frame3_1.Controls.Add(Me._Label3_1_0)
        Me._Frame3_1.Controls.Add(Me._Label3_1_1)
        Me._Frame3_1.Controls.Add(Me._Label3_1_2)
        Me._Frame3_1.Controls.Add(Me._Label3_1_3)
        Me._Frame3_1.Controls.Add(Me._Label3_1_4)
        Me._Frame3_1.Controls.Add(Me._Label3_1_5)
        Me._Frame3_1.Controls.Add(Me._Label3_1_6)
        Me._Frame3_1.Controls.Add(Me._Label3_1_7)
        Me._Frame3_1.Controls.Add(Me._Label3_1_8)
        Me._Frame3_1.Controls.Add(Me._Label3_1_9)
        Me._Frame3_1.Controls.Add(Me._Label3_1_10)
        Me._Frame3_1.Controls.Add(Me._Label3_1_11)
        Me._Frame3_1.Controls.Add(Me._Label3_1_12)
        Me._Frame3_1.Controls.Add(Me._Label3_1_13)
        Me._Frame3_1.Controls.Add(Me._Label3_1_14)
        Me._Frame3_1.Controls.Add(Me._Label3_1_15)
        Me._Frame3_1.Controls.Add(Me._Label3_1_16)
        Me._Frame3_1.Controls.Add(Me._Label3_1_17)
        Me._Frame3_1.Controls.Add(Me._Label3_1_18)
        Me._Frame3_1.Controls.Add(Me._Label3_1_19)
        Me._Frame3_1.Controls.Add(Me._Label3_1_20)
        Me._Frame3_1.Controls.Add(Me._Label3_1_21)
        Me._Frame3_1.Controls.Add(Me._Label3_1_22)
        Me._Frame3_1.Controls.Add(Me._Label3_1_23)
        Me._Frame3_1.Controls.Add(Me._Label3_1_24)
        Me._Frame3_1.Controls.Add(Me._Label3_1_25)
        Me._Frame3_1.Controls.Add(Me._Label3_1_26)
        Me._Frame3_1.Controls.Add(Me._Label3_1_27)
        Me._Frame3_1.Controls.Add(Me._Label3_1_28)
        Me._Frame3_1.Controls.Add(Me._Label3_1_29)
        Me._Frame3_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame3_1.Location = New System.Drawing.Point(94, 37)
        Me._Frame3_1.Name = "_Frame3_1"
        Me._Frame3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame3_1.Size = New System.Drawing.Size(101, 110)
        Me._Frame3_1.TabIndex = 109
        Me._Frame3_1.TabStop = False
        Me.Tab3_GrpArray(1) = _Frame3_1
        Me._Label3_1_0.BackColor = System.Drawing.Color.Red
        Me._Label3_1_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label3_1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_1_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label3_1_0.Location = New System.Drawing.Point(80, 92)
        Me._Label3_1_0.Name = "_Label3_1_0"
        Me._Label3_1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_1_0.Size = New System.Drawing.Size(21, 18)
        Me._Label3_1_0.TabIndex = 125
        Me._Label3_1_0.Text = "*"
        Me._Label3_1_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label3_1_0.UseMnemonic = False
        Me.Tab3_Lbl1Array(0) = _Label3_1_0
        Me._Label3_1_1.BackColor = System.Drawing.Color.Red
        Me._Label3_1_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label3_1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_1_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label3_1_1.Location = New System.Drawing.Point(60, 92)
        Me._Label3_1_1.Name = "_Label3_1_1"
        Me._Label3_1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_1_1.Size = New System.Drawing.Size(21, 18)
        Me._Label3_1_1.TabIndex = 124
        Me._Label3_1_1.Text = "*"
        Me._Label3_1_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label3_1_1.UseMnemonic = False
        Me.Tab3_Lbl1Array(1) = _Label3_1_1
        Me._Label3_1_2.BackColor = System.Drawing.Color.Red
        Me._Label3_1_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label3_1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_1_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label3_1_2.Location = New System.Drawing.Point(40, 92)
        Me._Label3_1_2.Name = "_Label3_1_2"
        Me._Label3_1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_1_2.Size = New System.Drawing.Size(21, 18)
        Me._Label3_1_2.TabIndex = 123
        Me._Label3_1_2.Text = "*"
        Me._Label3_1_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label3_1_2.UseMnemonic = False
        Me.Tab3_Lbl1Array(2) = _Label3_1_2
        Me._Label3_1_3.BackColor = System.Drawing.Color.Red
        Me._Label3_1_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label3_1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_1_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label3_1_3.Location = New System.Drawing.Point(20, 92)
        Me._Label3_1_3.Name = "_Label3_1_3"
        Me._Label3_1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_1_3.Size = New System.Drawing.Size(21, 18)
        Me._Label3_1_3.TabIndex = 122
        Me._Label3_1_3.Text = "*"
        Me._Label3_1_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label3_1_3.UseMnemonic = False
        Me.Tab3_Lbl1Array(3) = _Label3_1_3
        Me._Label3_1_4.BackColor = System.Drawing.Color.Red
        Me._Label3_1_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label3_1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_1_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label3_1_4.Location = New System.Drawing.Point(0, 92)
        Me._Label3_1_4.Name = "_Label3_1_4"
        Me._Label3_1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_1_4.Size = New System.Drawing.Size(21, 18)
        Me._Label3_1_4.TabIndex = 121
        Me._Label3_1_4.Text = "*"
        Me._Label3_1_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label3_1_4.UseMnemonic = False
        Me.Tab3_Lbl1Array(4) = _Label3_1_4
        Me._Label3_1_5.BackColor = System.Drawing.Color.Red
        Me._Label3_1_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label3_1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_1_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label3_1_5.Location = New System.Drawing.Point(80, 75)
        Me._Label3_1_5.Name = "_Label3_1_5"
        Me._Label3_1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_1_5.Size = New System.Drawing.Size(21, 18)
        Me._Label3_1_5.TabIndex = 130
        Me._Label3_1_5.Text = "*"
        Me._Label3_1_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label3_1_5.UseMnemonic = False
        Me.Tab3_Lbl1Array(5) = _Label3_1_5
        Me._Label3_1_6.BackColor = System.Drawing.Color.Red
        Me._Label3_1_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label3_1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_1_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label3_1_6.Location = New System.Drawing.Point(60, 75)
        Me._Label3_1_6.Name = "_Label3_1_6"
        Me._Label3_1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
    End Sub
#End Region
End Class
