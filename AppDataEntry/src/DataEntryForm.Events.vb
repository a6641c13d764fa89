' Wires event handlers onto the form's controls after shrinking the form to fit the primary
' screen's working height. SetEvent walks every descendant returned by the recursive
' GetAllControls, hooking data textboxes and grid vertical scrollbars, then attaches one shared
' click handler to numbered label groups.
Imports PELROTEC

Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    Private Sub SetEvent(CtrlColl As Control)
        Dim ht As Integer = Screen.PrimaryScreen.WorkingArea.Height
        ' Caps the height at the usable screen area, so a 900-pixel form on an 860-pixel working
        ' area becomes 860.
        If ht < Me.Height Then Me.Height = ht

        For Each ctrl As Control In GetAllControls(CtrlColl)
            If TypeOf ctrl Is TextBox And Len(ctrl.Name) > 6 Then            '名称が6文字を超えるのがデータ項目です （2007/07追加）
                With CType(ctrl, TextBox)
                    AddHandler .Enter, AddressOf CtrlEnterEvent
                    AddHandler .MouseDown, AddressOf CtrlTextMouseDownEvent
                    AddHandler .Leave, AddressOf CtrlTextLeaveEvent
                End With
            ElseIf TypeOf ctrl Is VScrollBar AndAlso TypeOf ctrl.Parent Is DataGridView Then
                AddHandler ctrl.VisibleChanged, AddressOf VBar_VisibleChanged
            End If
        Next

        ' Only the BkD group stops at index 3; every other group runs 0 to 9, and all of them
        ' share LblBak_Click.
        For pg As Integer = 0 To 9
            AddHandler LblTbCast("Bak", pg).Click, AddressOf LblBak_Click
            AddHandler LblTbCast("BkA", pg).Click, AddressOf LblBak_Click
            AddHandler LblTbCast("BkB", pg).Click, AddressOf LblBak_Click
            AddHandler LblTbCast("BkC", pg).Click, AddressOf LblBak_Click
        Next

        For pg As Integer = 0 To 3
            AddHandler LblTbCast("BkD", pg).Click, AddressOf LblBak_Click
        Next

        For pg As Integer = 0 To 9
            AddHandler LblTbCast("BkE", pg).Click, AddressOf LblBak_Click
            AddHandler LblTbCast("BkF", pg).Click, AddressOf LblBak_Click
            AddHandler LblTbCast("BkG", pg).Click, AddressOf LblBak_Click
            AddHandler LblTbCast("BkH", pg).Click, AddressOf LblBak_Click
        Next
    End Sub

    Private Function GetAllControls(top As Control) As Control()
        Try
            Dim tmpList As New ArrayList
            For Each ctrl As Control In top.Controls
                tmpList.Add(ctrl)
                ' Depth-first recursion lists each control just before its own descendants.
                tmpList.AddRange(GetAllControls(ctrl))
            Next
            Return CType(tmpList.ToArray(GetType(Control)), Control())
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
