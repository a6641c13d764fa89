' Handles keyboard input and field-to-field cursor movement on an entry form whose fields are
' arrays of text boxes grouped under names such as Dat and DtA to DtH, plus Cmd and Kak for the
' button row. KeyPress filters typed characters for the focused text box, using the shared
' FocusName and FocusIndex to pick that field's settings entry. KeyDown turns arrows, Tab and
' Enter into backward or forward moves, and turns F1 to F12 and Escape into button clicks. A
' forward move first runs DatSetFnc, which validates and commits the current field and may
' recompute a derived amount, and moves only when it returns 0; a backward move skips validation.
' CursorControl carries the direction (1 back, 2 forward) from CSR_BACK or CSR_NEXT into DatSetFnc
' and SET_CSR.
Option Strict Off
Option Explicit On
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form
#Region "コントロール配列定義"
    ' コントロール配列定義
#End Region
#Region "共通変数定義"
    ' 入力項目の設定定義

    ' 作業用
    ' フォーカス制御用
#End Region

#Region "キー入力制御(KeyPressイベント)(キー入力，無効キャンセルのみ)"
    ' KeyPressイベントプロシージャ
    Private Sub Form_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        Dim NumVal As Integer
        Dim MojVal As Integer
        Dim KeyAscii As String
        Dim dataLength As Integer
        ' Any runtime error in this handler, such as an index outside a settings array, skips to
        ' the next statement instead of being raised.
        On Error Resume Next
        ' タグ名が取得出来ない場合，処理を抜ける
        If FocusName = "" Then Exit Sub
        'テキストボックスでEnterとTabキーは全てキャンセル
        If TypeOf Me.ActiveControl Is System.Windows.Forms.TextBox Then
            ' Enter and Tab are marked handled so the text box never receives them; moving between
            ' fields is done in Form_KeyDown.
            If e.KeyChar = ChrW(System.Windows.Forms.Keys.Enter) Then
                e.Handled = True
                Exit Sub
            End If
            If e.KeyChar = ChrW(System.Windows.Forms.Keys.Tab) Then
                e.Handled = True
                Exit Sub
            End If
            ' Backspace returns before the length check, so deleting still works when the box is
            ' already full.
            If e.KeyChar = ChrW(8) Then Exit Sub
            ' 入力可能最大バイト数のチェックを行う 2006.08.24
            dataLength = CType(Me.ActiveControl, System.Windows.Forms.TextBox).MaxLength
            ' The limit is counted in Encoding.Default bytes, not characters, and selected text is
            ' subtracted because typing replaces it. Example: MaxLength 10, text of 10 bytes with
            ' 3 characters selected gives 10 - 3 = 7, which is below 10, so the key is accepted.
            ' With nothing selected, 10 >= 10, so the box beeps and rejects the key.
            If System.Text.Encoding.Default.
                        GetByteCount(CType(Me.ActiveControl, System.Windows.Forms.TextBox).Text) -
                        CType(Me.ActiveControl, System.Windows.Forms.TextBox).SelectionLength >=
                        dataLength Then
                Beep()
                e.Handled = True
                Exit Sub
            End If
            KeyAscii = e.KeyChar
            ' Set01 and Set06 are read from the settings array of the focused field group at
            ' FocusIndex and are passed unchanged to ChkKpsSub.
            Select Case FocusName
                Case "Dat"
                    NumVal = SetDat(FocusIndex).Set01
                    MojVal = SetDat(FocusIndex).Set06
                Case "DtA"
                    NumVal = SetDtA(FocusIndex).Set01
                    MojVal = SetDtA(FocusIndex).Set06
                Case "DtB"
                    NumVal = SetDtB(FocusIndex).Set01
                    MojVal = SetDtB(FocusIndex).Set06
                Case "DtC"
                    NumVal = SetDtC(FocusIndex).Set01
                    MojVal = SetDtC(FocusIndex).Set06
                Case "DtD"
                    NumVal = SetDtD(FocusIndex).Set01
                    MojVal = SetDtD(FocusIndex).Set06
                Case "DtE"
                    NumVal = SetDtE(FocusIndex).Set01
                    MojVal = SetDtE(FocusIndex).Set06
                Case "DtF"
                    NumVal = SetDtF(FocusIndex).Set01
                    MojVal = SetDtF(FocusIndex).Set06
                Case "DtG"
                    NumVal = SetDtG(FocusIndex).Set01
                    MojVal = SetDtG(FocusIndex).Set06
                Case "DtH"
                    NumVal = SetDtH(FocusIndex).Set01
                    MojVal = SetDtH(FocusIndex).Set06
                ' In the Kak group, every typed character is rejected.
                Case "Kak"
                    e.Handled = True
                    Exit Sub
                ' Other group names, including Cmd, return without filtering, so the character
                ' goes through as typed.
                Case Else
                    Exit Sub
            End Select
            ' ChkKpsSub gets the event args, so it can still cancel the character by setting
            ' Handled.
            Call PELROTEC.ZALBEFENStart.TxtObj.ChkKpsSub(CType(Me.ActiveControl, System.Windows.Forms.TextBox), NumVal, MojVal, KeyAscii, e)
        Else
            ' When focus is not on a text box, every character is swallowed, so combo boxes and
            ' buttons never receive typed characters through KeyPress.
            e.Handled = True
        End If
    End Sub
#End Region

#Region "キー入力制御(KeyDownイベント)(キーコード変換，カーソル移動等)"
    ' KeyDownイベントプロシージャ
    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        '###2
        If LblMsg(1).Text <> "" Then
            ' Any key clears the message label, so an error left by a failed DatSetFnc stays
            ' visible only until the next keystroke.
            LblMsg(1).Text = ""
        End If
        ' Up and Down start no move in a combo box; only Tab and Enter do. Because Handled is
        ' never set here, every key still reaches the control as well.
        If TypeOf Me.ActiveControl Is System.Windows.Forms.ComboBox Then
            '(コンボボックス) Shift+Tab 又は Shift+Enterで１つ前の項目，Tab 又は Enterで１つ後の項目へ
            If (e.KeyCode = System.Windows.Forms.Keys.Tab And e.Shift) Or (e.KeyCode = System.Windows.Forms.Keys.Return And e.Shift) Then
                CSR_BACK()
            End If
            If (e.KeyCode = System.Windows.Forms.Keys.Tab And Not e.Shift) Or (e.KeyCode = System.Windows.Forms.Keys.Return And Not e.Shift) Then
                CSR_NEXT()
            End If
        Else
            ' (その他)　↑，Shift+Tab 又は Shift+Enterで１つ前の項目，↓，Tab 又は Enterで１つ後の項目へ
            If e.KeyCode = System.Windows.Forms.Keys.Up Or (e.KeyCode = System.Windows.Forms.Keys.Tab And e.Shift) Or (e.KeyCode = System.Windows.Forms.Keys.Return And e.Shift) Then
                CSR_BACK()
            End If
            If e.KeyCode = System.Windows.Forms.Keys.Down Or (e.KeyCode = System.Windows.Forms.Keys.Tab And Not e.Shift) Or (e.KeyCode = System.Windows.Forms.Keys.Return And Not e.Shift) Then
                CSR_NEXT()
            End If
        End If
        ' F1〜F12のキー操作をCommandButtonのClickイベントにパス
        If e.KeyCode >= System.Windows.Forms.Keys.F1 And e.KeyCode <= System.Windows.Forms.Keys.F12 Then
            ' The button index is the key's offset from F1: F1 maps to CmdFky(0), F8 to CmdFky(7)
            ' and F12 to CmdFky(11). Disabled buttons are skipped.
            If CmdFky(e.KeyCode - System.Windows.Forms.Keys.F1).Enabled = True Then
                CmdFky(e.KeyCode - System.Windows.Forms.Keys.F1).PerformClick()
            End If
        End If
        If e.KeyCode = System.Windows.Forms.Keys.Escape Then
            ' Escape clicks the button at EscapeButtonIndex without the Enabled check that the
            ' F-keys use.
            CmdFky(EscapeButtonIndex).PerformClick()
        End If
    End Sub
#End Region
#Region "カーソル移動共通処理"
    ' カーソルの移動(前の項目)
    Private Sub CSR_BACK()
        ' A backward move calls SET_CSR directly, so invalid input in the current field never
        ' blocks going back.
        CursorControl = 1
        SET_CSR()
    End Sub

    ' カーソルの移動(次の項目)
    Private Sub CSR_NEXT()
        ' CursorControl must be 2 before DatSetFnc runs, because DatSetFnc only commits the field
        ' and shows errors when it is 2.
        CursorControl = 2
        ' A nonzero result leaves focus where it is, with the error message already shown by
        ' DatSetFnc.
        If DatSetFnc() = 0 Then
            SET_CSR()
        End If
    End Sub

    ''' <summary>
    ''' Picks the next control from FocusName, FocusIndex and CursorControl (1 back, 2 forward, any
    ''' other value refocuses the current field). Rows 0 to 9 run Dat, DtA, DtB and then the next
    ''' row's Dat, and likewise DtE, DtF, DtG. A zero value in a row's first or second field ends
    ''' the sequence early and jumps to InputTextBox.
    ''' </summary>
    Private Sub SET_CSR()
        ' アクティブコントロールのタブストップを解除
        Me.ActiveControl.TabStop = False
        Select Case FocusName
            Case "Dat"
                Select Case CursorControl
                    Case 1
                        ' Going back from row 0 stays on TxtDat(0); any other row goes to the
                        ' previous row's DtB.
                        If FocusIndex = 0 Then
                            ' フォーカス移動 txt
                            PELROTEC.BSCSHR.Focus_Set(TxtDat(0))
                        Else
                            ' フォーカス移動 txt
                            PELROTEC.BSCSHR.Focus_Set(TxtDtB(FocusIndex - 1))
                        End If
                    Case 2
                        ' Val turns empty or non-numeric text into 0, so a blank Dat value also
                        ' ends the row and sends focus to InputTextBox.
                        If Val(DatValues(FocusIndex)) = 0 Then
                            ' フォーカス移動 btn
                            PELROTEC.BSCSHR.Focus_Set(InputTextBox)
                        Else
                            ' フォーカス移動 txt
                            PELROTEC.BSCSHR.Focus_Set(TxtDtA(FocusIndex))
                        End If
                    ' This also covers CursorControl 0, which refocuses the field's own text box.
                    Case Else
                        ' フォーカス移動 txt
                        PELROTEC.BSCSHR.Focus_Set(TxtDat(FocusIndex))
                End Select
            Case "DtA"
                Select Case CursorControl
                    Case 1
                        ' フォーカス移動 txt
                        PELROTEC.BSCSHR.Focus_Set(TxtDat(FocusIndex))
                    Case 2
                        If Val(DtAValues(FocusIndex)) = 0 Then
                            ' フォーカス移動 btn
                            PELROTEC.BSCSHR.Focus_Set(InputTextBox)
                        Else
                            ' フォーカス移動 txt
                            PELROTEC.BSCSHR.Focus_Set(TxtDtB(FocusIndex))
                        End If
                    Case Else
                        ' フォーカス移動 txt
                        PELROTEC.BSCSHR.Focus_Set(TxtDtA(FocusIndex))
                End Select
            Case "DtB"
                Select Case CursorControl
                    Case 1
                        ' フォーカス移動 txt
                        PELROTEC.BSCSHR.Focus_Set(TxtDtA(FocusIndex))
                    Case 2
                        ' Row 9 is the last row, so a forward move from it goes to InputTextBox
                        ' instead of indexing TxtDat(10).
                        If FocusIndex = 9 Then
                            ' フォーカス移動 btn
                            PELROTEC.BSCSHR.Focus_Set(InputTextBox)
                        Else
                            ' フォーカス移動 txt
                            PELROTEC.BSCSHR.Focus_Set(TxtDat(FocusIndex + 1))
                        End If
                    Case Else
                        ' フォーカス移動 txt
                        PELROTEC.BSCSHR.Focus_Set(TxtDtB(FocusIndex))
                End Select
            ' DtC is not in the Tab and Enter sequence as an entry target, but moving from it
            ' still follows DtB's rules: back to DtB in the same row, forward to the next row's
            ' Dat.
            Case "DtC"
                Select Case CursorControl
                    Case 1
                        ' フォーカス移動 txt
                        PELROTEC.BSCSHR.Focus_Set(TxtDtB(FocusIndex))
                    Case 2
                        If FocusIndex = 9 Then
                            ' フォーカス移動 btn
                            PELROTEC.BSCSHR.Focus_Set(InputTextBox)
                        Else
                            ' フォーカス移動 txt
                            PELROTEC.BSCSHR.Focus_Set(TxtDat(FocusIndex + 1))
                        End If
                    Case Else
                        ' フォーカス移動 txt
                        PELROTEC.BSCSHR.Focus_Set(TxtDtC(FocusIndex))
                End Select
            Case "DtD"
                Select Case CursorControl
                    Case 1
                        ' Going back from DtD(0) stays on DtD(0).
                        If FocusIndex = 0 Then
                            ' フォーカス移動 txt
                            PELROTEC.BSCSHR.Focus_Set(TxtDtD(0))
                        Else
                            ' フォーカス移動 txt
                            PELROTEC.BSCSHR.Focus_Set(TxtDtD(FocusIndex - 1))
                        End If
                    Case 2
                        ' DtD forms a single chain. At indices 0 and 1 a zero value jumps to
                        ' DtE(0); indices 2 and 3 always go to DtE(0), so DtD(3), which DatSetFnc
                        ' fills, is normally skipped.
                        Select Case FocusIndex
                            Case 0, 1 'FocusIndex = 0,1
                                If Val(DtDValues(FocusIndex)) = 0 Then
                                    ' フォーカス移動 txt
                                    PELROTEC.BSCSHR.Focus_Set(TxtDtE(0))
                                Else
                                    ' フォーカス移動 txt
                                    PELROTEC.BSCSHR.Focus_Set(TxtDtD(FocusIndex + 1))
                                End If
                            Case 2, 3
                                ' フォーカス移動 txt
                                PELROTEC.BSCSHR.Focus_Set(TxtDtE(0))
                            Case Else
                                ' フォーカス移動 txt
                                PELROTEC.BSCSHR.Focus_Set(TxtDtD(FocusIndex + 1))
                        End Select
                    Case Else
                        ' フォーカス移動 txt
                        PELROTEC.BSCSHR.Focus_Set(TxtDtD(FocusIndex))
                End Select
            Case "DtE"
                Select Case CursorControl
                    Case 1
                        ' Going back from DtE(0) lands on DtD(2), the last entry in the DtD chain.
                        If FocusIndex = 0 Then
                            ' フォーカス移動 txt
                            PELROTEC.BSCSHR.Focus_Set(TxtDtD(2))
                        Else
                            ' フォーカス移動 txt
                            PELROTEC.BSCSHR.Focus_Set(TxtDtG(FocusIndex - 1))
                        End If
                    Case 2
                        If Val(DtEValues(FocusIndex)) = 0 Then
                            ' フォーカス移動 btn
                            PELROTEC.BSCSHR.Focus_Set(InputTextBox)
                        Else
                            ' フォーカス移動 txt
                            PELROTEC.BSCSHR.Focus_Set(TxtDtF(FocusIndex))
                        End If
                    Case Else
                        ' フォーカス移動 txt
                        PELROTEC.BSCSHR.Focus_Set(TxtDtE(FocusIndex))
                End Select
            Case "DtF"
                Select Case CursorControl
                    Case 1
                        ' フォーカス移動 txt
                        PELROTEC.BSCSHR.Focus_Set(TxtDtE(FocusIndex))
                    Case 2
                        If Val(DtFValues(FocusIndex)) = 0 Then
                            ' フォーカス移動 btn
                            PELROTEC.BSCSHR.Focus_Set(InputTextBox)
                        Else
                            ' フォーカス移動 txt
                            PELROTEC.BSCSHR.Focus_Set(TxtDtG(FocusIndex))
                        End If
                    Case Else
                        ' フォーカス移動 txt
                        PELROTEC.BSCSHR.Focus_Set(TxtDtF(FocusIndex))
                End Select
            Case "DtG"
                Select Case CursorControl
                    Case 1
                        ' フォーカス移動 txt
                        PELROTEC.BSCSHR.Focus_Set(TxtDtF(FocusIndex))
                    Case 2
                        ' After DtG, the next row starts at DtE, and row 9 ends at InputTextBox.
                        If FocusIndex = 9 Then
                            ' フォーカス移動 btn
                            PELROTEC.BSCSHR.Focus_Set(InputTextBox)
                        Else
                            ' フォーカス移動 txt
                            PELROTEC.BSCSHR.Focus_Set(TxtDtE(FocusIndex + 1))
                        End If
                    Case Else
                        ' フォーカス移動 txt
                        PELROTEC.BSCSHR.Focus_Set(TxtDtG(FocusIndex))
                End Select
            ' DtH follows DtG's rules: back to DtG in the same row, forward to the next row's DtE.
            Case "DtH"
                Select Case CursorControl
                    Case 1
                        ' フォーカス移動 txt
                        PELROTEC.BSCSHR.Focus_Set(TxtDtG(FocusIndex))
                    Case 2
                        If FocusIndex = 9 Then
                            ' フォーカス移動 btn
                            PELROTEC.BSCSHR.Focus_Set(InputTextBox)
                        Else
                            ' フォーカス移動 txt
                            PELROTEC.BSCSHR.Focus_Set(TxtDtE(FocusIndex + 1))
                        End If
                    Case Else
                        ' フォーカス移動 txt
                        PELROTEC.BSCSHR.Focus_Set(TxtDtH(FocusIndex))
                End Select
            ' From the button row, a backward move returns to the last filled row of whichever
            ' grid JikenKey2 selects.
            Case "Cmd", "Kak"
                Select Case CursorControl
                    Case 1 '数量B
                        Select Case JikenKey2
                            Case "0"
                                ' Scans rows 9 down to 1 for the first nonzero DtAValues and
                                ' focuses that row's DtB. Example: values nonzero in rows 0 to 3
                                ' and zero from 4 to 9 give TxtDtB(3). When all rows from 1 to 9
                                ' are zero, focus goes to TxtDtB(0).
                                Dim I As Integer = 9
                                Do
                                    If DtAValues(I) <> 0 Then
                                        ' フォーカス移動 txt
                                        PELROTEC.BSCSHR.Focus_Set(TxtDtB(I))
                                        Exit Sub
                                    End If
                                    I = I - 1
                                Loop While (I >= 1)
                                ' フォーカス移動 txt
                                PELROTEC.BSCSHR.Focus_Set(TxtDtB(0))
                            Case "1"
                                ' Same scan as above, but over DtFValues, landing on TxtDtG.
                                Dim I As Integer = 9
                                Do
                                    If DtFValues(I) <> 0 Then
                                        ' フォーカス移動 txt
                                        PELROTEC.BSCSHR.Focus_Set(TxtDtG(I))
                                        Exit Sub
                                    End If
                                    I = I - 1
                                Loop While (I >= 1)
                                ' フォーカス移動 txt
                                PELROTEC.BSCSHR.Focus_Set(TxtDtG(0))
                        End Select
                    ' A forward move from Kak focuses CmdFky(7), the F8 button in the F-key
                    ' mapping; from Cmd it focuses CmdFky(0).
                    Case 2 '確定
                        ' フォーカス移動 btn
                        If FocusName = "Kak" Then
                            PELROTEC.BSCSHR.Focus_Set(CmdFky(7))
                        Else
                            PELROTEC.BSCSHR.Focus_Set(CmdFky(0))
                        End If
                    Case Else
                        ' フォーカス移動 btn
                        PELROTEC.BSCSHR.Focus_Set(CmdFky(FocusIndex))
                End Select
        End Select
        ' The reset means a later call without CSR_BACK or CSR_NEXT refocuses the current field
        ' instead of moving.
        CursorControl = 0
    End Sub
#End Region

#Region "項目移動処理"
    ' 項目移動処理(DatSetFnc)
    Private Function DatSetFnc() As Integer
        Dim KeyOff As Integer
        Dim ChrTmp As String
        Dim kouinfo As Decimal
        Dim lotinfo As Decimal
        Dim tanka As Long
        Dim ctlInd As Integer
        Dim ctlNam As String
        ' Returns 0 to let a forward move proceed and 1 to block it. It validates the focused
        ' field with ChkDatFnc, recomputes a derived amount when certain fields change, and
        ' commits the field when CursorControl is 2.
        DatSetFnc = 0
        ChrTmp = ""
        ' FocusName and FocusIndex are saved here and restored at the end, so SET_CSR works from
        ' the field where the move started even if the routines called here change them.
        ctlInd = FocusIndex
        ctlNam = FocusName

        KeyOff = 0

        LblMsg(1).Text = ""
        ' JikenKey2 picks which three MSTKAI values feed the amount formula. With any value other
        ' than "0" or "1" they all stay 0, so only the GLBMENGET branch below can run.
        Select Case JikenKey2
            Case "0"  '発注
                kouinfo = PELROTEC.ZALBEFENStart.MSTKAI.KAI032
                lotinfo = PELROTEC.ZALBEFENStart.MSTKAI.KAI033
                tanka = Convert.ToInt64(PELROTEC.ZALBEFENStart.MSTKAI.KAI034)
            Case "1"
                kouinfo = PELROTEC.ZALBEFENStart.MSTKAI.KAI035
                lotinfo = PELROTEC.ZALBEFENStart.MSTKAI.KAI036
                tanka = Convert.ToInt64(PELROTEC.ZALBEFENStart.MSTKAI.KAI037)
        End Select

        Select Case FocusName
            Case "Dat"
                ' ChkDatFnc's result drives everything that follows: 0 means valid, 1 and 2 are
                ' errors with their own messages, and -1 blocks the move as well. DtC and DtH have
                ' no case here, so they always get 0.
                KeyOff = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtDat(FocusIndex), SetDat, FocusIndex)
                If KeyOff = 0 Then
                    ' Val compares numerically, so "010" and "10" count as unchanged and no
                    ' recalculation runs.
                    If Val(TxtDat(FocusIndex).Text) <> Val(DatValues(FocusIndex)) Then
                        '####UPD####
                        Dim QIYMD As Decimal
                        ' On a failed parse QIYMD becomes 0 (Nothing for Decimal), so GLBMENGET is
                        ' called with 0.
                        If Not Decimal.TryParse(TxtDat(FocusIndex).Text, QIYMD) Then QIYMD = Nothing
                        ' Above kouinfo, one tanka is added per started lotinfo step; the 0.01
                        ' offset places an exact boundary in the lower step. Example: kouinfo 100,
                        ' lotinfo 20, tanka 5. QIYMD 120 gives Int(19.99 / 20) + 1 = 1, adding 5.
                        ' QIYMD 150 gives Int(49.99 / 20) + 1 = 3, adding 15. The lotinfo <> 0
                        ' test prevents division by zero.
                        If QIYMD > kouinfo And kouinfo <> 0 And lotinfo <> 0 Then
                            DtCValues(FocusIndex) = PELROTEC.ZalbefenToti.GLBMENGET(JikenKey2, QIYMD) +
                                (Int((QIYMD - (kouinfo + 0.01)) / lotinfo) + 1) * tanka
                        Else
                            DtCValues(FocusIndex) = PELROTEC.ZalbefenToti.GLBMENGET(JikenKey2, QIYMD)
                        End If

                        ' Mode 1 of TxtSetSub is used after the recalculated value is written,
                        ' here to refresh DtC in the same row.
                        Call TxtSetSub("DtC", FocusIndex, 1)
                    End If
                End If
            Case "DtA"
                KeyOff = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtDtA(FocusIndex), SetDtA, FocusIndex)
            Case "DtB"
                KeyOff = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtDtB(FocusIndex), SetDtB, FocusIndex)
            Case "DtD"
                KeyOff = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtDtD(FocusIndex), SetDtD, FocusIndex)
                If KeyOff = 0 Then
                    '####UPD####
                    Select Case FocusIndex
                        ' Only DtD(0) feeds a calculation; its result goes to DtD(3) in the same
                        ' chain instead of a parallel row.
                        Case 0
                            If Val(TxtDtD(FocusIndex).Text) <> Val(DtDValues(FocusIndex)) Then
                                '####UPD####
                                ' データをワークに転送
                                Dim QIYMD As Decimal
                                If Not Decimal.TryParse(TxtDtD(FocusIndex).Text, QIYMD) Then QIYMD = Nothing
                                If QIYMD > kouinfo And kouinfo <> 0 And lotinfo <> 0 Then
                                    DtDValues(3) = PELROTEC.ZalbefenToti.GLBMENGET(JikenKey2, QIYMD) +
                                        (Int((QIYMD - (kouinfo + 0.01)) / lotinfo) + 1) * tanka
                                Else
                                    DtDValues(3) = PELROTEC.ZalbefenToti.GLBMENGET(JikenKey2, QIYMD)
                                End If
                                Call TxtSetSub("DtD", 3, 1)
                            End If
                    End Select
                End If
            Case "DtE"
                KeyOff = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtDtE(FocusIndex), SetDtE, FocusIndex)
                If KeyOff = 0 Then
                    If Val(TxtDtE(FocusIndex).Text) <> Val(DtEValues(FocusIndex)) Then
                        '####UPD####
                        Dim QIYMD As Decimal
                        If Not Decimal.TryParse(TxtDtE(FocusIndex).Text, QIYMD) Then QIYMD = Nothing
                        ' Same formula as for Dat, but a changed DtE value updates DtH in the same
                        ' row.
                        If QIYMD > kouinfo And kouinfo <> 0 And lotinfo <> 0 Then
                            DtHValues(FocusIndex) = PELROTEC.ZalbefenToti.GLBMENGET(JikenKey2, QIYMD) +
                                (Int((QIYMD - (kouinfo + 0.01)) / lotinfo) + 1) * tanka
                        Else
                            DtHValues(FocusIndex) = PELROTEC.ZalbefenToti.GLBMENGET(JikenKey2, QIYMD)
                        End If

                        Call TxtSetSub("DtH", FocusIndex, 1)
                    End If
                End If
            Case "DtF"
                KeyOff = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtDtF(FocusIndex), SetDtF, FocusIndex)
            Case "DtG"
                KeyOff = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtDtG(FocusIndex), SetDtG, FocusIndex)
        End Select
        ' The error messages and the commit (TxtSetSub mode 2) happen only for a forward move.
        Select Case CursorControl
            Case 2 '確定
                Select Case KeyOff
                    Case 0
                        DatSetFnc = 0
                        ' 項目確定処理
                        Call TxtSetSub(FocusName, FocusIndex, 2)
                    Case 1
                        DatSetFnc = 1
                        '###2
                        LblMsg(1).Text = "入力内容に誤りがあります。データを確認して下さい。"
                    Case 2
                        DatSetFnc = 1
                        '###2
                        LblMsg(1).Text = "入力値が上限を越えています。データを確認して下さい。"
                    ' -1 blocks the move like the other errors, and the label is set from ChrTmp.
                    Case -1
                        DatSetFnc = 1
                        '###2
                        LblMsg(1).Text = ChrTmp
                End Select
        End Select
        ' テキスト選択
        Select Case FocusName
            ' The current field's text is selected even when the move proceeds; this runs before
            ' SET_CSR changes focus.
            Case "Dat"
                PELROTEC.BSCSHR.Sel_Set(TxtDat(FocusIndex))
            Case "DtA"
                PELROTEC.BSCSHR.Sel_Set(TxtDtA(FocusIndex))
            Case "DtB"
                PELROTEC.BSCSHR.Sel_Set(TxtDtB(FocusIndex))
            Case "DtC"
                PELROTEC.BSCSHR.Sel_Set(TxtDtC(FocusIndex))
            Case "DtD"
                PELROTEC.BSCSHR.Sel_Set(TxtDtD(FocusIndex))
            Case "DtE"
                PELROTEC.BSCSHR.Sel_Set(TxtDtE(FocusIndex))
            Case "DtF"
                PELROTEC.BSCSHR.Sel_Set(TxtDtF(FocusIndex))
            Case "DtG"
                PELROTEC.BSCSHR.Sel_Set(TxtDtG(FocusIndex))
            Case "DtH"
                PELROTEC.BSCSHR.Sel_Set(TxtDtH(FocusIndex))
        End Select
        ' Restoring the saved values undoes any change made to FocusName or FocusIndex by the
        ' called routines.
        FocusName = ctlNam
        FocusIndex = ctlInd
    End Function
#End Region
#Region "画面内ユーザー操作部品"
    ' ユーザー操作部品
#End Region
End Class
