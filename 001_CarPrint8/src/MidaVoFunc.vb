' Shared validation, file, registry, disk, tax and process helpers used by other code. Most checks
' set their return value first, jump to a shared error label on failure, and show the message
' through MidaVoMsgBox.S_MsgBox only when their alarm argument is 1. P_CheckLengthOutMsg instead
' only hands its message back, and P_FileCopy shows its own MessageBox. Byte lengths come from
' MidaVoStringProc.P_LenB, and the length messages assume two bytes per full-width character.
' Option Compare Text makes the string comparisons in this module, such as the date and hyphen
' tests, case-insensitive.
Option Compare Text
Imports System.IO

''' <summary>
''' Shared helpers called from many forms. Every user-facing error goes through MidaVoMsgBox, and
''' each check shows it only when its alarm argument is 1.
''' </summary>
Module MidaVoFunc
#Region "API宣言"
	''' <summary>
	''' ANSI declaration used only by P_DISK_INF; it returns 0 on failure and fills the four cluster
	''' and sector counts through ByRef Int32 arguments.
	''' </summary>
	Public Declare Function GetDiskFreeSpace Lib "kernel32" Alias "GetDiskFreeSpaceA" (ByVal lpRootPathName As String, ByRef lpSectorsPerCluster As Int32, ByRef lpBytesPerSector As Int32, ByRef lpNumberOfFreeClusters As Int32, ByRef lpTotalNumberOfClusters As Int32) As Int32

	Public Const SW_SHOWNORMAL As Short = 1
	''' <summary>
	''' Used by S_OtherExeShellExecute, which passes SW_SHOWNORMAL as nShowCmd so the opened window
	''' appears at normal size.
	''' </summary>
	Public Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hWnd As Int32, ByVal lpVerb As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Int32) As Int32

#End Region

	'========================================================================================
	'PROGRAM NAME       = P_CheckLengthOut メソッド

	'OVERVIEW           = 第1引数：入力された文字列に対し　　　　　　　　　　　
	'                   　第2引数：バイト数を満たしているか、チェックする。　　
	'                   　不足している場合、メッセージボックスを表示する。　　

	'INPUT PARAMETERS   = ByVal InBytes As Integer         - チェックするバイト数
	'　　　　　　　　　　ByVal InString As String          - チェックする文字列
	'　　　　　　　　　　ByVal OutErrMsg As String　　　   - 戻り値用変数（エラーメッセージ）

	'OUTPUT PARAMETERS  = P_CheckLengthOutMsg    - チェック結果 （True = OK  , False = NG)
	'　　　　　　　　　　変数OutErrMsg　　　　　　　　　　　　  - メッセージボックスに表示するメッセージ 

	' ======================================================================================
	Public Function P_CheckLengthOutMsg(ByVal InString As String, ByVal InBytes As Integer, ByRef OutErrMsg As String) As Boolean
		Dim CharCnt As Integer
		Dim TargetLenB As Long

		' The result starts as True, so blank input and input within the limit both leave through
		' Exit Function as success; OutErrMsg is written only on failure and otherwise keeps
		' whatever the caller passed in.
		P_CheckLengthOutMsg = True

		' Appending a space before Trim turns Nothing, empty and whitespace-only input into "", so
		' all of them pass without a length check.
		If Trim(InString + Space(1)) = "" Then
			Exit Function
		End If

		'調査対象の文字列のバイト数を取得する
		TargetLenB = MidaVoStringProc.P_LenB(InString)

		'バイト数のチェック
		If TargetLenB <= InBytes Then
			Exit Function
		End If

		'エラー時

		'全角文字数の算出（１バイトで半分の文字数・小数点１位以下切り捨て）
		CharCnt = Int(InBytes / 2)

		' The byte limit is halved and truncated for the full-width count, e.g. InBytes 21 gives
		' CharCnt 10, and StrConv vbWide shows both numbers as full-width digits.
		OutErrMsg = "入力文字数が多すぎます。" + vbCr
		OutErrMsg = OutErrMsg + "入力可能文字数は " + StrConv(InBytes, vbWide) + " バイト" + vbCr
		OutErrMsg = OutErrMsg + "全角文字で " + StrConv(CharCnt, vbWide) + " 文字までです。"
		P_CheckLengthOutMsg = False
	End Function

	' ======================================================================================
	' 文字列の金額チェック　InStringがCCY表現されているか検査します
	' 1=マイナスを含む　0=マイナスを含まない
	' ======================================================================================
	Public Function P_CurrencyCheck(ByVal InString As String, ByVal InPlusMinusMode As Integer, ByVal InSen As Integer, ByVal InAlarm As Integer) As Boolean
		Dim StrMoney As Double		'出力された金額
		Dim StrMoneyKirisute As Integer
		Dim OutText As String   'エラーメッセージ
        Dim ConvString As String
        '①Valueチェック
        P_CurrencyCheck = False

        'Valueチェック明細①　数字か？'
        If IsNumeric(Trim(InString + Space(1))) = False Then	' 数字でない場合エラー（カレンシーに設定できる記号は小数点のみ）
            OutText = "金額値に誤りがあります。"
            GoTo ErrPoint
        End If

        '実数値をカレンシー表現にする
        ConvString = "0.0000"
        ' The input is formatted to four decimals and converted back to Double, so the sign and
        ' fraction tests below work on that formatted value.
        StrMoney = CType(MidaVoStringProc.P_NumFormatVB(InString, ConvString), Double)  'シリアルカレンシー変換

        ' Only mode 0 rejects negatives; any other value of InPlusMinusMode allows them.
        If InPlusMinusMode = 0 Then	'マイナスを許可しない場合
            If StrMoney < 0 Then	'マイナスの場合エラー
                OutText = "マイナス金額は入力できません。"
                GoTo ErrPoint
            End If
        End If

        ' Truncation drops the fraction, so a comparison with the original shows whether a sub-yen
        ' part exists.
        StrMoneyKirisute = MidaVoStringProc.P_Kirisute(StrMoney)
        If InSen = 1 Then	'円単位を許可しない場合
            ' With InSen 1, "1200.5" gives 1200.5 against 1200 and fails, while "1200" passes;
            ' other InSen values skip this test.
            If StrMoneyKirisute <> StrMoney Then	'切り捨て後の値とStrMoneyの数値が異なる(元の値に円単位が含まれている)とき
                OutText = "円未満の単位は入力できません。"
                GoTo ErrPoint
            End If
        End If
		' Reached only when every enabled test passed; the error path keeps the initial False.
		P_CurrencyCheck = True

		Exit Function

ErrPoint:	'エラーメッセージ表示
		' The check result is False on this path whether or not the message is shown.
		If InAlarm = 1 Then
			MidaVoMsgBox.S_MsgBox(OutText, "S", 1)
		End If
	End Function


	' ======================================================================================
	' 指定Fileをコピーする関数
	' ======================================================================================
	Public Function P_FileCopy(ByRef InSourceFileName As String, ByRef InDestinationFileName As String) As Boolean
		' The third argument lets the copy overwrite an existing destination file.
		Try
			File.Copy(InSourceFileName, InDestinationFileName, True)
			Return True
		Catch ex As Exception
			' Any exception is shown with its full text in a plain MessageBox rather than
			' MidaVoMsgBox, and the caller only gets False.
			MessageBox.Show(ex.ToString + ControlChars.CrLf + "SampleWorksInc")
			Return False
		End Try
	End Function

	' ======================================================================================
	' 日付をチェックする
	' 戻り値0=正常　1=文字数"yyyymmdd"エラー　2=今日の日付とInUpperMonth以上の日付差
	' 3=今日の日付とInUnderMonth以上の日付差
	' ======================================================================================
	Public Function P_DateRangeCheck(ByVal InString As String, ByVal InUpperMonth As Integer, ByVal InUnderMonth As Integer, ByVal InAlarm As Integer) As Integer
		Dim limitString As String '範囲限界日付
		Dim todayString As String     '今日の日付
		Dim outString As String       'メッセージ    
		Dim returnNum As Integer      'P_DateRangeCheck戻り数値        

		'日付のチェック
		If P_DateCheck(InString) <> 0 Then '日付ではない場合
			outString = "日付に誤りがあります。1"
			returnNum = 1
			GoTo ErrPoint
		End If

		' todayString actually holds the upper bound, today plus InUpperMonth months, and
		' limitString the lower bound, today minus InUnderMonth months; with 3 and 12, a date more
		' than three months ahead returns 2 and one more than twelve months back returns 3.
		todayString = DateAdd(DateInterval.Month, InUpperMonth, Today())
		limitString = DateAdd(DateInterval.Month, InUnderMonth * -1, Today())


		'「今日の日付」より「InUpperMonthケ月後の日付」より後の場合
		If P_NumFormatVB(InString, "yyyy/mm/dd") > P_NumFormatVB(todayString, "yyyy/mm/dd") Then
			outString = "今日の日付と" + StrConv(CType(InUpperMonth, String), vbWide) + "ケ月以上差があります。2"
			returnNum = 2
			GoTo ErrPoint

			'「今日の日付」より「InUnderMonthケ月前の日付」より前の場合
		ElseIf P_NumFormatVB(InString, "yyyy/mm/dd") < P_NumFormatVB(limitString, "yyyy/mm/dd") Then
			outString = "今日の日付と" + StrConv(CType(InUnderMonth, String), vbWide) + "ケ月以上差があります。3"
			returnNum = 3
			GoTo ErrPoint

		Else
			' Exit Function here leaves with the default value 0, not through the Return below.
			returnNum = 0
			Exit Function
		End If

ErrPoint:	'エラーメッセージ表示
		If InAlarm = 1 Then
			MidaVoMsgBox.S_MsgBox(outString, "S", 1)
		End If

		' The range code is returned whether or not the message was shown.
		Return returnNum

	End Function

	' ======================================================================================
	' 郵便番号をチェックする
	' ======================================================================================
	Public Function P_CheckPostNo(ByVal InStrPostNo As String, ByVal InIntAlarm As Integer, ByRef OutStrErrMsg As String) As Boolean
		Dim StrView As String
		Dim LngLen As Long
		Dim IntR As Integer
		Dim BlnR As Boolean

		P_CheckPostNo = False
		' The message is preset before any test, so the caller receives it even when the number is
		' valid.
		OutStrErrMsg = "郵便番号に誤りがあります。郵便番号は 999-9999の形式 または 9999999 の数値列を設定して下さい。"
		' Appending "" turns Nothing into an empty string; full-width characters raise the byte
		' count, so they usually fall outside the 7 and 8 byte forms.
		LngLen = MidaVoStringProc.P_LenB(InStrPostNo & "")		'文字列長を取得する
		If LngLen = 8 Or LngLen = 7 Then	'郵便番号表記の場合
			BlnR = False
			' Every position is scanned without an early exit; any failure sets BlnR, which is
			' tested only after the loop.
			For IntR = 1 To LngLen
				StrView = MidaVoStringProc.P_GetStringMid(InStrPostNo, IntR, 1)	'１文字を取得する
				If IsNumeric(StrView) Then	'数字の場合
					' In the 8-byte form position 4 must be the hyphen, so a digit there fails:
					' "123-4567" and "1234567" pass, "12-34567" fails.
					If LngLen <> 7 Then		'ハイフンありの場合
						If IntR = 4 Then		'４文字目の場合
							BlnR = True			'NG
						End If
					End If
				Else						'数字でない場合
					' The 7-byte form must be all digits, so any non-digit fails.
					If LngLen = 7 Then		'数値のみの場合
						BlnR = True			'NG
					Else					'ハイフンありの場合
						If StrView = "-" Then	'ハイフンの場合
							If IntR <> 4 Then		'４文字目でない場合
								BlnR = True			'NG
							End If
						Else					'ハイフンでない場合
							BlnR = True			'NG
						End If
					End If
				End If
			Next

			' Only a clean scan of a 7 or 8 byte value succeeds; every other length falls through
			' to the error path.
			If BlnR = False Then
				P_CheckPostNo = True
				Exit Function	'正常終了
			End If
		End If

		If InIntAlarm = 1 Then
			MidaVoMsgBox.S_MsgBox(OutStrErrMsg, "S", 1)
		End If

		Return False
	End Function

	' ======================================================================================
	' 値に誤りがある場合エラーメッセージを返す
	' True-正常 False-エラー
	' ======================================================================================
	Public Function P_CheckNumeric(ByVal InString As String, ByVal InDblMax As Double, ByVal InDblMin As Double, ByVal InIntShosuKeta As Integer, ByVal InIntAlarm As Integer, ByRef OutStrErrMsg As String) As Boolean
		Dim I As Integer
		Dim Suji As Integer
		Dim ShousuFlag As Boolean
		Dim StrView As String

		P_CheckNumeric = False
		OutStrErrMsg = "数値に誤りがあります。"

		'数値型以外の設定エラー
		If Not IsNumeric(InString & "") Then
			OutStrErrMsg = OutStrErrMsg + "数値以外設定エラー"
			GoTo ErrSsub
		End If

		'小数部最大値を超えるエラー
		If CType(InString, Double) > InDblMax Then
			OutStrErrMsg = OutStrErrMsg + "数値が大きすぎます。　許容最大値は " + CType(InDblMax, String) + " 以下です。"
			GoTo ErrSsub
		End If

		'小数部最小値を超えるエラー
		If CType(InString, Double) < InDblMin Then
			OutStrErrMsg = OutStrErrMsg + "数値が小さすぎます。　許容最小値は " + CType(InDblMin, String) + " 以上です。"
			GoTo ErrSsub
		End If

		'小数桁数が指定桁数より多い場合 整数なら切り捨ててチェックする
		If CType(InString, Double) = CType(MidaVoStringProc.P_Kirisute(InString), Double) Then
		Else
			Suji = 0
			ShousuFlag = False
			' Every character after the first "." is counted, e.g. "3.125" gives Suji 3 and fails
			' when InIntShosuKeta is 2.
			For I = 1 To InString.Length
				StrView = MidaVoStringProc.P_GetStringMid(InString, I, 1)	'１文字を取得する
				If ShousuFlag Then	'小数点が発生している場合
					Suji = Suji + 1
				Else
					If StrView = "." Then	'小数点の場合
						ShousuFlag = True
					End If
				End If
			Next

			If Suji > InIntShosuKeta Then
				OutStrErrMsg = OutStrErrMsg + "小数桁数が多すぎます。　許容小数桁数は " + CType(InIntShosuKeta, String) + " 以内です。"
				GoTo ErrSsub
			End If
		End If

		P_CheckNumeric = True	'正常終了
		Exit Function

ErrSsub:
		' The result stays False on this path; OutStrErrMsg carries the reason whether or not the
		' message is shown.
		If InIntAlarm = 1 Then
			MidaVoMsgBox.S_MsgBox(OutStrErrMsg, "S", 1)
		End If

	End Function


	' ======================================================================================
	' 半角英数字のみのStringか
	' ======================================================================================
	Public Function P_CheckStringHalfStirngOnly(ByVal InString As String, ByVal InIntMaxBytes As Integer, ByVal InIntAlarm As Integer, ByRef OutStrErrMsg As String) As Boolean
		Dim IntLenB As Integer
		Dim StrWork As String
		Dim IntCount As Integer
		Dim BlnR As Boolean

		P_CheckStringHalfStirngOnly = False
		' Each failure appends its reason to this base text, which names the byte limit.
		OutStrErrMsg = CType(InIntMaxBytes, String) + " バイト以下の半角英数字を設定して下さい。"
		IntLenB = MidaVoStringProc.P_LenB(InString & "")
		If IntLenB > InIntMaxBytes Then
			OutStrErrMsg = OutStrErrMsg + "文字数が多すぎます。"
			GoTo ErrSub
		End If
		' A byte count larger than the character count means at least one character took more than
		' one byte, i.e. a full-width character.
		If IntLenB <> InString.Length Then
			OutStrErrMsg = OutStrErrMsg + "全角文字が混在しています。"
			GoTo ErrSub
		End If
		BlnR = False
		For IntCount = 1 To InString.Length
			StrWork = MidaVoStringProc.P_GetStringMid(InString, IntCount, 1)
			' Only ASCII digits and upper and lower case Latin letters pass, so spaces, hyphens
			' and underscores fail; an empty string runs no iterations and passes.
			If (Asc(StrWork) >= 48 And Asc(StrWork) <= 57) Or (Asc(StrWork) >= 65 And Asc(StrWork) <= 90) Or (Asc(StrWork) >= 97 And Asc(StrWork) <= 122) Then
			Else
				BlnR = True
				OutStrErrMsg = OutStrErrMsg + "使用出来ない文字が混在しています。"
				Exit For
			End If
		Next
		If BlnR Then
			GoTo ErrSub
		End If

		P_CheckStringHalfStirngOnly = True	'正常終了
		Exit Function

ErrSub:
		If InIntAlarm = 1 Then
			MidaVoMsgBox.S_MsgBox(OutStrErrMsg, "S", 1)
		End If

	End Function


	' ======================================================================================
	' 文字列のバイト数をチェックする
	' 戻り値 0=正常　1=エラー
	' エラー時　InAlarmが1の時限りエラーメッセージを表示
	' ======================================================================================
	Public Function P_CheckLength(ByRef InString As String, ByRef InBytes As Integer, ByRef InAlarm As Integer) As Integer
		Dim TargetLenB As Long  '調査対象の文字列バイト数
		Dim StrLonger As String
		Dim CharCnt As Integer

		' Return codes are 0 for blank or within the limit, 1 for too long and 2 for a negative
		' limit; only code 1 can show a message.
		P_CheckLength = 0   '正常終了

		If Trim(InString + Space(1)) = "" Then	    'Trim()で取り除いて 値なしであれば
			Exit Function
		End If

		' The negative-limit check comes after the blank check, so blank input returns 0 even with
		' a bad limit.
		If InBytes < 0 Then     'バイト数の誤り
			P_CheckLength = 2   'その他のエラー
			Exit Function
		End If

		'strValueの文字列量調査。
		TargetLenB = MidaVoStringProc.P_LenB(InString)

		If TargetLenB > InBytes Then	'文字数がデータベースの文字長より大きい場合
			If InAlarm = 1 Then
				CharCnt = Int(InBytes / 2)
				StrLonger = "入力文字数が多すぎます。" + vbCr
				StrLonger = StrLonger + "入力可能文字数は " + StrConv(CType(InBytes, String), vbWide) + " バイト" + vbCr
				StrLonger = StrLonger + "全角文字で " + StrConv(CType(CharCnt, String), vbWide) + " 文字までです。"
				MidaVoMsgBox.S_MsgBox(StrLonger, "S", 1)
			End If

			' Code 1 is returned whether or not the message was shown.
			P_CheckLength = 1
		End If
	End Function


	' ======================================================================================
	' レジストリキーをゲットする
	' ======================================================================================

	Public Function P_RegistryGet(ByRef InKey As String, ByRef InDefault As String) As String

		' GetSetting reads per-user VB application settings under a fixed application and section
		' name, returning InDefault when the key is missing.
		P_RegistryGet = GetSetting("MiviRio_Japan", "SKCP8", InKey, InDefault)

	End Function

	' ======================================================================================
	' レジストリキーをプットする
	' ======================================================================================

	Public Function P_RegistryPut(ByRef InKey As String, ByRef InPutData As String) As Integer

		' Any SaveSetting error is swallowed, so the function returns 0 even when nothing was
		' written.
		On Error Resume Next
		P_RegistryPut = 0

		SaveSetting("MiviRio_Japan", "SKCP8", InKey, InPutData)

		Return P_RegistryPut

	End Function
	' ======================================================================================
	' バージョン毎のディスク情報構造体
	' ======================================================================================
	Public Structure DiskInformation

		'１クラスターあたりのセクタ数
		Dim lpSectorsPerCluster As Int32
		'１セクタあたりのバイト数
		Dim lpBytesPerSector As Int32
		'現在利用可能なキープスロットの個数
		Dim lpNumberOfFreeClusters As Int32
		'物理的なキープスロットの個数
		Dim lpTotalNumberOfClusters As Int32
	End Structure
	' ======================================================================================
	' 指定されたデバイスの総サイズ、空き容量を取得
	' 0=正常終了
	' ======================================================================================
	Public Function P_DISK_INF(ByRef InDevice As String, ByRef OutFreeSize As Double) As Object
		Dim Ret As Integer
		Dim SlotSize As Integer                                         'スロットサイズ
		Dim SectorsPerCluster As Int32
		Dim BytesPerSector As Int32
		Dim NumberOfFreeClusters As Int32
		Dim TotalNumberOfClusters As Int32
		Dim RootPathName As String
		Dim IntLong As Double
		Dim FreeCapacity As Double

		Dim NumberOfFreeClustersD As Double

		' The Object result is 0 on success and when the user answers 0 to the missing-device
		' prompt, and 1 when the user answers otherwise.
		P_DISK_INF = 0

		' InDevice is a drive letter without a colon, e.g. "C" becomes "C:\".
		RootPathName = InDevice + ":\" '指定されたデバイスのルートパス

		Ret = GetDiskFreeSpace(RootPathName, SectorsPerCluster, BytesPerSector, NumberOfFreeClusters, TotalNumberOfClusters)

		If Ret = 0 Then '指定されたデバイスが見つからない場合 通常おこり得ないだろう・・・

			Dim Answer As Object

			' InTyp 1 selects the yes/no style in P_MsgYorN, and InDef 1 sets the first button as
			' the default.
			Answer = MidaVoMsgBox.P_MsgYorN("装置： " + InDevice + " が見つかりません。", 1, 1, 1)

			' On this path the result stays 0 and OutFreeSize is left as the caller passed it.
			If Answer = 0 Then
				Exit Function
			Else
				P_DISK_INF = 1
				OutFreeSize = 0
				Exit Function

			End If

		Else
			'Int(***)は整数以下切捨てのため全て整数化
			SlotSize = SectorsPerCluster * BytesPerSector
			' Converting the per-cluster size and the cluster count to Double before multiplying
			' keeps the product out of Int32 range: 8 sectors of 512 bytes is 4096 bytes per
			' cluster, and 1,000,000 free clusters gives 4,096,000,000 bytes.
			IntLong = Int(SlotSize)                              '1:クラスターあたりのバイト数
			NumberOfFreeClustersD = Int(NumberOfFreeClusters)
			FreeCapacity = IntLong * NumberOfFreeClustersD          'クラスター数を掛けて
			OutFreeSize = FreeCapacity
		End If

	End Function
	' ======================================================================================
	' 消費税額算出関数
	' 消費税額　= 端数処理（金額 * (1 - (100% / (100% + 税率)))）
	' Round  = 0:切り捨て 1=五捨六入 2:切り上げ)
	' ======================================================================================
	Public Function P_GetShohizeigaku(ByVal InStrMoney As String, ByVal InStrZeiritsu As String, ByVal InStrRound As String, ByVal InStrZeishori As String) As Integer
		Dim DblMoney As Double
		Dim DblZeiritsu As Double
		Dim IntZeigaku As Integer
		Dim DblZeigaku As Double

		DblMoney = CDbl(InStrMoney)

		DblZeiritsu = CDbl(InStrZeiritsu)

		'内税の場合 消費税額　= 端数処理（金額*消費税率)
		If InStrZeishori = "0" Then
			' A rounding code other than "0", "1" or "2" leaves DblZeigaku at 0, so the function
			' returns 0.
			Select Case InStrRound
				Case "0" : DblZeigaku = Int(DblMoney * (DblZeiritsu / 100))
				Case "1" : DblZeigaku = P_Round(DblMoney * (DblZeiritsu / 100), 1)
				Case "2" : DblZeigaku = P_RoundUp(DblMoney * (DblZeiritsu / 100))
			End Select
		Else
			Select Case InStrRound
				Case "0" : DblZeigaku = Int(DblMoney / (100 + DblZeiritsu) * DblZeiritsu)
				Case "1" : DblZeigaku = P_Round(DblMoney / (100 + DblZeiritsu) * DblZeiritsu, 1)
				Case "2" : DblZeigaku = P_RoundUp(DblMoney / (100 + DblZeiritsu) * DblZeiritsu)
			End Select
		End If
		' Whatever the rounding mode produced, the fraction is dropped again here before
		' conversion to Integer.
		IntZeigaku = CInt(Int(DblZeigaku))

		Return IntZeigaku
	End Function
	' ======================================================================================
	' 他のExeを走行させ終了を待つ
	' ======================================================================================
	Public Sub S_OtherExeStartWait(ByVal InStrExeName As String, ByVal InStrArgString As String, ByVal InFormObject As Object)
		Dim Proc01 As Process

		' Dir returns "" when no file matches, so a missing executable only shows a message and
		' the form is never hidden.
		If Dir(InStrExeName, FileAttribute.Normal) = "" Then
			MidaVoMsgBox.S_MsgBox(InStrExeName + " 無し", "S", 1)
			Exit Sub
		End If
		' InFormObject is late-bound, so any object with Hide, Show, Enabled, Activate and
		' BringToFront works here; it stays hidden while the child process runs.
		InFormObject.Hide()
		Proc01 = New System.Diagnostics.Process()
		With Proc01.StartInfo
			.FileName = InStrExeName
			.Arguments = InStrArgString
			.WindowStyle = ProcessWindowStyle.Normal
		End With
		Proc01.Start()
		' WaitForExit blocks the calling thread, so the hidden form gets no events until the child
		' exits.
		Proc01.WaitForExit()
		Proc01.Dispose()
		' The form is re-enabled and brought back to the front after the child exits.
		InFormObject.Enabled = True
		InFormObject.Show()
		InFormObject.Activate()
		InFormObject.BringToFront()

	End Sub
	' ======================================================================================
	' 他のExeを走行させ終了を待たない
	' ======================================================================================
	Public Sub S_OtherExeStartOnly(ByVal InStrExeName As String, ByVal InStrArgString As String)

		' 区切り文字をOSのものに揃える（Mono ではプログラムのフォルダが正しく決まるように）
		InStrExeName = InStrExeName.Replace("\"c, System.IO.Path.DirectorySeparatorChar)
		If Dir(InStrExeName, FileAttribute.Normal) = "" Then
			MidaVoMsgBox.S_MsgBox(InStrExeName + " 無し", "S", 1)
			Exit Sub
		End If

		' Blank or Nothing arguments run the executable alone; otherwise the name and the
		' arguments are joined by a single space.
		If Trim(InStrArgString + Space(1)) = "" Then	    'Trim()で取り除いて 値なしであれば

			Call Shell(InStrExeName, AppWinStyle.NormalFocus)
			Exit Sub
		End If

		' Shell returns once the process starts, without waiting for it to finish.
		Call Shell(InStrExeName + " " + InStrArgString, AppWinStyle.NormalFocus)


	End Sub
	' ======================================================================================
	' 関連付けされたファイルを起動する
	' ======================================================================================
	Public Sub S_OtherExeShellExecute(ByVal InStrFileName As String, ByVal InIntHandle As Integer)

		If Dir(InStrFileName, FileAttribute.Normal) = "" Then
			MidaVoMsgBox.S_MsgBox(InStrFileName + " 無し", "S", 1)
			Exit Sub
		End If

		' The "Open" verb launches the file with its associated program; InIntHandle is passed as
		' the owner window, and the return value is ignored.
		ShellExecute(InIntHandle, "Open", InStrFileName, Nothing, "", SW_SHOWNORMAL)


	End Sub
	' ======================================================================================
	' WindowsOsバージョンを取得する
	' ======================================================================================
	Public Function P_GetWindowsVersion() As String
		Dim strOSName As String = ""
		Dim numMajor As Integer
		Dim numMinor As Integer

		Dim osVersion As OperatingSystem = Environment.OSVersion

		' The name is chosen from the runtime's platform ID first, then from the major and minor
		' version numbers.
		Select Case osVersion.Platform
			'***** Windows95～Meの場合 *****
			Case PlatformID.Win32Windows

				' Only minors 0, 10 and 90 are mapped here; any other minor leaves the name empty.
				If osVersion.Version.Major >= 4 Then
					'バージョン下一桁を取得する
					numMinor = osVersion.Version.Minor

					If numMinor = 0 Then
						strOSName = "Windows 95"
					ElseIf numMinor = 10 Then
						strOSName = "Windows 98"
					ElseIf numMinor = 90 Then
						strOSName = "Windows Me"
					End If
				End If

				'***** WindowsNT3.1以上、WindowsXPまで *****
			Case PlatformID.Win32NT

				'バージョン上一桁を取得する
				numMajor = osVersion.Version.Major

				' Only NT majors 3 to 6 are mapped; any other major, and unmapped minors under
				' majors 3 to 5, leave the name empty.
				Select Case numMajor
					Case 3
						'バージョン下一桁を取得する
						numMinor = osVersion.Version.Minor

						If numMinor = 0 Then
							strOSName = "Windows NT3"
						ElseIf numMinor = 1 Then
							strOSName = "Windows NT3.1"
						ElseIf numMinor = 5 Then
							strOSName = "Windows NT3.5"
						ElseIf numMinor = 51 Then
							strOSName = "Windows NT3.51"
						End If
					Case 4
						'バージョン下一桁を取得する
						numMinor = osVersion.Version.Minor

						If numMinor = 0 Then
							strOSName = "Windows NT4.0"
						End If
					Case 5
						'バージョン下一桁を取得する
						numMinor = osVersion.Version.Minor

						Select Case numMinor
							Case 0
								strOSName = "Windows 2000"
							Case 1
								strOSName = "Windows XP"
							Case 2
								strOSName = "Windows Server 2003"
						End Select
					Case 6
						'バージョン下一桁を取得する
						numMinor = osVersion.Version.Minor

						Select Case numMinor
							Case 0
								strOSName = "WindowsVista OR WindowsServer2008"
							Case 1
								strOSName = "Windows7 OR WindowsServer2008R2"
							Case 2
								strOSName = "Windows8 OR WindowsServer ?"
							' Only under major 6 does an unmapped minor get an "UnKnown" text with
							' platform and version numbers.
							Case Else
								strOSName = "UnKnown:Ver=" + osVersion.Platform.ToString + "." + CType(osVersion.Version.Major, String) + "." + CType(osVersion.Version.Minor, String)
						End Select

				End Select

			Case PlatformID.Win32S
				strOSName = "Win32s"
			Case PlatformID.WinCE
				strOSName = "Windows CE"
			Case PlatformID.Unix
				strOSName = "OSは Unix"
			Case PlatformID.Xbox
				strOSName = "Xbox 360"
			Case PlatformID.MacOSX
				strOSName = "Macintosh"
			Case Else
				strOSName = "UnKnown:Ver=" + osVersion.Platform.ToString + "." + CType(osVersion.Version.Major, String) + "." + CType(osVersion.Version.Minor, String)
		End Select

		' The result can be an empty string when no branch matched.
		Return strOSName

	End Function

End Module
