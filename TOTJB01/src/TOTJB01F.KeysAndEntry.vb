' Handles keyboard navigation and field entry checks for the form's key, data and extra input
' groups. Form_KeyDown turns movement keys into CSR_BACK or CSR_NEXT and function keys into clicks
' on the CmdFky buttons. A forward move first runs DatSetFnc, which checks the field named by
' FcsNam and FcsInd and, only on success, copies its text into the WrkKey, WrkDat or WrkDtA work
' arrays through TxtSetSub. SET_CSR then picks the next control from a fixed table for each group.
' CSR_CTL (1 back, 2 forward, reset to 0 afterwards) is shared state that DatSetFnc and SET_CSR
' both read, so it must be set before either is called.
Imports System.Math
Imports PELROTEC
Imports PELROTEC.BSCSHR
Imports PELROTEC.ZALBEFENStart

Partial Public Class TOTJB01F
    Inherits System.Windows.Forms.Form

#Region "定数定義 MAXDAT MAXFKY"
#End Region

#Region "変数宣言 SetKey SetDat WrkKey WrkDat WrkDtA BeforeIraiInfo"

#End Region

#Region "TxtKEY_Enter Form_KeyDown イベント処理"
    ''' <summary>
    ''' Any key first clears the error line LblMsg(1), so a message from the last failed check lasts
    ''' only until the next key press.
    ''' </summary>
    Private Sub Form_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If LblMsg(1).Text <> "" Then LblMsg(1).Text = ""
        ' In a combo box, Up and Down are not mapped to movement, so the arrow keys stay with the
        ' combo's own list.
        If TypeOf Me.ActiveControl Is ComboBox Then
            '---Comboボックスでのフォーカス移動
            If ((e.KeyCode = Keys.Tab) And (e.Shift = True)) Or (e.KeyCode = Keys.Enter And e.Shift = True) Then CSR_BACK()
            If ((e.KeyCode = Keys.Tab) And (e.Shift = False)) Or (e.KeyCode = Keys.Enter And e.Shift = False) Then CSR_NEXT()
        ElseIf (FcsNam = "Dat") And (FcsInd = 22) Then
            '---コメントのところ
            If (e.KeyCode = Keys.Enter And e.Control = True) Then Exit Sub
            ' In the multi-line remark field, Ctrl+Enter has already returned, which also skips
            ' the function-key checks below. Up and Down are not mapped here, so the arrows move
            ' inside the text.
            If ((e.KeyCode = Keys.Tab) And (e.Shift = True)) Or (e.KeyCode = Keys.Enter And e.Shift = True) Then CSR_BACK()
            If ((e.KeyCode = Keys.Tab) And (e.Shift = False)) Or (e.KeyCode = Keys.Enter And e.Shift = False) Then CSR_NEXT()
        Else
            'フォーカス移動（後）ｅｎｔｅｒ,タブ,下矢印（上へ）
            If (e.KeyCode = Keys.Up) Or ((e.KeyCode = Keys.Tab) And (e.Shift = True)) Or (e.KeyCode = Keys.Enter And e.Shift = True) Then CSR_BACK()
            If (e.KeyCode = Keys.Down) Or ((e.KeyCode = Keys.Tab) And (e.Shift = False)) Or (e.KeyCode = Keys.Enter And e.Shift = False) Then CSR_NEXT()
        End If

        ' F1 to F12 map to CmdFky indexes 0 to 11 by offset from Keys.F1; for example, F5 gives 4.
        ' A key whose button is disabled does nothing.
        If e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F12 Then
            If CmdFky(e.KeyCode - Keys.F1).Enabled = True Then CmdFky(e.KeyCode - Keys.F1).PerformClick()
        End If
        ' Escape clicks the CmdFky button at index MAXFKY.
        If e.KeyCode = Keys.Escape Then CmdFky(MAXFKY).PerformClick()
    End Sub
#End Region

#Region "CSR_BACK CSR_NEXT 移動キーの動作"
    ''' <summary>
    ''' Moving back runs no check, so the text of the field being left is neither validated nor
    ''' stored in the work arrays.
    ''' </summary>
    Private Sub CSR_BACK()
        CSR_CTL = 1
        Call SET_CSR()
    End Sub

    ''' <summary>
    ''' The focus moves only when DatSetFnc returns 0. On an error the focus stays on the field and
    ''' LblMsg(1) holds the reason. CSR_CTL must be 2 before the call, because DatSetFnc stores the
    ''' value only in that case.
    ''' </summary>
    Private Sub CSR_NEXT()
        CSR_CTL = 2
        If DatSetFnc() = 0 Then Call SET_CSR()
    End Sub
#End Region

#Region "SET_CSR(前へ・後へのフォーカス制御 )"
    ''' <summary>
    ''' Picks the next control from FcsNam, FcsInd and CSR_CTL, then resets CSR_CTL to 0. A group
    ''' name not listed below, such as "Cmb" set by the combo Enter handler, moves no focus.
    ''' </summary>
    Private Sub SET_CSR()

        ' The control being left loses its tab stop, so the moves chosen here take the place of
        ' the default tab order.
        ActiveControl.TabStop = False

        '------------------------------------------------------------
        '       フォーカス移動（キーイベント以外）
        '------------------------------------------------------------

        Select Case FcsNam
            Case "Key"
                '-----Key
                Select Case CSR_CTL
                    Case 1
                        '-----前へ
                        Select Case FcsInd
                            Case 0
                                Focus_Set(TxtKey(0))
                            Case 2
                                ' Going back from key 2 calls CLR_SUB(1) before the focus returns
                                ' to key 1.
                                CLR_SUB(1)
                                Focus_Set(TxtKey(FcsInd - 1))
                            Case 3
                                ' Going back to key 2 re-enables combo 0, which the forward move
                                ' from key 3 disables.
                                CmbDat(0).Enabled = True
                                Focus_Set(TxtKey(FcsInd - 1))
                            Case Else
                                Focus_Set(TxtKey(FcsInd - 1))
                        End Select

                    Case 2
                        '後へ
                        Select Case FcsInd
                            Case 1
                                ' Each forward key step calls DAT_GET with its own argument after
                                ' the value has been committed, so WrkKey already holds the new
                                ' key.
                                DAT_GET(1)
                                CmbDat(0).Enabled = True
                                Focus_Set(TxtKey(FcsInd + 1))
                            Case 2
                                DAT_GET(2)
                                Focus_Set(TxtKey(FcsInd + 1))
                            Case 3
                                DAT_GET(0)
                                ' The focus is parked on TxtCsr before key boxes 0 to 3 and combo
                                ' 0 are disabled, so the control being disabled does not hold the
                                ' focus.
                                Focus_Set(TxtCsr)
                                Dim i As Integer
                                For i = 0 To 3
                                    TxtKey(i).Enabled = False
                                Next
                                CmbDat(0).Enabled = False

                                ' This is a string comparison on the committed key 3, so "91" goes
                                ' on to key 4 and "12" goes straight to the first data field.
                                If WrkKey(FcsInd) >= "90" Then
                                    Focus_Set(TxtKey(FcsInd + 1))
                                Else
                                    Focus_Set(TxtDat(0))
                                End If

                            Case 4
                                Focus_Set(TxtDat(0))
                            Case Else
                                Focus_Set(TxtKey(FcsInd + 1))
                        End Select
                        ' The previous position is saved only on forward moves within the key
                        ' group.
                        OldNam = FcsNam                         '1つ前の情報保存
                        OldInd = FcsInd
                    Case Else
                        Call Focus_Set(TxtKey(FcsInd))      'ｶｰｿﾙ位置はそのまま
                End Select

            Case "Dat"
                '-----Dat
                Select Case CSR_CTL
                    Case 1
                        '前へ
                        Select Case FcsInd
                            Case 0
                                ' This mirrors the forward rule: the first data field returns to
                                ' key 4 only when key 3 is "90" or above as a string.
                                If WrkKey(3) >= "90" Then
                                    Focus_Set(TxtKey(4))
                                Else
                                    Focus_Set(TxtKey(3))
                                End If

                            ' Moves between fields 4 and 7 skip fields 5 and 6 in both directions.
                            Case 7
                                Focus_Set(TxtDat(FcsInd - 3))
                            Case Else
                                Focus_Set(TxtDat(FcsInd - 1))
                        End Select

                    Case 2
                        '後へ
                        Select Case FcsInd
                            Case 0
                                ' When OTHER_FLG is 1, a forward move from field 0 jumps straight
                                ' to field 29, passing over fields 1 to 28.
                                If OTHER_FLG = 1 Then
                                    Focus_Set(TxtDat(29))
                                Else
                                    Focus_Set(TxtDat(FcsInd + 1))
                                End If

                            Case 4
                                Focus_Set(TxtDat(FcsInd + 3))

                            ' The last data field leads on to TxtKak.
                            Case 33
                                Focus_Set(TxtKak)
                            Case Else
                                Focus_Set(TxtDat(FcsInd + 1))
                        End Select

                    Case Else
                        Call Focus_Set(TxtDat(FcsInd))      'ｶｰｿﾙ位置はそのまま
                End Select

            Case "DtA"
                '-----DtA
                Select Case CSR_CTL
                    Case 1
                        '前へ
                        Select Case FcsInd
                            ' For both directions, extra field 0 leads to data field 3 and extra
                            ' field 1 leads to data field 5. Any other index leaves the focus
                            ' where it is.
                            Case 0
                                Focus_Set(TxtDat(3))
                            Case 1
                                Focus_Set(TxtDat(5))
                            Case Else
                        End Select
                    Case 2
                        '後へ
                        Select Case FcsInd
                            Case 0
                                Focus_Set(TxtDat(3))
                            Case 1
                                Focus_Set(TxtDat(5))
                            Case Else
                        End Select
                    Case Else
                        Focus_Set(TxtDtA(FcsInd))       'ｶｰｿﾙ位置はそのまま
                End Select

            Case "Kak", "Cmd"
                '-----Kak Cmd
                Select Case CSR_CTL
                    Case 1
                        ' Going back from TxtKak or the command group always returns to data field
                        ' MAXDAT. Going forward leads to CmdFky(7) from TxtKak and to CmdFky(0)
                        ' from the command group.
                        Focus_Set(TxtDat(MAXDAT))
                    Case 2
                        If FcsNam = "Kak" Then
                            Focus_Set(CmdFky(07))
                        Else
                            Focus_Set(CmdFky(0))
                        End If

                    Case Else
                        Focus_Set(CmdFky(0))
                End Select

            Case Else
        End Select
        ' The reset keeps a later call from acting on an old direction.
        CSR_CTL = 0

        Exit Sub

    End Sub
#End Region

#Region "機能 DatSetFnc (項目設定)"
    ''' <summary>
    ''' Checks the field that has the focus. A failed check returns 1 and shows a message. A passing
    ''' check on a forward move stores the text in the work arrays and returns 0. Checks compare the
    ''' new text against work values, which still hold the old value until the commit near the end.
    ''' </summary>
    Private Function DatSetFnc() As Integer
        '-----戻り値
        '-----   0     OK       1     NG　
        DatSetFnc = 0

        '-----変数宣言
        Dim RTN As Integer
        Dim MSG As String
        Dim NewInd As Integer
        Dim NewNam As String
        Dim wRTN As Integer
        Dim wSu As String
        Dim wStr As String

        MSG = ""
        ' The focus group and index are saved here and restored at the end, so SET_CSR still sees
        ' the field being left, whatever the checks or Sel_Set do to them.
        NewInd = FcsInd
        NewNam = FcsNam
        wRTN = 0
        wSu = ""
        wStr = ""

        LblMsg(1).Text = ""

        Select Case FcsNam
            Case "Key"                                  'KEY入力チェック処理
                ' ChkDatFnc returns the code handled below: 0 passes, 1 is an input error, 2 is
                ' over the upper limit. The extra checks set -1 with their own message in MSG.
                RTN = TxtObj.ChkDatFnc(TxtKey(FcsInd), SetKey, FcsInd)

                If RTN = 0 Then
                    Select Case FcsInd
                        Case 0                                              'Key1　非表示処理
                        Case 1
                            ' Key 1 entered as 0 is replaced by UNO_MAX_GET(0, 0), and 99999 by
                            ' UNO_MAX_GET(1, 0). The second test runs on the text left by the
                            ' first.
                            If Val(TxtKey(FcsInd).Text) = 0 Then
                                TxtKey(FcsInd).Text = UNO_MAX_GET(0, 0)
                            End If
                            If Val(TxtKey(FcsInd).Text) = 99999 Then
                                TxtKey(FcsInd).Text = UNO_MAX_GET(1, 0)
                            End If
                        Case 2
                            ' The number is set as the combo value without leading zeros, so "03"
                            ' selects "3". A value with no matching item leaves SelectedValue as
                            ' Nothing, which VB treats as equal to "", so the entry fails with
                            ' code 1.
                            CmbDat(0).SelectedValue = Format(Val(TxtKey(2).Text), "0")
                            If CmbDat(0).SelectedValue = "" Then
                                RTN = 1
                            End If

                        Case 3                                          '登記区分
                            ' Key 3 is checked only when it differs from the stored value, so
                            ' re-entering the same code skips the count and lookup checks.
                            If TxtKey(FcsInd).Text <> WrkKey(FcsInd) Then
                                ' A new type is refused once DATA_CNT reports 5 or more, before
                                ' the code is looked up.
                                If DATA_CNT() >= 5 Then
                                    RTN = -1
                                    MSG = "１案件での最大登記種数(5件まで)を超えています。データを確認して下さい。"
                                End If
                                If RTN = 0 Then
                                    If KOM_GET(0, WrkKey(2), TxtKey(FcsInd).Text) <> 0 Then
                                        RTN = -1
                                        MSG = "入力された登記区分は登記区分設定に登録されていません。データを確認して下さい。"
                                    Else
                                        '名称登記の時は名称種別は上書きしない
                                        If WrkDat(0) <> "98" Then
                                            WrkDat(0) = TxtKey(FcsInd).Text
                                            TxtDat(0).Text = WrkDat(0)
                                        End If
                                        ' The type code in data field 0, whether just copied or
                                        ' kept as "98", must also pass KOM_GET(1) for the current
                                        ' key 2. Otherwise it is cleared in both the work area and
                                        ' the text box.
                                        If KOM_GET(1, WrkKey(2), WrkDat(0)) <> 0 Then
                                            WrkDat(0) = ""
                                            TxtDat(0).Text = ""
                                        End If
                                        ' Key 4 is enabled only for type codes of "90" or above as
                                        ' a string, matching the branch in SET_CSR that leads to
                                        ' it.
                                        If TxtKey(3).Text >= "90" Then
                                            TxtKey(4).Enabled = True
                                        Else
                                            TxtKey(4).Enabled = False
                                        End If
                                    End If
                                End If
                            End If
                    End Select
                End If

            Case "Dat"                                  'DAT入力チェック処理
                RTN = TxtObj.ChkDatFnc(TxtDat(FcsInd), SetDat, FcsInd)

                If RTN = 0 Then
                    Select Case FcsInd
                        Case 0
                            ' Data field 0 must pass the KOM_GET(1) lookup for the current key 2.
                            If KOM_GET(1, WrkKey(2), TxtDat(FcsInd).Text) <> 0 Then
                                RTN = -1
                                MSG = "入力されたコードは登記区分設定は登録されていません。データを確認して下さい。"
                            End If
                        Case 1
                            CmbDat(1).SelectedValue = Format(Val(TxtDat(FcsInd).Text), "0")
                            If CmbDat(1).SelectedValue = "" Then
                                RTN = 1
                            End If
                        Case 2
                            CmbDat(2).SelectedValue = Format(Val(TxtDat(FcsInd).Text), "0")
                            If CmbDat(2).SelectedValue = "" Then
                                RTN = 1
                            End If

                        Case 11 To 16
                            ' A non-zero date must convert through DATE_CHG without error and
                            ' leave an 8-character result in wStr. A zero or blank date passes.
                            If Val(TxtDat(FcsInd).Text) <> 0 Then
                                wStr = TxtDat(FcsInd).Text
                                wSu = "0"
                                If TxtObj.DATE_CHG(wStr, wSu, 0) <> 0 Then
                                    RTN = -1
                                    MSG = "日付に誤りがあります。データを確認して下さい。"
                                End If
                                If Trim(wStr).Length <> 8 Then
                                    RTN = -1
                                    MSG = "日付に誤りがあります。データを確認して下さい。"
                                End If
                            Else
                                ' A blank field 11 is filled with today's date in yyyyMMdd form.
                                ' Blank fields 12 to 16 stay blank, with wStr left as "".
                                If FcsInd = 11 Then
                                    TxtDat(FcsInd).Text = Format(Now, "yyyyMMdd")
                                    wStr = TxtDat(FcsInd).Text
                                End If
                            End If

                            'ワークへの書き込み時税率再取得_2012/08/09
                            If RTN = 0 Then

                                ' These rate checks compare against WrkDat before this entry is
                                ' committed, so "changed" means different from the stored date.
                                Select Case FcsInd
                                    Case 11
                                        ' Field 11 sets the rate only while field 15 holds no
                                        ' date (an invoice date decides the rate). If the date is
                                        ' unchanged, the existing rate is just shown again.
                                        If Val(WrkDat(15)) = 0 Then
                                            If WrkDat(FcsInd) <> wStr Then
                                                WrkDat(18) = ZalbefenToti.GLBTAXGET(wStr)
                                            End If

                                            Call TxtSetSub("Dat", 18, 1)
                                        End If
                                    Case 15
                                        ' Clearing field 15 leaves wStr blank, so the rate in
                                        ' field 18 is not re-read but only shown again.
                                        If WrkDat(FcsInd) <> wStr Then
                                            If wStr <> "" Then
                                                WrkDat(18) = ZalbefenToti.GLBTAXGET(wStr)
                                            End If

                                            Call TxtSetSub("Dat", 18, 1)
                                        End If
                                End Select
                            End If
                        'ちゅうかんとうき
                        Case 17
                            CmbDat(3).SelectedValue = Format(Val(TxtDat(FcsInd).Text), "0")
                            If CmbDat(3).SelectedValue = "" Then
                                RTN = 1
                            End If
                        Case 19
                            CmbDat(4).SelectedValue = Format(Val(TxtDat(FcsInd).Text), "0")
                            If CmbDat(4).SelectedValue = "" Then
                                RTN = 1
                            End If
                        Case 20
                            ' The sender code must pass TNT_GET. A zero code is checked like any
                            ' other code.
                            If TNT_GET(TxtDat(FcsInd).Text) <> 0 Then
                                RTN = -1
                                MSG = "入力されたコードの差出人コードは登録されていません。データを確認して下さい。"
                            End If
                        Case 21
                            ' A referrer code of 0 or blank is allowed and clears the name label
                            ' LblDsp(3). A positive code must pass ITD_GET.
                            If Val(TxtDat(FcsInd).Text) > 0 Then
                                If ITD_GET(TxtDat(FcsInd).Text) <> 0 Then
                                    RTN = -1
                                    MSG = "入力されたコードの紹介者設定に登録されていません。データを確認して下さい。"
                                End If
                            Else
                                LblDsp(3).Text = ""
                            End If
                        Case 22
                            ' iRow is the allowed number of rows, used both in the check and in
                            ' the message.
                            Dim iRow As Integer = 2
                            Dim iValue() As String = TxtDat(FcsInd).Lines

                            '行数を取得‐入力された各行÷80文字まで
                            '80文字まで1行 81－160文字まで2行計る
                            Dim iRows As Integer = iValue.Length
                            Dim iByteLen As Integer
                            Dim bs As New BscPrg
                            For Each eVal In iValue
                                iByteLen = bs.LenB(eVal)
                                ' Each remark line counts as one row (an empty one too) plus one
                                ' more row per 80 units beyond the first, as measured by LenB. For
                                ' example, lines of 80 and 81 units give 2 + 0 + 1 = 3 rows, which
                                ' is over the limit of 2 and is rejected.
                                iRows += Max(Ceiling(iByteLen / 80.0R) - 1.0R, 0)
                            Next

                            If iRows > iRow Then
                                RTN = -1
                                MSG = String.Format("1行を全角80文字として、{0}行に収まるように入力してください。", iRow)
                            End If

                        Case 31
                            ' Field 31 may be 0 or blank, but if set it must not be lower than
                            ' field 30. Field 33 has the same rule against field 32.
                            If Val(TxtDat(FcsInd).Text) > 0 And Val(TxtDat(FcsInd).Text) < Val(TxtDat(30).Text) Then
                                RTN = 1
                            End If
                        Case MAXDAT
                            If Val(TxtDat(FcsInd).Text) > 0 And Val(TxtDat(FcsInd).Text) < Val(TxtDat(32).Text) Then
                                RTN = 1
                            End If

                        Case 3, 4, 5, 6
                            'した、うえ変更追加ここから
                            Dim motoindex = 0
                            ' Fields 3 to 6 set one flag each in
                            ' BeforeIraiInfo.IsIraiInfoChangedList: field 3 sets flag 4, field 4
                            ' flag 5, field 5 flag 1 and field 6 flag 2. The flag is recomputed on
                            ' each check, so typing the original value back, ignoring spaces at
                            ' the ends, resets it to False.
                            Dim newItem As String = TxtDat(FcsInd).Text.Trim
                            Dim oldItem As String = ""
                            Select Case FcsInd
                                Case 3
                                    motoindex = 4
                                    oldItem = BeforeIraiInfo.UnderName
                                Case 4
                                    motoindex = 5
                                    oldItem = BeforeIraiInfo.UnderHonorific
                                Case 5
                                    motoindex = 1
                                    oldItem = BeforeIraiInfo.UpName
                                Case 6
                                    motoindex = 2
                                    oldItem = BeforeIraiInfo.UpHonorific
                            End Select
                            BeforeIraiInfo.IsIraiInfoChangedList(motoindex) = (oldItem.Trim <> newItem)
                            'ここまで
                    End Select
                End If

            Case "DtA"
                RTN = TxtObj.ChkDatFnc(TxtDtA(FcsInd), SetDtA, FcsInd)

                If RTN = 0 Then
                    Select Case FcsInd
                        Case 0, 1
                            ' Extra fields 0 and 1 must match an item in their own combo. Only
                            ' then does the position flag get set, flag 3 for field 0 and flag 0
                            ' for field 1.
                            CmbDtA(FcsInd).SelectedValue = Format(Val(TxtDtA(FcsInd).Text), "0")
                            If CmbDtA(FcsInd).SelectedValue = "" Then
                                RTN = 1
                            Else
                                'もとからあった部分と比較して、変わっている場合はセットする
                                Dim motoindex = 0
                                Dim newItem As String = TxtDtA(FcsInd).Text.Trim
                                Dim oldItem As String = ""
                                Select Case FcsInd
                                    Case 0
                                        oldItem = BeforeIraiInfo.UnderPosition
                                        motoindex = 3
                                    Case 1
                                        oldItem = BeforeIraiInfo.UpPosition
                                        motoindex = 0
                                End Select
                                BeforeIraiInfo.IsIraiInfoChangedList(motoindex) = (oldItem.Trim <> newItem)
                            End If
                    End Select

                End If
        End Select

        '------------------------------------------------------------
        '       エラーあり時の処理
        '------------------------------------------------------------
        If CSR_CTL = 2 Then
            ' Results apply only on forward moves. Code 0 copies the text into the work array.
            ' Codes 1, 2 and -1 return 1 with a message. Any other code leaves the result at 0
            ' without storing the value.
            Select Case RTN
                Case 0
                    DatSetFnc = 0
                    '-----項目セット
                    Call TxtSetSub(FcsNam, FcsInd, 2)
                Case 1
                    DatSetFnc = 1
                    LblMsg(1).Text = "入力内容に誤りがあります。データを確認して下さい。"

                Case 2
                    DatSetFnc = 1
                    LblMsg(1).Text = "入力値が上限を越えています。データを確認して下さい。"

                Case -1
                    DatSetFnc = 1
                    LblMsg(1).Text = MSG
            End Select
        End If


        '------------------------------------------------------------
        '       フォーカス移動前の事
        '------------------------------------------------------------
        Select Case FcsNam
            ' Sel_Set is called on the field just checked, whether or not the check passed.
            Case "Key"
                Sel_Set(TxtKey(FcsInd))

            Case "Dat"
                Sel_Set(TxtDat(FcsInd))

            Case "DtA"
                Sel_Set(TxtDtA(FcsInd))
        End Select

        ' The restore makes the focus group and index match what they were on entry.
        FcsNam = NewNam
        FcsInd = NewInd

    End Function
#End Region

#Region "機能 TxtSetSub ( ｺﾝﾄﾛｰﾙ・ﾜｰｸｴﾘｱ転送 )"
    ''' <summary>
    ''' Moves one field between its text box and its work array entry, formatted by the Set08 name
    ''' of that field's settings. SW 0 or 1 shows the work value through TxtDspSub. SW 2 stores the
    ''' text through TxtBufSub. Only SW 1 also refreshes the linked combos and labels. A group name
    ''' other than Key, Dat or DtA transfers nothing.
    ''' </summary>
    Private Sub TxtSetSub(ByVal FNam As String,
                            ByVal FInd As Integer,
                            ByVal SW As Integer)
        '-----引数
        '-----   FNam     Focusがあるｸﾞﾙｰﾌﾟのｺﾝﾄﾛｰﾙ配列名(Text)
        '-----   FInd     Focusがあるｸﾞﾙｰﾌﾟのｺﾝﾄﾛｰﾙ配列Index
        '-----   SW       1:ﾜｰｸ→ｺﾝﾄﾛｰﾙ  2:ｺﾝﾄﾛｰﾙ→ﾜｰｸ

        '-----変数宣言
        Dim W_STR As Object
        Dim SetNam As String

        W_STR = ""
        SetNam = ""

        Select Case FNam
            Case "Key"
                ' Set08 of the field's settings entry is passed to TxtObj as the format for this
                ' field.
                SetNam = SetKey(FInd).Set08
            Case "Dat"
                SetNam = SetDat(FInd).Set08
            Case "DtA"
                SetNam = SetDtA(FInd).Set08
        End Select


        Select Case SW
            Case 0, 1
                Select Case FNam
                    Case "Key"
                        W_STR = WrkKey(FInd)
                    Case "Dat"
                        W_STR = WrkDat(FInd)
                    Case "DtA"
                        W_STR = WrkDtA(FInd)
                End Select
                W_STR = TxtObj.TxtDspSub(W_STR, SetNam, SW)

            Case 2
                Select Case FNam
                    Case "Key"
                        W_STR = TxtKey(FInd).Text
                    Case "Dat"
                        W_STR = TxtDat(FInd).Text
                    Case "DtA"
                        W_STR = TxtDtA(FInd).Text
                End Select
                W_STR = TxtObj.TxtBufSub(W_STR, SetNam)
        End Select

        Select Case SW
            Case 0, 1
                Select Case FNam
                    Case "Key"
                        TxtKey(FInd).Text = W_STR
                    Case "Dat"
                        TxtDat(FInd).Text = W_STR
                    Case "DtA"
                        TxtDtA(FInd).Text = W_STR
                End Select

            Case 2
                Select Case FNam
                    Case "Key"
                        WrkKey(FInd) = W_STR
                    Case "Dat"
                        WrkDat(FInd) = W_STR
                    Case "DtA"
                        WrkDtA(FInd) = W_STR
                End Select
        End Select

        '-----ラベルセット
        If SW = 1 Then
            ' Only SW 1 refreshes labels, so SW 0 shows a value without touching the combos or
            ' name labels.
            LblSetSub(FNam, FInd)
        End If

    End Sub
#End Region

#Region "LblSetSub ( ラベルセット )"
    ''' <summary>
    ''' Updates the combos and name labels linked to one field after its work value has been shown.
    ''' It uses the same combo for each field as DatSetFnc: key 2 to combo 0, data fields 1 and 2 to
    ''' combos 1 and 2, field 17 to combo 3, field 19 to combo 4.
    ''' </summary>
    Private Sub LblSetSub(ByVal FNam, ByVal FInd)

        ' Combo boxes and names follow the codes just shown.
        Select Case FNam
            Case "Key"
                ' Appending "" turns a Nothing work value into an empty string before it is set on
                ' the combo.
                If FInd = 2 Then CmbDat(0).SelectedValue = WrkKey(2) & ""
            Case "Dat"
                Select Case FInd
                    Case 0
                        ' Data field 0 clears LblDsp(0) when the KOM_GET(1) lookup fails.
                        If KOM_GET(1, WrkKey(2), WrkDat(0)) <> 0 Then LblDsp(0).Text = ""
                    Case 1, 2
                        CmbDat(FInd).SelectedValue = WrkDat(FInd) & ""
                    Case 17
                        CmbDat(3).SelectedValue = WrkDat(17) & ""
                    Case 19
                        CmbDat(4).SelectedValue = WrkDat(19) & ""
                    Case 20
                        ' TNT_GET is called with the stored sender code whenever field 20 is
                        ' refreshed.
                        TNT_GET(WrkDat(20))
                    Case 21
                        ' A zero referrer code clears LblDsp(3), as in the entry check; a non-zero
                        ' code calls ITD_GET instead.
                        If Val(WrkDat(21)) = 0 Then LblDsp(3).Text = "" Else ITD_GET(WrkDat(21))
                End Select
            Case "DtA"
                ' Each extra field drives the CmbDtA combo with the same index.
                CmbDtA(FInd).SelectedValue = WrkDtA(FInd) & ""
        End Select
    End Sub
#End Region

#Region "COMBO Enter Leave イベント処理 CmbDat_Enter CmbDat_Leave"
    ''' <summary>
    ''' Entering a combo saves the previous focus as OldNam and OldInd, then marks the group as
    ''' "Cmb". The index is taken from the control name, so "CmbDat03" gives 3.
    ''' </summary>
    Private Sub CmbDat_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbDat02.Enter, CmbDat01.Enter, CmbDat04.Enter, CmbDat00.Enter, CmbDat03.Enter
        OldNam = FcsNam
        OldInd = FcsInd

        FcsNam = "Cmb"
        FcsInd = Val(Replace(sender.name, "CmbDat", ""))

        ' The input guide in LblMsg(0) is looked up by control name, and FNC_SET is called for the
        ' new focus.
        LblMsg(0).Text = ctlInpMsg(sender.name)
        Call FNC_SET()

    End Sub

    ''' <summary>
    ''' Leaving a combo sets the "Cmb" focus from the control name again and disables TxtNxt and
    ''' TxtPre.
    ''' </summary>
    Private Sub CmbDat_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbDat02.Leave, CmbDat01.Leave, CmbDat04.Leave, CmbDat00.Leave, CmbDat03.Leave

        FcsNam = "Cmb"
        FcsInd = Val(Replace(sender.name, "CmbDat", ""))

        TxtNxt.Enabled = False
        TxtPre.Enabled = False

    End Sub

#End Region

#Region "コントロール宣言(Private withEvents〜)"
#End Region

End Class
