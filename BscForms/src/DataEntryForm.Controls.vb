' Finds controls on the form's panels by building names from a prefix and an index, attaches
' shared event handlers, and handles text box focus and clicks. SetEvent first limits the form
' height to the primary screen's working area. It then walks every nested control through the
' recursive GetAllControls, hooks Enter, MouseDown and Leave on text boxes with names longer than
' six characters, and hooks VisibleChanged on scroll bars inside grids. It also hooks a click
' handler on 45 labels: rows 0 to 4, elements 0 to TbElementCnt, and three prefixes. On Enter a
' box sets its Tag to True, so that the next MouseDown selects all text once and then clears the
' Tag.
Partial Public Class DataEntryForm
	Inherits System.Windows.Forms.Form

	' def. work area --------------------------------------------------- j060.01
	Dim TaQuantity(7) As Object
	Dim TaKagen(7) As Object
	Dim TaTanka(7) As Object
	Dim TbQuantity(7) As Object
	Dim TbKagen(7) As Object
	Dim TbTanka(7) As Object
	Dim TcQuantity(7) As Object
	Dim TcKagen(7) As Object
	Dim TcTanka(7) As Object
	Dim GridBarSw As Boolean = False
	''' <summary>
	''' Inclusive upper bound of the element loop in SetEvent; 2 gives elements 0, 1 and 2. Every
	''' label it implies must exist, or AddHandler gets Nothing and throws.
	''' </summary>
	Dim TbElementCnt As Integer = 2

	Private Function TxtDat(ByVal index As Integer) As TextBox
		' Format pads to two digits, so index 3 gives "TxtDat03". Only direct children of the
		' panel are searched, and a missing name yields Nothing.
		Return Me.Panel2.Controls("TxtDat" & Format(index, "00"))
	End Function

	Private Function TxtTa0(ByVal index As Integer) As TextBox
		Return Me.Panel2.Controls("TxtTa0" & Format(index, "00"))
	End Function
	Private Function TxtTa1(ByVal index As Integer) As TextBox
		Return Me.Panel2.Controls("TxtTa1" & Format(index, "00"))
	End Function
	Private Function TxtTa2(ByVal index As Integer) As TextBox
		Return Me.Panel2.Controls("TxtTa2" & Format(index, "00"))
	End Function
	Private Function TxtTb0(ByVal index As Integer) As TextBox
		Return Me.Panel2.Controls("TxtTb0" & Format(index, "00"))
	End Function
	Private Function TxtTb1(ByVal index As Integer) As TextBox
		Return Me.Panel2.Controls("TxtTb1" & Format(index, "00"))
	End Function
	Private Function TxtTb2(ByVal index As Integer) As TextBox
		Return Me.Panel2.Controls("TxtTb2" & Format(index, "00"))
	End Function
	Private Function TxtTc0(ByVal index As Integer) As TextBox
		Return Me.Panel2.Controls("TxtTc0" & Format(index, "00"))
	End Function
	Private Function TxtTc1(ByVal index As Integer) As TextBox
		Return Me.Panel2.Controls("TxtTc1" & Format(index, "00"))
	End Function
	Private Function TxtTc2(ByVal index As Integer) As TextBox
		Return Me.Panel2.Controls("TxtTc2" & Format(index, "00"))
	End Function

	Private Function LblDsp(ByVal index As Integer) As Label
		Return Me.PnlTop.Controls("LblDsp" & Format(index, "00"))
	End Function
	Private Function LblDtA(ByVal index As Integer) As Label
		Return Me.Panel2.Controls("LblDtA" & Format(index, "00"))
	End Function
	Private Function LblDtB(ByVal index As Integer) As Label
		Return Me.Panel2.Controls("LblDtB" & Format(index, "00"))
	End Function
	Private Function LblDtC(ByVal index As Integer) As Label
		Return Me.Panel2.Controls("LblDtC" & Format(index, "00"))
	End Function

	Private Function CmdFky(ByVal Index As Integer) As Button
		' These names are not padded: index 1 gives "CmdFky1" and index 10 gives "CmdFky10".
		Return Me.Panel1.Controls("CmdFky" & Index.ToString)
	End Function
	Private Function LblFky(ByVal Index As Integer) As Label
		Return Me.Panel1.Controls("LblFky" & Index.ToString)
	End Function
	Private Function LblMsg(ByVal Index As Integer) As Label
		Return Me.Panel1.Controls("LblMsg" & Index.ToString)
	End Function

	Private Function LblDpA(ByVal index As Integer) As Label
		Return Me.Panel2.Controls("LblDpA" & Format(index, "00"))
	End Function

	Private Function TxtTbCast(ByVal name As String, ByVal index As Integer) As TextBox
		Return Me.Panel2.Controls(String.Format("Txt{0}{1}", name, Format(index, "00")))
	End Function

	Private Function LblTbCast(ByVal name As String, ByVal index As Integer) As Label
		' For example, name "Ba1" and index 4 give "LblBa104".
		Return Me.Panel2.Controls(String.Format("Lbl{0}{1}", name, Format(index, "00")))
	End Function

	Public Sub New()
		' %% This call is required by the Windows Form Designer.
		InitializeComponent()

		' %% Add any initialization after the InitializeComponent() call.

	End Sub


	' イベント設定関数
	Private Sub SetEvent(ByVal CtrlColl As System.Windows.Forms.Control)
		Dim ctl As System.Windows.Forms.Control
		Dim i As Integer

		Dim cr As System.Drawing.Rectangle
		cr = Screen.PrimaryScreen.WorkingArea
		Dim sh = cr.Height
		If sh < Me.Height Then
			Me.Height = sh
		End If

		'テキスト・ボックスのイベント追加
		For Each ctl In GetAllControls(CtrlColl)
			' The name-length test matters because CtrlEnterEvent splits the name at characters 3
			' and 6.
			If TypeOf ctl Is TextBox And Len(ctl.Name) > 6 Then
				Dim txt As TextBox = DirectCast(ctl, TextBox)
				AddHandler txt.Enter, AddressOf CtrlEnterEvent 'IMEスイッチ制御追加
				AddHandler txt.MouseDown, AddressOf CtrlTextMouseDownEvent '追加
				AddHandler txt.Leave, AddressOf CtrlTextLeaveEvent	'IMEスイッチ解除追加
			ElseIf TypeOf ctl Is VScrollBar Then
				If TypeOf ctl.Parent Is DataGridView Then
					AddHandler ctl.VisibleChanged, AddressOf VBar_VisibleChanged
				End If
			End If
		Next

		For rep As Integer = 0 To 4
			' The name is built from element i and row rep, e.g. i=2, rep=0 gives "LblBa200".
			For i = 0 To TbElementCnt
				AddHandler LblTbCast(String.Format("Ba{0}", i.ToString), rep).Click, AddressOf LblBak_Click
				AddHandler LblTbCast(String.Format("Bb{0}", i.ToString), rep).Click, AddressOf LblBak_Click
				AddHandler LblTbCast(String.Format("Bc{0}", i.ToString), rep).Click, AddressOf LblBak_Click
			Next
		Next


	End Sub

	'コントロール配列取得
	Private Function GetAllControls(ByVal top As Control) As Control()
		Try
			Dim controlList As New ArrayList()
			' Depth-first order: each control is listed just before its own descendants.
			For Each c As Control In top.Controls
				controlList.Add(c)
				controlList.AddRange(GetAllControls(c))

			Next
			Return DirectCast(controlList.ToArray(GetType(Control)), Control())
		Catch ex As Exception
			Throw ex
		End Try
	End Function


	' テキスト・ボックス Enter イベント
	Private Sub CtrlEnterEvent(ByVal sender As Object, ByVal e As System.EventArgs)
		If TypeOf sender Is TextBox Then
			Dim tbox As TextBox = DirectCast(sender, TextBox)
			' For "TxtTa105", FocusName becomes "Ta1" and FocusIndex becomes 5. A suffix that is
			' not numeric makes Integer.Parse throw.
			FocusName = (sender.name).ToString.Substring(3, 3)
			FocusIndex = Integer.Parse((sender.name).ToString.Substring(6))
			' With three arguments the values are red, green and blue (255, 255, 144), a pale
			' yellow.
			sender.BackColor = Color.FromArgb(255, &HFF, &H90)
			LblMsg(0).Text = ctlInpMsg.Item(sender.name)
			TxtSetSub(FocusName, FocusIndex, 0)
			DirectCast(sender, TextBox).SelectAll()
			' A click that focuses the box would otherwise place the caret and drop the selection
			' made above.
			tbox.Tag = True			'プログラムマニュアル
			FNC_SET()
		End If
	End Sub

	' テキスト・ボックス MouseDown イベント
	Private Sub CtrlTextMouseDownEvent(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
		If TypeOf sender Is TextBox Then
			Dim tbox As TextBox = DirectCast(sender, TextBox)
			' Tag is an Object, and Nothing converts to False, so boxes never entered do nothing
			' here.
			If tbox.Tag Then
				DirectCast(sender, TextBox).SelectAll()
				tbox.Tag = False
			End If
		End If
	End Sub


End Class
