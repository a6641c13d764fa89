' Saves three scrolling five-row entry tables (Ta, Tb, Tc) to the database and drives row-by-row
' navigation, scrolling and validation for them. DAT_PUT deletes the stored rows for the current
' key set and writes each qualifying row of the three work buffers through the shared
' ADOSTR/ADOFLG arrays and ADO_UPD. It then writes the summed amount to a second table. MoveFocus,
' the mouse-wheel handler and the scroll-bar handlers share _focusName, _focusIndex and each
' table's scroll bar Value, where the absolute row is _focusIndex plus Value. Before any row move,
' MoveFocus calls CheckTable, which runs DatSetFnc on every visible cell of that table and stops
' the move at the first cell it rejects.
Option Strict Off
Option Explicit On

Imports System.Data.SQLite

Partial Public Class BalanceDisplayForm
    Inherits System.Windows.Forms.Form

#Region "定数定義"
    ''' <summary>
    ''' Highest row index, not a count: each table holds rows 0 to 20 (21 rows). With five visible
    ''' slots (indices 0 to 4), the largest scroll offset is MaxRows - 4 = 16, which shows rows 16
    ''' to 20.
    ''' </summary>
    Private Const MaxRows As Integer = 20 '最大行数
#End Region

#Region "分類別データ格納エリア"
#End Region

#Region "共通変数定義"

#End Region
#Region "残高更新-決算書Ａ"
    Private Sub DAT_PUT(SW As Integer, rcvKey2 As String, rcvKey3 As String)

        'NENJI_KEY =1:年次　＝２：事業所,0:共通
        If NENJI_KEY = 1 Then Exit Sub

        '年次の時は計算不要
        If ProcessKind = 2 Then Exit Sub

        ' knztk accumulates the per-row amounts across all three tables; it starts at 0, so if no
        ' row qualifies the summary row receives 0.
        Dim J As Integer
        Dim WrkSQL As String
        Dim knzK As Long
        Dim knztk As Long = 0
        Dim BASKEY0 As Integer

        ' Only SW = 0 does anything; any other value falls through after the guards without
        ' touching the database.
        Select Case SW
            Case 0 '現データ削除、更新
                System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

                ' The delete runs on its own connection, which the Using block closes before the
                ' rows are written back through ADO_UPD. Old rows are therefore removed even for
                ' rows that are now blank.
                Using cn = New SQLiteConnection(PELROTEC.ZALBEFENStart.GetConnectionString())
                    cn.Open()
                    Using cm As SQLiteCommand = cn.CreateCommand()
                        '削除
                        WrkSQL = "DELETE "
                        ' Table and column names come from the FILTBL/FILITM lookups for JB04 and
                        ' are concatenated in, while the four key values are bound as parameters.
                        ' Columns 0 to 3 are the same key columns that each written row fills
                        ' below.
                        WrkSQL += "  FROM " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04)
                        WrkSQL += " WHERE " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 0) & " = @JikenKey0"
                        WrkSQL += " AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 1) & " = @JikenKey1"
                        WrkSQL += " AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 2) & " = @rcvKey2"
                        WrkSQL += " AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 3) & " = @rcvKey3"

                        cm.CommandText = WrkSQL
                        cm.Parameters.AddWithValue("@JikenKey0", JikenKey0)
                        cm.Parameters.AddWithValue("@JikenKey1", JikenKey1)
                        cm.Parameters.AddWithValue("@rcvKey2", rcvKey2)
                        cm.Parameters.AddWithValue("@rcvKey3", rcvKey3)
                        cm.ExecuteNonQuery()
                    End Using
                End Using
                ' Rows 0 to MaxRows of the Ta buffer are written with table number "0" in column
                ' 4. A row is stored only when its first column parses as an integer other than 0.
                ' A blank, non-numeric or zero first column drops the row, and since the delete
                ' above already removed it, it no longer exists in the table.
                For J = 0 To MaxRows
                    If Integer.TryParse(WorkBufferTa0(J), BASKEY0) Then
                        If BASKEY0 <> 0 Then
                            ' ReDim without Preserve clears both arrays for every row, so no value
                            ' or flag from the previous row carries over; DEFTBL(2, JB04) supplies
                            ' the upper bound.
                            ReDim PELROTEC.BSCSHR.ADOSTR(PELROTEC.BSCSHR.DEFTBL(2, PELROTEC.BSCSHR.JB04))
                            ReDim PELROTEC.BSCSHR.ADOFLG(PELROTEC.BSCSHR.DEFTBL(2, PELROTEC.BSCSHR.JB04))
                            ' Columns 0 to 5 (the four keys, table number and row number) are
                            ' flagged -1, and the value columns 6 to 9 are flagged 1; ADO_UPD is
                            ' then called for JB04 with these shared arrays filled.
                            PELROTEC.BSCSHR.ADOFLG(0) = -1 : PELROTEC.BSCSHR.ADOSTR(0) = JikenKey0
                            PELROTEC.BSCSHR.ADOFLG(1) = -1 : PELROTEC.BSCSHR.ADOSTR(1) = JikenKey1
                            PELROTEC.BSCSHR.ADOFLG(2) = -1 : PELROTEC.BSCSHR.ADOSTR(2) = rcvKey2
                            PELROTEC.BSCSHR.ADOFLG(3) = -1 : PELROTEC.BSCSHR.ADOSTR(3) = rcvKey3
                            PELROTEC.BSCSHR.ADOFLG(4) = -1 : PELROTEC.BSCSHR.ADOSTR(4) = "0"
                            ' Row number as two digits, e.g. J = 7 gives "07".
                            PELROTEC.BSCSHR.ADOFLG(5) = -1 : PELROTEC.BSCSHR.ADOSTR(5) = Format(J, "00")
                            PELROTEC.BSCSHR.ADOFLG(6) = 1 : PELROTEC.BSCSHR.ADOSTR(6) = WorkBufferTa0(J)
                            PELROTEC.BSCSHR.ADOFLG(7) = 1 : PELROTEC.BSCSHR.ADOSTR(7) = WorkBufferTa1(J)
                            PELROTEC.BSCSHR.ADOFLG(8) = 1 : PELROTEC.BSCSHR.ADOSTR(8) = WorkBufferTa2(J)
                            ' Column 9 holds the amount computed from the row's three entries, and
                            ' the same value is added to the running total.
                            knzK = PELROTEC.ZalbefenToti.KingakuCalcFnc(WorkBufferTa0(J), WorkBufferTa1(J), WorkBufferTa2(J))
                            PELROTEC.BSCSHR.ADOFLG(9) = 1 : PELROTEC.BSCSHR.ADOSTR(9) = knzK
                            knztk = knztk + knzK
                            Call PELROTEC.ZALBEFENStart.ADO_UPD(PELROTEC.BSCSHR.JB04)
                        End If
                    End If
                Next
                ' Same as the Ta loop, applied to the Tb buffer with table number "1".
                For J = 0 To MaxRows
                    If Integer.TryParse(WorkBufferTb0(J), BASKEY0) Then
                        If BASKEY0 <> 0 Then
                            ReDim PELROTEC.BSCSHR.ADOSTR(PELROTEC.BSCSHR.DEFTBL(2, PELROTEC.BSCSHR.JB04))
                            ReDim PELROTEC.BSCSHR.ADOFLG(PELROTEC.BSCSHR.DEFTBL(2, PELROTEC.BSCSHR.JB04))
                            PELROTEC.BSCSHR.ADOFLG(0) = -1 : PELROTEC.BSCSHR.ADOSTR(0) = JikenKey0
                            PELROTEC.BSCSHR.ADOFLG(1) = -1 : PELROTEC.BSCSHR.ADOSTR(1) = JikenKey1
                            PELROTEC.BSCSHR.ADOFLG(2) = -1 : PELROTEC.BSCSHR.ADOSTR(2) = rcvKey2
                            PELROTEC.BSCSHR.ADOFLG(3) = -1 : PELROTEC.BSCSHR.ADOSTR(3) = rcvKey3
                            PELROTEC.BSCSHR.ADOFLG(4) = -1 : PELROTEC.BSCSHR.ADOSTR(4) = "1"
                            PELROTEC.BSCSHR.ADOFLG(5) = -1 : PELROTEC.BSCSHR.ADOSTR(5) = Format(J, "00")
                            PELROTEC.BSCSHR.ADOFLG(6) = 1 : PELROTEC.BSCSHR.ADOSTR(6) = WorkBufferTb0(J)
                            PELROTEC.BSCSHR.ADOFLG(7) = 1 : PELROTEC.BSCSHR.ADOSTR(7) = WorkBufferTb1(J)
                            PELROTEC.BSCSHR.ADOFLG(8) = 1 : PELROTEC.BSCSHR.ADOSTR(8) = WorkBufferTb2(J)
                            knzK = PELROTEC.ZalbefenToti.KingakuCalcFnc(WorkBufferTb0(J), WorkBufferTb1(J), WorkBufferTb2(J))
                            PELROTEC.BSCSHR.ADOFLG(9) = 1 : PELROTEC.BSCSHR.ADOSTR(9) = knzK
                            knztk += knzK
                            Call PELROTEC.ZALBEFENStart.ADO_UPD(PELROTEC.BSCSHR.JB04)
                        End If
                    End If
                Next
                ' Same again for the Tc buffer with table number "2".
                For J = 0 To MaxRows
                    If Integer.TryParse(WorkBufferTc0(J), BASKEY0) Then
                        If BASKEY0 <> 0 Then
                            ReDim PELROTEC.BSCSHR.ADOSTR(PELROTEC.BSCSHR.DEFTBL(2, PELROTEC.BSCSHR.JB04))
                            ReDim PELROTEC.BSCSHR.ADOFLG(PELROTEC.BSCSHR.DEFTBL(2, PELROTEC.BSCSHR.JB04))
                            PELROTEC.BSCSHR.ADOFLG(0) = -1 : PELROTEC.BSCSHR.ADOSTR(0) = JikenKey0
                            PELROTEC.BSCSHR.ADOFLG(1) = -1 : PELROTEC.BSCSHR.ADOSTR(1) = JikenKey1
                            PELROTEC.BSCSHR.ADOFLG(2) = -1 : PELROTEC.BSCSHR.ADOSTR(2) = rcvKey2
                            PELROTEC.BSCSHR.ADOFLG(3) = -1 : PELROTEC.BSCSHR.ADOSTR(3) = rcvKey3
                            PELROTEC.BSCSHR.ADOFLG(4) = -1 : PELROTEC.BSCSHR.ADOSTR(4) = "2"
                            PELROTEC.BSCSHR.ADOFLG(5) = -1 : PELROTEC.BSCSHR.ADOSTR(5) = Format(J, "00")
                            PELROTEC.BSCSHR.ADOFLG(6) = 1 : PELROTEC.BSCSHR.ADOSTR(6) = WorkBufferTc0(J)
                            PELROTEC.BSCSHR.ADOFLG(7) = 1 : PELROTEC.BSCSHR.ADOSTR(7) = WorkBufferTc1(J)
                            PELROTEC.BSCSHR.ADOFLG(8) = 1 : PELROTEC.BSCSHR.ADOSTR(8) = WorkBufferTc2(J)
                            knzK = PELROTEC.ZalbefenToti.KingakuCalcFnc(WorkBufferTc0(J), WorkBufferTc1(J), WorkBufferTc2(J))
                            PELROTEC.BSCSHR.ADOFLG(9) = 1 : PELROTEC.BSCSHR.ADOSTR(9) = knzK
                            knztk += knzK
                            Call PELROTEC.ZALBEFENStart.ADO_UPD(PELROTEC.BSCSHR.JB04)
                        End If
                    End If
                Next

                ' After all three tables, a single JB01 row keyed by the same four keys receives
                ' the total. Only columns 0 to 3 and one total column are set; every other column
                ' stays unflagged from the ReDim.
                ReDim PELROTEC.BSCSHR.ADOSTR(PELROTEC.BSCSHR.DEFTBL(2, PELROTEC.BSCSHR.JB01))
                ReDim PELROTEC.BSCSHR.ADOFLG(PELROTEC.BSCSHR.DEFTBL(2, PELROTEC.BSCSHR.JB01))

                PELROTEC.BSCSHR.ADOFLG(0) = -1 : PELROTEC.BSCSHR.ADOSTR(0) = JikenKey0
                PELROTEC.BSCSHR.ADOFLG(1) = -1 : PELROTEC.BSCSHR.ADOSTR(1) = JikenKey1
                PELROTEC.BSCSHR.ADOFLG(2) = -1 : PELROTEC.BSCSHR.ADOSTR(2) = rcvKey2
                PELROTEC.BSCSHR.ADOFLG(3) = -1 : PELROTEC.BSCSHR.ADOSTR(3) = rcvKey3

                ' rcvKey2 decides which column takes the total: "0" writes column 13, and any
                ' other value writes column 12. E.g. stored amounts 100, 250 and 50 give knztk =
                ' 400 in column 13 when rcvKey2 is "0".
                If rcvKey2 = "0" Then
                    PELROTEC.BSCSHR.ADOFLG(13) = 1 : PELROTEC.BSCSHR.ADOSTR(13) = knztk
                Else
                    PELROTEC.BSCSHR.ADOFLG(12) = 1 : PELROTEC.BSCSHR.ADOSTR(12) = knztk
                End If
                Call PELROTEC.ZALBEFENStart.ADO_UPD(PELROTEC.BSCSHR.JB01)

                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        End Select
    End Sub
#End Region

#Region "行単位のフォーカス移動"
    ''' <summary>
    ''' Moves the cursor one row up (SW2 = 3) or down (SW2 = 4) inside the table chosen by SW1 (0 =
    ''' Ta, 1 = Tb, 2 = Tc), scrolling that table's bar when the move passes the five visible slots.
    ''' It acts only when the first two letters of _focusName match the table, and only after
    ''' CheckTable accepts every visible cell. Otherwise CheckTable has already placed the cursor,
    ''' and nothing more happens here.
    ''' </summary>
    Private Sub MoveFocus(SW1 As Integer, SW2 As Integer)

        ' _cursorControl is reset to 0 on every call; CheckTable sets it to 2 while validating and
        ' back to 0 on failure.
        _cursorControl = 0
        Select Case SW1
            Case 0
                Select Case SW2
                    Case 3 '行間前移動
                        If Mid(_focusName, 1, 2) = "Ta" Then
                            If CheckTable(0) = 0 Then
                                ' Moving up within the visible slots goes to column 1 of the row
                                ' above.
                                If _focusIndex > 0 Then
                                    Call PELROTEC.BSCSHR.Focus_Set(Me.TxtTa1(_focusIndex - 1))
                                Else
                                    ' At the top slot, absolute row 0 has nothing above it, so
                                    ' focus stays in the first cell. Otherwise the table scrolls
                                    ' up one row and the cursor keeps its slot, which now shows
                                    ' the previous row.
                                    If _focusIndex + VSBar1.Value = 0 Then
                                        Call PELROTEC.BSCSHR.Focus_Set(Me.TxtTa0(0))
                                    Else
                                        VSBar1.Value = VSBar1.Value - 1
                                        ' VSBar1_ValueChanged normally refocuses
                                        ' TxtTa0(_focusIndex). If that box already holds focus, no
                                        ' new focus change occurs, so its text is refreshed and
                                        ' selected here directly.
                                        If TxtTa0(_focusIndex).Focused = True Then
                                            Call TxtSetSub(_focusName, _focusIndex, 0)
                                            Call PELROTEC.BSCSHR.Sel_Set(Me.TxtTa0(_focusIndex))
                                            TxtTa0(_focusIndex).Tag = True
                                        Else
                                            Call PELROTEC.BSCSHR.Focus_Set(Me.TxtTa0(_focusIndex))
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Case 4 '行間後移動
                        If Mid(_focusName, 1, 2) = "Ta" Then
                            If CheckTable(0) = 0 Then
                                ' Absolute row 20 (e.g. slot 4 with offset 16) is the last row, so
                                ' moving down leaves the table for the first cell of Tb.
                                If _focusIndex + VSBar1.Value = MaxRows Then
                                    Call PELROTEC.BSCSHR.Focus_Set(Me.TxtTb0(0))
                                Else
                                    ' Slots 0 to 3 move to column 0 of the next slot; slot 4
                                    ' scrolls the table down one row instead.
                                    If _focusIndex < 4 Then
                                        Call PELROTEC.BSCSHR.Focus_Set(Me.TxtTa0(_focusIndex + 1))
                                    Else
                                        VSBar1.Value = VSBar1.Value + 1
                                        If TxtTa0(_focusIndex).Focused = True Then
                                            Call TxtSetSub(_focusName, _focusIndex, 0)
                                            Call PELROTEC.BSCSHR.Sel_Set(Me.TxtTa0(_focusIndex))
                                            TxtTa0(_focusIndex).Tag = True
                                        Else
                                            Call PELROTEC.BSCSHR.Focus_Set(Me.TxtTa0(_focusIndex))
                                        End If
                                    End If
                                End If
                            End If
                        End If
                End Select
            Case 1
                Select Case SW2
                    Case 3 '行間前移動
                        If Mid(_focusName, 1, 2) = "Tb" Then
                            If CheckTable(1) = 0 Then
                                If _focusIndex > 0 Then
                                    Call PELROTEC.BSCSHR.Focus_Set(Me.TxtTb1(_focusIndex - 1))
                                Else
                                    ' Moving up from Tb's absolute row 0 enters Ta. It scans Ta's
                                    ' visible slots from 4 down to 1 for the lowest one whose
                                    ' first column is not 0, focuses that slot's column 1, and
                                    ' falls back to slot 0. E.g. with Ta offset 0 and only rows 0
                                    ' to 2 filled, focus lands on TxtTa1(2).
                                    If _focusIndex + VSBar2.Value = 0 Then
                                        Dim IX As Integer
                                        For IX = 4 To 1 Step -1
                                            If WorkBufferTa0(IX + VSBar1.Value) <> 0 Then
                                                Call PELROTEC.BSCSHR.Focus_Set(Me.TxtTa1(IX))
                                                Exit Sub
                                            End If
                                        Next
                                        Call PELROTEC.BSCSHR.Focus_Set(Me.TxtTa1(0))
                                    Else
                                        VSBar2.Value = VSBar2.Value - 1
                                        If TxtTb0(_focusIndex).Focused = True Then
                                            Call TxtSetSub(_focusName, _focusIndex, 0)
                                            Call PELROTEC.BSCSHR.Sel_Set(Me.TxtTb0(_focusIndex))
                                            TxtTb0(_focusIndex).Tag = True
                                        Else
                                            Call PELROTEC.BSCSHR.Focus_Set(Me.TxtTb1(_focusIndex))
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Case 4 '行間後移動
                        If Mid(_focusName, 1, 2) = "Tb" Then
                            If CheckTable(1) = 0 Then
                                ' Moving down from Tb's last row goes to the first cell of Tc.
                                If _focusIndex + VSBar2.Value = MaxRows Then
                                    Call PELROTEC.BSCSHR.Focus_Set(Me.TxtTc0(0))
                                Else
                                    If _focusIndex < 4 Then
                                        Call PELROTEC.BSCSHR.Focus_Set(Me.TxtTb0(_focusIndex + 1))
                                    Else
                                        VSBar2.Value = VSBar2.Value + 1
                                        If TxtTb0(_focusIndex).Focused = True Then
                                            Call TxtSetSub(_focusName, _focusIndex, 0)
                                            Call PELROTEC.BSCSHR.Sel_Set(Me.TxtTb0(_focusIndex))
                                            TxtTb0(_focusIndex).Tag = True
                                        Else
                                            Call PELROTEC.BSCSHR.Focus_Set(Me.TxtTb0(_focusIndex))
                                        End If
                                    End If
                                End If
                            End If
                        End If
                End Select
            Case 2
                Select Case SW2
                    Case 3 '行間前移動
                        If Mid(_focusName, 1, 2) = "Tc" Then
                            If CheckTable(2) = 0 Then
                                If _focusIndex > 0 Then
                                    Call PELROTEC.BSCSHR.Focus_Set(Me.TxtTc1(_focusIndex - 1))
                                Else
                                    ' Same as in Tb: moving up from Tc's first row goes to the
                                    ' lowest filled visible row of Tb.
                                    If _focusIndex + VSBar3.Value = 0 Then
                                        Dim IX As Integer
                                        For IX = 4 To 1 Step -1
                                            If WorkBufferTb0(IX + VSBar2.Value) <> 0 Then
                                                Call PELROTEC.BSCSHR.Focus_Set(Me.TxtTb1(IX))
                                                Exit Sub
                                            End If
                                        Next
                                        Call PELROTEC.BSCSHR.Focus_Set(Me.TxtTb1(0))
                                    Else
                                        VSBar3.Value = VSBar3.Value - 1
                                        If TxtTc0(_focusIndex).Focused = True Then
                                            Call TxtSetSub(_focusName, _focusIndex, 0)
                                            Call PELROTEC.BSCSHR.Sel_Set(Me.TxtTc0(_focusIndex))
                                            TxtTc0(_focusIndex).Tag = True
                                        Else
                                            Call PELROTEC.BSCSHR.Focus_Set(Me.TxtTc0(_focusIndex))
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Case 4 '行間後移動
                        If Mid(_focusName, 1, 2) = "Tc" Then
                            If CheckTable(2) = 0 Then
                                ' Moving down from Tc's last row leaves the tables for
                                ' ConfirmTextBox.
                                If _focusIndex + VSBar3.Value = MaxRows Then
                                    Call PELROTEC.BSCSHR.Focus_Set(Me.ConfirmTextBox)
                                Else
                                    If _focusIndex < 4 Then
                                        Call PELROTEC.BSCSHR.Focus_Set(Me.TxtTc0(_focusIndex + 1))
                                    Else
                                        VSBar3.Value = VSBar3.Value + 1
                                        If TxtTc0(_focusIndex).Focused = True Then
                                            Call TxtSetSub(_focusName, _focusIndex, 0)
                                            Call PELROTEC.BSCSHR.Sel_Set(Me.TxtTc0(_focusIndex))
                                            TxtTc0(_focusIndex).Tag = True
                                        Else
                                            Call PELROTEC.BSCSHR.Focus_Set(Me.TxtTc0(_focusIndex))
                                        End If
                                    End If
                                End If
                            End If
                        End If
                End Select
        End Select

    End Sub

#End Region

#Region "VScrollBar.ValueChanged"
    ''' <summary>
    ''' Every change of VSBar1.Value lands here, including those made by MoveFocus and the wheel
    ''' handler. Focus first moves to CursorTextBox, so no Ta box holds focus while
    ''' UpdateRowDisplay(0) redraws the rows for the new offset. Focus then returns to column 0 in
    ''' the same slot if Ta had it, or to the first Ta box if focus was elsewhere.
    ''' </summary>
    Private Sub VSBar1_ValueChanged(sender As Object, e As EventArgs) Handles VSBar1.ValueChanged
        Call PELROTEC.BSCSHR.Focus_Set(Me.CursorTextBox)
        Call UpdateRowDisplay(0)
        If Mid(_focusName, 1, 2) <> "Ta" Then
            Call PELROTEC.BSCSHR.Focus_Set(Me.TxtTa0(0))
        Else
            Call PELROTEC.BSCSHR.Focus_Set(Me.TxtTa0(_focusIndex))
        End If
    End Sub
    ''' <summary>
    ''' Same sequence for Tb and VSBar2.
    ''' </summary>
    Private Sub VSBar2_ValueChanged(sender As Object, e As EventArgs) Handles VSBar2.ValueChanged
        Call PELROTEC.BSCSHR.Focus_Set(Me.CursorTextBox)
        Call UpdateRowDisplay(1)
        If Mid(_focusName, 1, 2) <> "Tb" Then
            Call PELROTEC.BSCSHR.Focus_Set(Me.TxtTb0(0))
        Else
            Call PELROTEC.BSCSHR.Focus_Set(Me.TxtTb0(_focusIndex))
        End If
    End Sub
    ''' <summary>
    ''' Same sequence for Tc and VSBar3.
    ''' </summary>
    Private Sub VSBar3_ValueChanged(sender As Object, e As EventArgs) Handles VSBar3.ValueChanged
        Call PELROTEC.BSCSHR.Focus_Set(Me.CursorTextBox)
        Call UpdateRowDisplay(2)
        If Mid(_focusName, 1, 2) <> "Tc" Then
            Call PELROTEC.BSCSHR.Focus_Set(Me.TxtTc0(0))
        Else
            Call PELROTEC.BSCSHR.Focus_Set(Me.TxtTc0(_focusIndex))
        End If
    End Sub
#End Region

#Region "マウスホイールが動いた時のスクロール処理"

    ''' <summary>
    ''' Scrolls the table holding focus by exactly one row per wheel event, whatever the size of
    ''' Delta, within 0 to MaxRows - 4; the ValueChanged handler then redraws and refocuses. With
    ''' focus outside the nine table cell names, every bar stays unchanged.
    ''' </summary>
    Private Sub Form_MouseWheel(sender As Object, e As MouseEventArgs) Handles Me.MouseWheel
        Select Case _focusName
            Case "Ta0", "Ta1", "Ta2"
                If e.Delta < 0 Then '回転数がマイナス = 下スクロール
                    If VSBar1.Value < (MaxRows - 4) Then VSBar1.Value += 1
                Else '回転数がプラス = 上スクロール
                    If VSBar1.Value > 0 Then VSBar1.Value -= 1
                End If
            Case "Tb0", "Tb1", "Tb2"
                If e.Delta < 0 Then '回転数がマイナス = 下スクロール
                    If VSBar2.Value < (MaxRows - 4) Then VSBar2.Value += 1
                Else '回転数がプラス = 上スクロール
                    If VSBar2.Value > 0 Then VSBar2.Value -= 1
                End If
            Case "Tc0", "Tc1", "Tc2"
                If e.Delta < 0 Then '回転数がマイナス = 下スクロール
                    If VSBar3.Value < (MaxRows - 4) Then VSBar3.Value += 1
                Else '回転数がプラス = 上スクロール
                    If VSBar3.Value > 0 Then VSBar3.Value -= 1
                End If
        End Select
    End Sub
#End Region

#Region "着目している表が前期の時、次の表が当期かチェック"
    ''' <summary>
    ''' Validates the five visible rows of one table (SW 0 = Ta, 1 = Tb, 2 = Tc) row by row, columns
    ''' 0, 1, 2 in turn, by pointing _focusName/_focusIndex at each cell and calling DatSetFnc. It
    ''' returns 0 when all cells pass and 1 at the first failure. Only visible slots 0 to 4 are
    ''' checked, not rows scrolled out of view.
    ''' </summary>
    Private Function CheckTable(SW As Integer) As Integer

        Dim J As Integer

        ' The current position is saved so it can be restored after a fully successful pass.
        OldNam = _focusName
        OldInd = _focusIndex

        ' _cursorControl stays 2 for the whole validation loop; every failing exit resets it to 0.
        _cursorControl = 2

        Select Case SW
            Case 0
                For J = 0 To 4
                    _focusName = "Ta0" : _focusIndex = J
                    ' Each cell is passed to TxtSetSub with 0 before DatSetFnc runs, and passed
                    ' again with 1 after DatSetFnc accepts it.
                    Call TxtSetSub(_focusName, _focusIndex, 0)
                    If DatSetFnc() <> 0 Then
                        ' On failure, SET_CSR runs while _focusName/_focusIndex still name the
                        ' failing cell. The saved position is not restored, so the caller sees the
                        ' failing cell as the current one.
                        _cursorControl = 0 : Call SET_CSR() : CheckTable = 1 : Exit Function
                    Else
                        Call TxtSetSub(_focusName, _focusIndex, 1)
                    End If
                    _focusName = "Ta1" : _focusIndex = J
                    Call TxtSetSub(_focusName, _focusIndex, 0)
                    If DatSetFnc() <> 0 Then
                        _cursorControl = 0 : Call SET_CSR() : CheckTable = 1 : Exit Function
                    Else
                        Call TxtSetSub(_focusName, _focusIndex, 1)
                    End If
                    _focusName = "Ta2" : _focusIndex = J
                    Call TxtSetSub(_focusName, _focusIndex, 0)
                    If DatSetFnc() <> 0 Then
                        _cursorControl = 0 : Call SET_CSR() : CheckTable = 1 : Exit Function
                    Else
                        Call TxtSetSub(_focusName, _focusIndex, 1)
                    End If
                Next
            Case 1
                For J = 0 To 4
                    _focusName = "Tb0" : _focusIndex = J
                    Call TxtSetSub(_focusName, _focusIndex, 0)
                    If DatSetFnc() <> 0 Then
                        _cursorControl = 0 : Call SET_CSR() : CheckTable = 1 : Exit Function
                    Else
                        Call TxtSetSub(_focusName, _focusIndex, 1)
                    End If
                    _focusName = "Tb1" : _focusIndex = J
                    Call TxtSetSub(_focusName, _focusIndex, 0)
                    If DatSetFnc() <> 0 Then
                        _cursorControl = 0 : Call SET_CSR() : CheckTable = 1 : Exit Function
                    Else
                        Call TxtSetSub(_focusName, _focusIndex, 1)
                    End If
                    _focusName = "Tb2" : _focusIndex = J
                    Call TxtSetSub(_focusName, _focusIndex, 0)
                    If DatSetFnc() <> 0 Then
                        _cursorControl = 0 : Call SET_CSR() : CheckTable = 1 : Exit Function
                    Else
                        Call TxtSetSub(_focusName, _focusIndex, 1)
                    End If
                Next
            Case 2
                For J = 0 To 4
                    _focusName = "Tc0" : _focusIndex = J
                    Call TxtSetSub(_focusName, _focusIndex, 0)
                    If DatSetFnc() <> 0 Then
                        _cursorControl = 0 : Call SET_CSR() : CheckTable = 1 : Exit Function
                    Else
                        Call TxtSetSub(_focusName, _focusIndex, 1)
                    End If
                    _focusName = "Tc1" : _focusIndex = J
                    Call TxtSetSub(_focusName, _focusIndex, 0)
                    If DatSetFnc() <> 0 Then
                        _cursorControl = 0 : Call SET_CSR() : CheckTable = 1 : Exit Function
                    Else
                        Call TxtSetSub(_focusName, _focusIndex, 1)
                    End If
                    _focusName = "Tc2" : _focusIndex = J
                    Call TxtSetSub(_focusName, _focusIndex, 0)
                    If DatSetFnc() <> 0 Then
                        _cursorControl = 0 : Call SET_CSR() : CheckTable = 1 : Exit Function
                    Else
                        Call TxtSetSub(_focusName, _focusIndex, 1)
                    End If
                Next
        End Select

        ' Reached only when every cell passed, so the caller's position is put back.
        _focusName = OldNam : _focusIndex = OldInd
        CheckTable = 0

    End Function
#End Region

End Class
