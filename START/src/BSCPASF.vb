Imports PELROTEC

Public Class BSCPASF
    ''' <summary>
    ''' Highest index of the input fields, so every array and loop here covers two entries, 0 and 1,
    ''' matching the controls TxtDat0 and TxtDat1.
    ''' </summary>
    Const MAXDAT As Integer = 1
    '
    Dim SetDat() As BSCSHR.SetDef
    ''' <summary>
    ''' Sized here, but IntSetSub discards it and reallocates it as (MAXDAT, 20); row i, column 0
    ''' holds the prompt for field i.
    ''' </summary>
    Dim DspDat(,) As String = New String(MAXDAT, 9) {}
    ''' <summary>
    ''' Stored value of each field as returned by TxtObj.TxtBufSub; TxtSetSub moves data between
    ''' this array and the text boxes, and DAT_PUT passes entry 0 on as the user name.
    ''' </summary>
    Dim WrkDat() As Object = New Object(MAXDAT) {}
    '
    Dim FcsInd As Integer
    ''' <summary>
    ''' FcsNam and FcsInd identify the current field and are parsed from the text box name by the
    ''' Enter and Leave handlers; for "TxtDat1" they become "Dat" and 1, and every Select Case on
    ''' "Dat" depends on that form.
    ''' </summary>
    Dim FcsNam As String
    '
    Dim OldInd As Integer
    Dim OldNam As String
    '
    Dim CSR_CTL As Integer
    Dim NextFormNm As String
    '
    Dim wACC002 As String
    Public Sub New()

        ' この呼び出しはデザイナで必要です。
        InitializeComponent()

    End Sub
    '
    Private Sub SetEvent(ByVal CtrlColl As Control.ControlCollection)
        Dim ctl As Control
        Dim txt As TextBox
        Dim rCount As Integer
        ' Clamps the form height to the primary screen's working area before wiring handlers; for
        ' example, a 1200-pixel form on a 1040-pixel working area becomes 1040 high.
        Dim rect As Rectangle = Screen.PrimaryScreen.WorkingArea
        '
        rCount = rect.Height
        '
        If rCount < Me.Height Then
            Me.Height = rCount
        End If
        '
        For Each ctl In CtrlColl
            ' Only text boxes with names longer than six characters get the handlers, so TxtDat0
            ' and TxtDat1 are wired, while TxtKak and TxtCsr, at six characters each, are not and
            ' never update FcsNam or FcsInd.
            If (TypeOf ctl Is TextBox And Len(ctl.Name) > 6) Then
                txt = ctl
                AddHandler txt.Enter, AddressOf CtrlEnterEvent
                AddHandler txt.MouseDown, AddressOf CtrlTextMouseDownEvent
                AddHandler txt.Leave, AddressOf CtrlTextLeaveEvent
            End If
        Next
    End Sub
    '
    Private Sub CtrlEnterEvent(ByVal sender As Object, ByVal e As EventArgs)
        '
        If (TypeOf sender Is TextBox) Then
            '
            Dim txt = CType(sender, TextBox)
            '
            FcsNam = sender.name.ToString.Substring(3, 1).ToUpper & sender.name.ToString.Substring(4, 2).ToLower
            ' "TxtDat0" gives "D" plus "at", which is "Dat", from characters 3 to 5, and
            ' Integer.Parse of the remaining "0" gives index 0; a name whose tail is not numeric
            ' would throw here.
            FcsInd = Integer.Parse(sender.name.ToString.Substring(6))
            sender.BackColor = Color.FromArgb(255, 255, 144)    'フォーカスのある項目の色をいじる
            CType(sender, TextBox).SelectAll()
            ' Tag marks a freshly entered box so that the first mouse click after entering
            ' re-selects the whole text instead of placing the caret; CtrlTextMouseDownEvent then
            ' clears it so later clicks behave normally.
            txt.Tag = True
        End If
    End Sub
    '
    ' Mouse Down Event
    Private Sub CtrlTextMouseDownEvent(ByVal sender As Object, ByVal e As MouseEventArgs)
        '
        If (TypeOf sender Is TextBox) Then
            '
            Dim txt = CType(sender, TextBox)
            '
            If CBool(txt.Tag) = True Then
                CType(sender, TextBox).SelectAll()
                txt.Tag = False
            End If
            '
        End If
    End Sub
    '
    Private Sub CtrlTextLeaveEvent(ByVal sender As Object, ByVal e As EventArgs)
        '
        If (TypeOf sender Is TextBox) Then
            '
            Dim txt = CType(sender, TextBox)
            '
            FcsNam = sender.name.ToString.Substring(3, 3)
            FcsInd = Integer.Parse(sender.name.ToString.Substring(6))

            ' The following TxtSetSub call in mode 1 rewrites the box from WrkDat, so text typed
            ' into the field but never stored by a forward move through DatSetFnc is replaced by
            ' the stored value when focus leaves.
            sender.BackColor = Color.White   'フォーカスのない項目は白
            '
            Call TxtSetSub(FcsNam, FcsInd, 1)
        End If
    End Sub
    '
    Private Function TxtDat(ByVal index As Integer) As TextBox
        '
        Return CType(Me.Controls("TxtDat" + index.ToString()), TextBox)
        '
    End Function
    '
    Private Function LblDat(ByVal index As Integer) As Label
        '
        Return CType(Me.Controls("LblDat" + index.ToString()), Label)
        '
    End Function
    '
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Order matters here: handlers are wired first, IntSetSub allocates the arrays and sets
        ' the tab order, and only then can CLR_SUB write to WrkDat and the text boxes.
        Call SetEvent(Me.Controls)
        '
        KeyPreview = True
        NextFormNm = ""
        DlgMSG = ""
        '
        Call IntSetSub()
        Call CLR_SUB(0)
        '
        Me.ActiveControl = TxtDat(0)
    End Sub
    ''' <summary>
    ''' Sets ExeName, builds arguments with ArgsDisassembly and starts WELDETIA.exe from
    ''' appSettings.BinPath, then closes this form and releases the arrays.
    ''' </summary>
    Private Sub End_Sub()
        Dim args As String
        '
        ExeArgument.ExeName = "START"
        args = ArgsDisassembly()
        '
        Dim proc As System.Diagnostics.Process
        proc = System.Diagnostics.Process.Start(appSettings.BinPath & "WELDETIA.exe", args)
        ' WaitForExit(1000) returns after one second even if the started process is still running,
        ' so this form closes either way.
        proc.WaitForExit(1000)
        '
        Me.Hide()
        Me.Close()
        '
        SetDat = Nothing
        DspDat = Nothing
        WrkDat = Nothing
    End Sub
    ''' <summary>
    ''' Reallocates the arrays and gives both fields identical SetDat settings; Set08 is the format
    ''' key that TxtSetSub passes to TxtObj. It also stores the prompts and fixes the tab order.
    ''' </summary>
    Private Sub IntSetSub()
        Dim i As Integer
        Dim j As Integer
        '
        SetDat = Nothing
        DspDat = Nothing
        WrkDat = Nothing
        '
        ReDim SetDat(MAXDAT)
        ReDim DspDat(MAXDAT, 20)
        ReDim WrkDat(MAXDAT)
        '
        For i = 0 To MAXDAT
            With SetDat(i)
                .Set01 = 0
                .Set02 = 10
                .Set03 = 0
                .Set04 = 0
                .Set05 = 0
                .Set06 = 0
                .Set07 = 8
                .Set08 = "X10   "
            End With
        Next

        DspDat(0, 0) = "ユーザＩＤを入力して下さい。"
        DspDat(1, 0) = "パスワードを入力して下さい。"
        '
        j = 0
        ' Tab order runs TxtCsr 0, TxtDat0 1, TxtDat1 2 and TxtKak 3, while TabStop is turned off
        ' on the data boxes.
        TxtCsr.TabIndex = j
        j = j + 1

        For i = 0 To MAXDAT
            TxtDat(i).TabIndex = j
            j = j + 1
            TxtDat(i).TabStop = False
        Next
        TxtKak.TabIndex = j
        j = j + 1
        '
    End Sub
    '
    'クリア処理用
    Private Sub CLR_SUB(ByVal SW As Integer)
        Dim i As Integer

        ' Empties every stored value and text box and re-enables the inputs, while TxtKak stays
        ' disabled.
        For i = 0 To MAXDAT
            WrkDat(i) = ""
            TxtDat(i).Text = ""
            TxtDat(i).Enabled = True
        Next
        TxtKak.Enabled = False
    End Sub
    '
    'キー制御処理
    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        Dim cKpsNo As Integer
        Dim cKpsKst As Integer
        '
        Dim KEY_ASC As String
        Dim KEY_MAX As Integer
        Dim KEY_CNT As Integer
        ' With On Error Resume Next, any failure below continues with the next statement instead
        ' of raising. Until a field has been entered, FcsNam is Nothing, which Visual Basic
        ' compares equal to "", so keys pass through unfiltered.
        On Error Resume Next
        If FcsNam = "" Then Exit Sub
        '
        If TypeOf Me.ActiveControl Is TextBox Then
            If e.KeyChar = vbCr Then
                e.Handled = True                'エンター無効
            ElseIf e.KeyChar = vbTab Then         'タブ無効
                e.Handled = True
            ElseIf e.KeyChar = vbBack Then
            Else
                '
                KEY_MAX = CType(Me.ActiveControl, TextBox).MaxLength
                ' Length is counted in bytes of the system default encoding, so characters that
                ' take two bytes count twice, and the selection is subtracted because typing
                ' replaces it. For example, with MaxLength 8, text "ABCDEFGH" and nothing selected
                ' gives 8 >= 8, so the key is refused with a beep.
                KEY_CNT = System.Text.Encoding.Default.GetByteCount(CType(Me.ActiveControl, TextBox).Text) - CType(Me.ActiveControl, TextBox).SelectionLength
                If KEY_CNT >= KEY_MAX Then
                    Beep()
                    e.Handled = True
                    Exit Sub
                End If
                '
                KEY_ASC = e.KeyChar
                '
                Select Case FcsNam
                    ' Only "Dat" fields supply their Set01 and Set06 to TxtObj.ChkKpsSub; on "Kak"
                    ' the key is marked handled before that call, and any other name leaves the
                    ' key unchecked.
                    Case "Dat"
                        cKpsNo = SetDat(FcsInd).Set01
                        cKpsKst = SetDat(FcsInd).Set06
                    Case "Kak"
                        e.Handled = True
                    Case Else
                        Exit Sub
                End Select
                '
                Call TxtObj.ChkKpsSub(CType(Me.ActiveControl, TextBox), cKpsNo, cKpsKst, KEY_ASC, e)
                '
            End If
        Else
            e.Handled = True
        End If
        '
    End Sub
    '
    ' ｷｰ入力処理
    '
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        '
        If TypeOf Me.ActiveControl Is ComboBox Then
            ' Combo boxes move only on Tab and Enter, leaving Up and Down to the combo box itself,
            ' and Space toggles the drop-down list.
            If (e.KeyCode = Keys.Tab And e.Shift = True) Or
                (e.KeyCode = Keys.Enter And e.Shift = True) Then
                Call CSR_BACK()
            End If
            If (e.KeyCode = Keys.Tab And e.Shift = False) Or
                (e.KeyCode = Keys.Enter And e.Shift = False) Then
                Call CSR_NEXT()
            End If
            If e.KeyCode = Keys.Space Then
                CType(Me.ActiveControl, ComboBox).DroppedDown = Not CType(Me.ActiveControl, ComboBox).DroppedDown
            End If
        Else
            If (e.KeyCode = Keys.Up) Or
                (e.KeyCode = Keys.Tab And e.Shift = True) Or
                (e.KeyCode = Keys.Enter And e.Shift = True) Then
                Call CSR_BACK()
            End If
            If (e.KeyCode = Keys.Down) Or
                (e.KeyCode = Keys.Tab And e.Shift = False) Or
                (e.KeyCode = Keys.Enter And e.Shift = False) Then
                Call CSR_NEXT()
            End If
        End If
        ' Escape or F12 ends the whole application with End, not just this form.
        If (e.KeyCode = Keys.Escape Or e.KeyCode = Keys.F12) Then
            Me.Hide()
            Me.Close()
            End
        End If
    End Sub
    '
    ' 前項目処理
    Private Sub CSR_BACK()
        CSR_CTL = 1
        Call SET_CSR()
    End Sub
    '
    ' 次項目処理
    Private Sub CSR_NEXT()
        ' Moving forward first validates and stores the current field, and focus moves only when
        ' DatSetFnc returns 0.
        Dim wSw As Integer
        '
        CSR_CTL = 2
        wSw = DatSetFnc()
        If wSw = 0 Then Call SET_CSR()
    End Sub
    '
    ' 項目設定処理
    Private Sub SET_CSR()
        '
        Me.ActiveControl.TabStop = False
        '
        Select Case FcsNam
            ' Moving back from field 0 stays on field 0, and moving forward from field 1 goes to
            ' TxtKak, whose Enter event completes the login; a CSR_CTL of 0 refocuses the current
            ' field.
            Case "Dat"
                Select Case CSR_CTL
                    Case 1
                        Select Case FcsInd
                            Case 0
                                Call Focus_Set(TxtDat(0))
                            Case Else
                                Call Focus_Set(TxtDat(FcsInd - 1))
                        End Select
                    Case 2
                        Select Case FcsInd
                            Case 1
                                Call Focus_Set(TxtKak)
                            Case Else
                                Call Focus_Set(TxtDat(FcsInd + 1))
                        End Select
                    Case Else
                        Call Focus_Set(TxtDat(FcsInd))
                End Select
            Case "Kak", "Cmd"
                Select Case CSR_CTL
                    Case 1
                        Call Focus_Set(TxtDat(1))
                    Case 2
                        Call Focus_Set(TxtKak)
                    Case Else
                        Call Focus_Set(TxtKak)
                End Select
        End Select
        '
        CSR_CTL = 0
    End Sub
    '
    ' 画面データチェック・メモリ設定
    Private Function DatSetFnc() As Integer
        ' Validates the current field with TxtObj.ChkDatFnc and returns 0 to allow movement or 1
        ' to hold focus. Field 0 is upper-cased, and field 1 is compared with the value DAT_GET
        ' reads for the user ID in field 0.
        Dim wSw As Integer
        Dim wErr As Integer
        Dim wMsg As String
        '
        Dim wInd As Integer
        Dim wNam As String
        '
        wSw = 0
        wMsg = ""
        '
        wInd = FcsInd
        wNam = FcsNam
        '
        wErr = 0
        Select Case FcsNam
            Case "Dat"
                wErr = TxtObj.ChkDatFnc(TxtDat(FcsInd), SetDat, FcsInd)
                If wErr = 0 Then
                    Select Case FcsInd
                        Case 0
                            TxtDat(FcsInd).Text = TxtDat(FcsInd).Text.ToUpper
                        Case 1
                            ' A failed lookup and a mismatch after trimming trailing spaces both
                            ' give the same message, so the user is not told which part was wrong.
                            If DAT_GET() <> 0 Then
                                wErr = 1
                                wMsg = "利用者ＩＤ又はパスワードが正しくありません。"
                            Else
                                If RTrim(wACC002) = RTrim(TxtDat(FcsInd).Text) Then
                                Else
                                    wErr = 1
                                    wMsg = "利用者ＩＤ又はパスワードが正しくありません。"
                                End If
                            End If
                        Case Else
                    End Select
                Else
                    wSw = 1
                End If
        End Select

        ' Only a forward move (CSR_CTL 2) stores the field into WrkDat or shows the message, while
        ' a ChkDatFnc failure sets wSw to 1 whatever the direction.
        If CSR_CTL = 2 Then
            '確認メッセージ出す時
            If wErr = 0 Then
                wSw = 0
                'メモリにデータを入れる
                Call TxtSetSub(FcsNam, FcsInd, 2)
            Else
                If CSR_CTL = 2 Then
                    '
                    DlgTTL = "入力確認"
                    DlgMSG = wMsg
                    DlgDEF = vbCritical

                    Call MsgBox(DlgMSG, DlgDEF, DlgTTL)
                    wSw = 1
                End If
            End If
        End If
        Select Case FcsNam
            Case "Dat"
                Call Sel_Set(TxtDat(FcsInd))
        End Select
        '
        FcsNam = wNam
        FcsInd = wInd
        '
        DatSetFnc = wSw
        '
    End Function
    '
    '　明細・メモリ設定
    Private Sub TxtSetSub(ByVal FNam As String, ByVal FInd As Integer, ByVal SW As Integer)
        ' Modes 0 and 1 format WrkDat for display with TxtObj.TxtDspSub and write the result into
        ' the text box, and mode 1 also calls LblSetSub. Mode 2 converts the box text with
        ' TxtObj.TxtBufSub and stores it in WrkDat. For names other than "Dat", nothing is
        ' written.
        Dim wItem As Object = ""
        Dim wKpsTyp As String = ""
        '
        Select Case FNam
            Case "Dat"
                wKpsTyp = SetDat(FInd).Set08
        End Select
        '
        Select Case SW
            Case 0, 1
                Select Case FNam
                    Case "Dat"
                        wItem = WrkDat(FInd)
                End Select
                wItem = TxtObj.TxtDspSub(wItem, wKpsTyp, SW)
            Case 2
                Select Case FNam
                    Case "Dat"
                        wItem = TxtDat(FInd).Text
                End Select
                wItem = TxtObj.TxtBufSub(wItem, wKpsTyp)
        End Select
        '
        Select Case SW
            Case 0, 1
                Select Case FNam
                    Case "Dat"
                        TxtDat(FInd).Text = wItem
                End Select
            Case 2
                Select Case FNam
                    Case "Dat"
                        WrkDat(FInd) = wItem
                End Select
        End Select

        If SW = 1 Then LblSetSub(FNam, FInd)
        '
    End Sub

    '
    ' 入力項目見出し設定
    '
    Private Sub LblSetSub(ByVal FNam As Object, ByVal FInd As Object)
        Select Case FNam
            Case "Key"
                Select Case FInd
                    Case 0
                    Case 1
                End Select
            Case "Dat"
                Select Case FInd
                    Case 0
                    Case 1
                End Select
        End Select
    End Sub
    '
    ' 確定処理
    Private Sub TxtKak_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtKak.Enter
        '
        Call DAT_PUT(0)
        ' Reaching TxtKak is the completion step: DAT_PUT passes the user ID on before End_Sub
        ' starts WELDETIA.exe and closes the form.
        End_Sub()
    End Sub

    ' データチェック処理
    Private Function CHK_PUT() As Integer
        ' Revalidates every field in order as a forward move. On the first failure it refocuses
        ' that field, since CSR_CTL 0 makes SET_CSR stay put, and returns 1; otherwise it passes
        ' the user ID on and returns 0.
        Dim wSw As Integer
        Dim i As Integer
        '
        CSR_CTL = 2
        '
        For i = 0 To MAXDAT
            FcsNam = "Dat"
            FcsInd = i
            '
            'メモリにデータを入れる
            Call TxtSetSub(FcsNam, FcsInd, 0)
            '
            wSw = DatSetFnc()
            If wSw <> 0 Then
                CSR_CTL = 0
                Call SET_CSR()
                Return 1
            Else
                Call TxtSetSub(FcsNam, FcsInd, 1)
            End If
        Next
        '
        Call DAT_PUT(0)
        Return 0
        '
    End Function
    '
    Private Function DAT_GET() As Integer
        ' Reads the stored value for the trimmed user ID from the table named by FILTBL(MACC),
        ' limited to rows whose FILITM(MACC, 1) column equals "START", and leaves it trimmed in
        ' wACC002. It returns 1 when no row matches, and if several rows match, the last one read
        ' wins.
        Dim sSql As String
        Dim ERR_SW As Integer = 0


        ' For the ID "BSCKANRI", no query runs: it returns 0 with wACC002 cleared.
        If Trim(TxtDat(0).Text) <> "BSCKANRI" Then
            sSql = ""
            sSql = sSql & vbCrLf & "SELECT *"
            sSql = sSql & vbCrLf & "  FROM " & FILTBL(MACC)
            sSql = sSql & vbCrLf & " WHERE " & FILITM(MACC, 0) & " = @UserId"
            sSql = sSql & vbCrLf & "   AND " & FILITM(MACC, 1) & " = " & "'" & "START" & "'"

            Try
                Using sqlConnection1 As New System.Data.SQLite.SQLiteConnection(GetConnectionString())
                    sqlConnection1.Open()

                    Using sqlCommand1 As System.Data.SQLite.SQLiteCommand = sqlConnection1.CreateCommand
                        sqlCommand1.CommandText = sSql
                        sqlCommand1.Parameters.AddWithValue("@UserId", Trim(TxtDat(0).Text))

                        Using sqlDataReader1 As System.Data.SQLite.SQLiteDataReader = sqlCommand1.ExecuteReader()
                            If sqlDataReader1.HasRows Then
                                While sqlDataReader1.Read
                                    wACC002 = Trim(CType(sqlDataReader1(FILITM(MACC, 2)), String))
                                End While
                            Else
                                ERR_SW = 1
                            End If
                        End Using
                    End Using
                End Using
            Catch ex As System.Exception
                ' Exceptions are only written to the trace, so the caller sees the same 1 as for
                ' an unknown ID.
                System.Diagnostics.Trace.WriteLine(ex.ToString())
                ERR_SW = 1
                wACC002 = ""
            End Try
        Else
            ERR_SW = 0
            wACC002 = ""

        End If
        Return ERR_SW
    End Function
    Private Sub DAT_PUT(SW As Integer)
        ' Passes the stored user ID, in the form TxtBufSub produced, on in ExeArgument.UserName.
        ExeArgument.UserName = WrkDat(0)
        Return
    End Sub
End Class
