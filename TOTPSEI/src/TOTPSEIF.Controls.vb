' Handles data entry on the TOTPSEIF form: it holds buffers for the detail and table rows,
' attaches focus and mouse handlers to the text boxes found by walking the control tree, and looks
' up numbered controls by name. The handlers decode a text box's name into a group code and a row
' index, store them in FocusName and FocusIndex, and pass them to TxtSetSub with mode 0 on entry
' and 1 on leave. The handlers only run once SetEvent has been called. The Tag flag set on entry
' is read and cleared by the next mouse-down.
Imports System.Drawing   '2023/03/13
Imports System.Data.SQLite
Partial Public Class TOTPSEIF
    Inherits System.Windows.Forms.Form

    Friend WithEvents ColumnCTextBox05 As System.Windows.Forms.TextBox
    Friend WithEvents ColumnFTextBox05 As System.Windows.Forms.TextBox
    Friend WithEvents ColumnCTextBox04 As System.Windows.Forms.TextBox
    Friend WithEvents ColumnFTextBox04 As System.Windows.Forms.TextBox
    Friend WithEvents ColumnCTextBox03 As System.Windows.Forms.TextBox
    Friend WithEvents ColumnFTextBox03 As System.Windows.Forms.TextBox
    Friend WithEvents ColumnCTextBox02 As System.Windows.Forms.TextBox
    Friend WithEvents ColumnFTextBox02 As System.Windows.Forms.TextBox
    Friend WithEvents ColumnCTextBox01 As System.Windows.Forms.TextBox
    Friend WithEvents ColumnFTextBox01 As System.Windows.Forms.TextBox
    Friend WithEvents ColumnCTextBox00 As System.Windows.Forms.TextBox
    Friend WithEvents ColumnFTextBox00 As System.Windows.Forms.TextBox
    Friend WithEvents ReceiptNumberDisplayLabel As System.Windows.Forms.Label
    Friend WithEvents FunctionKey5Label As Label
    Friend WithEvents FunctionKey5Button As Button

    '******************
    'Form TOTPSEI Work Area
    '******************
    'CONST定義
    Dim MAXDAT As Integer = 4   'Data明細の最大数-1
    ''' <summary>
    ''' These are upper bounds, not counts, so each Table array has ten slots, rows 0 to 9. The
    ''' lookup functions address the same rows through the two-digit suffixes they build.
    ''' </summary>
    Dim MAXTBL As Integer = 9   'TABLE明細の最大数-1
    Dim MAXCMB As Integer = 0   'COMBO BOX の最大数-1                            '2024/05/05
    Dim MAXLBL As Integer = 1   'LABEL BOX NO-CLICKの最大数-1
    Dim MAXCHK As Integer = 3   'CECK BOX の最大数-1
    Dim MaxFunctionKeyIndex As Integer = 5   'ファンクションキーの最大数
    Dim DataValues(MAXDAT) As Object  '明細データ退避域
    Dim TableIntValuesA(MAXTBL) As Integer 'TABLE明細データ退避域
    Dim TableNameValuesB(MAXTBL) As String  'TABLE明細データ退避域
    Dim TableHonorificValuesC(MAXTBL) As String  'TABLE明細データ退避域
    Dim TableIntValuesD(MAXTBL) As Integer 'TABLE明細データ退避域
    Dim TableNameValuesE(MAXTBL) As String  'TABLE明細データ退避域
    Dim TableHonorificValuesF(MAXTBL) As String  'TABLE明細データ退避域
    ''' <summary>
    ''' Holds the per-row percentages. Entering a TbG box can fill in the remainder that brings the
    ''' rows above it up to 100.
    ''' </summary>
    Dim TableSplitRatioValues(MAXTBL) As Integer 'TABLE明細データ退避域

    'variable for keepoing input message with Hashtable

    Private Sub SetEvent(ByVal CtrlColl As Control)
        'SetEvent
        '全てのTextBoxコントロールにイベントを設定 
        Dim intWkSize As Integer = Screen.PrimaryScreen.WorkingArea.Size.Height '2023/03/09
        ' Caps the form height at the primary screen's working area so the form fits on that
        ' screen.
        If intWkSize < Me.Height Then
            'フォームの高さを表示高にする
            Me.Height = intWkSize
        End If

        Dim ctl As Control
        For Each ctl In GetAllControls(CtrlColl)
            ' The length test admits names of seven or more characters, such as TxtDat01. Only
            ' these text boxes get the three handlers.
            If TypeOf ctl Is TextBox And Len(ctl.Name) > 6 Then  'コントロール名が６文字以上(TxtDat01等)
                Dim txt As TextBox = CType(ctl, TextBox)
                'Enterイベントハンドラを追加
                AddHandler txt.Enter, AddressOf CtrlEnterEvent
                'MouseDownハンドラを追加
                AddHandler txt.MouseDown, AddressOf CtrlTextMouseDownEvent
                'Leaveハンドラを追加
                AddHandler txt.Leave, AddressOf CtrlTextLeaveEvent
            End If
        Next

    End Sub

    Private Function GetAllControls(ByVal top As Control) As Control()
        'コントロールコレクションのすべてのコントロールを取得する関数    
        Try
            Dim arAllCtrls As ArrayList = New ArrayList()
            Dim c As Control
            ' Depth-first recursion lists each control before its children, so controls nested in
            ' panels are included as well.
            For Each c In top.Controls
                arAllCtrls.Add(c)
                arAllCtrls.AddRange(GetAllControls(c))
            Next c
            ' Converts the ArrayList to a typed Control array so callers can iterate it as
            ' controls.
            Return CType(arAllCtrls.ToArray(GetType(Control)), Control())
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    'TextBox等のイベント処理
    Private Sub CtrlEnterEvent(ByVal sender As Object, ByVal e As EventArgs)
        'CtrlEnterEvent
        'コントロールフォーカス時イベント処理
        If TypeOf sender Is TextBox Then
            Dim txt As TextBox = CType(sender, TextBox)

            ' The name is read as three prefix characters, a three-letter group and a numeric row,
            ' so TxtTbG03 gives FocusName "TbG" and FocusIndex 3. A name in any other layout makes
            ' Integer.Parse throw.
            FocusName = sender.name.ToString.Substring(3, 3)
            FocusIndex = Integer.Parse(sender.name.ToString.Substring(6))
            sender.BackColor = Color.FromArgb(255, 255, 144)
            ' The hint text for the box is looked up in ctlInpMsg by the control's full name and
            ' shown in the first message label.
            LblMsg(0).Text = ctlInpMsg(sender.name) '2023/03/14

            Dim intSum As Integer
            Select Case FocusName
                Case "TbG"
                    If FocusIndex > 0 Then '2023/02/07
                        ' A zero ratio on any row after the first is filled with what remains of
                        ' 100. It is filled only when the rows above sum to 100 or less and this
                        ' row has a name in B or E. For example, with rows 0 and 1 at 50 and 30,
                        ' entering row 2 sets it to 100 - 80 = 20.
                        If Val(TableSplitRatioValues(FocusIndex)) = 0 Then
                            intSum = 0
                            For ItemI = 0 To FocusIndex - 1
                                intSum = intSum + TableSplitRatioValues(ItemI)
                            Next
                            If intSum <= 100 AndAlso (TableNameValuesB(FocusIndex) <> "" Or
                                TableNameValuesE(FocusIndex) <> "") Then
                                TableSplitRatioValues(FocusIndex) = 100 - intSum
                            End If
                        End If
                    End If
            End Select
            ' Mode 0 tells TxtSetSub that the box is being entered. The leave handler passes 1.
            Call TxtSetSub(FocusName, FocusIndex, 0)
            DirectCast(sender, TextBox).SelectAll()
            ' Marks that focus just arrived, so the click that gave focus can still select all the
            ' text in CtrlTextMouseDownEvent.
            txt.Tag = True
            Call FNC_SET()
        End If
    End Sub

    Private Sub CtrlTextMouseDownEvent(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        'CtrlTextMouseDownEvent
        '    テキストがMouseDownされた時
        '    フォーカスを受け取ってからMouseDownなら、すべて選択する
        If TypeOf sender Is TextBox Then
            Dim txt As TextBox = CType(sender, TextBox)
            ' A Tag left at Nothing converts to False. Only the first mouse-down after entry
            ' reselects the text; later clicks place the caret as usual.
            If CBool(txt.Tag) Then
                DirectCast(sender, TextBox).SelectAll()
                txt.Tag = False
            End If
        End If
    End Sub

    Private Sub CtrlTextLeaveEvent(ByVal sender As Object, ByVal e As EventArgs)
        'CtrlTextLeaveEvent
        'フォーカスを失った時の処理
        If TypeOf sender Is TextBox Then
            FocusName = sender.name.ToString.Substring(3, 3)
            FocusIndex = Integer.Parse(sender.name.ToString.Substring(6))
            ' Restores the white background that replaces the yellow set on entry.
            sender.BackColor = Color.White '2022/12/23
            Call TxtSetSub(FocusName, FocusIndex, 1)
        End If
    End Sub
    '
    Private Function LblDsp(ByVal index As Integer) As Label
        ' These lookups build the control name from a two-digit index, so index 3 gives LblDsp03.
        ' The Me.Controls lookups search only the form's direct children. A name that is not found
        ' gives Nothing.
        Return CType(Me.Controls("LblDsp" & Format(index, "00")), Label)
    End Function
    '*************************************************************************
    Private Function TxtDat(ByVal index As Integer) As TextBox
        Return CType(Me.Controls("TxtDat" & Format(index, "00")), TextBox)
    End Function
    '*************************************************************************
    Private Function TxtTbA(ByVal index As Integer) As TextBox
        ' The table row boxes are searched inside Panel2, not on the form itself.
        Return CType(Panel2.Controls("TxtTbA" & Format(index, "00")), TextBox)
    End Function
    '*************************************************************************
    Private Function TxtTbB(ByVal index As Integer) As TextBox
        Return CType(Panel2.Controls("TxtTbB" & Format(index, "00")), TextBox)
    End Function
    '*************************************************************************
    Private Function TxtTbC(ByVal index As Integer) As TextBox
        Return CType(Panel2.Controls("TxtTbC" & Format(index, "00")), TextBox)
    End Function
    '*************************************************************************
    Private Function TxtTbD(ByVal index As Integer) As TextBox
        Return CType(Panel2.Controls("TxtTbD" & Format(index, "00")), TextBox)
    End Function
    '*************************************************************************
    Private Function TxtTbE(ByVal index As Integer) As TextBox
        Return CType(Panel2.Controls("TxtTbE" & Format(index, "00")), TextBox)
    End Function
    '*************************************************************************
    Private Function TxtTbF(ByVal index As Integer) As TextBox
        Return CType(Panel2.Controls("TxtTbF" & Format(index, "00")), TextBox)
    End Function
    '*************************************************************************
    Private Function TxtTbG(ByVal index As Integer) As TextBox
        Return CType(Panel2.Controls("TxtTbG" & Format(index, "00")), TextBox)
    End Function
    '*************************************************************************
    Private Function CmbDat(ByVal index As Integer) As ComboBox
        Return CType(Me.Controls("CmbDat" & Format(index, "00")), ComboBox)
    End Function
    '*************************************************************************
    Private Function LblDat(ByVal index As Integer) As Label
        Return CType(Me.Controls("LblDat" & Format(index, "00")), Label)
    End Function
    '*************************************************************************
    Private Function ChkBox(ByVal index As Integer) As Windows.Forms.CheckBox
        Return CType(Me.Controls("ChkBox" & Format(index, "00")), Windows.Forms.CheckBox)
    End Function

    Private Function CmdFky(ByVal index As Integer) As Button
        ' No zero padding is used here, so index 5 looks up CmdFky5 inside Panel1.
        Return CType(Panel1.Controls("CmdFky" & index.ToString), Button)
    End Function

    Private Function LblFky(ByVal index As Integer) As Label
        Return CType(Panel1.Controls("LblFky" & index.ToString), Label)
    End Function

    Private Function LblMsg(ByVal index As Integer) As Label
        Return CType(Panel1.Controls("LblMsg" & index.ToString), Label)
    End Function
    '*************************************************************************
    Private Function BtnDat(ByVal index As Integer) As Button
        ' The "D2" format pads the same way as Format(index, "00"), giving BtnDat07 for 7.
        Return CType(Me.Controls("BtnDat" & index.ToString("D2")), Button)
    End Function
    '*************************************************************************
    Private Function CmbTbA(ByVal index As Integer) As ComboBox
        Return CType(Panel2.Controls("CmbTbA" & Format(index, "00")), ComboBox)
    End Function
    '*************************************************************************
    Private Function CmbTbD(ByVal index As Integer) As ComboBox
        Return CType(Panel2.Controls("CmbTbD" & Format(index, "00")), ComboBox)
    End Function

    ''' <summary>
    ''' Only builds the designer controls. Handlers are attached when SetEvent is called.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
