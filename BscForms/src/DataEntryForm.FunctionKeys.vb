' Manages the function-key bar and a scrolling grid of three blocks (Ta, Tb, Tc) of quantity,
' Kagen and Tanka cells on the data-entry form. TxtSetSub moves one cell between its backing array
' and its text box, offset by the block's scroll bar, and LblSetSub recalculates after a display.
' Function-key button and label clicks first run CHK_PUT, which validates rows 0 to 4 of each
' block through DatSetFnc and then writes with DAT_PUT. After that a click reloads the data, or
' hands over to another executable through End_Sub. FNC_SET enables keys for the current
' FocusName, and the Pre, Next and Kak text boxes turn focus entry into cursor moves through
' SET_CSR.
Option Strict Off
Option Explicit On

Imports PelroTec.ZALBEFENStart
Imports PelroTec.BSCSHR

Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies one grid cell in either direction. SW 0 or 1 formats the backing-array value into the
    ''' text box, and SW 2 parses the text box back into the array. FNam picks the block and column,
    ''' and FInd picks the visible row.
    ''' </summary>
    Private Sub TxtSetSub(ByVal FNam As String, ByVal FInd As Integer, ByVal SW As Integer)
        Dim WrkTxt As Object
        Dim WrkFmt As String
        '初期処理

        WrkTxt = ""
        ' If FNam matches no case, the format and value both stay empty, and no text box or array
        ' element is written.
        WrkFmt = ""

        'テキストからデータ変換　処理区分
        ' -1=WrkIntegerへ 0=フォーマットへ 1=Textへ
        Select Case FNam
            Case "Ta0"
                WrkFmt = SetTa0(FInd).Set08
            Case "Ta1"
                WrkFmt = SetTa1(FInd).Set08
            Case "Ta2"
                WrkFmt = SetTa2(FInd).Set08
            Case "Tb0"
                WrkFmt = SetTb0(FInd).Set08
            Case "Tb1"
                WrkFmt = SetTb1(FInd).Set08
            Case "Tb2"
                WrkFmt = SetTb2(FInd).Set08
            Case "Tc0"
                WrkFmt = SetTc0(FInd).Set08
            Case "Tc1"
                WrkFmt = SetTc1(FInd).Set08
            Case "Tc2"
                WrkFmt = SetTc2(FInd).Set08
        End Select

        ' The format from Set08 applies in both directions: TxtDspSub renders with it, and
        ' TxtBufSub parses with it.
        Select Case SW
            Case 0, 1
                Select Case FNam
                    Case "Ta0"
                        ' The array index is the visible row plus the block's scroll offset. For
                        ' example, with FInd 2 and VSBar1.Value 10, TaQuantity(12) is shown in
                        ' TxtTa0(2).
                        WrkTxt = TaQuantity(FInd + VSBar1.Value)
                    Case "Ta1"
                        WrkTxt = TaKagen(FInd + VSBar1.Value)
                    Case "Ta2"
                        WrkTxt = TaTanka(FInd + VSBar1.Value)
                    Case "Tb0"
                        WrkTxt = TbQuantity(FInd + VSBar2.Value)
                    Case "Tb1"
                        WrkTxt = TbKagen(FInd + VSBar2.Value)
                    Case "Tb2"
                        WrkTxt = TbTanka(FInd + VSBar2.Value)
                    Case "Tc0"
                        WrkTxt = TcQuantity(FInd + VSBar3.Value)
                    Case "Tc1"
                        WrkTxt = TcKagen(FInd + VSBar3.Value)
                    Case "Tc2"
                        WrkTxt = TcTanka(FInd + VSBar3.Value)
                End Select
                ' SW is passed through, so TxtDspSub can tell a plain reformat (0) from a display
                ' that triggers recalculation (1).
                WrkTxt = TxtObj.TxtDspSub(WrkTxt, WrkFmt, SW)
            Case 2
                Select Case FNam
                    Case "Ta0"
                        WrkTxt = TxtTa0(FInd).Text
                    Case "Ta1"
                        WrkTxt = TxtTa1(FInd).Text
                    Case "Ta2"
                        WrkTxt = TxtTa2(FInd).Text
                    Case "Tb0"
                        WrkTxt = TxtTb0(FInd).Text
                    Case "Tb1"
                        WrkTxt = TxtTb1(FInd).Text
                    Case "Tb2"
                        WrkTxt = TxtTb2(FInd).Text
                    Case "Tc0"
                        WrkTxt = TxtTc0(FInd).Text
                    Case "Tc1"
                        WrkTxt = TxtTc1(FInd).Text
                    Case "Tc2"
                        WrkTxt = TxtTc2(FInd).Text
                End Select
                ' The parsed value is stored at the same scroll-offset index it was displayed
                ' from.
                WrkTxt = TxtObj.TxtBufSub(WrkTxt, WrkFmt)
        End Select

        Select Case SW
            Case 0, 1
                Select Case FNam
                    Case "Ta0"
                        TxtTa0(FInd).Text = WrkTxt
                    Case "Ta1"
                        TxtTa1(FInd).Text = WrkTxt
                    Case "Ta2"
                        TxtTa2(FInd).Text = WrkTxt
                    Case "Tb0"
                        TxtTb0(FInd).Text = WrkTxt
                    Case "Tb1"
                        TxtTb1(FInd).Text = WrkTxt
                    Case "Tb2"
                        TxtTb2(FInd).Text = WrkTxt
                    Case "Tc0"
                        TxtTc0(FInd).Text = WrkTxt
                    Case "Tc1"
                        TxtTc1(FInd).Text = WrkTxt
                    Case "Tc2"
                        TxtTc2(FInd).Text = WrkTxt
                End Select
            Case 2
                Select Case FNam
                    Case "Ta0"
                        TaQuantity(FInd + VSBar1.Value) = WrkTxt
                    Case "Ta1"
                        TaKagen(FInd + VSBar1.Value) = WrkTxt
                    Case "Ta2"
                        TaTanka(FInd + VSBar1.Value) = WrkTxt
                    Case "Tb0"
                        TbQuantity(FInd + VSBar2.Value) = WrkTxt
                    Case "Tb1"
                        TbKagen(FInd + VSBar2.Value) = WrkTxt
                    Case "Tb2"
                        TbTanka(FInd + VSBar2.Value) = WrkTxt
                    Case "Tc0"
                        TcQuantity(FInd + VSBar3.Value) = WrkTxt
                    Case "Tc1"
                        TcKagen(FInd + VSBar3.Value) = WrkTxt
                    Case "Tc2"
                        TcTanka(FInd + VSBar3.Value) = WrkTxt
                End Select
        End Select

        ' Only SW 1 recalculates, so CHK_PUT's first pass (SW 0) shows a value without running
        ' Calc_Sub.
        If SW = 1 Then LblSetSub(FNam, FInd)
    End Sub

    ''' <summary>
    ''' Runs Calc_Sub for any name beginning Ta, Tb or Tc. "Key", "Dat" and any other name do
    ''' nothing.
    ''' </summary>
    Private Sub LblSetSub(ByVal FNam As Object, ByVal FInd As Object)
        Select Case FNam
            Case "Key", "Dat" 'キーまたはデータ部
            Case Else
                Select Case Mid(FNam, 1, 2)
                    Case "Ta", "Tb", "Tc"
                        Calc_Sub()
                End Select
        End Select
    End Sub

    Private Sub CmdFky_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdFky0.Enter, CmdFky1.Enter, CmdFky2.Enter, CmdFky3.Enter, CmdFky4.Enter, CmdFky5.Enter, CmdFky6.Enter, CmdFky7.Enter, CmdFky8.Enter, CmdFky9.Enter, CmdFky10.Enter, CmdFky11.Enter
        Dim i As Integer
        ' The key index comes from the control name. For example, "CmdFky10" becomes "10" and then
        ' 10.
        i = CInt(Val(Replace(sender.name, "CmdFky", "")))
        FocusName = "Cmd"
        FocusIndex = i
        ' Key 0 gets cursor mode 2, and every other key gets 0.
        If i <> 0 Then
            CursorControl = 0
        Else
            CursorControl = 2
        End If
        LblMsg(0).Text = "デ－タを確認後､ファンクションキ－の選択を行って下さい｡"
        ' FocusName is now "Cmd", so FNC_SET applies the same pattern as for the entry fields.
        FNC_SET()
    End Sub

    Private Sub CmdFky_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdFky0.Leave, CmdFky1.Leave, CmdFky2.Leave, CmdFky3.Leave, CmdFky4.Leave, CmdFky5.Leave, CmdFky6.Leave, CmdFky7.Leave, CmdFky8.Leave, CmdFky9.Leave, CmdFky10.Leave, CmdFky11.Leave
        ' These boxes disable themselves in their Enter handlers. Re-enabling them here lets
        ' tabbing reach them again once focus leaves the keys.
        TxtPre.Enabled = True
        NextTextBox.Enabled = True
    End Sub

    ''' <summary>
    ''' Buttons and their labels share this handler. The index is parsed from whichever name prefix
    ''' the sender has.
    ''' </summary>
    Private Sub CmdFky_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdFky0.Click, CmdFky1.Click, CmdFky2.Click, CmdFky3.Click, CmdFky4.Click, CmdFky5.Click, CmdFky6.Click, CmdFky7.Click, CmdFky8.Click, CmdFky9.Click, CmdFky10.Click, CmdFky11.Click, LblFky0.Click, LblFky1.Click, LblFky2.Click, LblFky3.Click, LblFky4.Click, LblFky5.Click, LblFky6.Click, LblFky7.Click, LblFky8.Click, LblFky9.Click, LblFky10.Click, LblFky11.Click
        Dim i As Integer        'ﾌｧﾝｸｼｮｷｰＩＮＤＥＸ

        If TypeOf sender Is System.Windows.Forms.Button Then
            'ﾌｧﾝｸｼｮｷｰＩＮＤＥＸを取得する
            i = CInt(Val(Replace(sender.name, "CmdFky", "")))
        Else
            'ﾌｧﾝｸｼｮｷｰＩＮＤＥＸを取得する
            i = CInt(Val(Replace(sender.name, "LblFky", "")))
        End If

        ' Saves the focus from before the click, because CHK_PUT and key 2 overwrite FocusName and
        ' FocusIndex.
        OldNam = FocusName
        OldInd = FocusIndex

        ' Keys without a caption, and keys that FNC_SET disabled, are ignored. Indices with no
        ' case below also do nothing.
        If CmdFky(i).Text <> "" Then
            If CmdFky(i).Enabled = True Then '[2003/05/20]
                CursorControl = 0
                '終了動作
                Select Case i
                    Case 0  '終了
                        ' A nonzero result means a cell failed validation. CHK_PUT has already
                        ' moved the cursor there and saved nothing, so the exit or move is
                        ' cancelled.
                        If CHK_PUT() <> 0 Then Exit Sub
                        RUNEXENM = "TOTJB01.EXE"
                        End_Sub()
                    Case 2  '次頁
                        If CHK_PUT() <> 0 Then Exit Sub
                        ' Saves, then reloads with the same keys and puts the cursor on the first
                        ' quantity cell.
                        DAT_GET(JikenKey2, JikenKey3)
                        FocusName = "Ta0"
                        FocusIndex = 0
                        CursorControl = 0
                        SET_CSR()
                    Case 6  '前ｹｰｽ
                        If CHK_PUT() <> 0 Then Exit Sub
                        RUNEXENM = "TOTJB05.EXE"
                        End_Sub()
                    Case 7  '次ｹｰｽ
                        If CHK_PUT() <> 0 Then Exit Sub
                        RUNEXENM = "TOTJB07.EXE"
                        End_Sub()
                    Case 8  'やり直し
                        ' Reloads without CHK_PUT, so unsaved edits are discarded.
                        DAT_GET(JikenKey2, JikenKey3)
                        Focus_Set(TxtTa0(0))
                    Case 11 '仕訳録入（次・前期）
                        ' Leaves without saving. In debug mode no follow-on executable name is
                        ' set.
                        If Not appSettings.DebugMode Then
                            RUNEXENM = "TOTJB01.EXE"
                        Else
                            RUNEXENM = ""
                        End If
                        End_Sub()
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds a 12-character mask where character i+1 enables key i. A key is enabled only when its
    ''' bit is "1" and its caption is not blank.
    ''' </summary>
    Private Sub FNC_SET()
        Dim i As Integer
        Dim bitpat As String '200808

        Select Case FocusName
            Case "Key"
                ' Every named focus gets this pattern, which enables keys 0, 2, 6, 7, 8 and 11,
                ' the same keys CmdFky_Click acts on.
                bitpat = "101000111001"
            Case "Ta0", "Ta1", "Ta2"
                bitpat = "101000111001"
            Case "Tb0", "Tb1", "Tb2"
                bitpat = "101000111001"
            Case "Tc0", "Tc1", "Tc2"
                bitpat = "101000111001"
            Case "Chk"
                bitpat = "101000111001"
            Case "Kak", "Cmd"
                bitpat = "101000111001"
            Case Else
                ' An unrecognised focus leaves only key 11.
                bitpat = "000000000001" 'ADD 2003/04/26
        End Select
        ' This overrides the focus pattern and leaves keys 6, 7 and 11.
        If NENJI_KEY = 1 Then bitpat = "000000110001"
        ' Clears keys 0 to 2. For example, with focus "Ta1" and NENJI_KEY 0 the mask becomes
        ' "000000111001", leaving keys 6, 7, 8 and 11.
        If ExeArgument.AccKbn <> 0 Then
            Mid(bitpat, 1, 3) = "000"
        End If

        For i = 0 To LastFunctionKeyIndex
            ' If LastFunctionKeyIndex is greater than 11, Mid returns an empty string for those
            ' positions and the keys are disabled.
            If Mid(bitpat, i + 1, 1) = "1" And Trim(CmdFky(i).Text) <> "" Then
                '有効なファンクションキーなら
                CmdFky(i).Enabled = True
                LblFky(i).Enabled = True
            Else
                '無効なファンクションキーなら
                CmdFky(i).Enabled = False
                LblFky(i).Enabled = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' The box only exists to catch focus. Entering it moves the cursor through SET_CSR in mode 1,
    ''' and disabling it stops it taking focus again until CmdFky_Leave re-enables it.
    ''' </summary>
    Private Sub TxtPre_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPre.Enter
        'カーソル設定
        FocusName = "Cmd"
        FocusIndex = 0
        CursorControl = 1
        SET_CSR()
        'TEXTBOX制御
        TxtPre.TabStop = False
        TxtPre.Enabled = False
    End Sub

    ''' <summary>
    ''' Works the same way as TxtPre_Enter, but uses cursor mode 2.
    ''' </summary>
    Private Sub TxtNxt_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NextTextBox.Enter
        'カーソル設定
        FocusName = "Cmd"
        FocusIndex = 0
        CursorControl = 2
        SET_CSR()
        'TEXTBOX制御
        NextTextBox.TabStop = False
        NextTextBox.Enabled = False
    End Sub

    ''' <summary>
    ''' Sets focus to "Kak" in cursor mode 2, then disables the box so it cannot take focus again.
    ''' </summary>
    Private Sub TxtKak_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles KakTextBox.Enter
        'カーソル設定
        FocusName = "Kak"
        FocusIndex = 0
        CursorControl = 2
        SET_CSR()
        'TEXTBOX制御
        KakTextBox.TabStop = False
        KakTextBox.Enabled = False
    End Sub

    ''' <summary>
    ''' Returns 0 after validating and saving, or 1 with the cursor left on the first failing cell.
    ''' It changes FocusName and FocusIndex as a side effect, which is why callers save them first.
    ''' </summary>
    Private Function CHK_PUT() As Integer
        Dim j As Integer
        CursorControl = 2
        For j = 0 To 4
            Dim i As Integer
            ' Visits visible rows 0 to 4 and columns 0 to TbElementCnt of each block. Each row
            ' maps to its scroll-offset array element, as in TxtSetSub.
            For i = 0 To Me.TbElementCnt
                FocusName = String.Format("Ta{0}", i.ToString)
                FocusIndex = j
                TxtSetSub(FocusName, FocusIndex, 0)
                ' DatSetFnc is called with FocusName and FocusIndex pointing at the cell just
                ' shown. Any nonzero result stops the loop before DAT_PUT runs.
                If DatSetFnc() <> 0 Then
                    CursorControl = 0
                    SET_CSR()
                    CHK_PUT = 1
                    Exit Function
                End If
                ' The second display uses SW 1, so a cell that passed validation also triggers
                ' Calc_Sub.
                TxtSetSub(FocusName, FocusIndex, 1)

                FocusName = String.Format("Tb{0}", i.ToString)
                FocusIndex = j
                TxtSetSub(FocusName, FocusIndex, 0)
                If DatSetFnc() <> 0 Then
                    CursorControl = 0
                    SET_CSR()
                    CHK_PUT = 1
                    Exit Function
                End If
                TxtSetSub(FocusName, FocusIndex, 1)

                FocusName = String.Format("Tc{0}", i.ToString)
                FocusIndex = j
                TxtSetSub(FocusName, FocusIndex, 0)
                If DatSetFnc() <> 0 Then
                    CursorControl = 0
                    SET_CSR()
                    CHK_PUT = 1
                    Exit Function
                End If
                TxtSetSub(FocusName, FocusIndex, 1)
            Next
        Next
        'キーデータ書き込み
        DAT_PUT(0, JikenKey2, JikenKey3)
        ' Reached only when every visited cell passed and DAT_PUT has run.
        Return 0
    End Function
End Class
