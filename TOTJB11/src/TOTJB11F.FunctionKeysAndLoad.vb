' Runs the function-key bar of TOTJB11F and loads and saves its grid of Dat, DtA, DtB and DtC
' boxes. FNC_SET switches each key on or off from a mask chosen by the focused field, and
' CmdFky_Click runs the clicked key. Most keys first call CHK_PUT, which checks every field row by
' row and writes with DAT_PUT only when all pass. DAT_GET fills WrkDat, WrkDtA, WrkDtB and WrkDtC
' from the master list via TTK_GET and then from the JB10 and JB11 tables, redraws the boxes and
' recalculates. FcsNam, FcsInd and CSR_CTL are shared state that these methods set before SET_CSR
' moves the cursor.
Imports PELROTEC.BSCSHR
Imports System.Data.SQLite

Partial Public Class TOTJB11F
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs Calc_Sub when one of the four grid fields Dat, DtA, DtB or DtC is named; FInd is not
    ''' read and any other field name does nothing.
    ''' </summary>
    Private Sub LblSetSub(ByVal FNam, ByVal FInd)
        Select Case FNam
            Case "Dat", "DtA", "DtB", "DtC"
                Call Calc_Sub()
        End Select
    End Sub

    Private Sub CmdFky_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdFky0.Enter, CmdFky1.Enter, CmdFky2.Enter, CmdFky3.Enter, CmdFky4.Enter, CmdFky5.Enter, CmdFky6.Enter, CmdFky7.Enter, CmdFky8.Enter, CmdFky9.Enter, CmdFky10.Enter, CmdFky11.Enter
        ' The key index comes from the control name suffix, so CmdFky10 gives 10; renaming a
        ' button breaks this mapping.
        Dim kIdx As Integer = Val(Replace(sender.name, "CmdFky", ""))
        ' Key 0 gets CSR_CTL 2 and every other key gets 0; only key 0 also shows the prompt to
        ' check the data and pick a key, and rebuilds the enabled keys through FNC_SET.
        If kIdx <> 0 Then
            CSR_CTL = 0
        Else
            CSR_CTL = 2
        End If
        If kIdx = 0 Then
            LblMsg(0).Text = "デ－タを確認後､ファンクションキ－の選択を行って下さい｡"
            Call FNC_SET()
        End If
    End Sub

    Private Sub CmdFky_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdFky0.Leave, CmdFky1.Leave, CmdFky2.Leave, CmdFky3.Leave, CmdFky4.Leave, CmdFky5.Leave, CmdFky6.Leave, CmdFky7.Leave, CmdFky8.Leave, CmdFky9.Leave, CmdFky10.Leave, CmdFky11.Leave
        ' TxtPre and TxtNxt disable themselves when entered, so leaving any function key turns
        ' them back on; TxtKak is not re-enabled here.
        TxtPre.Enabled = True
        TxtNxt.Enabled = True
    End Sub

    Private Sub CmdFky_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdFky0.Click, CmdFky1.Click, CmdFky2.Click, CmdFky3.Click, CmdFky4.Click, CmdFky5.Click, CmdFky6.Click, CmdFky7.Click, CmdFky8.Click, CmdFky9.Click, CmdFky10.Click, CmdFky11.Click, LblFky0.Click, LblFky1.Click, LblFky2.Click, LblFky3.Click, LblFky4.Click, LblFky5.Click, LblFky6.Click, LblFky7.Click, LblFky8.Click, LblFky9.Click, LblFky10.Click, LblFky11.Click
        Dim Idx As Integer
        ' Buttons and their labels share this handler, and each prefix is stripped, so LblFky3 and
        ' CmdFky3 both give index 3; the button's Text and Enabled decide whether anything runs.
        If (TypeOf sender Is Button) Then
            Idx = Val(Replace(sender.name, "CmdFky", ""))
        Else
            Idx = Val(Replace(sender.name, "LblFky", ""))
        End If
        ' The focus before the click is kept so key 3 can put the cursor back when the lookup
        ' returns no selection.
        OldNam = FcsNam
        OldInd = FcsInd

        If CmdFky(Idx).Text <> "" Then
            If CmdFky(Idx).Enabled = True Then
                CSR_CTL = 0
                Select Case Idx
                    Case 0 '終了
                        ' CHK_PUT returns nonzero when a field fails, having already moved the
                        ' cursor there, so the key does nothing more.
                        If CHK_PUT() <> 0 Then Exit Sub
                        ' Key 0 saves, then sets TOTJB01.EXE in RUNEXENM before End_Sub; key 6
                        ' does the same with TOTJB10.EXE.
                        RUNEXENM = "TOTJB01.EXE"
                        Call End_Sub()
                        Exit Sub
                    Case 1 '取込
                    Case 2 '修正
                        ' Key 2 saves, reloads the same record with DAT_GET so the screen shows
                        ' what was stored, and puts the cursor on the first DtB box.
                        If CHK_PUT() <> 0 Then Exit Sub
                        Call DAT_GET(JikenKey2, JikenKey3)
                        FcsNam = "DtB"
                        FcsInd = 0
                        CSR_CTL = 0
                        Call SET_CSR()
                        Exit Sub
                    Case 3 '行挿入
                        ' Key 3 acts only while a Dat box has focus, matching FNC_SET, which
                        ' enables key 3 only for Dat.
                        Select Case FcsNam
                            Case "Dat"
                                ' The lookup dialog is opened on MTTK for JikenKey2; an empty
                                ' SelCD is handled as no selection.
                                Dim bAns As New BSCINQ1.BSCINQ1F(PELROTEC.BSCSHR.MTTK, 0, 0, JikenKey2, "1")
                                bAns.ShowDialog()
                                If bAns.SelCD <> "" Then
                                    WrkDat(FcsInd + VSBar1.Value) = bAns.SelNM
                                    Call TxtSetSub("Dat", FcsInd, 1)
                                    TTK_KEY = bAns.SelCD
                                    Call TTK_GET(1, FcsInd)
                                    Call SET_CSR()
                                Else
                                    FcsNam = OldNam
                                    FcsInd = OldInd
                                    CSR_CTL = 0
                                    Call SET_CSR()
                                End If
                                bAns.Dispose()
                        End Select
                    Case 4 '行削除
                    Case 5 '呼出
                    Case 6 '統計
                        If CHK_PUT() <> 0 Then Exit Sub
                        RUNEXENM = "TOTJB10.EXE"
                        Call End_Sub()
                        Exit Sub
                    Case 7 '戻る
                    Case 8 '再表示
                        ' Key 8 reloads without calling CHK_PUT, so edits not yet written by
                        ' DAT_PUT are replaced by the stored values.
                        Call DAT_GET(JikenKey2, JikenKey3)
                        PELROTEC.BSCSHR.Focus_Set(TxtDtB(0))
                    Case 9 '再計算
                        If CHK_PUT() <> 0 Then Exit Sub
                        ' Key 9 saves first, then opens SeiCalF modally for JikenKey0 and
                        ' JikenKey1; after it closes RyoukinControl1 and the grid are reloaded and
                        ' the cursor goes to the first DtB box.
                        Dim FobjSeiHen As New SeiCalF(JikenKey0, JikenKey1)
                        FobjSeiHen.ShowDialog()
                        FobjSeiHen.Dispose()
                        RyoukinControl1.Dat_Get(0)
                        Call DAT_GET(JikenKey2, JikenKey3)
                        FcsNam = "DtB"
                        FcsInd = 0
                        CSR_CTL = 0
                        Call SET_CSR()
                        Exit Sub
                    Case 10
                    Case 11
                        ' Key 11 ends without CHK_PUT; in debug mode RUNEXENM stays empty instead
                        ' of naming TOTJB01.EXE.
                        RUNEXENM = ""
                        If PELROTEC.ZALBEFENStart.appSettings.DebugMode = False Then
                            RUNEXENM = "TOTJB01.EXE"
                        End If
                        Call End_Sub()
                End Select
            End If
        End If
    End Sub
    Private Sub FNC_SET()
        Dim FNC_MAT As String
        ' Character n+1 of the 12-character mask switches key n. For Dat, 101100101101 turns on
        ' keys 0, 2, 3, 6, 8, 9 and 11; the DtA, DtB and DtC mask lacks key 3, Kak and Cmd also
        ' lack key 6, and any other field leaves only key 11.
        Select Case FcsNam
            Case "Dat"
                FNC_MAT = "101100101101"
            Case "DtA"
                FNC_MAT = "101000101101"
            Case "DtB"
                FNC_MAT = "101000101101"
            Case "DtC"
                FNC_MAT = "101000101101"
            Case "Kak", "Cmd"
                FNC_MAT = "101000001101"
            Case Else
                FNC_MAT = "000000000001"
        End Select

        ' When NENJI_KEY is 1 the mask is replaced whatever the focus, leaving only keys 6, 7 and
        ' 11.
        If NENJI_KEY = 1 Then
            FNC_MAT = "000000110001"
        End If

        'アクセス区分による制御パート
        If PELROTEC.ZALBEFENStart.ExeArgument.AccKbn <> 0 Then
            ' A nonzero access class clears keys 0 to 2 and key 9, so the Dat mask becomes
            ' 000100101001 and only keys 3, 6, 8 and 11 stay on.
            Mid(FNC_MAT, 1, 3) = "000"
            Mid(FNC_MAT, 10, 1) = "0"
        End If

        For FKY = 0 To MAXFKY
            ' A key is enabled only when its mask character is 1 and its button has a caption, and
            ' its label always follows the button.
            If Mid(FNC_MAT, FKY + 1, 1) = "1" And Trim(CmdFky(FKY).Text) <> "" Then
                CmdFky(FKY).Enabled = True
                LblFky(FKY).Enabled = True
            Else
                CmdFky(FKY).Enabled = False
                LblFky(FKY).Enabled = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' TxtPre, TxtNxt and TxtKak catch focus: entering one sets FcsNam and CSR_CTL, lets SET_CSR
    ''' move the cursor, then disables the box so it cannot take focus again until it is re-enabled.
    ''' </summary>
    Private Sub TxtPre_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPre.Enter
        FcsNam = "Cmd"
        FcsInd = 0
        CSR_CTL = 1
        Call SET_CSR()
        TxtPre.TabStop = False
        TxtPre.Enabled = False
    End Sub

    ''' <summary>
    ''' Same as TxtPre_Enter except that CSR_CTL is 2 rather than 1.
    ''' </summary>
    Private Sub TxtNxt_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNxt.Enter
        FcsNam = "Cmd"
        FcsInd = 0
        CSR_CTL = 2
        Call SET_CSR()
        TxtNxt.TabStop = False
        TxtNxt.Enabled = False
    End Sub

    ''' <summary>
    ''' Sets FcsNam to Kak, which FNC_SET maps to its own mask.
    ''' </summary>
    Private Sub TxtKak_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtKak.Enter
        FcsNam = "Kak"
        FcsInd = 0
        CSR_CTL = 2
        Call SET_CSR()
        TxtKak.TabStop = False
        TxtKak.Enabled = False
    End Sub
    ''' <summary>
    ''' Returns 1 at the first failing field with the cursor moved there, or 0 after all pass and
    ''' DAT_PUT has run. The order is row by row, Dat then DtA then DtB, so a bad DtA on row 1 is
    ''' found only after all of row 0 and row 1's Dat pass.
    ''' </summary>
    Private Function CHK_PUT() As Integer
        Dim LineNo As Integer

        ' CSR_CTL stays 2 during the checks and becomes 0 only when a failure sends the cursor
        ' back.
        CSR_CTL = 2
        For LineNo = 0 To MAXTBL
            ' DatSetFnc takes no arguments and only FcsNam and FcsInd change between calls; each
            ' field goes through TxtSetSub with 0 before its check and with 1 once it passes, and
            ' on success FcsNam and FcsInd are left at DtC, 0.
            FcsNam = "Dat"
            FcsInd = LineNo
            Call TxtSetSub(FcsNam, FcsInd, 0)
            If DatSetFnc() <> 0 Then
                CSR_CTL = 0
                Call SET_CSR()
                CHK_PUT = 1
                Exit Function
            Else
                Call TxtSetSub(FcsNam, FcsInd, 1)
            End If

            FcsNam = "DtA"
            FcsInd = LineNo
            Call TxtSetSub(FcsNam, FcsInd, 0)
            If DatSetFnc() <> 0 Then
                CSR_CTL = 0
                Call SET_CSR()
                CHK_PUT = 1
                Exit Function
            Else
                Call TxtSetSub(FcsNam, FcsInd, 1)
            End If

            FcsNam = "DtB"
            FcsInd = LineNo
            Call TxtSetSub(FcsNam, FcsInd, 0)
            If DatSetFnc() <> 0 Then
                CSR_CTL = 0
                Call SET_CSR()
                CHK_PUT = 1
                Exit Function
            Else
                Call TxtSetSub(FcsNam, FcsInd, 1)
            End If
        Next LineNo

        ' DtC has a single box, so only index 0 is checked; DAT_PUT is reached only when no field
        ' failed.
        For LineNo = 0 To 0
            FcsNam = "DtC"
            FcsInd = LineNo
            Call TxtSetSub(FcsNam, FcsInd, 0)
            If DatSetFnc() <> 0 Then
                CSR_CTL = 0
                Call SET_CSR()
                CHK_PUT = 1
                Exit Function
            Else
                Call TxtSetSub(FcsNam, FcsInd, 1)
            End If

        Next LineNo
        'DatSet

        Call DAT_PUT(JikenKey2, JikenKey3)
        CHK_PUT = 0

    End Function

    Private Sub DAT_GET(ByVal rcvKey2 As String, ByVal rcvKey3 As String)
        Dim strSQL As String = ""
        Dim iLoopIdx As Integer
        Call CLR_SUB(1)

        ' The master list loads first through TTK_GET with SW 0; JB10 rows then overwrite the
        ' arrays from index 0, so five master entries and three JB10 rows leave indices 3 and 4
        ' holding master values.
        Call TTK_GET(0, 0)

        ' These survive only past the JB10 row count: with one JB10 row, WrkDtB(0) is overwritten
        ' and WrkDtB(1) is kept.
        WrkDtB(0) = Get_WrkDtB(0, JikenKey2, JikenKey3)
        WrkDtB(1) = Get_WrkDtB(1, JikenKey2, JikenKey3)


        Using cn As New SQLiteConnection(PELROTEC.ZALBEFENStart.GetConnectionString)
            cn.Open()
            Using cm As SQLiteCommand = cn.CreateCommand
                LblDpA(0).Text = RyoukinControl1.HousyuNM
                LblDpA(1).Text = RyoukinControl1.ToukiNM

                strSQL = ""
                strSQL = strSQL & vbCrLf & "SELECT "
                ' IFNULL turns missing values into empty strings, and Val of an empty string is 0,
                ' so null amounts load as 0.
                strSQL = strSQL & vbCrLf & "   IFNULL(" & FILITM(JB10, 0) & ",'') AS '" & FILITM(JB10, 0) & "'"
                strSQL = strSQL & vbCrLf & "  ,IFNULL(" & FILITM(JB10, 1) & ",'') AS '" & FILITM(JB10, 1) & "'"
                strSQL = strSQL & vbCrLf & "  ,IFNULL(" & FILITM(JB10, 2) & ",'') AS '" & FILITM(JB10, 2) & "'"
                strSQL = strSQL & vbCrLf & "  ,IFNULL(" & FILITM(JB10, 3) & ",'') AS '" & FILITM(JB10, 3) & "'"
                strSQL = strSQL & vbCrLf & "  ,IFNULL(" & FILITM(JB10, 4) & ",'') AS '" & FILITM(JB10, 4) & "'"
                strSQL = strSQL & vbCrLf & "  ,IFNULL(" & FILITM(JB10, 5) & ",'') AS '" & FILITM(JB10, 5) & "'"
                strSQL = strSQL & vbCrLf & "  ,IFNULL(" & FILITM(JB10, 6) & ",'') AS '" & FILITM(JB10, 6) & "'"
                strSQL = strSQL & vbCrLf & "  ,IFNULL(" & FILITM(JB10, 7) & ",'') AS '" & FILITM(JB10, 7) & "'"
                strSQL = strSQL & vbCrLf & "  ,IFNULL(" & FILITM(JB10, 8) & ",'') AS '" & FILITM(JB10, 8) & "'"
                strSQL = strSQL & vbCrLf & "  FROM " & FILTBL(JB10)
                strSQL = strSQL & vbCrLf & " WHERE " & FILITM(JB10, 0) & " = @Key0"
                strSQL = strSQL & vbCrLf & "   AND " & FILITM(JB10, 1) & " = @Key1"
                strSQL = strSQL & vbCrLf & "   AND " & FILITM(JB10, 2) & " = @Key2"
                strSQL = strSQL & vbCrLf & "   AND " & FILITM(JB10, 3) & " = @Key3"
                ' Only rows whose item 4 is '1' are read, ordered by item 5, which sets each row's
                ' line position.
                strSQL = strSQL & vbCrLf & "   AND " & FILITM(JB10, 4) & " = '1'"
                strSQL = strSQL & vbCrLf & " ORDER BY " & FILITM(JB10, 5)
                cm.CommandText = strSQL
                ' Null keys are sent as empty strings; the parameters stay on the command and are
                ' reused by the JB11 query.
                cm.Parameters.AddWithValue("@Key0", If(JikenKey0, ""))
                cm.Parameters.AddWithValue("@Key1", If(JikenKey1, ""))
                cm.Parameters.AddWithValue("@Key2", If(rcvKey2, ""))
                cm.Parameters.AddWithValue("@Key3", If(rcvKey3, ""))
                Using dc As SQLiteDataReader = cm.ExecuteReader
                    iLoopIdx = 0
                    If dc.HasRows = True Then
                        While dc.Read()
                            WrkDat(iLoopIdx) = dc(FILITM(JB10, 6))
                            WrkDtA(iLoopIdx) = Val(dc(FILITM(JB10, 7)))
                            WrkDtB(iLoopIdx) = Val(dc(FILITM(JB10, 8)))
                            iLoopIdx = iLoopIdx + 1
                        End While
                        ' SyrKbn is 1 when JB10 has rows and 0 when it has none; JB11 rows also
                        ' set it to 1, and access class 2 overrides it with 2 afterwards.
                        SyrKbn = 1
                    Else
                        SyrKbn = 0
                    End If
                End Using

                strSQL = ""
                strSQL = strSQL & vbCrLf & "SELECT "
                strSQL = strSQL & vbCrLf & "   IFNULL(" & FILITM(JB11, 0) & ",'') AS '" & FILITM(JB11, 0) & "'"
                strSQL = strSQL & vbCrLf & "  ,IFNULL(" & FILITM(JB11, 1) & ",'') AS '" & FILITM(JB11, 1) & "'"
                strSQL = strSQL & vbCrLf & "  ,IFNULL(" & FILITM(JB11, 2) & ",'') AS '" & FILITM(JB11, 2) & "'"
                strSQL = strSQL & vbCrLf & "  ,IFNULL(" & FILITM(JB11, 3) & ",'') AS '" & FILITM(JB11, 3) & "'"
                strSQL = strSQL & vbCrLf & "  ,IFNULL(" & FILITM(JB11, 7) & ",'') AS '" & FILITM(JB11, 7) & "'"
                strSQL = strSQL & vbCrLf & "  FROM " & FILTBL(JB11)
                strSQL = strSQL & vbCrLf & "  WHERE " & FILITM(JB11, 0) & " = @Key0"
                strSQL = strSQL & vbCrLf & "    AND " & FILITM(JB11, 1) & " = @Key1"
                strSQL = strSQL & vbCrLf & "    AND " & FILITM(JB11, 2) & " = @Key2"
                strSQL = strSQL & vbCrLf & "    AND " & FILITM(JB11, 3) & " = @Key3"
                cm.CommandText = strSQL
                Using dc As SQLiteDataReader = cm.ExecuteReader
                    iLoopIdx = 0
                    If dc.HasRows = True Then
                        While dc.Read()
                            ' Only WrkDtC(0) is filled, so with several JB11 rows the last one
                            ' read wins.
                            WrkDtC(0) = Val(dc(FILITM(JB11, 7)))
                        End While
                        SyrKbn = 1
                    End If
                End Using
            End Using
        End Using
        If PELROTEC.ZALBEFENStart.ExeArgument.AccKbn = 2 Then SyrKbn = 2
        ' Every line's boxes are redrawn from the work arrays and enabled before Calc_Sub
        ' recalculates.
        For LineNo = 0 To MAXTBL
            Call TxtSetSub("Dat", LineNo, 1)
            TxtDat(LineNo).Enabled = True
            Call TxtSetSub("DtA", LineNo, 1)
            TxtDtA(LineNo).Enabled = True
            Call TxtSetSub("DtB", LineNo, 1)
            TxtDtB(LineNo).Enabled = True
        Next LineNo
        For LineNo = 0 To 0
            Call TxtSetSub("DtC", LineNo, 1)
            TxtDtC(LineNo).Enabled = True
        Next LineNo
        Call Calc_Sub()
    End Sub

    ''' <summary>
    ''' The query comes from CreateSQL_TtkGet with JikenKey2, SW and TTK_KEY. With SW 0 each row
    ''' returned fills WrkDat and WrkDtA from the scroll offset VSBar1.Value upward; with any other
    ''' SW each row sets only WrkDtA of line FcInd and redraws its DtA box, so the last row wins.
    ''' </summary>
    Private Sub TTK_GET(ByVal SW As Integer, ByVal FcInd As Integer)
        Dim strSQL As String = ""
        Dim LineCnt As Integer
        Dim IDX As Integer
        LineCnt = 0
        'ﾃﾞｰﾀ検索
        Using cn As New SQLiteConnection(PELROTEC.ZALBEFENStart.GetConnectionString)
            cn.Open()
            Using cm As SQLiteCommand = cn.CreateCommand
                strSQL = PELROTEC.ZalbefenToti.CreateSQL_TtkGet(JikenKey2, 1, SW, TTK_KEY)
                cm.CommandText = strSQL
                Using dc As SQLiteDataReader = cm.ExecuteReader
                    If dc.HasRows = True Then
                        While dc.Read()
                            If SW = 0 Then
                                WrkDat(LineCnt + VSBar1.Value) = dc(FILITM(MTTK, 3))
                                WrkDtA(LineCnt + VSBar1.Value) = Val(dc(FILITM(MTTK, 4)))
                                LineCnt = LineCnt + 1
                            Else
                                WrkDtA(FcInd + VSBar1.Value) = Val(dc(FILITM(MTTK, 4)))
                                IDX = 1
                                Call TxtSetSub("DtA", FcInd, IDX)
                            End If
                        End While
                    End If
                End Using
            End Using
        End Using
        ' After a full load the Dat and DtA boxes of every line are redrawn and each line's TxtDtB
        ' is enabled.
        If SW = 0 Then
            For LineNo = 0 To MAXTBL
                Call TxtSetSub("Dat", LineNo, 1)
                TxtDtB(LineNo).Enabled = True
                Call TxtSetSub("DtA", LineNo, 1)
                TxtDtB(LineNo).Enabled = True
            Next LineNo
        End If
    End Sub


End Class
