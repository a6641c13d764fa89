' Runs the form's startup, focus handling and control lookups. Form_Load checks how the program
' was launched, wires handlers through SetEvent, clears the screen and, when the caller passed a
' code, splits it into WrkKey and loads data. CtrlEnterEvent and CtrlTextLeaveEvent split each
' text box name into the shared FcsNam and FcsInd fields before calling TxtSetSub. The Tag flag
' links CtrlEnterEvent to CtrlTextMouseDownEvent. Name-built lookup functions locate controls on
' PnlTop, PnlBody and Panel1 by a numeric index.
Imports System
Imports System.Threading
Imports System.Collections
Imports System.Net.Sockets
Imports PELROTEC
Imports PELROTEC.BSCSHR
Imports PELROTEC.UTLSHR
Imports PELROTEC.BSCMSH
Imports PELROTEC.BSCINI

Partial Public Class TOTJB01F
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Key work values, five slots (0 to 4); Form_Load fills 0 to 3 from the caller's code.
    ''' </summary>
    Private WrkKey As Object() = New Object(4) {}
    ''' <summary>
    ''' Thirty-four data slots; CtrlEnterEvent reads slot 7 to decide whether furigana conversion is
    ''' enabled for TxtDat03.
    ''' </summary>
    Private WrkDat As Object() = New Object(33) {}
    Private WrkDtA As Object() = New Object(1) {}


    Private tmpWrkdat(4) As String

    ''' <summary>
    ''' Created in Form_Load and bound to TxtDat(3); WithEvents lets its events be handled on this
    ''' form.
    ''' </summary>
    Private WithEvents ChgFuri As TOTJB01.IMEComp.Furigana

    ''' <summary>
    ''' While False, VBar_VisibleChanged leaves grid widths alone.
    ''' </summary>
    Private GridBarSw As Boolean = False
    Private BeforeIraiInfo As BeforeIraiInfoStructure = New BeforeIraiInfoStructure

    Public Sub New()
        InitializeComponent()
    End Sub
    ' =============================================================================
    '　処理：イベント登録
    ' =============================================================================
    Private Sub SetEvent(ByVal CtrlColl As Control)
        ' Caps the form height to the primary screen's working area before handlers are wired, so
        ' a tall form still fits on a small display.
        Dim scrnHei As Integer

        scrnHei = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height
        If scrnHei < Me.Height Then
            Me.Height = scrnHei
        End If

        ' GetAllControls returns every nested control, so text boxes inside panels are included
        ' too.
        For Each ctl As Control In GetAllControls(CtrlColl)
            ' Only names longer than 6 characters get handlers, because the Enter and Leave
            ' handlers parse an index from character 7 onward.
            If TypeOf (ctl) Is TextBox And Len(ctl.Name) > 6 Then
                Dim ctlText As TextBox = ctl

                AddHandler ctlText.Enter, AddressOf CtrlEnterEvent
                AddHandler ctlText.MouseDown, AddressOf CtrlTextMouseDownEvent
                AddHandler ctlText.Leave, AddressOf CtrlTextLeaveEvent
            ElseIf TypeOf (ctl) Is DataGridView Then
                ' Each grid found overwrites GridWidth, so the last grid in the walk sets the base
                ' width that VBar_VisibleChanged uses.
                GridWidth = ctl.Width
            ElseIf TypeOf (ctl) Is VScrollBar Then
                If TypeOf (ctl.Parent) Is DataGridView Then
                    AddHandler ctl.VisibleChanged, AddressOf VBar_VisibleChanged
                End If
            End If
        Next
    End Sub
    ' =============================================================================
    '　処理：全てのコントロールを取得
    ' =============================================================================
    Private Function GetAllControls(top As Control) As Control()
        ' Walks depth first and adds each control before its children, so the array lists parents
        ' before what they contain.
        Try
            Dim buf As New ArrayList
            For Each ctl As Control In top.Controls
                buf.Add(ctl)
                buf.AddRange(GetAllControls(ctl))
            Next ctl
            Return CType(buf.ToArray(GetType(Control)), Control())
        Catch oExcept As Exception
            Throw oExcept
        End Try
    End Function
    ' =============================================================================
    '　処理：コントロールエンター処理
    ' =============================================================================
    Private Sub CtrlEnterEvent(ByVal sender As Object, ByVal e As System.EventArgs)

        If TypeOf (sender) Is TextBox Then

            Dim ctlText As TextBox = sender

            ' The name is split by position, so "TxtDat03" gives FcsNam "Dat" and FcsInd 3. A
            ' suffix that is not numeric makes Integer.Parse throw.
            FcsNam = sender.name.ToString.Substring(3, 3)
            FcsInd = Integer.Parse(sender.name.ToString.Substring(6))

            sender.BackColor = Color.FromArgb(&HFF, &HFF, &H90)

            LblMsg(0).Text = ctlInpMsg(sender.name)
            ' Mode 0 tells TxtSetSub the field is being entered; CtrlTextLeaveEvent passes 1 for
            ' the same field on exit.
            Call TxtSetSub(FcsNam, FcsInd, 0)

            DirectCast(sender, System.Windows.Forms.TextBox).SelectAll()

            If sender.name = "TxtDat03" Then
                ' Furigana conversion is switched on only while WrkDat(7) is still empty.
                If WrkDat(7) = "" Then
                    ChgFuri.Enabled = True
                Else
                    ChgFuri.Enabled = False
                End If
            End If
            ' Marks the box as just entered so the first mouse click can select all the text
            ' again.
            ctlText.Tag = True

            'ファンクションボタン制御
            FNC_SET()

        End If

    End Sub
    ' =============================================================================
    '　処理：コントロールマウスダウン処理
    ' =============================================================================
    Private Sub CtrlTextMouseDownEvent(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.MouseEventArgs)

        If TypeOf (sender) Is TextBox Then
            Dim ctlText As TextBox = DirectCast(sender, TextBox)

            ' A click that moves focus here would otherwise place the caret and undo the SelectAll
            ' from Enter. The flag re-selects the text once, then clears so later clicks position
            ' the caret normally.
            If CBool(ctlText.Tag) = True Then
                DirectCast(sender, System.Windows.Forms.TextBox).SelectAll()
                ctlText.Tag = False
            End If
        End If

    End Sub
    ' =============================================================================
    '　処理：コントロールリーブ処理
    ' =============================================================================
    Private Sub CtrlTextLeaveEvent(ByVal sender As Object, ByVal e As System.EventArgs)

        If TypeOf (sender) Is TextBox Then

            FcsNam = sender.name.ToString.Substring(3, 3)
            FcsInd = Integer.Parse(sender.name.ToString.Substring(6))
            sender.BackColor = Color.White
            Call TxtSetSub(FcsNam, FcsInd, 1)

        End If

    End Sub
    ' =============================================================================
    '　処理：グリッドバーの再調整
    ' =============================================================================
    Private Sub VBar_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        If GridBarSw Then
            If DirectCast(sender, VScrollBar).Visible Then
                ' Widens the grid by 17 pixels while its vertical bar is shown, so the bar does
                ' not cover columns. It returns to the width recorded in SetEvent once the bar
                ' hides.
                DirectCast(sender, VScrollBar).Parent.Width = GridWidth + 17
            Else
                DirectCast(sender, VScrollBar).Parent.Width = GridWidth
            End If
        End If

    End Sub
    ' =============================================================================
    '　処理：ラベルコントロール取得処理
    ' =============================================================================
    Private Function TxtKey(ByVal index As Integer) As TextBox

        ' Names are built with two-digit indexes, so index 3 looks up "TxtKey03". The collection's
        ' string indexer returns Nothing when no control has that name.
        Return PnlTop.Controls("TxtKey" & Format(index, "00"))

    End Function
    Private Function LblKey(ByVal index As Integer) As Label

        Return PnlTop.Controls("LblKey" & Format(index, "00"))

    End Function
    Private Function TxtDat(ByVal index As Integer) As TextBox

        ' Indexes 0 to 2 sit on the top panel and all others on the body panel, so TxtDat(3) is
        ' looked up in PnlBody.
        Select Case index
            Case 0, 1, 2
                Return PnlTop.Controls("TxtDat" & Format(index, "00"))
            Case Else
                Return PnlBody.Controls("TxtDat" & Format(index, "00"))
        End Select

    End Function
    Private Function TxtDtA(ByVal index As Integer) As TextBox

        Return PnlBody.Controls("TxtDtA" & Format(index, "00"))

    End Function
    Private Function CmbDat(ByVal index As Integer) As ComboBox

        Select Case index
            Case 0, 1, 2
                Return PnlTop.Controls("CmbDat" & Format(index, "00"))
            Case Else
                Return PnlBody.Controls("CmbDat" & Format(index, "00"))
        End Select

    End Function
    Private Function CmbDtA(ByVal index As Integer) As ComboBox

        Return PnlBody.Controls("CmbDtA" & Format(index, "00"))

    End Function
    Private Function LblDsp(ByVal index As Integer) As Label

        Select Case index
            Case 0
                Return PnlTop.Controls("LblDsp" & Format(index, "00"))
            Case Else
                Return PnlBody.Controls("LblDsp" & Format(index, "00"))
        End Select

    End Function
    Private Function BtnDat(ByVal index As Integer) As Button

        Return PnlBody.Controls("BtnDat" & Format(index, "00"))

    End Function
    Private Function LblDat(ByVal index As Integer) As Label

        Return PnlBody.Controls("LblDat" & Format(index, "00"))

    End Function
    Private Function CmdFky(ByVal index As Integer) As Button

        ' Unlike the panel lookups, the index is not zero-padded: index 1 looks up "CmdFky1".
        Return Me.Panel1.Controls("CmdFky" & index.ToString)

    End Function
    Private Function LblFky(ByVal index As Integer) As Label

        Return Me.Panel1.Controls("LblFky" & index.ToString)

    End Function
    Private Function LblMsg(ByVal index As Integer) As Label

        Return Me.Panel1.Controls("LblMsg" & index.ToString)

    End Function
    ' =========================================================================================
    '　処理：起動時処理
    ' =========================================================================================
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles MyBase.Load

        ''起動しているプログラム名のセット============================================================
        Dim cmdstr As String = Environment.CommandLine
        ' Command-line arguments are parsed before anything reads ExeArgument below.
        PELROTEC.ZALBEFENStart.ArgsGenerate(cmdstr)

        ''イベント設定
        SetEvent(Me)

        '起動チェック

        If ZALBEFENStart.PG_StartUp(0) <> 0 Then
            ' End stops the process right after the form's close runs, so nothing later in
            ' Form_Load executes.
            Call End_Sub()
            End

        End If
        Dim tmpStr As String = ZALBEFENStart.ExeArgument.ExeName.Trim
        ' A blank caller name is accepted only in debug mode. There RUNEXENM is set to the blank
        ' name.
        If tmpStr.Equals("") Then
            If ZALBEFENStart.appSettings.DebugMode = False Then
                MsgBox("このプログラムは正しく起動されていません。", MsgBoxStyle.Critical)
                Call End_Sub()
                End
            Else
                RUNEXENM = tmpStr
            End If
        Else
            Select Case tmpStr
                Case "WELDETIA", "TOTDZKM"
                    RUNEXENM = tmpStr
                Case Else
                    ' Callers named TOTJB* or TOTPSEI are treated as started from WELDETIA.
                    If tmpStr.StartsWith("TOTJB") Or tmpStr = "TOTPSEI" Then
                        RUNEXENM = "WELDETIA"
                    Else
                        If ZALBEFENStart.appSettings.DebugMode Then
                            ZALBEFENStart.ExeArgument.PgName = "TOTJB01"
                        Else
                            MsgBox("このプログラムは正しく起動されていません。", MsgBoxStyle.OkOnly)
                            Call End_Sub()
                            End
                        End If
                    End If

            End Select
        End If

        '照会種別
        SyrKbn = 0

        'ひらがな漢字変換
        ChgFuri = New TOTJB01.IMEComp.Furigana(Me.TxtDat(3))

        Thread.Sleep(200)

        '初期処理
        Call IntSetSub()

        '制御項目のクリア
        Call CLR_SUB(0)
        ' Runs after CLR_SUB(0), so it works on freshly cleared controls.
        ChangeNenjiData(False)

        '呼び出し側のプログラムでセットされた値を確認
        If ZALBEFENStart.ExeArgument.SendCode1 = "" Then
            Call Focus_Set(Me.TxtKey(0))
            Me.ActiveControl = Me.TxtKey(0)
        Else
            '契約者コードセット
            WrkKey(0) = Mid(ZALBEFENStart.ExeArgument.SendCode1, 1, 4)
            ' SendCode1 is cut by position: for "123456789012", slots 0 to 3 get "1234", "56789",
            ' "0" and "12".
            WrkKey(1) = Mid(ZALBEFENStart.ExeArgument.SendCode1, 5, 5)
            WrkKey(2) = Mid(ZALBEFENStart.ExeArgument.SendCode1, 10, 1)
            ' Val turns the single character into a number and Format writes it back without
            ' padding, so "0" selects the combo entry whose value is "0".
            Me.CmbDat(0).SelectedValue = Format(Val(WrkKey(2)), "0")
            WrkKey(3) = Mid(ZALBEFENStart.ExeArgument.SendCode1, 11, 2)
            'データの取得
            Call DAT_GET(0)
            ' With keys already filled by the caller, focus skips the key fields and starts at the
            ' first data field.
            Me.ActiveControl = Me.TxtDat(0)
        End If

    End Sub
    ' =========================================================================================
    '　処理：終了処理
    ' =========================================================================================
    Private Sub Form_FormClosing(ByVal sender As System.Object, _
                                 ByVal e As System.Windows.Forms.FormClosingEventArgs) _
                                 Handles Me.FormClosing

        ' Receives RUNEXENM, the caller name chosen in Form_Load, before the work arrays are
        ' released.
        Call ZALBEFENStart.FormClosingFunc(Me, RUNEXENM)

        ' オブジェクトの破棄    
        Me.SetKey = Nothing
        Me.WrkKey = Nothing
        Me.SetDat = Nothing
        Me.WrkDat = Nothing
        Me.SetDtA = Nothing
        Me.WrkDtA = Nothing

    End Sub
    Private Sub End_Sub()

        '画面を閉じる
        Call Me.Close()

    End Sub
End Class
