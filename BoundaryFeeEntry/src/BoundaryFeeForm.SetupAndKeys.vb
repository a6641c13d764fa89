' Drives a keyboard-only entry screen for fees, with a three-field A block, a nine-row table of
' three columns and a three-field C block. IntSetSub allocates the per-field setting records and
' the work arrays, fills the limits and digit counts that the key handlers read, builds the prompt
' table and numbers the tab order. CLR_SUB resets the work values and text boxes. Form_KeyPress
' filters typed characters against the settings, while Form_KeyDown turns arrows, Tab and Return
' into CSR_BACK or CSR_NEXT and turns F1–F12 into button clicks. Moving forward first validates
' the field in DatSetFnc, then SET_CSR uses _focusName, _focusIndex and _cursorControl to choose
' the next control.
Partial Public Class BoundaryFeeForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The work table arrays are sized with this bound, so they hold 15 rows (0 to 14), more than
    ''' the nine visible rows. A visible row i maps to work row i + VSBar1.Value.
    ''' </summary>
    Private Const MaxRowIndex As Integer = 14    'データ行数（ScrollBar最大値）

    ''' <summary>
    ''' CLR_SUB writes this into the rate slot of each work array, so a cleared rate reads 100 while
    ''' counts and prices read 0. The note below lists the values of _cursorControl used by
    ''' CSR_BACK, CSR_NEXT and SET_CSR.
    ''' </summary>
    Private Const KAGEN As Integer = 100    '加減率の初期値
    '0:無操作
    '1:back
    '2:next

	Private Sub IntSetSub()
		Dim i%, j% 'Int16には収まらない
        Dim buf$

        '暗黙初期化の解消対応
        SetDtA = Nothing
        ' Each setting and work array is dropped and then reallocated below. CLR_SUB and the key
        ' handlers index these arrays, so this routine runs before they are used.
        WorkDataA = Nothing
        SetTb0 = Nothing
        WorkTableCol0 = Nothing
        SetTb1 = Nothing
        WorkTableCol1 = Nothing
        SetTb2 = Nothing
        WorkTableCol2 = Nothing
        SetDtC = Nothing
        WorkDataC = Nothing

        ' ReDim takes an upper bound, so each array gets one more element than the constant. For
        ' example, MaxRowIndex 14 gives 15 work rows.
        ReDim SetDtA(MaxDtACount)
		' MAXTB0 is 8, which gives 9 entries, one per visible row TxtTb0(0) to TxtTb0(8).
		' The row loops in this file use a literal 8, so this size has to stay at 8.
		ReDim SetTb0(MAXTB0)
		ReDim SetTb1(MAXTB0)
		ReDim SetTb2(MAXTB0)
		ReDim SetDtC(MaxDtCCount)
        ReDim WorkDataA(MaxDtACount)
        ReDim WorkTableCol0(MaxRowIndex)
        ReDim WorkTableCol1(MaxRowIndex)
        ReDim WorkTableCol2(MaxRowIndex)
        ReDim WorkDataC(MaxDtCCount)

        ' The Do…Loop Until i > 2 loop runs its body for indexes 0, 1 and 2 only. Per the inline
        ' notes, Set01 is the input flag, Set03 and Set04 are the lower and upper limits, and
        ' Set06 is the decimal digit count. Form_KeyPress reads Set01 and Set06, and ChkDatFnc
        ' receives the whole array.
        i% = 0
        Do
            With SetDtA(i%)
                Select Case i%
                    Case 0      '測設点数
                        .Set01 = 1 '入力可否
                        .Set02 = 11 '項目長１
                        .Set03 = -999 '下限値
                        .Set04 = 999 '上限値
                        .Set05 = 0 '初期値
                        .Set06 = 1 '小数点以下桁数
                        .Set07 = 6 '小数点以上桁数
                        .Set08 = "911 , " '書式
                    Case 1      '加減率
                        .Set01 = 1
                        .Set02 = 11
                        .Set03 = 0
                        .Set04 = 999
                        .Set05 = 0
                        .Set06 = 1
                        .Set07 = 6
                        .Set08 = "911   "
                    Case 2
                        .Set01 = 1       '単価
                        .Set02 = 11
                        .Set03 = -999999999
                        .Set04 = 999999999
                        .Set05 = 0
                        .Set06 = 1
                        .Set07 = 6
                        .Set08 = "911 , "
                End Select
            End With
            i% = i% + 1
        Loop Until i% > 2

        ' One pass fills the count, rate and price settings of a single row. The loop runs while i
        ' is 0 through MAXTB0 inclusive, which matches the ReDim bound. The three columns keep the
        ' same limits as the A block: counts -999 to 999, rates 0 to 999, prices ±999999999.
        i% = 0
        Do
            With SetTb0(i%)       '境界標埋設点数
                .Set01 = 1
                .Set02 = 11
                .Set03 = -999
                .Set04 = 999
                .Set05 = 0
                .Set06 = 1
                .Set07 = 6
                .Set08 = "911 , "
            End With

            With SetTb1(i%)       '加減率
                .Set01 = 1
                .Set02 = 11
                .Set03 = 0
                .Set04 = 999
                .Set05 = 0
                .Set06 = 1
                .Set07 = 6
                .Set08 = "911   "
            End With

            With SetTb2(i%)       '単価
                .Set01 = 1
                .Set02 = 11
                .Set03 = -999999999
                .Set04 = 999999999
                .Set05 = 0
                .Set06 = 1
                .Set07 = 6
                .Set08 = "911 , "
            End With
            i% = i% + 1
        Loop Until i% > MAXTB0

        ' These C block settings mirror the A block, index for index: the count at 0, the rate at
        ' 1 and the price at 2.
        i% = 0
        Do
            With SetDtC(i%)
                Select Case i%
                    Case 0    '引照点数
                        .Set01 = 1
                        .Set02 = 11
                        .Set03 = -999
                        .Set04 = 999
                        .Set05 = 0
                        .Set06 = 1
                        .Set07 = 6
                        .Set08 = "911 , "
                    Case 1      '加減率
                        .Set01 = 1
                        .Set02 = 11
                        .Set03 = 0
                        .Set04 = 999
                        .Set05 = 0
                        .Set06 = 1
                        .Set07 = 6
                        .Set08 = "911   "
                    Case 2
                        .Set01 = 1       '単価
                        .Set02 = 11
                        .Set03 = -999999999
                        .Set04 = 999999999
                        .Set05 = 0
                        .Set06 = 1
                        .Set07 = 6
                        .Set08 = "911 , "
                End Select
            End With
            i% = i% + 1
        Loop Until i% > 2

        'InputBOX用ﾒｯｾｰｼﾞﾃｰﾌﾞﾙの作成
        ctlInpMsg = New Hashtable From
        {
            {"TxtDtA00", "測設点数を入力して下さい。"},
            {"TxtDtA01", "加減率を入力して下さい。"},
            {"TxtDtA02", "単価を入力して下さい。"},
            {"TxtDtC00", "引照点数を入力して下さい。"},
            {"TxtDtC01", "加減率を入力して下さい。"},
            {"TxtDtC02", "単価を入力して下さい。"}
        }
		' The Hashtable is created anew just above, so calling this routine again cannot hit the
		' duplicate-key exception that Hashtable.Add raises.
		buf$ = ""
		For i% = 0 To 8

			' "D2" pads the row to two digits, so row 3 yields keys such as "TxtTb003". This
			' follows the pattern of the fixed keys like "TxtDtA00".
			buf$ = i%.ToString("D2")   'ゼロサプレス対策
            ctlInpMsg.Add(String.Format("TxtTb0{0}", buf$), "境界標埋設点数を入力して下さい。")
            ctlInpMsg.Add(String.Format("TxtTb1{0}", buf$), "加減率を入力して下さい。")
            ctlInpMsg.Add(String.Format("TxtTb2{0}", buf$), "単価を入力して下さい。")
        Next i%

		'ScrollBar
		VSBar1.Minimum = 0
		VSBar1.Maximum = 15

		'FunctionKey  処理区分が基本科目の場合は変更する
        If (PELROTEC.ZALBEFENStart.ExeArgument.AccKbn = 0) Then
            ' F1 and F3 get captions only when AccKbn is 0, and stay blank otherwise. Only the
            ' caption text changes here. Each caption starts with vbCrLf, so its word sits on a
            ' second line.
            CmdFky(0).Text = vbCrLf & "更新･基本"
            CmdFky(1).Text = vbCrLf
            CmdFky(2).Text = vbCrLf & "更　新"
        Else
            CmdFky(0).Text = vbCrLf
            CmdFky(1).Text = vbCrLf
            CmdFky(2).Text = vbCrLf
        End If
        CmdFky(3).Text = vbCrLf
        CmdFky(4).Text = vbCrLf
        CmdFky(5).Text = vbCrLf
        CmdFky(6).Text = vbCrLf & "前画面"
        CmdFky(7).Text = vbCrLf & "次画面"
        CmdFky(8).Text = vbCrLf & "取　消"
        CmdFky(9).Text = vbCrLf
        CmdFky(10).Text = vbCrLf
        ' The last button is also the one Form_KeyDown clicks for Escape.
        CmdFky(MaxFkyCount).Text = vbCrLf & "基本へ"

        ToolTip1.IsBalloon = False
        ' Tooltips are attached only to the buttons that carry a caption.
        ToolTip1.SetToolTip(CmdFky(0), "更新して基本事項画面に戻ります")
        ToolTip1.SetToolTip(CmdFky(2), "更新します")
        ToolTip1.SetToolTip(CmdFky(6), "更新して面積測量画面に戻ります")
        ToolTip1.SetToolTip(CmdFky(7), "更新して申請手続画面に進みます")
        ToolTip1.SetToolTip(CmdFky(8), "編集した内容を取り消します")
        ToolTip1.SetToolTip(CmdFky(MaxFkyCount), "更新せず基本事項画面に戻ります")

        'TabIndexとTabStop設定
        j% = 0
        ' TabIndex values are handed out in order: the A fields, then the table row by row across
        ' its three columns, then the C fields, TxtPre, the function keys, NextInput and
        ' ConfirmBox. For example, table row 2 gets 9, 10 and 11. Most of these controls get
        ' TabStop = False, and focus is moved by Form_KeyDown and SET_CSR instead.
        For i% = 0 To 2
            TxtDtA(i%).TabIndex = j%
            j% = j% + 1
            TxtDtA(i%).TabStop = False
        Next i%
        For i% = 0 To 8
            TxtTb0(i%).TabIndex = j%
            j% = j% + 1
            TxtTb0(i%).TabStop = False
            TxtTb1(i%).TabIndex = j%
            j% = j% + 1
            TxtTb1(i%).TabStop = False
            TxtTb2(i%).TabIndex = j%
            j% = j% + 1
            TxtTb2(i%).TabStop = False
        Next i%
        For i% = 0 To 2
            TxtDtC(i%).TabIndex = j%
            j% = j% + 1
            TxtDtC(i%).TabStop = False
        Next i%
        TxtPre.TabIndex = j%
        j% = j% + 1
        TxtPre.TabStop = False
        For i% = 0 To MaxFkyCount
            CmdFky(i%).TabIndex = j%
            j% = j% + 1
            CmdFky(i%).TabStop = False
            ' The font is rebuilt at size 10 from the button's existing family.
            CmdFky(i%).Font = New Font(CmdFky(i%).Font.FontFamily, 10)  'ﾌｫﾝﾄｻｲｽﾞ設定
        Next i%
        NextInput.TabIndex = j%
        j% = j% + 1
        NextInput.TabStop = False
        ConfirmBox.TabIndex = j%
        j% = j% + 1
    End Sub

    ''' <summary>
    ''' Resets every work value and visible field. When SW &lt;= 0 it also refills the header
    ''' labels, scrolls back to the top, disables TxtPre, NextInput and ConfirmBox, and zeroes
    ''' _processKind. A positive SW keeps the header and scroll position.
    ''' </summary>
    Private Sub CLR_SUB(SW As Integer)
		Dim i% 'Int16には収まらない

        ' All 15 work rows are cleared, including those not on screen. The rate column is set to
        ' KAGEN rather than 0.
        For i% = 0 To MaxRowIndex
            WorkTableCol0(i%) = 0          '境界標埋設点数
            WorkTableCol1(i%) = KAGEN      '加減率
            WorkTableCol2(i%) = 0          '単価
        Next i%

        For i% = 0 To 2
            Select Case i%
                Case 0, 2       '測設点数 単価
                    WorkDataA(i%) = 0
                Case 1          '加減率
                    WorkDataA(i%) = KAGEN
            End Select
            ' Each text box is set to "0" and disabled, whatever value its work slot receives.
            TxtDtA(i%).Text = "0"
            TxtDtA(i%).Enabled = False
        Next

        For i% = 0 To 8
            TxtTb0(i%).Text = "0"
            TxtTb0(i%).Enabled = False
            TxtTb1(i%).Text = "0"
            TxtTb1(i%).Enabled = False
            TxtTb2(i%).Text = "0"
            TxtTb2(i%).Enabled = False
        Next

        For i% = 0 To 2
            Select Case i%
                Case 0, 2       '引照点数 単価 
                    WorkDataC(i%) = 0
                Case 1          '加減率
                    WorkDataC(i%) = KAGEN
            End Select

            TxtDtC(i%).Text = "0"
            TxtDtC(i%).Enabled = False
        Next

		' The summary labels are reset in step with the cleared data: the A count, the C count and
		' one LblDtB per visible row.
		LblDtA(0).Text = "0"    '測定点数
        LblDtC(0).Text = "0"    '引照点数
        For i% = 0 To 8
            LblDtB(i%).Text = "0"
        Next

        LblMsg(0).Text = ""
        LblMsg(1).Text = ""

        If SW <= 0 Then
            For i% = 0 To 2      '年度 − 通番が反映
                LblDsp(i%).Text = ""
            Next i%

            ' The header shows the two key parts joined by a hyphen, followed by two names from
            ' RyoukinControl1.
            LblDsp(0).Text = JikenKey0 & "-" & JikenKey1
            LblDsp(1).Text = RyoukinControl1.IraiName
            LblDsp(2).Text = RyoukinControl1.TiikiName

            ' With the scroll value at 0, visible row i addresses work row i again.
            VSBar1.Value = 0

            TxtPre.Enabled = False
            NextInput.Enabled = False
            ConfirmBox.Enabled = False
            _processKind = 0
        End If
    End Sub

    Private Sub Form_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
		' On Error Resume Next means a runtime error anywhere below is skipped and the key
		' continues on its way.
		On Error Resume Next
		Dim FKysz%, itmLen% 'Int16には収まらない
		Dim newChar$
		' Characters pass through unfiltered when no field is recorded in _focusName.
		If (_focusName = "") Then Exit Sub

		If (TypeOf Me.ActiveControl Is TextBox) Then
			' Return and Tab are swallowed here so they insert nothing into the box. Form_KeyDown
			' already acts on them as moves.
			If (e.KeyChar = Chr(13)) Then           'RETURN
				e.Handled = True
			ElseIf (e.KeyChar = vbTab) Then         'TAB
				e.Handled = True
			ElseIf (e.KeyChar = Chr(8)) Then        'BS
				'何もしない
			Else
				' itmLen first holds MaxLength for the size check, then is reused for the decimal
				' digit count. The check compares the byte count in the system default encoding,
				' minus the selected characters, against MaxLength. For example, with MaxLength 11
				' and 11 bytes of text, the key beeps and is dropped. If 3 characters are
				' selected, 8 is below 11, so the key goes through.
				itmLen = CType(Me.ActiveControl, TextBox).MaxLength
                If (System.Text.Encoding.Default.GetByteCount(CType(Me.ActiveControl, TextBox).Text) - CType(Me.ActiveControl, TextBox).SelectionLength) >= itmLen Then
                    Beep()
                    e.Handled = True
                Else
                    newChar = e.KeyChar

                    Select Case _focusName
                        Case "DtA"
                            FKysz% = SetDtA(_focusIndex).Set01  '入力可否
                            itmLen% = SetDtA(_focusIndex).Set06  '小数点以下桁数
                        Case "Tb0"
                            FKysz% = SetTb0(_focusIndex).Set01  '入力可否
                            itmLen% = SetTb0(_focusIndex).Set06  '小数点以下桁数
                        Case "Tb1"
                            FKysz% = SetTb1(_focusIndex).Set01  '入力可否
                            itmLen% = SetTb1(_focusIndex).Set06  '小数点以下桁数
                        Case "Tb2"
                            FKysz% = SetTb2(_focusIndex).Set01  '入力可否
                            itmLen% = SetTb2(_focusIndex).Set06  '小数点以下桁数
                        Case "DtC"
                            FKysz% = SetDtC(_focusIndex).Set01  '入力可否
                            itmLen% = SetDtC(_focusIndex).Set06  '小数点以下桁数
                        ' Every character typed while "Kak" is focused is discarded. Unknown focus
                        ' names exit without marking the key handled.
                        Case "Kak"
                            e.Handled = True
                            Exit Sub
                        Case Else
                            Exit Sub
                    End Select

                    '小数点・符号を含めた入力チェック

                    PELROTEC.ZALBEFENStart.TxtObj.ChkKpsSub(Me.ActiveControl, FKysz%, itmLen%, newChar$, e)
                End If
            End If
        Else
            ' While the active control is not a TextBox, every character is swallowed.
            e.Handled = True
        End If
    End Sub

    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Any key press clears the error line that DatSetFnc sets.
        If LblMsg(1).Text <> "" Then LblMsg(1).Text = ""    '変更はあった時点で消去

        ' A ComboBox keeps Up and Down for its own list, so only Tab and Return move focus from
        ' it. Shift on either key means back.
        If (TypeOf Me.ActiveControl Is ComboBox) Then
            If ((e.KeyCode = Keys.Tab And e.Shift) Or _
               (e.KeyCode = Keys.Return And e.Shift)) Then      'ﾌｫｰｶｽを前に
                CSR_BACK()
            End If
            If ((e.KeyCode = Keys.Tab And e.Shift = False) Or _
               (e.KeyCode = Keys.Return And e.Shift = False)) Then      'ﾌｫｰｶｽを後に
                CSR_NEXT()
            End If
        Else
            If (e.KeyCode = Keys.Up Or _
               (e.KeyCode = Keys.Tab And e.Shift) Or _
               (e.KeyCode = Keys.Return And e.Shift)) Then      'ﾌｫｰｶｽを前に
                CSR_BACK()
            End If
            If (e.KeyCode = Keys.Down Or _
               (e.KeyCode = Keys.Tab And e.Shift = False) Or _
               (e.KeyCode = Keys.Return And e.Shift = False)) Then      'ﾌｫｰｶｽを後に
                CSR_NEXT()
            End If
        End If

        ' Keys.F1 through Keys.F12 are consecutive values, so subtracting F1 gives the button
        ' index. For example, F7 gives 6, the 前画面 button. A button is clicked only while it is
        ' enabled.
        If ((e.KeyCode >= Keys.F1) And (e.KeyCode <= Keys.F12)) Then '12ﾌｧﾝｸｼｮﾝ
            If CmdFky(e.KeyCode - Keys.F1).Enabled = True Then      'ENABLEの場合
                CmdFky(e.KeyCode - Keys.F1).PerformClick()          '　CLICK処理
            End If
        ElseIf e.KeyCode = Keys.Escape Then     'ESC
            CmdFky(MaxFkyCount).PerformClick() '基本へ
        End If
    End Sub

    ''' <summary>
    ''' Moving back skips validation, so the user can always leave a field that fails its check by
    ''' going backward.
    ''' </summary>
    Private Sub CSR_BACK()
        _cursorControl = 1
        SET_CSR()
    End Sub

    Private Sub CSR_NEXT()
        ' _cursorControl is set before DatSetFnc because DatSetFnc commits the value and reports
        ' errors only in next mode. Any nonzero result leaves focus where it is.
        _cursorControl = 2
        If (DatSetFnc() = 0) Then
            SET_CSR()
        End If
    End Sub

    Private Sub SET_CSR()
        ' The control being left loses TabStop before the new target gets focus.
        Me.ActiveControl.TabStop = False
        Select Case _focusName
            Case "DtA"
                Select Case _cursorControl
                    Case 1              'back
                        Select Case _focusIndex
                            Case 0      'top
                                PELROTEC.BSCSHR.Focus_Set(TxtDtA(0))
                            Case Else
                                PELROTEC.BSCSHR.Focus_Set(TxtDtA(_focusIndex - 1))
                        End Select
                    Case 2              'next
                        Select Case _focusIndex
                            Case 0      '測設点数
                                ' A zero in the A count skips the rate and price fields and jumps
                                ' to the first table row. Fields 1 and 2 lead there too.
                                If Val(WorkDataA(_focusIndex)) = 0 Then '0ならスキップ
                                    PELROTEC.BSCSHR.Focus_Set(TxtTb0(0))
                                Else
                                    PELROTEC.BSCSHR.Focus_Set(TxtDtA(_focusIndex + 1))
                                End If
                            Case 1
                                PELROTEC.BSCSHR.Focus_Set(TxtTb0(0))
                            Case 2
                                PELROTEC.BSCSHR.Focus_Set(TxtTb0(0))
                            Case Else
                                PELROTEC.BSCSHR.Focus_Set(TxtDtA(_focusIndex + 1))
                        End Select
                    Case Else
                        PELROTEC.BSCSHR.Focus_Set(TxtDtA(_focusIndex))
                End Select
            Case "Tb0"
                Select Case _cursorControl
                    Case 1              'back
                        Select Case _focusIndex
                            Case 0      'top
                                ' Leaving the first table row backward hands off to
                                ' HandleKeyNavigation with mode 3.
                                HandleKeyNavigation(1, 3)
                            Case Else
                                PELROTEC.BSCSHR.Focus_Set(TxtTb1(_focusIndex - 1))
                        End Select
                    Case 2              'next
                        Select Case _focusIndex
                            Case Else
                                ' The zero-count test reads the work row, found by adding the
                                ' scroll offset. For example, with VSBar1.Value 2 and focus on
                                ' visible row 3, it reads WorkTableCol0(5). A zero jumps straight
                                ' to the C block.
                                If Val(WorkTableCol0(_focusIndex + VSBar1.Value)) = 0 Then '0ならスキップ
                                    PELROTEC.BSCSHR.Focus_Set(TxtDtC(0))
                                Else
                                    PELROTEC.BSCSHR.Focus_Set(TxtTb1(_focusIndex))
                                End If
                        End Select
                    Case 3, 4             'fromkah_00
                        ' Modes 3 and 4 go beyond the documented 0–2 and are passed straight to
                        ' HandleKeyNavigation.
                        HandleKeyNavigation(1, _cursorControl)
                    Case Else
                        PELROTEC.BSCSHR.Focus_Set(TxtTb0(_focusIndex))
                End Select
            Case "Tb1"
                Select Case _cursorControl
                    Case 1              'back
                        PELROTEC.BSCSHR.Focus_Set(TxtTb0(_focusIndex))
                    Case 2              'next
                        Select Case _focusIndex
                            Case 8
                                HandleKeyNavigation(1, 4)
                            Case Else
                                ' Going forward from the rate column moves to the next row's count
                                ' column, and row 8 hands off to HandleKeyNavigation with mode 4.
                                PELROTEC.BSCSHR.Focus_Set(TxtTb0(_focusIndex + 1))
                        End Select
                    Case 3, 4             'fromkah_00
                        HandleKeyNavigation(1, _cursorControl)
                    Case Else
                        PELROTEC.BSCSHR.Focus_Set(TxtTb1(_focusIndex))
                End Select
            Case "Tb2"
                Select Case _cursorControl
                    Case 1              'back
                        ' Going back from the price column lands on the rate column of the same
                        ' row.
                        PELROTEC.BSCSHR.Focus_Set(TxtTb1(_focusIndex))
                    Case 2              'next
                        Select Case _focusIndex
                            Case 8
                                HandleKeyNavigation(1, 4)
                            Case Else
                                PELROTEC.BSCSHR.Focus_Set(TxtTb0(_focusIndex + 1))
                        End Select
                    Case 3, 4             'fromkah_00
                        HandleKeyNavigation(1, _cursorControl)
                    Case Else
                        PELROTEC.BSCSHR.Focus_Set(TxtTb2(_focusIndex))
                End Select
            Case "DtC"
                Select Case _cursorControl
                    Case 1              'back
                        Select Case _focusIndex
                            Case 0
                                Dim MaxGyo%

                                ' Visible rows 8 down to 1 are scanned for the last nonzero count,
                                ' with the scroll offset applied, and the first hit gets focus.
                                ' For example, with offset 0 and rows 1–4 nonzero, focus goes to
                                ' TxtTb0(4). Row 0 is not tested, and if nothing matches,
                                ' TxtTb1(8) is used.
                                For MaxGyo = 8 To 1 Step -1
                                    If WorkTableCol0(MaxGyo + VSBar1.Value) <> 0 Then
                                        PELROTEC.BSCSHR.Focus_Set(TxtTb0(MaxGyo))
                                        Exit Sub
                                    End If
                                Next MaxGyo
                                PELROTEC.BSCSHR.Focus_Set(TxtTb1(8))
                            Case Else
                                PELROTEC.BSCSHR.Focus_Set(TxtDtC(_focusIndex - 1))
                        End Select
                    Case 2              'next
                        Select Case _focusIndex
                            Case 0
                                ' A zero C count skips the C rate and price fields and goes to
                                ' ConfirmBox, which is also where fields 1 and 2 lead.
                                If Val(WorkDataC(_focusIndex)) = 0 Then
                                    PELROTEC.BSCSHR.Focus_Set(ConfirmBox)
                                Else
                                    PELROTEC.BSCSHR.Focus_Set(TxtDtC(_focusIndex + 1))
                                End If
                            Case 1
                                PELROTEC.BSCSHR.Focus_Set(ConfirmBox)
                            Case 2
                                PELROTEC.BSCSHR.Focus_Set(ConfirmBox)
                            Case Else
                                PELROTEC.BSCSHR.Focus_Set(TxtDtC(_focusIndex + 1))
                        End Select
                    Case Else
                        PELROTEC.BSCSHR.Focus_Set(TxtDtC(_focusIndex))
                End Select
            Case "Kak", "Cmd"
                Select Case _cursorControl
                    Case 1
                        ' From "Kak" or "Cmd", back goes to the C rate field. Forward goes to
                        ' CmdFky(7) for "Kak" and to CmdFky(0) for "Cmd".
                        PELROTEC.BSCSHR.Focus_Set(TxtDtC(1))
                    Case 2
                        If _focusName = "Kak" Then
                            PELROTEC.BSCSHR.Focus_Set(CmdFky(7))
                        Else
                            PELROTEC.BSCSHR.Focus_Set(CmdFky(0))
                        End If
                    Case Else
                        PELROTEC.BSCSHR.Focus_Set(CmdFky(_focusIndex))
                End Select
        End Select
        ' The move has been made, so the mode returns to 0, the no-operation value.
        _cursorControl = 0
    End Sub

    Private Function DatSetFnc() As Integer
		Dim SetMsg$, beFC$
        Dim saveInd%, ERR_SYORI%

		' Returns 0 when the move may proceed and 1 when the field must keep focus. Outside next
		' mode the value is checked but not committed, and the result stays 0.
		DatSetFnc = 0
        SetMsg$ = ""
        saveInd% = _focusIndex
        beFC$ = _focusName
        ERR_SYORI% = 0

		LblMsg(1).Text = ""

		Select Case _focusName
			Case "DtA"
				' ChkDatFnc receives the focused box together with its whole setting array and the
				' index to check against.
				ERR_SYORI% = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtDtA(_focusIndex), SetDtA, _focusIndex)
			Case "Tb0"
				ERR_SYORI% = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtTb0(_focusIndex), SetTb0, _focusIndex)
			Case "Tb1"
				ERR_SYORI% = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtTb1(_focusIndex), SetTb1, _focusIndex)
			Case "Tb2"
				ERR_SYORI% = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtTb2(_focusIndex), SetTb2, _focusIndex)
			Case "DtC"
				ERR_SYORI% = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtDtC(_focusIndex), SetDtC, _focusIndex)
		End Select

		' A result of 0 commits the value through TxtSetSub. Results 1 and 2 set a message and
		' block the move.
		If _cursorControl = 2 Then     'next
			Select Case ERR_SYORI%
				Case 0
					DatSetFnc = 0
					TxtSetSub(_focusName, _focusIndex, 2)
				Case 1
					DatSetFnc = 1
					LblMsg(1).Text = "入力内容に誤りがあります。データを確認して下さい。"
				Case 2
					DatSetFnc = 1
					LblMsg(1).Text = "入力値が上限を越えています。データを確認して下さい。"
				Case -1
					DatSetFnc = 1
					LblMsg(1).Text = SetMsg$
			End Select
		End If

		' Sel_Set runs on the same field whether or not the value passed.
		Select Case (_focusName)
			Case "DtA"
				PELROTEC.BSCSHR.Sel_Set(TxtDtA(_focusIndex))
			Case "Tb0"
				PELROTEC.BSCSHR.Sel_Set(TxtTb0(_focusIndex))
			Case "Tb1"
				PELROTEC.BSCSHR.Sel_Set(TxtTb1(_focusIndex))
			Case "Tb2"
				PELROTEC.BSCSHR.Sel_Set(TxtTb2(_focusIndex))
			Case "DtC"
				PELROTEC.BSCSHR.Sel_Set(TxtDtC(_focusIndex))
		End Select

		' The focus name and index saved at entry are written back, so SET_CSR moves from the
		' field just validated even if the called routines changed them.
		_focusName = beFC$
		_focusIndex = saveInd%
	End Function


End Class
