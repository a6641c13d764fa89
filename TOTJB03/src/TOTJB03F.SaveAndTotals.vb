' Saves, totals and navigates the amount entries of a case on this form. DAT_PUT writes the debit
' and credit entries held in WrkDtA and WrkDtB to table JB03, and then writes their combined total
' to JB01 under the same four keys. Calc_Sub computes the same four amounts for display and passes
' the total to RyoukinControl1. The tab-change handler saves the current tab under its old keys
' before it loads the new tab's data. The navigation and reference-button handlers keep the saved
' focus state (FcsNam, FcsInd) so that SET_CSR can put the cursor back afterwards.
Option Strict Off
Option Explicit On
Imports PELROTEC.BSCDEF.BSCDEFSTR
Imports PELROTEC.BSCSHR
Imports PELROTEC.ZalbefenToti
Imports PELROTEC.BSCDEF
Imports PELROTEC.ZALBEFENStart
Imports PELROTEC.DATEControl
Imports PELROTEC.BsDialog
Partial Public Class TOTJB03F
    Inherits System.Windows.Forms.Form

    '*****************************************
    'ＤＢ書き出し処理
    '*****************************************
    Private Sub DAT_PUT(ByVal SW As Integer, ByVal rcvKey2 As String, _
                        ByVal rcvKey3 As String)

        Dim TOUKI2Y As Long
        Dim TOUKI3Y As Long

        TOUKI3Y = 0

        ' Nothing is written when NENJI_KEY is 1 or SyrKbn is 2, so for those modes a tab switch
        ' or screen move saves nothing.
        If NENJI_KEY = 1 Then
            Exit Sub
        End If

        If SyrKbn = 2 Then
            Exit Sub
        End If

        ' Only SW = 0 does any work; any other value falls through the Select and writes nothing.
        Select Case SW

            Case 0
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                ReDim ADOSTR(DEFTBL(2, JB03))
                ReDim ADOFLG(DEFTBL(2, JB03))

                ' A flag of -1 marks fields 0 to 3 as the record keys, while a flag of 1 marks the
                ' data fields that ADO_UPD stores.
                ADOFLG(0) = -1
                ADOSTR(0) = JikenKey0

                ADOFLG(1) = -1
                ADOSTR(1) = JikenKey1

                ADOFLG(2) = -1
                ADOSTR(2) = rcvKey2

                ADOFLG(3) = -1
                ADOSTR(3) = rcvKey3

                '借方
                ADOFLG(4) = 1
                ADOSTR(4) = WrkDtA(0)

                ADOFLG(5) = 1
                ADOSTR(5) = WrkDtA(1)

                ADOFLG(6) = 1
                ADOSTR(6) = WrkDtA(2)

                ADOFLG(7) = 1
                ADOSTR(7) = WrkDtA(3)

                ' Each group's stored amount comes from KingakuCalcFnc with the same arguments
                ' that Calc_Sub uses. This keeps the saved amounts equal to the displayed ones.
                ' WrkDtA(1) is stored in field 5 but is not passed to the calculation.
                TOUKI2Y = KingakuCalcFnc(WrkDtA(0), WrkDtA(2), WrkDtA(3))

                ADOFLG(8) = 1
                ADOSTR(8) = TOUKI2Y
                ' TOUKI3Y adds up all four group amounts for the JB01 total.
                TOUKI3Y = TOUKI3Y + TOUKI2Y

                '貸方
                ADOFLG(9) = 1
                ADOSTR(9) = WrkDtA(4)

                ADOFLG(10) = 1
                ADOSTR(10) = WrkDtA(5)

                ADOFLG(11) = 1
                ADOSTR(11) = WrkDtA(6)

                TOUKI2Y = KingakuCalcFnc(WrkDtA(4), WrkDtA(5), WrkDtA(6))

                ADOFLG(12) = 1
                ADOSTR(12) = TOUKI2Y
                TOUKI3Y = TOUKI3Y + TOUKI2Y

                '借方
                ADOFLG(13) = 1
                ADOSTR(13) = WrkDtB(0)

                ADOFLG(14) = 1
                ADOSTR(14) = WrkDtB(1)

                ADOFLG(15) = 1
                ADOSTR(15) = WrkDtB(2)

                TOUKI2Y = KingakuCalcFnc(WrkDtB(0), WrkDtB(1), WrkDtB(2))

                ADOFLG(16) = 1
                ADOSTR(16) = TOUKI2Y
                TOUKI3Y = TOUKI3Y + TOUKI2Y

                '貸方
                ADOFLG(17) = 1
                ADOSTR(17) = WrkDtB(3)

                ADOFLG(18) = 1
                ADOSTR(18) = WrkDtB(4)

                ADOFLG(19) = 1
                ADOSTR(19) = WrkDtB(5)

                TOUKI2Y = KingakuCalcFnc(WrkDtB(3), WrkDtB(4), WrkDtB(5))

                ADOFLG(20) = 1
                ADOSTR(20) = TOUKI2Y
                TOUKI3Y = TOUKI3Y + TOUKI2Y

                ' JB03 is written first, because the arrays are then resized and refilled for
                ' JB01.
                ADO_UPD(JB03)

                ' The arrays are reused for JB01 with the same four keys, and only the total in
                ' field 11 is set.
                ReDim ADOSTR(DEFTBL(2, JB01))
                ReDim ADOFLG(DEFTBL(2, JB01))

                ADOFLG(0) = -1
                ADOSTR(0) = JikenKey0

                ADOFLG(1) = -1
                ADOSTR(1) = JikenKey1

                ADOFLG(2) = -1
                ADOSTR(2) = rcvKey2

                ADOFLG(3) = -1
                ADOSTR(3) = rcvKey3

                '合計
                ADOFLG(11) = 1
                ADOSTR(11) = TOUKI3Y

                ADO_UPD(JB01)

                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End Select

    End Sub

    ''' <summary>
    ''' Recalculates the four group amounts into LblDtC(0) to LblDtC(3) and their sum into
    ''' LblDpA(2). For example, amounts of 1000, 2000, 0 and 500 show a total of "3,500".
    ''' </summary>
    Private Sub Calc_Sub()

        Dim TOUKIY As Integer
        Dim SOUGOKEI As Long
        '計算
        SOUGOKEI = 0

        TOUKIY = KingakuCalcFnc(WrkDtA(0), WrkDtA(2), WrkDtA(3))
        LblDtC(0).Text = Format(TOUKIY, "#,##0")
        SOUGOKEI = SOUGOKEI + TOUKIY

        TOUKIY = KingakuCalcFnc(WrkDtA(4), WrkDtA(5), WrkDtA(6))
        LblDtC(1).Text = Format(TOUKIY, "#,##0")
        SOUGOKEI = SOUGOKEI + TOUKIY

        TOUKIY = KingakuCalcFnc(WrkDtB(0), WrkDtB(1), WrkDtB(2))
        LblDtC(2).Text = Format(TOUKIY, "#,##0")
        SOUGOKEI = SOUGOKEI + TOUKIY

        TOUKIY = KingakuCalcFnc(WrkDtB(3), WrkDtB(4), WrkDtB(5))
        LblDtC(3).Text = Format(TOUKIY, "#,##0")
        SOUGOKEI = SOUGOKEI + TOUKIY

        '合計 再表示
        LblDpA(2).Text = Format(SOUGOKEI, "#,##0")

        ' The whole ToukiKingaku value is read, only its JB03 member is replaced, and the value is
        ' assigned back, so its other members keep their values.
        Dim wktoukind As PELROTEC.clsJiken.msKingaku
        wktoukind = RyoukinControl1.ToukiKingaku
        wktoukind.JB03 = SOUGOKEI
        RyoukinControl1.ToukiKingaku = wktoukind

    End Sub

    Private Sub TabControl2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl2.SelectedIndexChanged

        Dim tmpKey As String
        Dim tmpSYS As String
        Dim tmpFCSINDX As String

        tmpSYS = FcsNam
        tmpFCSINDX = CStr(FcsInd)

        ' The tab's Tag carries the keys: character 1 is JikenKey2 and characters 2 to 3 are
        ' JikenKey3. A Tag of "105" gives "1" and "05".
        tmpKey = TabControl2.TabPages(TabControl2.SelectedIndex).Tag

        If FcsNam <> Nothing Then
            ' Only a real change of keys triggers a save. The current data is saved under the old
            ' keys before JikenKey2 and JikenKey3 are overwritten.
            If JikenKey2 <> Mid(tmpKey, 1, 1) Or JikenKey3 <> Mid(tmpKey, 2, 2) Then
                DAT_PUT(0, JikenKey2, JikenKey3)

                JikenKey2 = Mid(tmpKey, 1, 1)
                JikenKey3 = Mid(tmpKey, 2, 2)
                RyoukinControl1.ReadCode = tmpKey
                RyoukinControl1.Dat_Get(1)
                DAT_GET(JikenKey2, JikenKey3)
                ' Focus is restored from the copies taken before the reload, because DAT_GET and
                ' Dat_Get may change FcsNam and FcsInd.
                If tmpSYS <> "" Then
                    FcsNam = tmpSYS
                    FcsInd = CInt(tmpFCSINDX)
                    CSR_CTL = 0
                    SET_CSR()
                Else
                    Focus_Set(TxtDtA(0))
                End If
            End If
        End If
    End Sub

    Private Sub RyoukinControl1_GmnMove(ByVal sender As Object, ByVal e As System.EventArgs) Handles RyoukinControl1.GmnMove
        ' A screen move goes ahead only when CHK_PUT returns 0. Any other result cancels the move
        ' through MoveCancel.
        If CHK_PUT() = 0 Then
            ' When NextExe is empty the check still passes, but no program is queued and End_Sub
            ' is not called.
            If RyoukinControl1.NextExe <> "" Then
                RUNEXENM = RyoukinControl1.NextExe
                End_Sub()
            End If
        Else
            '画面遷移を取り消す
            RyoukinControl1.MoveCancel = True

        End If
    End Sub

    Private Sub BtnSansyo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSansyo.Click
        Dim SyscodeMtv As String = FcsNam
        Dim FcsIndMtv As Integer = FcsInd

        Dim SansyoForm As New SANSYOF
        Dim ScreenPos As System.Drawing.Point
        ' Positions the dialog so that the bottom-left of its BtnDat00 lines up with the clicked
        ' button's top-left. A button at screen point (300, 200), with BtnDat00 at Left 10, Top 20
        ' and Height 30, puts the form at (290, 150).
        ScreenPos = Panel2.PointToScreen(sender.location)

        SansyoForm.StartPosition = FormStartPosition.Manual
        SansyoForm.Left = ScreenPos.X - SansyoForm.BtnDat00.Left
        SansyoForm.Top = ScreenPos.Y - (SansyoForm.BtnDat00.Top + SansyoForm.BtnDat00.Height)

        SansyoForm.ShowDialog()
        SansyoForm.Dispose()

        ' Restores the focus state saved before the modal dialog, then repositions the cursor with
        ' CSR_CTL reset to 0.
        FcsNam = SyscodeMtv
        FcsInd = FcsIndMtv
        CSR_CTL = 0
        SET_CSR()

    End Sub

End Class
