' Keeps the three five-row amount grids (A, B and C) in step with their work buffers and scroll
' bars. It also totals every buffered row into one figure and handles tab switching, screen moves
' and the reference dialog. UpdateRowDisplay and Calc_Sub both map visible row n to buffer index n
' plus the matching scroll bar value. Calc_Sub pushes the total into RyoukinControl1.ToukiKingaku.
' A tab switch first saves data under the old JikenKey2/JikenKey3, then reloads under the keys in
' the new tab's Tag.
Imports System.Runtime.InteropServices
Imports PELROTEC.ZalbefenToti
Imports PELROTEC.BSCSHR
Imports PELROTEC.BSCXCL

Partial Public Class BalanceDisplayForm
    Inherits System.Windows.Forms.Form

    '****************************************************************
    '**        定数項                                              **
    '****************************************************************
    '作業

    'フォーカスコントロール配列インデックス

    Private Sub UpdateRowDisplay(ByVal SW1 As Integer)
        ' Walks visible rows 0 to 4 of the grid chosen by SW1 (0 for A, 1 for B, 2 for C); any
        ' other value changes nothing.
        Dim GYO As Integer
        GYO = 0
        Do Until GYO > 4
            Select Case SW1
                Case 0
                    ' A non-zero Val of the first buffer column counts as True, so the row is
                    ' refreshed, enabled and its amount recomputed; zero or non-numeric text goes
                    ' to Else. With VSBar1.Value 3, visible row 0 reads buffer row 3.
                    If Val(WorkBufferTa0(GYO + VSBar1.Value)) Then
                        TxtSetSub("Ta0", GYO, 1)
                        TxtTa0(GYO).Enabled = True
                        TxtSetSub("Ta1", GYO, 1)
                        TxtTa1(GYO).Enabled = True
                        TxtSetSub("Ta2", GYO, 1)
                        TxtTa2(GYO).Enabled = True
                        LblDtA(GYO).Text = Format(KingakuCalcFnc(WorkBufferTa0(GYO + VSBar1.Value), WorkBufferTa1(GYO + VSBar1.Value), WorkBufferTa2(GYO + VSBar1.Value)), "#,##0")
                    Else
                        ' An empty row shows a blank first column, 0 in the third column and 0 as
                        ' its amount; the Enabled state of its text boxes is left as it was.
                        TxtTa0(GYO).Text = ""
                        TxtSetSub("Ta0", GYO, 1)
                        TxtSetSub("Ta1", GYO, 1)
                        TxtTa2(GYO).Text = 0
                        TxtSetSub("Ta2", GYO, 1)
                        LblDtA(GYO).Text = 0
                    End If
                Case 1
                    ' Same rule as grid A, offset by VSBar2 here and by VSBar3 for grid C.
                    If Val(WorkBufferTb0(GYO + VSBar2.Value)) Then
                        TxtSetSub("Tb0", GYO, 1)
                        TxtTb0(GYO).Enabled = True
                        TxtSetSub("Tb1", GYO, 1)
                        TxtTb1(GYO).Enabled = True
                        TxtSetSub("Tb2", GYO, 1)
                        TxtTb2(GYO).Enabled = True
                        LblDtB(GYO).Text = Format(KingakuCalcFnc(WorkBufferTb0(GYO + VSBar2.Value), WorkBufferTb1(GYO + VSBar2.Value), WorkBufferTb2(GYO + VSBar2.Value)), "#,##0")
                    Else
                        TxtTb0(GYO).Text = ""
                        TxtSetSub("Tb0", GYO, 1)
                        TxtSetSub("Tb1", GYO, 1)
                        TxtTb2(GYO).Text = 0
                        TxtSetSub("Tb2", GYO, 1)
                        LblDtB(GYO).Text = 0
                    End If
                Case 2
                    If Val(WorkBufferTc0(GYO + VSBar3.Value)) Then
                        TxtSetSub("Tc0", GYO, 1)
                        TxtTc0(GYO).Enabled = True
                        TxtSetSub("Tc1", GYO, 1)
                        TxtTc1(GYO).Enabled = True
                        TxtSetSub("Tc2", GYO, 1)
                        TxtTc2(GYO).Enabled = True
                        LblDtC(GYO).Text = Format(KingakuCalcFnc(WorkBufferTc0(GYO + VSBar3.Value), WorkBufferTc1(GYO + VSBar3.Value), WorkBufferTc2(GYO + VSBar3.Value)), "#,##0")
                    Else
                        TxtTc0(GYO).Text = ""
                        TxtSetSub("Tc0", GYO, 1)
                        TxtSetSub("Tc1", GYO, 1)
                        TxtTc2(GYO).Text = 0
                        TxtSetSub("Tc2", GYO, 1)
                        LblDtC(GYO).Text = 0
                    End If
            End Select
            GYO = GYO + 1
        Loop
    End Sub
    ''' <summary>
    ''' Recomputes every buffered row of all three grids, not just the visible ones, so the total is
    ''' the same whatever the scroll positions.
    ''' </summary>
    Private Sub Calc_Sub(ByVal SW As Integer)
        ' Dim with MaxRows gives indexes 0 to MaxRows, matching the buffer range walked below.
        Dim KinA(MaxRows) As Long
        Dim KinB(MaxRows) As Long
        Dim KinC(MaxRows) As Long
        Dim GYO As Integer
        Dim Kingaku00 As Long

        For GYO = 0 To MaxRows
            KinA(GYO) = 0
            KinB(GYO) = 0
            KinC(GYO) = 0
        Next
        '<<20180409 MOD START>>********************************************************************************************
        Kingaku00 = 0
        '<<20180409 MOD E N D >>********************************************************************************************
        For GYO = 0 To MaxRows
            KinA(GYO) = KingakuCalcFnc(WorkBufferTa0(GYO), WorkBufferTa1(GYO), WorkBufferTa2(GYO))
            KinB(GYO) = KingakuCalcFnc(WorkBufferTb0(GYO), WorkBufferTb1(GYO), WorkBufferTb2(GYO))
            KinC(GYO) = KingakuCalcFnc(WorkBufferTc0(GYO), WorkBufferTc1(GYO), WorkBufferTc2(GYO))
            ' Grand total across A, B and C, e.g. 1,000 + 2,000 + 500 in row 0 plus 300 in row 1
            ' gives 3,800.
            Kingaku00 = Kingaku00 + (KinA(GYO) + KinB(GYO) + KinC(GYO))
        Next
        ' Only the five visible labels are refreshed; each scroll bar value plus 4 must stay
        ' within MaxRows or the array index runs out of range.
        For GYO = 0 To 4
            LblDtA(GYO).Text = Format(KinA(GYO + VSBar1.Value), "#,##0")
            LblDtB(GYO).Text = Format(KinB(GYO + VSBar2.Value), "#,##0")
            LblDtC(GYO).Text = Format(KinC(GYO + VSBar3.Value), "#,##0")
        Next
        '<<20180718 MOD START>>********************************************************************************************
        LblDpA(2).Text = Format(Kingaku00, "#,##0")
        '<<20180718 MOD E N D >>********************************************************************************************

        Dim KinStru As PELROTEC.clsJiken.msKingaku
        ' The value is read out, changed and assigned back so the control receives the new total;
        ' JikenKey2 "0" stores it in JB04_0, any other key in JB04_1.
        KinStru = RyoukinControl1.ToukiKingaku
        If JikenKey2 = "0" Then
            KinStru.JB04_0 = Kingaku00
        Else
            KinStru.JB04_1 = Kingaku00
        End If
        RyoukinControl1.ToukiKingaku = KinStru

    End Sub
    Private Sub TabControl2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl2.SelectedIndexChanged
        Dim TagCmp As String

        ' Character 1 of the Tag becomes JikenKey2 and characters 2 to 3 JikenKey3, so a Tag of
        ' "105" gives "1" and "05".
        TagCmp = CStr(TabControl2.TabPages(TabControl2.SelectedIndex).Tag)

        ' Skipped until a focus name is recorded; nothing happens when the new tab carries the
        ' same keys.
        If _focusName <> Nothing Then
            '年度か事件番号に変更があった場合
            If JikenKey2 <> Mid(TagCmp, 1, 1) Or _
                JikenKey3 <> Mid(TagCmp, 2, 2) Then
                ' Saves current entries under the old keys; this must precede the key update or
                ' they would be stored under the new tab's keys.
                DAT_PUT(0, JikenKey2, JikenKey3)
                JikenKey2 = Mid(TagCmp, 1, 1)
                JikenKey3 = Mid(TagCmp, 2, 2)
                '復活 2008/04/15
                '<<20201206 MOD START>>********************************************************************************************
                Select Case JikenKey2
                    ' Keys other than "0" and "1" keep the previous tooltips and title.
                    Case "0"
                        ToolTip1.SetToolTip(Me.CmdFky(6), "更新して画地調整画面に戻ります")
                        ToolTip1.SetToolTip(Me.CmdFky(7), "更新して民有地境界画面に進みます")
                        HeaderControl1.FormTitle = "事件簿入力（基本測量）"
                    Case "1"
                        ToolTip1.SetToolTip(Me.CmdFky(6), "更新して資料調査画面に戻ります")
                        ToolTip1.SetToolTip(Me.CmdFky(7), "更新して面積測量画面に進みます")
                        HeaderControl1.FormTitle = "事件簿入力（境界調査）"
                End Select
                '<<20201206 MOD E N D >>********************************************************************************************
                RyoukinControl1.ReadCode = TagCmp
                RyoukinControl1.Dat_Get(1)
                Call DAT_GET(JikenKey2, JikenKey3) '復活 2008/03/17
                Call Focus_Set(TxtTa0(0))
            End If
        End If
    End Sub

    Private Sub RyoukinControl1_GmnMove(sender As Object, e As EventArgs) Handles RyoukinControl1.GmnMove
        ' A True result from CHK_PUT cancels the move; otherwise, when the control names a next
        ' program, it is kept in RUNEXENM and the form ends.
        If CHK_PUT() Then
            RyoukinControl1.MoveCancel = True
        Else
            If RyoukinControl1.NextExe <> "" Then
                RUNEXENM = RyoukinControl1.NextExe
                Call End_Sub()
                Exit Sub
            End If
        End If
    End Sub

    Private Sub BtnSansyo_Click(sender As Object, e As EventArgs) Handles BtnSansyo.Click
        Dim wFcsNam As String
        Dim wFcsInd As Integer
        Dim ClickPoint As Point

        ' Focus name and index are kept across the dialog and restored afterwards so SET_CSR can
        ' put the cursor back.
        wFcsNam = _focusName
        wFcsInd = _focusIndex

        Dim SS As New SANSYOF

        '画面表示位置の調整 : クライアント領域の左上座標を取得する
        ClickPoint = Panel2.PointToScreen(sender.location)
        SS.StartPosition = FormStartPosition.Manual
        SS.Left = ClickPoint.X - SS.BtnDat00.Left
        SS.Top = ClickPoint.Y - (SS.BtnDat00.Top + SS.BtnDat00.Height)

        SS.ShowDialog()
        ' ShowDialog does not dispose the form on close, so it is disposed here.
        SS.Dispose()

        _focusName = wFcsNam
        _focusIndex = wFcsInd
        _cursorControl = 0
        '復活 2011/12/02
        Call SET_CSR()
    End Sub

End Class
