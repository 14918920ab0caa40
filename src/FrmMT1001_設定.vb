''' <summary>
''' Sets up the settings screen for the product master maintenance when it is shown, then asks for a
''' password and closes on a mismatch. The Shown handler fills the header and function-key panel,
''' copies the panel's enabled flags into Fkey and then calls sub処理開始. Physical F1 to F12 presses
''' are forwarded to the panel as numbers 1 to 12. The panel reports them back through cntFkey_Down,
''' where only F1 does anything (it closes the form).
''' </summary>
Public Class FrmMT1001_設定

	Private Fkey(24) As Boolean

	Private Const F終了 As Integer = 1
	Private Const F中止 As Integer = 3
	Private Const F実行 As Integer = 12

	''' <summary>
	''' 表示時の初期設定
	''' </summary>
	Private Sub FrmMT1001_設定_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
		Me.CntHP.mcntHP_Init()
		Me.CntFP.mcntFP_Init()
		'-----------------------------------------------------------
		'CntHP
		'-----------------------------------------------------------
		With Me.CntHP
			.mcntHP_NAME(0) = "商品マスター メンテナンス　設定"
			.mcntHP_Disp()
		End With
		'-----------------------------------------------------------
		'CntFP
		'-----------------------------------------------------------
		With Me.CntFP
			' Slot 0 is enabled as well as the three visible keys, but the copy loop below starts
			' at 1, so Fkey(0) is never read from the panel.
			.mcntFPintF_FUNC(0) = True
			'-----------------------------------------------------------
			.mcntFPintF_FUNC(F終了) = True
			.mcntFPstrL_NAME(F終了) = "F1"
			.mcntFPstrB_NAME(F終了) = "終了"
			.mcntFPcolBColor(F終了) = System.Drawing.Color.LightCoral
			.mcntFPcolFColor(F終了) = System.Drawing.Color.Black
			'-----------------------------------------------------------
			.mcntFPintF_FUNC(F中止) = True
			.mcntFPstrL_NAME(F中止) = "F3"
			.mcntFPstrB_NAME(F中止) = "中止"
			.mcntFPcolBColor(F中止) = System.Drawing.Color.LightPink
			.mcntFPcolFColor(F中止) = System.Drawing.Color.Red
			'-----------------------------------------------------------
			.mcntFPintF_FUNC(F実行) = True
			.mcntFPstrL_NAME(F実行) = "F12"
			.mcntFPstrB_NAME(F実行) = "実行"
			.mcntFPcolBColor(F実行) = System.Drawing.Color.WhiteSmoke
			.mcntFPcolFColor(F実行) = System.Drawing.Color.DarkGreen
			'-----------------------------------------------------------
			For i As Integer = 1 To 24
				' Fkey takes a snapshot of slots 1 to 24 after the three keys are set, so a later
				' change on the panel is not seen here.
				Fkey(i) = .mcntFPintF_FUNC(i)
			Next
			.cntsubFP_Disp(1)
		End With
		'-------------------------------------------------
		sub処理開始()

	End Sub

	''' <summary>
	''' キーDown時の処理
	''' </summary>
	Private Sub FrmMT1001_設定_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		If e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F12 Then
			' Keys.F1 is 112 and Keys.F12 is 123, so subtracting 111 maps them to 1 to 12. For
			' example, F12 gives 12, which matches F実行.
			Me.CntFP.cntFkey_Down_Chk(e.KeyCode - 111)
		End If
	End Sub

	''' <summary>
	'''  キーUP時の処理
	''' </summary>
	Private Sub FrmMT1001_設定_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
	End Sub

	''' <summary>
	''' ファンクションキー押下時の処理
	''' </summary>
	''' <param name="e">押下されたキー番号</param>
	Private Sub CntFP_cntFkey_Down(ByVal e As Integer) Handles CntFP.cntFkey_Down
		Select Case e
			Case F終了
				Me.Close()
			' F3 and F12 are enabled and drawn but have no action.
			Case F中止
			Case F実行

		End Select
	End Sub

	''' <summary>
	''' 開始処理(パスワートの入力)
	''' </summary>
	Private Sub sub処理開始()
		'パスワード入力欄表示
		gobjPassWord.ShowDialog()
		' A mismatch shows the message and then closes the form. Because this runs from Shown, the
		' form has already appeared once.
		If gobjPassWord.mintPassWord <> gintIniSuperPassWord Then					 'パスワードチェック
			MsgBox("パスワードが違います。処理を終了します。")
			Me.Close()
		End If

	End Sub
End Class
