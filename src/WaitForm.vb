' Wait dialog that checks Check_Card_Position every 500 ms and closes itself, reporting the result
' through giSettingOkFlag: 2 when the check returns False and -2 when the user cancels.
Option Strict Off
Option Explicit On
Friend Class WaitForm
	Inherits System.Windows.Forms.Form

    Private Sub WaitForm_Load(ByVal Sender As Object, ByVal Events As System.EventArgs) Handles MyBase.Load
        TimerWait.Enabled = False
        TimerWait.Interval = 500
        TimerWait.Enabled = True
    End Sub

    Private Sub CmdCancel_Click(ByVal Sender As Object, ByVal Events As System.EventArgs) Handles CmdCancel.Click
        ' The timer is stopped before closing so that no later tick can overwrite the -2.
        TimerWait.Enabled = False
        giSettingOkFlag = -2
        Me.Close()
    End Sub

	Private Sub TimerWait_Tick(ByVal Sender As Object, ByVal Events As System.EventArgs) Handles TimerWait.Tick
		' MOD START 2021.06.15 パネルの板金部品の数が少なくなっているので、所定位置の時だけ原点補正実行
		If Check_Card_Position() = False Then
			giSettingOkFlag = 2
			TimerWait.Enabled = False
			Me.Close()
		End If
		' MOD END 2021.06.15
	End Sub

End Class
