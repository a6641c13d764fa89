' Sets up and drives the entry side of a billing search screen. On load it checks how it was
' launched, builds per-field settings in SetDat and working values in _workData, fills two combo
' boxes and resets every field to its widest range. Form_KeyPress limits each keystroke's length
' and hands the character to TxtObj.ChkKpsSub. Form_KeyDown turns arrows, Tab and Enter into
' SET_CSR moves and F-keys into function-button clicks. Moving forward first runs DatSetFnc, which
' validates the current field, checks start/end pairs and commits the text into _workData; moving
' back skips validation. _focusName and _focusIndex, set when a control gains focus, are the
' shared state every step reads.
Imports System.Text
Imports PELROTEC.ZALBEFENStart
Imports PELROTEC.BSCSHR

Partial Public Class BillingSearchForm
	Inherits Form

	'-----------------------------------------------------------------------------------------------
	'   フォームイベント定義
	'-----------------------------------------------------------------------------------------------
	Private Sub Form_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
		' 起動Args'生成
		ArgsGenerate(Environment.CommandLine)

		'コントロールイベント処理
		SetEvent(Me)
		' ConnectEvent attaches handlers for the combo boxes, date buttons, function keys, radio
		' buttons and grids; it runs once here, and a second call would attach each handler twice.
		ConnectEvent()


		'オープン情報設定
		If PG_StartUp(0) Then
			End_Sub()
			End
		End If

		'   内部情報の設定処理
		IntSetSub()

		'   起動情報取得
		Select Case ExeArgument.ExeName.Trim
			' With no launcher name the program refuses to run unless appSettings.DebugMode is on,
			' in which case it continues under its own program name.
			Case ""
				If appSettings.DebugMode Then
					ExeArgument.PgName = "TOTDZKM"
				Else
					MsgBox("このプログラムは正しく起動されていません。", MsgBoxStyle.Critical)
					End_Sub()
					End
				End If
			' Only these two launcher names are accepted; the name is kept in RUNEXENM and handed
			' to FormClosingFunc when the form closes.
			Case "WELDETIA", "TOTJB01"
				RUNEXENM = ExeArgument.ExeName.Trim
			Case Else
				If appSettings.DebugMode Then
					ExeArgument.PgName = "TOTDZKM"
				Else
					MsgBox("このプログラムは正しく起動されていません。")
					End_Sub()
					End
				End If
		End Select

		'   項目の初期化
		CLR_SUB()

		SeachPnl.Visible = True
		SeachPnl.Dock = DockStyle.Fill

		'   開始処理年度にフォーカスセット
		Focus_Set(TxtDat(0))

	End Sub

	Private Sub Form_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		'画面クローズ処理
		PELROTEC.ZALBEFENStart.FormClosingFunc(Me, RUNEXENM)

		'オブジェクト解放
		SetDat = Nothing
		_workData = Nothing

	End Sub

	Private Sub End_Sub()
		Close()
	End Sub

	'-----------------------------------------------------------------------------------------------
	'   内部情報設定
	'-----------------------------------------------------------------------------------------------
	Private Sub IntSetSub()

		'   オブジェクト解放
		SetDat = Nothing
		_workData = Nothing

		'   オブジェクト生成
		ReDim SetDat(MAXDAT)
		' ReDim with MAXDAT gives MAXDAT + 1 entries, one per TxtDat field, indexed 0 to MAXDAT as
		' every loop below uses.
		ReDim _workData(MAXDAT)

		'   チェック内容の設定
		Dim i As Integer
		i = 0
		' Fields come in start/end pairs, as the prompts below name them: years 0 and 2, numbers 1
		' and 3, four date pairs 5 to 12, amounts 13 and 14, codes 15 to 18. Field 4 is the
		' requester name and 19 the client type. Set02 is the width CLR_SUB uses for defaults,
		' Set01 and Set06 go to ChkKpsSub on each key, and Set08 goes to TxtBufSub and TxtDspSub.
		For i = 0 To MAXDAT
			With SetDat(i)
				Select Case i
					Case 0, 2
						.Set01 = 1
						.Set02 = 4
						.Set03 = 0
						.Set04 = 9999
						.Set05 = 0
						.Set06 = 0
						.Set07 = 8
						.Set08 = "004 1 "
					Case 1, 3
						.Set01 = 1
						.Set02 = 5
						.Set03 = 0
						.Set04 = 99999
						.Set05 = 0
						.Set06 = 0
						.Set07 = 8
						.Set08 = "005 1 "
					Case 4
						.Set01 = 0
						.Set02 = 44
						.Set03 = 0
						.Set04 = 0
						.Set05 = 0
						.Set06 = 0
						.Set07 = 8
						.Set08 = "X44   "
					Case 5 To 12
						.Set01 = 1
						.Set02 = 8
						.Set03 = 0
						.Set04 = 99991231
						.Set05 = 0
						.Set06 = 0
						.Set07 = 8
						.Set08 = "408 0/"
					Case 13, 14
						' Set03 and Set04 of the amount fields are the values CLR_SUB loads, so
						' the minimum starts at 0 and the maximum at 999999999.
						.Set01 = 1
						.Set02 = 11
						.Set03 = 0
						.Set04 = 999999999
						.Set05 = 0
						.Set06 = 1
						.Set07 = 6
						.Set08 = "911 , "
					Case 15, 16
						.Set01 = 1
						.Set02 = 5
						.Set03 = 0
						.Set04 = 99999
						.Set05 = 0
						.Set06 = 0
						.Set07 = 8
						.Set08 = "005 1 "
					Case 17, 18
						.Set01 = 1
						.Set02 = 2
						.Set03 = 0
						.Set04 = 99
						.Set05 = 0
						.Set06 = 0
						.Set07 = 8
						.Set08 = "002 1 "
					Case 19
						.Set01 = 1
						.Set02 = 1
						.Set03 = 0
						.Set04 = 9
						.Set05 = 0
						.Set06 = 0
						.Set07 = 8
						.Set08 = "901   "
				End Select
			End With
		Next

		'   項目名称の初期設定
		ctlInpMsg = New Hashtable()
		ctlInpMsg.Add("TxtDat00", _
						 "開始処理年度を入力して下さい。")
		ctlInpMsg.Add("TxtDat01", _
						 "開始受付番号を入力して下さい。")
		ctlInpMsg.Add("TxtDat02", _
						 "終了処理年度を入力して下さい。")
		ctlInpMsg.Add("TxtDat03", _
						 "終了受付番号を入力して下さい。")
		ctlInpMsg.Add("TxtDat04", _
						 "依頼者名を入力して下さい。")
		ctlInpMsg.Add("TxtDat05", _
						 "開始受託日付を入力して下さい。")
		ctlInpMsg.Add("TxtDat06", _
						 "終了受託日付を入力して下さい。")
		ctlInpMsg.Add("TxtDat07", _
						 "開始申請日付を入力して下さい。")
		ctlInpMsg.Add("TxtDat08", _
						 "終了申請日付を入力して下さい。")
		ctlInpMsg.Add("TxtDat09", _
						 "開始請求日付を入力して下さい。")
		ctlInpMsg.Add("TxtDat10", _
						 "終了請求日付を入力して下さい。")
		ctlInpMsg.Add("TxtDat11", _
						 "開始代金受領日付を入力して下さい。")
		ctlInpMsg.Add("TxtDat12", _
						 "終了代金受領日付を入力して下さい。")
		ctlInpMsg.Add("TxtDat13", _
						 "最小の総合計請求額を入力して下さい。")
		ctlInpMsg.Add("TxtDat14", _
						 "最大の総合計請求額を入力して下さい。")
		ctlInpMsg.Add("TxtDat15", _
						 "開始紹介者コードを入力して下さい。")
		ctlInpMsg.Add("TxtDat16", _
						 "終了紹介者コードを入力して下さい。")
		ctlInpMsg.Add("TxtDat17", _
						 "開始差出人コードを入力して下さい。")
		ctlInpMsg.Add("TxtDat18", _
						 "終了差出人コードを入力して下さい。")
		ctlInpMsg.Add("TxtDat19", _
						 "法人区分を入力して下さい。(1:法人 2:個人 9:全て)")

		ctlInpMsg.Add("CmbDat00", _
						 "法人区分を選択してください。(1:法人 2:個人 9:全て)")

		'   ファンクションキー初期設定
		SetFkeyText(True)

		'検索対象
		Dim dt As New DataTable
		Dim dr As DataRow

		dt.Columns.Add("SKB000", GetType(String))
		dt.Columns.Add("SKB001", GetType(String))

		dr = dt.NewRow
		dr("SKB000") = "0"
		dr("SKB001") = "を含むもの"
		dt.Rows.Add(dr)
		dr = dt.NewRow
		dr("SKB000") = "1"
		dr("SKB001") = "で始まるもの"
		dt.Rows.Add(dr)
		dr = dt.NewRow
		dr("SKB000") = "2"
		dr("SKB001") = "を含まないもの"
		dt.Rows.Add(dr)
		dr = dt.NewRow
		dr("SKB000") = "3"
		dr("SKB001") = "で終わるもの"
		dt.Rows.Add(dr)

		dt.AcceptChanges()

		' Each combo binds to its own copy of the table, so later changes to dt do not reach the
		' bound rows.
		GetDataComboBox(0).DataSource = dt.Copy()
		GetDataComboBox(0).ValueMember = "SKB000"
		GetDataComboBox(0).DisplayMember = "SKB001"
		GetDataComboBox(0).SelectedIndex = 0


		'法人区分
		dt = New DataTable

		dt.Columns.Add("SKB000", GetType(String))
		dt.Columns.Add("SKB001", GetType(String))

		dr = dt.NewRow
		dr("SKB000") = "1"
		dr("SKB001") = "法人"
		dt.Rows.Add(dr)
		dr = dt.NewRow
		dr("SKB000") = "2"
		dr("SKB001") = "個人"
		dt.Rows.Add(dr)
		dr = dt.NewRow
		dr("SKB000") = "9"
		dr("SKB001") = "全て"
		dt.Rows.Add(dr)

		dt.AcceptChanges()

		GetDataComboBox(1).DataSource = dt.Copy()
		GetDataComboBox(1).ValueMember = "SKB000"
		GetDataComboBox(1).DisplayMember = "SKB001"
		GetDataComboBox(1).SelectedIndex = 2

		ToolTip1.IsBalloon = True
		For i = 0 To _maxButton
			ToolTip1.SetToolTip(BtnDat(i), "カレンダーから日付を入力できます。")
		Next

		'   タブインデックス設定
		Dim j As Integer
		j = 0
		For i = 0 To MAXDAT
			TxtDat(i).TabIndex = j : j = j + 1
			TxtDat(i).TabStop = False
		Next
		GetDataComboBox(0).TabIndex = j : j = j + 1
		GetDataComboBox(0).TabStop = False

		TxtPre.TabIndex = j : j = j + 1
		TxtPre.TabStop = False
		For i = 0 To MaxFkeyIndex
			GetFunctionButton(i).TabIndex = j : j = j + 1
			GetFunctionButton(i).TabStop = False
			GetFunctionButton(i).Font = New Font(GetFunctionButton(i).Font.FontFamily, 10)
		Next
		NextPageBox.TabIndex = j : j = j + 1
		NextPageBox.TabStop = False
		KakInput.TabIndex = j : j = j + 1
	End Sub

	'-----------------------------------------------------------------------------------------------
	'   項目クリア
	'-----------------------------------------------------------------------------------------------
	Private Sub CLR_SUB()
		'   制御項目の初期化
		' TxtSetSub(FNam As String, FInd As Integer, FSel=1 選択時 2=選択後)
		Dim i As Integer
		' Defaults open every range as wide as possible: start number and start codes become zeros
		' and end year, number and codes become nines at their Set02 width. For example, field 3
		' with width 5 gives "99999" and field 19 with width 1 gives "9". Date fields start empty.
		For i = 0 To MAXDAT
			Select Case i
				Case 0              '   年度
					' Only the start year takes a live value, MSTKAI.SyrNendo; the end year is all
					' nines.
					_workData(i) = MSTKAI.SyrNendo

				Case 1, 15, 17      '   受付番号
					_workData(i) = New String("0", SetDat(i).Set02)

				Case 2, 3, 16, 18, 19'   受付番号
					_workData(i) = New String("9", SetDat(i).Set02)

				Case 4              '   依頼者名
					_workData(i) = ""

				Case 5 To 12
					_workData(i) = ""

				Case 13
					_workData(i) = SetDat(i).Set03

				Case 14
					_workData(i) = SetDat(i).Set04
			End Select
			' SW 1 writes the formatted default into the text box and then calls LblSetSub.
			TxtSetSub("Dat", i, 1)
		Next

		' Field 19's text is parsed and reformatted, so "9" selects the all item; text that is not
		' a number would make Integer.Parse throw.
		GetDataComboBox(1).SelectedValue = Format(Integer.Parse(TxtDat(19).Text), "0")

		'   一覧表再表示
		SET_LST()

		' Radio buttons 2, 5 and 8 are the ones DatSetFnc reads to decide whether date pairs 7–8,
		' 9–10 and 11–12 are validated.
		GetDataRadioButton(0).Checked = True
		GetDataRadioButton(3).Checked = True
		GetDataRadioButton(6).Checked = True

		LblMsg(0).Text = ""
		LblMsg(1).Text = ""

		TxtPre.Enabled = False
		NextPageBox.Enabled = False
		KakInput.Enabled = False

	End Sub

	Private Sub Form_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
		'   項目制限キーの設定
		Dim cnt As Integer
		Dim ChkFlg As Integer
		Dim DateFlg As Integer

		' On Error Resume Next makes a failing statement below be skipped instead of raising out
		' of the key handler.
		On Error Resume Next

		' Keys are ignored until a field has reported focus through _focusName.
		If _focusName = "" Then Exit Sub

		If TypeOf (Me.ActiveControl) Is TextBox Then
			' Enter and Tab are swallowed here because Form_KeyDown already moves the cursor for
			' them; backspace passes through untouched.
			If e.KeyChar = Chr(Keys.Return) Then
				e.Handled = True
			ElseIf e.KeyChar = Chr(Keys.Tab) Then
				e.Handled = True
			ElseIf e.KeyChar = Chr(8) Then
			Else

				Dim KpsRes As String

				cnt = DirectCast(Me.ActiveControl, System.Windows.Forms.TextBox).MaxLength
				' Length is counted in bytes of the default encoding, minus the selected text that
				' typing will replace. With MaxLength 4 and "2024" unselected, 4 >= 4, so the key
				' beeps and is dropped; with two characters selected the count is 2 and the key is
				' allowed.
				If System.Text.Encoding.Default.GetByteCount(DirectCast(Me.ActiveControl, System.Windows.Forms.TextBox).Text) - DirectCast(Me.ActiveControl, System.Windows.Forms.TextBox).SelectionLength >= cnt Then
					Beep()
					e.Handled = True
				Else
					KpsRes = e.KeyChar
					Select Case _focusName
						Case "Dat"
							' Text fields take their key rule from the SetDat entry of the focused
							' index; "Kak" swallows every character; any other focus name leaves
							' the key alone.
							ChkFlg = SetDat(_focusIndex).Set01
							DateFlg = SetDat(_focusIndex).Set06

						Case "Kak"
							e.Handled = True

						Case Else
							Exit Sub
					End Select
					Call TxtObj.ChkKpsSub(CType(Me.ActiveControl, TextBox), ChkFlg, DateFlg, KpsRes, e)
				End If
			End If
		Else
			' Keys typed into anything other than a text box are discarded.
			e.Handled = True
		End If

	End Sub
	'-----------------------------------------------------------------------------------------------
	'   KEY入力処理
	'-----------------------------------------------------------------------------------------------
	Private Sub Form_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

		If LblMsg(1).Text <> "" Then LblMsg(1).Text = ""

		' In a combo box Up and Down stay with the list, so only Tab and Enter move focus, with
		' Shift meaning back; Space opens or closes the list.
		If TypeOf (Me.ActiveControl) Is ComboBox Then
			If (e.KeyCode = Keys.Tab And e.Shift) Or
						  (e.KeyCode = Keys.Enter And e.Shift) Then
				Csr_Back()
			End If
			If (e.KeyCode = Keys.Tab And Not e.Shift) Or
						  (e.KeyCode = Keys.Enter And Not e.Shift) Then
				CSR_NEXT()
			End If
			If e.KeyCode = Keys.Space Then
				DirectCast(Me.ActiveControl, ComboBox).DroppedDown = Not DirectCast(Me.ActiveControl, ComboBox).DroppedDown
			End If
		Else
			If e.KeyCode = Keys.Up Or
						  (e.KeyCode = Keys.Tab And e.Shift) Or
						  (e.KeyCode = Keys.Enter And e.Shift) Then
				Csr_Back()
			End If
			If e.KeyCode = Keys.Down Or
						  (e.KeyCode = Keys.Tab And Not e.Shift) Or
						  (e.KeyCode = Keys.Enter And Not e.Shift) Then
				CSR_NEXT()
			End If
		End If

		' F1 to F12 map to function buttons 0 to 11 by offset from Keys.F1, so F5 clicks button 4;
		' a button is clicked only when it is enabled.
		If e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F12 Then
			If GetFunctionButton(e.KeyCode - Keys.F1).Enabled Then GetFunctionButton(e.KeyCode - Keys.F1).PerformClick()
		End If

		'タスクバーの起動キー
		If e.KeyCode = Keys.Escape Then
			' Escape clicks function button 4, the same one F5 reaches, with no enabled check
			' here.
			GetFunctionButton(4).PerformClick()
		End If

	End Sub

	Private Sub Csr_Back()
		' Moving back does not validate the field being left.
		_cursorControl = 1
		SET_CSR()
	End Sub

	Private Sub CSR_NEXT()
		_cursorControl = 2
		' Moving forward first validates and commits the current field; a nonzero result keeps the
		' cursor where it is.
		If DatSetFnc() = 0 Then
			SET_CSR()
		End If
	End Sub

	Private Sub SET_CSR()
		'   カーソル位置の移動
		Me.ActiveControl.TabStop = False

		Select Case _focusName
			Case "Dat"
				Select Case _cursorControl
					Case 1                              '   前の項目へ
						Select Case _focusIndex
							Case 0
								Focus_Set(TxtDat(0))
							Case Else
								Dim i As Integer
								i = _focusIndex - 1
								' Backward stepping skips disabled fields and stops at index 0
								' even if that field is disabled.
								Do While TxtDat(i).Enabled = False
									i = i - 1
									If i = 0 Then Exit Do
								Loop
								Focus_Set(TxtDat(i))
						End Select
					Case 2                              '   次の項目へ
						Select Case _focusIndex
							Case MAXDAT
								Focus_Set(KakInput)
							Case Else
								Dim i As Integer
								i = _focusIndex + 1
								' Forward stepping skips disabled fields and stops at MAXDAT;
								' leaving the last field goes to KakInput.
								Do While TxtDat(i).Enabled = False
									i = i + 1
									If i = MAXDAT Then Exit Do
								Loop
								Focus_Set(TxtDat(i))
						End Select
					Case Else
						Focus_Set(TxtDat(_focusIndex))
				End Select
			Case "Cmb"
				Select Case _cursorControl
					Case 1                              '   前の項目へ
						' Combo 0 sits between fields 4 and 5 in cursor order; the last combo,
						' MAXCMB, sits between the last field and KakInput.
						Select Case _focusIndex
							Case 0
								Focus_Set(TxtDat(4))
							Case MAXCMB
								Focus_Set(TxtDat(MAXDAT))
							Case Else
								Focus_Set(GetDataComboBox(_focusIndex - 1))
						End Select
					Case 2                              '   次の項目へ
						Select Case _focusIndex
							Case 0
								Focus_Set(TxtDat(5))
							Case MAXCMB
								Focus_Set(KakInput)
							Case Else
								Focus_Set(GetDataComboBox(_focusIndex + 1))
						End Select
					Case Else
						Focus_Set(GetDataComboBox(_focusIndex))
				End Select
			Case "Kak", "Cmd"
				' From KakInput or a command button, back goes to the last field and any other
				' move goes to function button 0.
				Select Case _cursorControl
					Case 1
						Focus_Set(TxtDat(MAXDAT))
					Case 2
						Focus_Set(GetFunctionButton(0))
					Case Else
						Focus_Set(GetFunctionButton(0))
				End Select
		End Select
		' Reset so that a later SET_CSR with no fresh direction just refocuses the current
		' control.
		_cursorControl = 0
	End Sub

	'-----------------------------------------------------------------------------------------------
	'   データ入力判定
	'-----------------------------------------------------------------------------------------------
	Private Function DatSetFnc() As Integer
		' Returns 0 to let the cursor move or 1 to hold it. ChkDatFnc gives the first verdict (0
		' ok, 1 bad input, 2 over the limit), and the pair checks below can turn an ok into -1
		' with their own message. Messages and the commit into _workData happen only when
		' _cursorControl is 2.
		Dim Rtn As Integer
		Dim ErrMsg As String = ""
		Dim SavInd As Integer = _focusIndex
		Dim SavNam As String = _focusName
		Dim ChkRes As Integer = 0

		LblMsg(1).Text = ""

		Select Case _focusName
			Case "Dat"
				ChkRes = TxtObj.ChkDatFnc(TxtDat(_focusIndex), SetDat, _focusIndex)
				If ChkRes = 0 Then
					Select Case _focusIndex
						Case 3
							' The start year with the start number as typed in field 1 is compared
							' against the end year with the number now typed in field 3; a larger
							' start side rejects the end number.
							If _workData(0) + TxtDat(1).Text > _workData(2) + TxtDat(_focusIndex).Text Then
								ChkRes = -1
								ErrMsg = "終了受付番号が開始受付番号より小さくなっています。データを確認して下さい。"
							End If
						Case 5 To 12
							Dim ChkOn As Boolean = True
							Select Case _focusIndex
								Case 7, 8
									' Dates 5 and 6 are always checked; the later pairs only when
									' their radio button is on.
									ChkOn = GetDataRadioButton(2).Checked
								Case 9, 10
									ChkOn = GetDataRadioButton(5).Checked
								Case 11, 12
									ChkOn = GetDataRadioButton(8).Checked
							End Select
							If ChkOn Then
								' Text of only zeros and spaces counts as empty; an empty end date
								' (even index) takes the stored start value, so an untouched end
								' equals its start.
								If TxtDat(_focusIndex).Text.Replace("0", "").Replace(" ", "") <> "" Then
									If TxtObj.DATE_CHG((TxtDat(_focusIndex).Text), 0, 0) <> 0 Then
										ChkRes = -1
										ErrMsg = "日付に誤りがあります。データを確認して下さい。"
									End If
								ElseIf _focusIndex Mod 2 = 0 Then
									TxtDat(_focusIndex).Text = CStr(_workData(_focusIndex - 1))
								End If
								' The stored start (the start field shows it as yyyy/mm/dd once left)
								' and the typed end are compared as digit text, e.g. "20240105"
								' < "20240110".
								If ChkRes = 0 AndAlso _focusIndex Mod 2 = 0 AndAlso Trim(_workData(_focusIndex - 1)) > Trim(TxtDat(_focusIndex).Text) Then
									ChkRes = -1
									ErrMsg = "終了日付が開始日付より小さくなっています。データを確認して下さい。"
								End If
							End If
						Case 14
							Dim MinAmt As Long
							Dim MaxAmt As Long
							' Text that does not parse counts as 0, so a minimum of 500 against an
							' unreadable maximum fails as 0 < 500.
							If Not Long.TryParse(CStr(_workData(_focusIndex - 1)), MinAmt) Then
								MinAmt = 0
							End If
							If Not Long.TryParse(TxtDat(_focusIndex).Text, MaxAmt) Then
								MaxAmt = 0
							End If
							If MaxAmt < MinAmt Then
								ChkRes = -1
								ErrMsg = "最大金額が最小金額より小さくなっています。データを確認して下さい。"
							End If
						Case 15 To 18
							' Only end codes 16 and 18 are checked, against the stored start code;
							' start codes 15 and 17 have no pair check.
							If _focusIndex Mod 2 = 0 AndAlso _workData(_focusIndex - 1) > TxtDat(_focusIndex).Text Then
								ChkRes = -1
								ErrMsg = "終了コードが開始コードより小さくなっています。データを確認して下さい。"
							End If
						Case 19
							' The typed client type is checked by selecting it in the combo. A
							' value with no matching item, e.g. "3", is treated as an input error
							' when the combo does not take it (Mono keeps an item selected then).
							GetDataComboBox(1).SelectedValue = TxtDat(_focusIndex).Text
							If CStr(GetDataComboBox(1).SelectedValue) <> TxtDat(_focusIndex).Text Then
								ChkRes = 1
							End If
					End Select
				End If
		End Select

		If _cursorControl = 2 Then
			Select Case ChkRes
				Case 0
					Rtn = 0
					' Only a field that passed is committed; SW 2 stores the typed text into
					' _workData.
					TxtSetSub(_focusName, _focusIndex, 2)
				Case 1
					Rtn = 1
					LblMsg(1).Text = "入力内容に誤りがあります。データを確認して下さい。"
				Case 2
					Rtn = 1
					LblMsg(1).Text = "入力値が上限を越えています。データを確認して下さい。"
				Case -1
					Rtn = 1
					LblMsg(1).Text = ErrMsg
			End Select
		End If

		Select Case _focusName
			Case "Dat"
				' The current field's text is selected again whether or not it passed.
				Sel_Set(TxtDat(_focusIndex))
		End Select

		' Focus name and index are put back to the values saved on entry, so CSR_NEXT moves on
		' from the field that was checked.
		_focusName = SavNam
		_focusIndex = SavInd
		Return Rtn
	End Function
	''' <summary>
	''' SW 0 shows _workData in the field for editing, SW 1 shows it formatted and then runs
	''' LblSetSub, SW 2 stores the typed text into _workData.
	''' </summary>
	Private Sub TxtSetSub(ByVal FNam As String, ByVal FInd As Integer, ByVal SW As Integer)
		If SW = 2 Then
			_workData(FInd) = TxtObj.TxtBufSub(TxtDat(FInd).Text, SetDat(FInd).Set08)
		Else
			TxtDat(FInd).Text = TxtObj.TxtDspSub(_workData(FInd), SetDat(FInd).Set08, SW)
			If SW = 1 Then LblSetSub(FNam, FInd)
		End If
	End Sub
	Private Sub LblSetSub(FNam As Object, FInd As Object)

		If FNam = "Dat" Then
			If FInd = 0 Then
			End If
		End If

	End Sub

	'-----------------------------------------------------------------------------------------------
	Private Sub ConnectEvent()
		Dim cnt As Integer
		For cnt = 0 To MAXCMB
			' Each combo, date button, function button and label, and radio button from index 0 up
			' to its maximum constant gets a handler; function labels share the button click
			' handler.
			AddHandler GetDataComboBox(cnt).Enter, AddressOf CmbDat_Enter
			AddHandler GetDataComboBox(cnt).Leave, AddressOf CmbDat_Leave
			AddHandler GetDataComboBox(cnt).SelectedIndexChanged, AddressOf CmbDat_SelectedIndexChanged
		Next
		For cnt = 0 To _maxButton
			AddHandler BtnDat(cnt).Click, AddressOf BtnDat_Click
		Next
		For cnt = 0 To MaxFkeyIndex
			AddHandler GetFunctionButton(cnt).Enter, AddressOf CmdFky_Enter
			AddHandler GetFunctionButton(cnt).Leave, AddressOf CmdFky_Leave
			AddHandler GetFunctionButton(cnt).Click, AddressOf CmdFky_Click
			AddHandler GetFunctionLabel(cnt).Click, AddressOf CmdFky_Click
		Next
		For cnt = 0 To MAXRDO
			AddHandler GetDataRadioButton(cnt).CheckedChanged, AddressOf RdoDat_CheckedChanged
		Next
		AddHandler SeachPnl.VisibleChanged, AddressOf SearchPnl_VisibleChanged
		AddHandler GridView1.Scroll, AddressOf GridView1_Scroll
		AddHandler GridView2.Scroll, AddressOf GridView2_Scroll
		AddHandler GridView1.MouseDoubleClick, AddressOf GridView1_MouseDoubleClick
		AddHandler GridView1.ColumnWidthChanged, AddressOf GridView1_ColumnWidthChanged
		AddHandler GridView1.CellPainting, AddressOf GridView1_CellPainting

	End Sub

	Private Sub GridView2_Scroll(sender As Object, e As EventArgs)
		' The two grids keep their horizontal scroll positions in step, each copying the other's
		' offset.
		GridView1.HorizontalScrollingOffset = GridView2.HorizontalScrollingOffset
	End Sub
	Private Sub GridView1_Scroll(sender As Object, e As EventArgs)
		GridView2.HorizontalScrollingOffset = GridView1.HorizontalScrollingOffset
	End Sub

	Private Sub GridView1_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs)
		' Column widths of grid 1 are copied to the same column of grid 2 only while
		' IsOkColWidthChanged is set.
		If IsOkColWidthChanged Then
			GridView2.Columns(e.Column.Index).Width = e.Column.Width
		End If
	End Sub

	Private Sub GridView1_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs)
		' Only data rows past column 0 whose DisplayList entry is not numeric are drawn here;
		' column c reads DisplayList(c - 3), so column 5 uses entry 2. Numeric columns and empty
		' cells keep default painting.
		If ((e.RowIndex > -1) AndAlso (e.ColumnIndex <> 0) AndAlso (Not DisplayList(e.ColumnIndex - 3).IsNumber)) AndAlso (Not e.Value Is Nothing) Then
			' Background, borders and selection are painted normally with the text left out, and
			' the text is then drawn by hand.
			e.Paint(e.CellBounds, DataGridViewPaintParts.All And (Not DataGridViewPaintParts.ContentForeground))
			Dim fore As Color
			If 0 <> (e.State And DataGridViewElementStates.Selected) Then
				fore = e.CellStyle.SelectionForeColor
			Else
				fore = e.CellStyle.ForeColor
			End If
			Using foreBrush As SolidBrush = New SolidBrush(fore)
				Dim sf As StringFormat = New StringFormat()
				' Long text ends in an ellipsis at a word boundary on one line instead of
				' wrapping; vertical placement follows the cell's alignment, while horizontal
				' placement stays at the StringFormat default.
				sf.Trimming = StringTrimming.EllipsisWord
				sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.NoWrap
				Select Case e.CellStyle.Alignment
					Case DataGridViewContentAlignment.BottomLeft, DataGridViewContentAlignment.BottomCenter, DataGridViewContentAlignment.BottomRight
						sf.LineAlignment = StringAlignment.Far
					Case DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.MiddleRight
						sf.LineAlignment = StringAlignment.Center
					Case DataGridViewContentAlignment.TopLeft, DataGridViewContentAlignment.TopCenter, DataGridViewContentAlignment.TopRight
						sf.LineAlignment = StringAlignment.Near
				End Select
				' The text rectangle is the cell less its padding, moved down 2 pixels and reduced
				' by 2 in width and 3 in height.
				Dim rect As Rectangle = New Rectangle(e.CellBounds.X + e.CellStyle.Padding.Left, e.CellBounds.Y + e.CellStyle.Padding.Top + 2,
				                                      e.CellBounds.Width - e.CellStyle.Padding.Horizontal - 2,
				                                      e.CellBounds.Height - e.CellStyle.Padding.Vertical - 3)
				e.Graphics.DrawString(CType(e.Value, String), e.CellStyle.Font, foreBrush, rect, sf)
			End Using
			' Handled stops the grid from drawing the text a second time.
			e.Handled = True
		End If
	End Sub

	Private Sub GridView1_Enter(sender As Object, e As System.EventArgs) Handles GridView1.Enter
		' Entering the grid sets the focus name to "Grd" and calls FNC_SET before showing its help
		' line.
		_focusName = "Grd"
		_focusIndex = 0
		FNC_SET()
		LblMsg(0).Text = "対象データを選択後、各種帳票を印刷できます。ダブルクリックすることで事件簿入力が開きます。"
	End Sub

	Private Sub CmbDat_Enter(sender As Object, e As System.EventArgs)
		_focusName = "Cmb"
		' The index comes from the control name, so "CmbDat01" gives 1; the prompt is the
		' ctlInpMsg entry for the same name.
		_focusIndex = Val(Replace(sender.name, "CmbDat", ""))
		LblMsg(0).Text = ctlInpMsg(sender.name)
		FNC_SET()
	End Sub

End Class
