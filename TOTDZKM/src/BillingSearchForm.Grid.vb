' Builds the billing search form's result grid and its one-row totals grid, and sets the
' function-key captions for the form's two modes. ClearGrid lays out GridView1 as a check column,
' two hidden reference-number columns and one column per DisplayList entry, then copies that
' layout into GridView2. SET_GRD runs the query from CreateSQL_GRD and recomputes each record's
' amounts through clsJiken. It keeps records whose grand total lies in MinMoney..MaxMoney and sums
' the amount columns into the GridView2 row. Cells are placed by position, so SET_GRD's header
' list and ClearGrid's columns must follow the same DisplayList order.
Imports System.Drawing.Printing
Imports PELROTEC.clsPub
Imports PELROTEC.EnumCode
Imports PELROTEC.BSCTbl
Imports PELROTEC.BSCSHR
Imports IXRELIA.clsPrinter
Imports System.Data.SQLite
Imports PELROTEC.clsJiken
Imports TOTPSEI

Partial Public Class BillingSearchForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds both grids, then fills GridView1 with one row per qualifying record and GridView2
    ''' with their totals; GridBarSw is left True at the end even when the query fails.
    ''' </summary>
    Private Sub SET_GRD()         '2-4表示のためのデータを取得して表示します。

        Dim WK_SQL As String = ""
        Dim GdKei As New msGoukei

        GridView1.DataSource = Nothing
        GridView1.Columns.Clear()
        GridView1.Rows.Clear()
        GridView1.RowTemplate.Height = 23

        GridView2.DataSource = Nothing
        GridView2.Columns.Clear()
        GridView2.Rows.Clear()
        GridView2.RowTemplate.Height = 23

        ' ClearGrid must run before any call to GetDefaultGridRow, because the blank row's length
        ' comes from GridView1.ColumnCount.
        ClearGrid()

        WK_SQL = CreateSQL_GRD()

        Try
            Using con As New SQLiteConnection(PELROTEC.ZALBEFENStart.GetConnectionString())
                con.Open()
                Using cmd1 As SQLiteCommand = con.CreateCommand
                    cmd1.CommandText = WK_SQL

                    Using reader As SQLiteDataReader = cmd1.ExecuteReader
                        ' Kei is reused for every record; GdKei is the same msGoukei object each
                        ' time, overwritten field by field before GouKeicalc runs.
                        Dim Kei             As New PELROTEC.clsJiken
                        Dim KeikeiList      As New List(Of Object)
                        Dim obj             As Object
                        Dim item            As String
                        Dim index           As Integer
                        ' Mirrors ClearGrid's column order: a blank entry for the check column,
                        ' the two hidden reference columns, then the DisplayList names. IndexOf on
                        ' a reader column name therefore gives the grid column index, e.g. a
                        ' column named like the first DisplayList entry maps to index 3.
                        Dim KeiheaderList   As New List(Of String)(New String() {"",
                                                                                 "受付番号1",
                                                                                 "受付番号2"})
                        ' Running totals for the eight amount columns; only records that pass the
                        ' money filter add to them.
                        Dim HJYOASE         As Long = 0
                        Dim HJYOATX         As Long = 0
                        Dim HJYOAZZ         As Long = 0
                        Dim STOKDZ          As Long = 0
                        Dim TATEKA          As Long = 0
                        Dim AZUKAR          As Long = 0
                        Dim GOUKEI          As Long = 0
                        Dim CHUKEI          As Long = 0

                        For Each x As ItemList In DisplayList
                            KeiheaderList.Add(x.Name)
                        Next

                        While reader.Read()

                            ' Loads the record's amount and tax fields into GdKei; the figures
                            ' read from Kei.JikenGoukei below are taken after GouKeicalc has run
                            ' on these values.
                            With GdKei
                                .JB02 = CLng(reader(DEFITM(JB01, 10, 3)))
                                .JB03 = CLng(reader(DEFITM(JB01, 11, 3)))
                                .JB04_1 = CLng(reader(DEFITM(JB01, 12, 3)))
                                .JB04_0 = CLng(reader(DEFITM(JB01, 13, 3)))
                                .JB05 = CLng(reader(DEFITM(JB01, 14, 3)))
                                .JB06 = CLng(reader(DEFITM(JB01, 15, 3)))
                                .JB07 = CLng(reader(DEFITM(JB01, 16, 3)))
                                .JB08 = CLng(reader(DEFITM(JB01, 17, 3)))
                                .JB09 = CLng(reader(DEFITM(JB01, 18, 3)))
                                .JB10 = CLng(reader(DEFITM(JB01, 19, 3)))
                                .SONOTA = CLng(reader(DEFITM(JB01, 20, 3)))
                                .NEBIKI = CLng(reader(DEFITM(JB01, 21, 3)))
                                .TATEKAE = CLng(reader(DEFITM(JB01, 22, 3)))
                                .HojinKbn = CInt(reader(DEFITM(JB00, 7, 3)))
                                .TaxKbn = CInt(reader(DEFITM(JB00, 15, 3)))
                                .TaxRitu = CSng(reader(DEFITM(JB00, 16, 3)))
                                .TaxHsu = CInt(reader(DEFITM(JB00, 30, 3)))
                            End With

                            Kei.JikenGoukei = GdKei
                            Kei.GouKeicalc()
                            ' A fresh blank row for each record, so reader columns that match no
                            ' header leave their cells empty and the check cell False.
                            KeikeiList = GetDefaultGridRow()

                            ' Inclusive range check on the recomputed grand total; with MinMoney
                            ' 1000 and MaxMoney 50000, a total of 50000 is shown, while 50001 is
                            ' neither shown nor added to the totals.
                            If Kei.JikenGoukei.GOUKEI >= MinMoney And Kei.JikenGoukei.GOUKEI <= MaxMoney Then
                                For i As Integer = 0 To reader.FieldCount - 1
                                    item = reader.GetName(i)
                                    ' Non-amount columns keep the reader's value as text; the
                                    ' amount cases below replace it with the recomputed figure.
                                    obj = reader(item).ToString()
                                    index = KeiheaderList.IndexOf(item)

                                    If index >= 0 Then
                                        Select Case item
                                            ' Tax-excluded fee: when the tax flag (the field also
                                            ' loaded into TaxKbn) is 0, SYOTAX is subtracted from
                                            ' SYOKEI, e.g. 11000 - 1000 = 10000; with a nonzero
                                            ' flag, SYOKEI is shown as is.
                                            Case "税抜報酬額"
                                                obj = Kei.JikenGoukei.SYOKEI
                                                If reader(DEFITM(JB00, 15, 3)) = 0 Then
                                                    obj -= Kei.JikenGoukei.SYOTAX
                                                End If
                                                HJYOASE += obj

                                            Case "消費税"
                                                obj = Kei.JikenGoukei.SYOTAX
                                                HJYOATX += obj

                                            ' Mirror of the tax-excluded case: a nonzero flag adds
                                            ' SYOTAX, e.g. 10000 + 1000 = 11000, while flag 0
                                            ' shows SYOKEI unchanged. Either way, tax-included
                                            ' minus tax-excluded equals SYOTAX.
                                            Case "税込報酬額"
                                                obj = Kei.JikenGoukei.SYOKEI
                                                If reader(DEFITM(JB00, 15, 3)) <> 0 Then
                                                    obj += Kei.JikenGoukei.SYOTAX
                                                End If
                                                HJYOAZZ += obj

                                            Case "源泉所得税"
                                                obj = Kei.JikenGoukei.STKTAX
                                                STOKDZ += obj

                                            Case "立替金"
                                                obj = Kei.JikenGoukei.TATEKAE
                                                TATEKA += obj

                                            Case "預り金"
                                                obj = Kei.JikenGoukei.AZUKARI
                                                AZUKAR += obj

                                            Case "総合計"
                                                obj = Kei.JikenGoukei.GOUKEI
                                                GOUKEI += obj

                                            Case "差引金額"
                                                obj = Kei.JikenGoukei.CHUKEI
                                                CHUKEI += obj

                                        End Select

                                        ' Reader columns whose names are not in the header list
                                        ' are skipped, so only displayed columns are written.
                                        KeikeiList(index) = obj
                                    End If
                                Next

                                GridView1.Rows.Add(KeikeiList.ToArray)
                            End If
                        End While

                        ' The totals row takes the same shape as a data row; its label goes in
                        ' column 0, which in GridView2 is a text column.
                        KeikeiList = GetDefaultGridRow()
                        KeikeiList(0) = "計"

                        ' The reader is past its last row here, but its column names still place
                        ' each total in the same position as in GridView1; columns without a case
                        ' stay blank.
                        For i As Integer = 0 To reader.FieldCount - 1
                            item = reader.GetName(i)
                            index = KeiheaderList.IndexOf(item)

                            If index >= 0 Then
                                Select Case item
                                    Case "税抜報酬額"
                                        KeikeiList(index) = HJYOASE

                                    Case "消費税"
                                        KeikeiList(index) = HJYOATX

                                    Case "税込報酬額"
                                        KeikeiList(index) = HJYOAZZ

                                    Case "源泉所得税"
                                        KeikeiList(index) = STOKDZ

                                    Case "立替金"
                                        KeikeiList(index) = TATEKA

                                    Case "預り金"
                                        KeikeiList(index) = AZUKAR

                                    Case "総合計"
                                        KeikeiList(index) = GOUKEI

                                    Case "差引金額"
                                        KeikeiList(index) = CHUKEI

                                End Select
                            End If
                        Next

                        GridView2.Rows.Add(KeikeiList.ToArray)
                    End Using
                End Using
            End Using

            ' Restores the width computed in ClearGrid before the row-count adjustment below.
            GridView1.Width = GridWidth
            Dim RC As Long = GridView1.Rows.Count

            ' Pads the grid to 22 rows with read-only blank rows; e.g. 5 records add 17 blank rows
            ' at indexes 5 to 21. With 22 or more rows, the grid widens by 17 instead, the same
            ' amount FormGridWidth holds back.
            If RC < 22 Then
                For RC = RC + 1 To 22
                    GridView1.Rows.Add(GetDefaultGridRow.ToArray)
                    GridView1.Rows(CInt(RC - 1)).ReadOnly = True
                Next
            Else
                GridView1.Width += 17
            End If

            ' Only the check column stays editable, so the user can tick rows but not change any
            ' value.
            GridView1.Columns(0).ReadOnly = False

            For RC = 1 To GridView1.Columns.Count - 1
                GridView1.Columns(CInt(RC)).ReadOnly = True
            Next

            ' Clears the current cell so neither grid starts with a cell selected.
            GridView1.CurrentCell = Nothing
            GridView2.CurrentCell = Nothing
        Catch ex As Exception
            ' A failure in the query or in filling lands here; the grids keep the layout from
            ' ClearGrid and any rows already added.
            MsgBox("データベース例外" & vbCrLf & ex.ToString,, HeaderControl1.FormTitle)
        End Try

        GridBarSw = True

    End Sub

    ''' <summary>
    ''' Returns a blank row sized to GridView1's current columns, with False for the check cell and
    ''' empty strings elsewhere. GridView2 is built with the same column count, so the same row
    ''' shape fits both grids.
    ''' </summary>
    Private Function GetDefaultGridRow() As List(Of Object)
        Dim defaultGridRow As New List(Of Object)(New Object() {False})

        For i As Int32 = 1 To GridView1.ColumnCount - 1
            defaultGridRow.Add("")
        Next

        Return defaultGridRow
    End Function

    ''' <summary>
    ''' Rebuilds the column layout of both grids from DisplayList. GridBarSw and IsOkColWidthChanged
    ''' stay False during the rebuild and are set True only at the end.
    ''' </summary>
    Private Sub ClearGrid()
        GridBarSw = False
        IsOkColWidthChanged = False

        Dim idx                 As Integer = 0
        Dim chkColumn           As New DataGridViewCheckBoxColumn
        ' Width available to the grids; e.g. a form 1000 wide with the grid at X = 10 gives 1000 -
        ' 20 - 17 = 963.
        Dim FormGridWidth       As Integer = Me.Width - GridView1.Location.X * 2 - 17

        '*** GridView1 ****
        With GridView1
            '-- リセット部分 --
            .DataSource = Nothing
            .Rows.Clear()
            .Columns.Clear()
            .RowCount = 0
            .CurrentCell = Nothing


            '-- ヘッダー部分の設定 --
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            .AllowUserToResizeColumns = True
            .ColumnHeadersHeight = 25
            .ColumnHeadersVisible = True
            .ColumnHeadersDefaultCellStyle.BackColor = Color.FromArgb(192, 255, 192)
            .ColumnHeadersDefaultCellStyle.SelectionBackColor = Color.FromArgb(192, 255, 192)
            .ColumnHeadersDefaultCellStyle.ForeColor = Color.Blue

            '-- 列の設定部分 --
            .ColumnCount = 0
            chkColumn.Name = "GyoChk"
            .Columns.Add(chkColumn)
            .Columns(idx).Width = 26
            .Columns(idx).HeaderText = ""
            .Columns(idx).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(idx).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            idx += 1

            ' Hidden columns whose values come from reader columns named with these header texts,
            ' since SET_GRD matches by header name.
            .Columns.Add("SyrNendo", "受付番号1")
            .Columns(idx).Visible = False
            .Columns(idx).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            idx += 1

            .Columns.Add("Uketuke", "受付番号2")
            .Columns(idx).Visible = False
            .Columns(idx).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            idx += 1

            ' Each DisplayList entry supplies the column's key, header text, width and styles;
            ' this order must match the header list in SET_GRD.
            For Each itm As ItemList In DisplayList
                .Columns.Add(itm.Key, itm.Name)
                .Columns(idx).Width = itm.Width
                .Columns(idx).HeaderCell.Style = itm.HeaderStyle
                .Columns(idx).DefaultCellStyle = itm.CellStyle
                idx += 1
            Next

            '-- Frozen の設定
            .Columns(0).Frozen = True

            GridWidth = FormGridWidth
            .Width = GridWidth
        End With

        ' Sorting is disabled on every column, so rows stay in query order, with padding rows
        ' below the data.
        For Each Col As DataGridViewColumn In GridView1.Columns
            Col.SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        '*** GridView2 に対して、GridView1 と位置・サイズを合わせる ***
        idx = 0

        ' GridView2 is a single headerless row that copies each GridView1 column's width,
        ' visibility, alignment and format, so every total sits under its column.
        With GridView2
            '-- 基本設定 --
            .Height = 26
            .DataSource = Nothing
            .Rows.Clear()
            .Columns.Clear()
            .RowCount = 0
            .CurrentCell = Nothing
            .ColumnHeadersVisible = False

            '-- 列の設定部分 --
            .ColumnCount = 0
            Dim Col0 As DataGridViewColumn
            Dim Col1 As DataGridViewColumn
            For idx = 0 To GridView1.ColumnCount - 1
                Col0 = GridView1.Columns(idx)
                Col1 = GridView1.Columns(idx)

                ' Column 0 is a plain text column rather than a check box, so it can hold the
                ' totals label.
                If idx = 0 Then '--GyoChkの列--
                    .Columns.Add("tmp", "")
                Else
                    .Columns.Add(Col1.Name, "")
                End If

                .Columns(idx).Width = Col1.Width
                .Columns(idx).Visible = Col0.Visible
                .Columns(idx).DefaultCellStyle.Alignment = Col0.DefaultCellStyle.Alignment
                .Columns(idx).DefaultCellStyle.Format = Col0.DefaultCellStyle.Format
            Next

            '-- Frozen の設定
            .Columns(0).Frozen = True

            '-- Boundsの設定 --
            GridWidth = 0
            ' Sums the column widths plus 1; when that exceeds the available width, the totals
            ' grid is made 17 taller. Its width is then set to the form width in every case.
            For idx = 0 To .Columns.Count - 1
                GridWidth += .Columns(idx).Width
            Next
            GridWidth += 1
            If GridWidth > FormGridWidth Then
                .Height = .Height + 17
            End If
            GridWidth = FormGridWidth
            .Width = GridWidth
        End With

        For Each Col As DataGridViewColumn In GridView2.Columns
            Col.SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        IsOkColWidthChanged = True
        GridBarSw = True
    End Sub

    ''' <summary>
    ''' Switches between two caption sets: when isSearchPnlVisible is False, the buttons offer the
    ''' print previews, CSV output, select or clear all rows and the conditions screen; otherwise
    ''' they offer search, inquiry and reset. Tooltips on buttons 0 to MaxFkeyIndex are cleared
    ''' first, so none from the other mode remain.
    ''' </summary>
    Private Sub SetFkeyText(ByVal isSearchPnlVisible As Boolean)

        ToolTip1.IsBalloon = False
        Dim idx As Integer
        For idx = 0 To MaxFkeyIndex
            ToolTip1.SetToolTip(GetFunctionButton(idx), "")
        Next

        If isSearchPnlVisible = False Then
            ' Every caption begins with a line break; buttons given only vbCrLf show no label in
            ' this mode.
            GetFunctionButton(0).Text = vbCrLf & "計 算 書"
            GetFunctionButton(1).Text = vbCrLf & "請 求 書"
            GetFunctionButton(2).Text = vbCrLf & "領 収 証"
            GetFunctionButton(3).Text = vbCrLf & "見 積 書"
            GetFunctionButton(4).Text = vbCrLf & "CSV出力"
            GetFunctionButton(5).Text = vbCrLf
            GetFunctionButton(6).Text = vbCrLf & "全行選択"
            GetFunctionButton(7).Text = vbCrLf & "全行解除"
            GetFunctionButton(8).Text = vbCrLf & "条　件"
            GetFunctionButton(9).Text = vbCrLf
            GetFunctionButton(10).Text = vbCrLf

            ToolTip1.SetToolTip(GetFunctionButton(0), "選択したデータの報酬額計算書の印刷プレビューを画面に表示します。")
            ToolTip1.SetToolTip(GetFunctionButton(1), "選択したデータの請求書の印刷プレビューを画面に表示します。")
            ToolTip1.SetToolTip(GetFunctionButton(2), "選択したデータの領収証の印刷プレビューを画面に表示します。")
            ToolTip1.SetToolTip(GetFunctionButton(3), "選択したデータの見積書の印刷プレビューを画面に表示します。")
            ToolTip1.SetToolTip(GetFunctionButton(4), "選択したデータをCSV形式で出力します。")
            ToolTip1.SetToolTip(GetFunctionButton(8), "検索条件設定の画面を表示します。")
        Else
            GetFunctionButton(0).Text = vbCrLf & "表　示"
            GetFunctionButton(1).Text = vbCrLf
            GetFunctionButton(2).Text = vbCrLf
            GetFunctionButton(3).Text = vbCrLf & "照　会"
            GetFunctionButton(4).Text = vbCrLf
            GetFunctionButton(5).Text = vbCrLf
            GetFunctionButton(6).Text = vbCrLf
            GetFunctionButton(7).Text = vbCrLf
            GetFunctionButton(8).Text = vbCrLf & "取　消"
            GetFunctionButton(9).Text = vbCrLf
            GetFunctionButton(10).Text = vbCrLf

            ToolTip1.SetToolTip(GetFunctionButton(0), "事件簿を検索します。")
            ToolTip1.SetToolTip(GetFunctionButton(3), "照会画面を表示します。")
            ToolTip1.SetToolTip(GetFunctionButton(8), "検索条件を初期値に設定し直します。")
        End If

        ' The exit button keeps the same caption and tooltip in both modes.
        GetFunctionButton(11).Text = vbCrLf & "終　了"
        ToolTip1.SetToolTip(GetFunctionButton(11), "終了します。")
    End Sub

End Class
