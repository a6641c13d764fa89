' Loads one numeric value per predefined row for the category chosen in the first key field from
' an SQLite table, lets the user edit the values, checks them and writes them back. FcsNam and
' FcsInd track the focused field group and index, and CSR_CTL carries the move direction (1 back,
' 2 forward, otherwise stay) that SET_CSR uses. WrkKey and WrkDat hold the stored values, and
' TxtSetSub moves them to and from the text boxes. Choosing a category runs DAT_GET. Function key
' 0 runs CHK_PUT, which checks every field again before DAT_PUT saves. TxtPre, TxtNxt and TxtKak
' turn tab moves into SET_CSR jumps.
Imports PELROTEC
Partial Public Class TOTMTANF
    Inherits System.Windows.Forms.Form

    '型定義

    '直前フォーカス情報

    Private Sub SET_CSR()
        ' Takes the control that has focus out of the tab order before focus is moved explicitly
        ' below.
        Me.ActiveControl.TabStop = False

        Dim OK_SW As Boolean

        Select Case FcsNam
        Case "Key"
            Select Case CSR_CTL
            Case 1
                If FcsInd = 0 Then
                    BSCSHR.Focus_Set(TxtKey(0))
                Else
                    BSCSHR.Focus_Set(TxtKey(FcsInd - 1))
                End If
            Case 2
                If FcsInd = 0 Then
                    ' Moving forward from key 0 reloads the rows for the chosen category before
                    ' the cursor enters the first data row.
                    DAT_GET()
                    BSCSHR.Focus_Set(TxtDat(0))
                Else
                    BSCSHR.Focus_Set(TxtKey(FcsInd + 1))
                End If
            Case Else
                BSCSHR.Focus_Set(TxtKey(FcsInd))
            End Select
        Case "Dat"
            Select Case CSR_CTL
            Case 1
                Select Case FcsInd
                Case 0
                    ' Moving back from the first data row enables the key field and its combo box
                    ' again before focusing the key.
                    TxtKey(0).Enabled = True
                    CmbDat(0).Enabled = True
                    BSCSHR.Focus_Set(TxtKey(0))
                Case Else
                    OK_SW = False
                    ' Rows with a blank TnkKbn are disabled by DAT_GET, so the search skips them.
                    ' From row 5, with rows 3 and 4 blank, focus lands on row 2. With no filled
                    ' row above, focus goes back to the key field.
                    For I As Integer = FcsInd - 1 To 0 Step -1
                        If Trim(TnkKbn(I)) <> "" Then
                            '空欄以外は、CURSOR移動
                            BSCSHR.Focus_Set(TxtDat(I))
                            OK_SW = True
                            Exit For
                        End If
                    Next
                    If OK_SW = False Then
                        BSCSHR.Focus_Set(TxtKey(0))
                    End If
                End Select
            Case 2
                Select Case FcsInd
                Case MAXDAT
                    BSCSHR.Focus_Set(TxtKak)
                Case Else
                    OK_SW = False
                    ' The forward search works like the backward one. If no filled row is left,
                    ' focus lands on TxtKak.
                    For I As Integer = FcsInd + 1 To MAXDAT
                        If Trim(TnkKbn(I)) <> "" Then
                            '空欄以外は、CURSOR移動
                            BSCSHR.Focus_Set(TxtDat(I))
                            OK_SW = True
                            Exit For
                        End If
                    Next
                    If OK_SW = False Then
                        BSCSHR.Focus_Set(TxtKak)
                    End If
                End Select
            Case Else
                BSCSHR.Focus_Set(TxtDat(FcsInd))
            End Select
        Case "Kak", "Cmd"
            Select Case CSR_CTL
            Case 1
                BSCSHR.Focus_Set(TxtDat(MAXDAT))
            Case 2
                ' When AccKbn is nonzero, FNC_SET disables key 0, so a forward move goes to key 8
                ' instead.
                If ZALBEFENStart.ExeArgument.AccKbn = 0 Then
                    BSCSHR.Focus_Set(CmdFky(0))
                Else
                    BSCSHR.Focus_Set(CmdFky(8))
                End If
            Case Else
                BSCSHR.Focus_Set(CmdFky(0))
            End Select
        End Select
        ' The direction is used up here, so a later call made without setting a new one keeps the
        ' cursor in place.
        CSR_CTL = 0
    End Sub

    Private Function DatSetFnc() As Integer
        Dim RTN_STS As Integer = 0

        Dim ErrMSG As String = ""
        ' The focus name and index are saved here and restored at the end, so the caller's
        ' position stays the same after the check.
        Dim WrkInd As Integer = FcsInd
        Dim WrkNam As String = FcsNam
        Dim Checker As Integer = 0

        LblMsg(1).Text = ""
        Select Case FcsNam
        Case "Key"
            Checker = ZALBEFENStart.TxtObj.ChkDatFnc(TxtKey(FcsInd), SetKey, FcsInd)
            If Checker = 0 Then
                Select Case FcsInd
                Case 0
                    ' A valid key 0 also sets the combo box. Parsing and formatting with "0" makes
                    ' the text uniform, so "01" selects the item with value "1".
                    CmbDat(0).SelectedValue = Format(Integer.Parse(TxtKey(0).Text), "0")
                End Select
            End If
        Case "Dat"
            Checker = ZALBEFENStart.TxtObj.ChkDatFnc(TxtDat(FcsInd), SetDat, FcsInd)
        End Select
        If CSR_CTL = 2 Then
            ' Only a forward move reports errors or stores values. A Checker value other than 0,
            ' 1, 2 and -1 leaves the result at 0 and stores nothing.
            Select Case Checker
            Case 0
                RTN_STS = 0
                ' Mode 2 of TxtSetSub converts the accepted text into WrkKey or WrkDat.
                TxtSetSub(FcsNam, FcsInd, 2)
            Case 1
                RTN_STS = 1
                LblMsg(1).Text = "入力内容に誤りがあります。データを確認して下さい。"
            Case 2
                RTN_STS = 1
                LblMsg(1).Text = "入力値が上限を越えています。データを確認して下さい。"
            Case -1
                RTN_STS = 1
                LblMsg(1).Text = ErrMSG
            End Select
        End If
        Select Case FcsNam
        Case "Key"
            BSCSHR.Sel_Set(TxtKey(FcsInd))
        Case "Dat"
            BSCSHR.Sel_Set(TxtDat(FcsInd))
        End Select

        FcsNam = WrkNam
        FcsInd = WrkInd

        Return RTN_STS
    End Function

    ''' <summary>
    ''' Uses the item type from Set08 of the field's definition. SW 0 and 1 format the buffer into
    ''' the text box, and SW 2 converts the text back into the buffer. SW 1 also refreshes the
    ''' labels.
    ''' </summary>
    Private Sub TxtSetSub(ByVal FNam As String, ByVal FInd As Integer, ByVal SW As Integer)
        Dim Value As Object = ""
        Dim ITNM As String = ""

        Select Case FNam
        Case "Key"
            ITNM = SetKey(FInd).Set08
        Case "Dat"
            ITNM = SetDat(FInd).Set08
        End Select

        Select Case SW
        Case 0, 1
            '/ DBNULL値を""に編集
            Select Case FNam
            Case "Key"
                Value = WrkKey(FInd)
            Case "Dat"
                Value = WrkDat(FInd)
            End Select
            Value = ZALBEFENStart.TxtObj.TxtDspSub(Value, ITNM, SW)
        Case 2
            '/ 比較用バッファ
            Select Case FNam
            Case "Key"
                Value = TxtKey(FInd).Text
            Case "Dat"
                Value = TxtDat(FInd).Text
            End Select
            Value = ZALBEFENStart.TxtObj.TxtBufSub(Value, ITNM)
        End Select
        Select Case SW
        Case 0, 1
            '/ Text値写
            Select Case FNam
            Case "Key"
                TxtKey(FInd).Text = Value
            Case "Dat"
                TxtDat(FInd).Text = Value
            End Select
        Case 2
            '/ Work値写
            Select Case FNam
            Case "Key"
                WrkKey(FInd) = Value
            ' Any name other than "Key" writes to WrkDat.
            Case Else
                WrkDat(FInd) = Value
            End Select
        End Select

        If SW = 1 Then
            LblSetSub(FNam, FInd)
        End If
    End Sub

    Private Sub LblSetSub(ByVal FNam As Object, ByVal FInd As Object)
        ' Only key 0 changes labels. The text "0" and the text "1" each select a label set for
        ' LblDsp 2 to 6. Any other text leaves those five labels unchanged.
        If FNam = "Key" AndAlso FInd = 0 Then
            LblDsp(0).Text = "資料調査"
            LblDsp(1).Text = "現地調査"
            Select Case TxtKey(0).Text
            Case "0" '資料調査
                LblDsp(2).Text = "画地調整"
                LblDsp(3).Text = "基礎測量"
                LblDsp(4).Text = "民有地"
                LblDsp(5).Text = "公有地"
                LblDsp(6).Text = "境界点"
            Case "1" '現地調査
                LblDsp(2).Text = ""
                LblDsp(3).Text = "境界調査"
                LblDsp(4).Text = ""
                LblDsp(5).Text = ""
                LblDsp(6).Text = ""
            End Select
        End If
    End Sub

    Private Sub CmbDat_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        OldNam = FcsNam
        OldInd = FcsInd

        FcsNam = "Cmb"
        ' The index is the numeric suffix of the control name, so "CmbDat0" gives 0.
        FcsInd = Val(Replace(sender.name, "CmbDat", ""))
        LblMsg(0).Text = ctlInpMsg(sender.name)
        FNC_SET()
    End Sub

    Private Sub CmbDat_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        FcsNam = "Cmb"
        FcsInd = Val(Replace(sender.name, "CmbDat", ""))

        ' Disables the TxtNxt and TxtPre sentinels when focus leaves the combo box. CmdFky_Leave
        ' enables them again.
        TxtNxt.Enabled = False
        TxtPre.Enabled = False
    End Sub

    Private Sub CmbDat_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim CmbInd As Integer = Val(Replace(sender.name, "CmbDat", ""))
        ' Only a change made while the combo box has focus reloads data. Setting SelectedValue
        ' from DatSetFnc while a key field has focus does not run DAT_GET.
        If FcsNam = "Cmb" Then
            If CmbInd = 0 Then
                WrkKey(0) = CmbDat(CmbInd).SelectedValue
                TxtKey(0).Text = WrkKey(0)
            End If
            DAT_GET()
            BSCSHR.Focus_Set(TxtDat(0))
        End If
    End Sub

    Private Sub CmdFky_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim FkyInd As Integer = Val(Replace(sender.name, "CmdFky", ""))
        '前後指示
        If FkyInd <> 0 Then
            CSR_CTL = 0
        Else
            CSR_CTL = 2
        End If
        If FkyInd = 0 Then
            LblMsg(0).Text = "デ－タを確認後､ファンクションキ－の選択を行って下さい｡"
            FNC_SET()
        End If
    End Sub

    Private Sub CmdFky_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        TxtPre.Enabled = True
        TxtNxt.Enabled = True
    End Sub

    Private Sub CmdFky_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim FkyInd As Integer
        ' A click can come from the button or from its matching LblFky label. Both give the same
        ' index through their name suffix.
        If TypeOf sender Is System.Windows.Forms.Button Then
            FkyInd = Val(Replace(sender.name, "CmdFky", ""))
        Else
            FkyInd = Val(Replace(sender.name, "LblFky", ""))
        End If
        OldNam = FcsNam
        OldInd = FcsInd

        ' Nothing happens for a key that has a blank caption or was disabled by FNC_SET.
        If CmdFky(FkyInd).Text <> "" AndAlso CmdFky(FkyInd).Enabled = True Then
            Select Case FkyInd
            Case 0
                ' CHK_PUT returns 0 only after every field passed and the rows were written.
                If CHK_PUT() = 0 Then       '検証
                    ZALBEFENStart.DlgTTL = "実行確認"
                    ZALBEFENStart.DlgMSG = "データの登録が完了しました。"
                    ZALBEFENStart.DlgDEF = MsgBoxStyle.Information

                    Select Case MsgBox(ZALBEFENStart.DlgMSG, ZALBEFENStart.DlgDEF, ZALBEFENStart.DlgTTL)
                    Case MsgBoxResult.Ok
                        ' Because CSR_CTL is 0, SET_CSR focuses exactly the first data row.
                        FcsNam = "Dat"
                        FcsInd = 0
                        CSR_CTL = 0
                        Call SET_CSR()
                    Case Else
                        FcsNam = OldNam
                        FcsInd = OldInd
                        CSR_CTL = 0
                        Call SET_CSR()
                    End Select
                End If
            Case 8
                ' Key 8 reloads the rows from the table, which replaces any unsaved edits.
                Call DAT_GET()
                BSCSHR.Focus_Set(TxtDat(0))
            Case 11
                RUNEXENM = ""
                ' Key 11 ends the form. Outside debug mode, it first sets a program name in
                ' RUNEXENM.
                If ZALBEFENStart.appSettings.DebugMode = False Then
                    RUNEXENM = "WELDETIA.EXE"
                End If
                Call End_Sub()
            End Select
        End If
    End Sub

    Private Sub FNC_SET()
        Dim GUIDE As String
        ' Character I+1 of GUIDE enables key I. Key fields allow only key 11. The data, combo box,
        ' confirmation and command positions allow keys 0, 8 and 11.
        Select Case FcsNam
        Case "Key"
            GUIDE = "000000000001"
        Case "Dat", "Cmb"
            GUIDE = "100000001001"
        Case "Kak", "Cmd"
            GUIDE = "100000001001"
        Case Else
            GUIDE = "000000000000"
        End Select
        If ZALBEFENStart.ExeArgument.AccKbn <> 0 Then
            ' A nonzero AccKbn clears the first two flags, which keeps keys 0 and 1 disabled.
            Mid(GUIDE, 1, 2) = "00"
        End If

        For I As Integer = 0 To MAXFKY
            ' A key is enabled only when its flag is "1" and it has a caption. Its label follows
            ' the button's state.
            If Mid(GUIDE, I + 1, 1) = "1" And Trim(CmdFky(I).Text) <> "" Then
                CmdFky(I).Enabled = True
                LblFky(I).Enabled = True
            Else
                CmdFky(I).Enabled = False
                LblFky(I).Enabled = False
            End If
        Next
    End Sub

    Private Sub TxtPre_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Acts as a sentinel. Entering it runs SET_CSR backwards from the command position, which
        ' focuses the last data row. It then takes itself out of the tab order.
        FcsNam = "Cmd"
        FcsInd = 0
        CSR_CTL = 1
        SET_CSR()

        TxtPre.TabStop = False
        TxtPre.Enabled = False
    End Sub

    Private Sub TxtNxt_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Moving forward from the command position focuses key 0, or key 8 when AccKbn is nonzero.
        FcsNam = "Cmd"
        FcsInd = 0
        CSR_CTL = 2
        SET_CSR()

        TxtNxt.TabStop = False
        TxtNxt.Enabled = False
    End Sub

    Private Sub TxtKak_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        FcsNam = "Kak"
        FcsInd = 0
        CSR_CTL = 2
        SET_CSR()

        TxtKak.TabStop = False
        TxtKak.Enabled = False
    End Sub

    Private Function CHK_PUT() As Integer
        ' Forward mode makes DatSetFnc both report errors and store each value while every key and
        ' then every data field is checked in order.
        CSR_CTL = 2

        For I As Integer = 0 To MAXKEY 'キー部
            FcsNam = "Key"
            FcsInd = I
            ' Mode 0 redisplays the stored value before DatSetFnc checks it. A field that passes
            ' is shown again with mode 1, so its labels are refreshed.
            TxtSetSub(FcsNam, FcsInd, 0)
            If DatSetFnc() <> 0 Then
                ' On the first failure, clearing the direction makes SET_CSR keep the cursor on
                ' the failing field, and nothing is written.
                CSR_CTL = 0
                SET_CSR()
                Return 1
            Else
                TxtSetSub(FcsNam, FcsInd, 1)
            End If
        Next
        For I As Integer = 0 To MAXDAT 'データ部
            FcsNam = "Dat"
            FcsInd = I
            TxtSetSub(FcsNam, FcsInd, 0)
            If DatSetFnc() <> 0 Then
                CSR_CTL = 0
                SET_CSR()
                Return 1
            Else
                TxtSetSub(FcsNam, FcsInd, 1)
            End If
        Next
        DAT_PUT()
        Return 0
    End Function

    Private Sub DAT_GET()
        Dim SqlCmd As String = ""
        Dim WrkTnk As Integer

        Call CLR_SUB(1)

        Using connection = New SQLite.SQLiteConnection(ZALBEFENStart.GetConnectionString())
            connection.Open()
            Using command As SQLite.SQLiteCommand = connection.CreateCommand()
                SqlCmd = ""
                SqlCmd = SqlCmd & "SELECT *"
                SqlCmd = SqlCmd & "  FROM " & BSCSHR.FILTBL(BSCSHR.MTNK)
                ' Category 0 reads every row whose first key is not "1", which includes the "2"
                ' rows that DAT_PUT writes for TnkKbn "9". Category 1 reads only its own rows. Any
                ' other integer adds no filter, and a non-integer WrkKey(0) makes Integer.Parse
                ' throw.
                Select Case Integer.Parse(WrkKey(0))
                Case 0
                    SqlCmd = SqlCmd & "  WHERE " & BSCSHR.FILITM(BSCSHR.MTNK, 0) & " <> '1'"
                Case 1
                    SqlCmd = SqlCmd & "  WHERE " & BSCSHR.FILITM(BSCSHR.MTNK, 0) & " = @KEY0"
                    command.Parameters.AddWithValue("@KEY0", CStr(WrkKey(0)))
                End Select

                ' If one slot is matched by both a "0" row and a "2" row, ordering by the first
                ' key reads the "2" row last, so its value is kept.
                SqlCmd = SqlCmd & "  ORDER BY " & BSCSHR.FILITM(BSCSHR.MTNK, 0) _
                                    & "," & BSCSHR.FILITM(BSCSHR.MTNK, 1) _
                                    & "," & BSCSHR.FILITM(BSCSHR.MTNK, 2)
                command.CommandText = SqlCmd
                Using reader As SQLite.SQLiteDataReader = command.ExecuteReader()
                    If reader.HasRows Then
                        While reader.Read()

                            For J As Integer = 0 To MAXDAT
                                ' Each row goes to the first slot whose TnkKbn and TnkCd match
                                ' columns 1 and 2. Rows with no matching slot are ignored.
                                If TnkKbn(J) = reader(BSCSHR.FILITM(BSCSHR.MTNK, 1)) And TnkCd(J) = reader(BSCSHR.FILITM(BSCSHR.MTNK, 2)) Then
                                    WrkTnk = 0
                                    ' If column 4 does not parse, WrkTnk stays 0.
                                    Integer.TryParse(reader(BSCSHR.FILITM(BSCSHR.MTNK, 4)), WrkTnk)
                                    WrkDat(J) = WrkTnk
                                    Exit For
                                End If
                            Next

                        End While
                    End If
                End Using
            End Using
        End Using

        '入力欄写し
        For J As Integer = 0 To MAXKEY
            TxtSetSub("Key", J, 1)
        Next
        '入力欄写し
        For J As Integer = 0 To MAXDAT

            ' Slots with a blank TnkKbn are set to zero, emptied and disabled. The searches in
            ' SET_CSR depend on this to skip them.
            If TnkKbn(J) <> "" Then
                LblDat(J).Text = TnkNam(J)
                TxtDat(J).Enabled = True
                TxtSetSub("Dat", J, 1)
            Else
                WrkDat(J) = 0
                TxtDat(J).Text = ""
                TxtDat(J).Enabled = False
                LblDat(J).Text = ""
            End If
        Next

    End Sub

    Private Sub DAT_PUT()
        ' Writes one row per filled slot through ADO_UPD. The shared BSCSHR arrays are filled with
        ' -1 flags for key columns and 1 for data columns.
        Cursor.Current = Cursors.WaitCursor

        '更新項目数を設定
        ReDim BSCSHR.ADOSTR(BSCSHR.DEFTBL(2, BSCSHR.MTNK))  '2:項目数
        ReDim BSCSHR.ADOFLG(BSCSHR.DEFTBL(2, BSCSHR.MTNK))  '2:項目数

        For J As Integer = 0 To MAXDAT
            If TnkKbn(J).ToString.Trim <> "" Then
                'ADOFLG,ADOSTR にデータ設定
                If TnkKbn(J) = "9" Then
                    BSCSHR.ADOFLG(0) = -1                   'キー項目
                    BSCSHR.ADOSTR(0) = "2"
                Else
                    BSCSHR.ADOFLG(0) = -1                   'キー項目
                    BSCSHR.ADOSTR(0) = WrkKey(0)
                End If
                BSCSHR.ADOFLG(1) = -1                   'キー項目
                BSCSHR.ADOSTR(1) = TnkKbn(J)
                BSCSHR.ADOFLG(2) = -1                   'キー項目
                BSCSHR.ADOSTR(2) = TnkCd(J)

                BSCSHR.ADOFLG(3) = 1                    'データ項目
                ' The row's label text, which DAT_GET sets from TnkNam, is saved as a data column.
                BSCSHR.ADOSTR(3) = LblDat(J).Text

                BSCSHR.ADOFLG(4) = 1                    'データ項目
                BSCSHR.ADOSTR(4) = WrkDat(J)

                'ADO更新処理実行
                Call ZALBEFENStart.ADO_UPD(BSCSHR.MTNK)

            End If
        Next

        Cursor.Current = Cursors.Default

    End Sub

End Class
