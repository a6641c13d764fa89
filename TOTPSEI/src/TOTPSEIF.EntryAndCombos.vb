' Drives keyboard navigation, field validation and combo-box reactions for an entry form. The form
' has header text boxes (TxtDat), header combos (CmbDat), table rows of text boxes TbA–TbG, and
' row combos CmbTbA and CmbTbD. Handlers record the current field in the shared
' FocusName/FocusIndex pair and set CursorControlState: 1 means back, 2 means forward, anything
' else means stay. SET_CSR then picks the next control and resets that state to 0. DatSetFnc
' checks the field named by the pair, reports errors in LblMsg(1) only on a forward move, and puts
' the pair back before returning. Combo choices copy their value into DataValues or
' TableIntValuesA, refresh the paired text through TxtSetSub, then move focus.
Option Strict Off
Option Explicit On

Imports PELROTEC.BSCSHR
Imports PELROTEC.ZALBEFENStart

Partial Public Class TOTPSEIF
    Inherits System.Windows.Forms.Form

    '============================================================================
    '   クラス変数定義
    '============================================================================

    '----------------------------------------------------------------------------
    '   項目移動制御
    '----------------------------------------------------------------------------
    Private Sub SET_CSR()
        ' The control being left loses its TabStop; where focus goes next is chosen only by the
        ' Select below.
        Me.ActiveControl.TabStop = False
        ' Header boxes: state 1 steps back one index, with box 0 staying put, state 2 steps
        ' forward with special cases, and any other state refocuses the current box.
        Select Case FocusName
            Case "Dat"
                Select Case CursorControlState
                    Case 1
                        If FocusIndex = 0 Then
                            Focus_Set(TxtDat(0))
                        Else
                            Focus_Set(TxtDat(FocusIndex - 1))
                        End If
                    Case 2
                        Select Case FocusIndex
                            ' From box 1 the class combo CmbDat(0) is enabled before moving on to
                            ' box 2.
                            Case 1                          'データ区分のみコントロール制御
                                CmbDat(0).Enabled = True
                                Focus_Set(TxtDat(FocusIndex + 1))
                            Case 2
                                ' Moving past box 2 while date box 3 is blank or zero fills it
                                ' with today's date as an eight-digit yyyyMMdd string and commits
                                ' it.
                                If Val(TxtDat(3).Text) = 0 Then
                                    TxtDat(3).Text = Format(Now, "yyyyMMdd")
                                    TxtSetSub("Dat", 3, 2)
                                End If
                                Focus_Set(TxtDat(FocusIndex + 1))
                            Case MAXDAT                     'ジャンプ有
                                Dim objDatClass As Object
                                ' The last header box branches on the class in DataValues(2):
                                ' classes 1 and 4 go straight to ConfirmTextBox, while any other
                                ' class, e.g. 3, enters the table at TxtTbB(0).
                                objDatClass = Int(DataValues(2))
                                If objDatClass = 1 Or objDatClass = 4 Then
                                    Focus_Set(ConfirmTextBox)
                                Else
                                    Focus_Set(TxtTbB(0))
                                End If
                            Case Else
                                Focus_Set(TxtDat(FocusIndex + 1))
                        End Select
                    Case Else
                        Focus_Set(TxtDat(FocusIndex))
                End Select

            Case "Cmb"
                ' Combos: back from combo 0 stays on it, back from combo MAXCMB returns to the
                ' last header box, and back from any other goes to the previous combo; forward
                ' from combo 0 goes to date box TxtDat(3).
                Select Case CursorControlState
                    Case 1
                        If FocusIndex = 0 Then
                            Focus_Set(CmbDat(0))
                        Else
                            If (FocusIndex = MAXCMB) Then
                                Focus_Set(TxtDat(MAXDAT))
                            Else
                                Focus_Set(CmbDat(FocusIndex - 1))
                            End If
                        End If
                    Case 2
                        Select Case FocusIndex
                            Case 0
                                Focus_Set(TxtDat(3))
                            Case MAXCMB                                      'ジャンプ有
                                Focus_Set(ConfirmTextBox)
                            Case Else
                                Focus_Set(CmbDat(FocusIndex + 1))
                        End Select
                    Case Else
                        Focus_Set(CmbDat(FocusIndex))
                End Select

            Case "CTbA"
                ' Row combos: back goes to the text box of the same row (TxtTbA or TxtTbD),
                ' forward to the next column of that row.
                Select Case CursorControlState
                    Case 1
                        Focus_Set(TxtTbA(FocusIndex))
                    Case 2
                        Focus_Set(TxtTbB(FocusIndex))
                    Case Else
                        Focus_Set(CmbTbA(FocusIndex))
                End Select


            Case "CTbD"
                Select Case CursorControlState
                    Case 1
                        Focus_Set(TxtTbD(FocusIndex))
                    Case 2
                        Focus_Set(TxtTbE(FocusIndex))
                    Case Else
                        Focus_Set(CmbTbD(FocusIndex))
                End Select

            Case "Chk"
                Select Case CursorControlState
                    ' Check boxes: only indexes 0 and 1 react to a backward move, and a state
                    ' other than 1 or 2 leaves focus where it is.
                    Case 1           'SHITF+TAB
                        Select Case FocusIndex
                            Case 0, 1
                                Focus_Set(TxtDat(MAXDAT))
                        End Select
                    Case 2
                        Focus_Set(ConfirmTextBox)
                End Select
            Case "TbA"
                ' Rows are walked column by column A, B, C, G; backward from column A goes to the
                ' G box of the previous row, or to the last header box on row 0.
                Select Case CursorControlState
                    Case 1        'Shift + TAB
                        If FocusIndex = 0 Then
                            Focus_Set(TxtDat(MAXDAT))
                        Else
                            Focus_Set(TxtTbG(FocusIndex - 1))
                        End If
                    Case 2
                        Focus_Set(TxtTbB(FocusIndex))
                    Case Else
                        Focus_Set(TxtTbA(FocusIndex))
                End Select
            Case "TbB"
                Select Case CursorControlState
                    Case 1
                        Focus_Set(TxtTbA(FocusIndex))
                    Case 2
                        Focus_Set(TxtTbC(FocusIndex))
                    Case Else
                        Focus_Set(TxtTbB(FocusIndex))
                End Select
            Case "TbC"
                Select Case CursorControlState
                    Case 1
                        Focus_Set(TxtTbB(FocusIndex))
                    Case 2
                        Focus_Set(TxtTbG(FocusIndex))
                    Case Else
                        Focus_Set(TxtTbC(FocusIndex))
                End Select
            Case "TbG"
                Select Case CursorControlState
                    Case 1
                        Focus_Set(TxtTbC(FocusIndex))
                    Case 2
                        ' Forward from G jumps to column B of the next row, skipping A; after row
                        ' MAXTBL it ends at ConfirmTextBox.
                        If FocusIndex = MAXTBL Then
                            Focus_Set(ConfirmTextBox)
                        Else
                            Focus_Set(TxtTbB(FocusIndex + 1))
                        End If
                    Case Else
                        Focus_Set(TxtTbG(FocusIndex))
                End Select
            ' The D, E, F walk mirrors A, B, C, but backward from D also lands on the G column of
            ' the previous row, and a state other than 1 or 2 does nothing here.
            Case "TbD"    'TbDから
                Select Case CursorControlState
                    Case 1           'Shift + TAB
                        If FocusIndex = 0 Then
                            Focus_Set(TxtDat(MAXDAT))
                        Else
                            Focus_Set(TxtTbG(FocusIndex - 1))
                        End If
                    Case 2
                        Focus_Set(TxtTbE(FocusIndex))
                End Select
            Case "TbE"
                Select Case CursorControlState
                    Case 1
                        Focus_Set(TxtTbD(FocusIndex))
                    Case 2
                        Focus_Set(TxtTbF(FocusIndex))
                    Case Else
                        Focus_Set(TxtTbE(FocusIndex))
                End Select
            Case "TbF"
                Select Case CursorControlState
                    Case 1
                        Focus_Set(TxtTbE(FocusIndex))
                    Case 2
                        ' Forward from F goes to column A of the next row, or to ConfirmTextBox
                        ' after row MAXTBL.
                        If FocusIndex = MAXTBL Then
                            Focus_Set(ConfirmTextBox)
                        Else
                            Focus_Set(TxtTbA(FocusIndex + 1))
                        End If
                    Case Else
                        Focus_Set(TxtTbF(FocusIndex))
                End Select
            Case "Kak", "Cmd"
                ' Confirm box and command buttons: backward returns to the last G box when Panel2
                ' is enabled and otherwise to the last header box; forward reaches CmdFky(1) from
                ' both.
                Select Case CursorControlState
                    Case 1
                        If Panel2.Enabled = True Then
                            Focus_Set(TxtTbG(MAXTBL))
                        Else
                            Focus_Set(TxtDat(MAXDAT))
                        End If
                    Case 2
                        If FocusName = "Kak" Then
                            Focus_Set(CmdFky(1))
                        Else
                            Focus_Set(CmdFky(1))
                        End If
                    Case Else
                        Focus_Set(CmdFky(0))
                End Select
        End Select
        ' Because the state is reset to 0, a later call that does not set it again refocuses the
        ' current field instead of moving.
        CursorControlState = 0
    End Sub

    '----------------------------------------------------------------------------
    '   入力値チェック
    '       戻り値  0=OK 1=NG
    '----------------------------------------------------------------------------
    Private Function DatSetFnc() As Integer
        ' The field is checked through TxtObj.ChkDatFnc plus field-specific rules, and the result
        ' is kept in ChkRet: 0 ok, 1 bad input, 2 over the upper limit, or -1 with its own text in
        ' MsgStr.
        DatSetFnc = 0
        Dim MsgStr As String = ""           'エラーメッセージ
        Dim FcsIndSav As Integer : FcsIndSav = FocusIndex       ' 処理中インデックスの退避
        Dim FcsNamSav As String : FcsNamSav = FocusName        ' 処理中項目名の退避
        Dim ChkRet As Integer = 0
        LblMsg(1).Text = ""
        Select Case FocusName

            Case "Dat"
                ChkRet = TxtObj.ChkDatFnc(TxtDat(FocusIndex), SetDat, FocusIndex)
                ' A nonzero code from the check skips the per-field steps and goes on to the
                ' message, the selection and the restore of the saved focus state below.
                If ChkRet = 0 Then
                    Select Case FocusIndex
                        Case 1
                            ' Box 1: an unchanged value returns 0 at once, skipping the text
                            ' selection and the restore at the end. A nonzero DAT_GET result loads
                            ' the record through HsuDat_Get and also returns 0, while a zero
                            ' result falls through to the not-registered message.
                            If Val(TxtDat(FocusIndex).Text) = Val(DataValues(FocusIndex)) Then Exit Function
                            If (DAT_GET(TxtDat(FocusIndex).Text) <> 0) Then
                                TxtSetSub(FocusName, FocusIndex, 2)
                                HsuDat_Get(TxtDat(FocusIndex).Text)
                                Exit Function
                            End If
                            ChkRet = -1
                            MsgStr = "入力された受付番号の事件簿は登録されていません。データを確認して下さい。"

                        Case 2
                            If Val(TxtDat(FocusIndex).Text) = Val(DataValues(FocusIndex)) Then Exit Function
                            ' Box 2 pushes its number into CmbDat(0) as a plain integer string,
                            ' e.g. text "3" becomes "3"; if the combo then reports an empty
                            ' selected value, the code becomes 1.
                            CmbDat(0).SelectedValue = Format(Val(TxtDat(2).Text), "0")
                            If CmbDat(0).SelectedValue = "" Then ChkRet = 1
                            ' DataValues(4) is derived whatever the code is: a value of 3 gives 1
                            ' and any other gives 2, and box 4 is refreshed even when code 1 was
                            ' just set.
                            If Val(TxtDat(FocusIndex).Text) = 3 Then
                                DataValues(4) = 1
                            Else
                                DataValues(4) = 2
                            End If
                            TxtSetSub("Dat", 4, 1)
                        Case 3
                            ' A blank or zero date is accepted unchecked; otherwise a nonzero
                            ' DATE_CHG result is reported as a bad date.
                            If Val(TxtDat(FocusIndex).Text) = 0 Then Exit Function
                            If TxtObj.DATE_CHG(TxtDat(FocusIndex).Text, 0, 0) <> 0 Then
                                ChkRet = -1
                                MsgStr = "日付に誤りがあります。データを確認して下さい。"
                            End If
                    End Select
                End If

            Case "TbA"
                ' Table columns are checked against SetTbl by column number: A and D share 0, B
                ' and E 1, C and F 2, G 3. A valid A or D value is also mirrored into that row's
                ' combo.
                ChkRet = TxtObj.ChkDatFnc(TxtTbA(FocusIndex), SetTbl, 0)
                If ChkRet = 0 Then CmbTbA(FocusIndex).SelectedValue = Format(Val(TxtTbA(FocusIndex).Text), "0")
            Case "TbB"
                ChkRet = TxtObj.ChkDatFnc(TxtTbB(FocusIndex), SetTbl, 1)
            Case "TbC"
                ChkRet = TxtObj.ChkDatFnc(TxtTbC(FocusIndex), SetTbl, 2)
            Case "TbD"
                ChkRet = TxtObj.ChkDatFnc(TxtTbD(FocusIndex), SetTbl, 0)
                If ChkRet = 0 Then CmbTbD(FocusIndex).SelectedValue = Format(Val(TxtTbD(FocusIndex).Text), "0")
            Case "TbE"
                ChkRet = TxtObj.ChkDatFnc(TxtTbE(FocusIndex), SetTbl, 1)
            Case "TbF"
                ChkRet = TxtObj.ChkDatFnc(TxtTbF(FocusIndex), SetTbl, 2)
            Case "TbG"
                ChkRet = TxtObj.ChkDatFnc(TxtTbG(FocusIndex), SetTbl, 3)
                If ChkRet = 0 Then                                     '0425
                    ' Column G must be nonzero once B or E of the same row holds text; e.g. B
                    ' filled with G "0" yields -1 and the ratio-missing message.
                    If Trim(TxtTbB(FocusIndex).Text) <> "" Or _
                       Trim(TxtTbE(FocusIndex).Text) <> "" Then
                        If Val(TxtTbG(FocusIndex).Text) = 0 Then           '0425
                            ChkRet = -1                                         '0425
                            MsgStr = "分割率が入力されていません。データを確認して下さい。"   '0425
                        End If
                    End If
                End If
        End Select

        ' Codes become a return value and a message only on a forward move. For state 0 or 1, or
        ' any code outside 0, 1, 2 and -1, the function returns 0 and LblMsg(1) stays blank.
        If CursorControlState = 2 Then
            Select Case ChkRet
                Case 0      ' 次項目へ
                    DatSetFnc = 0
                    ' On success, TxtSetSub commits the field in mode 2 before focus moves on.
                    TxtSetSub(FocusName, FocusIndex, 2)

                Case 1      ' 当項目へ
                    DatSetFnc = 1
                    LblMsg(1).Text = "入力内容に誤りがあります。データを確認して下さい。"
                Case 2      ' 当項目へ
                    DatSetFnc = 1
                    LblMsg(1).Text = "入力値が上限を越えています。データを確認して下さい。"
                Case -1
                    DatSetFnc = 1
                    LblMsg(1).Text = MsgStr
            End Select
        End If

        ' Every path that reaches here reselects the text of the checked box, so after an error
        ' the user is left in a selected field.
        Select Case FocusName
            Case "Dat"
                Sel_Set(TxtDat(FocusIndex))
            Case "TbA"
                Sel_Set(TxtTbA(FocusIndex))
            Case "TbB"
                Sel_Set(TxtTbB(FocusIndex))
            Case "TbC"
                Sel_Set(TxtTbC(FocusIndex))
            Case "TbD"
                Sel_Set(TxtTbD(FocusIndex))
            Case "TbE"
                Sel_Set(TxtTbE(FocusIndex))
            Case "TbF"
                Sel_Set(TxtTbF(FocusIndex))
            Case "TbG"
                Sel_Set(TxtTbG(FocusIndex))
        End Select

        ' Restores the pair saved on entry, undoing any change the calls above made to it.
        FocusName = FcsNamSav : FocusIndex = FcsIndSav
    End Function

    '----------------------------------------------------------------------------
    '   ラベル設定サブ
    '----------------------------------------------------------------------------
    Private Sub LblSetSub(FNam, FInd)
        ' Only two cases act: header box 2 switches input enabling through
        ' InputItem_EnabledChange, and check box 1 sets LblSyr to B5 portrait when checked or A4
        ' portrait when not.
        Select Case FNam
            Case "Dat"
                Select Case FInd
                    Case 2
                        ' 分割・不動産の切替制御
                        InputItem_EnabledChange()
                End Select
            Case "Chk"
                Select Case FInd
                    Case 1
                        If ChkBox(FInd).Checked = True Then

                            LblSyr.Text = "B5縦"
                        Else
                            LblSyr.Text = "A4縦"
                        End If

                End Select
        End Select
    End Sub

    Private Sub CmbDat_Enter(sender As Object, e As EventArgs) Handles PrintTypeComboBox.Enter
        'フォーカスが設定された時


        FocusName = "Cmb"
        ' The index is parsed from the sender's name: "CmbDat0" gives 0, and a name without that
        ' prefix, such as "PrintTypeComboBox", passes through Replace unchanged so Val also yields
        ' 0.
        FocusIndex = Val(Replace(sender.name, "CmbDat", ""))
        ' Shows the input guidance for this control in LblMsg(0) before FNC_SET runs.
        LblMsg(0).Text = ctlInpMsg(sender.name)

        FNC_SET()
    End Sub

    Private Sub CmbDat_Leave(sender As Object, e As EventArgs) Handles PrintTypeComboBox.Leave

        FocusName = "Cmb"
        FocusIndex = Val(Replace(sender.name, "CmbDat", ""))

        ' CmbDatからフォーカスが外れる時に選択項目リストを非表示にする    'Cmb
        NextTextBox.Enabled = False
        TxtPre.Enabled = False
    End Sub

    Private Sub CmbDat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles PrintTypeComboBox.SelectedIndexChanged


        ' The name is split by position: "CmbDat2" gives Nam "Dat" and Index 2, while
        ' "PrintTypeComboBox" has letters from position 7, so Index is 0.
        Dim Nam As Object = Mid(sender.name, 4, 3)
        Dim Index As Integer
        Index = Val(Mid(sender.name, 7))

        ' Acts only while the combo is the field being edited. Programmatic changes therefore pass
        ' without side effects, such as DatSetFnc setting CmbDat(0) while FocusName is "Dat".
        If FocusName = "Cmb" Then
            'コンボボックス連動処理                                           ' 1111 03/31
            Select Case Index
                ' Combos 0 to 3 record their position in SelectedComboIndex; higher indexes use
                ' SelectedComboIndex2.
                Case 0 To 3
                    SelectedComboIndex = CmbDat(Index).SelectedIndex
                Case Else
                    SelectedComboIndex2 = CmbDat(Index).SelectedIndex
            End Select

            Select Case Index
                Case 0
                    ' A chosen class is copied into DataValues(2) and header box 2 is refreshed.
                    ' State 0 is then set so SET_CSR refocuses TxtDat(3) through its default
                    ' branch.
                    DataValues(2) = CmbDat(Index).SelectedValue

                    TxtSetSub("Dat", 2, 1)
                    LblSetSub("Dat", 0)
                    FocusName = "Dat" : FocusIndex = 3 : CursorControlState = 0
                    Call SET_CSR()

                    ' The today-date default and the class-to-DataValues(4) rule from SET_CSR and
                    ' DatSetFnc are repeated here, so a combo choice leaves the same state as
                    ' typing the class into box 2.
                    If Val(TxtDat(3).Text) = 0 Then
                        TxtDat(3).Text = Format(Now, "yyyyMMdd")
                        TxtSetSub("Dat", 3, 2)
                    End If

                    If Val(DataValues(2)) = 3 Then
                        DataValues(4) = 1           ' 分割
                    Else
                        DataValues(4) = 2           ' 不動産
                    End If
                    TxtSetSub("Dat", 4, 1)
                    ' Class 1 also clears ChkBox01 and ChkBox03.
                    If Val(DataValues(2)) = 1 Then        '20200520
                        ChkBox01.Checked = False
                        ChkBox03.Checked = False
                    End If
            End Select
        End If

    End Sub

    Private Sub CmbTbA_Enter(sender As Object, e As EventArgs)

        'フォーカスが設定された時

        FocusName = "CTbA"
        ' Uses the same name-to-index parsing with the CmbTbA prefix, so "CmbTbA5" gives row 5;
        ' FocusName "CTbA" routes SET_CSR to its row-combo branch.
        FocusIndex = Val(Replace(sender.name, "CmbTbA", ""))
        LblMsg(0).Text = ctlInpMsg(sender.name)


        FNC_SET()
    End Sub

    Private Sub CmbTbA_Leave(sender As Object, e As EventArgs)

        'フォーカスが外れる時

        FocusName = "CTbA"
        FocusIndex = Val(Replace(sender.name, "CmbTbA", ""))

        ' CmbTbAからフォーカスが外れる時に選択項目リストを非表示にする    'Cmb
        NextTextBox.Enabled = False
        TxtPre.Enabled = False
    End Sub

    Private Sub CmbTbA_SelectedIndexChanged(sender As Object, e As EventArgs)
        If FocusName = "CTbA" Then
            'コンボボックス連動処理                                           ' 1111 03/31
            TableIntValuesA(FocusIndex) = CmbTbA(FocusIndex).SelectedValue
            TxtSetSub("TbA", FocusIndex, 1)
            CursorControlState = 2
            SET_CSR()

        End If

    End Sub

    Private Sub CmbTbD_Enter(sender As Object, e As EventArgs)

        'フォーカスが設定された時

        FocusName = "CTbD"
        ' The row comes from names such as "CmbTbD3", which gives 3; FocusName "CTbD" makes
        ' SET_CSR pick between TxtTbD and TxtTbE of that row.
        FocusIndex = Val(Replace(sender.name, "CmbTbD", ""))
        LblMsg(0).Text = ctlInpMsg(sender.name)

        FNC_SET()
    End Sub

    Private Sub CmbTbD_Leave(sender As Object, e As EventArgs)

        'フォーカスが外れる時
        FocusName = "CTbD"
        FocusIndex = Val(Replace(sender.name, "CmbTbD", ""))

        ' CmbTbDからフォーカスが外れる時に選択項目リストを非表示にする    'Cmb
        NextTextBox.Enabled = False
        TxtPre.Enabled = False
    End Sub

End Class
