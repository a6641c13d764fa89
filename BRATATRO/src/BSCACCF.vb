' A Windows Forms screen that looks up its labels, text boxes, combo boxes and buttons by name
' (prefix plus index) and tracks which text box has focus. On load it caps the form height, hooks
' enter, mouse-down and leave handlers onto every text box whose name is longer than six
' characters, and builds the menu. It then runs initialisation and puts focus on the first key
' box. Enter and leave split the box's name into FcsNam and FcsInd, set or reset the highlight
' colour, and pass both to TxtSetSub with mode 0 or 1. Closing the form drops the key and data
' arrays.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class BSCACCF
    Inherits System.Windows.Forms.Form

    '///////////////////////////////////////////////////////////////////////////////////////////////////
    Const MAXKEY As Integer = 0 'キー項目の数
    ''' <summary>
    ''' Gives two data slots, indexes 0 and 1.
    ''' </summary>
    Const MAXDAT As Integer = 1 'データ項目の数

    Const MAXLBL As Integer = 0

    '---------------------------------------------------------------------------------------------------

    Dim SetKey() As PELROTEC.BSCSHR.SetDef
    Dim SetDat() As PELROTEC.BSCSHR.SetDef

    ''' <summary>
    ''' One row per key slot with ten string columns, 1×10 here.
    ''' </summary>
    Dim DspKey(MAXKEY, 9) As String
    ''' <summary>
    ''' Sized 2×10, one row per data slot.
    ''' </summary>
    Dim DspDat(MAXDAT, 9) As String

    Private WrkKey(MAXKEY) As Object
    Private WrkDat(MAXDAT) As Object
    ''' <summary>
    ''' Keyed by control name. A missing key yields Nothing, so the message label is emptied.
    ''' </summary>
    Private ctlInpMsg As Hashtable
    ''' <summary>
    ''' Set on both enter and leave. For example "TxtKey00" gives FcsNam "Key" and FcsInd 0.
    ''' </summary>
    Private FcsInd As Integer
    Private FcsNam As String
    Private OldInd As Integer
    Private OldNam As String
    Private SyrKbn As Integer
    Private ZENKEY0 As String '2021/01/19

    Dim CSR_CTL As Integer
    Dim PAG As Integer
    Dim MAXMNU As Integer

    Private RUNEXENM As String

#Region " ｺﾝｽﾄﾗｸﾀ"

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

#End Region

#Region " Windows フォーム デザイナで生成されたコード "

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LblMnu00 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents PnlHeader As System.Windows.Forms.Panel
    Friend WithEvents PnlBody As System.Windows.Forms.Panel
    Friend WithEvents HeaderControl1 As PELROTEC.HeaderControl
#End Region

    '//////////////////////////////////////////////////////////////////////////////////
    'TEXTBOX定義体

#Region "コントロール宣言"
    Private Function TxtKey(ByVal index As Integer) As TextBox
        ' Format pads to two digits, so 3 looks up "TxtKey03". An unknown name gives Nothing
        ' rather than throwing.
        Return DirectCast(PnlHeader.Controls("TxtKey" + Format(index, "00")), TextBox)
    End Function
    Private Function LblKey(ByVal index As Integer) As Label
        Return DirectCast(PnlHeader.Controls("LblKey" + Format(index, "00")), Label)
    End Function
    Private Function LblDsp(ByVal index As Integer) As Label
        Return DirectCast(PnlBody.Controls("LblDsp" + Format(index, "00")), Label)
    End Function
    Private Function TxtDat(ByVal index As Integer) As TextBox
        Return DirectCast(PnlBody.Controls("TxtDat" + Format(index, "00")), TextBox)
    End Function
    Private Function CmbDat(ByVal index As Integer) As ComboBox
        Return DirectCast(PnlBody.Controls("CmbDat" + Format(index, "00")), ComboBox)
    End Function
    Private Function LblDat(ByVal index As Integer) As Label
        Return DirectCast(PnlBody.Controls("LblDat" + Format(index, "00")), Label)
    End Function
    Private Function CmdFky(index As Integer) As Button
        ' No padding here, so index 1 looks up "CmdFky1", not "CmdFky01".
        Return DirectCast(Panel1.Controls("CmdFky" + index.ToString), Button)
    End Function
    Private Function LblFky(index As Integer) As Label
        Return DirectCast(Panel1.Controls("LblFky" + index.ToString), Label)
    End Function
    Private Function LblMsg(index As Integer) As Label
        Return DirectCast(Panel1.Controls("LblMsg" + index.ToString), Label)
    End Function
    Private Function LblMnu(index As Integer) As Label
        Return DirectCast(Panel2.Controls("LblMnu" + Format(index, "00")), Label)
    End Function
    Private Function LblPrg(index As Integer) As Label
        Return DirectCast(PnlBody.Controls("LblPrg" + index.ToString), Label)
    End Function
    Private Function LblAcc(index As Integer) As Label
        Return DirectCast(PnlBody.Controls("LblAcc" + index.ToString), Label)
    End Function

#End Region
    '-----------------------------------------------------------
    'イベントルーチン
    Private Sub SetEvent(ByVal CtrlColl As Control)
        ' Shrinks the form to the primary screen's working-area height if it is taller.
        Dim ENDLOC As Integer = Screen.PrimaryScreen.WorkingArea.Height
        If Me.Height > ENDLOC Then Me.Height = ENDLOC

        For Each CTL As Control In GetAllControls(CtrlColl)
            Select Case True
                ' The six-character limit matters because the handlers parse the index from
                ' character 6 on. A six-character name would leave nothing to parse, and
                ' Integer.Parse would throw.
                Case TypeOf CTL Is TextBox And Len(CTL.Name) > 6
                    With DirectCast(CTL, TextBox)
                        AddHandler .Enter, AddressOf CtrlEnterEvent
                        AddHandler .MouseDown, AddressOf CtrlTextMouseDownEvent
                        AddHandler .Leave, AddressOf CtrlTextLeaveEvent
                    End With
            End Select
        Next

    End Sub

    ''' <summary>
    ''' Depth-first: each control is added before its children, so nested panels are included.
    ''' </summary>
    Private Function GetAllControls(ByVal top As Control) As Control()
        Try
            Dim list As New ArrayList
            For Each ctrl As Control In top.Controls
                list.Add(ctrl)
                list.AddRange(GetAllControls(ctrl))
            Next
            Return DirectCast(list.ToArray(GetType(Control)), Control())
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Sub CtrlEnterEvent(ByVal sender As Object, ByVal e As System.EventArgs)
        If TypeOf sender Is TextBox Then
            Dim selFld As TextBox = sender
            ' "TxtDat01" splits into "Dat" (characters 3 to 5) and "01", which parses to 1. A tail
            ' that is not numeric throws.
            FcsNam = sender.name.ToString.Substring(3, 3)
            FcsInd = Integer.Parse(sender.name.ToString.Substring(6))
            ' Light yellow marks the focused box, and leave resets it to white.
            sender.BackColor = Color.FromArgb(255, 255, 144)
            LblMsg(0).Text = CType(ctlInpMsg(sender.name), String)
            Call TxtSetSub(FcsNam, FcsInd, 0)
            CType(sender, TextBox).SelectAll()      '全選択
            ' Tag True tells the next mouse-down to select all again. Without it, the click that
            ' gave focus would place the caret and drop the selection.
            selFld.Tag = True
            FNC_SET()

        End If

    End Sub

    Private Sub CtrlTextMouseDownEvent(ByVal sender As Object, ByVal e As MouseEventArgs)
        If TypeOf sender Is TextBox Then
            Dim txt As TextBox = sender
            ' CBool of an unset Tag (Nothing) is False, so boxes never entered are left alone.
            If CBool(txt.Tag) Then
                CType(sender, TextBox).SelectAll()      '全選択
                ' Cleared so later clicks place the caret normally.
                txt.Tag = False
            End If
        End If

    End Sub

    Private Sub CtrlTextLeaveEvent(ByVal sender As Object, ByVal e As System.EventArgs)

        If TypeOf sender Is TextBox Then
            Dim selFld As TextBox = sender
            FcsNam = sender.name.ToString.Substring(3, 3)
            FcsInd = Integer.Parse(sender.name.ToString.Substring(6))
            sender.BackColor = Color.White
            ' Mode 1 on leave, against 0 on enter.
            Call TxtSetSub(FcsNam, FcsInd, 1)

        End If
    End Sub

    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim strCommand As String
        strCommand = System.Environment.CommandLine

        HeaderControl1.IsVisibleAccountBtn = False
        ' Handlers are attached before any focus change, so the focus set at the end of load
        ' already reaches CtrlEnterEvent.
        Call SetEvent(Me)
        ' The current MAXMNU is passed in and the result replaces it.
        MAXMNU = BSCMTBL.BSCMTBL.MENU_SET(MAXMNU)
        SyrKbn = 0 'JDE

        Call IntSetSub()

        Call PanelW_SET()
        Call CLR_SUB(0)

        ' Because the handlers are attached, this raises CtrlEnterEvent for key box 0.
        Me.ActiveControl = TxtKey(0)
    End Sub

    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        ' The arrays are set to Nothing and a collection is forced. Any code running after this
        ' must not index them.
        SetKey = Nothing
        DspKey = Nothing
        WrkKey = Nothing
        SetDat = Nothing
        DspDat = Nothing
        WrkDat = Nothing
        System.GC.Collect()
    End Sub

    Private Sub End_Sub()
        ' Close raises FormClosing, which clears the arrays.
        Me.Close()
    End Sub

End Class
