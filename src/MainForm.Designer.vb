<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        ' Handlers that test bInitializing ignore the events raised while the controls are built
        ' and filled. MainForm_Load sets it back to False.
        bInitializing = True
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        MainForm_Initialize()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents CmdMin As System.Windows.Forms.Button
    Friend WithEvents _Pic0_4 As System.Windows.Forms.PictureBox
    Friend WithEvents _Pic0_5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label0_1 As System.Windows.Forms.Label
    Friend WithEvents Label0_6 As System.Windows.Forms.Label
    Friend WithEvents _Frame0_11 As StatusMonitor.MyUserControl.GroupBoxEx
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents _Pic0_0 As System.Windows.Forms.PictureBox
    Friend WithEvents _Frame0_0 As System.Windows.Forms.GroupBox
    Friend WithEvents _Combo2_0 As System.Windows.Forms.ComboBox
    Friend WithEvents _Combo2_1 As System.Windows.Forms.ComboBox
    Friend WithEvents _Label0_9_1 As System.Windows.Forms.Label
    Friend WithEvents _Label0_9_2 As System.Windows.Forms.Label
    Friend WithEvents _Frame0_9 As System.Windows.Forms.GroupBox
    Friend WithEvents Combo0 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmd0_2 As System.Windows.Forms.Button
    Friend WithEvents _Frame0_8 As System.Windows.Forms.GroupBox
    Friend WithEvents Cmd0_1 As System.Windows.Forms.Button
    Friend WithEvents Label0_8 As System.Windows.Forms.Label
    Friend WithEvents _Frame0_7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label0_7 As System.Windows.Forms.Label
    Friend WithEvents _Frame0_6 As System.Windows.Forms.GroupBox
    Friend WithEvents _Pic0_3 As System.Windows.Forms.PictureBox
    Friend WithEvents _Label0_5_1 As System.Windows.Forms.Label
    Friend WithEvents _Label0_5_0 As System.Windows.Forms.Label
    Friend WithEvents _Frame0_5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label0_2 As System.Windows.Forms.Label
    Friend WithEvents _Frame0_2 As System.Windows.Forms.GroupBox
    Friend WithEvents _Pic0_1 As System.Windows.Forms.PictureBox
    Friend WithEvents _Label0_3_0 As System.Windows.Forms.Label
    Friend WithEvents _Label0_3_2 As System.Windows.Forms.Label
    Friend WithEvents _Label0_3_1 As System.Windows.Forms.Label
    Friend WithEvents _Frame0_3 As System.Windows.Forms.GroupBox
    Friend WithEvents _Pic0_2 As System.Windows.Forms.PictureBox
    Friend WithEvents _Label0_4_0 As System.Windows.Forms.Label
    Friend WithEvents _Label0_4_2 As System.Windows.Forms.Label
    Friend WithEvents _Label0_4_1 As System.Windows.Forms.Label
    Friend WithEvents _Frame0_4 As System.Windows.Forms.GroupBox
    Friend WithEvents _Frame0_1 As System.Windows.Forms.GroupBox
    Friend WithEvents _SSTab1_TabPage0 As System.Windows.Forms.TabPage
    Friend WithEvents Combo1_1 As System.Windows.Forms.ComboBox
    Friend WithEvents _Frame1_11 As System.Windows.Forms.GroupBox
    Friend WithEvents _Opt1_5_0 As System.Windows.Forms.RadioButton
    Friend WithEvents _Opt1_5_1 As System.Windows.Forms.RadioButton
    Friend WithEvents _Frame1_14 As System.Windows.Forms.GroupBox
    Friend WithEvents _Frame1_17 As System.Windows.Forms.GroupBox
    Friend WithEvents _HScroll1_4 As System.Windows.Forms.HScrollBar
    Friend WithEvents _Label1_3_4 As System.Windows.Forms.Label
    Friend WithEvents _Label1_1_4 As System.Windows.Forms.Label
    Friend WithEvents _Label1_2_4 As System.Windows.Forms.Label
    Friend WithEvents _Frame1_7 As System.Windows.Forms.GroupBox
    Friend WithEvents _Opt1_2_0 As System.Windows.Forms.RadioButton
    Friend WithEvents _Opt1_2_1 As System.Windows.Forms.RadioButton
    Friend WithEvents _Frame1_8 As System.Windows.Forms.GroupBox
    Friend WithEvents _Opt1_4_0 As System.Windows.Forms.RadioButton
    Friend WithEvents _Opt1_4_1 As System.Windows.Forms.RadioButton
    Friend WithEvents _Frame1_13 As System.Windows.Forms.GroupBox
    Friend WithEvents _Frame1_6 As System.Windows.Forms.GroupBox
    Friend WithEvents _HScroll1_3 As System.Windows.Forms.HScrollBar
    Friend WithEvents _Label1_3_3 As System.Windows.Forms.Label
    Friend WithEvents _Label1_1_3 As System.Windows.Forms.Label
    Friend WithEvents _Label1_2_3 As System.Windows.Forms.Label
    Friend WithEvents _Frame1_5 As System.Windows.Forms.GroupBox
    Friend WithEvents _HScroll1_0 As System.Windows.Forms.HScrollBar
    Friend WithEvents _Label1_3_0 As System.Windows.Forms.Label
    Friend WithEvents _Label1_1_0 As System.Windows.Forms.Label
    Friend WithEvents _Label1_2_0 As System.Windows.Forms.Label
    Friend WithEvents _Frame1_1 As System.Windows.Forms.GroupBox
    Friend WithEvents _HScroll1_1 As System.Windows.Forms.HScrollBar
    Friend WithEvents _Label1_3_1 As System.Windows.Forms.Label
    Friend WithEvents _Label1_1_1 As System.Windows.Forms.Label
    Friend WithEvents _Label1_2_1 As System.Windows.Forms.Label
    Friend WithEvents _Frame1_2 As System.Windows.Forms.GroupBox
    Friend WithEvents _HScroll1_2 As System.Windows.Forms.HScrollBar
    Friend WithEvents _Label1_3_2 As System.Windows.Forms.Label
    Friend WithEvents _Label1_1_2 As System.Windows.Forms.Label
    Friend WithEvents _Label1_2_2 As System.Windows.Forms.Label
    Friend WithEvents _Frame1_3 As System.Windows.Forms.GroupBox
    Friend WithEvents _Opt1_1_0 As System.Windows.Forms.RadioButton
    Friend WithEvents _Opt1_1_1 As System.Windows.Forms.RadioButton
    Friend WithEvents _Frame1_4 As System.Windows.Forms.GroupBox
    Friend WithEvents _Opt1_6_0 As System.Windows.Forms.RadioButton
    Friend WithEvents _Opt1_6_1 As System.Windows.Forms.RadioButton
    Friend WithEvents _Frame1_16 As System.Windows.Forms.GroupBox
    Friend WithEvents _Opt1_7_0 As System.Windows.Forms.RadioButton
    Friend WithEvents _Opt1_7_1 As System.Windows.Forms.RadioButton
    Friend WithEvents _Frame1_15 As System.Windows.Forms.GroupBox
    Friend WithEvents _Opt1_9_0 As System.Windows.Forms.RadioButton
    Friend WithEvents _Opt1_9_1 As System.Windows.Forms.RadioButton
    Friend WithEvents _Frame1_21 As System.Windows.Forms.GroupBox
    Friend WithEvents _Frame1_0 As System.Windows.Forms.GroupBox
    Friend WithEvents _Cmd1_0 As System.Windows.Forms.Button
    Friend WithEvents _Cmd1_1 As System.Windows.Forms.Button
    Friend WithEvents _Frame1_12 As System.Windows.Forms.GroupBox
    Friend WithEvents _SSTab1_TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents _Label2_7_1 As System.Windows.Forms.Label
    Friend WithEvents _Label2_7_0 As System.Windows.Forms.Label
    Friend WithEvents _Frame2_7 As StatusMonitor.MyUserControl.GroupBoxEx
    Friend WithEvents _Label2_6_10 As System.Windows.Forms.Label
    Friend WithEvents _Label2_6_9 As System.Windows.Forms.Label
    Friend WithEvents _Label2_6_8 As System.Windows.Forms.Label
    Friend WithEvents _Label2_6_7 As System.Windows.Forms.Label
    Friend WithEvents _Label2_6_6 As System.Windows.Forms.Label
    Friend WithEvents _Label2_6_5 As System.Windows.Forms.Label
    Friend WithEvents _Label2_6_4 As System.Windows.Forms.Label
    Friend WithEvents _Label2_6_3 As System.Windows.Forms.Label
    Friend WithEvents _Label2_6_2 As System.Windows.Forms.Label
    Friend WithEvents _Label2_6_1 As System.Windows.Forms.Label
    Friend WithEvents _Label2_6_0 As System.Windows.Forms.Label
    Friend WithEvents _Frame2_6 As StatusMonitor.MyUserControl.GroupBoxEx
    Friend WithEvents _HScroll2_1 As System.Windows.Forms.HScrollBar
    Friend WithEvents _Label2_4_0 As System.Windows.Forms.Label
    Friend WithEvents _Label2_4_1 As System.Windows.Forms.Label
    Friend WithEvents _Label2_4_2 As System.Windows.Forms.Label
    Friend WithEvents _Label2_4_3 As System.Windows.Forms.Label
    Friend WithEvents _Label2_4_4 As System.Windows.Forms.Label
    Friend WithEvents _Label2_4_5 As System.Windows.Forms.Label
    Friend WithEvents _Label2_4_6 As System.Windows.Forms.Label
    Friend WithEvents _Label2_4_7 As System.Windows.Forms.Label
    Friend WithEvents _Label2_4_8 As System.Windows.Forms.Label
    Friend WithEvents _Label2_4_9 As System.Windows.Forms.Label
    Friend WithEvents _Label2_4_10 As System.Windows.Forms.Label
    Friend WithEvents _Label2_4_11 As System.Windows.Forms.Label
    Friend WithEvents _Label2_4_12 As System.Windows.Forms.Label
    Friend WithEvents _Label2_4_13 As System.Windows.Forms.Label
    Friend WithEvents _Label2_4_14 As System.Windows.Forms.Label
    Friend WithEvents _Label2_4_15 As System.Windows.Forms.Label
    Friend WithEvents _Label2_4_16 As System.Windows.Forms.Label
    Friend WithEvents _Label2_4_17 As System.Windows.Forms.Label
    Friend WithEvents _Label2_4_18 As System.Windows.Forms.Label
    Friend WithEvents _Label2_4_19 As System.Windows.Forms.Label
    Friend WithEvents _Label2_4_20 As System.Windows.Forms.Label
    Friend WithEvents _Label2_4_21 As System.Windows.Forms.Label
    Friend WithEvents _Label2_4_22 As System.Windows.Forms.Label
    Friend WithEvents _Label2_4_23 As System.Windows.Forms.Label
    Friend WithEvents _Label2_4_24 As System.Windows.Forms.Label
    Friend WithEvents _Label2_4_25 As System.Windows.Forms.Label
    Friend WithEvents _Label2_4_26 As System.Windows.Forms.Label
    Friend WithEvents _Label2_4_27 As System.Windows.Forms.Label
    Friend WithEvents _Label2_4_28 As System.Windows.Forms.Label
    Friend WithEvents _Label2_4_29 As System.Windows.Forms.Label
    Friend WithEvents _Frame2_3 As System.Windows.Forms.GroupBox
    Friend WithEvents _Label2_2_17 As System.Windows.Forms.Label
    Friend WithEvents _Label2_2_16 As System.Windows.Forms.Label
    Friend WithEvents _Label2_2_15 As System.Windows.Forms.Label
    Friend WithEvents _Label2_2_14 As System.Windows.Forms.Label
    Friend WithEvents _Label2_2_13 As System.Windows.Forms.Label
    Friend WithEvents _Label2_2_12 As System.Windows.Forms.Label
    Friend WithEvents _Label2_2_11 As System.Windows.Forms.Label
    Friend WithEvents _Label2_2_10 As System.Windows.Forms.Label
    Friend WithEvents _Label2_2_9 As System.Windows.Forms.Label
    Friend WithEvents _Label2_2_8 As System.Windows.Forms.Label
    Friend WithEvents _Label2_2_7 As System.Windows.Forms.Label
    Friend WithEvents _Label2_2_6 As System.Windows.Forms.Label
    Friend WithEvents _Label2_2_5 As System.Windows.Forms.Label
    Friend WithEvents _Label2_2_4 As System.Windows.Forms.Label
    Friend WithEvents _Label2_2_3 As System.Windows.Forms.Label
    Friend WithEvents _Label2_2_2 As System.Windows.Forms.Label
    Friend WithEvents _Label2_2_1 As System.Windows.Forms.Label
    Friend WithEvents _Label2_2_0 As System.Windows.Forms.Label
    Friend WithEvents _Frame2_2 As System.Windows.Forms.GroupBox
    Friend WithEvents _HScroll2_0 As System.Windows.Forms.HScrollBar
    Friend WithEvents _Label2_3_0 As System.Windows.Forms.Label
    Friend WithEvents _Label2_3_1 As System.Windows.Forms.Label
    Friend WithEvents _Label2_3_2 As System.Windows.Forms.Label
    Friend WithEvents _Label2_3_3 As System.Windows.Forms.Label
    Friend WithEvents _Label2_3_4 As System.Windows.Forms.Label
    Friend WithEvents _Label2_3_5 As System.Windows.Forms.Label
    Friend WithEvents _Label2_3_6 As System.Windows.Forms.Label
    Friend WithEvents _Label2_3_7 As System.Windows.Forms.Label
    Friend WithEvents _Label2_3_8 As System.Windows.Forms.Label
    Friend WithEvents _Label2_3_9 As System.Windows.Forms.Label
    Friend WithEvents _Label2_3_10 As System.Windows.Forms.Label
    Friend WithEvents _Label2_3_11 As System.Windows.Forms.Label
    Friend WithEvents _Label2_3_12 As System.Windows.Forms.Label
    Friend WithEvents _Label2_3_13 As System.Windows.Forms.Label
    Friend WithEvents _Label2_3_14 As System.Windows.Forms.Label
    Friend WithEvents _Label2_3_15 As System.Windows.Forms.Label
    Friend WithEvents _Label2_3_16 As System.Windows.Forms.Label
    Friend WithEvents _Label2_3_17 As System.Windows.Forms.Label
    Friend WithEvents _Label2_3_18 As System.Windows.Forms.Label
    Friend WithEvents _Label2_3_19 As System.Windows.Forms.Label
    Friend WithEvents _Label2_3_20 As System.Windows.Forms.Label
    Friend WithEvents _Label2_3_21 As System.Windows.Forms.Label
    Friend WithEvents _Label2_3_22 As System.Windows.Forms.Label
    Friend WithEvents _Label2_3_23 As System.Windows.Forms.Label
    Friend WithEvents _Label2_3_24 As System.Windows.Forms.Label
    Friend WithEvents _Label2_3_25 As System.Windows.Forms.Label
    Friend WithEvents _Label2_3_26 As System.Windows.Forms.Label
    Friend WithEvents _Label2_3_27 As System.Windows.Forms.Label
    Friend WithEvents _Label2_3_28 As System.Windows.Forms.Label
    Friend WithEvents _Label2_3_29 As System.Windows.Forms.Label
    Friend WithEvents _Frame2_1 As System.Windows.Forms.GroupBox
    Friend WithEvents _Label2_1_17 As System.Windows.Forms.Label
    Friend WithEvents _Label2_1_16 As System.Windows.Forms.Label
    Friend WithEvents _Label2_1_15 As System.Windows.Forms.Label
    Friend WithEvents _Label2_1_14 As System.Windows.Forms.Label
    Friend WithEvents _Label2_1_13 As System.Windows.Forms.Label
    Friend WithEvents _Label2_1_12 As System.Windows.Forms.Label
    Friend WithEvents _Label2_1_11 As System.Windows.Forms.Label
    Friend WithEvents _Label2_1_10 As System.Windows.Forms.Label
    Friend WithEvents _Label2_1_9 As System.Windows.Forms.Label
    Friend WithEvents _Label2_1_8 As System.Windows.Forms.Label
    Friend WithEvents _Label2_1_7 As System.Windows.Forms.Label
    Friend WithEvents _Label2_1_6 As System.Windows.Forms.Label
    Friend WithEvents _Label2_1_5 As System.Windows.Forms.Label
    Friend WithEvents _Label2_1_4 As System.Windows.Forms.Label
    Friend WithEvents _Label2_1_3 As System.Windows.Forms.Label
    Friend WithEvents _Label2_1_2 As System.Windows.Forms.Label
    Friend WithEvents _Label2_1_1 As System.Windows.Forms.Label
    Friend WithEvents _Label2_1_0 As System.Windows.Forms.Label
    Friend WithEvents _Frame2_0 As System.Windows.Forms.GroupBox
    Friend WithEvents _Label2_5_0 As System.Windows.Forms.Label
    Friend WithEvents _Frame2_5 As System.Windows.Forms.GroupBox
    Friend WithEvents _Cmd2_0 As System.Windows.Forms.Button
    Friend WithEvents _Cmd2_1 As System.Windows.Forms.Button
    Friend WithEvents _Frame2_4 As System.Windows.Forms.GroupBox
    Friend WithEvents _SSTab1_TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents _Label3_3_1 As System.Windows.Forms.Label
    Friend WithEvents _Label3_3_0 As System.Windows.Forms.Label
    Friend WithEvents _Frame3_4 As StatusMonitor.MyUserControl.GroupBoxEx
    Friend WithEvents Opt3_1 As System.Windows.Forms.RadioButton
    Friend WithEvents _Label3_1_0 As System.Windows.Forms.Label
    Friend WithEvents _Label3_1_1 As System.Windows.Forms.Label
    Friend WithEvents _Label3_1_2 As System.Windows.Forms.Label
    Friend WithEvents _Label3_1_3 As System.Windows.Forms.Label
    Friend WithEvents _Label3_1_4 As System.Windows.Forms.Label
    Friend WithEvents _Label3_1_5 As System.Windows.Forms.Label
    Friend WithEvents _Label3_1_6 As System.Windows.Forms.Label
    Friend WithEvents _Label3_1_7 As System.Windows.Forms.Label
    Friend WithEvents _Label3_1_8 As System.Windows.Forms.Label
    Friend WithEvents _Label3_1_9 As System.Windows.Forms.Label
    Friend WithEvents _Label3_1_10 As System.Windows.Forms.Label
    Friend WithEvents _Label3_1_11 As System.Windows.Forms.Label
    Friend WithEvents _Label3_1_12 As System.Windows.Forms.Label
    Friend WithEvents _Label3_1_13 As System.Windows.Forms.Label
    Friend WithEvents _Label3_1_14 As System.Windows.Forms.Label
    Friend WithEvents _Label3_1_15 As System.Windows.Forms.Label
    Friend WithEvents _Label3_1_16 As System.Windows.Forms.Label
    Friend WithEvents _Label3_1_17 As System.Windows.Forms.Label
    Friend WithEvents _Label3_1_18 As System.Windows.Forms.Label
    Friend WithEvents _Label3_1_19 As System.Windows.Forms.Label
    Friend WithEvents _Label3_1_20 As System.Windows.Forms.Label
    Friend WithEvents _Label3_1_21 As System.Windows.Forms.Label
    Friend WithEvents _Label3_1_22 As System.Windows.Forms.Label
    Friend WithEvents _Label3_1_23 As System.Windows.Forms.Label
    Friend WithEvents _Label3_1_24 As System.Windows.Forms.Label
    Friend WithEvents _Label3_1_25 As System.Windows.Forms.Label
    Friend WithEvents _Label3_1_26 As System.Windows.Forms.Label
    Friend WithEvents _Label3_1_27 As System.Windows.Forms.Label
    Friend WithEvents _Label3_1_28 As System.Windows.Forms.Label
    Friend WithEvents _Label3_1_29 As System.Windows.Forms.Label
    Friend WithEvents _Frame3_1 As System.Windows.Forms.GroupBox
    Friend WithEvents _Label3_0_16 As System.Windows.Forms.Label
    Friend WithEvents _Label3_0_15 As System.Windows.Forms.Label
    Friend WithEvents _Label3_0_14 As System.Windows.Forms.Label
    Friend WithEvents _Label3_0_13 As System.Windows.Forms.Label
    Friend WithEvents _Label3_0_12 As System.Windows.Forms.Label
    Friend WithEvents _Label3_0_11 As System.Windows.Forms.Label
    Friend WithEvents _Label3_0_10 As System.Windows.Forms.Label
    Friend WithEvents _Label3_0_9 As System.Windows.Forms.Label
    Friend WithEvents _Label3_0_8 As System.Windows.Forms.Label
    Friend WithEvents _Label3_0_7 As System.Windows.Forms.Label
    Friend WithEvents _Label3_0_6 As System.Windows.Forms.Label
    Friend WithEvents _Label3_0_5 As System.Windows.Forms.Label
    Friend WithEvents _Label3_0_4 As System.Windows.Forms.Label
    Friend WithEvents _Label3_0_3 As System.Windows.Forms.Label
    Friend WithEvents _Label3_0_2 As System.Windows.Forms.Label
    Friend WithEvents _Label3_0_1 As System.Windows.Forms.Label
    Friend WithEvents _Label3_0_0 As System.Windows.Forms.Label
    Friend WithEvents _Frame3_0 As System.Windows.Forms.GroupBox
    Friend WithEvents _Label3_2_0 As System.Windows.Forms.Label
    Friend WithEvents _Frame3_3 As System.Windows.Forms.GroupBox
    Friend WithEvents _Cmd3_0 As System.Windows.Forms.Button
    Friend WithEvents _Cmd3_1 As System.Windows.Forms.Button
    Friend WithEvents _Frame3_2 As System.Windows.Forms.GroupBox
    Friend WithEvents _SSTab1_TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents _Combo4_1 As System.Windows.Forms.ComboBox
    Friend WithEvents _Frame4_7 As System.Windows.Forms.GroupBox
    Friend WithEvents _Combo4_0 As System.Windows.Forms.ComboBox
    Friend WithEvents _Frame4_5 As System.Windows.Forms.GroupBox
    Friend WithEvents _Combo4_2 As System.Windows.Forms.ComboBox
    Friend WithEvents _Frame4_6 As System.Windows.Forms.GroupBox
    Friend WithEvents _Frame4_4 As System.Windows.Forms.GroupBox
    Friend WithEvents _Label4_0_0 As System.Windows.Forms.Label
    Friend WithEvents _Frame4_1 As System.Windows.Forms.GroupBox
    Friend WithEvents _Label4_0_1 As System.Windows.Forms.Label
    Friend WithEvents _Frame4_2 As System.Windows.Forms.GroupBox
    Friend WithEvents _Label4_0_2 As System.Windows.Forms.Label
    Friend WithEvents _Frame4_3 As System.Windows.Forms.GroupBox
    Friend WithEvents _Frame4_0 As System.Windows.Forms.GroupBox
    Friend WithEvents _Cmd4_0 As System.Windows.Forms.Button
    Friend WithEvents _Cmd4_1 As System.Windows.Forms.Button
    Friend WithEvents _Frame4_8 As System.Windows.Forms.GroupBox
    Friend WithEvents _SSTab1_TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents _Cmd5_0 As System.Windows.Forms.Button
    Friend WithEvents _Cmd5_1 As System.Windows.Forms.Button
    Friend WithEvents _Frame5_3 As System.Windows.Forms.GroupBox
    Friend WithEvents _Label5_2 As System.Windows.Forms.Label
    Friend WithEvents _Label5_16 As System.Windows.Forms.Label
    Friend WithEvents _Label5_3 As System.Windows.Forms.Label
    Friend WithEvents _Label5_17 As System.Windows.Forms.Label
    Friend WithEvents _Label5_4 As System.Windows.Forms.Label
    Friend WithEvents _Label5_18 As System.Windows.Forms.Label
    Friend WithEvents _Label5_5 As System.Windows.Forms.Label
    Friend WithEvents _Label5_19 As System.Windows.Forms.Label
    Friend WithEvents _Frame5_0 As System.Windows.Forms.GroupBox
    Friend WithEvents _Text5_0 As System.Windows.Forms.TextBox
    Friend WithEvents _Text5_1 As System.Windows.Forms.TextBox
    Friend WithEvents _Text5_2 As System.Windows.Forms.TextBox
    Friend WithEvents _Text5_3 As System.Windows.Forms.TextBox
    Friend WithEvents _Text5_4 As System.Windows.Forms.TextBox
    Friend WithEvents _Text5_5 As System.Windows.Forms.TextBox
    Friend WithEvents _Text5_6 As System.Windows.Forms.TextBox
    Friend WithEvents _Text5_7 As System.Windows.Forms.TextBox
    Friend WithEvents _Label5_6 As System.Windows.Forms.Label
    Friend WithEvents _Label5_20 As System.Windows.Forms.Label
    Friend WithEvents _Label5_7 As System.Windows.Forms.Label
    Friend WithEvents _Label5_21 As System.Windows.Forms.Label
    Friend WithEvents _Label5_8 As System.Windows.Forms.Label
    Friend WithEvents _Label5_22 As System.Windows.Forms.Label
    Friend WithEvents _Label5_9 As System.Windows.Forms.Label
    Friend WithEvents _Label5_23 As System.Windows.Forms.Label
    Friend WithEvents _Label5_10 As System.Windows.Forms.Label
    Friend WithEvents _Label5_24 As System.Windows.Forms.Label
    Friend WithEvents _Label5_11 As System.Windows.Forms.Label
    Friend WithEvents _Label5_25 As System.Windows.Forms.Label
    Friend WithEvents _Label5_30 As System.Windows.Forms.Label
    Friend WithEvents _Label5_28 As System.Windows.Forms.Label
    Friend WithEvents _Label5_31 As System.Windows.Forms.Label
    Friend WithEvents _Label5_29 As System.Windows.Forms.Label
    Friend WithEvents _Frame5_1 As System.Windows.Forms.GroupBox
    Friend WithEvents _Label5_32 As System.Windows.Forms.Label
    Friend WithEvents _Label5_33 As System.Windows.Forms.Label
    Friend WithEvents _Label5_34 As System.Windows.Forms.Label
    Friend WithEvents _Label5_35 As System.Windows.Forms.Label
    Friend WithEvents _Label5_36 As System.Windows.Forms.Label
    Friend WithEvents _Label5_37 As System.Windows.Forms.Label
    Friend WithEvents _Label5_12 As System.Windows.Forms.Label
    Friend WithEvents _Label5_26 As System.Windows.Forms.Label
    Friend WithEvents _Label5_13 As System.Windows.Forms.Label
    Friend WithEvents _Label5_27 As System.Windows.Forms.Label
    Friend WithEvents _Frame5_2 As System.Windows.Forms.GroupBox
    Friend WithEvents _SSTab1_TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents _Cmd8_0 As System.Windows.Forms.Button
    Friend WithEvents _Cmd8_1 As System.Windows.Forms.Button
    Friend WithEvents _Frame8_15 As System.Windows.Forms.GroupBox
    Friend WithEvents _Opt8_1_0 As System.Windows.Forms.RadioButton
    Friend WithEvents _Opt8_1_1 As System.Windows.Forms.RadioButton
    Friend WithEvents _Frame8_1 As System.Windows.Forms.GroupBox
    Friend WithEvents _Opt8_2_0 As System.Windows.Forms.RadioButton
    Friend WithEvents _Opt8_2_1 As System.Windows.Forms.RadioButton
    Friend WithEvents _Frame8_2 As System.Windows.Forms.GroupBox
    Friend WithEvents _Label8_2 As System.Windows.Forms.Label
    Friend WithEvents _Label8_3 As System.Windows.Forms.Label
    Friend WithEvents _Label8_4 As System.Windows.Forms.Label
    Friend WithEvents _Label8_5 As System.Windows.Forms.Label
    Friend WithEvents _Frame8_3 As System.Windows.Forms.GroupBox
    Friend WithEvents _Frame8_0 As System.Windows.Forms.GroupBox
    Friend WithEvents _Opt8_3_0 As System.Windows.Forms.RadioButton
    Friend WithEvents _Opt8_3_1 As System.Windows.Forms.RadioButton
    Friend WithEvents _Frame8_5 As System.Windows.Forms.GroupBox
    Friend WithEvents _HScroll8_0 As System.Windows.Forms.HScrollBar
    Friend WithEvents _Label8_8 As System.Windows.Forms.Label
    Friend WithEvents _Label8_7 As System.Windows.Forms.Label
    Friend WithEvents _Label8_6 As System.Windows.Forms.Label
    Friend WithEvents _Frame8_6 As System.Windows.Forms.GroupBox
    Friend WithEvents Combo8_1 As System.Windows.Forms.ComboBox
    Friend WithEvents _Frame8_7 As System.Windows.Forms.GroupBox
    Friend WithEvents _Label8_0 As System.Windows.Forms.Label
    Friend WithEvents _Frame8_4 As System.Windows.Forms.GroupBox
    Friend WithEvents _Opt8_4_0 As System.Windows.Forms.RadioButton
    Friend WithEvents _Opt8_4_1 As System.Windows.Forms.RadioButton
    Friend WithEvents _Frame8_9 As System.Windows.Forms.GroupBox
    Friend WithEvents _HScroll8_1 As System.Windows.Forms.HScrollBar
    Friend WithEvents _Label8_11 As System.Windows.Forms.Label
    Friend WithEvents _Label8_10 As System.Windows.Forms.Label
    Friend WithEvents _Label8_9 As System.Windows.Forms.Label
    Friend WithEvents _Frame8_10 As System.Windows.Forms.GroupBox
    Friend WithEvents Combo8_2 As System.Windows.Forms.ComboBox
    Friend WithEvents _Frame8_11 As System.Windows.Forms.GroupBox
    Friend WithEvents _Label8_1 As System.Windows.Forms.Label
    Friend WithEvents _Frame8_8 As System.Windows.Forms.GroupBox
    Friend WithEvents Combo8_3 As System.Windows.Forms.ComboBox
    Friend WithEvents _Frame8_13 As System.Windows.Forms.GroupBox
    Friend WithEvents Combo8_4 As System.Windows.Forms.ComboBox
    Friend WithEvents _Frame8_14 As System.Windows.Forms.GroupBox
    Friend WithEvents _Frame8_12 As System.Windows.Forms.GroupBox
    Friend WithEvents _SSTab1_TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents _Cmd7_0 As System.Windows.Forms.Button
    Friend WithEvents _Cmd7_1 As System.Windows.Forms.Button
    Friend WithEvents _Frame7_7 As System.Windows.Forms.GroupBox
    Friend WithEvents Combo7_1 As System.Windows.Forms.ComboBox
    Friend WithEvents _Option7_5_0 As System.Windows.Forms.RadioButton
    Friend WithEvents _Option7_5_1 As System.Windows.Forms.RadioButton
    Friend WithEvents Command7_1 As System.Windows.Forms.Button
    Friend WithEvents _Frame7_0 As System.Windows.Forms.GroupBox
    Friend WithEvents _Text7_0 As System.Windows.Forms.TextBox
    Friend WithEvents _Frame7_1 As System.Windows.Forms.GroupBox
    Friend WithEvents _Option7_1_0 As System.Windows.Forms.RadioButton
    Friend WithEvents _Option7_1_1 As System.Windows.Forms.RadioButton
    Friend WithEvents _Frame7_2 As System.Windows.Forms.GroupBox
    Friend WithEvents _Option7_2_0 As System.Windows.Forms.RadioButton
    Friend WithEvents _Option7_2_1 As System.Windows.Forms.RadioButton
    Friend WithEvents _Text7_1 As System.Windows.Forms.TextBox
    Friend WithEvents _Text7_2 As System.Windows.Forms.TextBox
    Friend WithEvents _Text7_3 As System.Windows.Forms.TextBox
    Friend WithEvents _Label7_3_0 As System.Windows.Forms.Label
    Friend WithEvents _Label7_3_1 As System.Windows.Forms.Label
    Friend WithEvents _Label7_3_2 As System.Windows.Forms.Label
    Friend WithEvents _Frame7_4 As System.Windows.Forms.GroupBox
    Friend WithEvents _Label7_3_6 As System.Windows.Forms.Label
    Friend WithEvents _Label7_3_5 As System.Windows.Forms.Label
    Friend WithEvents _Frame7_3 As System.Windows.Forms.GroupBox
    Friend WithEvents _Option7_6_0 As System.Windows.Forms.RadioButton
    Friend WithEvents _Option7_6_1 As System.Windows.Forms.RadioButton
    Friend WithEvents Command7_4 As System.Windows.Forms.Button
    Friend WithEvents _Frame7_9 As System.Windows.Forms.GroupBox
    Friend WithEvents Combo7_2 As System.Windows.Forms.ComboBox
    Friend WithEvents _Label7_4_0 As System.Windows.Forms.Label
    Friend WithEvents _Label7_4_2 As System.Windows.Forms.Label
    Friend WithEvents _Label7_4_1 As System.Windows.Forms.Label
    Friend WithEvents _Frame7_8 As System.Windows.Forms.GroupBox
    Friend WithEvents _Option7_3_0 As System.Windows.Forms.RadioButton
    Friend WithEvents _Option7_3_1 As System.Windows.Forms.RadioButton
    Friend WithEvents _Option7_4_0 As System.Windows.Forms.RadioButton
    Friend WithEvents _Option7_4_1 As System.Windows.Forms.RadioButton
    Friend WithEvents Command7_2 As System.Windows.Forms.Button
    Friend WithEvents _Frame7_6 As System.Windows.Forms.GroupBox
    Friend WithEvents Command7_3 As System.Windows.Forms.Button
    Friend WithEvents _Frame7_5 As System.Windows.Forms.GroupBox
    Friend WithEvents _SSTab1_TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents _Cmd9_0 As System.Windows.Forms.Button
    Friend WithEvents _Cmd9_1 As System.Windows.Forms.Button
    Friend WithEvents _Frame9_2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9_1 As System.Windows.Forms.Label
    Friend WithEvents _Frame9_0 As System.Windows.Forms.GroupBox
    Friend WithEvents _Opt9_0 As System.Windows.Forms.RadioButton
    Friend WithEvents _Opt9_1 As System.Windows.Forms.RadioButton
    Friend WithEvents _Opt9_2 As System.Windows.Forms.RadioButton
    Friend WithEvents _Opt9_3 As System.Windows.Forms.RadioButton
    Friend WithEvents _Text9_2_0 As System.Windows.Forms.TextBox
    Friend WithEvents _Text9_2_1 As System.Windows.Forms.TextBox
    Friend WithEvents _Label9_2_0 As System.Windows.Forms.Label
    Friend WithEvents _Label9_2_1 As System.Windows.Forms.Label
    Friend WithEvents Line1 As System.Windows.Forms.Label
    Friend WithEvents _Frame9_1 As System.Windows.Forms.GroupBox
    Friend WithEvents _SSTab1_TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents _Label6_2_0 As System.Windows.Forms.Label
    Friend WithEvents _Label6_2_1 As System.Windows.Forms.Label
    Friend WithEvents _Label6_2_2 As System.Windows.Forms.Label
    Friend WithEvents _Frame6_4 As System.Windows.Forms.GroupBox
    Friend WithEvents Text6 As System.Windows.Forms.TextBox
    Friend WithEvents _Cmd6_2 As System.Windows.Forms.Button
    Friend WithEvents _Frame6_2 As System.Windows.Forms.GroupBox
    Friend WithEvents _Opt6_0 As System.Windows.Forms.RadioButton
    Friend WithEvents _Opt6_1 As System.Windows.Forms.RadioButton
    Friend WithEvents _Cmd6_0 As System.Windows.Forms.Button
    Friend WithEvents _Frame6_0 As System.Windows.Forms.GroupBox
    Friend WithEvents Combo6_1 As System.Windows.Forms.ComboBox
    Friend WithEvents Check2_0 As System.Windows.Forms.CheckBox
    Friend WithEvents Check2_1 As System.Windows.Forms.CheckBox
    Public MainForm_CheckBoxsList() As System.Windows.Forms.CheckBox
    Public MainForm_LabelList() As System.Windows.Forms.Label
    Public MainForm_ButtonsListTab1() As System.Windows.Forms.Button
    Public MainForm_ButtonsListTab2() As System.Windows.Forms.Button
    Public MainForm_ButtonsListTab3() As System.Windows.Forms.Button
    Public Tab4_BtnArray() As System.Windows.Forms.Button
    Public MainForm_ButtonsListTab5() As System.Windows.Forms.Button
    Public MainForm_ButtonsListTab6() As System.Windows.Forms.Button
    Public MainForm_ButtonsListTab7() As System.Windows.Forms.Button
    Public MainForm_ButtonsListTab8() As System.Windows.Forms.Button
    Public MainForm_ButtonsListTab9() As System.Windows.Forms.Button
    Public MainForm_CombListTab0() As System.Windows.Forms.ComboBox
    Private bInitializing As Boolean
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.CmdMin = New System.Windows.Forms.Button()
        Me.SSTab1 = New System.Windows.Forms.TabControl()
        Me._SSTab1_TabPage0 = New System.Windows.Forms.TabPage()
        Me._Frame0_0 = New System.Windows.Forms.GroupBox()
        Me._Frame0_11 = New StatusMonitor.MyUserControl.GroupBoxEx()
        Me._Pic0_4 = New System.Windows.Forms.PictureBox()
        Me._Pic0_5 = New System.Windows.Forms.PictureBox()
        Me.Label0_1 = New System.Windows.Forms.Label()
        Me.Label0_6 = New System.Windows.Forms.Label()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me._Pic0_0 = New System.Windows.Forms.PictureBox()
        Me._Frame0_9 = New System.Windows.Forms.GroupBox()
        Me._Label0_9_1 = New System.Windows.Forms.Label()
        Me._Combo2_0 = New System.Windows.Forms.ComboBox()
        Me._Label0_9_2 = New System.Windows.Forms.Label()
        Me._Combo2_1 = New System.Windows.Forms.ComboBox()
        Me._Frame0_8 = New System.Windows.Forms.GroupBox()
        Me.Combo0 = New System.Windows.Forms.ComboBox()
        Me.Cmd0_2 = New System.Windows.Forms.Button()
        Me._Frame0_7 = New System.Windows.Forms.GroupBox()
        Me.Label0_8 = New System.Windows.Forms.Label()
        Me.Cmd0_1 = New System.Windows.Forms.Button()
        Me._Frame0_6 = New System.Windows.Forms.GroupBox()
        Me.Label0_7 = New System.Windows.Forms.Label()
        Me._Frame0_5 = New System.Windows.Forms.GroupBox()
        Me._Pic0_3 = New System.Windows.Forms.PictureBox()
        Me._Label0_5_1 = New System.Windows.Forms.Label()
        Me._Label0_5_0 = New System.Windows.Forms.Label()
        Me._Frame0_1 = New System.Windows.Forms.GroupBox()
        Me._Frame0_2 = New System.Windows.Forms.GroupBox()
        Me.Label0_2 = New System.Windows.Forms.Label()
        Me._Frame0_3 = New System.Windows.Forms.GroupBox()
        Me._Pic0_1 = New System.Windows.Forms.PictureBox()
        Me._Label0_3_0 = New System.Windows.Forms.Label()
        Me._Label0_3_2 = New System.Windows.Forms.Label()
        Me._Label0_3_1 = New System.Windows.Forms.Label()
        Me._Frame0_4 = New System.Windows.Forms.GroupBox()
        Me._Pic0_2 = New System.Windows.Forms.PictureBox()
        Me._Label0_4_0 = New System.Windows.Forms.Label()
        Me._Label0_4_2 = New System.Windows.Forms.Label()
        Me._Label0_4_1 = New System.Windows.Forms.Label()
        Me._SSTab1_TabPage1 = New System.Windows.Forms.TabPage()
        Me._Frame1_23 = New System.Windows.Forms.GroupBox()
        Me._Frame1_25 = New System.Windows.Forms.GroupBox()
        Me._HScroll1_5 = New System.Windows.Forms.HScrollBar()
        Me._Label1_3_5 = New System.Windows.Forms.Label()
        Me._Label1_1_5 = New System.Windows.Forms.Label()
        Me._Label1_2_5 = New System.Windows.Forms.Label()
        Me._Frame1_24 = New System.Windows.Forms.GroupBox()
        Me._HScroll1_6 = New System.Windows.Forms.HScrollBar()
        Me._Label1_3_6 = New System.Windows.Forms.Label()
        Me._Label1_2_6 = New System.Windows.Forms.Label()
        Me._Label1_1_6 = New System.Windows.Forms.Label()
        Me._Frame1_17 = New System.Windows.Forms.GroupBox()
        Me._Frame1_11 = New System.Windows.Forms.GroupBox()
        Me.Combo1_1 = New System.Windows.Forms.ComboBox()
        Me._Frame1_14 = New System.Windows.Forms.GroupBox()
        Me._Opt1_5_0 = New System.Windows.Forms.RadioButton()
        Me._Opt1_5_1 = New System.Windows.Forms.RadioButton()
        Me._Frame1_6 = New System.Windows.Forms.GroupBox()
        Me._Frame1_7 = New System.Windows.Forms.GroupBox()
        Me._HScroll1_4 = New System.Windows.Forms.HScrollBar()
        Me._Label1_3_4 = New System.Windows.Forms.Label()
        Me._Label1_1_4 = New System.Windows.Forms.Label()
        Me._Label1_2_4 = New System.Windows.Forms.Label()
        Me._Frame1_8 = New System.Windows.Forms.GroupBox()
        Me._Opt1_2_0 = New System.Windows.Forms.RadioButton()
        Me._Opt1_2_1 = New System.Windows.Forms.RadioButton()
        Me._Frame1_13 = New System.Windows.Forms.GroupBox()
        Me._Opt1_4_0 = New System.Windows.Forms.RadioButton()
        Me._Opt1_4_1 = New System.Windows.Forms.RadioButton()
        Me._Frame1_0 = New System.Windows.Forms.GroupBox()
        Me._Frame1_22 = New System.Windows.Forms.GroupBox()
        Me._Opt1_10_0 = New System.Windows.Forms.RadioButton()
        Me._Opt1_10_1 = New System.Windows.Forms.RadioButton()
        Me._Frame1_5 = New System.Windows.Forms.GroupBox()
        Me._HScroll1_3 = New System.Windows.Forms.HScrollBar()
        Me._Label1_3_3 = New System.Windows.Forms.Label()
        Me._Label1_1_3 = New System.Windows.Forms.Label()
        Me._Label1_2_3 = New System.Windows.Forms.Label()
        Me._Frame1_1 = New System.Windows.Forms.GroupBox()
        Me._HScroll1_0 = New System.Windows.Forms.HScrollBar()
        Me._Label1_3_0 = New System.Windows.Forms.Label()
        Me._Label1_1_0 = New System.Windows.Forms.Label()
        Me._Label1_2_0 = New System.Windows.Forms.Label()
        Me._Frame1_2 = New System.Windows.Forms.GroupBox()
        Me._HScroll1_1 = New System.Windows.Forms.HScrollBar()
        Me._Label1_3_1 = New System.Windows.Forms.Label()
        Me._Label1_1_1 = New System.Windows.Forms.Label()
        Me._Label1_2_1 = New System.Windows.Forms.Label()
        Me._Frame1_3 = New System.Windows.Forms.GroupBox()
        Me._HScroll1_2 = New System.Windows.Forms.HScrollBar()
        Me._Label1_3_2 = New System.Windows.Forms.Label()
        Me._Label1_1_2 = New System.Windows.Forms.Label()
        Me._Label1_2_2 = New System.Windows.Forms.Label()
        Me._Frame1_4 = New System.Windows.Forms.GroupBox()
        Me._Opt1_1_0 = New System.Windows.Forms.RadioButton()
        Me._Opt1_1_1 = New System.Windows.Forms.RadioButton()
        Me._Frame1_16 = New System.Windows.Forms.GroupBox()
        Me._Opt1_6_0 = New System.Windows.Forms.RadioButton()
        Me._Opt1_6_1 = New System.Windows.Forms.RadioButton()
        Me._Frame1_15 = New System.Windows.Forms.GroupBox()
        Me._Opt1_7_0 = New System.Windows.Forms.RadioButton()
        Me._Opt1_7_1 = New System.Windows.Forms.RadioButton()
        Me._Frame1_21 = New System.Windows.Forms.GroupBox()
        Me._Opt1_9_0 = New System.Windows.Forms.RadioButton()
        Me._Opt1_9_1 = New System.Windows.Forms.RadioButton()
        Me._Frame1_12 = New System.Windows.Forms.GroupBox()
        Me._Cmd1_0 = New System.Windows.Forms.Button()
        Me._Cmd1_1 = New System.Windows.Forms.Button()
        Me._SSTab1_TabPage2 = New System.Windows.Forms.TabPage()
        Me._Frame2_7 = New StatusMonitor.MyUserControl.GroupBoxEx()
        Me._Label2_7_1 = New System.Windows.Forms.Label()
        Me._Label2_7_0 = New System.Windows.Forms.Label()
        Me._Frame2_6 = New StatusMonitor.MyUserControl.GroupBoxEx()
        Me._Label2_6_10 = New System.Windows.Forms.Label()
        Me._Label2_6_9 = New System.Windows.Forms.Label()
        Me._Label2_6_8 = New System.Windows.Forms.Label()
        Me._Label2_6_7 = New System.Windows.Forms.Label()
        Me._Label2_6_6 = New System.Windows.Forms.Label()
        Me._Label2_6_5 = New System.Windows.Forms.Label()
        Me._Label2_6_4 = New System.Windows.Forms.Label()
        Me._Label2_6_3 = New System.Windows.Forms.Label()
        Me._Label2_6_2 = New System.Windows.Forms.Label()
        Me._Label2_6_1 = New System.Windows.Forms.Label()
        Me._Label2_6_0 = New System.Windows.Forms.Label()
        Me._Frame2_2 = New System.Windows.Forms.GroupBox()
        Me.Check2_1 = New System.Windows.Forms.CheckBox()
        Me._HScroll2_3 = New System.Windows.Forms.HScrollBar()
        Me._Label2_2_18 = New System.Windows.Forms.Label()
        Me._HScroll2_1 = New System.Windows.Forms.HScrollBar()
        Me._Frame2_3 = New System.Windows.Forms.GroupBox()
        Me._Label2_4_0 = New System.Windows.Forms.Label()
        Me._Label2_4_1 = New System.Windows.Forms.Label()
        Me._Label2_4_2 = New System.Windows.Forms.Label()
        Me._Label2_4_3 = New System.Windows.Forms.Label()
        Me._Label2_4_4 = New System.Windows.Forms.Label()
        Me._Label2_4_5 = New System.Windows.Forms.Label()
        Me._Label2_4_6 = New System.Windows.Forms.Label()
        Me._Label2_4_7 = New System.Windows.Forms.Label()
        Me._Label2_4_8 = New System.Windows.Forms.Label()
        Me._Label2_4_9 = New System.Windows.Forms.Label()
        Me._Label2_4_10 = New System.Windows.Forms.Label()
        Me._Label2_4_11 = New System.Windows.Forms.Label()
        Me._Label2_4_12 = New System.Windows.Forms.Label()
        Me._Label2_4_13 = New System.Windows.Forms.Label()
        Me._Label2_4_14 = New System.Windows.Forms.Label()
        Me._Label2_4_15 = New System.Windows.Forms.Label()
        Me._Label2_4_16 = New System.Windows.Forms.Label()
        Me._Label2_4_17 = New System.Windows.Forms.Label()
        Me._Label2_4_18 = New System.Windows.Forms.Label()
        Me._Label2_4_19 = New System.Windows.Forms.Label()
        Me._Label2_4_20 = New System.Windows.Forms.Label()
        Me._Label2_4_21 = New System.Windows.Forms.Label()
        Me._Label2_4_22 = New System.Windows.Forms.Label()
        Me._Label2_4_23 = New System.Windows.Forms.Label()
        Me._Label2_4_24 = New System.Windows.Forms.Label()
        Me._Label2_4_25 = New System.Windows.Forms.Label()
        Me._Label2_4_26 = New System.Windows.Forms.Label()
        Me._Label2_4_27 = New System.Windows.Forms.Label()
        Me._Label2_4_28 = New System.Windows.Forms.Label()
        Me._Label2_4_29 = New System.Windows.Forms.Label()
        Me._Label2_2_17 = New System.Windows.Forms.Label()
        Me._Label2_2_16 = New System.Windows.Forms.Label()
        Me._Label2_2_15 = New System.Windows.Forms.Label()
        Me._Label2_2_14 = New System.Windows.Forms.Label()
        Me._Label2_2_13 = New System.Windows.Forms.Label()
        Me._Label2_2_12 = New System.Windows.Forms.Label()
        Me._Label2_2_11 = New System.Windows.Forms.Label()
        Me._Label2_2_10 = New System.Windows.Forms.Label()
        Me._Label2_2_9 = New System.Windows.Forms.Label()
        Me._Label2_2_8 = New System.Windows.Forms.Label()
        Me._Label2_2_7 = New System.Windows.Forms.Label()
        Me._Label2_2_6 = New System.Windows.Forms.Label()
        Me._Label2_2_5 = New System.Windows.Forms.Label()
        Me._Label2_2_4 = New System.Windows.Forms.Label()
        Me._Label2_2_3 = New System.Windows.Forms.Label()
        Me._Label2_2_2 = New System.Windows.Forms.Label()
        Me._Label2_2_1 = New System.Windows.Forms.Label()
        Me._Label2_2_0 = New System.Windows.Forms.Label()
        Me._Frame2_0 = New System.Windows.Forms.GroupBox()
        Me.Check2_0 = New System.Windows.Forms.CheckBox()
        Me._HScroll2_2 = New System.Windows.Forms.HScrollBar()
        Me._HScroll2_0 = New System.Windows.Forms.HScrollBar()
        Me._Label2_1_18 = New System.Windows.Forms.Label()
        Me._Frame2_1 = New System.Windows.Forms.GroupBox()
        Me._Label2_3_0 = New System.Windows.Forms.Label()
        Me._Label2_3_1 = New System.Windows.Forms.Label()
        Me._Label2_3_2 = New System.Windows.Forms.Label()
        Me._Label2_3_3 = New System.Windows.Forms.Label()
        Me._Label2_3_4 = New System.Windows.Forms.Label()
        Me._Label2_3_5 = New System.Windows.Forms.Label()
        Me._Label2_3_6 = New System.Windows.Forms.Label()
        Me._Label2_3_7 = New System.Windows.Forms.Label()
        Me._Label2_3_8 = New System.Windows.Forms.Label()
        Me._Label2_3_9 = New System.Windows.Forms.Label()
        Me._Label2_3_10 = New System.Windows.Forms.Label()
        Me._Label2_3_11 = New System.Windows.Forms.Label()
        Me._Label2_3_12 = New System.Windows.Forms.Label()
        Me._Label2_3_13 = New System.Windows.Forms.Label()
        Me._Label2_3_14 = New System.Windows.Forms.Label()
        Me._Label2_3_15 = New System.Windows.Forms.Label()
        Me._Label2_3_16 = New System.Windows.Forms.Label()
        Me._Label2_3_17 = New System.Windows.Forms.Label()
        Me._Label2_3_18 = New System.Windows.Forms.Label()
        Me._Label2_3_19 = New System.Windows.Forms.Label()
        Me._Label2_3_20 = New System.Windows.Forms.Label()
        Me._Label2_3_21 = New System.Windows.Forms.Label()
        Me._Label2_3_22 = New System.Windows.Forms.Label()
        Me._Label2_3_23 = New System.Windows.Forms.Label()
        Me._Label2_3_24 = New System.Windows.Forms.Label()
        Me._Label2_3_25 = New System.Windows.Forms.Label()
        Me._Label2_3_26 = New System.Windows.Forms.Label()
        Me._Label2_3_27 = New System.Windows.Forms.Label()
        Me._Label2_3_28 = New System.Windows.Forms.Label()
        Me._Label2_3_29 = New System.Windows.Forms.Label()
        Me._Label2_1_17 = New System.Windows.Forms.Label()
        Me._Label2_1_16 = New System.Windows.Forms.Label()
        Me._Label2_1_15 = New System.Windows.Forms.Label()
        Me._Label2_1_14 = New System.Windows.Forms.Label()
        Me._Label2_1_13 = New System.Windows.Forms.Label()
        Me._Label2_1_12 = New System.Windows.Forms.Label()
        Me._Label2_1_11 = New System.Windows.Forms.Label()
        Me._Label2_1_10 = New System.Windows.Forms.Label()
        Me._Label2_1_9 = New System.Windows.Forms.Label()
        Me._Label2_1_8 = New System.Windows.Forms.Label()
        Me._Label2_1_7 = New System.Windows.Forms.Label()
        Me._Label2_1_6 = New System.Windows.Forms.Label()
        Me._Label2_1_5 = New System.Windows.Forms.Label()
        Me._Label2_1_4 = New System.Windows.Forms.Label()
        Me._Label2_1_3 = New System.Windows.Forms.Label()
        Me._Label2_1_2 = New System.Windows.Forms.Label()
        Me._Label2_1_1 = New System.Windows.Forms.Label()
        Me._Label2_1_0 = New System.Windows.Forms.Label()
        Me._Frame2_5 = New System.Windows.Forms.GroupBox()
        Me._Label2_5_0 = New System.Windows.Forms.Label()
        Me._Frame2_4 = New System.Windows.Forms.GroupBox()
        Me._Cmd2_0 = New System.Windows.Forms.Button()
        Me._Cmd2_1 = New System.Windows.Forms.Button()
        Me._SSTab1_TabPage3 = New System.Windows.Forms.TabPage()
        Me._Frame3_4 = New StatusMonitor.MyUserControl.GroupBoxEx()
        Me._Label3_3_1 = New System.Windows.Forms.Label()
        Me._Label3_3_0 = New System.Windows.Forms.Label()
        Me._Frame3_0 = New System.Windows.Forms.GroupBox()
        Me.Opt3_1 = New System.Windows.Forms.RadioButton()
        Me._Frame3_1 = New System.Windows.Forms.GroupBox()
        Me._Label3_1_0 = New System.Windows.Forms.Label()
        Me._Label3_1_1 = New System.Windows.Forms.Label()
        Me._Label3_1_2 = New System.Windows.Forms.Label()
        Me._Label3_1_3 = New System.Windows.Forms.Label()
        Me._Label3_1_4 = New System.Windows.Forms.Label()
        Me._Label3_1_5 = New System.Windows.Forms.Label()
        Me._Label3_1_6 = New System.Windows.Forms.Label()
        Me._Label3_1_7 = New System.Windows.Forms.Label()
        Me._Label3_1_8 = New System.Windows.Forms.Label()
        Me._Label3_1_9 = New System.Windows.Forms.Label()
        Me._Label3_1_10 = New System.Windows.Forms.Label()
        Me._Label3_1_11 = New System.Windows.Forms.Label()
        Me._Label3_1_12 = New System.Windows.Forms.Label()
        Me._Label3_1_13 = New System.Windows.Forms.Label()
        Me._Label3_1_14 = New System.Windows.Forms.Label()
        Me._Label3_1_15 = New System.Windows.Forms.Label()
        Me._Label3_1_16 = New System.Windows.Forms.Label()
        Me._Label3_1_17 = New System.Windows.Forms.Label()
        Me._Label3_1_18 = New System.Windows.Forms.Label()
        Me._Label3_1_19 = New System.Windows.Forms.Label()
        Me._Label3_1_20 = New System.Windows.Forms.Label()
        Me._Label3_1_21 = New System.Windows.Forms.Label()
        Me._Label3_1_22 = New System.Windows.Forms.Label()
        Me._Label3_1_23 = New System.Windows.Forms.Label()
        Me._Label3_1_24 = New System.Windows.Forms.Label()
        Me._Label3_1_25 = New System.Windows.Forms.Label()
        Me._Label3_1_26 = New System.Windows.Forms.Label()
        Me._Label3_1_27 = New System.Windows.Forms.Label()
        Me._Label3_1_28 = New System.Windows.Forms.Label()
        Me._Label3_1_29 = New System.Windows.Forms.Label()
        Me._Label3_0_16 = New System.Windows.Forms.Label()
        Me._Label3_0_15 = New System.Windows.Forms.Label()
        Me._Label3_0_14 = New System.Windows.Forms.Label()
        Me._Label3_0_13 = New System.Windows.Forms.Label()
        Me._Label3_0_12 = New System.Windows.Forms.Label()
        Me._Label3_0_11 = New System.Windows.Forms.Label()
        Me._Label3_0_10 = New System.Windows.Forms.Label()
        Me._Label3_0_9 = New System.Windows.Forms.Label()
        Me._Label3_0_8 = New System.Windows.Forms.Label()
        Me._Label3_0_7 = New System.Windows.Forms.Label()
        Me._Label3_0_6 = New System.Windows.Forms.Label()
        Me._Label3_0_5 = New System.Windows.Forms.Label()
        Me._Label3_0_4 = New System.Windows.Forms.Label()
        Me._Label3_0_3 = New System.Windows.Forms.Label()
        Me._Label3_0_2 = New System.Windows.Forms.Label()
        Me._Label3_0_1 = New System.Windows.Forms.Label()
        Me._Label3_0_0 = New System.Windows.Forms.Label()
        Me._Frame3_3 = New System.Windows.Forms.GroupBox()
        Me._Label3_2_0 = New System.Windows.Forms.Label()
        Me._Frame3_2 = New System.Windows.Forms.GroupBox()
        Me._Cmd3_0 = New System.Windows.Forms.Button()
        Me._Cmd3_1 = New System.Windows.Forms.Button()
        Me._SSTab1_TabPage4 = New System.Windows.Forms.TabPage()
        Me._Frame4_9 = New System.Windows.Forms.GroupBox()
        Me._Frame4_10 = New System.Windows.Forms.GroupBox()
        Me._Label4_1_0 = New System.Windows.Forms.Label()
        Me._Frame4_11 = New System.Windows.Forms.GroupBox()
        Me._Label4_1_1 = New System.Windows.Forms.Label()
        Me._Frame4_12 = New System.Windows.Forms.GroupBox()
        Me._Label4_1_2 = New System.Windows.Forms.Label()
        Me._Frame4_7 = New System.Windows.Forms.GroupBox()
        Me._Combo4_1 = New System.Windows.Forms.ComboBox()
        Me._Frame4_4 = New System.Windows.Forms.GroupBox()
        Me._Frame4_5 = New System.Windows.Forms.GroupBox()
        Me._Combo4_0 = New System.Windows.Forms.ComboBox()
        Me._Frame4_6 = New System.Windows.Forms.GroupBox()
        Me._Combo4_2 = New System.Windows.Forms.ComboBox()
        Me._Frame4_0 = New System.Windows.Forms.GroupBox()
        Me._Frame4_1 = New System.Windows.Forms.GroupBox()
        Me._Label4_0_0 = New System.Windows.Forms.Label()
        Me._Frame4_2 = New System.Windows.Forms.GroupBox()
        Me._Label4_0_1 = New System.Windows.Forms.Label()
        Me._Frame4_3 = New System.Windows.Forms.GroupBox()
        Me._Label4_0_2 = New System.Windows.Forms.Label()
        Me._Frame4_8 = New System.Windows.Forms.GroupBox()
        Me._Cmd4_0 = New System.Windows.Forms.Button()
        Me._Cmd4_1 = New System.Windows.Forms.Button()
        Me._SSTab1_TabPage5 = New System.Windows.Forms.TabPage()
        Me._Frame5_3 = New System.Windows.Forms.GroupBox()
        Me._Cmd5_0 = New System.Windows.Forms.Button()
        Me._Cmd5_1 = New System.Windows.Forms.Button()
        Me._Frame5_0 = New System.Windows.Forms.GroupBox()
        Me._Label5_2 = New System.Windows.Forms.Label()
        Me._Label5_16 = New System.Windows.Forms.Label()
        Me._Label5_3 = New System.Windows.Forms.Label()
        Me._Label5_17 = New System.Windows.Forms.Label()
        Me._Label5_4 = New System.Windows.Forms.Label()
        Me._Label5_18 = New System.Windows.Forms.Label()
        Me._Label5_5 = New System.Windows.Forms.Label()
        Me._Label5_19 = New System.Windows.Forms.Label()
        Me._Frame5_1 = New System.Windows.Forms.GroupBox()
        Me._Text5_0 = New System.Windows.Forms.TextBox()
        Me._Text5_1 = New System.Windows.Forms.TextBox()
        Me._Text5_2 = New System.Windows.Forms.TextBox()
        Me._Text5_3 = New System.Windows.Forms.TextBox()
        Me._Text5_4 = New System.Windows.Forms.TextBox()
        Me._Text5_5 = New System.Windows.Forms.TextBox()
        Me._Text5_6 = New System.Windows.Forms.TextBox()
        Me._Text5_7 = New System.Windows.Forms.TextBox()
        Me._Label5_6 = New System.Windows.Forms.Label()
        Me._Label5_20 = New System.Windows.Forms.Label()
        Me._Label5_7 = New System.Windows.Forms.Label()
        Me._Label5_21 = New System.Windows.Forms.Label()
        Me._Label5_8 = New System.Windows.Forms.Label()
        Me._Label5_22 = New System.Windows.Forms.Label()
        Me._Label5_9 = New System.Windows.Forms.Label()
        Me._Label5_23 = New System.Windows.Forms.Label()
        Me._Label5_10 = New System.Windows.Forms.Label()
        Me._Label5_24 = New System.Windows.Forms.Label()
        Me._Label5_11 = New System.Windows.Forms.Label()
        Me._Label5_25 = New System.Windows.Forms.Label()
        Me._Label5_30 = New System.Windows.Forms.Label()
        Me._Label5_28 = New System.Windows.Forms.Label()
        Me._Label5_31 = New System.Windows.Forms.Label()
        Me._Label5_29 = New System.Windows.Forms.Label()
        Me._Frame5_2 = New System.Windows.Forms.GroupBox()
        Me._Label5_32 = New System.Windows.Forms.Label()
        Me._Label5_33 = New System.Windows.Forms.Label()
        Me._Label5_34 = New System.Windows.Forms.Label()
        Me._Label5_35 = New System.Windows.Forms.Label()
        Me._Label5_36 = New System.Windows.Forms.Label()
        Me._Label5_37 = New System.Windows.Forms.Label()
        Me._Label5_12 = New System.Windows.Forms.Label()
        Me._Label5_26 = New System.Windows.Forms.Label()
        Me._Label5_13 = New System.Windows.Forms.Label()
        Me._Label5_27 = New System.Windows.Forms.Label()
        Me._SSTab1_TabPage6 = New System.Windows.Forms.TabPage()
        Me._Frame8_15 = New System.Windows.Forms.GroupBox()
        Me._Cmd8_0 = New System.Windows.Forms.Button()
        Me._Cmd8_1 = New System.Windows.Forms.Button()
        Me._Frame8_0 = New System.Windows.Forms.GroupBox()
        Me._Frame8_1 = New System.Windows.Forms.GroupBox()
        Me._Opt8_1_0 = New System.Windows.Forms.RadioButton()
        Me._Opt8_1_1 = New System.Windows.Forms.RadioButton()
        Me._Frame8_2 = New System.Windows.Forms.GroupBox()
        Me._Opt8_2_0 = New System.Windows.Forms.RadioButton()
        Me._Opt8_2_1 = New System.Windows.Forms.RadioButton()
        Me._Frame8_3 = New System.Windows.Forms.GroupBox()
        Me._Label8_2 = New System.Windows.Forms.Label()
        Me._Label8_3 = New System.Windows.Forms.Label()
        Me._Label8_4 = New System.Windows.Forms.Label()
        Me._Label8_5 = New System.Windows.Forms.Label()
        Me._Frame8_4 = New System.Windows.Forms.GroupBox()
        Me._Frame8_5 = New System.Windows.Forms.GroupBox()
        Me._Opt8_3_0 = New System.Windows.Forms.RadioButton()
        Me._Opt8_3_1 = New System.Windows.Forms.RadioButton()
        Me._Frame8_6 = New System.Windows.Forms.GroupBox()
        Me._HScroll8_0 = New System.Windows.Forms.HScrollBar()
        Me._Label8_8 = New System.Windows.Forms.Label()
        Me._Label8_7 = New System.Windows.Forms.Label()
        Me._Label8_6 = New System.Windows.Forms.Label()
        Me._Frame8_7 = New System.Windows.Forms.GroupBox()
        Me.Combo8_1 = New System.Windows.Forms.ComboBox()
        Me._Label8_0 = New System.Windows.Forms.Label()
        Me._Frame8_8 = New System.Windows.Forms.GroupBox()
        Me._Frame8_9 = New System.Windows.Forms.GroupBox()
        Me._Opt8_4_0 = New System.Windows.Forms.RadioButton()
        Me._Opt8_4_1 = New System.Windows.Forms.RadioButton()
        Me._Frame8_10 = New System.Windows.Forms.GroupBox()
        Me._HScroll8_1 = New System.Windows.Forms.HScrollBar()
        Me._Label8_11 = New System.Windows.Forms.Label()
        Me._Label8_10 = New System.Windows.Forms.Label()
        Me._Label8_9 = New System.Windows.Forms.Label()
        Me._Frame8_11 = New System.Windows.Forms.GroupBox()
        Me.Combo8_2 = New System.Windows.Forms.ComboBox()
        Me._Label8_1 = New System.Windows.Forms.Label()
        Me._Frame8_12 = New System.Windows.Forms.GroupBox()
        Me._Frame8_13 = New System.Windows.Forms.GroupBox()
        Me.Combo8_3 = New System.Windows.Forms.ComboBox()
        Me._Frame8_14 = New System.Windows.Forms.GroupBox()
        Me.Combo8_4 = New System.Windows.Forms.ComboBox()
        Me._SSTab1_TabPage7 = New System.Windows.Forms.TabPage()
        Me._Frame7_7 = New System.Windows.Forms.GroupBox()
        Me._Cmd7_0 = New System.Windows.Forms.Button()
        Me._Cmd7_1 = New System.Windows.Forms.Button()
        Me._Frame7_0 = New System.Windows.Forms.GroupBox()
        Me.Combo7_1 = New System.Windows.Forms.ComboBox()
        Me._Option7_5_0 = New System.Windows.Forms.RadioButton()
        Me._Option7_5_1 = New System.Windows.Forms.RadioButton()
        Me.Command7_1 = New System.Windows.Forms.Button()
        Me._Frame7_1 = New System.Windows.Forms.GroupBox()
        Me._Text7_0 = New System.Windows.Forms.TextBox()
        Me._Frame7_2 = New System.Windows.Forms.GroupBox()
        Me._Option7_1_0 = New System.Windows.Forms.RadioButton()
        Me._Option7_1_1 = New System.Windows.Forms.RadioButton()
        Me._Frame7_3 = New System.Windows.Forms.GroupBox()
        Me._Option7_2_0 = New System.Windows.Forms.RadioButton()
        Me._Option7_2_1 = New System.Windows.Forms.RadioButton()
        Me._Frame7_4 = New System.Windows.Forms.GroupBox()
        Me._Text7_1 = New System.Windows.Forms.TextBox()
        Me._Text7_2 = New System.Windows.Forms.TextBox()
        Me._Text7_3 = New System.Windows.Forms.TextBox()
        Me._Label7_3_0 = New System.Windows.Forms.Label()
        Me._Label7_3_1 = New System.Windows.Forms.Label()
        Me._Label7_3_2 = New System.Windows.Forms.Label()
        Me._Label7_3_6 = New System.Windows.Forms.Label()
        Me._Label7_3_5 = New System.Windows.Forms.Label()
        Me._Frame7_9 = New System.Windows.Forms.GroupBox()
        Me._Option7_6_0 = New System.Windows.Forms.RadioButton()
        Me._Option7_6_1 = New System.Windows.Forms.RadioButton()
        Me.Command7_4 = New System.Windows.Forms.Button()
        Me._Frame7_8 = New System.Windows.Forms.GroupBox()
        Me.Combo7_2 = New System.Windows.Forms.ComboBox()
        Me._Label7_4_0 = New System.Windows.Forms.Label()
        Me._Label7_4_2 = New System.Windows.Forms.Label()
        Me._Label7_4_1 = New System.Windows.Forms.Label()
        Me._Frame7_5 = New System.Windows.Forms.GroupBox()
        Me._Option7_3_0 = New System.Windows.Forms.RadioButton()
        Me._Option7_3_1 = New System.Windows.Forms.RadioButton()
        Me._Frame7_6 = New System.Windows.Forms.GroupBox()
        Me._Option7_4_0 = New System.Windows.Forms.RadioButton()
        Me._Option7_4_1 = New System.Windows.Forms.RadioButton()
        Me.Command7_2 = New System.Windows.Forms.Button()
        Me.Command7_3 = New System.Windows.Forms.Button()
        Me._SSTab1_TabPage8 = New System.Windows.Forms.TabPage()
        Me._Frame9_2 = New System.Windows.Forms.GroupBox()
        Me._Cmd9_0 = New System.Windows.Forms.Button()
        Me._Cmd9_1 = New System.Windows.Forms.Button()
        Me._Frame9_0 = New System.Windows.Forms.GroupBox()
        Me.Label9_1 = New System.Windows.Forms.Label()
        Me._Frame9_1 = New System.Windows.Forms.GroupBox()
        Me._Opt9_0 = New System.Windows.Forms.RadioButton()
        Me._Opt9_1 = New System.Windows.Forms.RadioButton()
        Me._Opt9_2 = New System.Windows.Forms.RadioButton()
        Me._Opt9_3 = New System.Windows.Forms.RadioButton()
        Me._Text9_2_0 = New System.Windows.Forms.TextBox()
        Me._Text9_2_1 = New System.Windows.Forms.TextBox()
        Me._Label9_2_0 = New System.Windows.Forms.Label()
        Me._Label9_2_1 = New System.Windows.Forms.Label()
        Me.Line1 = New System.Windows.Forms.Label()
        Me._SSTab1_TabPage9 = New System.Windows.Forms.TabPage()
        Me._Frame6_11 = New System.Windows.Forms.GroupBox()
        Me._Cmd6_4 = New System.Windows.Forms.Button()
        Me._Cmd6_5 = New System.Windows.Forms.Button()
        Me._Frame6_6 = New System.Windows.Forms.GroupBox()
        Me._Frame6_12 = New System.Windows.Forms.GroupBox()
        Me._Opt6_4_0 = New System.Windows.Forms.RadioButton()
        Me._Opt6_4_1 = New System.Windows.Forms.RadioButton()
        Me._Frame6_10 = New System.Windows.Forms.GroupBox()
        Me._Opt6_3_0 = New System.Windows.Forms.RadioButton()
        Me._Opt6_3_1 = New System.Windows.Forms.RadioButton()
        Me._Frame6_7 = New System.Windows.Forms.GroupBox()
        Me._HScroll6_0 = New System.Windows.Forms.HScrollBar()
        Me._Label6_3_2 = New System.Windows.Forms.Label()
        Me._Label6_3_0 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me._Frame6_9 = New System.Windows.Forms.GroupBox()
        Me.Combo6_2 = New System.Windows.Forms.ComboBox()
        Me._Frame6_4 = New System.Windows.Forms.GroupBox()
        Me._Label6_2_0 = New System.Windows.Forms.Label()
        Me._Label6_2_1 = New System.Windows.Forms.Label()
        Me._Label6_2_2 = New System.Windows.Forms.Label()
        Me._Frame6_2 = New System.Windows.Forms.GroupBox()
        Me._Cmd6_1 = New System.Windows.Forms.Button()
        Me.Text6 = New System.Windows.Forms.TextBox()
        Me._Cmd6_2 = New System.Windows.Forms.Button()
        Me._Frame6_5 = New System.Windows.Forms.GroupBox()
        Me._Cmd6_3 = New System.Windows.Forms.Button()
        Me._Frame6_0 = New System.Windows.Forms.GroupBox()
        Me.Combo6_1 = New System.Windows.Forms.ComboBox()
        Me._Opt6_0 = New System.Windows.Forms.RadioButton()
        Me._Opt6_1 = New System.Windows.Forms.RadioButton()
        Me._Cmd6_0 = New System.Windows.Forms.Button()
        Me.Image2 = New System.Windows.Forms.PictureBox()
        Me.Image1 = New System.Windows.Forms.PictureBox()
        Me.Tab0_GrpArray = New System.Windows.Forms.GroupBox(5) {}
        Me.Tab1_GrpArray = New System.Windows.Forms.GroupBox(21) {}
        Me.Tab2_GrpArray = New System.Windows.Forms.GroupBox(5) {}
        Me.Tab3_GrpArray = New System.Windows.Forms.GroupBox(3) {}
        Me.Tab4_GrpArray = New System.Windows.Forms.GroupBox(8) {}
        Me.Tab5_GrpArray = New System.Windows.Forms.GroupBox(3) {}
        Me.Tab6_GrpArray = New System.Windows.Forms.GroupBox(5) {}
        Me.Tab7_GrpArray = New System.Windows.Forms.GroupBox(9) {}
        Me.Tab8_GrpArray = New System.Windows.Forms.GroupBox(15) {}
        Me.Tab9_GrpArray = New System.Windows.Forms.GroupBox(2) {}
        Me.Tab1_HScrollArray = New System.Windows.Forms.HScrollBar(5) {}
        Me.Tab2_HScrollArray = New System.Windows.Forms.HScrollBar(1) {}
        Me.Tab8_HScrollArray = New System.Windows.Forms.HScrollBar(1) {}
        Me.Tab4_CmbArray = New System.Windows.Forms.ComboBox(2) {}
        Me.Tab0_Lbl3Array = New System.Windows.Forms.Label(2) {}
        Me.Tab0_Lbl4Array = New System.Windows.Forms.Label(2) {}
        Me.Tab0_Lbl5Array = New System.Windows.Forms.Label(1) {}
        Me.Tab0_Lbl9Array = New System.Windows.Forms.Label(2) {}
        Me.Tab1_Lbl1Array = New System.Windows.Forms.Label(4) {}
        Me.Tab1_Lbl2Array = New System.Windows.Forms.Label(4) {}
        Me.Tab1_Lbl3Array = New System.Windows.Forms.Label(5) {}
        Me.Tab2_Lbl1Array = New System.Windows.Forms.Label(17) {}
        Me.Tab2_Lbl2Array = New System.Windows.Forms.Label(17) {}
        Me.Tab2_Lbl3Array = New System.Windows.Forms.Label(29) {}
        Me.Tab2_Lbl4Array = New System.Windows.Forms.Label(29) {}
        Me.Tab2_Lbl5Array = New System.Windows.Forms.Label(0) {}
        Me.Tab3_Lbl0Array = New System.Windows.Forms.Label(16) {}
        Me.Tab3_Lbl1Array = New System.Windows.Forms.Label(29) {}
        Me.Tab3_Lbl2Array = New System.Windows.Forms.Label(0) {}
        Me.Tab4_Lbl0Array = New System.Windows.Forms.Label(2) {}
        Me.Tab5_LblArray = New System.Windows.Forms.Label(37) {}
        Me.Tab6_Lbl2Array = New System.Windows.Forms.Label(2) {}
        Me.Tab7_Lbl3Array = New System.Windows.Forms.Label(6) {}
        Me.Tab7_Lbl4Array = New System.Windows.Forms.Label(2) {}
        Me.Tab8_LblArray = New System.Windows.Forms.Label(11) {}
        Me.Tab9_Lbl2Array = New System.Windows.Forms.Label(1) {}
        Me.MainForm_RadioButtonListTab1_1 = New System.Windows.Forms.RadioButton(1) {}
        Me.MainForm_RadioButtonListTab1_2 = New System.Windows.Forms.RadioButton(1) {}
        Me.MainForm_RadioButtonListTab1_4 = New System.Windows.Forms.RadioButton(1) {}
        Me.MainForm_RadioButtonListTab1_5 = New System.Windows.Forms.RadioButton(1) {}
        Me.MainForm_RadioButtonListTab1_6 = New System.Windows.Forms.RadioButton(1) {}
        Me.MainForm_RadioButtonListTab1_7 = New System.Windows.Forms.RadioButton(1) {}
        Me.MainForm_RadioButtonListTab1_9 = New System.Windows.Forms.RadioButton(1) {}
        Me.MainForm_RadioButtonListTab6 = New System.Windows.Forms.RadioButton(1) {}
        Me.MainForm_RadioButtonListTab7_1 = New System.Windows.Forms.RadioButton(1) {}
        Me.MainForm_RadioButtonListTab7_2 = New System.Windows.Forms.RadioButton(1) {}
        Me.MainForm_RadioButtonListTab7_3 = New System.Windows.Forms.RadioButton(1) {}
        Me.MainForm_RadioButtonListTab7_4 = New System.Windows.Forms.RadioButton(1) {}
        Me.MainForm_RadioButtonListTab7_5 = New System.Windows.Forms.RadioButton(1) {}
        Me.MainForm_RadioButtonListTab7_6 = New System.Windows.Forms.RadioButton(1) {}
        Me.MainForm_RadioButtonListTab8_1 = New System.Windows.Forms.RadioButton(1) {}
        Me.MainForm_RadioButtonListTab8_2 = New System.Windows.Forms.RadioButton(1) {}
        Me.MainForm_RadioButtonListTab8_3 = New System.Windows.Forms.RadioButton(1) {}
        Me.MainForm_RadioButtonListTab8_4 = New System.Windows.Forms.RadioButton(1) {}
        Me.MainForm_RadioButtonListTab9 = New System.Windows.Forms.RadioButton(3) {}
        Me.MainForm_PictureBoxListTab0 = New System.Windows.Forms.PictureBox(5) {}
        Me.MainForm_TextBoxListTab5 = New System.Windows.Forms.TextBox(7) {}
        Me.MainForm_TextBoxListTab7 = New System.Windows.Forms.TextBox(3) {}
        Me.MainForm_TextBoxListTab9_2 = New System.Windows.Forms.TextBox(1) {}
        Me.MainForm_CheckBoxsList = New System.Windows.Forms.CheckBox(1) {}
        Me.MainForm_CheckBoxsList(0) = Check2_0
        Me.MainForm_CheckBoxsList(1) = Check2_1
        Me.SSTab1.SuspendLayout()
        Me._SSTab1_TabPage0.SuspendLayout()
        Me._Frame0_0.SuspendLayout()
        Me._Frame0_11.SuspendLayout()
        CType(Me._Pic0_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Pic0_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Pic0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._Frame0_9.SuspendLayout()
        Me._Frame0_8.SuspendLayout()
        Me._Frame0_7.SuspendLayout()
        Me._Frame0_6.SuspendLayout()
        Me._Frame0_5.SuspendLayout()
        CType(Me._Pic0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._Frame0_1.SuspendLayout()
        Me._Frame0_2.SuspendLayout()
        Me._Frame0_3.SuspendLayout()
        CType(Me._Pic0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._Frame0_4.SuspendLayout()
        CType(Me._Pic0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._SSTab1_TabPage1.SuspendLayout()
        Me._Frame1_23.SuspendLayout()
        Me._Frame1_25.SuspendLayout()
        Me._Frame1_24.SuspendLayout()
        Me._Frame1_17.SuspendLayout()
        Me._Frame1_11.SuspendLayout()
        Me._Frame1_14.SuspendLayout()
        Me._Frame1_6.SuspendLayout()
        Me._Frame1_7.SuspendLayout()
        Me._Frame1_8.SuspendLayout()
        Me._Frame1_13.SuspendLayout()
        Me._Frame1_0.SuspendLayout()
        Me._Frame1_22.SuspendLayout()
        Me._Frame1_5.SuspendLayout()
        Me._Frame1_1.SuspendLayout()
        Me._Frame1_2.SuspendLayout()
        Me._Frame1_3.SuspendLayout()
        Me._Frame1_4.SuspendLayout()
        Me._Frame1_16.SuspendLayout()
        Me._Frame1_15.SuspendLayout()
        Me._Frame1_21.SuspendLayout()
        Me._Frame1_12.SuspendLayout()
        Me._SSTab1_TabPage2.SuspendLayout()
        Me._Frame2_7.SuspendLayout()
        Me._Frame2_6.SuspendLayout()
        Me._Frame2_2.SuspendLayout()
        Me._Frame2_3.SuspendLayout()
        Me._Frame2_0.SuspendLayout()
        Me._Frame2_1.SuspendLayout()
        Me._Frame2_5.SuspendLayout()
        Me._Frame2_4.SuspendLayout()
        Me._SSTab1_TabPage3.SuspendLayout()
        Me._Frame3_4.SuspendLayout()
        Me._Frame3_0.SuspendLayout()
        Me._Frame3_1.SuspendLayout()
        Me._Frame3_3.SuspendLayout()
        Me._Frame3_2.SuspendLayout()
        Me._SSTab1_TabPage4.SuspendLayout()
        Me._Frame4_9.SuspendLayout()
        Me._Frame4_10.SuspendLayout()
        Me._Frame4_11.SuspendLayout()
        Me._Frame4_12.SuspendLayout()
        Me._Frame4_7.SuspendLayout()
        Me._Frame4_4.SuspendLayout()
        Me._Frame4_5.SuspendLayout()
        Me._Frame4_6.SuspendLayout()
        Me._Frame4_0.SuspendLayout()
        Me._Frame4_1.SuspendLayout()
        Me._Frame4_2.SuspendLayout()
        Me._Frame4_3.SuspendLayout()
        Me._Frame4_8.SuspendLayout()
        Me._SSTab1_TabPage5.SuspendLayout()
        Me._Frame5_3.SuspendLayout()
        Me._Frame5_0.SuspendLayout()
        Me._Frame5_1.SuspendLayout()
        Me._Frame5_2.SuspendLayout()
        Me._SSTab1_TabPage6.SuspendLayout()
        Me._Frame8_15.SuspendLayout()
        Me._Frame8_0.SuspendLayout()
        Me._Frame8_1.SuspendLayout()
        Me._Frame8_2.SuspendLayout()
        Me._Frame8_3.SuspendLayout()
        Me._Frame8_4.SuspendLayout()
        Me._Frame8_5.SuspendLayout()
        Me._Frame8_6.SuspendLayout()
        Me._Frame8_7.SuspendLayout()
        Me._Frame8_8.SuspendLayout()
        Me._Frame8_9.SuspendLayout()
        Me._Frame8_10.SuspendLayout()
        Me._Frame8_11.SuspendLayout()
        Me._Frame8_12.SuspendLayout()
        Me._Frame8_13.SuspendLayout()
        Me._Frame8_14.SuspendLayout()
        Me._SSTab1_TabPage7.SuspendLayout()
        Me._Frame7_7.SuspendLayout()
        Me._Frame7_0.SuspendLayout()
        Me._Frame7_1.SuspendLayout()
        Me._Frame7_2.SuspendLayout()
        Me._Frame7_3.SuspendLayout()
        Me._Frame7_4.SuspendLayout()
        Me._Frame7_9.SuspendLayout()
        Me._Frame7_8.SuspendLayout()
        Me._Frame7_5.SuspendLayout()
        Me._Frame7_6.SuspendLayout()
        Me._SSTab1_TabPage8.SuspendLayout()
        Me._Frame9_2.SuspendLayout()
        Me._Frame9_0.SuspendLayout()
        Me._Frame9_1.SuspendLayout()
        Me._SSTab1_TabPage9.SuspendLayout()
        Me._Frame6_11.SuspendLayout()
        Me._Frame6_6.SuspendLayout()
        Me._Frame6_12.SuspendLayout()
        Me._Frame6_10.SuspendLayout()
        Me._Frame6_7.SuspendLayout()
        Me._Frame6_9.SuspendLayout()
        Me._Frame6_4.SuspendLayout()
        Me._Frame6_2.SuspendLayout()
        Me._Frame6_5.SuspendLayout()
        Me._Frame6_0.SuspendLayout()
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.ToolTip1.Active = True
        Me.Timer1.Interval = 200
        Me.Timer2.Interval = 10
        Me.CmdMin.BackColor = System.Drawing.SystemColors.Control
        Me.CmdMin.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdMin.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdMin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdMin.Location = New System.Drawing.Point(447, 569)
        Me.CmdMin.Name = "CmdMin"
        Me.CmdMin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdMin.Size = New System.Drawing.Size(97, 27)
        Me.CmdMin.TabIndex = 1
        Me.CmdMin.Text = "Minimize"
        Me.CmdMin.UseVisualStyleBackColor = False
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage0)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage1)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage2)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage3)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage4)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage5)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage6)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage7)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage8)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage9)
        Me.SSTab1.ItemSize = New System.Drawing.Size(92, 18)
        Me.SSTab1.Location = New System.Drawing.Point(0, 0)
        Me.SSTab1.Multiline = True
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.SelectedIndex = 0
        Me.SSTab1.Size = New System.Drawing.Size(551, 562)
        Me.SSTab1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.SSTab1.TabIndex = 0
        Me._SSTab1_TabPage0.Controls.Add(Me._Frame0_0)
        Me._SSTab1_TabPage0.Controls.Add(Me._Frame0_9)
        Me._SSTab1_TabPage0.Controls.Add(Me._Frame0_8)
        Me._SSTab1_TabPage0.Controls.Add(Me._Frame0_7)
        Me._SSTab1_TabPage0.Controls.Add(Me._Frame0_6)
        Me._SSTab1_TabPage0.Controls.Add(Me._Frame0_5)
        Me._SSTab1_TabPage0.Controls.Add(Me._Frame0_1)
        Me._SSTab1_TabPage0.Location = New System.Drawing.Point(4, 40)
        Me._SSTab1_TabPage0.Name = "_SSTab1_TabPage0"
        Me._SSTab1_TabPage0.Size = New System.Drawing.Size(543, 518)
        Me._SSTab1_TabPage0.TabIndex = 0
        Me._SSTab1_TabPage0.Text = "Status"
        Me._Frame0_0.BackColor = System.Drawing.SystemColors.Control
        Me._Frame0_0.Controls.Add(Me._Frame0_11)
        Me._Frame0_0.Controls.Add(Me.WebBrowser1)
        Me._Frame0_0.Controls.Add(Me._Pic0_0)
        Me._Frame0_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame0_0.Location = New System.Drawing.Point(8, 4)
        Me._Frame0_0.Name = "_Frame0_0"
        Me._Frame0_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame0_0.Size = New System.Drawing.Size(525, 223)
        Me._Frame0_0.TabIndex = 0
        Me._Frame0_0.TabStop = False
        Me._Frame0_0.Text = "Printer Status"
        Me.Tab0_GrpArray(0) = _Frame0_0
        Me._Frame0_11.BackColor = System.Drawing.SystemColors.Control
        Me._Frame0_11.BorderColor = System.Drawing.Color.Transparent
        Me._Frame0_11.Controls.Add(Me._Pic0_4)
        Me._Frame0_11.Controls.Add(Me._Pic0_5)
        Me._Frame0_11.Controls.Add(Me.Label0_1)
        Me._Frame0_11.Controls.Add(Me.Label0_6)
        Me._Frame0_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame0_11.Location = New System.Drawing.Point(6, 12)
        Me._Frame0_11.Name = "_Frame0_11"
        Me._Frame0_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame0_11.Size = New System.Drawing.Size(352, 205)
        Me._Frame0_11.TabIndex = 0
        Me._Frame0_11.TabStop = False
        Me._Pic0_4.BackColor = System.Drawing.SystemColors.Control
        Me._Pic0_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Pic0_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Pic0_4.Location = New System.Drawing.Point(8, 24)
        Me._Pic0_4.Name = "_Pic0_4"
        Me._Pic0_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Pic0_4.Size = New System.Drawing.Size(96, 80)
        Me._Pic0_4.TabIndex = 0
        Me._Pic0_4.TabStop = False
        Me.MainForm_PictureBoxListTab0(4) = _Pic0_4
        Me._Pic0_5.BackColor = System.Drawing.SystemColors.Control
        Me._Pic0_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Pic0_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Pic0_5.Location = New System.Drawing.Point(8, 116)
        Me._Pic0_5.Name = "_Pic0_5"
        Me._Pic0_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Pic0_5.Size = New System.Drawing.Size(96, 80)
        Me._Pic0_5.TabIndex = 1
        Me._Pic0_5.TabStop = False
        Me.MainForm_PictureBoxListTab0(5) = _Pic0_5
        Me.Label0_1.BackColor = System.Drawing.SystemColors.Control
        Me.Label0_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label0_1.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label0_1.ForeColor = System.Drawing.Color.Blue
        Me.Label0_1.Location = New System.Drawing.Point(110, 42)
        Me.Label0_1.Name = "Label0_1"
        Me.Label0_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label0_1.Size = New System.Drawing.Size(238, 22)
        Me.Label0_1.TabIndex = 2
        Me.Label0_1.Text = "Ready"
        Me.Label0_6.BackColor = System.Drawing.SystemColors.Control
        Me.Label0_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label0_6.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label0_6.ForeColor = System.Drawing.Color.Blue
        Me.Label0_6.Location = New System.Drawing.Point(110, 142)
        Me.Label0_6.Name = "Label0_6"
        Me.Label0_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label0_6.Size = New System.Drawing.Size(238, 22)
        Me.Label0_6.TabIndex = 3
        Me.Label0_6.Text = "Ready"
        Me.WebBrowser1.Location = New System.Drawing.Point(364, 18)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScrollBarsEnabled = False
        Me.WebBrowser1.Size = New System.Drawing.Size(153, 140)
        Me.WebBrowser1.TabIndex = 1
        Me.WebBrowser1.TabStop = False
        Me._Pic0_0.BackColor = System.Drawing.SystemColors.Control
        Me._Pic0_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Pic0_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Pic0_0.Location = New System.Drawing.Point(364, 166)
        Me._Pic0_0.Name = "_Pic0_0"
        Me._Pic0_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Pic0_0.Size = New System.Drawing.Size(153, 48)
        Me._Pic0_0.TabIndex = 2
        Me._Pic0_0.TabStop = False
        Me.MainForm_PictureBoxListTab0(0) = _Pic0_0
        Me._Frame0_9.BackColor = System.Drawing.SystemColors.Control
        Me._Frame0_9.Controls.Add(Me._Label0_9_1)
        Me._Frame0_9.Controls.Add(Me._Combo2_0)
        Me._Frame0_9.Controls.Add(Me._Label0_9_2)
        Me._Frame0_9.Controls.Add(Me._Combo2_1)
        Me._Frame0_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame0_9.Location = New System.Drawing.Point(312, 427)
        Me._Frame0_9.Name = "_Frame0_9"
        Me._Frame0_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame0_9.Size = New System.Drawing.Size(221, 87)
        Me._Frame0_9.TabIndex = 6
        Me._Frame0_9.TabStop = False
        Me._Frame0_9.Text = "Print Job"
        Me._Label0_9_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label0_9_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label0_9_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label0_9_1.Location = New System.Drawing.Point(8, 25)
        Me._Label0_9_1.Name = "_Label0_9_1"
        Me._Label0_9_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label0_9_1.Size = New System.Drawing.Size(70, 18)
        Me._Label0_9_1.TabIndex = 0
        Me._Label0_9_1.Text = "Owner"
        Me.Tab0_Lbl9Array(1) = _Label0_9_1
        Me._Combo2_0.BackColor = System.Drawing.SystemColors.Window
        Me._Combo2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo2_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo2_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Combo2_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Combo2_0.Location = New System.Drawing.Point(80, 22)
        Me._Combo2_0.Name = "_Combo2_0"
        Me._Combo2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo2_0.Size = New System.Drawing.Size(133, 23)
        Me._Combo2_0.TabIndex = 1
        Me._Label0_9_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label0_9_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label0_9_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label0_9_2.Location = New System.Drawing.Point(8, 57)
        Me._Label0_9_2.Name = "_Label0_9_2"
        Me._Label0_9_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label0_9_2.Size = New System.Drawing.Size(70, 18)
        Me._Label0_9_2.TabIndex = 2
        Me._Label0_9_2.Text = "Document"
        Me.Tab0_Lbl9Array(2) = _Label0_9_2
        Me._Combo2_1.BackColor = System.Drawing.SystemColors.Window
        Me._Combo2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo2_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo2_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Combo2_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Combo2_1.Location = New System.Drawing.Point(80, 54)
        Me._Combo2_1.Name = "_Combo2_1"
        Me._Combo2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo2_1.Size = New System.Drawing.Size(133, 23)
        Me._Combo2_1.TabIndex = 3
        Me._Frame0_8.BackColor = System.Drawing.SystemColors.Control
        Me._Frame0_8.Controls.Add(Me.Combo0)
        Me._Frame0_8.Controls.Add(Me.Cmd0_2)
        Me._Frame0_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame0_8.Location = New System.Drawing.Point(8, 427)
        Me._Frame0_8.Name = "_Frame0_8"
        Me._Frame0_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame0_8.Size = New System.Drawing.Size(300, 87)
        Me._Frame0_8.TabIndex = 5
        Me._Frame0_8.TabStop = False
        Me._Frame0_8.Text = "Printer"
        Me.Combo0.BackColor = System.Drawing.SystemColors.Window
        Me.Combo0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo0.Location = New System.Drawing.Point(8, 22)
        Me.Combo0.Name = "Combo0"
        Me.Combo0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo0.Size = New System.Drawing.Size(284, 23)
        Me.Combo0.TabIndex = 0
        Me.Cmd0_2.BackColor = System.Drawing.SystemColors.Control
        Me.Cmd0_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd0_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd0_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd0_2.Location = New System.Drawing.Point(219, 53)
        Me.Cmd0_2.Name = "Cmd0_2"
        Me.Cmd0_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd0_2.Size = New System.Drawing.Size(73, 25)
        Me.Cmd0_2.TabIndex = 1
        Me.Cmd0_2.Text = "Refresh"
        Me.Cmd0_2.UseVisualStyleBackColor = False
        Me._Frame0_7.BackColor = System.Drawing.SystemColors.Control
        Me._Frame0_7.Controls.Add(Me.Label0_8)
        Me._Frame0_7.Controls.Add(Me.Cmd0_1)
        Me._Frame0_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame0_7.Location = New System.Drawing.Point(238, 360)
        Me._Frame0_7.Name = "_Frame0_7"
        Me._Frame0_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame0_7.Size = New System.Drawing.Size(295, 63)
        Me._Frame0_7.TabIndex = 4
        Me._Frame0_7.TabStop = False
        Me._Frame0_7.Text = "Print Counter"
        Me.Label0_8.BackColor = System.Drawing.Color.FromARGB(192, 255, 255)
        Me.Label0_8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label0_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label0_8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label0_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label0_8.Location = New System.Drawing.Point(17, 28)
        Me.Label0_8.Name = "Label0_8"
        Me.Label0_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label0_8.Size = New System.Drawing.Size(177, 18)
        Me.Label0_8.TabIndex = 0
        Me.Label0_8.Text = "0"
        Me.Label0_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Cmd0_1.BackColor = System.Drawing.SystemColors.Control
        Me.Cmd0_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd0_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd0_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd0_1.Location = New System.Drawing.Point(208, 24)
        Me.Cmd0_1.Name = "Cmd0_1"
        Me.Cmd0_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd0_1.Size = New System.Drawing.Size(73, 25)
        Me.Cmd0_1.TabIndex = 1
        Me.Cmd0_1.Text = "Clear"
        Me.Cmd0_1.UseVisualStyleBackColor = False
        Me._Frame0_6.BackColor = System.Drawing.SystemColors.Control
        Me._Frame0_6.Controls.Add(Me.Label0_7)
        Me._Frame0_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame0_6.Location = New System.Drawing.Point(238, 296)
        Me._Frame0_6.Name = "_Frame0_6"
        Me._Frame0_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame0_6.Size = New System.Drawing.Size(295, 60)
        Me._Frame0_6.TabIndex = 3
        Me._Frame0_6.TabStop = False
        Me._Frame0_6.Text = "Film Type"
        Me.Label0_7.BackColor = System.Drawing.Color.FromARGB(192, 255, 255)
        Me.Label0_7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label0_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label0_7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label0_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label0_7.Location = New System.Drawing.Point(17, 26)
        Me.Label0_7.Name = "Label0_7"
        Me.Label0_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label0_7.Size = New System.Drawing.Size(261, 18)
        Me.Label0_7.TabIndex = 0
        Me.Label0_7.Text = "Standard(1000)"
        Me.Label0_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Frame0_5.BackColor = System.Drawing.SystemColors.Control
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
        Me.InitializeComponentPart8()
    End Sub
#End Region
End Class
