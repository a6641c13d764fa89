' Handles the form's function-key row and moves field values between the per-field value arrays
' and their text boxes. TxtSetSub moves one field, chosen by group name and index, through the
' format held in its SetXxx entry; with SW = 1 it also recalculates through LblSetSub. Clicking a
' function button or its label runs CHK_PUT for the saving keys. CHK_PUT walks every field of the
' section chosen by JikenKey2 through DatSetFnc and saves with DAT_PUT only if none fails, after
' which the handler reloads or leaves through End_Sub. FNC_SET enables buttons from a mask chosen
' by focus, and the shared FocusName, FocusIndex and CursorControl values tie all these handlers
' to SET_CSR.
Option Strict Off
Option Explicit On

Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    '*********************************************************************
    '*     サブル－チン     :TOTJB07
    '*     処理名称         :消費税率の設定
    '*     Compiler         :VB6
    '*     作成日付         :97/10/15
    '*     修正日付         :97/10/23
    '*     Entry IN         :
    '*     Entry OUT        :
    '*     機能概要         : キー、データ等の共通インプット／アウトプット
    '*                        処理サブル－チンです
    '*********************************************************************

    'データ格納用

    'ID，NAMe & index for Current field


    Private Sub TxtSetSub(ByVal FNam As String, ByVal FInd As Integer, ByVal SW As Integer)
        '*********************************************************************
        '*  機能　：テキストからバッファエリアへセット＆バッファからテキストへセット
        '*  Ｐａｒａ：FNam = フィールド名 , FInd = インデックス, SW : 0 = wrk->Txt
        '*                                                        1 = wrk->Txt (+ 再計算)
        '*                                                        2 = Txt->wrk
        '*
        '*  機能説明：引数に従って、処理を行う。
        '*  備考　　：
        '*********************************************************************
        Dim WrkObjData As Object = ""
        ' Format setting for the field, taken from Set08 of the matching SetXxx entry. An unknown
        ' FNam leaves this empty and WrkObjData as the empty string, and then no text box or array
        ' is written below.
        Dim WrkSetDtaT1 As String = ""

        Select Case FNam
            Case "Dat"
                WrkSetDtaT1 = SetDat(FInd).Set08
            Case "DtA"
                WrkSetDtaT1 = SetDtA(FInd).Set08
            Case "DtB"
                WrkSetDtaT1 = SetDtB(FInd).Set08
            Case "DtC"
                WrkSetDtaT1 = SetDtC(FInd).Set08
            Case "DtD"
                WrkSetDtaT1 = SetDtD(FInd).Set08
            Case "DtE"
                WrkSetDtaT1 = SetDtE(FInd).Set08
            Case "DtF"
                WrkSetDtaT1 = SetDtF(FInd).Set08
            Case "DtG"
                WrkSetDtaT1 = SetDtG(FInd).Set08
            Case "DtH"
                WrkSetDtaT1 = SetDtH(FInd).Set08
        End Select

        ' SW 0 and 1 both format the stored value for display and pass SW on to TxtDspSub. SW 2
        ' reads the typed text back through TxtBufSub. Any other SW value leaves everything
        ' untouched.
        Select Case SW
            Case 0, 1 ' buf -> text
                Select Case FNam
                    Case "Dat"
                        WrkObjData = DatValues(FInd)
                    Case "DtA"
                        WrkObjData = DtAValues(FInd)
                    Case "DtB"
                        WrkObjData = DtBValues(FInd)
                    Case "DtC"
                        WrkObjData = DtCValues(FInd)
                    Case "DtD"
                        WrkObjData = DtDValues(FInd)
                    Case "DtE"
                        WrkObjData = DtEValues(FInd)
                    Case "DtF"
                        WrkObjData = DtFValues(FInd)
                    Case "DtG"
                        WrkObjData = DtGValues(FInd)
                    Case "DtH"
                        WrkObjData = DtHValues(FInd)
                End Select

                WrkObjData = PELROTEC.ZALBEFENStart.TxtObj.TxtDspSub(WrkObjData, WrkSetDtaT1, SW)

            Case 2 ' txt -> buf
                Select Case FNam
                    Case "Dat"
                        WrkObjData = TxtDat(FInd).Text
                    Case "DtA"
                        WrkObjData = TxtDtA(FInd).Text
                    Case "DtB"
                        WrkObjData = TxtDtB(FInd).Text
                    Case "DtC"
                        WrkObjData = TxtDtC(FInd).Text
                    Case "DtD"
                        WrkObjData = TxtDtD(FInd).Text
                    Case "DtE"
                        WrkObjData = TxtDtE(FInd).Text
                    Case "DtF"
                        WrkObjData = TxtDtF(FInd).Text
                    Case "DtG"
                        WrkObjData = TxtDtG(FInd).Text
                    Case "DtH"
                        WrkObjData = TxtDtH(FInd).Text
                End Select
                WrkObjData = PELROTEC.ZALBEFENStart.TxtObj.TxtBufSub(WrkObjData, WrkSetDtaT1)
        End Select

        ' Second pass writes the result to the side opposite its source: the display text for SW
        ' 0/1, the value array for SW 2. The array therefore holds whatever object TxtBufSub
        ' returned.
        Select Case SW
            Case 0, 1
                Select Case FNam
                    Case "Dat"
                        TxtDat(FInd).Text = CStr(WrkObjData)
                    Case "DtA"
                        TxtDtA(FInd).Text = CStr(WrkObjData)
                    Case "DtB"
                        TxtDtB(FInd).Text = CStr(WrkObjData)
                    Case "DtC"
                        TxtDtC(FInd).Text = CStr(WrkObjData)
                    Case "DtD"
                        TxtDtD(FInd).Text = CStr(WrkObjData)
                    Case "DtE"
                        TxtDtE(FInd).Text = CStr(WrkObjData)
                    Case "DtF"
                        TxtDtF(FInd).Text = CStr(WrkObjData)
                    Case "DtG"
                        TxtDtG(FInd).Text = CStr(WrkObjData)
                    Case "DtH"
                        TxtDtH(FInd).Text = CStr(WrkObjData)
                End Select
            Case 2
                Select Case FNam
                    Case "Dat"
                        DatValues(FInd) = WrkObjData
                    Case "DtA"
                        DtAValues(FInd) = WrkObjData
                    Case "DtB"
                        DtBValues(FInd) = WrkObjData
                    Case "DtC"
                        DtCValues(FInd) = WrkObjData
                    Case "DtD"
                        DtDValues(FInd) = WrkObjData
                    Case "DtE"
                        DtEValues(FInd) = WrkObjData
                    Case "DtF"
                        DtFValues(FInd) = WrkObjData
                    Case "DtG"
                        DtGValues(FInd) = WrkObjData
                    Case "DtH"
                        DtHValues(FInd) = WrkObjData
                End Select
        End Select
        ' Only SW = 1 recalculates. CHK_PUT calls SW 0 before validating a field and SW 1 after it
        ' passes, so each validated field triggers one recalculation.
        If SW = 1 Then
            LblSetSub(FNam, FInd)
        End If
    End Sub


    '********************************************************************************
    'LblSetSub
    '   calc
    '********************************************************************************
    Private Sub LblSetSub(ByVal FNam As Object, ByVal FInd As Object)
        ' FNam is an Object compared as text under Option Strict Off. Key fields trigger no
        ' recalculation.
        Select Case FNam
            Case "Key"
            Case "Dat"
                Calc_Sub()
            Case Else
                ' Covers DtA to DtH by their two-letter prefix. Dat needs its own case because its
                ' prefix is "Da", and any other name does nothing.
                Select Case Strings.Left(CStr(FNam), 2)
                    Case "Dt"
                        Calc_Sub()
                End Select
        End Select


    End Sub

    Private Sub CmdFky_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdFky0.Enter, CmdFky1.Enter, CmdFky2.Enter, CmdFky11.Enter, CmdFky3.Enter, CmdFky10.Enter, CmdFky4.Enter, CmdFky9.Enter, CmdFky5.Enter, CmdFky8.Enter, CmdFky6.Enter, CmdFky7.Enter
        Dim Index As Integer
        ' Button index comes from the control name suffix: "CmdFky11" becomes "11" and Val gives
        ' 11. A name without digits would give 0.
        Index = CInt(Val(Replace(CStr(sender.name), "CmdFky", "")))
        FocusName = "Cmd"
        FocusIndex = Index
        ' Button 0 sets CursorControl to 2 and every other button sets 0. Only entering button 0
        ' shows the prompt and refreshes the enabled keys with Fnc_Set, which is FNC_SET because
        ' names are case-insensitive.
        If Not (Index = 0) Then
            CursorControl = 0
        Else
            CursorControl = 2
        End If
        If Index = 0 Then
            LblMsg(0).Text = "デ－タを確認後､ファンクションキ－の選択を行って下さい｡"
            Fnc_Set()
        End If

    End Sub
    Private Sub CmdFky_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdFky0.Leave, CmdFky1.Leave, CmdFky2.Leave, CmdFky11.Leave, CmdFky3.Leave, CmdFky10.Leave, CmdFky4.Leave, CmdFky9.Leave, CmdFky5.Leave, CmdFky8.Leave, CmdFky6.Leave, CmdFky7.Leave
        ' Undoes the self-disabling done in TxtPre_Enter and TxtNxt_Enter, so both can take focus
        ' again.
        TxtPre.Enabled = True
        NextTextBox.Enabled = True
    End Sub
    Private Sub CmdFky_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LblFky11.Click, LblFky10.Click, LblFky9.Click, LblFky8.Click, LblFky7.Click, LblFky6.Click, LblFky5.Click, LblFky4.Click, LblFky3.Click, LblFky2.Click, LblFky1.Click, CmdFky0.Click, CmdFky1.Click, CmdFky2.Click, CmdFky11.Click, CmdFky3.Click, CmdFky10.Click, CmdFky4.Click, CmdFky9.Click, CmdFky5.Click, CmdFky8.Click, CmdFky6.Click, CmdFky7.Click, LblFky0.Click
        Dim Index As Integer
        ' Buttons and labels share this handler, and a label's index comes from its "LblFky"
        ' suffix. Every check below uses the button of that index, so a label acts only when its
        ' button has a caption and is enabled.
        If TypeOf sender Is System.Windows.Forms.Button Then
            Index = CInt(Val(Replace(CStr(sender.name), "CmdFky", "")))
        Else
            Index = CInt(Val(Replace(CStr(sender.name), "LblFky", "")))
        End If

        ' Captured before CHK_PUT, which overwrites FocusName and FocusIndex as it walks the
        ' fields.
        OldNam = FocusName                         '1993/03/02追加
        OldInd = FocusIndex                        '1993/03/02追加
        If Not (CmdFky(Index).Text = "") Then
            If CmdFky(Index).Enabled = True Then
                CursorControl = 0
                ' Indices with no case here (1, 3, 4, 5, 9, 10) do nothing beyond setting
                ' CursorControl.
                Select Case Index
                    Case 0
                        ' A nonzero CHK_PUT means a field failed and the cursor was already moved
                        ' to it. The key is then abandoned without setting RUNEXENM.
                        If CHK_PUT() <> 0 Then
                            Exit Sub
                        End If
                        RUNEXENM = "TOTJB01.EXE"
                        End_Sub()
                    Case 2
                        If CHK_PUT() <> 0 Then
                            Exit Sub
                        End If
                        ' After saving, DAT_GET reloads the section and the cursor goes to its
                        ' first field: Dat 0 for "0", DtD 0 for "1". Any other JikenKey2 saves but
                        ' neither reloads nor moves the cursor.
                        Select Case JikenKey2

                            Case "0"
                                DAT_GET(JikenKey2, JikenKey3)
                                FocusName = "Dat"
                                FocusIndex = 0
                                CursorControl = 0
                                SET_CSR()

                            Case "1"
                                DAT_GET(JikenKey2, JikenKey3)
                                FocusName = "DtD"
                                FocusIndex = 0
                                CursorControl = 0
                                SET_CSR()
                        End Select

                    Case 6
                        If CHK_PUT() <> 0 Then Exit Sub
                        ' Which program name is set before End_Sub depends on the section: one
                        ' name for JikenKey2 "0", the other for every other value.
                        If JikenKey2 = "0" Then
                            RUNEXENM = "TOTJB06.EXE"
                        Else
                            RUNEXENM = "TOTJB04.EXE"
                        End If
                        End_Sub()
                    Case 7
                        If CHK_PUT() <> 0 Then Exit Sub
                        If JikenKey2 = "0" Then
                            RUNEXENM = "TOTJB08.EXE"
                        Else
                            RUNEXENM = "TOTJB09.EXE"
                        End If
                        End_Sub()
                    ' Unlike key 2, key 8 calls DAT_GET without running CHK_PUT or DAT_PUT first.
                    Case 8
                        Select Case JikenKey2

                            Case "0"
                                DAT_GET(JikenKey2, JikenKey3)
                                FocusName = "Dat"
                                FocusIndex = 0
                                CursorControl = 0
                                SET_CSR()

                            Case "1"
                                DAT_GET(JikenKey2, JikenKey3)
                                FocusName = "DtD"
                                FocusIndex = 0
                                CursorControl = 0
                                SET_CSR()
                        End Select
                    Case 11 '終了
                        ' Key 11 ends without validation or saving. In debug mode it clears
                        ' RUNEXENM instead of naming a program.
                        If Not PELROTEC.ZALBEFENStart.appSettings.DebugMode Then
                            RUNEXENM = "TOTJB01.EXE"
                        Else
                            RUNEXENM = ""
                        End If
                        End_Sub()
                End Select
            End If
        End If


    End Sub

    Private Sub FNC_SET()


        Dim WrkFNC As String
        Dim I As Integer

        ' Character I+1 of the 12-character mask enables button I. Every named focus group shares
        ' "101000111001", which enables buttons 0, 2, 6, 7, 8 and 11; any other FocusName leaves
        ' only 11.
        Select Case FocusName
            Case "Key"
                WrkFNC = "101000111001"
            Case "Dat"
                WrkFNC = "101000111001"
            Case "DtA"
                WrkFNC = "101000111001"
            Case "DtB"
                WrkFNC = "101000111001"
            Case "DtC"
                WrkFNC = "101000111001"
            Case "DtD"
                WrkFNC = "101000111001"
            Case "DtE"
                WrkFNC = "101000111001"
            Case "DtF"
                WrkFNC = "101000111001"
            Case "DtG"
                WrkFNC = "101000111001"
            Case "DtH"
                WrkFNC = "101000111001"
            Case "Chk"
                WrkFNC = "101000111001"
            Case "Kak"
                WrkFNC = "101000111001"
            Case "Cmd"
                WrkFNC = "101000111001"
            Case Else
                WrkFNC = "000000000001"
        End Select
        ' NENJI_KEY = 1 replaces the focus mask with "000000110001", leaving only buttons 6, 7 and
        ' 11.
        If NENJI_KEY = 1 Then
            WrkFNC = "000000110001"
        End If
        ' A nonzero AccKbn then clears positions 1 to 3, turning off buttons 0, 1 and 2 in
        ' whichever mask is in force.
        If PELROTEC.ZALBEFENStart.ExeArgument.AccKbn <> 0 Then
            Mid(WrkFNC, 1, 3) = "000"
        End If

        ' A button needs both a "1" in its mask position and a non-blank caption, and its label
        ' always mirrors it. Past position 12 Mid returns an empty string, so any higher index is
        ' disabled.
        For I = 0 To EscapeButtonIndex
            If (Mid(WrkFNC, I + 1, 1) = "1") And (Not (Trim(CmdFky(I).Text) = "")) Then
                CmdFky(I).Enabled = True
                LblFky(I).Enabled = True
            Else
                CmdFky(I).Enabled = False
                LblFky(I).Enabled = False
            End If
        Next
        Exit Sub

    End Sub
    ''' <summary>
    ''' Entering TxtPre or NextTextBox sets the focus state to "Cmd" 0 with CursorControl 1 or 2 and
    ''' lets SET_CSR place the cursor. Each then disables itself until CmdFky_Leave re-enables it.
    ''' </summary>
    Private Sub TxtPre_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPre.Enter
        FocusName = "Cmd"
        FocusIndex = 0
        CursorControl = 1
        SET_CSR()
        TxtPre.TabStop = False
        TxtPre.Enabled = False
    End Sub
    Private Sub TxtNxt_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NextTextBox.Enter
        FocusName = "Cmd"
        FocusIndex = 0
        CursorControl = 2
        SET_CSR()
        NextTextBox.TabStop = False
        NextTextBox.Enabled = False
    End Sub

    ''' <summary>
    ''' Same pattern under "Kak" for InputTextBox. CmdFky_Leave re-enables only TxtPre and
    ''' NextTextBox, not this box.
    ''' </summary>
    Private Sub TxtKak_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles InputTextBox.Enter
        FocusName = "Kak"
        FocusIndex = 0
        CursorControl = 2
        SET_CSR()
        InputTextBox.TabStop = False
        InputTextBox.Enabled = False

    End Sub

    ''' <summary>
    ''' Returns 1 and leaves FocusName, FocusIndex and the cursor on the first field whose DatSetFnc
    ''' result is nonzero. Returns 0 only after every field passed and DAT_PUT ran. A JikenKey2
    ''' other than "0" or "1" skips all checks and goes straight to DAT_PUT.
    ''' </summary>
    Private Function CHK_PUT() As Integer
        Dim i As Integer

        CursorControl = 2
        Select Case JikenKey2
            Case "0"
                ' Fields are checked row by row: Dat 0, DtA 0, DtB 0, DtC 0, then Dat 1 and so on
                ' up to row 9, 40 fields in all.
                For i = 0 To 9
                    ' Dat
                    FocusName = "Dat"
                    ' FocusName and FocusIndex are set before each step. TxtSetSub receives them
                    ' as arguments, and DatSetFnc and SET_CSR, which take none, run with these
                    ' shared values in place.
                    FocusIndex = i
                    Call TxtSetSub(FocusName, FocusIndex, 0)
                    ' On failure, CursorControl 0 and SET_CSR move the cursor to the failing
                    ' field, and checking stops there.
                    If DatSetFnc() <> 0 Then
                        CursorControl = 0
                        SET_CSR()
                        Return 1
                    End If
                    ' The passing field is redisplayed with SW 1, which also runs Calc_Sub before
                    ' the next field is checked.
                    Call TxtSetSub(FocusName, FocusIndex, 1)

                    ' DtA
                    FocusName = "DtA"
                    FocusIndex = i
                    Call TxtSetSub(FocusName, FocusIndex, 0)
                    If DatSetFnc() <> 0 Then
                        CursorControl = 0
                        SET_CSR()
                        Return 1
                    End If
                    Call TxtSetSub(FocusName, FocusIndex, 1)

                    ' DtB
                    FocusName = "DtB"
                    FocusIndex = i
                    Call TxtSetSub(FocusName, FocusIndex, 0)
                    If DatSetFnc() <> 0 Then
                        CursorControl = 0
                        SET_CSR()
                        Return 1
                    End If
                    Call TxtSetSub(FocusName, FocusIndex, 1)

                    ' DtC
                    FocusName = "DtC"
                    FocusIndex = i
                    Call TxtSetSub(FocusName, FocusIndex, 0)
                    If DatSetFnc() <> 0 Then
                        CursorControl = 0
                        SET_CSR()
                        Return 1
                    End If
                    Call TxtSetSub(FocusName, FocusIndex, 1)

                Next i
            Case "1"
                ' Section "1" checks DtD rows 0 to 3 first, then DtE, DtF, DtG and DtH together
                ' for rows 0 to 9, 44 fields in all.
                For i = 0 To 3

                    ' DtD
                    FocusName = "DtD"
                    FocusIndex = i
                    Call TxtSetSub(FocusName, FocusIndex, 0)
                    If DatSetFnc() <> 0 Then
                        CursorControl = 0
                        SET_CSR()
                        Return 1
                    End If
                    Call TxtSetSub(FocusName, FocusIndex, 1)

                Next i

                For i = 0 To 9

                    ' DtE
                    FocusName = "DtE"
                    FocusIndex = i
                    Call TxtSetSub(FocusName, FocusIndex, 0)

                    If DatSetFnc() <> 0 Then
                        CursorControl = 0
                        SET_CSR()
                        Return 1
                    End If
                    Call TxtSetSub(FocusName, FocusIndex, 1)


                    ' DtF
                    FocusName = "DtF"
                    FocusIndex = i
                    Call TxtSetSub(FocusName, FocusIndex, 0)

                    If DatSetFnc() <> 0 Then
                        CursorControl = 0
                        SET_CSR()
                        Return 1
                    End If
                    Call TxtSetSub(FocusName, FocusIndex, 1)

                    ' DtG
                    FocusName = "DtG"
                    FocusIndex = i
                    Call TxtSetSub(FocusName, FocusIndex, 0)

                    If DatSetFnc() <> 0 Then
                        CursorControl = 0
                        SET_CSR()
                        Return 1
                    End If
                    Call TxtSetSub(FocusName, FocusIndex, 1)


                    ' DtH
                    FocusName = "DtH"
                    FocusIndex = i
                    Call TxtSetSub(FocusName, FocusIndex, 0)

                    If DatSetFnc() <> 0 Then
                        CursorControl = 0
                        SET_CSR()
                        Return 1
                    End If
                    Call TxtSetSub(FocusName, FocusIndex, 1)
                Next i
        End Select

        ' Reached only when no field failed.
        DAT_PUT(JikenKey2, JikenKey3)
        Return 0
    End Function
End Class
