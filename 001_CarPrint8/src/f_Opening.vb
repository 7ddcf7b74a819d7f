''' <summary>
''' Shows a splash window titled with the program name that closes itself: Load stops Timer1, sets a
''' 2000 ms interval and restarts it, so the first Tick, about two seconds later, calls Close.
''' </summary>
Friend Class f_Opening
	
	Private Sub Opening_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		' Timerを使用不能にする
		Timer1.Enabled = False
		
		' 非表示の時間を設定する
		Timer1.Interval = 2000
		
		' タイトルバーの文字を設定する
		Me.Text = "Car Print By Sample Systems Inc."
		
		' Timerを使用可能にする
		Timer1.Enabled = True
		
	End Sub
	
	Private Sub Opening_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		
	End Sub
	
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		
		' 閉じる
		Me.Close()
		
	End Sub
End Class
