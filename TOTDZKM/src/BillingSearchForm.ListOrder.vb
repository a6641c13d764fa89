' Moves entries from the right-hand list box (SelectedList) to the left-hand one
' (NonSelectedList), either the selected ones or all of them, and reorders single entries inside
' SelectedList with up, down, first and last buttons. Every handler wraps its work in Try and
' shows any exception message in a warning box instead of letting it escape. ItemList bundles one
' entry's key, name, width, grid cell styles and flags, and SetList fills all of them in one call.
Option Explicit On 

Partial Public Class BillingSearchForm
    Inherits System.Windows.Forms.Form


#Region "項目移動処理"
    ' 　処理概要：ListBoxの左方向への項目移動を行う処理（選択項目）
    ' 　引数　　：sender　：呼び出し元オブジェクト
    '           e　　　　：イベント情報
    ' 　戻り値　：なし
    Private Sub CmdLeft_Click(ByVal sender As System.Object, _
                    ByVal e As System.EventArgs) _
                            Handles CmdLeft.Click, SelectedList.DoubleClick
        Try
            ' Double-clicking SelectedList with nothing selected also lands here and shows the
            ' warning.
            If SelectedList.SelectedItem Is Nothing Then
                Call MessageBox.Show("項目が選択されていません", "実行確認", _
                            MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            Dim sltindex As Object
            ' Selected items are copied first and appended to the end of NonSelectedList in
            ' selection order, so nothing is removed while SelectedItems is still being
            ' enumerated.
            For Each sltindex In SelectedList.SelectedItems
                NonSelectedList.Items.Add(sltindex)
            Next

            ' Removal runs from the last index down so earlier indices do not shift; with items 1
            ' and 3 of 4 selected, removing 3 first leaves 1 still pointing at the right item.
            For i As Integer = SelectedList.Items.Count - 1 To 0 Step -1
                If SelectedList.GetSelected(i) = True Then
                    SelectedList.Items.RemoveAt(i)
                End If
            Next

            SelectedList.ClearSelected()

            ' Selects the last appended item, so the most recently moved entry ends up
            ' highlighted.
            NonSelectedList.SelectedIndex = NonSelectedList.Items.Count - 1

        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラーが発生しました", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ' 　処理概要：ListBoxの左方向への項目移動を行う処理（全項目）
    ' 　引数　　：sender　：呼び出し元オブジェクト
    '           e　　　　：イベント情報
    ' 　戻り値　：なし
    Private Sub CmdLeftAll_Click(ByVal sender As System.Object, _
                    ByVal e As System.EventArgs) Handles CmdLeftAll.Click
        Try
            ' BeginUpdate on both boxes suspends repainting during the bulk move, and the
            ' EndUpdate calls below resume it.
            NonSelectedList.BeginUpdate()
            SelectedList.BeginUpdate()
            SelectedList.ClearSelected()

            Dim sltindex As Object
            For Each sltindex In SelectedList.Items
                NonSelectedList.Items.Add(sltindex)
            Next
            ' The clear comes after the loop because the Items collection cannot be changed while
            ' For Each is enumerating it.
            SelectedList.Items.Clear()

            NonSelectedList.EndUpdate()
            SelectedList.EndUpdate()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラーが発生しました", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ' 　処理概要：ListBoxの項目位置入れ替え処理（共通処理）
    ' 　引数　　：sender　：呼び出し元オブジェクト
    '           e　　　　：イベント情報
    ' 　戻り値　：なし
    Private Sub CmdIndexChenge_Click(ByVal sender As Object,
                        ByVal e As EventArgs) _
                        Handles CmdUp.Click, CmdDown.Click, _
                                CmdFirst.Click, CmdLast.Click
        Try
            If SelectedList.SelectedItem Is Nothing Then
                Call MessageBox.Show("項目が選択されていません", "実行確認", _
                            MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' 変数定義
            Dim sltIndex As Integer = SelectedList.SelectedIndex
            Dim setIndex As Integer
            Dim setText As String

            ' 引数内容により入れ替え先のインデックスを設定する
            Select Case sender.name
                Case "CmdUp"
                    ' An item already at the target edge is left where it is.
                    If sltIndex = 0 Then
                        Exit Sub
                    End If
                    setIndex = sltIndex - 1
                Case "CmdDown"
                    If sltIndex = SelectedList.Items.Count - 1 Then
                        Exit Sub
                    End If
                    setIndex = sltIndex + 1
                Case "CmdFirst"
                    If sltIndex = 0 Then
                        Exit Sub
                    End If
                    setIndex = 0
                Case "CmdLast"
                    If sltIndex = SelectedList.Items.Count - 1 Then
                        Exit Sub
                    End If
                    ' For 5 items with index 2 selected, setIndex is 4; after RemoveAt only 4
                    ' items remain, so Insert(4) appends the item at the end.
                    setIndex = SelectedList.Items.Count - 1
                Case Else
                    Exit Sub
            End Select

            ' 選択アイテムの文字列を取得する
            setText = SelectedList.SelectedItem
            ' 選択アイテムを削除して入れ替え先に移動する
            SelectedList.Items.RemoveAt(sltIndex)
            ' Only the item at SelectedIndex is moved; for CmdFirst with index 3 selected, it is
            ' removed and reinserted at 0, and then 0 is selected.
            SelectedList.Items.Insert(setIndex, setText)
            SelectedList.SelectedIndex = setIndex

        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラーが発生しました", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Holds the settings for one entry, including header and cell styles for a DataGridView
    ''' column.
    ''' </summary>
    Private Structure ItemList

        Dim Key As String
        Dim Name As String
        Dim Width As Integer
        Dim HeaderStyle As DataGridViewCellStyle
        Dim CellStyle As DataGridViewCellStyle
        Dim IsNumber As Boolean
        Dim IsFirstSelected As Boolean


        ''' <summary>
        ''' Sets every field in a single call; because this is a structure, the call changes the
        ''' variable it is made on.
        ''' </summary>
        Public Sub SetList( _
                        ByVal key As String, _
                        ByVal name As String, _
                        ByVal width As Integer, _
                        ByVal headerStyle As DataGridViewCellStyle, _
                        ByVal cellStyle As DataGridViewCellStyle, _
                        ByVal isNumber As Boolean, _
                        ByVal isFirstSelected As Boolean)
            Me.Key = key
            Me.Name = name
            Me.Width = width
            Me.HeaderStyle = headerStyle
            Me.CellStyle = cellStyle
            Me.IsNumber = isNumber
            Me.IsFirstSelected = isFirstSelected

        End Sub

    End Structure

#End Region


End Class
