Module MidaVoMsgBox
	''' <summary>
	''' These public fields are the only channel into and out of ComFrmMsgBox. Every Show routine
	''' sets them all before ShowDialog, so they must not be changed between the set-up and the
	''' call.
	''' </summary>
	Public PubIntMsgBoxType As Integer                 '１：OKとCancel付のMsgBox
	Public PubIntMsgBoxDefBtn As Integer               'ﾈﾙﾛ： 初期ボタン（OK or Retry） １：初期ボタン（Cancel or abort）
	Public PubIntMsgBoxReturn As Integer                  '０：OK or Retry or yes : 1:Cancel or no : 2:abort                
	Public PubStrMsgBoxICON As String
	Public PubStrMsgBoxMsgString As String
	Public PubStrMsgBoxTitleString As String

	''' <summary>
	''' 0 disables auto-close; for example, 5000 closes the dialog after 5 seconds.
	''' </summary>
	Public PubIntMsgInterval As Integer               'Msg自動Close時間間隔（ミリセカンド）
	'      0 or 空白=自動閉じる機能なし
	'       PubIntMsgInterval = 5000　→　5秒後閉じる

	'-----------------この、PrjComMsgBox.basは共通であり、個別の追加、削除は不可（ソースインポート等引っかかります）----------
	'機能：　ＭｓｇＢｏｘメッセージを表示
	'返り値：　なし
	'引数：　インスト: メッセージ、タイトル、ICON種類、Bep有無
	' ======================================================================================
	'*                        メッセージボックス表示サブルーチン                          *
	' ======================================================================================
	Public Sub S_MsgBox(ByRef InStrMsg As String, ByRef InTyp As String, ByRef InBep As Integer)

		PubIntMsgBoxType = 1               '１：OKとCancel付のMsgBox
		PubIntMsgBoxDefBtn = 0             'ﾈﾙﾛ： 初期ボタン（OK or Retry） １：初期ボタン（Cancel or abort）
		PubStrMsgBoxTitleString = "SampleWorksInc"                  'MsgBoxタイトル
		PubStrMsgBoxMsgString = InStrMsg                          'MsgBoxメッセージ？
		' "C" is stored as "E". An unlisted type leaves the icon from the previous call unchanged.
		Select Case InTyp
			Case "S" : PubStrMsgBoxICON = "S"        '表示するICON：ストップ！
			Case "Q" : PubStrMsgBoxICON = "Q"        '表示するICON：ハテナ
			Case "I" : PubStrMsgBoxICON = "I"        '表示するICON：問診：ICON無し（ICON = ICONエラー）
			Case "C"                            '表示するICON：ビックリマーク
				PubStrMsgBoxICON = "E"        'C要求＝ビックリマーク：”!"の個別シンボル用
		End Select
		If InBep <> 0 Then
			Beep()
		End If

		' Reset every call, so an earlier auto-close interval does not carry over.
		PubIntMsgInterval = 0		'自動クローズ無し

		Try
			' Exceptions from showing the dialog are swallowed; the caller just continues.
			ComFrmMsgBox.ShowDialog()
		Catch ex As Exception

		End Try

	End Sub
	' ======================================================================================
	' *                        メッセージボックス表示サブルーチン                          *
	' 機能：   ＭｓｇＢｏｘを表示後 指定時間後自動的に画面を閉じる
	'Ａ返り値：    なし
	'Ｂ引数：    ＩＮ: メッセージ、ＩＣＯＮ 種類、 ビープ有無　タイマ時間間隔（ミリセカンド）
	' ======================================================================================
	Public Sub S_MsgBoxAutoClose(ByRef InStrMsg As String, ByRef InStrIconType As String, ByRef InIntBeep As Integer, ByVal InIntInterval As Integer)

		PubIntMsgBoxType = 1               '１：OKとCancel付のMsgBox
		PubIntMsgBoxDefBtn = 0             'ﾈﾙﾛ： 初期ボタン（OK or Retry） １：初期ボタン（Cancel or abort）
		PubStrMsgBoxTitleString = "SampleWorksInc"                  'MsgBoxタイトル
		PubStrMsgBoxMsgString = InStrMsg                          'MsgBoxメッセージ？
		Select Case InStrIconType
			Case "S" : PubStrMsgBoxICON = "S"        '表示するICON：ストップ！
			Case "Q" : PubStrMsgBoxICON = "Q"        '表示するICON：ハテナ
			Case "I" : PubStrMsgBoxICON = "I"        '表示するICON：問診：ICON無し（ICON = ICONエラー）
			Case "C"                            '表示するICON：ビックリマーク
				PubStrMsgBoxICON = "E"        'C要求＝ビックリマーク：”!"の個別シンボル用
		End Select
		If InIntBeep <> 0 Then
			Beep()
		End If

		' Taken as given, so 0 here behaves like S_MsgBox.
		PubIntMsgInterval = InIntInterval		'自動クローズ時間間隔(ミリセカンド）

		Try
			ComFrmMsgBox.ShowDialog()
		Catch ex As Exception

		End Try

	End Sub

	' ======================================================================================
	'*                     はい／いいえ扱い メッセージボックス表示サブルーチン                           *
	' ======================================================================================
	Public Function P_MsgYorN(ByRef InStrMsg As String, ByRef InDef As Integer, ByRef InTyp As Integer, ByRef InBep As Integer) As Integer
		' 機能：　ＭｓｇＢｏｘメッセージを表示する。
		' 返り値：  P_MsgYorN = 0 : Yes OR OK　　P_MsgYorN = 1 : No OR Cancel　　P_MsgYorN = 2 : abort

		' 引数：　ＩＮ: メッセージ、初期ボタン情報IntDef :1 or Default "On"化　その他=Carcelボタン"On"化
		'                   処理Type　1:オーケー　2:はい、不可、取消　3:はい、中止、やり直し
		'                   Bep有無

		Select Case InTyp
			' InTyp 2 selects the three-button type 3, with InDef 1, 2 or other giving default
			' button 0, 1 or 2. Every other InTyp gives type 2, with default 0 for InDef 1 and 2
			' otherwise.
			Case 2
				PubIntMsgBoxType = 3                   '処理Type　1:オーケー　2:はい、不可、取消　3:はい、中止、やり直し
				Select Case InDef
					Case 1
						PubIntMsgBoxDefBtn = 0         'ﾈﾙﾛ： 初期ボタン（OK or Retry） １：初期ボタン（Cancel or abort）
					Case 2
						PubIntMsgBoxDefBtn = 1         'ﾈﾙﾛ： 初期ボタン（OK or Retry） １：初期ボタン（Cancel or abort）
					Case Else
						PubIntMsgBoxDefBtn = 2         'ﾈﾙﾛ： 初期ボタン（OK or Retry） １：初期ボタン（Cancel or abort）
				End Select
			Case Else
				PubIntMsgBoxType = 2                   '処理Type　1:オーケー　2:はい、いいえ、取消
				Select Case InDef
					Case 1
						PubIntMsgBoxDefBtn = 0         'ﾈﾙﾛ： 初期ボタン（OK or Retry） １：初期ボタン（Cancel or abort）
					Case Else
						PubIntMsgBoxDefBtn = 2         'ﾈﾙﾛ： 初期ボタン（OK or Retry） １：初期ボタン（Cancel or abort）
				End Select
		End Select

		PubStrMsgBoxTitleString = "SampleWorksInc"
		PubStrMsgBoxMsgString = InStrMsg                          'MsgBoxメッセージ？
		PubStrMsgBoxICON = "Q"                           '表示するICON：ハテナ
		If InBep <> 0 Then
			Beep()
		End If

		PubIntMsgInterval = 0				'自動クローズ無し
		Try
			ComFrmMsgBox.ShowDialog()
		Catch ex As Exception

		End Try

		' PubIntMsgBoxReturn is not reset before ShowDialog, so if the dialog fails to show, the
		' previous result is reused. Any value other than 0 or 1 is returned as 2.
		Select Case PubIntMsgBoxReturn
			Case 0
				P_MsgYorN = 0
			Case 1
				P_MsgYorN = 1
			Case Else
				P_MsgYorN = 2
		End Select

	End Function

End Module
