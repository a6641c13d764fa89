' Handles the form's function-key buttons and their labels, its check boxes, its date buttons and
' three helper text boxes, turning each click into a print or preview run, a case lookup, a
' calendar pick, a row clear or an exit. Every handler writes the shared FocusName and FocusIndex;
' FNC_SET reads them to enable keys, and SET_CSR moves the cursor according to CursorControlState.
' The print path must run in order: CHK_PUT validates each field and the split-ratio total, then
' DAT_GET reloads the case header. Next the Prt* fields and lists are filled, and only after that
' is the BSCSELF dialog shown. OldNam and OldInd hold the focus from before the click so it can be
' restored.
Imports PELROTEC.ZalbefenToti
Imports PELROTEC.BscXfer
Imports PELROTEC.BSCSHR
Imports PELROTEC.BSCPRT
Imports PELROTEC.ZALBEFENStart
Imports BSCINQ0

Partial Public Class TOTPSEIF
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Acts only while focus is on "CTbD". It copies the chosen combo value into TableIntValuesD
    ''' for the focused row, redraws the TbD text with TxtSetSub mode 1, and sets cursor state 2
    ''' before SET_CSR runs.
    ''' </summary>
    Private Sub CmbTbD_SelectedIndexChanged(sender As Object, e As EventArgs)

        If FocusName = "CTbD" Then
            TableIntValuesD(FocusIndex) = CmbTbD(FocusIndex).SelectedValue
            TxtSetSub("TbD", FocusIndex, 1)
            CursorControlState = 2
            Call SET_CSR()

        End If

    End Sub

    ''' <summary>
    ''' The key number comes from the control name. Key 0 gets cursor state 2 and every other key
    ''' gets 0. Entering key 1 also posts a prompt and runs FNC_SET again, so key enabling follows
    ''' the current focus.
    ''' </summary>
    Private Sub CmdFky_Enter(sender As Object, e As EventArgs) _
                        Handles CmdFky0.Enter, CmdFky1.Enter, CmdFky2.Enter, CmdFky3.Enter, CmdFky4.Enter, _
                                CmdFky5.Enter

        Dim FKyNo As Integer

        ' Example: "CmdFky3" becomes "3" and Val gives 3. A name with no digits left gives 0.
        FKyNo = Val(Replace(sender.name, "CmdFky", ""))
        If FKyNo <> 0 Then
            CursorControlState = 0
        Else
            CursorControlState = 2
        End If
        If FKyNo = 1 Then
            LblMsg(0).Text = "デ－タを確認後､ファンクションキ－の選択を行って下さい｡"
            Call FNC_SET()
        End If
    End Sub

    ''' <summary>
    ''' Re-enables the two helper boxes that their Enter handlers disable, so they can take focus
    ''' again the next time the user tabs past the keys.
    ''' </summary>
    Private Sub CmdFky_Leave(sender As Object, e As EventArgs) _
                        Handles CmdFky0.Leave, CmdFky1.Leave, CmdFky2.Leave, CmdFky3.Leave, CmdFky4.Leave, _
                                CmdFky5.Leave

        TxtPre.Enabled = True
        NextTextBox.Enabled = True

    End Sub

    ''' <summary>
    ''' Buttons and labels share this handler, so the key number is taken from whichever name prefix
    ''' the sender has. Nothing happens when the key's caption is empty or the key is disabled.
    ''' </summary>
    Private Sub CmdFky_Click(sender As Object, e As EventArgs) _
                        Handles CmdFky0.Click, CmdFky1.Click, CmdFky2.Click, CmdFky3.Click, CmdFky4.Click, _
                                CmdFky5.Click, _
                                LblFky0.Click, LblFky1.Click, LblFky2.Click, LblFky3.Click, LblFky4.Click, _
                                LblFky5.Click

        Dim FKyNo As Integer

        If TypeOf sender Is Button Then
            FKyNo = Val(Replace(sender.name, "CmdFky", ""))
        Else
            FKyNo = Val(Replace(sender.name, "LblFky", ""))
        End If

        ' The focus is saved first because CHK_PUT and the key-3 branch overwrite FocusName and
        ' FocusIndex while they walk the fields.
        OldNam = FocusName
        OldInd = FocusIndex
        If CmdFky(FKyNo).Text <> "" Then
            If CmdFky(FKyNo).Enabled = False Then Exit Sub
            With Me
                Select Case FKyNo
                    ' Print (key 0) and preview (key 1) share one path. The key number is stored
                    ' in PrtMode and later decides OutKbn and the status message.
                    Case 0, 1
                        Call Update_SharderColor(PrtKbn)
                        ' Returns 0 only when every data and table field passes DatSetFnc and, for
                        ' kinds 2 to 4, the split ratios total 100. On failure the cursor is
                        ' already left on the offending field.
                        If CHK_PUT() = 0 Then
                            PrtMode = FKyNo
                            PrtStp = 0
                            PrtBusu = DataValues(4)
                            ' The two key parts are joined with no separator, so "0001" and
                            ' "00025" give "000100025".
                            PrtCdList = New List(Of String) From {DataValues(0) + DataValues(1)}
                            PrtKbn1 = DataValues(2)
                            PrtDateList = New List(Of String) From {DataValues(3)}
                            ' Each check box becomes a 1/0 flag that is passed on to the print
                            ' step.
                            If ChkBox01.Checked Then
                                PrtKbn2 = 1
                            Else
                                PrtKbn2 = 0
                            End If
                            If ChkBox00.Checked Then
                                PrtKbn4 = 1
                            Else
                                PrtKbn4 = 0
                            End If
                            If ChkBox02.Checked Then
                                PrtKbn6 = 1
                            Else
                                PrtKbn6 = 0
                            End If
                            If ChkBox03.Checked Then
                                PrtKbn7 = 1
                            Else
                                PrtKbn7 = 0
                            End If


                            PrtSeiGinkou = New List(Of List(Of String))
                            Dim I As Long
                            Dim R As Integer
                            Dim BankList As New List(Of String)
                            ' Kind 1 skips bank selection, so PrtSeiGinkou stays empty. Other
                            ' kinds collect column 2 of every grid row whose column-0 check is
                            ' True.
                            If PrtKbn1 <> 1 Then
                                For R = 0 To GridView1.Rows.Count - 1
                                    If GridView1.Rows(R).Cells(0).Value = True Then
                                        BankList.Add(GridView1.Rows(R).Cells(2).Value)
                                    End If
                                Next
                                ' With no row checked, the user must confirm. Answering No
                                ' abandons the whole print. Answering Yes adds a single empty
                                ' string, so the list still holds one entry.
                                If BankList.Count = 0 Then
                                    I = MsgBox("銀行口座が指定されていません。よろしいですか？", MsgBoxStyle.YesNo, "確認")
                                    If I = vbNo Then
                                        Exit Sub
                                    End If
                                    BankList.Add("")
                                End If
                                PrtSeiGinkou.Add(BankList)
                            End If
                            ' Reloads BillingDate and FormFlag for the current case so the check
                            ' below uses the stored record, not stale values.
                            Call DAT_GET(DataValues(1))
                            ' Applies only to kind 2, when the case record exists (FormFlag 1),
                            ' has no billing date and a print date is entered. Accepting writes
                            ' the date through SYMD_PUT and mirrors it into BillingDate.
                            If PrtKbn1 = 2 And
                               BillingDate = "" And
                               FormFlag = 1 And
                               Trim(DataValues(3)) <> "" Then
                                If MsgBox("請求書発行日が未登録の事件簿です。" &
                                          "事件簿の請求書発行日に印刷日付を設定しますか？", MsgBoxStyle.YesNo, "確認") = vbYes Then
                                    Call SYMD_PUT()
                                    BillingDate = DataValues(3).ToString.Trim
                                End If
                            End If

                            PrtIrai = New List(Of List(Of IRAI00))
                            Dim FDAT As New List(Of IRAI00)
                            Dim RDAT As New IRAI00
                            ' Kinds 2 to 4 gather every row that IsPrintRow accepts, with names,
                            ' honorifics, codes and split ratio, into one list. Other kinds leave
                            ' PrtIrai empty.
                            Select Case PrtKbn1
                                Case 2 To 4
                                    For R = 0 To MAXTBL
                                        If IsPrintRow(R) Then
                                            RDAT.NAME1 = Trim(TableNameValuesB(R))
                                            RDAT.KEISYO1 = Trim(TableHonorificValuesC(R))
                                            RDAT.AlgKbn1 = TableIntValuesA(R)
                                            RDAT.NAME2 = Trim(TableNameValuesE(R))
                                            RDAT.KEISYO2 = Trim(TableHonorificValuesF(R))
                                            RDAT.AlgKbn2 = TableIntValuesD(R)
                                            RDAT.BunRitu = TableSplitRatioValues(R)
                                            FDAT.Add(RDAT)
                                        End If
                                    Next
                                    PrtIrai.Add(FDAT)
                            End Select

                            HsuDat_Put()
                            ' Kinds 1, 3 and 4 have their own titles. Kind 2 and any other value
                            ' fall to the Case Else title.
                            Select Case PrtKbn1
                                Case 1
                                    G_RPT_TTL = "報酬額計算書"
                                Case 3
                                    G_RPT_TTL = "領収証"
                                Case 4
                                    G_RPT_TTL = "見積書"
                                Case Else
                                    G_RPT_TTL = "請求書"
                            End Select
                            ' Kinds above 1 choose TOTPSEI2B when ChkBox(1) is checked and
                            ' TOTPSEI2A otherwise. Kind 1 or lower uses TOTPSEI1.
                            If PrtKbn1 > 1 Then
                                If ChkBox(1).Checked Then
                                    ExeArgument.PgName = "TOTPSEI2B"
                                Else
                                    ExeArgument.PgName = "TOTPSEI2A"
                                End If
                            Else
                                ExeArgument.PgName = "TOTPSEI1"
                            End If
                            Select Case FKyNo
                                Case 0
                                    OutKbn = 0
                                    LblMsg(0).Text = "印刷処理中です。しばらくお待ち下さい。"
                                    LblMsg(0).Refresh()
                                Case 1
                                    OutKbn = 1
                                    LblMsg(0).Text = "印刷プレビュー処理中です。しばらくお待ち下さい。"
                                    LblMsg(0).Refresh()
                            End Select

                            ' The dialog opens modally with this form as owner, so the code below
                            ' runs only after it closes. It is then disposed.
                            Dim FRM As New BSCSELF
                            Call FRM.ShowDialog(Me)
                            Call FRM.Dispose()

                            LblMsg(0).Text = "デ－タを確認後､ＰＦキ－の選択を行って下さい｡"
                            Call LblMsg(0).Refresh()

                        End If
                        ' The saved focus is restored even when CHK_PUT failed or the user
                        ' declined the bank prompt.
                        FocusName = OldNam
                        FocusIndex = OldInd
                    ' Key 3 branches on FocusIndex alone, without checking FocusName. Index 0 or 1
                    ' opens the case lookup, index 2 does nothing, and index 3 opens the calendar.
                    Case 3
                        Select Case FocusIndex
                            Case 0, 1
                                Dim I As Integer
                                ' A non-empty SelCD is split by position: characters 1 to 4 go to
                                ' DataValues(0) and characters 6 to 10 go to DataValues(1), with
                                ' character 5 skipped. Example: "0001-00025" gives "0001" and
                                ' "00025".
                                Dim FRM As New BSCINQ0F(JB01, 0, 0, "", "")
                                Call FRM.ShowDialog()
                                If FRM.SelCD <> "" Then
                                    DataValues(0) = Mid(FRM.SelCD, 1, 4)
                                    DataValues(1) = Mid(FRM.SelCD, 6, 5)
                                    Call DAT_GET(DataValues(1))
                                    Call HsuDat_Get(DataValues(1))
                                    For I = 0 To 1
                                        Call TxtSetSub("Dat", I, 1)
                                    Next
                                    CmbDat(0).Enabled = True
                                    Call Focus_Set(TxtDat(2))
                                Else
                                    FocusName = OldNam
                                    FocusIndex = OldInd
                                    CursorControlState = 0
                                    Call SET_CSR()

                                End If
                                Call FRM.Dispose()
                            Case 2
                            Case 3
                                ' The field's current value seeds the calendar. Only a non-empty
                                ' returned date is written back and redisplayed.
                                PrtYmd = DataValues(FocusIndex)
                                Dim FRM As New CalenderF
                                FRM.InitDate = PrtYmd
                                Call FRM.ShowDialog()
                                If FRM.RtnDate <> "" Then
                                    DataValues(FocusIndex) = FRM.RtnDate
                                    CursorControlState = 2
                                    Call TxtSetSub(FocusName, FocusIndex, 1)
                                    Call SET_CSR()
                                End If
                                Call FRM.Dispose()
                        End Select
                        ' Leaves before the shared restore, because this branch has already set
                        ' its own focus.
                        Exit Sub
                    ' Clears all seven columns of the row that had focus before the click. Row 0
                    ' is never cleared. Combos and code arrays get "0", names and honorifics get
                    ' "", and the split ratio gets "0" while its text box is blanked.
                    Case 4
                        Select Case OldNam
                            Case "TbA", "TbB", "TbC", "TbD", "TbE", "TbF", "TbG"
                                If OldInd <> 0 Then
                                    TableIntValuesA(OldInd) = "0"
                                    TxtTbA(OldInd).Text = "0"
                                    CmbTbA(OldInd).SelectedValue = "0"
                                    TableNameValuesB(OldInd) = ""
                                    TxtTbB(OldInd).Text = ""
                                    TableHonorificValuesC(OldInd) = ""
                                    TxtTbC(OldInd).Text = ""
                                    TableIntValuesD(OldInd) = "0"
                                    TxtTbD(OldInd).Text = "0"
                                    CmbTbD(OldInd).SelectedValue = "0"
                                    TableNameValuesE(OldInd) = ""
                                    TxtTbE(OldInd).Text = ""
                                    TableHonorificValuesF(OldInd) = ""
                                    TxtTbF(OldInd).Text = ""
                                    TableSplitRatioValues(OldInd) = "0"
                                    TxtTbG(OldInd).Text = ""
                                End If
                        End Select
                    Case 5
                        ' RUNEXENM stays empty in debug mode or when the program was launched by
                        ' anything other than WELDETIA or TOTJB01.
                        RUNEXENM = ""
                        If appSettings.DebugMode = False Then
                            If ExeArgument.ExeName.IndexOf("WELDETIA") >= 0 Then
                                RUNEXENM = "WELDETIA.EXE"
                            ElseIf ExeArgument.ExeName.IndexOf("TOTJB01") >= 0 Then
                                RUNEXENM = "TOTJB01.EXE"
                            End If
                        End If
                        ' End_Sub runs after RUNEXENM is set, so it sees the launcher name or the
                        ' empty value.
                        Call End_Sub()
                        Exit Sub
                End Select

            End With
        End If

    End Sub

    ''' <summary>
    ''' Builds a six-character mask from the current focus, where character I+1 equal to "1" enables
    ''' key I. Example: "110011" on a table row other than 0 enables keys 0, 1, 4 and 5, but only
    ''' those whose caption is not blank. Every other key and its label is disabled.
    ''' </summary>
    Private Sub FNC_SET()

        Dim I As Integer
        Dim KYstr As String

        Select Case FocusName
            Case "Dat"
                Select Case FocusIndex
                    Case 0, 1
                        KYstr = "000101"
                    Case 2
                        KYstr = "000001"
                    Case 3
                        KYstr = "110101"
                    Case Else
                        KYstr = "110001"
                End Select
            Case "TbA", "TbB", "TbC", "TbD", "TbE", "TbF", "TbG"
                If FocusIndex = 0 Then
                    KYstr = "110001"
                Else
                    KYstr = "110011"
                End If
            Case "Cmb"
                KYstr = "000001"
            Case "Chk"
                KYstr = "110001"
            Case "Kak"
                KYstr = "110001"
            Case "Cmd"
                KYstr = "110001"
            Case "Btn"
                KYstr = "000001"
            Case "CLB"
                KYstr = "000001"
            Case Else
                KYstr = "000000"
        End Select
        For I = 0 To MaxFunctionKeyIndex
            If Mid(KYstr, I + 1, 1) = "1" And Trim(CmdFky(I).Text) <> "" Then
                CmdFky(I).Enabled = True
                LblFky(I).Enabled = True
            Else
                CmdFky(I).Enabled = False
                LblFky(I).Enabled = False
            End If
        Next

    End Sub

    ''' <summary>
    ''' Entering this box sends the cursor to the command area with state 1. The box then disables
    ''' itself so tabbing cannot stop on it again until CmdFky_Leave re-enables it.
    ''' </summary>
    Private Sub TxtPre_Enter(sender As Object, e As EventArgs) Handles TxtPre.Enter

        FocusName = "Cmd"
        FocusIndex = 0
        CursorControlState = 1
        Call SET_CSR()
        TxtPre.TabStop = False
        TxtPre.Enabled = False
    End Sub

    ''' <summary>
    ''' Same as TxtPre_Enter but with cursor state 2.
    ''' </summary>
    Private Sub TxtNxt_Enter(sender As Object, e As EventArgs) Handles NextTextBox.Enter

        FocusName = "Cmd"
        FocusIndex = 0
        CursorControlState = 2
        Call SET_CSR()
        NextTextBox.TabStop = False
        NextTextBox.Enabled = False
    End Sub

    ''' <summary>
    ''' Marks focus as "Kak", which FNC_SET maps to keys 0, 1 and 5, then disables the box as the
    ''' other helper boxes do.
    ''' </summary>
    Private Sub TxtKak_Enter(sender As Object, e As EventArgs) Handles ConfirmTextBox.Enter

        FocusName = "Kak"
        FocusIndex = 0
        CursorControlState = 2
        Call SET_CSR()
        ConfirmTextBox.TabStop = False
        ConfirmTextBox.Enabled = False
    End Sub

    ''' <summary>
    ''' Returns 1 at the first failure and 0 otherwise. FocusName and FocusIndex are left on the
    ''' last field examined.
    ''' </summary>
    Private Function CHK_PUT() As Integer

        Dim I As Integer
        Dim J As Integer
        Dim Titem As Integer = 0

        CHK_PUT = 0
        CursorControlState = 2

        ' Each data field is loaded with TxtSetSub mode 0 and checked by DatSetFnc. A nonzero
        ' result stops at that field with cursor state 0. A passing field is redisplayed with mode
        ' 1.
        For I = 0 To MAXDAT
            FocusName = "Dat"
            FocusIndex = I
            Call TxtSetSub(FocusName, FocusIndex, 0)
            If DatSetFnc() <> 0 Then
                CursorControlState = 0
                Call SET_CSR()
                CHK_PUT = 1
                Exit Function
            Else
                Call TxtSetSub(FocusName, FocusIndex, 1)
            End If
        Next
        ' Table fields are checked row by row, and within a row the columns go in order from TbA
        ' to TbG, using the same stop-at-first-error rule.
        For I = 0 To MAXTBL
            For J = 0 To 6
                Select Case J
                    Case 0 : FocusName = "TbA"
                    Case 1 : FocusName = "TbB"
                    Case 2 : FocusName = "TbC"
                    Case 3 : FocusName = "TbD"
                    Case 4 : FocusName = "TbE"
                    Case 5 : FocusName = "TbF"
                    Case 6 : FocusName = "TbG"
                End Select
                FocusIndex = I
                Call TxtSetSub(FocusName, FocusIndex, 0)
                If DatSetFnc() <> 0 Then
                    CursorControlState = 0
                    Call SET_CSR()
                    CHK_PUT = 1
                    Exit Function
                Else
                    Call TxtSetSub(FocusName, FocusIndex, 1)
                End If
            Next
        Next
        ' For kinds 2 to 4 the ratios of the printed rows must total exactly 100. Example: 60 + 30
        ' gives 90, which shows the error and returns 1.
        Select Case Val(DataValues(2))
            Case 2, 3, 4
                Titem = 0
                For I = 0 To MAXTBL
                    If IsPrintRow(I) Then
                        Titem += TableSplitRatioValues(I)
                    End If
                Next
                If Titem <> 100 Then
                    DlgMSG = "分割率の合計が100になっていません。"
                    Call MsgBox(DlgMSG, vbCritical, "要確認")
                    CHK_PUT = 1
                    Exit Function
                End If
        End Select

    End Function

    ''' <summary>
    ''' Reads the first JB00 row matching DataValues(0) and Key, where a Nothing key is sent as "".
    ''' It fills the two labels and BillingDate and sets FormFlag to 1, or clears them and sets
    ''' FormFlag to 0 when no row matches. Any exception is caught and ignored, so FormFlag is
    ''' returned with whatever value it already held.
    ''' </summary>
    Private Function DAT_GET(Key As String) As Integer

        Dim SQLSelect As String

        SQLSelect = ""
        SQLSelect = ""
        SQLSelect &= "SELECT *"
        ' Table and column names come from FILTBL and FILITM, while the key values are bound as
        ' parameters.
        SQLSelect &= "  FROM " & FILTBL(JB00)
        SQLSelect &= " WHERE " & FILITM(JB00, 0) & " = @Key0"
        SQLSelect &= "   AND " & FILITM(JB00, 1) & " = @Key1"
        Try
            Using CN As New System.Data.SQLite.SQLiteConnection(GetConnectionString())
                CN.Open()
                Using CMD As System.Data.SQLite.SQLiteCommand = CN.CreateCommand
                    CMD.CommandText = SQLSelect
                    CMD.Parameters.AddWithValue("@Key0", Convert.ToString(DataValues(0)))
                    CMD.Parameters.AddWithValue("@Key1", If(Key, ""))
                    Using DR As System.Data.SQLite.SQLiteDataReader = CMD.ExecuteReader()
                        If DR.HasRows Then
                            Call DR.Read()
                            LblDat(0).Text = Trim(DR(FILITM(JB00, 2)))
                            LblDat(1).Text = Trim(DR(FILITM(JB00, 32)))
                            BillingDate = Trim(DR(FILITM(JB00, 13)))
                            FormFlag = 1
                        Else
                            LblDat(0).Text = ""
                            LblDat(1).Text = ""
                            BillingDate = ""
                            FormFlag = 0
                        End If
                    End Using
                End Using
            End Using

        Catch ex As Exception

        End Try
        Return FormFlag

    End Function

    ''' <summary>
    ''' Picks the report program and title from the kind code in the same way the print path does,
    ''' except that kind 3 gets the Case 2 title here. Any other kind leaves both unchanged. The
    ''' printer settings are saved only when ShowDlg(0) returns True.
    ''' </summary>
    Private Sub SETPRT_Click(sender As Object, e As EventArgs) Handles SETPRT.Click
        Select Case Val(DataValues(2))
            Case 1
                ExeArgument.PgName = "TOTPSEI1"
                G_RPT_TTL = "報酬額計算書"
            Case 2, 3, 4
                If ChkBox(1).Checked Then
                    ExeArgument.PgName = "TOTPSEI2B"
                Else
                    ExeArgument.PgName = "TOTPSEI2A"
                End If
                If DataValues(2) < 4 Then
                    G_RPT_TTL = "請求書"
                Else
                    G_RPT_TTL = "見積書"
                End If
        End Select
        LoadPrinterDef("")
        If ShowDlg(0) = True Then SavePrinterDef("")

    End Sub

    ''' <summary>
    ''' The digits in the button name become PrtKbn, and the display label is shaded to match. The
    ''' print path passes PrtKbn to Update_SharderColor.
    ''' </summary>
    Private Sub BtnDat_Click(sender As Object, e As EventArgs) _
        Handles BtnDat00.Click, BtnDat01.Click, BtnDat02.Click, BtnDat03.Click, BtnDat04.Click,
                BtnDat05.Click, BtnDat06.Click, BtnDat07.Click

        FocusName = "Btn"
        FocusIndex = Val(Replace(sender.name, "BtnDat", ""))
        PrtKbn = FocusIndex
        LblDsp(0).BackColor = Get_ShadedColor(PrtKbn)
    End Sub

    ''' <summary>
    ''' Opens the calendar seeded with the print date DataValues(3). When a date is picked, focus
    ''' moves to data field 3 and the date is redisplayed.
    ''' </summary>
    Private Sub BtnDtA_Click(sender As Object, e As EventArgs) Handles BtnDtA00.Click

        Dim FRM As CalenderF

        FocusName = "Btn"
        FocusIndex = Val(Replace(sender.name, "BtnDtA", ""))
        PrtYmd = DataValues(3)
        FRM = New CalenderF()
        FRM.InitDate = PrtYmd
        Call FRM.ShowDialog()
        If FRM.RtnDate <> "" Then
            FocusName = "Dat"
            FocusIndex = 3
            DataValues(FocusIndex) = FRM.RtnDate
            CursorControlState = 2
            Call TxtSetSub(FocusName, FocusIndex, 1)
            Call SET_CSR()
        End If

        Call FRM.Dispose()

    End Sub

    ''' <summary>
    ''' Entering a check box marks focus as "Chk", shows that box's input message and runs FNC_SET
    ''' so the keys follow.
    ''' </summary>
    Private Sub ChkBox_Enter(sender As Object, e As EventArgs) _
            Handles ChkBox00.Enter, ChkBox02.Enter, ChkBox01.Enter, ChkBox03.Enter
        FocusName = "Chk"
        FocusIndex = Val(Replace(sender.name, "ChkBox", ""))
        LblMsg(0).Text = ctlInpMsg(sender.name)
        Call FNC_SET()

    End Sub

    ''' <summary>
    ''' Clicking with the mouse repeats the Enter handler's work, so the message and key states also
    ''' update on a click.
    ''' </summary>
    Private Sub ChkBox_MouseClick(sender As Object, e As MouseEventArgs) _
        Handles ChkBox00.MouseClick, ChkBox02.MouseClick, ChkBox01.MouseClick, ChkBox03.MouseClick
        FocusName = "Chk"
        FocusIndex = Val(Replace(sender.name, "ChkBox", ""))
        LblMsg(0).Text = ctlInpMsg(sender.name)
        Call FNC_SET()

    End Sub

End Class
