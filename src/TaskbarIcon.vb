''' <summary>
''' Form that owns the tray icon. CreateIcon must run before iconMenu_Change, because
''' notifyIcon1 is created there.
''' </summary>
Public NotInheritable Class TaskbarIcon
	Inherits System.Windows.Forms.Form

	Public Sub New()
	End Sub

	' Create icon on the system tray
	Public Sub CreateIcon()
		components = New System.ComponentModel.Container

		' Create the NotifyIcon, give it an icon, assign a context menu, text for the tray
		' icon's tool tip, and make it visible.

		'
		' contextMenu1
		'
		contextMenu1 = New System.Windows.Forms.ContextMenu
		menuItem1 = New System.Windows.Forms.MenuItem
		menuItem2 = New System.Windows.Forms.MenuItem
		contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItem1})
		contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItem2})

		'
		' menuItem1
		'
		Me.menuItem1.Index = 0
		Me.menuItem1.Text = "Exit"

		'
		' menuItem2
		'
		Me.menuItem2.Index = 0
		Me.menuItem2.Text = "Open the Status Monitor"

		notifyIcon1 = New System.Windows.Forms.NotifyIcon(components)
		notifyIcon1.Icon = New System.Drawing.Icon("StatusMonitor.ico")
		' The menu starts detached; only iconMenu_Change(DISP_MINI) attaches it.
		notifyIcon1.ContextMenu = Nothing
		notifyIcon1.Text = STR_TITLE
		notifyIcon1.Visible = True
	End Sub

	Private Sub notifyIcon1_DoubleClick(ByVal Sender As Object, ByVal Events As EventArgs) Handles notifyIcon1.DoubleClick
		iconMenu_Change(DISP_NORMAL)
	End Sub

	Private Sub menuItem1_Click(ByVal Sender As Object, ByVal Events As EventArgs) Handles menuItem1.Click
		' -1 in giMinForm is the exit request.
		giMinForm = DISP_END 'exit
	End Sub

	Private Sub menuItem2_Click(ByVal Sender As Object, ByVal Events As EventArgs) Handles menuItem2.Click
		iconMenu_Change(DISP_NORMAL)
	End Sub

	''' <summary>
	''' Stores menuType in giMinForm. The context menu is attached only for 1; any other value
	''' removes it.
	''' </summary>
	Public Sub iconMenu_Change(ByVal menuType As Integer)
		giMinForm = menuType
		If (menuType = DISP_MINI) Then
			notifyIcon1.ContextMenu = contextMenu1
		Else
			notifyIcon1.ContextMenu = Nothing
		End If
	End Sub

End Class
