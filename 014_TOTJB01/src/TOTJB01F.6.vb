Partial Public Class TOTJB01F
    Inherits System.Windows.Forms.Form

    ' =============================================================================
    '　処理：初期処理（入力条件・入力案内・選択肢・ファンクションキー）
    ' =============================================================================
    Private Sub IntSetSub()
        Dim i As Integer
        ' Set01 kind (0 text, 1 number), Set02 bytes, Set04 upper bound, Set05 1 = required,
        ' Set07 8 = zero-filled to Set02 digits by the check, Set08 display format.
        Dim Def = Function(s01 As Integer, s02 As Integer, s04 As Decimal, s05 As Integer, s07 As Integer, s08 As String) _
            New PELROTEC.BSCSHR.SetDef With {.Set01 = s01, .Set02 = s02, .Set03 = 0, .Set04 = s04, .Set05 = s05, .Set06 = If(s08 = "9021 .", 0, 1), .Set07 = s07, .Set08 = s08}
        SetKey = {Def(1, 4, 9999, 1, 8, "004 0"), Def(1, 5, 99999, 0, 8, "005 0"), Def(1, 1, 9, 0, 6, "X01"), Def(1, 2, 99, 0, 8, "002 0"), Def(0, 30, 0, 0, 6, "X30")}
        ReDim SetDat(MAXDAT)
        For i = 0 To MAXDAT
            Select Case i
                Case 0, 20 : SetDat(i) = Def(1, 2, 99, 0, 8, "002 0")        '集計コード・差出人
                Case 1, 2, 17, 19 : SetDat(i) = Def(1, 1, 9, 0, 6, "X01")     '区分
                Case 3, 5 : SetDat(i) = Def(0, 44, 0, 0, 6, "X44")            '依頼者名
                Case 4, 6 : SetDat(i) = Def(0, 4, 0, 0, 6, "X04")             '敬称
                Case 7 : SetDat(i) = Def(0, 18, 0, 0, 6, "X18")               'フリガナ
                Case 9 : SetDat(i) = Def(0, 20, 0, 0, 6, "X20")               '電話番号
                Case 10 : SetDat(i) = Def(1, 8, 99999999, 0, 6, "911 , ")     '預り金
                Case 11 To 16 : SetDat(i) = Def(1, 8, 99999999, 0, 6, "408 0/ ") '日付
                Case 18 : SetDat(i) = Def(1, 4, 99.9D, 0, 6, "9021 .")        '消費税率
                Case 21 : SetDat(i) = Def(1, 5, 99999, 0, 8, "005 0")         '紹介者
                Case 22 : SetDat(i) = Def(0, 322, 0, 0, 6, "X99")             '備考（行数は別に見る）
                Case 29 To 33 : SetDat(i) = Def(1, 8, 99999999, 0, 6, "Z08")  '受託番号
                Case Else : SetDat(i) = Def(0, 60, 0, 0, 6, "X60")            '物件所在・摘要
            End Select
        Next
        SetDtA = {Def(1, 1, 9, 0, 6, "X01"), Def(1, 1, 9, 0, 6, "X01")}

        ctlInpMsg = New Hashtable
        Dim Nam() As String = {"年度", "受付番号（空白で次の番号）", "報酬区分(0:土地、1:建物)", "登記区分", "登記名",
            "集計コード", "地域区分(1:耕地、2:村落地(原野)、3:準市街地、4:市街地、5:過疎市街地、9:その他)", "法人区分(1:法人、2:個人)",
            "依頼者氏名（下段）", "敬称（下段）", "依頼者氏名（上段）", "敬称（上段）", "フリガナ", "物件所在", "電話番号", "預り金",
            "受託年月日", "申請年月日", "受領年月日", "引渡年月日", "請求書発行日", "代金受領日", "消費税区分(0:内税、1:外税)", "消費税率",
            "消費税端数処理(0:切り捨て、1:四捨五入、2:切り上げ)", "差出人コード", "紹介者コード", "備考",
            "摘要（調査業務）", "摘要（測量業務）", "摘要（申請手続業務）", "摘要（書類の作成等）", "摘要（附則１）", "摘要（附則２）",
            "受託番号１", "受託番号２（開始）", "受託番号２（終了）", "受託番号３（開始）", "受託番号３（終了）",
            "位置（下段）(0:左詰め、1:右詰め)", "位置（上段）(0:左詰め、1:右詰め)"}
        For i = 0 To Nam.Length - 1
            Select Case i
                Case Is <= MAXKEY : ctlInpMsg.Add("TxtKey" & Format(i, "00"), Nam(i) & "を入力して下さい。")
                Case Is <= MAXKEY + 1 + MAXDAT : ctlInpMsg.Add("TxtDat" & Format(i - MAXKEY - 1, "00"), Nam(i) & "を入力して下さい。")
                Case Else : ctlInpMsg.Add("TxtDtA" & Format(i - MAXKEY - MAXDAT - 2, "00"), Nam(i) & "を入力して下さい。")
            End Select
        Next
        Dim CmbSrc() As String = {"0:土地|1:建物", "1:耕地|2:村落地(原野)|3:準市街地|4:市街地|5:過疎市街地|9:その他", "1:法人|2:個人",
                                  "0:内税|1:外税", "0:切り捨て|1:四捨五入|2:切り上げ", "0:左詰め|1:右詰め", "0:左詰め|1:右詰め"}
        Dim CmbMsg() As Integer = {2, 6, 7, 22, 24, 39, 40}
        For i = 0 To CmbSrc.Length - 1
            ' Each combo box gets its own table, so that the boxes keep their own selection.
            Dim dt As New DataTable
            dt.Columns.Add("SKB000") : dt.Columns.Add("SKB001")
            For Each itm As String In CmbSrc(i).Split("|"c)
                dt.Rows.Add(itm.Split(":"c))
            Next
            Dim cmb As ComboBox = If(i <= 4, CmbDat(i), CmbDtA(i - 5))
            cmb.DataSource = dt
            cmb.ValueMember = "SKB000"
            cmb.DisplayMember = "SKB001"
            ctlInpMsg.Add(cmb.Name, Nam(CmbMsg(i)).Split("("c)(0) & "を選択して下さい。")
        Next

        'ファンクションキー（更新・削除は参照のみの権限では空白）
        Dim Cap() As String = {"更　新", "削　除", "", "", "印　刷", "", "", "次画面", "取　消", "", "", "終　了"}
        Dim Tip() As String = {"更新して次の事件を入力します", "この登記区分の事件簿を削除します", "", "", "更新して報酬額計算書・請求書を印刷します", "", "",
                               "更新して資料調査等画面に進みます", "入力を取り消して最初からやり直します", "", "", "更新せず終了します"}
        For i = 0 To MAXFKY
            If Cap(i) <> "" And Not (i < 2 And ExeArgument.AccKbn <> 0) Then
                CmdFky(i).Text = vbCrLf & Cap(i)
                ToolTip1.SetToolTip(CmdFky(i), Tip(i))
            End If
            CmdFky(i).TabStop = False
        Next
        ' Only TxtKak keeps a tab stop: the cursor moves through SET_CSR, not the tab order.
        For Each ctl As Control In GetAllControls(Me)
            If TypeOf ctl Is TextBox And ctl IsNot TxtKak Then ctl.TabStop = False
        Next

    End Sub
    ' =============================================================================
    '　処理：表示クリア（SW 0:全て  1:年度・受付番号以外）
    ' =============================================================================
    Private Sub CLR_SUB(ByVal SW As Integer)
        Dim i As Integer
        For i = If(SW = 0, 0, 2) To MAXKEY
            WrkKey(i) = ""
            TxtKey(i).Text = ""
            TxtKey(i).Enabled = (i < MAXKEY)
        Next
        If SW = 0 Then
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
        For i = 0 To MAXBTN
            BtnDat(i).Enabled = False
        Next
        For i = 0 To 3
            LblDsp(i).Text = ""
        Next
        LblSyr.Text = ""
        LblSyr.BackColor = SystemColors.ControlLight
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
        Using pADOC As New SQLite.SQLiteConnection(GetConnectionString)
            pADOC.Open()
            Using pADOM As SQLite.SQLiteCommand = pADOC.CreateCommand
                For i = 0 To 3
                    pADOM.Parameters.AddWithValue("@KEY" & i, WrkKey(i) & "")
                Next
                Dim Where As String = $" FROM {FILTBL(JB01)} WHERE {FILITM(JB01, 0)} = @KEY0 AND {FILITM(JB01, 1)} = @KEY1 AND {FILITM(JB01, 2)} = @KEY2"
                If SW = 2 Then
                    ' The first 登記区分 the case already has under this 報酬区分 is proposed.
                    pADOM.CommandText = $"SELECT MIN({FILITM(JB01, 3)})" & Where
                    Dim Code As String = pADOM.ExecuteScalar().ToString
                    If Code <> "" Then
                        WrkKey(3) = Code
                        Call TxtSetSub("Key", 3, 1)
                    End If
                    Exit Sub
                End If

                pADOM.CommandText = $"SELECT * FROM {FILTBL(JB00)} WHERE {FILITM(JB00, 0)} = @KEY0 AND {FILITM(JB00, 1)} = @KEY1"
                Using pADOR As SQLite.SQLiteDataReader = pADOM.ExecuteReader
                    SyrKbn = If(pADOR.Read, 1, 0)
                    ' JB00 column of each field 1 to 28, as DAT_PUT writes them.
                    Dim Col() As Integer = {0, 6, 7, 2, 29, 32, 33, 3, 4, 5, 8, 9, 10, 11, 12, 13, 14, 15, 16, 30, 31, 17, 18, 19, 20, 21, 22, 23, 34}
                    For i = 1 To 28
                        WrkDat(i) = If(SyrKbn = 1, pADOR(FILITM(JB00, Col(i))).ToString, "")
                    Next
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
                BeforeIraiInfo = New BeforeIraiInfoStructure With {.UpPosition = WrkDtA(1), .UpName = WrkDat(5), .UpHonorific = WrkDat(6),
                                                                   .UnderPosition = WrkDtA(0), .UnderName = WrkDat(3), .UnderHonorific = WrkDat(4)}
                LblSyr.Text = If(SyrKbn = 1, "修正", "新規")
                LblSyr.ForeColor = Color.White
                LblSyr.BackColor = Color.FromArgb(0, 0, 192)

                If SW = 0 Then
                    Call KOM_GET(0, WrkKey(2), WrkKey(3))
                    pADOM.CommandText = "SELECT *" & Where & $" AND {FILITM(JB01, 3)} = @KEY3"
                    Using pADOR As SQLite.SQLiteDataReader = pADOM.ExecuteReader
                        Dim Found As Boolean = pADOR.Read
                        If Found Then WrkDat(0) = pADOR(FILITM(JB01, 4)).ToString
                        For i = 29 To MAXDAT
                            WrkDat(i) = If(Found, pADOR(FILITM(JB01, i - 24)).ToString, "")
                        Next
                        ' A free registration name (type 90 and above) replaces the master's name.
                        If Found AndAlso WrkKey(3) >= "90" AndAlso pADOR(FILITM(JB01, 23)).ToString <> "" Then WrkKey(4) = pADOR(FILITM(JB01, 23)).ToString
                    End Using
                End If
            End Using
        End Using

        If SW = 0 Then
            For i = 0 To MAXKEY
                Call TxtSetSub("Key", i, 1)
                ' The focused key (TOTJB01F.3 SET_CSR locks it after moving the cursor) stays enabled.
                If i < MAXKEY Then TxtKey(i).Enabled = TxtKey(i).Focused
            Next
            TxtKey(MAXKEY).Enabled = (WrkKey(3) >= "90")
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
        For i As Integer = 0 To MAXFKY
            CmdFky(i).Enabled = (Mid(Cod, i + 1, 1) = "1" And Trim(CmdFky(i).Text) <> "")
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
        Dim Ind As Integer = Val(Replace(Replace(sender.name, "CmdFky", ""), "LblFky", ""))
        If CmdFky(Ind).Text = "" Or Not CmdFky(Ind).Enabled Then Exit Sub
        OldNam = FcsNam
        OldInd = FcsInd
        CSR_CTL = 0
        Select Case Ind
            Case 0 '更新
                If CHK_PUT() = 0 Then
                    Call Focus_Set(TxtKey(0))
                    Call CLR_SUB(0)
                End If
            Case 1 '削除
                DlgTTL = "実行確認"
                DlgMSG = "デ－タを削除してもよろしいですか？"
                DlgDEF = MsgBoxStyle.YesNo + MsgBoxStyle.Question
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
                    ExeArgument.SendCode1 = WrkKey(0) & WrkKey(1) & WrkKey(2) & WrkKey(3)
                    ExeArgument.SendCode2 = NENJI_KEY.ToString
                    RUNEXENM = If(Ind = 4, "TOTPSEI.EXE", "TOTJB02.EXE")
                    Call End_Sub()
                End If
            Case 8 '取消
                Call Focus_Set(TxtKey(0))
                Call CLR_SUB(0)
            Case 11 '終了: back to the caller, with no case to reopen
                ExeArgument.SendCode1 = ""
                ExeArgument.SendCode2 = ""
                Call End_Sub()
        End Select
    End Sub
    ' =============================================================================
    '　処理：Enter は項目移動（Form_KeyDown）で、文字にしない（備考の改行は Ctrl+Enter）
    ' =============================================================================
    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = vbCr And (ModifierKeys And Keys.Control) = 0 Then e.Handled = True
    End Sub
    ' =============================================================================
    '　処理：全項目のチェックと更新
    ' =============================================================================
    Private Function CHK_PUT() As Integer
        CSR_CTL = 2
        For Each Nam As String In {"Dat", "DtA"}
            For Ind As Integer = 0 To If(Nam = "Dat", MAXDAT, MAXDTA)
                FcsNam = Nam
                FcsInd = Ind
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
        Call DAT_PUT(0)
        Return 0
    End Function
    ' =============================================================================
    '　処理：カーソルの中継（前へ・後へ・確認）
    ' =============================================================================
    Private Sub TxtPre_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPre.Enter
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
        Dim Ind As Integer = Val(Replace(sender.name, "BtnDat", "")) + 11
        Using Cal As New CalenderF With {.InitDate = WrkDat(Ind) & ""}
            Cal.ShowDialog()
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
                pADOM.CommandText = $"SELECT IFNULL(MAX(CAST({FILITM(JB00, 1)} AS INTEGER)), 0) FROM {FILTBL(JB00)} WHERE {FILITM(JB00, 0)} = @KEY0" &
                                    $" AND CAST({FILITM(JB00, 1)} AS INTEGER) {If(SW = 0, "<", ">=")} @START"
                pADOM.Parameters.AddWithValue("@KEY0", WrkKey(0) & "")
                pADOM.Parameters.AddWithValue("@START", ZalbefenToti.MitsumoriStartNum)
                MaxNo = pADOM.ExecuteScalar()
            End Using
        End Using
        If SW = 1 And MaxNo = 0 Then MaxNo = ZalbefenToti.MitsumoriStartNum - 1
        Return Format(MaxNo + 1, "00000")
    End Function
    ' =============================================================================
    '　処理：事件の登記区分数（入力中の登記区分を除く）
    ' =============================================================================
    Private Function DATA_CNT() As Integer
        Using pADOC As New SQLite.SQLiteConnection(GetConnectionString)
            pADOC.Open()
            Using pADOM As SQLite.SQLiteCommand = pADOC.CreateCommand
                pADOM.CommandText = $"SELECT COUNT(*) FROM {FILTBL(JB01)} WHERE {FILITM(JB01, 0)} = @KEY0 AND {FILITM(JB01, 1)} = @KEY1" &
                                    $" AND NOT ({FILITM(JB01, 2)} = @KEY2 AND {FILITM(JB01, 3)} = @KEY3)"
                pADOM.Parameters.AddWithValue("@KEY0", WrkKey(0) & "")
                pADOM.Parameters.AddWithValue("@KEY1", WrkKey(1) & "")
                pADOM.Parameters.AddWithValue("@KEY2", WrkKey(2) & "")
                pADOM.Parameters.AddWithValue("@KEY3", TxtKey(3).Text)
                Return pADOM.ExecuteScalar()
            End Using
        End Using
    End Function
    ' =============================================================================
    '　処理：差出人（担当）の索引  0:有り（事務所名・調査士名を表示）  1:無し
    ' =============================================================================
    Private Function TNT_GET(ByVal Code As String) As Integer
        LblDsp(1).Text = ""
        LblDsp(2).Text = ""
        Using pADOC As New SQLite.SQLiteConnection(GetConnectionString)
            pADOC.Open()
            Using pADOM As SQLite.SQLiteCommand = pADOC.CreateCommand
                pADOM.CommandText = $"SELECT {FILITM(MTNT, 1)}, {FILITM(MTNT, 2)} FROM {FILTBL(MTNT)} WHERE {FILITM(MTNT, 0)} = @CODE"
                pADOM.Parameters.AddWithValue("@CODE", Code & "")
                Using pADOR As SQLite.SQLiteDataReader = pADOM.ExecuteReader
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
        NENJI_KEY = If(Nenji, 1, 0)
        NendoLbl.Visible = Nenji
        NendoBak.Visible = Nenji
    End Sub
End Class
