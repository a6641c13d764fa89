' Runs a Windows Forms entry screen for one case, whose key comes from the launch arguments. On
' load it checks how it was started, splits the case key into four parts and builds the case tab
' page. It then loads the fee control, clears the inputs and reads the data. Named-lookup helpers
' find controls by prefix plus index, which is how SetEvent wires the text boxes and the clickable
' backing labels. The enter, leave and label-click handlers all store the current text box in
' _focusName/_focusIndex before calling TxtSetSub or SET_CSR. On closing, the set and work arrays
' are released.
Imports System.Collections

Imports PELROTEC
Partial Public Class BoundaryFeeForm
    Inherits System.Windows.Forms.Form

    Private Const MaxFkyCount As Integer = 11

    '読み込みレイアウト配列
    'ワーク内容配列
    Private WorkDataA(2) As Object
    ''' <summary>
    ''' Work arrays for table columns 0 to 2, each with 15 slots (indices 0 to 14); like WorkDataA
    ''' and WorkDataC, they are set to Nothing when the form closes.
    ''' </summary>
    Private WorkTableCol0(14) As Object
    Private WorkTableCol1(14) As Object
    Private WorkTableCol2(14) As Object
    Private WorkDataC(2) As Object

    '事件キーの設定

    Private GridBarSw As Boolean = False

    ''' <summary>
    ''' First caps the form height at the primary screen's working area, then wires handlers on
    ''' every descendant control and on the backing labels LblBkA00–02, LblBb000–LblBb208 (column
    ''' digit, then two-digit row) and LblBkC00–02; each of these labels must be a direct child of
    ''' Panel2, or AddHandler gets Nothing and throws.
    ''' </summary>
    Private Sub SetEvent(ByVal CtrlColl As System.Windows.Forms.Control)
        Dim wHeight As Integer
        Dim ctl As System.Windows.Forms.Control
        Dim workArea As System.Drawing.Rectangle = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea
        wHeight = workArea.Height
        If wHeight < Me.Height Then
            Me.Height = wHeight
        End If
        Dim allControls() As System.Windows.Forms.Control = GetAllControls(CtrlColl)
        Dim i As Integer
        For i = 0 To allControls.Length - 1
            ctl = allControls(i)
            ' Names must be longer than 6 characters because the handlers read characters 3–5 as
            ' the group and the rest as the index, e.g. "TxtTb003" gives group "Tb0" and index 3;
            ' a 6-character name would leave nothing for Integer.Parse.
            If TypeOf ctl Is System.Windows.Forms.TextBox And Len(ctl.Name) > 6 Then
                Dim txt As System.Windows.Forms.TextBox = CType(ctl, System.Windows.Forms.TextBox)
                AddHandler txt.Enter, AddressOf CtrlEnterEvent
                AddHandler txt.MouseDown, AddressOf CtrlTextMouseDownEvent
                AddHandler txt.Leave, AddressOf CtrlTextLeaveEvent
            ElseIf TypeOf ctl Is System.Windows.Forms.VScrollBar AndAlso TypeOf ctl.Parent Is System.Windows.Forms.DataGridView Then
                AddHandler ctl.VisibleChanged, AddressOf VBar_VisibleChanged
            End If
        Next
        For idxA As Integer = 0 To 2
            AddHandler LblTbCast("BkA", idxA).Click, AddressOf LblBak_Click
        Next
        For row As Integer = 0 To 8
            For col As Integer = 0 To 2
                AddHandler LblTbCast(String.Format("Bb{0}", col.ToString()), row).Click, AddressOf LblBak_Click
            Next
        Next
        For idxC As Integer = 0 To 2
            AddHandler LblTbCast("BkC", idxC).Click, AddressOf LblBak_Click
        Next
    End Sub

    ''' <summary>
    ''' Depth-first, pre-order walk: each child is added before its own descendants, so nested
    ''' panels are covered at any depth.
    ''' </summary>
    Private Function GetAllControls(ByVal top As System.Windows.Forms.Control) As System.Windows.Forms.Control()
        Dim result() As System.Windows.Forms.Control
        Dim list As ArrayList
        Try
            list = New ArrayList()
            For Each child As System.Windows.Forms.Control In top.Controls
                list.Add(child)
                list.AddRange(GetAllControls(child))
            Next
            result = CType(list.ToArray(GetType(System.Windows.Forms.Control)), System.Windows.Forms.Control())
        Catch ex As Exception
            Throw ex
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Highlights the box yellow, shows its input message in LblMsg(0), runs TxtSetSub in mode 0
    ''' and selects all text. Tag = True marks that the first mouse-down after entering must
    ''' re-select, because the click that gives focus would otherwise put the caret in place and
    ''' drop the selection.
    ''' </summary>
    Private Sub CtrlEnterEvent(ByVal sender As Object, ByVal e As System.EventArgs)
        If TypeOf sender Is System.Windows.Forms.TextBox Then
            Dim txt As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
            _focusName = sender.name.ToString().Substring(3, 3)
            _focusIndex = Integer.Parse(sender.name.ToString().Substring(6))
            sender.BackColor = System.Drawing.Color.FromArgb(255, 255, 144)
            LblMsg(0).Text = CStr(ctlInpMsg(sender.name))
            TxtSetSub(_focusName, _focusIndex, 0)
            CType(sender, System.Windows.Forms.TextBox).SelectAll()
            txt.Tag = True
            FNC_SET()
        End If
    End Sub

    ''' <summary>
    ''' Re-selects only on the first mouse-down after Enter. Clearing Tag lets later clicks place
    ''' the caret normally; a Tag of Nothing converts to False.
    ''' </summary>
    Private Sub CtrlTextMouseDownEvent(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If TypeOf sender Is System.Windows.Forms.TextBox Then
            Dim txt As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
            If CBool(txt.Tag) Then
                CType(sender, System.Windows.Forms.TextBox).SelectAll()
                txt.Tag = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Counterpart of CtrlEnterEvent: parses the same name parts, restores white and calls
    ''' TxtSetSub in mode 1.
    ''' </summary>
    Private Sub CtrlTextLeaveEvent(ByVal sender As Object, ByVal e As System.EventArgs)
        If TypeOf sender Is System.Windows.Forms.TextBox Then
            _focusName = sender.name.ToString().Substring(3, 3)
            _focusIndex = Integer.Parse(sender.name.ToString().Substring(6))
            sender.BackColor = System.Drawing.Color.White
            TxtSetSub(_focusName, _focusIndex, 1)
        End If
    End Sub

    ''' <summary>
    ''' While GridBarSw is True, widens the parent grid by 17 pixels when its scroll bar appears and
    ''' returns it to GridWidth when it hides, so the columns keep their visible width.
    ''' </summary>
    Private Sub VBar_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If GridBarSw Then
            If CType(sender, System.Windows.Forms.VScrollBar).Visible Then
                CType(sender, System.Windows.Forms.VScrollBar).Parent.Width = GridWidth + 17
            Else
                CType(sender, System.Windows.Forms.VScrollBar).Parent.Width = GridWidth
            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps a clicked backing label to its text box. "LblBb108" gives index 8, then "Bb1", then
    ''' "TxtTb108"; "LblBkA02" gives "BkA", then "DtA", then "TxtDtA02". The cursor moves only if
    ''' that box is enabled.
    ''' </summary>
    Private Sub LblBak_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim numText As String = Strings.Right(CStr(sender.name), 2)
        Dim index As Integer = CInt(Val(numText))
        Dim ctlName As String = sender.name.ToString().Replace(numText, "").Replace("Lbl", "")
        Dim prefix As String = Strings.Left(ctlName, 2)
        If prefix = "Bb" Then
            ctlName = ctlName.Replace("Bb", "Tb")
        Else
            ctlName = ctlName.Replace("Bk", "Dt")
        End If
        If TxtTbCast(ctlName, index).Enabled Then
            _focusName = ctlName
            _focusIndex = index
            _cursorControl = 0
            SET_CSR()
        End If
    End Sub

    ''' <summary>
    ''' These lookups format the index as two digits (3 becomes "TxtDtA03") and search only the
    ''' panel's direct children; when no control has that name, the result is Nothing.
    ''' </summary>
    Private Function TxtDtA(ByVal index As Integer) As System.Windows.Forms.TextBox
        Return CType(Panel2.Controls("TxtDtA" & Format(index, "00")), System.Windows.Forms.TextBox)
    End Function

    Private Function TxtTb0(ByVal index As Integer) As System.Windows.Forms.TextBox
        Return CType(Panel2.Controls("TxtTb0" & Format(index, "00")), System.Windows.Forms.TextBox)
    End Function

    Private Function TxtTb1(ByVal index As Integer) As System.Windows.Forms.TextBox
        Return CType(Panel2.Controls("TxtTb1" & Format(index, "00")), System.Windows.Forms.TextBox)
    End Function

    Private Function TxtTb2(ByVal index As Integer) As System.Windows.Forms.TextBox
        Return CType(Panel2.Controls("TxtTb2" & Format(index, "00")), System.Windows.Forms.TextBox)
    End Function

    Private Function TxtDtC(ByVal index As Integer) As System.Windows.Forms.TextBox
        Return CType(Panel2.Controls("TxtDtC" & Format(index, "00")), System.Windows.Forms.TextBox)
    End Function

    Private Function LblDsp(ByVal index As Integer) As System.Windows.Forms.Label
        Return CType(PnlTop.Controls("LblDsp" & Format(index, "00")), System.Windows.Forms.Label)
    End Function

    Private Function LblDpA(ByVal index As Integer) As System.Windows.Forms.Label
        Return CType(Panel2.Controls("LblDpA" & Format(index, "00")), System.Windows.Forms.Label)
    End Function

    Private Function LblDtA(ByVal index As Integer) As System.Windows.Forms.Label
        Return CType(Panel2.Controls("LblDtA" & Format(index, "00")), System.Windows.Forms.Label)
    End Function

    Private Function LblDtB(ByVal index As Integer) As System.Windows.Forms.Label
        Return CType(Panel2.Controls("LblDtB" & Format(index, "00")), System.Windows.Forms.Label)
    End Function

    Private Function LblDtC(ByVal index As Integer) As System.Windows.Forms.Label
        Return CType(Panel2.Controls("LblDtC" & Format(index, "00")), System.Windows.Forms.Label)
    End Function

    ''' <summary>
    ''' Unlike the panel lookups, the function-key and message controls use the unpadded index, so 3
    ''' gives "CmdFky3".
    ''' </summary>
    Private Function CmdFky(ByVal index As Integer) As System.Windows.Forms.Button
        Return CType(Panel1.Controls("CmdFky" & index.ToString()), System.Windows.Forms.Button)
    End Function

    Private Function LblFky(ByVal index As Integer) As System.Windows.Forms.Label
        Return CType(Panel1.Controls("LblFky" & index.ToString()), System.Windows.Forms.Label)
    End Function

    Private Function LblMsg(ByVal index As Integer) As System.Windows.Forms.Label
        Return CType(Panel1.Controls("LblMsg" & index.ToString()), System.Windows.Forms.Label)
    End Function

    ''' <summary>
    ''' Generic form of the lookups above: group "Tb1" with index 8 gives "TxtTb108".
    ''' </summary>
    Private Function TxtTbCast(ByVal name As String, ByVal index As Integer) As System.Windows.Forms.TextBox
        Return CType(Panel2.Controls(String.Format("Txt{0}{1}", name, Format(index, "00"))), System.Windows.Forms.TextBox)
    End Function

    Private Function LblTbCast(ByVal name As String, ByVal index As Integer) As System.Windows.Forms.Label
        Return CType(Panel2.Controls(String.Format("Lbl{0}{1}", name, Format(index, "00"))), System.Windows.Forms.Label)
    End Function

    Public Sub New()
        InitializeComponent()
    End Sub

    '--------------------------------------------------
    '初期処理
    '--------------------------------------------------
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' The command line is parsed before the startup check and before any ExeArgument field is
        ' read.
        ZALBEFENStart.ArgsGenerate(System.Environment.CommandLine)

        SetEvent(Me)

        ' A nonzero startup result closes the form, which runs the FormClosing handler, then ends
        ' the process.
        If ZALBEFENStart.PG_StartUp(0) <> 0 Then
            End_Sub()
            End
        End If

        Dim exename As String = ZALBEFENStart.ExeArgument.ExeName.Trim

        ' An empty launcher name is accepted only in debug mode; outside debug mode, a launcher
        ' not starting with "TOTJB" is rejected the same way.
        If ZALBEFENStart.ExeArgument.ExeName.Trim.Equals("") Then
            If ZALBEFENStart.appSettings.DebugMode = False Then
                MsgBox("このプログラムは正しく起動されていません。", MsgBoxStyle.Critical)
                End_Sub()
                End
            Else
                RUNEXENM = "TOTJB01.EXE"
            End If
        Else
            If exename.StartsWith("TOTJB") Then
                RUNEXENM = "TOTJB01"
            Else
                If ZALBEFENStart.appSettings.DebugMode = False Then
                    MsgBox("このプログラムは正しく起動されていません。", MsgBoxStyle.OkOnly)
                    End_Sub()
                    End
                Else
                    ZALBEFENStart.ExeArgument.PgName = "TOTJB08"
                End If
            End If
        End If

        ' Debug runs without SendCode1 use a fixed case key and no year key.
        If ZALBEFENStart.appSettings.DebugMode And ZALBEFENStart.ExeArgument.SendCode1 = "" Then
            JikenKey0 = "2019"
            JikenKey1 = "01112"
            JikenKey2 = "0"
            JikenKey3 = "08"
            NENJI_KEY = 0
        Else
            ' SendCode1 layout: characters 1–4, 5–9, 10 and 11–12. Mid$ returns a shorter or empty
            ' string for a short code instead of failing.
            JikenKey0 = Mid$(ZALBEFENStart.ExeArgument.SendCode1, 1, 4) '　年
            JikenKey1 = Mid$(ZALBEFENStart.ExeArgument.SendCode1, 5, 5) ' 事件Ｎｏ
            JikenKey2 = Mid$(ZALBEFENStart.ExeArgument.SendCode1, 10, 1) ' 分割
            JikenKey3 = Mid$(ZALBEFENStart.ExeArgument.SendCode1, 11, 2)
            If ZALBEFENStart.ExeArgument.SendCode2 <> "" Then
                ' SendCode2 must be numeric, or Integer.Parse throws.
                NENJI_KEY = Integer.Parse(ZALBEFENStart.ExeArgument.SendCode2)
            Else
                NENJI_KEY = 0
            End If
        End If

        ' The year label pair is shown only when a nonzero year key was passed.
        If NENJI_KEY = 0 Then
            NendoBak.Visible = False
            NendoLbl.Visible = False

        Else
            NendoBak.Visible = True
            NendoLbl.Visible = True
        End If

        ZalbefenToti.JikenTabPage_Create(TabControl2, JikenKey0, JikenKey1, JikenKey2, JikenKey3, 0)

        IntSetSub()

        ' The fee control must get its page and key properties before Dat_Get(0) reads. Its read
        ' code joins the split part and the fourth key part.
        RyoukinControl1.PageNo = 8
        RyoukinControl1.KeyNendo = JikenKey0
        RyoukinControl1.KeyNumber = JikenKey1
        RyoukinControl1.ReadCode = JikenKey2 + JikenKey3
        RyoukinControl1.Dat_Get(0)
        ' Inputs are cleared before DAT_GET fills them, and focus then starts on TxtDtA00.
        CLR_SUB(0)
        DAT_GET(JikenKey2, JikenKey3)
        Me.ActiveControl = TxtDtA(0)
    End Sub

    ''' <summary>
    ''' The shared closing routine runs first; the set and work arrays are then dropped.
    ''' </summary>
    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ZALBEFENStart.FormClosingFunc(Me, RUNEXENM)
        SetDtA = Nothing
        WorkDataA = Nothing
        SetTb0 = Nothing
        WorkTableCol0 = Nothing
        SetTb1 = Nothing
        WorkTableCol1 = Nothing
        SetTb2 = Nothing
        WorkTableCol2 = Nothing
        SetDtC = Nothing
        WorkDataC = Nothing

    End Sub

    ''' <summary>
    ''' Used before End during load, so the closing handler still runs.
    ''' </summary>
    Private Sub End_Sub()
        Me.Close()
    End Sub


End Class
