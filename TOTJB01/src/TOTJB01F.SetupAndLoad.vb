Partial Public Class TOTJB01F
    Inherits System.Windows.Forms.Form

    ' =============================================================================
    '　処理：初期処理（入力条件・入力案内・選択肢・ファンクションキー）
    ' =============================================================================
    Private Sub IntSetSub()
        Dim i As Integer
        ' Set01 kind (0 text, 1 number), Set02 bytes, Set04 upper bound, Set05 1 = required,
        ' Set07 8 = zero-filled to Set02 digits by the check, Set08 display format.

        '入力条件（キー）
        ReDim SetKey(MAXKEY)
        ' Each index from 0 to MAXKEY is matched by one Case. An index with no Case would keep the
        ' structure's default values after the ReDim, so a new key field needs its own branch
        ' here.
        For i = 0 To MAXKEY
            With SetKey(i)
                Select Case i
                    Case 0                                  '年度
                        ' The year is the only key with Set05 = 1. The 受付番号 below has Set05 = 0,
                        ' which fits its prompt allowing a blank entry.
                        .Set01 = 1
                        .Set02 = 4
                        .Set03 = 0
                        .Set04 = 9999
                        .Set05 = 1
                        .Set06 = 1
                        .Set07 = 8
                        .Set08 = "004 0"
                    Case 1                                  '受付番号
                        .Set01 = 1
                        .Set02 = 5
                        .Set03 = 0
                        .Set04 = 99999
                        .Set05 = 0
                        .Set06 = 1
                        .Set07 = 8
                        .Set08 = "005 0"
                    Case 2                                  '報酬区分
                        .Set01 = 1
                        .Set02 = 1
                        .Set03 = 0
                        .Set04 = 9
                        .Set05 = 0
                        .Set06 = 1
                        .Set07 = 6
                        .Set08 = "X01"
                    Case 3                                  '登記区分
                        .Set01 = 1
                        .Set02 = 2
                        .Set03 = 0
                        .Set04 = 99
                        .Set05 = 0
                        .Set06 = 1
                        .Set07 = 8
                        .Set08 = "002 0"
                    Case 4                                  '登記名
                        ' 登記名 is free text of up to 30 bytes. CLR_SUB always disables the last key
                        ' box, and DAT_GET enables it only when the registration type is "90" or
                        ' above.
                        .Set01 = 0
                        .Set02 = 30
                        .Set03 = 0
                        .Set04 = 0
                        .Set05 = 0
                        .Set06 = 1
                        .Set07 = 6
                        .Set08 = "X30"
                End Select
            End With
        Next

        '入力条件（明細）
        ReDim SetDat(MAXDAT)
        ' Together the branches cover every index from 0 to 33 exactly once, matching TxtDat00 to
        ' TxtDat33 in the prompts below.
        For i = 0 To MAXDAT
            With SetDat(i)
                Select Case i
                    Case 0, 20                              '集計コード・差出人
                        .Set01 = 1
                        .Set02 = 2
                        .Set03 = 0
                        .Set04 = 99
                        .Set05 = 0
                        .Set06 = 1
                        .Set07 = 8
                        .Set08 = "002 0"
                    Case 1, 2, 17, 19                       '区分
                        .Set01 = 1
                        .Set02 = 1
                        .Set03 = 0
                        .Set04 = 9
                        .Set05 = 0
                        .Set06 = 1
                        .Set07 = 6
                        .Set08 = "X01"
                    Case 3, 5                               '依頼者名
                        .Set01 = 0
                        .Set02 = 44
                        .Set03 = 0
                        .Set04 = 0
                        .Set05 = 0
                        .Set06 = 1
                        .Set07 = 6
                        .Set08 = "X44"
                    Case 4, 6                               '敬称
                        .Set01 = 0
                        .Set02 = 4
                        .Set03 = 0
                        .Set04 = 0
                        .Set05 = 0
                        .Set06 = 1
                        .Set07 = 6
                        .Set08 = "X04"
                    Case 7                                  'フリガナ
                        .Set01 = 0
                        .Set02 = 18
                        .Set03 = 0
                        .Set04 = 0
                        .Set05 = 0
                        .Set06 = 1
                        .Set07 = 6
                        .Set08 = "X18"
                    Case 9                                  '電話番号
                        .Set01 = 0
                        .Set02 = 20
                        .Set03 = 0
                        .Set04 = 0
                        .Set05 = 0
                        .Set06 = 1
                        .Set07 = 6
                        .Set08 = "X20"
                    Case 10                                 '預り金
                        ' 預り金 takes up to 8 digits, so its largest value is 99,999,999.
                        .Set01 = 1
                        .Set02 = 8
                        .Set03 = 0
                        .Set04 = 99999999
                        .Set05 = 0
                        .Set06 = 1
                        .Set07 = 6
                        .Set08 = "911 , "
                    Case 11 To 16                           '日付
                        ' The six date fields (indexes 11 to 16) are 8-digit numbers bounded only
                        ' by 99999999 here. BtnDat_Click fills the same six indexes from the
                        ' calendar.
                        .Set01 = 1
                        .Set02 = 8
                        .Set03 = 0
                        .Set04 = 99999999
                        .Set05 = 0
                        .Set06 = 1
                        .Set07 = 6
                        .Set08 = "408 0/ "
                    Case 18                                 '消費税率
                        ' 消費税率 is the only field with a decimal upper bound (99.9D) and the only
                        ' one with Set06 = 0.
                        .Set01 = 1
                        .Set02 = 4
                        .Set03 = 0
                        .Set04 = 99.9D
                        .Set05 = 0
                        .Set06 = 0
                        .Set07 = 6
                        .Set08 = "9021 ."
                    Case 21                                 '紹介者
                        .Set01 = 1
                        .Set02 = 5
                        .Set03 = 0
                        .Set04 = 99999
                        .Set05 = 0
                        .Set06 = 1
                        .Set07 = 8
                        .Set08 = "005 0"
                    Case 22                                 '備考（行数は別に見る）
                        .Set01 = 0
                        ' 備考 allows 322 bytes here. As its Case comment says, its line count is
                        ' checked elsewhere.
                        .Set02 = 322
                        .Set03 = 0
                        .Set04 = 0
                        .Set05 = 0
                        .Set06 = 1
                        .Set07 = 6
                        .Set08 = "X99"
                    Case 29 To 33                           '受託番号
                        ' The five 受託番号 fields (29 to 33) are read from JB01, not from the JB00
                        ' cover (see DAT_GET).
                        .Set01 = 1
                        .Set02 = 8
                        .Set03 = 0
                        .Set04 = 99999999
                        .Set05 = 0
                        .Set06 = 1
                        .Set07 = 6
                        .Set08 = "Z08"
                    Case 8, 23 To 28                        '物件所在・摘要
                        .Set01 = 0
                        ' Case 8 is listed after higher indexes, but no index appears in two
                        ' branches, so the order of the branches does not change which settings a
                        ' field gets.
                        .Set02 = 60
                        .Set03 = 0
                        .Set04 = 0
                        .Set05 = 0
                        .Set06 = 1
                        .Set07 = 6
                        .Set08 = "X60"
                End Select
            End With
        Next

        '入力条件（位置）
        ReDim SetDtA(MAXDTA)
        For i = 0 To MAXDTA
            With SetDtA(i)
                Select Case i
                    Case 0, 1                               '位置（下段・上段）
                        ' Both position fields are one digit. DAT_GET puts "0" in them for a new
                        ' case.
                        .Set01 = 1
                        .Set02 = 1
                        .Set03 = 0
                        .Set04 = 9
                        .Set05 = 0
                        .Set06 = 1
                        .Set07 = 6
                        .Set08 = "X01"
                End Select
            End With
        Next

        '入力案内
        ctlInpMsg = New Hashtable
        ' Keys are control names with a two-digit index, such as TxtDat05, so a new field needs an
        ' entry spelled the same way as its control.
        ctlInpMsg.Add("TxtKey00", "年度を入力して下さい。")
        ctlInpMsg.Add("TxtKey01", "受付番号（空白で次の番号）を入力して下さい。")
        ctlInpMsg.Add("TxtKey02", "報酬区分(0:土地、1:建物)を入力して下さい。")
        ctlInpMsg.Add("TxtKey03", "登記区分を入力して下さい。")
        ctlInpMsg.Add("TxtKey04", "登記名を入力して下さい。")
        ctlInpMsg.Add("TxtDat00", "集計コードを入力して下さい。")
        ctlInpMsg.Add("TxtDat01", "地域区分(1:耕地、2:村落地(原野)、3:準市街地、4:市街地、5:過疎市街地、9:その他)を入力して下さい。")
        ctlInpMsg.Add("TxtDat02", "法人区分(1:法人、2:個人)を入力して下さい。")
        ctlInpMsg.Add("TxtDat03", "依頼者氏名（下段）を入力して下さい。")
        ctlInpMsg.Add("TxtDat04", "敬称（下段）を入力して下さい。")
        ctlInpMsg.Add("TxtDat05", "依頼者氏名（上段）を入力して下さい。")
        ctlInpMsg.Add("TxtDat06", "敬称（上段）を入力して下さい。")
        ctlInpMsg.Add("TxtDat07", "フリガナを入力して下さい。")
        ctlInpMsg.Add("TxtDat08", "物件所在を入力して下さい。")
        ctlInpMsg.Add("TxtDat09", "電話番号を入力して下さい。")
        ctlInpMsg.Add("TxtDat10", "預り金を入力して下さい。")
        ctlInpMsg.Add("TxtDat11", "受託年月日を入力して下さい。")
        ctlInpMsg.Add("TxtDat12", "申請年月日を入力して下さい。")
        ctlInpMsg.Add("TxtDat13", "受領年月日を入力して下さい。")
        ctlInpMsg.Add("TxtDat14", "引渡年月日を入力して下さい。")
        ctlInpMsg.Add("TxtDat15", "請求書発行日を入力して下さい。")
        ctlInpMsg.Add("TxtDat16", "代金受領日を入力して下さい。")
        ctlInpMsg.Add("TxtDat17", "消費税区分(0:内税、1:外税)を入力して下さい。")
        ctlInpMsg.Add("TxtDat18", "消費税率を入力して下さい。")
        ctlInpMsg.Add("TxtDat19", "消費税端数処理(0:切り捨て、1:四捨五入、2:切り上げ)を入力して下さい。")
        ctlInpMsg.Add("TxtDat20", "差出人コードを入力して下さい。")
        ctlInpMsg.Add("TxtDat21", "紹介者コードを入力して下さい。")
        ctlInpMsg.Add("TxtDat22", "備考を入力して下さい。")
        ctlInpMsg.Add("TxtDat23", "摘要（調査業務）を入力して下さい。")
        ctlInpMsg.Add("TxtDat24", "摘要（測量業務）を入力して下さい。")
        ctlInpMsg.Add("TxtDat25", "摘要（申請手続業務）を入力して下さい。")
        ctlInpMsg.Add("TxtDat26", "摘要（書類の作成等）を入力して下さい。")
        ctlInpMsg.Add("TxtDat27", "摘要（附則１）を入力して下さい。")
        ctlInpMsg.Add("TxtDat28", "摘要（附則２）を入力して下さい。")
        ctlInpMsg.Add("TxtDat29", "受託番号１を入力して下さい。")
        ctlInpMsg.Add("TxtDat30", "受託番号２（開始）を入力して下さい。")
        ctlInpMsg.Add("TxtDat31", "受託番号２（終了）を入力して下さい。")
        ctlInpMsg.Add("TxtDat32", "受託番号３（開始）を入力して下さい。")
        ctlInpMsg.Add("TxtDat33", "受託番号３（終了）を入力して下さい。")
        ctlInpMsg.Add("TxtDtA00", "位置（下段）(0:左詰め、1:右詰め)を入力して下さい。")
        ctlInpMsg.Add("TxtDtA01", "位置（上段）(0:左詰め、1:右詰め)を入力して下さい。")
        ctlInpMsg.Add("CmbDat00", "報酬区分を選択して下さい。")
        ctlInpMsg.Add("CmbDat01", "地域区分を選択して下さい。")
        ctlInpMsg.Add("CmbDat02", "法人区分を選択して下さい。")
        ctlInpMsg.Add("CmbDat03", "消費税区分を選択して下さい。")
        ctlInpMsg.Add("CmbDat04", "消費税端数処理を選択して下さい。")
        ctlInpMsg.Add("CmbDtA00", "位置（下段）を選択して下さい。")
        ctlInpMsg.Add("CmbDtA01", "位置（上段）を選択して下さい。")

        '選択肢
        Dim wkDtTbl As DataTable
        Dim wkDtRow As DataRow
        ' Each combo box gets its own table, so that the boxes keep their own selection.
        '報酬区分
        wkDtTbl = New DataTable()
        ' SKB000 holds the code as a string and SKB001 holds the label. Through ValueMember and
        ' DisplayMember, a box shows the label while its SelectedValue is the code string, e.g.
        ' "1" for 建物.
        wkDtTbl.Columns.Add("SKB000", GetType(System.String))
        wkDtTbl.Columns.Add("SKB001", GetType(System.String))
        wkDtRow = wkDtTbl.NewRow()
        wkDtRow.Item("SKB000") = "0"
        wkDtRow.Item("SKB001") = "土地"
        wkDtTbl.Rows.Add(wkDtRow)
        wkDtRow = wkDtTbl.NewRow()
        wkDtRow.Item("SKB000") = "1"
        wkDtRow.Item("SKB001") = "建物"
        wkDtTbl.Rows.Add(wkDtRow)
        CmbDat(0).DataSource = wkDtTbl
        CmbDat(0).ValueMember = "SKB000"
        CmbDat(0).DisplayMember = "SKB001"

        '地域区分
        wkDtTbl = New DataTable()
        wkDtTbl.Columns.Add("SKB000", GetType(System.String))
        wkDtTbl.Columns.Add("SKB001", GetType(System.String))
        wkDtRow = wkDtTbl.NewRow()
        ' The 地域区分 codes jump from 5 to 9, as listed in the TxtDat01 prompt.
        wkDtRow.Item("SKB000") = "1"
        wkDtRow.Item("SKB001") = "耕地"
        wkDtTbl.Rows.Add(wkDtRow)
        wkDtRow = wkDtTbl.NewRow()
        wkDtRow.Item("SKB000") = "2"
        wkDtRow.Item("SKB001") = "村落地(原野)"
        wkDtTbl.Rows.Add(wkDtRow)
        wkDtRow = wkDtTbl.NewRow()
        wkDtRow.Item("SKB000") = "3"
        wkDtRow.Item("SKB001") = "準市街地"
        wkDtTbl.Rows.Add(wkDtRow)
        wkDtRow = wkDtTbl.NewRow()
        wkDtRow.Item("SKB000") = "4"
        wkDtRow.Item("SKB001") = "市街地"
        wkDtTbl.Rows.Add(wkDtRow)
        wkDtRow = wkDtTbl.NewRow()
        wkDtRow.Item("SKB000") = "5"
        wkDtRow.Item("SKB001") = "過疎市街地"
        wkDtTbl.Rows.Add(wkDtRow)
        wkDtRow = wkDtTbl.NewRow()
        wkDtRow.Item("SKB000") = "9"
        wkDtRow.Item("SKB001") = "その他"
        wkDtTbl.Rows.Add(wkDtRow)
        CmbDat(1).DataSource = wkDtTbl
        CmbDat(1).ValueMember = "SKB000"
        CmbDat(1).DisplayMember = "SKB001"

        '法人区分
        wkDtTbl = New DataTable()
        wkDtTbl.Columns.Add("SKB000", GetType(System.String))
        wkDtTbl.Columns.Add("SKB001", GetType(System.String))
        wkDtRow = wkDtTbl.NewRow()
        wkDtRow.Item("SKB000") = "1"
        wkDtRow.Item("SKB001") = "法人"
        wkDtTbl.Rows.Add(wkDtRow)
        wkDtRow = wkDtTbl.NewRow()
        wkDtRow.Item("SKB000") = "2"
        wkDtRow.Item("SKB001") = "個人"
        wkDtTbl.Rows.Add(wkDtRow)
        CmbDat(2).DataSource = wkDtTbl
        CmbDat(2).ValueMember = "SKB000"
        CmbDat(2).DisplayMember = "SKB001"

        '消費税区分
        wkDtTbl = New DataTable()
        wkDtTbl.Columns.Add("SKB000", GetType(System.String))
        wkDtTbl.Columns.Add("SKB001", GetType(System.String))
        wkDtRow = wkDtTbl.NewRow()
        wkDtRow.Item("SKB000") = "0"
        wkDtRow.Item("SKB001") = "内税"
        wkDtTbl.Rows.Add(wkDtRow)
        wkDtRow = wkDtTbl.NewRow()
        wkDtRow.Item("SKB000") = "1"
        wkDtRow.Item("SKB001") = "外税"
        wkDtTbl.Rows.Add(wkDtRow)
        CmbDat(3).DataSource = wkDtTbl
        CmbDat(3).ValueMember = "SKB000"
        CmbDat(3).DisplayMember = "SKB001"

        '消費税端数処理
        wkDtTbl = New DataTable()
        wkDtTbl.Columns.Add("SKB000", GetType(System.String))
        wkDtTbl.Columns.Add("SKB001", GetType(System.String))
        wkDtRow = wkDtTbl.NewRow()
        wkDtRow.Item("SKB000") = "0"
        wkDtRow.Item("SKB001") = "切り捨て"
        wkDtTbl.Rows.Add(wkDtRow)
        wkDtRow = wkDtTbl.NewRow()
        wkDtRow.Item("SKB000") = "1"
        wkDtRow.Item("SKB001") = "四捨五入"
        wkDtTbl.Rows.Add(wkDtRow)
        wkDtRow = wkDtTbl.NewRow()
        wkDtRow.Item("SKB000") = "2"
        wkDtRow.Item("SKB001") = "切り上げ"
        wkDtTbl.Rows.Add(wkDtRow)
        CmbDat(4).DataSource = wkDtTbl
        CmbDat(4).ValueMember = "SKB000"
        CmbDat(4).DisplayMember = "SKB001"

        '位置（下段・上段）
        wkDtTbl = New DataTable()
        wkDtTbl.Columns.Add("SKB000", GetType(System.String))
        wkDtTbl.Columns.Add("SKB001", GetType(System.String))
        wkDtRow = wkDtTbl.NewRow()
        wkDtRow.Item("SKB000") = "0"
        wkDtRow.Item("SKB001") = "左詰め"
        wkDtTbl.Rows.Add(wkDtRow)
        wkDtRow = wkDtTbl.NewRow()
        wkDtRow.Item("SKB000") = "1"
        wkDtRow.Item("SKB001") = "右詰め"
        wkDtTbl.Rows.Add(wkDtRow)
        For i = 0 To MAXDTA
            ' Both position boxes need the same two rows, so the table is built once and copied
            ' for each box.
            CmbDtA(i).DataSource = wkDtTbl.Copy()
            CmbDtA(i).ValueMember = "SKB000"
            CmbDtA(i).DisplayMember = "SKB001"
        Next

        'ファンクションキー（更新・削除は参照のみの権限では空白）
        If ExeArgument.AccKbn = 0 Then
            CmdFky(0).Text = vbNewLine & "更　新"
            CmdFky(1).Text = vbNewLine & "削　除"
        End If
        CmdFky(4).Text = vbNewLine & "印　刷"
        CmdFky(7).Text = vbNewLine & "次画面"
        CmdFky(8).Text = vbNewLine & "取　消"
        CmdFky(11).Text = vbNewLine & "終　了"

        'ToolTip
        If ExeArgument.AccKbn = 0 Then
            ToolTip1.SetToolTip(CmdFky(0), "更新して次の事件を入力します")
            ToolTip1.SetToolTip(CmdFky(1), "この登記区分の事件簿を削除します")
        End If
        ToolTip1.SetToolTip(CmdFky(4), "更新して報酬額計算書・請求書を印刷します")
        ToolTip1.SetToolTip(CmdFky(7), "更新して資料調査等画面に進みます")
        ToolTip1.SetToolTip(CmdFky(8), "入力を取り消して最初からやり直します")
        ToolTip1.SetToolTip(CmdFky(11), "更新せず終了します")

        ' Only TxtKak keeps a tab stop: the cursor moves through SET_CSR, not the tab order.
        For i = 0 To MAXKEY
            TxtKey(i).TabStop = False
        Next
        For i = 0 To MAXDAT
            TxtDat(i).TabStop = False
        Next
        For i = 0 To MAXDTA
            TxtDtA(i).TabStop = False
        Next
        TxtPre.TabStop = False
        TxtNxt.TabStop = False
        TxtCsr.TabStop = False
        For i = 0 To MAXFKY
            CmdFky(i).TabStop = False
        Next

    End Sub
    ' =============================================================================
    '　処理：表示クリア（SW 0:全て  1:年度・受付番号以外）
    ' =============================================================================
    Private Sub CLR_SUB(ByVal SW As Integer)
        Dim i As Integer
        ' SW 1 starts at index 2, so the year (0) and 受付番号 (1) keep their values. SW 0 clears
        ' every key and then puts the current year back.
        For i = If(SW = 0, 0, 2) To MAXKEY
            WrkKey(i) = ""
            TxtKey(i).Text = ""
            ' Every key box but the last (MAXKEY) is enabled. The registration name stays locked
            ' until DAT_GET finds a type of "90" or above.
            TxtKey(i).Enabled = (i < MAXKEY)
        Next
        If SW = 0 Then
            ' The year is reset to MSTKAI.SyrNendo rather than left blank, and then shown through
            ' TxtSetSub with mode 1.
            WrkKey(0) = MSTKAI.SyrNendo
            Call TxtSetSub("Key", 0, 1)
        End If
        ' The case fields stay locked until the keys are confirmed (DAT_GET 0).
        For i = 0 To MAXDAT
            WrkDat(i) = ""
            TxtDat(i).Text = ""
            TxtDat(i).Enabled = False
        Next
        For i = 0 To MAXDTA
            WrkDtA(i) = ""
            TxtDtA(i).Text = ""
            TxtDtA(i).Enabled = False
            ' The double -1 has the same reason as for CmbDat below.
            CmbDtA(i).SelectedIndex = -1
            CmbDtA(i).SelectedIndex = -1
            CmbDtA(i).Enabled = False
        Next
        For i = 0 To 4
            ' Twice: a bound list keeps its first row after the first -1.
            CmbDat(i).SelectedIndex = -1
            CmbDat(i).SelectedIndex = -1
            CmbDat(i).Enabled = False
        Next
        ' The calendar buttons follow the same lock as the date fields they fill.
        For i = 0 To MAXBTN
            BtnDat(i).Enabled = False
        Next
        For i = 0 To 3
            LblDsp(i).Text = ""
        Next
        LblSyr.Text = ""
        LblSyr.BackColor = SystemColors.ControlLight
        ' SyrKbn 0 makes FNC_SET build a 0 in the delete position, so F2 stays off until a saved
        ' case is loaded.
        SyrKbn = 0
        BeforeIraiInfo = New BeforeIraiInfoStructure
        LblMsg(0).Text = ""
        LblMsg(1).Text = ""
        TxtPre.Enabled = False
        TxtNxt.Enabled = False
        TxtKak.Enabled = False
    End Sub
    ' =============================================================================
    '　処理：データ取得（SW 1:事件簿表紙  2:登記区分の候補  0:表紙と登記区分の明細）
    ' =============================================================================
    Private Sub DAT_GET(ByVal SW As Integer)
        Dim i As Integer
        ' Each call opens and disposes its own connection; none is kept on the form.
        Using pADOC As New SQLite.SQLiteConnection(GetConnectionString)
            pADOC.Open()
            Using pADOM As SQLite.SQLiteCommand = pADOC.CreateCommand
                For i = 0 To 3
                    ' Appending "" turns a Nothing key into an empty string. This way each of the
                    ' four parameters always has a string value, even when only some are used by
                    ' the query.
                    pADOM.Parameters.AddWithValue("@KEY" & i, WrkKey(i) & "")
                Next
                ' This filter (year, 受付番号, 報酬区分) is shared by the SW 2 query and the SW 0 detail
                ' query, which adds the registration type.
                Dim Where As String = $" FROM {FILTBL(JB01)} WHERE {FILITM(JB01, 0)} = @KEY0 AND {FILITM(JB01, 1)} = @KEY1 AND {FILITM(JB01, 2)} = @KEY2"
                If SW = 2 Then
                    ' The first 登記区分 the case already has under this 報酬区分 is proposed.
                    pADOM.CommandText = $"SELECT MIN({FILITM(JB01, 3)})" & Where
                    Dim Code As String = pADOM.ExecuteScalar().ToString
                    If Code <> "" Then
                        WrkKey(3) = Code
                        Call TxtSetSub("Key", 3, 1)
                    End If
                    ' Returning here skips the cover load and all of the display updates below.
                    ' The Using blocks still dispose the command and the connection.
                    Exit Sub
                End If

                ' The cover (JB00) is matched on year and 受付番号 only. SyrKbn becomes 1 when a cover
                ' row exists (修正) and 0 when it does not (新規).
                pADOM.CommandText = $"SELECT * FROM {FILTBL(JB00)} WHERE {FILITM(JB00, 0)} = @KEY0 AND {FILITM(JB00, 1)} = @KEY1"
                Using pADOR As SQLite.SQLiteDataReader = pADOM.ExecuteReader
                    SyrKbn = If(pADOR.Read, 1, 0)
                    ' JB00 column of each field 1 to 28, as DAT_PUT writes them.
                    Dim Col() As Integer = {0, 6, 7, 2, 29, 32, 33, 3, 4, 5, 8, 9, 10, 11, 12, 13, 14, 15, 16, 30, 31, 17, 18, 19, 20, 21, 22, 23, 34}
                    For i = 1 To 28
                        WrkDat(i) = If(SyrKbn = 1, pADOR(FILITM(JB00, Col(i))).ToString, "")
                    Next
                    ' Positions default to "0", the first choice in the CmbDtA list.
                    WrkDtA(0) = If(SyrKbn = 1, pADOR(FILITM(JB00, 35)).ToString, "0")
                    WrkDtA(1) = If(SyrKbn = 1, pADOR(FILITM(JB00, 36)).ToString, "0")
                End Using
                If SyrKbn = 0 Then
                    ' A new case takes the company's tax settings and the first sender.
                    WrkDat(4) = "殿"
                    WrkDat(6) = "殿"
                    WrkDat(17) = MSTKAI.KAI017
                    WrkDat(19) = MSTKAI.KAI016
                    WrkDat(20) = "01"
                End If
                ' The snapshot is taken after the defaults, so for a new case it holds 殿 and
                ' position "0", not blanks.
                BeforeIraiInfo = New BeforeIraiInfoStructure With {.UpPosition = WrkDtA(1), .UpName = WrkDat(5), .UpHonorific = WrkDat(6),
                                                                   .UnderPosition = WrkDtA(0), .UnderName = WrkDat(3), .UnderHonorific = WrkDat(4)}
                LblSyr.Text = If(SyrKbn = 1, "修正", "新規")
                LblSyr.ForeColor = Color.White
                LblSyr.BackColor = Color.FromArgb(0, 0, 192)

                If SW = 0 Then
                    Call KOM_GET(0, WrkKey(2), WrkKey(3))
                    ' Only SW 0 reads the registration-type detail row, using the 報酬区分 and type in
                    ' WrkKey(2) and WrkKey(3).
                    pADOM.CommandText = "SELECT *" & Where & $" AND {FILITM(JB01, 3)} = @KEY3"
                    Using pADOR As SQLite.SQLiteDataReader = pADOM.ExecuteReader
                        Dim Found As Boolean = pADOR.Read
                        ' WrkDat(0) is not part of the cover loop, so this is the only place it is
                        ' read.
                        If Found Then WrkDat(0) = pADOR(FILITM(JB01, 4)).ToString
                        For i = 29 To MAXDAT
                            ' JB01 columns are offset by 24 from the field index: WrkDat(29) reads
                            ' column 5 and WrkDat(33) reads column 9. With no row found, all of
                            ' these fields become blank.
                            WrkDat(i) = If(Found, pADOR(FILITM(JB01, i - 24)).ToString, "")
                        Next
                        ' A free registration name (type 90 and above) replaces the master's name.
                        If Found AndAlso WrkKey(3) >= "90" AndAlso pADOR(FILITM(JB01, 23)).ToString <> "" Then WrkKey(4) = pADOR(FILITM(JB01, 23)).ToString
                    End Using
                End If
            End Using
        End Using

        If SW = 0 Then
            ' Every key is redisplayed first. This matters because WrkKey(3) and WrkKey(4) may
            ' have changed above.
            For i = 0 To MAXKEY
                Call TxtSetSub("Key", i, 1)
                ' The focused key (TOTJB01F.3 SET_CSR locks it after moving the cursor) stays enabled.
                If i < MAXKEY Then TxtKey(i).Enabled = TxtKey(i).Focused
            Next
            ' A plain string comparison. Because the type is zero-filled to two digits, "05" >=
            ' "90" is False and "91" >= "90" is True, just like comparing the numbers.
            TxtKey(MAXKEY).Enabled = (WrkKey(3) >= "90")
            ' 報酬区分 is part of the key, so its combo box stays locked once the case is open, while
            ' boxes 1 to 4 are enabled.
            CmbDat(0).Enabled = False
            For i = 0 To MAXDAT
                TxtDat(i).Enabled = True
            Next
            For i = 1 To 4
                CmbDat(i).Enabled = True
            Next
            For i = 0 To MAXDTA
                TxtDtA(i).Enabled = True
                CmbDtA(i).Enabled = True
            Next
            For i = 0 To MAXBTN
                BtnDat(i).Enabled = True
            Next
        End If
        ' This runs for SW 0 and SW 1 (SW 2 has already returned). After a cover-only load, the
        ' detail boxes therefore still show the new values, even though they stay disabled.
        For i = 0 To MAXDAT
            Call TxtSetSub("Dat", i, 1)
        Next
        For i = 0 To MAXDTA
            Call TxtSetSub("DtA", i, 1)
        Next
    End Sub
    ' =============================================================================
    '　処理：ファンクションキーの使用可否（F1 更新 F2 削除 F5 印刷 F8 次画面 F9 取消 F12 終了）
    ' =============================================================================
    Private Sub FNC_SET()
        Dim Cod As String
        ' Cod has one character per key: position i+1 is CmdFky(i). "Key" gives F9 and F12 only.
        ' The field focus names give "1" & SyrKbn & "0010011001", e.g. "110010011001" for a saved
        ' case, which turns on F1, F2, F5, F8, F9 and F12. Any other focus gives F12 only.
        Select Case FcsNam
            Case "Key"
                Cod = "000000001001"
            Case "Dat", "DtA", "Cmb", "CbA", "Kak", "Cmd"
                ' Delete only for a case already saved.
                Cod = "1" & SyrKbn & "0010011001"
            Case Else
                Cod = "000000000001"
        End Select
        ' A closed year or a read-only user saves and deletes nothing.
        If NENJI_KEY = 1 Or ExeArgument.AccKbn <> 0 Then Mid(Cod, 1, 2) = "00"
        ' The Mid statement above overwrites the first two characters in place. A key also needs a
        ' non-blank caption, so keys that IntSetSub never labels stay off, whatever Cod says.
        For i As Integer = 0 To MAXFKY
            CmdFky(i).Enabled = (Mid(Cod, i + 1, 1) = "1" And Trim(CmdFky(i).Text) <> "")
            ' The label under each key is kept in step with its button, because clicks on the
            ' label reach the same handler.
            LblFky(i).Enabled = CmdFky(i).Enabled
        Next
    End Sub
    ' =============================================================================
    '　処理：ファンクションキー
    ' =============================================================================
    Private Sub CmdFky_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdFky0.Click, CmdFky1.Click, CmdFky2.Click, CmdFky3.Click,
        CmdFky4.Click, CmdFky5.Click, CmdFky6.Click, CmdFky7.Click, CmdFky8.Click, CmdFky9.Click, CmdFky10.Click, CmdFky11.Click, LblFky0.Click,
        LblFky1.Click, LblFky2.Click, LblFky3.Click, LblFky4.Click, LblFky5.Click, LblFky6.Click, LblFky7.Click, LblFky8.Click, LblFky9.Click,
        LblFky10.Click, LblFky11.Click
        ' The index comes from the control's name, e.g. "LblFky10" becomes "10" and then 10, so
        ' the button and its label share one case. The names must keep this pattern.
        Dim Ind As Integer = Val(Replace(Replace(sender.name, "CmdFky", ""), "LblFky", ""))
        If CmdFky(Ind).Text = "" Or Not CmdFky(Ind).Enabled Then Exit Sub
        ' The focus is saved so that a declined delete can put the cursor back where it was.
        OldNam = FcsNam
        OldInd = FcsInd
        CSR_CTL = 0
        Select Case Ind
            Case 0 '更新
                ' CHK_PUT returns 0 only after every field has passed and DAT_PUT(0) has run. On
                ' an error it has already moved the cursor, so nothing else happens here.
                If CHK_PUT() = 0 Then
                    ' The cursor moves to the year before CLR_SUB disables the case fields, so it
                    ' is not left on a control that is about to be disabled.
                    Call Focus_Set(TxtKey(0))
                    Call CLR_SUB(0)
                End If
            Case 1 '削除
                DlgTTL = "実行確認"
                DlgMSG = "デ－タを削除してもよろしいですか？"
                DlgDEF = MsgBoxStyle.YesNo + MsgBoxStyle.Question
                ' Only an explicit Yes deletes. No restores FcsNam and FcsInd and places the
                ' cursor again through SET_CSR.
                If MsgBox(DlgMSG, DlgDEF, DlgTTL) = MsgBoxResult.Yes Then
                    Call DAT_PUT(2)
                    Call Focus_Set(TxtKey(0))
                    Call CLR_SUB(0)
                Else
                    FcsNam = OldNam
                    FcsInd = OldInd
                    Call SET_CSR()
                End If
            Case 4, 7 '印刷（TOTPSEI）・次画面（TOTJB02）: the next program reads the case keys
                If CHK_PUT() = 0 Then
                    ' The four keys are joined into one string. With fixed-width keys (year 4,
                    ' 受付番号 5, 報酬区分 1, type 2 characters) this is 12 characters that the next
                    ' program can split by position.
                    ExeArgument.SendCode1 = WrkKey(0) & WrkKey(1) & WrkKey(2) & WrkKey(3)
                    ' The year-closed state is passed on as "0" or "1".
                    ExeArgument.SendCode2 = NENJI_KEY.ToString
                    RUNEXENM = If(Ind = 4, "TOTPSEI.EXE", "TOTJB02.EXE")
                    Call End_Sub()
                End If
            Case 8 '取消
                Call Focus_Set(TxtKey(0))
                Call CLR_SUB(0)
            Case 11 '終了: back to the caller, with no case to reopen
                ' Clearing both codes sends back no case to reopen.
                ExeArgument.SendCode1 = ""
                ExeArgument.SendCode2 = ""
                Call End_Sub()
        End Select
    End Sub
    ' =============================================================================
    '　処理：Enter は項目移動（Form_KeyDown）で、文字にしない（備考の改行は Ctrl+Enter）
    ' =============================================================================
    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' A plain Enter is swallowed so it adds no character. Ctrl+Enter passes through, which
        ' lets 備考 take a line break.
        If e.KeyChar = vbCr And (ModifierKeys And Keys.Control) = 0 Then e.Handled = True
    End Sub
    ' =============================================================================
    '　処理：全項目のチェックと更新
    ' =============================================================================
    Private Function CHK_PUT() As Integer
        ' CSR_CTL stays 2 during the whole check and becomes 0 only on the error path.
        CSR_CTL = 2
        For Each Nam As String In {"Dat", "DtA"}
            ' Fields are checked in display order: Dat 0 to MAXDAT, then DtA 0 to MAXDTA. The
            ' first failure stops the loop, so later fields are not checked.
            For Ind As Integer = 0 To If(Nam = "Dat", MAXDAT, MAXDTA)
                ' DatSetFnc takes no arguments, so FcsNam and FcsInd must name the field before
                ' each call.
                FcsNam = Nam
                FcsInd = Ind
                ' Mode 0 is used before the check. Mode 1 after it matches the way the rest of the
                ' code calls mode 1 after a Wrk value changes.
                Call TxtSetSub(FcsNam, FcsInd, 0)
                If DatSetFnc() <> 0 Then
                    ' The first field in error gets the cursor, and nothing is saved.
                    CSR_CTL = 0
                    Call SET_CSR()
                    Return 1
                End If
                Call TxtSetSub(FcsNam, FcsInd, 1)
            Next
        Next
        ' Saving is reached only when every field has passed.
        Call DAT_PUT(0)
        Return 0
    End Function
    ' =============================================================================
    '　処理：カーソルの中継（前へ・後へ・確認）
    ' =============================================================================
    Private Sub TxtPre_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPre.Enter
        ' TxtPre and TxtNxt differ only in CSR_CTL (1 or 2). Each passes the cursor on through
        ' SET_CSR and then disables itself, so it cannot take the focus again until it is enabled
        ' elsewhere.
        FcsNam = "Cmd"
        FcsInd = 0
        CSR_CTL = 1
        Call SET_CSR()
        TxtPre.Enabled = False
    End Sub
    Private Sub TxtNxt_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNxt.Enter
        FcsNam = "Cmd"
        FcsInd = 0
        CSR_CTL = 2
        Call SET_CSR()
        TxtNxt.Enabled = False
    End Sub
    Private Sub TxtKak_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtKak.Enter
        ' Entering TxtKak sets the focus name "Kak", for which FNC_SET enables the same keys as
        ' for the data fields.
        FcsNam = "Kak"
        FcsInd = 0
        CSR_CTL = 2
        Call SET_CSR()
        TxtKak.Enabled = False
    End Sub
    ' =============================================================================
    '　処理：カレンダーから日付（BtnDat00～05 → 受託年月日～代金受領日）
    ' =============================================================================
    Private Sub BtnDat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDat00.Click, BtnDat01.Click, BtnDat02.Click,
        BtnDat03.Click, BtnDat04.Click, BtnDat05.Click
        ' The button number plus 11 gives the date field, e.g. BtnDat03 becomes 14, 引渡年月日.
        Dim Ind As Integer = Val(Replace(sender.name, "BtnDat", "")) + 11
        ' Appending "" gives the calendar an empty string instead of Nothing when the field has
        ' never been set.
        Using Cal As New CalenderF With {.InitDate = WrkDat(Ind) & ""}
            Cal.ShowDialog()
            ' Only the text box receives the date here. CSR_NEXT then handles it as if the user
            ' had typed it.
            TxtDat(Ind).Text = Cal.RtnDate
        End Using
        ' The date is checked and taken like a typed one, then the cursor moves on.
        FcsNam = "Dat"
        FcsInd = Ind
        Call CSR_NEXT()
        Call TxtSetSub("Dat", Ind, 1)
    End Sub
    ' =============================================================================
    '　処理：依頼者名の読みをフリガナへ
    ' =============================================================================
    Private Sub ChgFuri_ReadingChanged(ByVal Reading As String) Handles ChgFuri.ReadingChanged
        ' The reading is changed to narrow katakana using locale &H411 (Japanese), then cut by
        ' TxtObj.ExLeftB to the フリガナ length SetDat(7).Set02, which is 18.
        WrkDat(7) = TxtObj.ExLeftB(StrConv(Reading, VbStrConv.Katakana Or VbStrConv.Narrow, &H411), SetDat(7).Set02)
        Call TxtSetSub("Dat", 7, 1)
    End Sub
    ' =============================================================================
    '　処理：次の受付番号（SW 0:通常  1:見積 ZalbefenToti.MitsumoriStartNum から）
    ' =============================================================================
    Private Function UNO_MAX_GET(ByVal SW As Integer, ByVal Kbn As Integer) As String
        Dim MaxNo As Integer
        Using pADOC As New SQLite.SQLiteConnection(GetConnectionString)
            pADOC.Open()
            Using pADOM As SQLite.SQLiteCommand = pADOC.CreateCommand
                ' CAST makes the comparison numeric, so stored values such as "00012" compare as
                ' 12. SW 0 looks only below ZalbefenToti.MitsumoriStartNum, and SW 1 only at or
                ' above it.
                pADOM.CommandText = $"SELECT IFNULL(MAX(CAST({FILITM(JB00, 1)} AS INTEGER)), 0) FROM {FILTBL(JB00)} WHERE {FILITM(JB00, 0)} = @KEY0" &
                                    $" AND CAST({FILITM(JB00, 1)} AS INTEGER) {If(SW = 0, "<", ">=")} @START"
                pADOM.Parameters.AddWithValue("@KEY0", WrkKey(0) & "")
                pADOM.Parameters.AddWithValue("@START", ZalbefenToti.MitsumoriStartNum)
                ' IFNULL gives 0 when the year has no matching numbers yet.
                MaxNo = pADOM.ExecuteScalar()
            End Using
        End Using
        ' With no estimate number yet, the result becomes the start number itself. For example, a
        ' start of 50000 gives "50000".
        If SW = 1 And MaxNo = 0 Then MaxNo = ZalbefenToti.MitsumoriStartNum - 1
        ' Zero-filled to five digits to match the key width, e.g. 12 gives "00013".
        Return Format(MaxNo + 1, "00000")
    End Function
    ' =============================================================================
    '　処理：事件の登記区分数（入力中の登記区分を除く）
    ' =============================================================================
    Private Function DATA_CNT() As Integer
        Using pADOC As New SQLite.SQLiteConnection(GetConnectionString)
            pADOC.Open()
            Using pADOM As SQLite.SQLiteCommand = pADOC.CreateCommand
                ' This counts the case's other JB01 rows. For example, with rows (0,05), (0,10)
                ' and (1,05), while entering 0/05, the result is 2.
                pADOM.CommandText = $"SELECT COUNT(*) FROM {FILTBL(JB01)} WHERE {FILITM(JB01, 0)} = @KEY0 AND {FILITM(JB01, 1)} = @KEY1" &
                                    $" AND NOT ({FILITM(JB01, 2)} = @KEY2 AND {FILITM(JB01, 3)} = @KEY3)"
                pADOM.Parameters.AddWithValue("@KEY0", WrkKey(0) & "")
                pADOM.Parameters.AddWithValue("@KEY1", WrkKey(1) & "")
                pADOM.Parameters.AddWithValue("@KEY2", WrkKey(2) & "")
                ' The type is taken from the text box, not WrkKey(3), so what is currently typed
                ' is excluded even if it has not been confirmed.
                pADOM.Parameters.AddWithValue("@KEY3", TxtKey(3).Text)
                Return pADOM.ExecuteScalar()
            End Using
        End Using
    End Function
    ' =============================================================================
    '　処理：差出人（担当）の索引  0:有り（事務所名・調査士名を表示）  1:無し
    ' =============================================================================
    Private Function TNT_GET(ByVal Code As String) As Integer
        ' Both labels are cleared first, so an unknown code leaves them blank.
        LblDsp(1).Text = ""
        LblDsp(2).Text = ""
        Using pADOC As New SQLite.SQLiteConnection(GetConnectionString)
            pADOC.Open()
            Using pADOM As SQLite.SQLiteCommand = pADOC.CreateCommand
                pADOM.CommandText = $"SELECT {FILITM(MTNT, 1)}, {FILITM(MTNT, 2)} FROM {FILTBL(MTNT)} WHERE {FILITM(MTNT, 0)} = @CODE"
                pADOM.Parameters.AddWithValue("@CODE", Code & "")
                Using pADOR As SQLite.SQLiteDataReader = pADOM.ExecuteReader
                    ' Returning from inside the Using blocks still closes the reader and the
                    ' connection.
                    If Not pADOR.Read Then Return 1
                    LblDsp(1).Text = Trim(pADOR(0).ToString)
                    LblDsp(2).Text = Trim(pADOR(1).ToString)
                End Using
            End Using
        End Using
        Return 0
    End Function
    ' =============================================================================
    '　処理：紹介者の索引  0:有り（名称を表示）  1:無し
    ' =============================================================================
    Private Function ITD_GET(ByVal Code As String) As Integer
        ' As in TNT_GET, the label is cleared first, so an unknown code shows nothing.
        LblDsp(3).Text = ""
        Using pADOC As New SQLite.SQLiteConnection(GetConnectionString)
            pADOC.Open()
            Using pADOM As SQLite.SQLiteCommand = pADOC.CreateCommand
                pADOM.CommandText = $"SELECT {FILITM(MITD, 1)} FROM {FILTBL(MITD)} WHERE {FILITM(MITD, 0)} = @CODE"
                pADOM.Parameters.AddWithValue("@CODE", Code & "")
                Using pADOR As SQLite.SQLiteDataReader = pADOM.ExecuteReader
                    If Not pADOR.Read Then Return 1
                    LblDsp(3).Text = Trim(pADOR(0).ToString)
                End Using
            End Using
        End Using
        Return 0
    End Function
    ' =============================================================================
    '　処理：年度更新済（参照のみ）の切り替え
    ' =============================================================================
    Private Sub ChangeNenjiData(ByVal Nenji As Boolean)
        ' NENJI_KEY is read by FNC_SET to turn off F1 and F2, and it is sent as SendCode2 to the
        ' next program.
        NENJI_KEY = If(Nenji, 1, 0)
        NendoLbl.Visible = Nenji
        NendoBak.Visible = Nenji
    End Sub
End Class
