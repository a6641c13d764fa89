' Loads a fee record into the form and shows it, checks and saves edits, and drives the
' function-key buttons. DAT_GET fills the WorkDataA, WorkTableCol0-2 and WorkDataC arrays, first
' with unit-price defaults from TNK_GET and then with stored rows from the database. TxtSetSub
' moves each value between its array slot and its text box, formatting it on the way. CHK_PUT
' walks the fields in a fixed order, validates each one and calls DAT_PUT only when all of them
' pass. The handlers share _focusName, _focusIndex and _cursorControl, which SET_CSR reads to
' place the cursor, and FNC_SET turns them into the set of enabled keys.
Option Strict Off
Option Explicit On

Imports PELROTEC
Imports PELROTEC.BSCSHR


Partial Public Class BoundaryFeeForm
    Inherits System.Windows.Forms.Form
#Region "ÌßÛÊÞ°ÙéŒ¾ºÞ³"
#End Region
    ''' <summary>
    ''' Moves one field between its work array and its text box; FNam picks the field group and FInd
    ''' the slot. SW 0 or 1 formats the array value into the box, and SW 1 also triggers a
    ''' recalculation; SW 2 parses the box text back into the array. With an unknown FNam nothing is
    ''' written.
    ''' </summary>
    Private Sub TxtSetSub(ByVal FNam As String, ByVal FInd As Integer, ByVal SW As Integer)
        Dim WrkTxt As Object
        Dim FrmTxt As Object
        Dim OrgNam As String

        WrkTxt = ""
        OrgNam = ""
        ' The Set08 entry of the matching Set* descriptor is the format name passed to both
        ' TxtDspSub and TxtBufSub.
        Select Case FNam
            Case "DtA" : OrgNam = SetDtA(FInd).Set08
            Case "Tb0" : OrgNam = SetTb0(FInd).Set08
            Case "Tb1" : OrgNam = SetTb1(FInd).Set08
            Case "Tb2" : OrgNam = SetTb2(FInd).Set08
            Case "DtC" : OrgNam = SetDtC(FInd).Set08
        End Select

        Select Case SW
            Case 0, 1 'TEXT VALUE SET
                Select Case FNam
                    Case "DtA" : WrkTxt = WorkDataA(FInd)
                    ' Table boxes show a scrolled window of rows, so the array row is the box
                    ' index plus the scroll bar value; with VSBar1.Value = 3, box 0 maps to row 3.
                    Case "Tb0" : WrkTxt = WorkTableCol0(FInd + VSBar1.Value)
                    Case "Tb1" : WrkTxt = WorkTableCol1(FInd + VSBar1.Value)
                    Case "Tb2" : WrkTxt = WorkTableCol2(FInd + VSBar1.Value)
                    Case "DtC" : WrkTxt = WorkDataC(FInd)
                End Select
                FrmTxt = ZALBEFENStart.TxtObj.TxtDspSub(WrkTxt, OrgNam, SW)
            Case 2 'FLAG CHG
                Select Case FNam
                    Case "DtA" : WrkTxt = TxtDtA(FInd).Text
                    Case "Tb0" : WrkTxt = TxtTb0(FInd).Text
                    Case "Tb1" : WrkTxt = TxtTb1(FInd).Text
                    Case "Tb2" : WrkTxt = TxtTb2(FInd).Text
                    Case "DtC" : WrkTxt = TxtDtC(FInd).Text
                End Select
                FrmTxt = ZALBEFENStart.TxtObj.TxtBufSub(WrkTxt, OrgNam)
        End Select

        Select Case SW
            Case 0, 1 'TEXT VALUE SET
                Select Case FNam
                    Case "DtA" : TxtDtA(FInd).Text = FrmTxt
                    Case "Tb0" : TxtTb0(FInd).Text = FrmTxt
                    Case "Tb1" : TxtTb1(FInd).Text = FrmTxt
                    Case "Tb2" : TxtTb2(FInd).Text = FrmTxt
                    Case "DtC" : TxtDtC(FInd).Text = FrmTxt
                End Select
            Case 2 'FLAG CHG
                Select Case FNam
                    Case "DtA" : WorkDataA(FInd) = FrmTxt
                    Case "Tb0" : WorkTableCol0(FInd + VSBar1.Value) = FrmTxt
                    Case "Tb1" : WorkTableCol1(FInd + VSBar1.Value) = FrmTxt
                    Case "Tb2" : WorkTableCol2(FInd + VSBar1.Value) = FrmTxt
                    Case "DtC" : WorkDataC(FInd) = FrmTxt
                End Select
        End Select

        ' Only the display path with SW 1 recalculates, so SW 0 can refresh a box without changing
        ' any derived totals.
        If SW = 1 Then LblSetSub(FNam, FInd)

    End Sub
    ''' <summary>
    ''' Recalculates through Calc_Sub for any field name starting with "Dt" or "Tb" and does nothing
    ''' for "Dat" or any other name.
    ''' </summary>
    Private Sub LblSetSub(ByVal FNam As Object, ByVal FInd As Object)

        If FNam = "Dat" Then Exit Sub
        Select Case Strings.Left(FNam, 2)
            Case "Dt", "Tb"
                Calc_Sub()
                Exit Sub
        End Select
    End Sub
    Private Sub CmdFky_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdFky1.Enter, CmdFky10.Enter, CmdFky11.Enter, CmdFky2.Enter, CmdFky3.Enter, CmdFky4.Enter, CmdFky5.Enter, CmdFky6.Enter, CmdFky7.Enter, CmdFky8.Enter, CmdFky9.Enter, CmdFky0.Enter
        ' The key number comes from the control name, so "CmdFky10" gives 10; the buttons must
        ' keep this naming for the index to match CmdFky and LblFky.
        Dim Index As Integer = CInt(Val(Replace(sender.name, "CmdFky", "")))

        _focusName = "Cmd"
        _focusIndex = Index
        ' A cursor mode of 2 on key 0 and 0 on every other key tells SET_CSR which way to move
        ' from the button row.
        If Index = 0 Then _cursorControl = 2 Else _cursorControl = 0

        If Index = 0 Then
            LblMsg(0).Text = "デ－タを確認後､ファンクションキ－の選択を行って下さい｡"
            ' Arriving on key 0 refreshes which keys are enabled for the current focus.
            FNC_SET()
        End If
    End Sub

    ''' <summary>
    ''' Re-enables the two guard boxes, which disable themselves on entry, so that tabbing out of
    ''' the key row can reach them again.
    ''' </summary>
    Private Sub CmdFky_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdFky1.Leave, CmdFky10.Leave, CmdFky11.Leave, CmdFky2.Leave, CmdFky3.Leave, CmdFky4.Leave, CmdFky5.Leave, CmdFky6.Leave, CmdFky7.Leave, CmdFky8.Leave, CmdFky9.Leave, CmdFky0.Leave

        TxtPre.Enabled = True
        NextInput.Enabled = True

    End Sub

    ''' <summary>
    ''' Buttons and their labels share this handler; a label click acts on the button with the same
    ''' number.
    ''' </summary>
    Private Sub CmdFky_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdFky1.Click, CmdFky10.Click, CmdFky11.Click, CmdFky2.Click, CmdFky3.Click, CmdFky4.Click, CmdFky5.Click, CmdFky6.Click, CmdFky7.Click, CmdFky8.Click, CmdFky9.Click, CmdFky0.Click, LblFky1.Click, LblFky10.Click, LblFky11.Click, LblFky2.Click, LblFky3.Click, LblFky4.Click, LblFky5.Click, LblFky6.Click, LblFky7.Click, LblFky8.Click, LblFky9.Click, LblFky0.Click

        Dim Index As Integer
        If TypeOf sender Is System.Windows.Forms.Button Then
            Index = CInt(Val(Replace(sender.name, "CmdFky", "")))
        Else
            Index = CInt(Val(Replace(sender.name, "LblFky", "")))
        End If

        ' The field that had focus before the key press is kept in OldNam and OldInd.
        OldNam = _focusName
        OldInd = _focusIndex

        'ÌŞÀ²ÌŞâÑŞÀ²Õİ¿½¸ÄŞ²Ì·°.ÐÀ²´ÌŞÀ²Õİ¿½Ì·°???
        If CmdFky(Index).Text = "" Then Exit Sub
        ' Checking the button also stops label clicks when the matching key is blank or disabled.
        If CmdFky(Index).Enabled = False Then Exit Sub

        _cursorControl = 0

        ' Keys 0, 2, 6 and 7 save first and do nothing more if CHK_PUT reports a bad field. Keys 8
        ' and 11 skip saving, so any unsaved edits are dropped.
        Select Case Index
            Case 0
                If CHK_PUT() <> 0 Then Exit Sub
                RUNEXENM = "TOTJB01.EXE" '¾½
                End_Sub()
            Case 2 'Ê²İ¶ŞÀ
                If CHK_PUT() <> 0 Then Exit Sub
                ' After a successful save the record is read back from the database and the cursor
                ' returns to the first DtA box.
                DAT_GET(JikenKey2, JikenKey3)
                _focusName = "DtA"
                _focusIndex = 0
                _cursorControl = 0
                SET_CSR()
            Case 6
                If CHK_PUT() <> 0 Then Exit Sub
                RUNEXENM = "TOTJB07.EXE" '¾½
                End_Sub()
            Case 7
                If CHK_PUT() <> 0 Then Exit Sub
                RUNEXENM = "TOTJB09.EXE" '¾½
                End_Sub()
            Case 8
                ' Rereads the stored record, discarding the edits on screen, and puts focus on the
                ' first DtA box.
                DAT_GET(JikenKey2, JikenKey3)
                PELROTEC.BSCSHR.Focus_Set(TxtDtA(0))
            Case 11 '²
                RUNEXENM = "" '²Á°ÀÝ¸Ş °ÀÞ½ÌßÂŞ°À
                ' In debug mode RUNEXENM stays empty, so End_Sub runs with no program named.
                If False = ZALBEFENStart.appSettings.DebugMode Then
                    RUNEXENM = "TOTJB01.EXE"
                End If
                End_Sub()
        End Select
    End Sub

    ''' <summary>
    ''' Builds a 12-character mask where character n+1 controls key n. A key is enabled only if its
    ''' character is "1" and its caption is not blank; any key past the mask's length gets an empty
    ''' Mid result and stays disabled.
    ''' </summary>
    Private Sub FNC_SET()
        Dim wrk As String
        Select Case _focusName
            ' With an input field in focus, "101000111001" enables keys 0, 2, 6, 7, 8 and 11; any
            ' other focus leaves only key 11.
            Case "Key", "DtA", "Tb0", "Tb1", "Tb2", "DtC", "Chk", "Kak", "Cmd" : wrk = "101000111001"
            Case Else : wrk = "000000000001"
        End Select

        ' When NENJI_KEY is 1 the mask is replaced outright, leaving keys 6, 7 and 11.
        If NENJI_KEY = 1 Then wrk = "000000110001"

        ' A nonzero AccKbn clears keys 0 to 2 after the other rules are applied, so it wins over
        ' both masks.
        If ZALBEFENStart.ExeArgument.AccKbn <> 0 Then Mid(wrk, 1, 3) = "000" 'Ȇ¶İÂŞ°ÀÙ¶ÄŞ­È°

        For wI As Integer = 0 To MaxFkyCount
            If Mid(wrk, wI + 1, 1) = "1" And Trim(CmdFky(wI).Text) <> "" Then
                CmdFky(wI).Enabled = True
                LblFky(wI).Enabled = True
            Else
                CmdFky(wI).Enabled = False
                LblFky(wI).Enabled = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Acts as a guard at the start of the tab order. Entering it sends the cursor back through
    ''' SET_CSR in mode 1, then disables it so it cannot take focus again until a key button is
    ''' left.
    ''' </summary>
    Private Sub TxtPre_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPre.Enter

        _focusName = "Cmd"
        _focusIndex = 0
        _cursorControl = 1
        SET_CSR()

        TxtPre.TabStop = False
        TxtPre.Enabled = False
    End Sub
    ''' <summary>
    ''' The guard at the other end works the same way but uses mode 2, moving forward.
    ''' </summary>
    Private Sub TxtNxt_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NextInput.Enter

        _focusName = "Cmd"
        _focusIndex = 0
        _cursorControl = 2
        SET_CSR()

        NextInput.TabStop = False
        NextInput.Enabled = False
    End Sub
    ''' <summary>
    ''' Entering the confirm box records "Kak" as the focus, moves on in mode 2 and then disables
    ''' the box.
    ''' </summary>
    Private Sub TxtKak_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ConfirmBox.Enter

        _focusName = "Kak"
        _focusIndex = 0
        _cursorControl = 2
        SET_CSR()

        ConfirmBox.TabStop = False
        ConfirmBox.Enabled = False
    End Sub

    ''' <summary>
    ''' Returns 0 after saving, or 1 with the cursor on the first field that fails. Each field is
    ''' first redisplayed from its array and then checked through DatSetFnc. Because _focusName and
    ''' _focusIndex are set before each check, a failure leaves them on the bad field for SET_CSR.
    ''' </summary>
    Private Function CHK_PUT() As Integer
        Dim wI As Integer
        Dim WrkSu As Integer

        _cursorControl = 2
        'ÙÀ³ÌÙ¬°ÄŞ
        For wI = 0 To 2
            _focusName = "DtA"
            _focusIndex = wI
            TxtSetSub(_focusName, _focusIndex, 0)
            If DatSetFnc() <> 0 Then
                _cursorControl = 0
                SET_CSR()
                Return 1
            End If
            ' A passing field is redisplayed with SW 1, which also runs Calc_Sub so later checks
            ' see updated totals.
            TxtSetSub(_focusName, _focusIndex, 1)
        Next wI

        ' Only table row 0 is checked in each of the three columns, and it is offset by the
        ' current scroll position.
        For wI = 0 To 0
            For WrkSu = 0 To 2
                _focusName = String.Format("Tb{0}", WrkSu.ToString)
                _focusIndex = wI
                TxtSetSub(_focusName, _focusIndex, 0)
                If DatSetFnc() <> 0 Then
                    _cursorControl = 0
                    SET_CSR()
                    Return 1
                End If
                TxtSetSub(_focusName, _focusIndex, 1)
            Next WrkSu
        Next wI

        For wI = 0 To 2
            _focusName = "DtC"
            _focusIndex = wI
            TxtSetSub(_focusName, _focusIndex, 0)
            If DatSetFnc() <> 0 Then
                _cursorControl = 0
                SET_CSR()
                Return 1
            End If
            TxtSetSub(_focusName, _focusIndex, 1)
        Next wI

        ' DAT_PUT is reached only after every field in DtA, table row 0 and DtC has passed.
        DAT_PUT(JikenKey2, JikenKey3)
        Return 0
    End Function
    ''' <summary>
    ''' Resets the form and fills the work arrays for the record identified by JikenKey0, JikenKey1
    ''' and the two keys passed in. Price defaults are written first, and stored rows overwrite
    ''' them. rcvKey2 must be numeric because CInt converts it for TNK_GET.
    ''' </summary>
    Private Sub DAT_GET(ByVal rcvKey2 As String, ByVal rcvKey3 As String)
        Dim SQLSTR As String
        Dim X As Integer
        Dim WrkDSPCD As Double

        SQLSTR = "" : X = 0 : WrkDSPCD = 0

        Call CLR_SUB(1)
        TNK_GET(CInt(rcvKey2)) 'Ï¯Ìßà ¶ÙÁª°ÄŞÃŞ°À

        ' These defaults show when no stored row exists. Slot 1 of each group takes KAGEN, and
        ' slot 2 takes the unit price for that group: WrkPrice0 for DtA, WrkPrice1 for the table,
        ' WrkPrice2 for DtC.
        WorkDataA(1) = KAGEN
        WorkDataA(2) = WrkPrice0
        For wrkI As Integer = 0 To MaxRowIndex
            WorkTableCol1(wrkI) = KAGEN
            WorkTableCol2(wrkI) = WrkPrice1
        Next
        WorkDataC(1) = KAGEN
        WorkDataC(2) = WrkPrice2

        Using SQLiteCon As New SQLite.SQLiteConnection(ZALBEFENStart.GetConnectionString)
            SQLiteCon.Open()
            Using SQLiteCmd As SQLite.SQLiteCommand = SQLiteCon.CreateCommand
                LblDpA(0).Text = RyoukinControl1.HousyuNM 'Ê³İ²¿ÔÊŞ°À
                LblDpA(1).Text = RyoukinControl1.ToukiNM  'Ï¯Ìßà¿ÔÊŞ°À
                '******DBÖ°¼Ş®İì¾¯Ä***************************************
                SQLSTR = ""
                SQLSTR &= vbNewLine & "SELECT "
                ' IFNULL turns missing columns into empty text, so Val reads them as 0.
                SQLSTR &= vbNewLine & "   IFNULL(" & FILITM(JB08, 0) & ",'') AS '" & FILITM(JB08, 0) & "'" 'ÃÒÝÄ¶Ş“ü
                SQLSTR &= vbNewLine & "  ,IFNULL(" & FILITM(JB08, 1) & ",'') AS '" & FILITM(JB08, 1) & "'" 'ÃÒÝÄ¶ŞŒ®Æ®š°ÄŞ
                SQLSTR &= vbNewLine & "  ,IFNULL(" & FILITM(JB08, 2) & ",'') AS '" & FILITM(JB08, 2) & "'" 'ï¶°¸•ÊŞÁ°À
                SQLSTR &= vbNewLine & "  ,IFNULL(" & FILITM(JB08, 3) & ",'') AS '" & FILITM(JB08, 3) & "'" 'ï¶°¸ŒŸº°ÄŞ
                SQLSTR &= vbNewLine & "  ,IFNULL(" & FILITM(JB08, 4) & ",'') AS '" & FILITM(JB08, 4) & "'" 'ÃŞ°¸ÀŞ“ü
                SQLSTR &= vbNewLine & "  ,IFNULL(" & FILITM(JB08, 5) & ",'') AS '" & FILITM(JB08, 5) & "'" 'Œè²ÒÁª°ÄŞ
                SQLSTR &= vbNewLine & "  ,IFNULL(" & FILITM(JB08, 6) & ",'') AS '" & FILITM(JB08, 6) & "'" '¸Ş×°‚P
                SQLSTR &= vbNewLine & "  ,IFNULL(" & FILITM(JB08, 7) & ",'') AS '" & FILITM(JB08, 7) & "'" '¸Ş×°‚Q
                SQLSTR &= vbNewLine & "  ,IFNULL(" & FILITM(JB08, 8) & ",'') AS '" & FILITM(JB08, 8) & "'" '¸Ş×°‚R
                SQLSTR &= vbNewLine & "  ,IFNULL(" & FILITM(JB08, 9) & ",'') AS '" & FILITM(JB08, 9) & "'" '·Ø°¸Ş°¸Ş
                SQLSTR &= vbNewLine & "  FROM " & FILTBL(JB08)
                SQLSTR &= vbNewLine & " WHERE " & FILITM(JB08, 0) & " = @Key0" 'ÃÒÝÄ¶Ş“ü
                SQLSTR &= vbNewLine & "   AND " & FILITM(JB08, 1) & " = @Key1" 'ÃÒÝÄ¶ŞŒ®Æ®š°ÄŞ
                SQLSTR &= vbNewLine & "   AND " & FILITM(JB08, 2) & " = @Key2" 'ï¶°¸•ÊŞÁ°À
                SQLSTR &= vbNewLine & "   AND " & FILITM(JB08, 3) & " = @Key3" 'ï¶°¸ŒŸº°ÄŞ
                SQLSTR &= vbNewLine & " ORDER BY " & FILITM(JB08, 4) & " , " & FILITM(JB08, 5)
                SQLiteCmd.CommandText = SQLSTR
                ' A Nothing key is bound as an empty string rather than as a null parameter.
                SQLiteCmd.Parameters.AddWithValue("@Key0", If(JikenKey0, ""))
                SQLiteCmd.Parameters.AddWithValue("@Key1", If(JikenKey1, ""))
                SQLiteCmd.Parameters.AddWithValue("@Key2", If(rcvKey2, ""))
                SQLiteCmd.Parameters.AddWithValue("@Key3", If(rcvKey3, ""))
                Using SQLiteAdp As SQLite.SQLiteDataReader = SQLiteCmd.ExecuteReader
                    X = 0
                    If SQLiteAdp.HasRows Then
                        While SQLiteAdp.Read
                            ' Column 4 chooses the target: 0 fills DtA and 2 fills DtC from
                            ' columns 6 to 8. Code 1 fills table row N across the three columns,
                            ' where N is the value in column 5. Rows with other codes are ignored.
                            WrkDSPCD = Val(SQLiteAdp(FILITM(JB08, 4)))
                            'DtA 0: 1:¾Ù°Û³, 2:¾•,»²½
                            'Tb0 0:ÃÓÂŞ ,2:ÃÓÂŞ—v, 5:ÃÓÂŞˆ—
                            'Tb1 0:¾ŞØ­° ,2:¾ŞØ­°—v, 5:¾ŞØ­°ˆ—
                            'Tb2 0:ÐÚÚ³_ ,2:ÐÚÚ³—v, 5:ÐÚÚ³ˆ—
                            'DtC 0: 1:¾Ù°Û³, 2:¾•,»²½
                            Select Case WrkDSPCD
                                Case 0 : WorkDataA(0) = Val(SQLiteAdp(FILITM(JB08, 6))) : WorkDataA(1) = Val(SQLiteAdp(FILITM(JB08, 7))) : WorkDataA(2) = Val(SQLiteAdp(FILITM(JB08, 8)))
                                Case 1 : WorkTableCol0(Val(SQLiteAdp(FILITM(JB08, 5)))) = Val(SQLiteAdp(FILITM(JB08, 6))) : WorkTableCol1(Val(SQLiteAdp(FILITM(JB08, 5)))) = Val(SQLiteAdp(FILITM(JB08, 7))) : WorkTableCol2(Val(SQLiteAdp(FILITM(JB08, 5)))) = Val(SQLiteAdp(FILITM(JB08, 8)))
                                Case 2 : WorkDataC(0) = Val(SQLiteAdp(FILITM(JB08, 6))) : WorkDataC(1) = Val(SQLiteAdp(FILITM(JB08, 7))) : WorkDataC(2) = Val(SQLiteAdp(FILITM(JB08, 8)))
                            End Select
                        End While
                        ' _processKind is 1 when a stored record was found and 0 when it was not;
                        ' an AccKbn of 2 then forces it to 2.
                        _processKind = 1
                    Else
                        _processKind = 0
                    End If
                End Using
            End Using
        End Using

        If ZALBEFENStart.ExeArgument.AccKbn = 2 Then _processKind = 2
        Call Calc_Sub() 'Ò² ¹×ÄŞİÄ Ì§¯ÄŞİ® ÔÀŞŒ»(²ÄŞ³ÈÀ)

        ' Every box is redisplayed and enabled. Table boxes 0 to 8 are filled through the scroll
        ' offset in TxtSetSub, and each SW 1 call also reruns Calc_Sub.
        For X = 0 To 2
            TxtSetSub("DtA", X, 1)
            TxtDtA(X).Enabled = True
        Next X
        For X = 0 To 8
            TxtSetSub("Tb0", X, 1)
            TxtTb0(X).Enabled = True
            TxtSetSub("Tb1", X, 1)
            TxtTb1(X).Enabled = True
            TxtSetSub("Tb2", X, 1)
            TxtTb2(X).Enabled = True
        Next X
        For X = 0 To 2
            TxtSetSub("DtC", X, 1)
            TxtDtC(X).Enabled = True
        Next X
    End Sub

    ''' <summary>
    ''' Reads the unit prices for the given key into WrkPrice0 to WrkPrice2. A category with no row
    ''' keeps whatever value it held before, and if a category appears twice the last row read wins.
    ''' </summary>
    Private Sub TNK_GET(ByVal rcvkey2 As Integer)

        Dim WrkSQL As String
        Dim WrkPrice As Long

        WrkSQL = ""

        Using SQLiteCon As New SQLite.SQLiteConnection(ZALBEFENStart.GetConnectionString)
            SQLiteCon.Open()
            Using SQLiteCmd As SQLite.SQLiteCommand = SQLiteCon.CreateCommand
                ' The query text comes from ZalbefenToti.CreateSQL_TnkGet with the fixed argument
                ' 5.
                WrkSQL = ZalbefenToti.CreateSQL_TnkGet(CStr(rcvkey2), 5)
                SQLiteCmd.CommandText = WrkSQL
                Using SQLiteAdp As SQLite.SQLiteDataReader = SQLiteCmd.ExecuteReader
                    With SQLiteAdp
                        If .HasRows Then
                            While .Read
                                WrkPrice = Val(SQLiteAdp(FILITM(MTNK, 4)))
                                ' Column 2 holds the price category: "01", "02" or "03" select the
                                ' three prices, and any other code is skipped.
                                Select Case SQLiteAdp(FILITM(MTNK, 2))
                                    Case "01" : WrkPrice0 = WrkPrice
                                    Case "02" : WrkPrice1 = WrkPrice
                                    Case "03" : WrkPrice2 = WrkPrice
                                End Select
                            End While
                        End If
                    End With
                End Using
            End Using
        End Using
    End Sub

End Class
