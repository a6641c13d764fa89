' Drives the data-entry screen of this form: it turns key presses into field-to-field focus
' movement and function-button clicks, builds the per-field setting table and guidance messages,
' fills the combo-box lists, sets function-key captions and tab order, clears the inputs, and
' places the focus. CSR_BACK and CSR_NEXT set the shared direction flag CSR_CTL. SET_CSR reads
' that flag together with FcsNam and FcsInd, moves the focus, and resets the flag to 0. IntSetSub
' allocates WrkDat, which CLR_SUB writes into, so IntSetSub must run before CLR_SUB. The forward
' move only happens after DatSetFnc returns 0.
Partial Public Class TOTKKAIF
    Inherits System.Windows.Forms.Form

    'μ
    '   L[_E
    'N
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        'Hj
        If LblMsg(1).Text <> "" Then LblMsg(1).Text = ""
        'hsړ
        If TypeOf (ActiveControl) Is ComboBox Then      'R{{bNX
            ' Inside a combo box the arrow keys are left alone so they can change the selection.
            ' Only Tab or Enter move between fields, and Shift reverses the direction.
            If (e.KeyCode = Keys.Tab And e.Shift) Or (e.KeyCode = Keys.Enter And e.Shift) Then CSR_BACK()
            If (e.KeyCode = Keys.Tab And (Not e.Shift)) Or (e.KeyCode = Keys.Enter And (Not e.Shift)) Then CSR_NEXT()
        Else
            ' For other controls the Up arrow also moves back and the Down arrow also moves
            ' forward, alongside Tab and Enter.
            If e.KeyCode = Keys.Up Or (e.KeyCode = Keys.Tab And e.Shift) Or (e.KeyCode = Keys.Enter And e.Shift) Then CSR_BACK()
            If e.KeyCode = Keys.Down Or (e.KeyCode = Keys.Tab And (Not e.Shift)) Or (e.KeyCode = Keys.Enter And (Not e.Shift)) Then CSR_NEXT()
        End If
        'pL[
        If e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F12 Then              'uŉ\ȏꍇ̂݁Aٍs
            ' Subtracting Keys.F1 maps F1..F12 onto CmdFky indices 0..11; for example, F9 gives
            ' index 8, the button captioned 取消. A button is clicked only if it is enabled, so
            ' blank or disabled keys do nothing.
            If CmdFky(e.KeyCode - Keys.F1).Enabled Then CmdFky(e.KeyCode - Keys.F1).PerformClick()
        End If
        If e.KeyCode = Keys.Escape Then                                     'uX Click
            ' Escape always clicks the last function button (MAXFKY), which IntSetSub captions 終了,
            ' so it acts the same as that button.
            CmdFky(MAXFKY).PerformClick()
        End If
    End Sub

    '   ̓OusړO҂

    Private Sub CSR_BACK()
        ' A value of 1 tells SET_CSR to move backward. Backward moves skip the DatSetFnc check, so
        ' the user can always leave a field going back.
        CSR_CTL = 1
        Call SET_CSR()
    End Sub

    '   ̓OusړO҂

    Private Sub CSR_NEXT()
        ' A value of 2 tells SET_CSR to move forward. It is set before the check, so if DatSetFnc
        ' returns nonzero the focus stays put and CSR_CTL keeps 2 until the next SET_CSR call
        ' resets it.
        CSR_CTL = 2
        'ϐ^`FbN
        If DatSetFnc() = 0 Then
            ' SET_CSR runs only when DatSetFnc returns 0, so the cursor cannot go forward past a
            ' value it rejects.
            Call SET_CSR()
        End If
    End Sub

    '   sp

    Private Sub End_Sub()
        ' Closing goes through MyBase.Close, so the form's normal closing events still run.
        MyBase.Close()
    End Sub

    '   ݒot

    Private Sub IntSetSub()

        '   f[^쐬
        SetKey = Nothing
        ' The arrays are released first and then reallocated without Preserve, so any earlier
        ' settings or work values are thrown away each time this runs.
        WrkKey = Nothing
        SetDat = Nothing
        WrkDat = Nothing
        ' ReDim with -1 gives the key arrays zero elements. ReDim with MAXDAT gives the data
        ' arrays MAXDAT+1 elements, indexed 0..MAXDAT to match TxtDat.
        ReDim SetKey(-1)
        ReDim SetDat(MAXDAT)
        ReDim WrkKey(-1)
        ReDim WrkDat(MAXDAT)

        '   L[fm
        For ix As Integer = 0 To MAXDAT

            With SetDat(ix)
                ' Each index gets its eight Set values from the first Case that matches it. An
                ' index with no matching Case keeps the default values of SetDat's element type.
                ' Across the cases, Set04 is the largest number that fits in Set02 digits, for
                ' example 8 digits with 99999999, or 4 digits with 999.9 once the decimal point is
                ' left out.
                Select Case ix
                    ' Indices 0..6 share Set01=0, Set03=Set04=0 and Set07=8. They differ only in
                    ' Set02 (24, 48, 48, 8, 60, 16, 16) and Set06 (1 for indices 0..3, 0 for
                    ' indices 4..6).
                    Case 0                   '   0FX24  1 --> 24
                        .Set01 = 0                                '   ڽ(0:ر,1:ܰ,2:CVͺ,3:G,9:Js)
                        .Set02 = 24                               '   ڼ
                        .Set03 = 0                                '   ؎Ľ(MIN)
                        .Set04 = 0                                '   ؎Ľ(MAX)
                        .Set05 = 0                                '   Ϯ(0:L,1:Ȃ)
                        .Set06 = 1                                '   Ӱ(0:ޯ,1:)
                        .Set07 = 8                                '   BSCSHRpWԍ
                        .Set08 = "X24   "                        '   ΏۃR[h

                    Case 1                   '   1FX48  2 --> 48
                        .Set01 = 0                                '   ڽ(0:ر,1:ܰ,2:CVͺ,3:G,9:Js)
                        .Set02 = 48                               '   ڼ
                        .Set03 = 0                                '   ؎Ľ(MIN)
                        .Set04 = 0                                '   ؎Ľ(MAX)
                        .Set05 = 0                                '   Ϯ(0:L,1:Ȃ)
                        .Set06 = 1                                '   Ӱ(0:ޯ,1:)
                        .Set07 = 8                                '   BSCSHRpWԍ
                        .Set08 = "X48   "                        '   ΏۃR[h

                    Case 2                   '   2FX48  3 --> 48
                        .Set01 = 0                                '   ڽ(0:ر,1:ܰ,2:CVͺ,3:G,9:Js)
                        .Set02 = 48                               '   ڼ
                        .Set03 = 0                                '   ؎Ľ(MIN)
                        .Set04 = 0                                '   ؎Ľ(MAX)
                        .Set05 = 0                                '   Ϯ(0:L,1:Ȃ)
                        .Set06 = 1                                '   Ӱ(0:ޯ,1:)
                        .Set07 = 8                                '   BSCSHRpWԍ
                        .Set08 = "X48   "                        '   ΏۃR[h

                    Case 3                   '   3FX08  4 -->  8
                        .Set01 = 0                                '   ڽ(0:ر,1:ܰ,2:CVͺ,3:G,9:Js)
                        .Set02 = 8                                '   ڼ
                        .Set03 = 0                                '   ؎Ľ(MIN)
                        .Set04 = 0                                '   ؎Ľ(MAX)
                        .Set05 = 0                                '   Ϯ(0:L,1:Ȃ)
                        .Set06 = 1                                '   Ӱ(0:ޯ,1:)
                        .Set07 = 8                                '   BSCSHRpWԍ
                        .Set08 = "X08   "                        '   ΏۃR[h

                    Case 4                   '   4FX60  5 --> 60
                        .Set01 = 0                                '   ڽ(0:ر,1:ܰ,2:CVͺ,3:G,9:Js)
                        .Set02 = 60                               '   ڼ
                        .Set03 = 0                                '   ؎Ľ(MIN)
                        .Set04 = 0                                '   ؎Ľ(MAX)
                        .Set05 = 0                                '   Ϯ(0:L,1:Ȃ)
                        .Set06 = 0                                '   Ӱ(0:ޯ,1:)
                        .Set07 = 8                                '   BSCSHRpWԍ
                        .Set08 = "X60   "                        '   ΏۃR[h

                    Case 5 To 6            '   5- 6FX16  6 --> 16  7 --> 16
                        .Set01 = 0                                '   ڽ(0:ر,1:ܰ,2:CVͺ,3:G,9:Js)
                        .Set02 = 16                               '   ڼ
                        .Set03 = 0                                '   ؎Ľ(MIN)
                        .Set04 = 0                                '   ؎Ľ(MAX)
                        .Set05 = 0                                '   Ϯ(0:L,1:Ȃ)
                        .Set06 = 0                                '   Ӱ(0:ޯ,1:)
                        .Set07 = 8                                '   BSCSHRpWԍ
                        .Set08 = "X16   "                        '   ΏۃR[h

                    ' Each of these six indices is one start or end of the three tax periods named
                    ' in the TxtDat07..08, 10..11 and 13..14 messages. Each takes 8 digits in the
                    ' range 0..99999999.
                    Case 7, 8, 10, 11, 13, 14 '   7 - 8, 10 - 11, 13 - 14F消費税期間・適用期間(8桁)
                        .Set01 = 1                                '   ڽ(0:ر,1:ܰ,2:CVͺ,3:G,9:Js)
                        .Set02 = 8                                '   ڼ
                        .Set03 = 0                                '   ؎Ľ(MIN)
                        .Set04 = 99999999                         '   ؎Ľ(MAX)
                        .Set05 = 0                                '   Ϯ(0:L,1:Ȃ)
                        .Set06 = 0                                '   Ӱ(0:ޯ,1:)
                        .Set07 = 6                                '   BSCSHRpWԍ
                        .Set08 = "408 0/ "                        '   ΏۃR[h

                    ' The three tax rates, one per period, allow 0..999.9 in 4 digits. Index 20
                    ' below uses the same pattern with one more digit.
                    Case 9, 12, 15       '   9, 12, 15F消費税率(.1)
                        .Set01 = 1                                '   ڽ(0:ر,1:ܰ,2:CVͺ,3:G,9:Js)
                        .Set02 = 4                                '   ڼ
                        .Set03 = 0                                '   ؎Ľ(MIN)
                        .Set04 = 999.9D                           '   ؎Ľ(MAX)
                        .Set05 = 0                                '   Ϯ(0:L,1:Ȃ)
                        .Set06 = 0                                '   Ӱ(0:ޯ,1:)
                        .Set07 = 6                                '   BSCSHRpWԍ
                        .Set08 = "9021 ."                        '   ΏۃR[h

                    ' These single-digit codes allow 0..2. Their TxtDat messages list the choices,
                    ' and CmbDat00..04 hold the same lists for the combo boxes.
                    Case 16 To 19, 21    '   16 --> 消費税区分,  17 --> 消費税端数処理,  18 --> 加減率端数処理,  19 --> 事件簿複写区分,  21 --> 源泉所得税端数処理
                        .Set01 = 1                                '   ڽ(0:ر,1:ܰ,2:CVͺ,3:G,9:Js)
                        .Set02 = 1                                '   ڼ
                        .Set03 = 0                                '   ؎Ľ(MIN)
                        .Set04 = 2                                '   ؎Ľ(MAX)
                        .Set05 = 0                                '   Ϯ(0:L,1:Ȃ)
                        .Set06 = 1                                '   Ӱ(0:ޯ,1:)
                        .Set07 = 6                                '   BSCSHRpWԍ
                        .Set08 = "901 1 "                        '   ΏۃR[h

                    ' Allows 0..9999.9 in 5 digits, which is one digit wider than the tax rates.
                    Case 20              '   20F復興特別所得税率(.1)
                        .Set01 = 1                                '   ڽ(0:ر,1:ܰ,2:CVͺ,3:G,9:Js)
                        .Set02 = 5                                '   ڼ
                        .Set03 = 0                                '   ؎Ľ(MIN)
                        .Set04 = 9999.9D                          '   ؎Ľ(MAX)
                        .Set05 = 0                                '   Ϯ(0:L,1:Ȃ)
                        .Set06 = 0                                '   Ӱ(0:ޯ,1:)
                        .Set07 = 6                                '   BSCSHRpWԍ
                        .Set08 = "9031 . "                       '   ΏۃR[h

                    ' The travel distance threshold is a 3-digit value in the range 0..999.
                    Case 22              '   22F旅費を請求する際の対象の距離
                        .Set01 = 1                                '   ڽ(0:ر,1:ܰ,2:CVͺ,3:G,9:Js)
                        .Set02 = 3                                '   ڼ
                        .Set03 = 0                                '   ؎Ľ(MIN)
                        .Set04 = 999                              '   ؎Ľ(MAX)
                        .Set05 = 0                                '   Ϯ(0:L,1:Ȃ)
                        .Set06 = 1                                '   Ӱ(0:ޯ,1:)
                        .Set07 = 6                                '   BSCSHRpWԍ
                        .Set08 = "903   "                        '   ΏۃR[h

                    ' The processing year is a 4-digit value in the range 0..9999.
                    Case 23              '   23F処理年度
                        .Set01 = 1                                '   ڽ(0:ر,1:ܰ,2:CVͺ,3:G,9:Js)
                        .Set02 = 4                                '   ڼ
                        .Set03 = 0                                '   ؎Ľ(MIN)
                        .Set04 = 9999                             '   ؎Ľ(MAX)
                        .Set05 = 0                                '   Ϯ(0:L,1:Ȃ)
                        .Set06 = 0                                '   Ӱ(0:ޯ,1:)
                        .Set07 = 6                                '   BSCSHRpWԍ
                        .Set08 = "904 0 "                        '   ΏۃR[h

                    ' These four indices are 0/1 flags. Their choices also appear in combo boxes
                    ' CmbDat05..08.
                    Case 24 To 27        '   24 --> 立替金①の数量取得区分,  25 --> 立替金②の数量取得区分,  26 --> 請求書の調査士情報の形式,  27 --> 請求書の合計額を印字する位置
                        .Set01 = 1                                '   ڽ(0:ر,1:ܰ,2:CVͺ,3:G,9:Js)
                        .Set02 = 1                                '   ڼ
                        .Set03 = 0                                '   ؎Ľ(MIN)
                        .Set04 = 1                                '   ؎Ľ(MAX)
                        .Set05 = 0                                '   Ϯ(0:L,1:Ȃ)
                        .Set06 = 1                                '   Ӱ(0:ޯ,1:)
                        .Set07 = 6                                '   BSCSHRpWԍ
                        .Set08 = "901 1 "                        '   ΏۃR[h

                End Select

            End With

        Next

        '   Ӱ(0:ޯ,1:)
        '   ށF0    : ޼ު و
        '       F1    :  Ђ
        '       F2    : ֒S

        '       F11    : L
        '       F12    : 

        '   ށF0 1    : 

        'ȮϽs̐o^
        ctlInpMsg = New Hashtable()
        ' Each key is a control name with a two-digit index, so it must match the control's Name
        ' exactly. Hashtable.Add throws if a key is added twice, so this block must run only once
        ' for each new Hashtable.
        ctlInpMsg.Add("TxtDat00", "土地家屋調査士名を入力して下さい。")
        ctlInpMsg.Add("TxtDat01", "事務所名・屋号を入力して下さい。")
        ctlInpMsg.Add("TxtDat02", "会名称を入力して下さい。")
        ctlInpMsg.Add("TxtDat03", "郵便番号を入力して下さい。")
        ctlInpMsg.Add("TxtDat04", "住所を入力して下さい。")
        ctlInpMsg.Add("TxtDat05", "電話番号を入力して下さい。")
        ctlInpMsg.Add("TxtDat06", "FAX番号を入力して下さい。")
        ctlInpMsg.Add("TxtDat07", "消費税期間開始１を入力して下さい。")
        ctlInpMsg.Add("TxtDat08", "消費税期間終了１を入力して下さい。")
        ctlInpMsg.Add("TxtDat09", "消費税率１を入力して下さい。")
        ctlInpMsg.Add("TxtDat10", "消費税期間開始２を入力して下さい。")
        ctlInpMsg.Add("TxtDat11", "消費税期間終了２を入力して下さい。")
        ctlInpMsg.Add("TxtDat12", "消費税率２を入力して下さい。")
        ctlInpMsg.Add("TxtDat13", "消費税率３適用開始日を入力して下さい。")
        ctlInpMsg.Add("TxtDat14", "消費税率３適用終了日を入力して下さい。")
        ctlInpMsg.Add("TxtDat15", "消費税率３を入力して下さい。")
        ctlInpMsg.Add("TxtDat16", "消費税区分を入力して下さい。(0:内税、1:外税)")
        ctlInpMsg.Add("TxtDat17", "消費税端数処理を入力して下さい。(0:切り捨て、1:四捨五入、2:切り上げ)")
        ctlInpMsg.Add("TxtDat18", "加減率端数処理を入力して下さい。(0:切り捨て、1:四捨五入、2:切り上げ)")
        ctlInpMsg.Add("TxtDat19", "事件簿複写区分を入力して下さい。(0:全て、1:依頼者情報)")
        ctlInpMsg.Add("TxtDat20", "復興特別所得税率を入力して下さい。")
        ctlInpMsg.Add("TxtDat21", "源泉所得税端数処理を入力して下さい。(0:切り捨て、1:四捨五入、2:切り上げ)")
        ctlInpMsg.Add("TxtDat22", "旅費を請求する際の対象の距離を入力して下さい。")
        ctlInpMsg.Add("TxtDat23", "処理年度を入力して下さい。")
        ctlInpMsg.Add("TxtDat24", "立替金①の数量取得区分を入力して下さい。(立替金①の数量に資料調査等の登記事項、地図類、図面類の数量合計を初期値として取得します。)(0:取得する、1:取得しない)")
        ctlInpMsg.Add("TxtDat25", "立替金②の数量取得区分を入力して下さい。(立替金②の数量に書類作成等の作業種別①の数量を初期値として取得します。)(0:取得する、1:取得しない)")
        ctlInpMsg.Add("TxtDat26", "請求書の調査士情報の形式を入力して下さい。(0:パターン1、1:パターン2)")
        ctlInpMsg.Add("TxtDat27", "請求書の合計額(報酬額と印紙代・立替金の合計)を印字する位置を入力して下さい。(0:印紙代・立替金の右、1:印紙代・立替金の下)")
        ' The combo messages line up with the text fields by their wording: CmbDat00..04 match
        ' TxtDat16..19 and 21, and CmbDat05..08 match TxtDat24..27.
        ctlInpMsg.Add("CmbDat00", "消費税区分を入力して下さい。")
        ctlInpMsg.Add("CmbDat01", "消費税端数処理を入力して下さい。")
        ctlInpMsg.Add("CmbDat02", "加減率端数処理を入力して下さい。")
        ctlInpMsg.Add("CmbDat03", "事件簿複写区分を入力して下さい。")
        ctlInpMsg.Add("CmbDat04", "源泉所得税端数処理を入力して下さい。")
        ctlInpMsg.Add("CmbDat05", "立替金①の数量取得区分を入力して下さい。(立替金①の数量に資料調査等の登記事項、地図類、図面類の数量合計を初期値として取得します。)(0:取得する、1:取得しない)")
        ctlInpMsg.Add("CmbDat06", "立替金②の数量取得区分を入力して下さい。(立替金②の数量に書類作成等の作業種別①の数量を初期値として取得します。)(0:取得する、1:取得しない)")
        ctlInpMsg.Add("CmbDat07", "請求書の調査士情報の形式を選択して下さい。(0:パターン1、1:パターン2)")
        ctlInpMsg.Add("CmbDat08", "請求書の合計額(報酬額と印紙代・立替金の合計)を印字する位置を選択して下さい。(0:印紙代・立替金の右、1:印紙代・立替金の下)")

        'tbNݒ
        If PELROTEC.ZALBEFENStart.ExeArgument.AccKbn = 0 Then     '   敪F0F敪F0 --> xs(˼ނ/)
            ' When AccKbn is 0, F1 and F2 are captioned 更新 and 削除. Otherwise their captions are
            ' left blank. Each caption starts with vbNewLine, so the label text sits on the
            ' button's second line.
            CmdFky(0).Text = vbNewLine & "更　新"  'uX
            CmdFky(1).Text = vbNewLine & "削　除"  'uX
        Else                                                  '   敪F0F敪F1 --> s
            CmdFky(0).Text = vbNewLine & ""
            CmdFky(1).Text = vbNewLine & ""
        End If
        ' Only F9 (index 8, 取消) and the last button (終了) get captions whatever AccKbn is. The rest
        ' stay blank.
        CmdFky(2).Text = vbNewLine & ""
        CmdFky(3).Text = vbNewLine & ""
        CmdFky(4).Text = vbNewLine & ""
        CmdFky(5).Text = vbNewLine & ""
        CmdFky(6).Text = vbNewLine & ""
        CmdFky(7).Text = vbNewLine & ""
        CmdFky(8).Text = vbNewLine & "取　消"  'uX
        CmdFky(9).Text = vbNewLine & ""
        CmdFky(10).Text = vbNewLine & ""
        CmdFky(MAXFKY).Text = vbNewLine & "終　了"  'uX

        'R{bNXݒot
        Dim wkDtTbl As DataTable            'f[^e[u
        Dim wkDtRow As DataRow              'f[^[

        '   Rco.0Fƭ
        '   ʒu
        wkDtTbl = New DataTable()
        ' Every combo list uses the same two string columns: SKB000 holds the stored code and
        ' SKB001 holds the text shown to the user.
        wkDtTbl.Columns.Add("SKB000", GetType(System.String))
        wkDtTbl.Columns.Add("SKB001", GetType(System.String))
        wkDtRow = wkDtTbl.NewRow()
        wkDtRow.Item("SKB000") = "0"
        wkDtRow.Item("SKB001") = "内税"
        wkDtTbl.Rows.Add(wkDtRow)
        'HKB000@HKB001
        wkDtRow = wkDtTbl.NewRow()
        wkDtRow.Item("SKB000") = "1"
        wkDtRow.Item("SKB001") = "外税"
        wkDtTbl.Rows.Add(wkDtRow)
        ' AcceptChanges marks the added rows as unchanged before the table is copied, so each
        ' combo's copy starts with no pending row changes.
        wkDtTbl.AcceptChanges()
        ' Binding a copy gives each combo its own table, so building the next list in wkDtTbl
        ' leaves this one untouched.
        CmbDat(0).DataSource = wkDtTbl.Copy()          'uR{bNX
        ' With ValueMember on SKB000, SelectedValue returns the code string such as "0" or "1",
        ' not the displayed word.
        CmbDat(0).ValueMember = "SKB000"
        CmbDat(0).DisplayMember = "SKB001"

        '   Rco.1F
        '   ʒu
        wkDtTbl = New DataTable()
        wkDtTbl.Columns.Add("SKB000", GetType(System.String))
        wkDtTbl.Columns.Add("SKB001", GetType(System.String))
        wkDtRow = wkDtTbl.NewRow()
        wkDtRow.Item("SKB000") = "0"
        wkDtRow.Item("SKB001") = "切り捨て"
        wkDtTbl.Rows.Add(wkDtRow)
        'HKB000@HKB001
        wkDtRow = wkDtTbl.NewRow()
        wkDtRow.Item("SKB000") = "1"
        wkDtRow.Item("SKB001") = "四捨五入"
        wkDtTbl.Rows.Add(wkDtRow)
        wkDtRow = wkDtTbl.NewRow()
        wkDtRow.Item("SKB000") = "2"
        wkDtRow.Item("SKB001") = "切り上げ"
        wkDtTbl.Rows.Add(wkDtRow)
        wkDtTbl.AcceptChanges()
        ' Combos 1, 2 and 4 get the same three-item rounding list (0 切り捨て, 1 四捨五入, 2 切り上げ). Each
        ' list is built separately here.
        CmbDat(1).DataSource = wkDtTbl.Copy()          'uR{bNX
        CmbDat(1).ValueMember = "SKB000"
        CmbDat(1).DisplayMember = "SKB001"

        '   Rco.2F
        '   ʒu
        wkDtTbl = New DataTable()
        wkDtTbl.Columns.Add("SKB000", GetType(System.String))
        wkDtTbl.Columns.Add("SKB001", GetType(System.String))
        wkDtRow = wkDtTbl.NewRow()
        wkDtRow.Item("SKB000") = "0"
        wkDtRow.Item("SKB001") = "切り捨て"
        wkDtTbl.Rows.Add(wkDtRow)
        'HKB000@HKB001
        wkDtRow = wkDtTbl.NewRow()
        wkDtRow.Item("SKB000") = "1"
        wkDtRow.Item("SKB001") = "四捨五入"
        wkDtTbl.Rows.Add(wkDtRow)
        wkDtRow = wkDtTbl.NewRow()
        wkDtRow.Item("SKB000") = "2"
        wkDtRow.Item("SKB001") = "切り上げ"
        wkDtTbl.Rows.Add(wkDtRow)
        wkDtTbl.AcceptChanges()
        CmbDat(2).DataSource = wkDtTbl.Copy()          'uR{bNX
        CmbDat(2).ValueMember = "SKB000"
        CmbDat(2).DisplayMember = "SKB001"

        '   Rco.3F
        '   ʒu
        wkDtTbl = New DataTable()
        wkDtTbl.Columns.Add("SKB000", GetType(System.String))
        wkDtTbl.Columns.Add("SKB001", GetType(System.String))
        wkDtRow = wkDtTbl.NewRow()
        wkDtRow.Item("SKB000") = "0"
        wkDtRow.Item("SKB001") = "全て"
        wkDtTbl.Rows.Add(wkDtRow)
        'HKB000@HKB001
        wkDtRow = wkDtTbl.NewRow()
        wkDtRow.Item("SKB000") = "1"
        wkDtRow.Item("SKB001") = "依頼者情報"
        wkDtTbl.Rows.Add(wkDtRow)
        wkDtTbl.AcceptChanges()
        ' Combo 3 is the only two-item list with the choices 全て and 依頼者情報.
        CmbDat(3).DataSource = wkDtTbl.Copy()          'uR{bNX
        CmbDat(3).ValueMember = "SKB000"
        CmbDat(3).DisplayMember = "SKB001"

        '   Rco.4F
        '   ʒu
        wkDtTbl = New DataTable()
        wkDtTbl.Columns.Add("SKB000", GetType(System.String))
        wkDtTbl.Columns.Add("SKB001", GetType(System.String))
        wkDtRow = wkDtTbl.NewRow()
        wkDtRow.Item("SKB000") = "0"
        wkDtRow.Item("SKB001") = "切り捨て"
        wkDtTbl.Rows.Add(wkDtRow)
        'HKB000@HKB001
        wkDtRow = wkDtTbl.NewRow()
        wkDtRow.Item("SKB000") = "1"
        wkDtRow.Item("SKB001") = "四捨五入"
        wkDtTbl.Rows.Add(wkDtRow)
        wkDtRow = wkDtTbl.NewRow()
        wkDtRow.Item("SKB000") = "2"
        wkDtRow.Item("SKB001") = "切り上げ"
        wkDtTbl.Rows.Add(wkDtRow)
        wkDtTbl.AcceptChanges()
        CmbDat(4).DataSource = wkDtTbl.Copy()          'uR{bNX
        CmbDat(4).ValueMember = "SKB000"
        CmbDat(4).DisplayMember = "SKB001"

        '   Rco.5F
        '   ʒu
        wkDtTbl = New DataTable()
        wkDtTbl.Columns.Add("SKB000", GetType(System.String))
        wkDtTbl.Columns.Add("SKB001", GetType(System.String))
        wkDtRow = wkDtTbl.NewRow()
        wkDtRow.Item("SKB000") = "0"
        wkDtRow.Item("SKB001") = "取得する"
        wkDtTbl.Rows.Add(wkDtRow)
        'HKB000@HKB001
        wkDtRow = wkDtTbl.NewRow()
        wkDtRow.Item("SKB000") = "1"
        wkDtRow.Item("SKB001") = "取得しない"
        wkDtTbl.Rows.Add(wkDtRow)
        wkDtTbl.AcceptChanges()
        ' Combos 5 and 6 share one list definition, but each binds its own copy, so they do not
        ' share rows or selection state.
        For ix As Integer = 5 To 6
            CmbDat(ix).DataSource = wkDtTbl.Copy()          'uR{bNX
            CmbDat(ix).ValueMember = "SKB000"
            CmbDat(ix).DisplayMember = "SKB001"
        Next

        '   Rco.7F
        '   ʒu
        wkDtTbl = New DataTable()
        wkDtTbl.Columns.Add("SKB000", GetType(System.String))
        wkDtTbl.Columns.Add("SKB001", GetType(System.String))
        wkDtRow = wkDtTbl.NewRow()
        wkDtRow.Item("SKB000") = "0"
        wkDtRow.Item("SKB001") = "パターン1"
        wkDtTbl.Rows.Add(wkDtRow)
        'HKB000@HKB001
        wkDtRow = wkDtTbl.NewRow()
        wkDtRow.Item("SKB000") = "1"
        wkDtRow.Item("SKB001") = "パターン2"
        wkDtTbl.Rows.Add(wkDtRow)
        wkDtTbl.AcceptChanges()
        ' Combos 7 and 8 each get their own 0/1 list of layout choices for the invoice.
        CmbDat(7).DataSource = wkDtTbl.Copy()          'uR{bNX
        CmbDat(7).ValueMember = "SKB000"
        CmbDat(7).DisplayMember = "SKB001"

        '   Rco.8F
        '   ʒu
        wkDtTbl = New DataTable()
        wkDtTbl.Columns.Add("SKB000", GetType(System.String))
        wkDtTbl.Columns.Add("SKB001", GetType(System.String))
        wkDtRow = wkDtTbl.NewRow()
        wkDtRow.Item("SKB000") = "0"
        wkDtRow.Item("SKB001") = "印紙代・立替金の右"
        wkDtTbl.Rows.Add(wkDtRow)
        'HKB000@HKB001
        wkDtRow = wkDtTbl.NewRow()
        wkDtRow.Item("SKB000") = "1"
        wkDtRow.Item("SKB001") = "印紙代・立替金の下"
        wkDtTbl.Rows.Add(wkDtRow)
        wkDtTbl.AcceptChanges()
        CmbDat(8).DataSource = wkDtTbl.Copy()          'uR{bNX
        CmbDat(8).ValueMember = "SKB000"
        CmbDat(8).DisplayMember = "SKB001"

        '   ʉsݒ
        '   ݽhs
        Dim TabNdx As Integer = 0
        ' Tab indices run in screen order: TxtDat 0..MAXDAT, then TxtPre at MAXDAT+1, then buttons
        ' MAXDAT+2 through MAXDAT+MAXFKY+2, then TxtNxt, and TxtKak last. With TabStop off, the
        ' built-in Tab traversal skips these controls, so movement is left to Form_KeyDown and
        ' SET_CSR.
        For ix As Integer = 0 To MAXDAT
            TxtDat(ix).TabIndex = TabNdx
            TabNdx += 1
            TxtDat(ix).TabStop = False
        Next
        '   uĂ
        TxtPre.TabIndex = TabNdx
        TabNdx += 1
        TxtPre.TabStop = False
        '   ߾
        For ix As Integer = 0 To MAXFKY
            CmdFky(ix).TabIndex = TabNdx
            TabNdx += 1
            CmdFky(ix).TabStop = False
            ' Each button gets a new 10-point font in its current font family, so the two-line
            ' captions set above fit on every key.
            CmdFky(ix).Font = New Font(CmdFky(ix).Font.FontFamily, 10)       'uL"ޯϐ(ȮƗp)
        Next
        '   uփ
        TxtNxt.TabIndex = TabNdx
        TabNdx += 1
        TxtNxt.TabStop = False
        '   uЯ
        TxtKak.TabIndex = TabNdx
        TabNdx += 1

    End Sub

    '   ر

    Private Sub CLR_SUB()

        '   -ʹر
        For ix As Integer = 0 To MAXDAT
            ' WrkDat must already be allocated by IntSetSub, or this assignment fails. Every data
            ' field is emptied and disabled, so something else must enable the fields before any
            ' input.
            WrkDat(ix) = ""                                  'ϐ[NG[A
            TxtDat(ix).Text = ""
            TxtDat(ix).Enabled = False
        Next
        'bZ[W\ر
        LblMsg(0).Text = ""          '   ׂϐ`FbN
        ' Both message labels are blanked. Form_KeyDown also clears LblMsg(1) on the next key
        ' press.
        LblMsg(1).Text = ""          '   ݍXVm
        LblSyr.Text = ""             'ڲԔ
        ' The status label's text is cleared and its background set back to ControlLight, so no
        ' leftover state colour remains.
        LblSyr.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ControlLight)
        'uĂX,۰ر
        TxtPre.Enabled = False
        TxtNxt.Enabled = False
        TxtKak.Enabled = False
        ' SyrKbn goes back to 0 along with the cleared display.
        SyrKbn = 0     '   ⑫敪֘A-`FbNFS

    End Sub

    '   Js

    Private Sub SET_CSR()

        ' A control must have the focus when this runs, because ActiveControl is used directly.
        ' Its TabStop is turned off before focus moves on.
        ActiveControl.TabStop = False

        ' FcsNam says which group has the focus and FcsInd gives the field index within "Dat". For
        ' any other FcsNam no focus change happens, but CSR_CTL is still reset.
        Select Case FcsNam

            Case "Dat"                   'Ͻ𘽍s

                Select Case CSR_CTL
                    Case 1
                        ' Moving back from the first field keeps the focus on field 0 instead of
                        ' wrapping around. For example, FcsInd 5 goes to TxtDat(4).
                        If FcsInd = 0 Then                                                  'ųiô݂̏ꍇ

                            PELROTEC.BSCSHR.Focus_Set(TxtDat(0))

                        Else

                            PELROTEC.BSCSHR.Focus_Set(TxtDat(FcsInd - 1))

                        End If

                    Case 2 'nsʂ̂Ƃ͖
                        ' Moving forward from the last data field goes to TxtKak. Otherwise FcsInd
                        ' 3, for example, goes to TxtDat(4).
                        If FcsInd = MAXDAT Then
                            'uĂ

                            PELROTEC.BSCSHR.Focus_Set(TxtKak)

                        Else
                            PELROTEC.BSCSHR.Focus_Set(TxtDat(FcsInd + 1))

                        End If

                    Case Else

                        ' When CSR_CTL is 0 or any other value, the current field just gets the
                        ' focus again.
                        PELROTEC.BSCSHR.Focus_Set(TxtDat(FcsInd))                             '   -۰

                End Select

            Case "Kak", "Cmd"            '߾ϔ

                Select Case CSR_CTL
                    Case 1
                        ' Moving back from TxtKak or a function button returns to the last data
                        ' field, TxtDat(MAXDAT).
                        PELROTEC.BSCSHR.Focus_Set(TxtDat(MAXDAT))                             '  -्͗̈ŏI

                    Case 2                                                                    '  -͂Ђ

                        '>>201703
                        'ŌɂЂۯ̃tH[J
                        If FcsNam = "Kak" Then
                            ' Moving forward lands on CmdFky(0) whether the move starts from
                            ' TxtKak or from a button.
                            PELROTEC.BSCSHR.Focus_Set(CmdFky(0))                          '߾ݸ
                        Else
                            '>>201608
                            PELROTEC.BSCSHR.Focus_Set(CmdFky(0))                          '߾ݸ
                            '<<201608
                        End If

                        '<<201703

                    Case Else

                        ' With no direction set, the focus also goes to CmdFky(0).
                        PELROTEC.BSCSHR.Focus_Set(CmdFky(0))                                  '߾0

                End Select

        End Select

        ' The flag is cleared so that a later SET_CSR call with no new direction just refocuses
        ' the current field.
        CSR_CTL = 0

    End Sub

End Class
