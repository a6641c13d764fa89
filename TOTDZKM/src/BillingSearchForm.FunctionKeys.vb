' Drives the search form's keyboard, mouse and function-key handling over two modes, chosen by
' whether SeachPnl is visible: entering search criteria, or working with the result grid. Criteria
' live in the _workData slots, and the handlers share the current field through _focusName,
' _focusIndex and _cursorControl, which SET_CSR and CSR_NEXT then act on. FNC_SET enables each
' function key from a mask picked by the focused field, and CmdFky_Click ignores a key that is
' disabled or blank. In search mode, key 0 validates every field through CHK_PUT, copies the slots
' into the search variables, hides the panel and loads the list. In list mode the keys print,
' export CSV, tick or untick grid rows, return to the criteria, or exit.
Imports PELROTEC
Imports BSCINQ0
Imports BSCINQ1
Imports TOTPSEI

Partial Public Class BillingSearchForm
    Inherits Form

    ''' <summary>
    ''' Records the combo box as the focused control. The box number is the numeric suffix of the
    ''' control name, so "CmbDat1" gives index 1.
    ''' </summary>
    Private Sub CmbDat_Leave(sender As Object, e As EventArgs)

        _focusName = "Cmb"
        _focusIndex = Val(Replace(sender.name, "CmbDat", ""))


        ' These stay disabled until a function key is left, when CmdFky_Leave enables them again.
        NextPageBox.Enabled = False
        TxtPre.Enabled = False


    End Sub

    ''' <summary>
    ''' Only combo 1 is acted on, and only while _focusName is "Cmb". Other combos, or changes made
    ''' under any other focus, leave _workData untouched.
    ''' </summary>
    Private Sub CmbDat_SelectedIndexChanged(sender As Object, e As EventArgs)

        Dim tmpNo As Double

        tmpNo = Val(Replace(sender.name, "CmbDat", ""))

        If _focusName = "Cmb" AndAlso tmpNo = 1 Then
            Dim tmpInd As Object : tmpInd = 19
            ' Slot 19 is the value the search later copies into HouzinValue. Focus then moves onto
            ' that data field.
            _workData(tmpInd) = GetDataComboBox(tmpNo).SelectedValue
            TxtDat(tmpInd).Text = _workData(tmpInd)
            LblSetSub("Dat", tmpInd)
            _focusName = "Dat"
            _focusIndex = tmpInd
            _cursorControl = 2
            SET_CSR()
        End If

    End Sub

    ''' <summary>
    ''' Opens the calendar for a date slot. The button suffix plus 5 is the slot, so BtnDat0 edits
    ''' slot 5 and BtnDat7 edits slot 12, the same range that function key 3 serves with the same
    ''' calendar.
    ''' </summary>
    Private Sub BtnDat_Click(sender As Object, e As EventArgs)

        _focusIndex = Integer.Parse(Replace(sender.name, "BtnDat", "")) + 5
        PELROTEC.BSCSHR.PrtYmd = _workData(_focusIndex)
        Dim cf As New CalenderF With {.InitDate = PELROTEC.BSCSHR.PrtYmd}

        cf.ShowDialog()

        ' An empty RtnDate means the dialog returned no date, so the slot and the cursor stay as
        ' they were.
        If cf.RtnDate <> "" Then
            _workData(_focusIndex) = cf.RtnDate
            _focusName = "Dat"
            _cursorControl = 2
            TxtSetSub(_focusName, _focusIndex, 1)
            SET_CSR()
        End If

        cf.Dispose()

    End Sub

    ''' <summary>
    ''' Each panel has three radios. Ticking either of the first two disables the panel's inputs,
    ''' and ticking the third enables them.
    ''' </summary>
    Private Sub RdoDat_CheckedChanged(sender As Object, e As EventArgs)
        Dim index As Integer

        ' A name without a numeric suffix is treated as radio 0.
        If Not Int32.TryParse(sender.name.ToString().Replace("RdoDat", ""), index) Then
            index = 0
        End If

        Dim isChecked = GetDataRadioButton(index).Checked

        Dim targetPnl As Panel

        ' For example, RdoDat5 checked enables MinPnl2, and the search then takes slots 9 and 10
        ' as its range.
        Select Case index
            Case 0, 1
                targetPnl = MinPnl1
                TxtAndRadioEnabledChange_InPnl(targetPnl, Not isChecked)
            Case 2
                targetPnl = MinPnl1
                TxtAndRadioEnabledChange_InPnl(targetPnl, isChecked)
            Case 3, 4
                targetPnl = MinPnl2
                TxtAndRadioEnabledChange_InPnl(targetPnl, Not isChecked)
            Case 5
                targetPnl = MinPnl2
                TxtAndRadioEnabledChange_InPnl(targetPnl, isChecked)
            Case 6, 7
                targetPnl = MinPnl3
                TxtAndRadioEnabledChange_InPnl(targetPnl, Not isChecked)
            Case 8
                targetPnl = MinPnl3
                TxtAndRadioEnabledChange_InPnl(targetPnl, isChecked)
        End Select
    End Sub

    '②検索条件の呼び出しによるファンクションキーの変更
    Private Sub SearchPnl_VisibleChanged(sender As Object, e As EventArgs)
        ' Function-key captions follow the mode, so they switch whenever the criteria panel is
        ' shown or hidden.
        SetFkeyText(SeachPnl.Visible)
    End Sub

    Private Sub GridView1_MouseDoubleClick(sender As Object, e As EventArgs)
        '＝＝＝＝＝＝＝＝＝＝
        'ダブルクリック処理
        '－－－－－－－－－－

        Dim moto1 As String '受付区分
        Dim moto2 As String '受付No
        ' Columns 1 and 2 of the current row are passed to GetJikenKey to build the key that is
        ' handed on.
        moto1 = GridView1(1, GridView1.CurrentRow.Index).Value
        moto2 = GridView1(2, GridView1.CurrentRow.Index).Value
        ZALBEFENStart.ExeArgument.SendCode1 = GetJikenKey(moto1, moto2)

        ' If no key comes back, the form stays open and nothing else happens.
        If ZALBEFENStart.ExeArgument.SendCode1 <> "" Then
            RUNEXENM = "TOTJB01.EXE"
            End_Sub()
        End If
    End Sub

    Private Sub CmdFky_Enter(sender As Object, e As EventArgs)

        Dim fky As Integer
        fky = Val(Replace(sender.name, "CmdFky", ""))

        ' Focusing key 0 sets cursor mode 2, shows the prompt and recomputes which keys are
        ' enabled. Focusing any other key sets mode 0.
        If fky <> 0 Then
            _cursorControl = 0
        Else
            _cursorControl = 2  ' インフォメーション
        End If

        If fky = 0 Then
            LblMsg(0).Text = "デ－タを確認後､ファンクションキ－の選択を行って下さい｡"
            Call FNC_SET()
        End If

    End Sub

    Private Sub CmdFky_Leave(sender As Object, e As EventArgs)
        TxtPre.Enabled = True
        NextPageBox.Enabled = True
    End Sub

    ''' <summary>
    ''' Takes the key number from the suffix of either a CmdFky button or an LblFky label, so
    ''' clicking a caption acts like pressing its key.
    ''' </summary>
    Private Sub CmdFky_Click(sender As Object, e As EventArgs)
        '＝＝＝＝＝＝＝＝＝＝
        'ファンクション処理
        '－－－－－－－－－－
        Dim fky As Integer
        If TypeOf sender Is Button Then
            fky = Val(Replace(sender.name, "CmdFky", ""))
        Else
            fky = Val(Replace(sender.name, "LblFky", ""))
        End If

        ' The focus held before the key is saved here, so a cancelled lookup dialog can return the
        ' cursor to it.
        OldNam = _focusName
        OldInd = _focusIndex

        ' The enabled state that FNC_SET set is the only gate. A blank or disabled key does
        ' nothing, even when it is clicked through its label.
        If GetFunctionButton(fky).Text = "" OrElse GetFunctionButton(fky).Enabled = False Then Exit Sub

        Dim SelectMode As Boolean = SeachPnl.Visible
        ' The pressed key number is kept in PrintIndex whatever the mode.
        PrintIndex = fky


        Select Case fky

            Case 0 To 3

                If SelectMode Then

                    Select Case fky

                        Case 0      '検索・実行
                            ' CHK_PUT returns 1 on the first failing field, and that value reads
                            ' as True, so the search is abandoned with the cursor left on that
                            ' field.
                            If CHK_PUT() Then Exit Sub

                            ' Each range bound joins two slots, so "0012" and "00345" give
                            ' "001200345".
                            StartNo = $"{_workData(0)}{_workData(1)}"
                            EndNo = $"{_workData(2)}{_workData(3)}"
                            IraiName = _workData(4)
                            IraiCmbValue = Me.GetDataComboBox(0).SelectedValue
                            StartZyutaku = _workData(5)
                            EndZyutaku = _workData(6)
                            ' A date range is sent only when the third radio of its group (2, 5 or
                            ' 8) is ticked. Otherwise both bounds are empty strings.
                            If GetDataRadioButton(2).Checked = False Then
                                StartSinsei = ""
                                EndSinsei = ""
                            Else
                                StartSinsei = _workData(7)
                                EndSinsei = _workData(8)
                            End If
                            If GetDataRadioButton(5).Checked = False Then
                                StartSeikyu = ""
                                EndSeikyu = ""
                            Else
                                StartSeikyu = _workData(9)
                                EndSeikyu = _workData(10)
                            End If
                            If GetDataRadioButton(8).Checked = False Then
                                StartDaiZyu = ""
                                EndDaiZyu = ""
                            Else
                                StartDaiZyu = _workData(11)
                                EndDaiZyu = _workData(12)
                            End If
                            MinMoney = _workData(13)
                            MaxMoney = _workData(14)
                            StartSyoukaiCd = _workData(15)
                            EndSyoukaiCd = _workData(16)
                            StartSasidasiCd = _workData(17)
                            EndSasidasiCd = _workData(18)
                            HouzinValue = _workData(19)

                            '検索条件を非表示にする
                            SeachPnl.Visible = False

                            '抽出処理を行う
                            GetDisplayList()

                            ' GridView1へフォーカス移動
                            PELROTEC.BSCSHR.Focus_Set(GridView1)

                        Case 3          '選択

                            ' Key 3 opens a lookup only for a data field. FNC_SET leaves it
                            ' disabled on slots 4, 13, 14 and 19, for which there is no case
                            ' below.
                            If _focusName <> "Dat" Then Exit Sub
                            Select Case _focusIndex
                                Case 0 To 3
                                    'ダイアログの準備
                                    Dim f As New BSCINQ0F(PELROTEC.BSCSHR.JB01, 0, 0, "", "")
                                    f.ShowDialog()
                                    If (f.SelCD <> "") Then
                                        Select Case _focusIndex

                                            Case 0, 1
                                                ' Characters 1–4 and 6–10 of the selected code fill
                                                ' the two slots, and character 5 is not copied. For
                                                ' example, "1234X56789" gives "1234" and "56789".
                                                _workData(0) = Mid(f.SelCD, 1, 4)
                                                _workData(1) = Mid(f.SelCD, 6, 5)
                                                TxtSetSub("Dat", 0, 1)
                                                TxtSetSub("Dat", 1, 1)
                                                ' When the end number's second part is 99999, the end
                                                ' is set to the chosen number as well, so the range
                                                ' covers that single number.
                                                If Integer.Parse(_workData(3)) = 99999 Then
                                                    _workData(2) = _workData(0)
                                                    _workData(3) = _workData(1)
                                                    TxtSetSub("Dat", 2, 1)
                                                    TxtSetSub("Dat", 3, 1)
                                                End If
                                            Case 2, 3
                                                _workData(2) = Mid(f.SelCD, 1, 4)
                                                _workData(3) = Mid(f.SelCD, 6, 5)
                                                TxtSetSub("Dat", 2, 1)
                                                TxtSetSub("Dat", 3, 1)
                                        End Select

                                        CSR_NEXT()  '項目終了なので次項目に
                                    Else

                                        ' An empty selection counts as a cancel, and the cursor
                                        ' goes back to the field focused before the key was
                                        ' pressed.
                                        _focusName = OldNam
                                        _focusIndex = OldInd
                                        _cursorControl = 0
                                        SET_CSR()

                                    End If
                                    f.Dispose()
                                    Exit Sub

                                ' Date slots 5–12 behave exactly as BtnDat_Click does.
                                Case 5 To 12

                                    PELROTEC.BSCSHR.PrtYmd = _workData(_focusIndex)
                                    Dim cf As New CalenderF With {.InitDate = PELROTEC.BSCSHR.PrtYmd}

                                    cf.ShowDialog()

                                    If cf.RtnDate <> "" Then
                                        _workData(_focusIndex) = cf.RtnDate
                                        _focusName = "Dat"
                                        _cursorControl = 2
                                        TxtSetSub(_focusName, _focusIndex, 1)
                                        SET_CSR()
                                    End If

                                    cf.Dispose()

                                Case 15 To 18
                                    'ダイアログの準備
                                    Dim SelCd As String = ""

                                    ' Slots 15–16 and 17–18 use the same dialog class, opened on
                                    ' different tables.
                                    Select Case _focusIndex
                                        Case 15 To 16
                                            Dim f As New BSCINQ1F(PELROTEC.BSCSHR.MITD, 0, 0, "", "")
                                            f.ShowDialog()
                                            ' Because the code is trimmed, a selection of only
                                            ' spaces is treated as a cancel.
                                            SelCd = Trim(f.SelCD)
                                            f.Dispose()

                                        Case 17 To 18
                                            Dim f As New BSCINQ1F(PELROTEC.BSCSHR.MTNT, 0, 0, "", "")
                                            f.ShowDialog()
                                            SelCd = Trim(f.SelCD)
                                            f.Dispose()
                                    End Select

                                    If (SelCd <> "") Then
                                        _workData(_focusIndex) = SelCd
                                        TxtDat(_focusIndex).Text = _workData(_focusIndex)
                                        CSR_NEXT()
                                    Else

                                        _focusName = OldNam
                                        _focusIndex = OldInd
                                        _cursorControl = 0
                                        SET_CSR()

                                    End If
                                    Exit Sub

                            End Select

                    End Select

                Else

                    ' In list mode, keys 0–3 all lead here. PrtStp is reset before the modal
                    ' BSCSELF dialog runs, and the prompt is restored afterwards.
                    If SetPrintVariables() Then
                        PELROTEC.BSCSHR.PrtStp = 0
                        LblMsg(0).Text = "印刷プレビュー処理中です。しばらくお待ち下さい。"
                        LblMsg(0).Refresh()

                        Dim tmp As New BSCSELF   '処理中ダイアログ
                        tmp.ShowDialog(Me)
                        tmp.Dispose()
                        LblMsg(0).Text = "デ－タを確認後､ＰＦキ－の選択を行って下さい｡"
                        LblMsg(0).Refresh()
                    End If

                End If

            ' CSV export works only in list mode, and only when SetOutputCSVList succeeds. A fixed
            ' default name is suggested in the configured CSV folder.
            Case 4          '出力

                If SelectMode = False Then
                    If SetOutputCSVList() Then  'Gridから出力リストを取り出す

                        PELROTEC.BSCSHR.G_FIL_NAM = "事件簿照会.csv"
                        Dim sFIleDlg As New SaveFileDialog With {
                            .FileName = PELROTEC.BSCSHR.G_FIL_NAM,
                            .InitialDirectory = ZALBEFENStart.appSettings.CsvPath,
                           .Filter = "CSVﾌｧｲﾙ(*.csv)|*.csv|ﾃｷｽﾄﾌｧｲﾙ(*.txt)|*.txt|すべてのファイル(*.*)|*.*",
                           .FilterIndex = 1,
                           .Title = "保存先のファイルを選択してください",
                           .RestoreDirectory = True}

                        If sFIleDlg.ShowDialog() = DialogResult.OK Then

                            ' The full chosen path replaces the default name before the processing
                            ' dialog runs. Cancelling the save dialog skips the export.
                            PELROTEC.BSCSHR.G_FIL_NAM = sFIleDlg.FileName

                            LblMsg(0).Text = "CSV出力中です。しばらくお待ち下さい。"
                            LblMsg(0).Refresh()

                            Dim tmp As New BSCSELF   '処理中ダイアログ
                            tmp.ShowDialog(Me)
                            tmp.Dispose()
                            LblMsg(0).Text = "デ－タを確認後､ＰＦキ－の選択を行って下さい｡"
                            LblMsg(0).Refresh()
                        End If
                    End If
                End If

            ' Ticks or unticks column 0 of every row whose column 1 is not blank. Rows with a
            ' blank column 1 keep their current tick.
            Case 6, 7   '全選択（6)・全解除（7)

                If SelectMode = False Then
                    Dim chk As Boolean = (fky = 6)
                    ' Ending the edit first commits any cell still being edited, so it is not
                    ' written back over the new tick value.
                    GridView1.EndEdit()
                    For Each r In GridView1.Rows
                        If r.Cells(1).Value.ToString().Trim() <> "" Then
                            r.Cells(0).Value = chk
                        End If
                    Next
                End If

            ' In search mode the criteria are cleared. In list mode the panel is shown again with
            ' its criteria kept. In both cases focus goes to the first data field.
            Case 8       'リセット

                If SelectMode Then
                    Call CLR_SUB()
                Else
                    SeachPnl.Visible = True
                End If
                PELROTEC.BSCSHR.Focus_Set(TxtDat(0))
            Case 11              '終了
                RUNEXENM = ""
                ' In debug mode no follow-on program name is set before End_Sub.
                If ZALBEFENStart.appSettings.DebugMode = False Then
                    RUNEXENM = "WELDETIA.EXE"
                End If
                End_Sub()

        End Select


    End Sub
    ''' <summary>
    ''' Builds a mask of "0" and "1" characters for the current focus, where character i+1 decides
    ''' key i. For example, "100100001001" enables keys 0, 3, 8 and 11, and "111110111001" enables
    ''' every key except 5, 9 and 10.
    ''' </summary>
    Private Sub FNC_SET()
        Dim i As Integer
        Dim FXX As String

        Select Case _focusName
            Case "Dat"
                Select Case _focusIndex
                    Case 4, 13, 14, 19
                        FXX = "100000001001"
                    Case Else
                        FXX = "100100001001"
                End Select

            Case "Cmb"
                FXX = "100000001001"

            Case "Kak", "Cmd"
                ' On the buttons, the mask depends on the mode: criteria entry allows only search,
                ' reset and exit.
                If SeachPnl.Visible Then
                    FXX = "100000001001"
                Else
                    FXX = "111110111001"
                End If

            Case "Grd"

                FXX = "111110111001"


            Case Else
                FXX = "000000000000"

        End Select

        For i = 0 To MaxFkeyIndex

            ' A key is enabled only when the mask says "1" and its caption is not blank. Any key
            ' beyond the mask's length reads as "" from Mid and is disabled.
            If Mid(FXX, i + 1, 1) = "1" And Trim(GetFunctionButton(i).Text) <> "" Then
                GetFunctionButton(i).Enabled = True
                GetFunctionLabel(i).Enabled = True
            Else
                GetFunctionButton(i).Enabled = False
                GetFunctionLabel(i).Enabled = False
            End If
        Next i

    End Sub

    ''' <summary>
    ''' Returns 1 on the first field that fails, with the cursor placed on it, or 0 when every field
    ''' passes.
    ''' </summary>
    Private Function CHK_PUT() As Integer

        Dim j As Integer

        _cursorControl = 2

        ' Each slot from 0 to MAXDAT is made the current field and checked in order. The first
        ' failure stops the loop, so later slots are not checked.
        For j = 0 To MAXDAT

            _focusName = "Dat"
            _focusIndex = j
            TxtSetSub(_focusName, _focusIndex, 0)

            ' DatSetFnc returning True means the field failed. A passing field is redisplayed with
            ' flag 1.
            If DatSetFnc() Then

                _cursorControl = 0
                SET_CSR()
                Return 1

            Else

                TxtSetSub(_focusName, _focusIndex, 1)

            End If

        Next j

        ' When every field passes, _focusName and _focusIndex are left on slot MAXDAT.
        Return 0

    End Function

    ''' <summary>
    ''' The printer definition is loaded before the settings dialog opens, and saved only when
    ''' ShowDlg returns True.
    ''' </summary>
    Private Sub SETPRT_Click(sender As Object, e As EventArgs)

        PELROTEC.BSCPRT.LoadPrinterDef("")

        If PELROTEC.BSCPRT.ShowDlg(0) Then
            PELROTEC.BSCPRT.SavePrinterDef("")
        End If

    End Sub

End Class
