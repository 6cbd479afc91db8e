<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AdminForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents _Cmd1_0 As System.Windows.Forms.Button
    Public WithEvents _Cmd1_1 As System.Windows.Forms.Button
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents _Check1_0 As System.Windows.Forms.CheckBox
    Public WithEvents _Check1_1 As System.Windows.Forms.CheckBox
    Public WithEvents _Check1_2 As System.Windows.Forms.CheckBox
    Public WithEvents _Check1_3 As System.Windows.Forms.CheckBox
    Public WithEvents _Check1_4 As System.Windows.Forms.CheckBox
    Public WithEvents _Check1_6 As System.Windows.Forms.CheckBox
    Public WithEvents _Check1_8 As System.Windows.Forms.CheckBox
    Public WithEvents _Check1_7 As System.Windows.Forms.CheckBox
    Public WithEvents _Check1_9 As System.Windows.Forms.CheckBox
    Public WithEvents _Check1_10 As System.Windows.Forms.CheckBox
    Public WithEvents _Check1_11 As System.Windows.Forms.CheckBox
    Public WithEvents _Check1_12 As System.Windows.Forms.CheckBox
    Public Property CheckBoxsList As System.Windows.Forms.CheckBox()
    Public Property ButtonsList As System.Windows.Forms.Button()
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AdminForm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me._Cmd1_0 = New System.Windows.Forms.Button()
        Me._Cmd1_1 = New System.Windows.Forms.Button()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me._Check1_0 = New System.Windows.Forms.CheckBox()
        Me._Check1_1 = New System.Windows.Forms.CheckBox()
        Me._Check1_2 = New System.Windows.Forms.CheckBox()
        Me._Check1_3 = New System.Windows.Forms.CheckBox()
        Me._Check1_4 = New System.Windows.Forms.CheckBox()
        Me._Check1_6 = New System.Windows.Forms.CheckBox()
        Me._Check1_8 = New System.Windows.Forms.CheckBox()
        Me._Check1_7 = New System.Windows.Forms.CheckBox()
        Me._Check1_9 = New System.Windows.Forms.CheckBox()
        Me._Check1_10 = New System.Windows.Forms.CheckBox()
        Me._Check1_11 = New System.Windows.Forms.CheckBox()
        Me._Check1_12 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxsList = New System.Windows.Forms.CheckBox(12) {}
        Me.ButtonsList = New System.Windows.Forms.Button(1) {}
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me._Cmd1_0)
        Me.Frame2.Controls.Add(Me._Cmd1_1)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(60, 358)
        Me.Frame2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(176, 50)
        Me.Frame2.TabIndex = 14
        Me.Frame2.TabStop = False
        '
        '_Cmd1_0
        '
        Me._Cmd1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Cmd1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Cmd1_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Cmd1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Cmd1_0.Location = New System.Drawing.Point(16, 17)
        Me._Cmd1_0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me._Cmd1_0.Name = "_Cmd1_0"
        Me._Cmd1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Cmd1_0.Size = New System.Drawing.Size(65, 26)
        Me._Cmd1_0.TabIndex = 12
        Me._Cmd1_0.Text = "Update"
        Me._Cmd1_0.UseVisualStyleBackColor = False
        Me.ButtonsList(0) = Me._Cmd1_0
        AddHandler Me.ButtonsList(0).Click, AddressOf Me.Cmd1_Click
        '
        '_Cmd1_1
        '
        Me._Cmd1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Cmd1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Cmd1_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Cmd1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Cmd1_1.Location = New System.Drawing.Point(96, 17)
        Me._Cmd1_1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me._Cmd1_1.Name = "_Cmd1_1"
        Me._Cmd1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Cmd1_1.Size = New System.Drawing.Size(65, 26)
        Me._Cmd1_1.TabIndex = 13
        Me._Cmd1_1.Text = "Close"
        Me._Cmd1_1.UseVisualStyleBackColor = False
        Me.ButtonsList(1) = Me._Cmd1_1
        AddHandler Me.ButtonsList(1).Click, AddressOf Me.Cmd1_Click
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me._Check1_0)
        Me.Frame1.Controls.Add(Me._Check1_1)
        Me.Frame1.Controls.Add(Me._Check1_2)
        Me.Frame1.Controls.Add(Me._Check1_3)
        Me.Frame1.Controls.Add(Me._Check1_4)
        Me.Frame1.Controls.Add(Me._Check1_6)
        Me.Frame1.Controls.Add(Me._Check1_8)
        Me.Frame1.Controls.Add(Me._Check1_7)
        Me.Frame1.Controls.Add(Me._Check1_9)
        Me.Frame1.Controls.Add(Me._Check1_10)
        Me.Frame1.Controls.Add(Me._Check1_11)
        Me.Frame1.Controls.Add(Me._Check1_12)
        Me.Frame1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(14, 17)
        Me.Frame1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(252, 337)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Non-administrative User Settings"
        '
        '_Check1_0
        '
        Me._Check1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Check1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Check1_0.Location = New System.Drawing.Point(14, 26)
        Me._Check1_0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me._Check1_0.Name = "_Check1_0"
        Me._Check1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_0.Size = New System.Drawing.Size(171, 18)
        Me._Check1_0.TabIndex = 1
        Me._Check1_0.Text = "Print Counter Clear"
        Me._Check1_0.UseVisualStyleBackColor = False
        Me.CheckBoxsList(0) = Me._Check1_0
        AddHandler Me.CheckBoxsList(0).Click, AddressOf Me.CheckBox_Click
        '
        '_Check1_1
        '
        Me._Check1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Check1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Check1_1.Location = New System.Drawing.Point(14, 51)
        Me._Check1_1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me._Check1_1.Name = "_Check1_1"
        Me._Check1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_1.Size = New System.Drawing.Size(171, 18)
        Me._Check1_1.TabIndex = 2
        Me._Check1_1.Text = "Printer Setting - Tab"
        Me._Check1_1.UseVisualStyleBackColor = False
        Me.CheckBoxsList(1) = Me._Check1_1
        AddHandler Me.CheckBoxsList(1).Click, AddressOf Me.CheckBox_Click
        '
        '_Check1_2
        '
        Me._Check1_2.BackColor = System.Drawing.SystemColors.Control
        Me._Check1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Check1_2.Location = New System.Drawing.Point(14, 77)
        Me._Check1_2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me._Check1_2.Name = "_Check1_2"
        Me._Check1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_2.Size = New System.Drawing.Size(171, 18)
        Me._Check1_2.TabIndex = 3
        Me._Check1_2.Text = "Retransfer - Tab"
        Me._Check1_2.UseVisualStyleBackColor = False
        Me.CheckBoxsList(2) = Me._Check1_2
        AddHandler Me.CheckBoxsList(2).Click, AddressOf Me.CheckBox_Click
        '
        '_Check1_3
        '
        Me._Check1_3.BackColor = System.Drawing.SystemColors.Control
        Me._Check1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Check1_3.Location = New System.Drawing.Point(14, 104)
        Me._Check1_3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me._Check1_3.Name = "_Check1_3"
        Me._Check1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_3.Size = New System.Drawing.Size(171, 18)
        Me._Check1_3.TabIndex = 4
        Me._Check1_3.Text = "Bend Remedy - Tab"
        Me._Check1_3.UseVisualStyleBackColor = False
        Me.CheckBoxsList(3) = Me._Check1_3
        AddHandler Me.CheckBoxsList(3).Click, AddressOf Me.CheckBox_Click
        '
        '_Check1_4
        '
        Me._Check1_4.BackColor = System.Drawing.SystemColors.Control
        Me._Check1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Check1_4.Location = New System.Drawing.Point(14, 130)
        Me._Check1_4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me._Check1_4.Name = "_Check1_4"
        Me._Check1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_4.Size = New System.Drawing.Size(171, 18)
        Me._Check1_4.TabIndex = 5
        Me._Check1_4.Text = "Media Setting - Tab"
        Me._Check1_4.UseVisualStyleBackColor = False
        Me.CheckBoxsList(4) = Me._Check1_4
        AddHandler Me.CheckBoxsList(4).Click, AddressOf Me.CheckBox_Click
        '
        '_Check1_6
        '
        Me._Check1_6.BackColor = System.Drawing.SystemColors.Control
        Me._Check1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Check1_6.Location = New System.Drawing.Point(14, 232)
        Me._Check1_6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me._Check1_6.Name = "_Check1_6"
        Me._Check1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_6.Size = New System.Drawing.Size(171, 18)
        Me._Check1_6.TabIndex = 12
        Me._Check1_6.Text = "Others - Tab"
        Me._Check1_6.UseVisualStyleBackColor = False
        Me.CheckBoxsList(6) = Me._Check1_6
        AddHandler Me.CheckBoxsList(6).Click, AddressOf Me.CheckBox_Click
        '
        '_Check1_8
        '
        Me._Check1_8.BackColor = System.Drawing.SystemColors.Control
        Me._Check1_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Check1_8.Location = New System.Drawing.Point(14, 155)
        Me._Check1_8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me._Check1_8.Name = "_Check1_8"
        Me._Check1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_8.Size = New System.Drawing.Size(171, 18)
        Me._Check1_8.TabIndex = 6
        Me._Check1_8.Text = "Laminator - Tab"
        Me._Check1_8.UseVisualStyleBackColor = False
        Me.CheckBoxsList(8) = Me._Check1_8
        AddHandler Me.CheckBoxsList(8).Click, AddressOf Me.CheckBox_Click
        '
        '_Check1_7
        '
        Me._Check1_7.BackColor = System.Drawing.SystemColors.Control
        Me._Check1_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Check1_7.Location = New System.Drawing.Point(14, 181)
        Me._Check1_7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me._Check1_7.Name = "_Check1_7"
        Me._Check1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_7.Size = New System.Drawing.Size(171, 18)
        Me._Check1_7.TabIndex = 7
        Me._Check1_7.Text = "Printer Select - Tab"
        Me._Check1_7.UseVisualStyleBackColor = False
        Me.CheckBoxsList(7) = Me._Check1_7
        AddHandler Me.CheckBoxsList(7).Click, AddressOf Me.CheckBox_Click
        '
        '_Check1_9
        '
        Me._Check1_9.BackColor = System.Drawing.SystemColors.Control
        Me._Check1_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Check1_9.Location = New System.Drawing.Point(14, 206)
        Me._Check1_9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me._Check1_9.Name = "_Check1_9"
        Me._Check1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_9.Size = New System.Drawing.Size(171, 18)
        Me._Check1_9.TabIndex = 8
        Me._Check1_9.Text = "Security Lock - Tab"
        Me._Check1_9.UseVisualStyleBackColor = False
        Me.CheckBoxsList(9) = Me._Check1_9
        AddHandler Me.CheckBoxsList(9).Click, AddressOf Me.CheckBox_Click
        '
        '_Check1_10
        '
        Me._Check1_10.BackColor = System.Drawing.SystemColors.Control
        Me._Check1_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Check1_10.Location = New System.Drawing.Point(14, 259)
        Me._Check1_10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me._Check1_10.Name = "_Check1_10"
        Me._Check1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_10.Size = New System.Drawing.Size(171, 18)
        Me._Check1_10.TabIndex = 9
        Me._Check1_10.Text = "Test Print"
        Me._Check1_10.UseVisualStyleBackColor = False
        Me.CheckBoxsList(10) = Me._Check1_10
        AddHandler Me.CheckBoxsList(10).Click, AddressOf Me.CheckBox_Click
        '
        '_Check1_11
        '
        Me._Check1_11.BackColor = System.Drawing.SystemColors.Control
        Me._Check1_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Check1_11.Location = New System.Drawing.Point(14, 285)
        Me._Check1_11.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me._Check1_11.Name = "_Check1_11"
        Me._Check1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_11.Size = New System.Drawing.Size(171, 18)
        Me._Check1_11.TabIndex = 10
        Me._Check1_11.Text = "Firmware Download"
        Me._Check1_11.UseVisualStyleBackColor = False
        Me.CheckBoxsList(11) = Me._Check1_11
        AddHandler Me.CheckBoxsList(11).Click, AddressOf Me.CheckBox_Click
        '
        '_Check1_12
        '
        Me._Check1_12.BackColor = System.Drawing.SystemColors.Control
        Me._Check1_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Check1_12.Location = New System.Drawing.Point(14, 310)
        Me._Check1_12.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me._Check1_12.Name = "_Check1_12"
        Me._Check1_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_12.Size = New System.Drawing.Size(220, 18)
        Me._Check1_12.TabIndex = 11
        Me._Check1_12.Text = "No caution screen upon starting up"
        Me._Check1_12.UseVisualStyleBackColor = False
        Me.CheckBoxsList(12) = Me._Check1_12
        AddHandler Me.CheckBoxsList(12).Click, AddressOf Me.CheckBox_Click
        '
        'AdminForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(278, 424)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 30)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "AdminForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Administrators"
        Me.Frame2.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
