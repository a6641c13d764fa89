' Drives keyboard entry, cursor movement and the function keys on a form with two columns of
' twelve text boxes (TxtDtA and TxtDtB), a hidden confirm box TxtKak and twelve function buttons.
' KeyPress filters typed characters, and KeyDown turns arrows, Tab and Enter into CSR_BACK or
' CSR_NEXT. These set CSR_CTL, and SET_CSR then moves focus based on FcsNam and FcsInd. Moving
' forward first runs DatSetFnc, which checks the current field and stores its text in WrkDtA or
' WrkDtB. Function keys that leave or reload the screen first run CHK_PUT, which checks all 24
' fields and then calls DAT_PUT.
Option Strict Off
Option Explicit On 
Partial Public Class TOTJB02F
	Inherits System.Windows.Forms.Form
	'=========================================================================================
	' プログラム       : ベース日報メニュー(TOTJB02)
	'=========================================================================================

	Friend WithEvents TxtKak As System.Windows.Forms.TextBox

	''' <summary>
	''' SetDat(0) serves the DtA column and SetDat(1) the DtB column: Set01 and Set06 go to
	''' keystroke checking, and Set08 is the display format used by TxtSetSub.
	''' </summary>
	Dim SetDat() As PELROTEC.BSCSHR.SetDef
	'> 内部変数宣言 ---------------------------------------------------------------------->>
	Dim OldInd As Integer
	Dim OldNam As String
	Dim FInd As Integer
	''' <summary>
	''' 1 means move back, 2 means move forward, and any other value refocuses the current field.
	''' SET_CSR resets it to 0, and DatSetFnc only stores values and shows errors when it is 2.
	''' </summary>
	Dim CSR_CTL As Integer
	''' <summary>
	''' Set just before End_Sub to name the program chosen by the pressed key.
	''' </summary>
	Dim RUNEXENM As String
	''' <summary>
	''' JikenKey2 and JikenKey3 are passed to DAT_GET and DAT_PUT; JikenKey2 = "0" also selects
	''' TOTJB03 as the next menu.
	''' </summary>
	Dim JikenKey2 As String
	Dim JikenKey3 As String
	''' <summary>
	''' When 1, FNC_SET swaps in a mask that enables only indexes 6, 7 and 11.
	''' </summary>
	Dim NENJI_KEY As Integer '年次更新KEY
	'<< 内部変数宣言 ----------------------------------------------------------------------<<

    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Dim KepInd As Integer
        Dim KbnInd As Integer
        ' Any runtime error in this handler is skipped and the key goes through unfiltered.
        On Error Resume Next
        If FcsNam = "" Then Exit Sub

        ' The case is True when the active control is not a TextBox.
        Select Case TryCast(Me.ActiveControl, TextBox) Is Nothing

            Case True '型が違えばNothingが返る＝Textboxでない
                ' On a non-text control, Enter, Tab and ordinary characters are all swallowed;
                ' only backspace reaches the control.
                If e.KeyChar = Chr(13) Then
                    e.Handled = True
                ElseIf e.KeyChar = Chr(9) Then
                    e.Handled = True
                ElseIf e.KeyChar = Chr(8) Then
                    Exit Sub
                Else
                    e.Handled = True
                End If

            Case Else
                Dim KpsChr As String
                Dim MaxBT As Integer = CType(ActiveControl, TextBox).MaxLength
                ' Byte length in the system default encoding, minus the selection that typing will
                ' replace. With MaxLength 6, "12345" gives 5 and the key is checked; "123456"
                ' gives 6 and beeps.
                Dim ActLen As Integer = System.Text.Encoding.Default.GetByteCount(CType(Me.ActiveControl, TextBox).Text) - CType(Me.ActiveControl, TextBox).SelectionLength
                If ActLen >= MaxBT Then
                    Beep()
                    e.Handled = True
                    Exit Sub
                End If
                KpsChr = e.KeyChar
                ' In Kak every character is swallowed; unknown field names skip the check.
                Select Case FcsNam
                    Case "DtA"
                        KepInd = SetDat(0).Set01
                        KbnInd = SetDat(0).Set06
                    Case "DtB"
                        KepInd = SetDat(1).Set01
                        KbnInd = SetDat(1).Set06
                    Case "Kak"
                        e.Handled = True
                        Exit Sub
                    Case Else
                        Exit Sub
                End Select
                ' ChkKpsSub receives the column's Set01 and Set06 and decides through e whether
                ' the key is accepted.
                PELROTEC.ZALBEFENStart.TxtObj.ChkKpsSub(CType(Me.ActiveControl, TextBox), KepInd, KbnInd, KpsChr, e)
        End Select

    End Sub

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Any key press clears the previous error line.
        If LblMsg(1).Text <> "" Then LblMsg(1).Text = ""

        ' In a combo box, Up and Down are left for the list itself, so only Tab and Enter move the
        ' cursor.
        If TryCast(Me.ActiveControl, ComboBox) IsNot Nothing Then '型が違えばNothingが返る＝Comboboxでない
            If (e.KeyCode = Keys.Tab And e.Shift = True) Or e.KeyCode = Keys.Enter And e.Shift = True Then CSR_BACK()
            If (e.KeyCode = Keys.Tab And e.Shift = False) Or e.KeyCode = Keys.Enter And e.Shift = False Then CSR_NEXT()
        Else
            If e.KeyCode = Keys.Up Or (e.KeyCode = Keys.Tab And e.Shift = True) Or (e.KeyCode = Keys.Enter And e.Shift = True) Then CSR_BACK()
            If e.KeyCode = Keys.Down Or (e.KeyCode = Keys.Tab And e.Shift = False) Or (e.KeyCode = Keys.Enter And e.Shift = False) Then CSR_NEXT()
        End If
        If (e.KeyCode >= Keys.F1) And (e.KeyCode <= Keys.F12) Then
            ' Subtracting Keys.F1 maps F1 to CmdFky(0) through F12 to CmdFky(11). F8 gives index 7.
            If CmdFky(e.KeyCode - Keys.F1).Enabled Then
                CmdFky(e.KeyCode - Keys.F1).PerformClick()
            End If
        End If

        '   ESC(ホームへ戻る)
        If e.KeyCode = Keys.Escape Then CmdFky(11).PerformClick()

    End Sub

	Private Sub CSR_BACK()
		'> 前項目へ ------------------------------------------------------------------------>>
		CSR_CTL = 1
		SET_CSR()
		'< 前項目へ ------------------------------------------------------------------------<<
	End Sub

	Private Sub CSR_NEXT()
		'> 次項目へ ------------------------------------------------------------------------>>
		CSR_CTL = 2
		' A failed check returns 1 and the cursor stays on the bad field.
		If DatSetFnc() = 0 Then
			SET_CSR()
		End If
		'< 次項目へ ------------------------------------------------------------------------<<
	End Sub

	Private Sub SET_CSR()
		'> ＣＳＲ制御 ---------------------------------------------------------------------->>
		ActiveControl.TabStop = False
		Select Case FcsNam
			' From DtA, back stays on TxtDtA(0) at row 0 and otherwise goes to TxtDtB of the
			' previous row; forward goes to TxtDtB of the same row. For example, row 3 forward
			' lands on TxtDtB(3).
			Case "DtA"
				Select Case CSR_CTL
					Case 1
						Select Case FcsInd
							Case 0
								PELROTEC.BSCSHR.Focus_Set(TxtDtA(0))
							Case Else
								PELROTEC.BSCSHR.Focus_Set(TxtDtB(FcsInd - 1))
						End Select
					Case 2
						PELROTEC.BSCSHR.Focus_Set(TxtDtB(FcsInd))
					Case Else
						PELROTEC.BSCSHR.Focus_Set(TxtDtA(FcsInd))
				End Select
			Case "DtB"
				Select Case CSR_CTL
					Case 1
						Select Case FcsInd
							Case 0
								PELROTEC.BSCSHR.Focus_Set(TxtDtB(0))
							Case Else
								PELROTEC.BSCSHR.Focus_Set(TxtDtB(FcsInd - 1))
						End Select
					Case 2
						Select Case FcsInd
							' Forward from the last DtB row (11) lands on the confirm box.
							Case 11
								PELROTEC.BSCSHR.Focus_Set(TxtKak)
							Case Else
								PELROTEC.BSCSHR.Focus_Set(TxtDtB(FcsInd + 1))
						End Select
					Case Else
						PELROTEC.BSCSHR.Focus_Set(TxtDtB(FcsInd))
				End Select
			' Back from Kak or Cmd goes to TxtDtB(11). Forward goes from Kak to CmdFky(7), the
			' next-menu key, and from Cmd to CmdFky(0).
			Case "Kak", "Cmd"
				Select Case CSR_CTL
					Case 1
						PELROTEC.BSCSHR.Focus_Set(TxtDtB(11))
					Case 2
						If FcsNam = "Kak" Then
							PELROTEC.BSCSHR.Focus_Set(CmdFky(7))
						Else
							PELROTEC.BSCSHR.Focus_Set(CmdFky(0))
						End If
					Case Else
						PELROTEC.BSCSHR.Focus_Set(CmdFky(0))
				End Select
		End Select
		CSR_CTL = 0
		'< ＣＳＲ制御 ----------------------------------------------------------------------<<

	End Sub
	''' <summary>
	''' Returns 0 for success and 1 for an error. ChkDatFnc gives 0 for valid, 1 for bad input, 2
	''' for over the limit and -1 for other errors. Codes are only acted on when CSR_CTL is 2;
	''' otherwise the result is 0. Field names other than DtA and DtB leave RtnVal at 0.
	''' </summary>
	Private Function DatSetFnc() As Integer
		'> 入力データチェック/表示データセット >-------------------------------------------->>
		Dim RtnCod As Integer
		Dim KepMsg As String
		Dim RtnInd, KepInd As Integer
		Dim KepNam As String
		Dim RtnVal As Integer
		RtnCod = 0
		KepMsg = ""
		' FcsNam and FcsInd are put back at the end, so the caller sees the same field position
		' whatever the calls in between set.
		KepInd = FcsInd
		KepNam = FcsNam
		RtnVal = 0
		LblMsg(1).Text = ""
		Select Case FcsNam
			Case "DtA"
				RtnVal = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtDtA(FcsInd), SetDat, 0)
			Case "DtB"
				RtnVal = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtDtB(FcsInd), SetDat, 1)
		End Select
		If CSR_CTL = 2 Then
			'> データ ===================================================================================================>>
			Select Case RtnVal
				Case 0
					RtnCod = 0
					' A valid field's text is parsed into the work array (SW 2).
					Call TxtSetSub(FcsNam, FcsInd, 2)
				Case 1
					RtnCod = 1
					LblMsg(1).Text = "入力内容に誤りがあります。データを確認して下さい。"
				Case 2
					RtnCod = 1
					LblMsg(1).Text = "入力値が上限を越えています。データを確認して下さい。"
				Case -1
					RtnCod = 1
					LblMsg(1).Text = KepMsg
			End Select
			'< データ ====================================================================================================<<
		End If

		Select Case FcsNam
			Case "DtA"
				' Applied to the checked field whether or not it passed.
				PELROTEC.BSCSHR.Sel_Set(TxtDtA(FcsInd))
			Case "DtB"
				PELROTEC.BSCSHR.Sel_Set(TxtDtB(FcsInd))
		End Select

		FcsNam = KepNam
		FcsInd = KepInd
		DatSetFnc = RtnCod
		'< 入力データチェック/表示データセット <-------------------------------------------<<
	End Function


	'===============
	' テキストボックス表示/演算関数
	'===============
	Private Sub TxtSetSub(ByVal FNam As String, ByVal FInd As Integer, ByVal SW As Integer)
		' SW 0 and 1 format the work value into the text box with TxtDspSub and Set08. SW 2 parses
		' the box text into WrkDtA or WrkDtB with TxtBufSub. Any other SW writes nothing.
		Dim WrkVal As Object
		Dim FrmVal As String
		'----> ﾜｰｸ初期化
		WrkVal = ""
		FrmVal = ""
		Select Case FNam
			Case "DtA"
				FrmVal = SetDat(0).Set08
			Case "DtB"
				FrmVal = SetDat(1).Set08
		End Select
		Select Case SW
			Case 0, 1 ' DtoD DtoW
				Select Case FNam
					Case "DtA"
						WrkVal = WrkDtA(FInd)
					Case "DtB"
						WrkVal = WrkDtB(FInd)
				End Select
				WrkVal = PELROTEC.ZALBEFENStart.TxtObj.TxtDspSub(WrkVal, FrmVal, SW)
			Case 2 ' CtoD
				Select Case FNam
					Case "DtA"
						WrkVal = TxtDtA(FInd).Text
					Case "DtB"
						WrkVal = TxtDtB(FInd).Text
				End Select
				WrkVal = PELROTEC.ZALBEFENStart.TxtObj.TxtBufSub(WrkVal, FrmVal)
		End Select
		Select Case SW
			Case 0, 1 ' DtoD DtoW
				Select Case FNam
					Case "DtA"
						TxtDtA(FInd).Text = CStr(WrkVal)
					Case "DtB"
						TxtDtB(FInd).Text = CStr(WrkVal)
				End Select
			Case 2 ' CtoD
				Select Case FNam
					Case "DtA"
						WrkDtA(FInd) = WrkVal
					Case "DtB"
						WrkDtB(FInd) = WrkVal
				End Select
		End Select
		' Only SW 1 triggers a recalculation through Calc_Sub.
		If SW = 1 Then Call LblSetSub(FNam, FInd)
	End Sub

	Private Sub LblSetSub(ByVal FNam As Object, ByVal FInd As Object)
		Select Case FNam
			Case "DtA", "DtB"
				Call Calc_Sub()
		End Select
	End Sub

    Private Sub LblBkA_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LblBkA00.Click, LblBkA01.Click, LblBkA02.Click, LblBkA03.Click, LblBkA04.Click, LblBkA05.Click, LblBkA06.Click, LblBkA07.Click, LblBkA08.Click, LblBkA09.Click, LblBkA10.Click, LblBkA11.Click
		Dim KepInd As Integer
		' The row comes from the label name, so "LblBkA07" gives 7. A click focuses that row's box
		' only if it is enabled.
		KepInd = Val(Replace(sender.name, "LblBkA", ""))
		If TxtDtA(KepInd).Enabled Then
			FcsNam = "DtA"
			FcsInd = KepInd
			CSR_CTL = 0
			SET_CSR()
		End If
	End Sub

    Private Sub LblBkB_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LblBkB00.Click, LblBkB01.Click, LblBkB02.Click, LblBkB03.Click, LblBkB04.Click, LblBkB05.Click, LblBkB06.Click, LblBkB07.Click, LblBkB08.Click, LblBkB09.Click, LblBkB10.Click, LblBkB11.Click
        Dim KepInd As Integer
        KepInd = Val(Replace(sender.name, "LblBkB", ""))
        If TxtDtB(KepInd).Enabled Then
            FcsNam = "DtB"
            FcsInd = KepInd
            CSR_CTL = 0
            SET_CSR()
        End If
    End Sub
    Private Sub CmdFky_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdFky0.Enter, CmdFky1.Enter, CmdFky10.Enter, CmdFky11.Enter, CmdFky2.Enter, CmdFky3.Enter, CmdFky4.Enter, CmdFky5.Enter, CmdFky6.Enter, CmdFky7.Enter, CmdFky8.Enter, CmdFky9.Enter
        Dim KepInd As Integer
        KepInd = Val(Replace(sender.name, "CmdFky", ""))
        ' Entering CmdFky0 leaves CSR_CTL at 2, while every other key sets it to 0.
        If KepInd <> 0 Then
            CSR_CTL = 0
        Else
            CSR_CTL = 2
        End If
        LblMsg(0).Text = "デ－タを確認後､ファンクションキ－の選択を行って下さい｡"
        FNC_SET()
    End Sub

    Private Sub CmdFky_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdFky0.Leave, CmdFky1.Leave, CmdFky10.Leave, CmdFky11.Leave, CmdFky2.Leave, CmdFky3.Leave, CmdFky4.Leave, CmdFky5.Leave, CmdFky6.Leave, CmdFky7.Leave, CmdFky8.Leave, CmdFky9.Leave
        ' Re-enabled so they can catch Tab focus again; their Enter handlers disable them after
        ' passing the cursor on.
        TxtPre.Enabled = True
        TxtNxt.Enabled = True
    End Sub
    Private Sub CmdFky_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdFky0.Click, CmdFky1.Click, CmdFky10.Click, CmdFky11.Click, CmdFky2.Click, CmdFky3.Click, CmdFky4.Click, CmdFky5.Click, CmdFky6.Click, CmdFky7.Click, CmdFky8.Click, CmdFky9.Click, LblFky0.Click, LblFky1.Click, LblFky2.Click, LblFky3.Click, LblFky4.Click, LblFky5.Click, LblFky6.Click, LblFky7.Click, LblFky8.Click, LblFky9.Click, LblFky10.Click, LblFky11.Click
        Dim KepInd As Integer
        ' Buttons and their labels share this handler; the index is taken from the name suffix.
        If TypeOf sender Is Button Then
            KepInd = Val(Replace(sender.name, "CmdFky", ""))
        Else
            KepInd = Val(Replace(sender.name, "LblFky", ""))
        End If
        OldNam = FcsNam
        OldInd = FcsInd
        ' A blank caption or disabled key is ignored, so a label click cannot bypass the FNC_SET
        ' mask.
        If CmdFky(KepInd).Text = "" Then Exit Sub
        If CmdFky(KepInd).Enabled = False Then Exit Sub
        CSR_CTL = 0
        Select Case KepInd
            ' Indexes 1, 3, 4 and 5 do nothing.
            Case 1, 3, 4, 5
            Case 0
                ' The program is left only after every field checks out and DAT_PUT has run.
                If CHK_PUT() = 0 Then
                    RUNEXENM = "TOTJB01.EXE"
                    Call End_Sub()
                End If
            Case 2 '全取消
                If CHK_PUT() = 0 Then
                    Call CLR_SUB(1)
                    Call DAT_GET(JikenKey2, JikenKey3)
                    FcsNam = "DtB"
                    FcsInd = 0
                    CSR_CTL = 0
                    SET_CSR()
                End If
            Case 6 '前のメニュー
                If CHK_PUT() = 0 Then
                    RUNEXENM = "TOTJB01.EXE"
                    Call End_Sub()
                End If
            Case 7 '次のメニュー
                If CHK_PUT() = 0 Then
                    ' JikenKey2 "0" goes to TOTJB03; any other value goes to TOTJB04.
                    If JikenKey2 = "0" Then
                        RUNEXENM = "TOTJB03.EXE"
                    Else
                        RUNEXENM = "TOTJB04.EXE"
                    End If
                    Call End_Sub()
                End If
            Case 8 '再表示
                ' Reloads without CHK_PUT, so nothing is checked or saved first.
                Call CLR_SUB(1)
                Call DAT_GET(JikenKey2, JikenKey3)
                PELROTEC.BSCSHR.Focus_Set(TxtDtB(0))
            ' F12 and Escape leave for TOTJB01 without checking or saving.
            Case 11
                RUNEXENM = "TOTJB01.EXE"
                Call End_Sub()
        End Select
    End Sub


    ''' <summary>
    ''' Character n of the mask enables CmdFky(n-1). "101000111001" enables indexes 0, 2, 6, 7, 8
    ''' and 11.
    ''' </summary>
    Private Sub FNC_SET()
        'ファンクションの設定
        Dim PosCod As String
        Dim PosInd As Integer
        Select Case FcsNam
            Case "DtA", "DtB"
                PosCod = "101000111001"
            Case "Kak", "Cmd"
                PosCod = "101000111001"
            Case Else
                PosCod = "000000000000"
        End Select
        If NENJI_KEY = 1 Then PosCod = "000000110001"
        ' A nonzero AccKbn clears positions 1 to 3, disabling indexes 0 to 2.
        If PELROTEC.ZALBEFENStart.ExeArgument.AccKbn <> 0 Then
            Mid(PosCod, 1, 3) = "000"
        End If
        For PosInd = 0 To 11
            ' A key is enabled only when its mask character is "1" and its caption is not blank.
            If Mid(PosCod, PosInd + 1, 1) = "1" And Trim(CmdFky(PosInd).Text) <> "" Then
                CmdFky(PosInd).Enabled = True
                LblFky(PosInd).Enabled = True
            Else
                CmdFky(PosInd).Enabled = False
                LblFky(PosInd).Enabled = False
            End If
        Next
    End Sub


    ''' <summary>
    ''' Reaching TxtPre by Tab sends the cursor back to TxtDtB(11), after which TxtPre is disabled
    ''' until a function key is left.
    ''' </summary>
    Private Sub TxtPre_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles TxtPre.Enter
        FcsNam = "Cmd"
        FcsInd = 0
        CSR_CTL = 1
        SET_CSR()
        TxtPre.TabStop = False
        TxtPre.Enabled = False
    End Sub
    ''' <summary>
    ''' Reaching TxtNxt sends the cursor forward to CmdFky(0).
    ''' </summary>
    Private Sub TxtNxt_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles TxtNxt.Enter
        FcsNam = "Cmd"
        FcsInd = 0
        CSR_CTL = 2
        SET_CSR()
        TxtNxt.TabStop = False
        TxtNxt.Enabled = False
    End Sub
    ''' <summary>
    ''' Reaching the confirm box sends the cursor on to CmdFky(7).
    ''' </summary>
    Private Sub TxtKak_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles TxtKak.Enter
        FcsNam = "Kak"
        FcsInd = 0
        CSR_CTL = 2
        SET_CSR()
        TxtKak.TabStop = False
        TxtKak.Enabled = False
    End Sub

    ''' <summary>
    ''' Walks rows 0 to 11, DtA then DtB. Each field is first redisplayed from its work value (SW
    ''' 0), then checked and stored by DatSetFnc with CSR_CTL = 2, then redisplayed and recalculated
    ''' (SW 1). The first failure refocuses that field and returns 1 without DAT_PUT. Success calls
    ''' DAT_PUT and returns 0, leaving FcsNam at "DtB" and FcsInd at 11.
    ''' </summary>
    Private Function CHK_PUT() As Integer
        Dim ChkPutRet As Integer '1:ﾁｪｯｸｴﾗｰ 0:ﾁｪｯｸOK
        Dim Ind As Integer

        '----->ﾁｪｯｸｺｰﾄﾞｾｯﾄ
        CSR_CTL = 2
        For Ind = 0 To 11
            FcsNam = "DtA"
            FcsInd = Ind
            Call TxtSetSub(FcsNam, FcsInd, 0)
            '----->ﾁｪｯｸ&表示ﾃﾞｰﾀｾｯﾄ
            If DatSetFnc() <> 0 Then
                CSR_CTL = 0
                SET_CSR()
                ChkPutRet = 1
                CHK_PUT = ChkPutRet
                Exit Function
            End If
            Call TxtSetSub(FcsNam, FcsInd, 1)

            FcsNam = "DtB"
            FcsInd = Ind
            Call TxtSetSub(FcsNam, FcsInd, 0)
            '----->ﾁｪｯｸ&表示ﾃﾞｰﾀｾｯﾄ
            If DatSetFnc() <> 0 Then
                CSR_CTL = 0
                SET_CSR()
                ChkPutRet = 1
                CHK_PUT = ChkPutRet
                Exit Function
            End If
            Call TxtSetSub(FcsNam, FcsInd, 1)
        Next

        Call DAT_PUT(0, JikenKey2, JikenKey3)
        ChkPutRet = 0
        CHK_PUT = ChkPutRet
    End Function

End Class
