' Builds a three-column check grid of codes and names from MGIN, then loads and saves, for the key
' held in DataValues, which of those codes are ticked (HKOU) and a set of per-slot table values
' (HIRI, with a one-row fallback from JB00). Create_CHKLSTBOX must fill the grid before HsuDat_Get
' or HsuDat_Put, since both match or read the hidden code in column 2. Loaded values travel
' through the shared Table*Values arrays, indexed 0 to MAXTBL. Every write goes through ADO_UPD
' after filling the shared ADOSTR/ADOFLG buffers, which each write resizes first, and mouse clicks
' keep ticks to five.
Option Strict Off

Imports System.Data.SQLite
Imports PELROTEC.ZALBEFENStart
Imports PELROTEC.BSCSHR
Imports BSCINQ0.BSCINQ0Y
Imports IXRELIA.IXRELIA0Y

Partial Public Class TOTPSEIF
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Records which check box last lost focus, through FocusName and FocusIndex, and disables the
    ''' NextTextBox and TxtPre controls.
    ''' </summary>
    Private Sub ChkBox_Leave(sender As Object, e As EventArgs) Handles ChkBox00.Leave,
                                                                       ChkBox01.Leave,
                                                                       ChkBox02.Leave,
                                                                       ChkBox03.Leave
        FocusName = "Chk"
        ' The digits left after removing "ChkBox" give the index, so ChkBox02 yields "02" and then
        ' 2.
        FocusIndex = CInt(Val(Replace(sender.name, "ChkBox", "")))

        NextTextBox.Enabled = False
        TxtPre.Enabled = False

    End Sub

    ''' <summary>
    ''' Rebuilds GridView1 from scratch. Column 0 is a check box, column 1 shows "code:name" and
    ''' fills the width, and hidden column 2 holds the two-digit code that HsuDat_Get and HsuDat_Put
    ''' match against.
    ''' </summary>
    Private Sub Create_CHKLSTBOX()

        Dim SQLStr As String = ""
        Dim WrkMGIN As String

        Dim columnCheckBox As New DataGridViewCheckBoxColumn()

        ' Clearing the data source, rows and columns first lets this run again without piling up
        ' duplicate columns.
        With GridView1
            .DataSource = Nothing
            .Rows.Clear()       '// すべての行を削除
            .Columns.Clear()    '// すべての列を削除
            .RowCount = 0
            .CurrentCell = Nothing

            '// 列セットアップ
            columnCheckBox.Width = 26
            columnCheckBox.DefaultCellStyle.ForeColor = Color.Gray
            .Columns.Add(columnCheckBox)
            ' The check-box column already counts as one, so this adds two plain text columns at
            ' indexes 1 and 2.
            .ColumnCount = 3
            .ColumnHeadersVisible = False

            ' Gray is the same look InputItem_EnabledChange gives a locked grid.
            .DefaultCellStyle.ForeColor = Color.Gray
            .DefaultCellStyle.SelectionForeColor = Color.Gray

            .Columns(1).HeaderText = ""
            .Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns(2).HeaderText = ""
            .Columns(2).Visible = False
            .Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With

        ' Any failure is shown in a message box and leaves the grid empty.
        Try
            Using cn As SQLiteConnection = New SQLiteConnection(GetConnectionString)

                cn.Open()

                Using cm As SQLiteCommand = cn.CreateCommand()
                    SQLStr = ""

                    ' Only MGIN rows whose first field is '0000' are listed.
                    SQLStr &= vbCrLf & String.Format("SELECT {0}", FILITM(MGIN, 1))
                    SQLStr &= vbCrLf & String.Format("      ,{0}", FILITM(MGIN, 2))
                    SQLStr &= vbCrLf & String.Format("  FROM {0}", FILTBL(MGIN))
                    SQLStr &= vbCrLf & String.Format(" WHERE {0} ='0000'", FILITM(MGIN, 0))
                    ' ABS forces a numeric sort on the code, so 2 comes before 10 even when the
                    ' code is stored as text.
                    SQLStr &= vbCrLf & String.Format(" ORDER BY ABS({0}) ASC", FILITM(MGIN, 1))

                    cm.CommandText = SQLStr

                    Using RR = cm.ExecuteReader

                        If RR.HasRows Then
                            While RR.Read

                                ' A code " 7" with name "ABC" becomes "07:ABC" in column 1 and
                                ' "07" in column 2. Codes already two or more characters long are
                                ' kept as they are.
                                WrkMGIN = Trim(RR(FILITM(MGIN, 1))).PadLeft(2, "0"c)
                                WrkMGIN &= ":"
                                WrkMGIN &= Trim(RR(FILITM(MGIN, 2)))

                                GridView1.Rows.Add(False, WrkMGIN, Trim(RR(FILITM(MGIN, 1))).PadLeft(2, "0"c))

                            End While
                        End If
                    End Using
                End Using

            End Using

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    ''' <summary>
    ''' Writes DataValues(3) into JB00 field 13 for the record keyed by DataValues(0) and
    ''' DataValues(1), through the shared ADO buffers.
    ''' </summary>
    Private Sub SYMD_PUT()

        ' ReDim without Preserve discards the previous contents, so only the entries set below
        ' carry values; ReDim (n) gives indexes 0 to n.
        ReDim ADOSTR(DEFTBL(2, JB00))
        ReDim ADOFLG(DEFTBL(2, JB00))

        ' Fields 0 and 1, the pair the queries in this file filter on, are flagged -1, while the
        ' field being written is flagged 1.
        ADOFLG(00) = -1
        ADOSTR(00) = DataValues(00)
        ADOFLG(01) = -1
        ADOSTR(01) = DataValues(01)

        ADOFLG(13) = 1
        ADOSTR(13) = DataValues(3)

        ADO_UPD(JB00)

    End Sub

    ''' <summary>
    ''' Loads ticks from HKOU and table rows from HIRI for DataValues(0) and Key, falling back to
    ''' JB00 when HIRI has none. Any exception stops the load, shows a message and leaves the later steps
    ''' undone.
    ''' </summary>
    Private Sub HsuDat_Get(Key As String)

        Dim SQL As String = ""

        Dim WrkKBN As String
        Dim WrkSyu As String

        Dim i As Integer
        Dim j As Integer = 0
        Dim k As Integer

        ' ﾊﾟﾗ情報取得
        WrkKBN = DataValues(0)
        WrkSyu = Key

        ' All ticks are reset before loading, so codes ticked for a previous key do not remain.
        CLR_SUB(1)

        Try

            For i = 0 To GridView1.Rows.Count - 1
                GridView1.Rows(i).Cells(0).Value = False
            Next

            ' The grid is enabled only while the ticks are set and is disabled again before the
            ' HIRI read.
            GridView1.Enabled = True

            Using cn As SQLiteConnection = New SQLiteConnection(GetConnectionString)

                cn.Open()

                Using cm As SQLiteCommand = cn.CreateCommand()

                    SQL = ""
                    SQL &= vbCrLf & "SELECT *"
                    SQL &= vbCrLf & String.Format("  FROM {0}", FILTBL(HKOU))
                    SQL &= vbCrLf & String.Format(" WHERE {0} = @Kbn", FILITM(HKOU, 0))
                    SQL &= vbCrLf & String.Format("   AND {0} = @Syu", FILITM(HKOU, 1))

                    cm.CommandText = SQL
                    cm.Parameters.AddWithValue("@Kbn", If(WrkKBN, ""))
                    cm.Parameters.AddWithValue("@Syu", If(WrkSyu, ""))

                    Using RR = cm.ExecuteReader

                        If RR.HasRows Then

                            While RR.Read

                                ' HKOU fields 2 to 6 hold up to five codes, the same slots
                                ' HsuDat_Put fills. Each one ticks every grid row whose hidden
                                ' column-2 code equals it, so a stored "07" ticks the row
                                ' "07:...".
                                For i = 2 To 6
                                    For j = 0 To GridView1.Rows.Count - 1
                                        If GridView1.Rows(j).Cells(2).Value = RR(FILITM(HKOU, i)) Then
                                            GridView1.Rows(j).Cells(0).Value = True
                                        End If
                                    Next

                                Next

                            End While

                        End If
                    End Using
                End Using
            End Using

            GridView1.Enabled = False

            Using cn As SQLiteConnection = New SQLiteConnection(GetConnectionString)

                cn.Open()

                Using cm As SQLiteCommand = cn.CreateCommand()

                    SQL = ""
                    SQL &= vbCrLf & "SELECT *"
                    SQL &= vbCrLf & String.Format("  FROM {0}", FILTBL(HIRI))
                    SQL &= vbCrLf & String.Format(" WHERE {0} = @Kbn", FILITM(HIRI, 0))
                    SQL &= vbCrLf & String.Format("   AND {0} = @Syu", FILITM(HIRI, 1))
                    SQL &= vbCrLf & String.Format(" ORDER BY {0}", FILITM(HIRI, 2))

                    cm.CommandText = SQL
                    cm.Parameters.AddWithValue("@Kbn", If(WrkKBN, ""))
                    cm.Parameters.AddWithValue("@Syu", If(WrkSyu, ""))

                    Using RR = cm.ExecuteReader

                        ' j counts the HIRI rows read, and below it decides whether JB00 is used.
                        j = 0

                        If RR.HasRows Then

                            While RR.Read

                                ' Rows fill slots in ORDER BY sequence, not by their stored index
                                ' in field 2, so stored indexes 0 and 3 land in slots 0 and 1.
                                ' Fields 6-8 go to A-C, fields 3-5 to D-F and field 9 to the split
                                ' ratio, mirroring HsuDat_Put.
                                TableIntValuesA(j) = RR(FILITM(HIRI, 6))
                                TableNameValuesB(j) = RR(FILITM(HIRI, 7))
                                TableHonorificValuesC(j) = RR(FILITM(HIRI, 8))
                                TableIntValuesD(j) = RR(FILITM(HIRI, 3))
                                TableNameValuesE(j) = RR(FILITM(HIRI, 4))
                                TableHonorificValuesF(j) = RR(FILITM(HIRI, 5))
                                TableSplitRatioValues(j) = RR(FILITM(HIRI, 9))

                                j = j + 1

                            End While

                            ' Slots after the last row read are reset to 0 or empty text; this
                            ' runs only when HIRI had rows.
                            For k = j To MAXTBL                             ' テーブル情報

                                TableIntValuesA(k) = 0
                                TableNameValuesB(k) = ""
                                TableHonorificValuesC(k) = ""
                                TableIntValuesD(k) = 0
                                TableNameValuesE(k) = ""
                                TableHonorificValuesF(k) = ""
                                TableSplitRatioValues(k) = 0

                            Next

                        End If
                    End Using
                End Using
            End Using

            ' With no HIRI rows, a single JB00 record fills slot 0 with a split ratio of 100, and
            ' the other slots are not touched here.
            If j = 0 Then
                SQL = ""
                SQL &= vbCrLf & "SELECT *"
                SQL &= vbCrLf & String.Format("  FROM {0}", FILTBL(JB00))
                SQL &= vbCrLf & String.Format(" WHERE {0} = @Kbn", FILITM(JB00, 0))
                SQL &= vbCrLf & String.Format("   AND {0} = @Syu", FILITM(JB00, 1))

                Using cn As SQLiteConnection = New SQLiteConnection(GetConnectionString)

                    cn.Open()

                    Using cm As SQLiteCommand = cn.CreateCommand()

                        cm.CommandText = SQL
                        cm.Parameters.AddWithValue("@Kbn", If(WrkKBN, ""))
                        cm.Parameters.AddWithValue("@Syu", If(WrkSyu, ""))

                        Using RR = cm.ExecuteReader

                            If RR.HasRows Then
                                RR.Read()

                                TableIntValuesA(0) = RR(FILITM(JB00, 35))
                                TableNameValuesB(0) = RR(FILITM(JB00, 2))
                                TableHonorificValuesC(0) = RR(FILITM(JB00, 29))
                                TableIntValuesD(0) = RR(FILITM(JB00, 36))
                                TableNameValuesE(0) = RR(FILITM(JB00, 32))
                                TableHonorificValuesF(0) = RR(FILITM(JB00, 33))
                                TableSplitRatioValues(0) = 100

                            End If

                        End Using
                    End Using
                End Using
            End If

            ' Every slot from 0 to MAXTBL has its A-G text boxes refreshed and enabled, and its A
            ' and D combo boxes set from the integer values. A value Integer.Parse rejects throws,
            ' stops the loop at that slot and reaches the Catch below.
            For i = 0 To MAXTBL

                TxtSetSub("TbA", i, 1)                        'テキストボックス初期化
                TxtTbA(i).Enabled = True
                TxtSetSub("TbB", i, 1)
                TxtTbB(i).Enabled = True
                TxtSetSub("TbC", i, 1)
                TxtTbC(i).Enabled = True

                TxtSetSub("TbD", i, 1)
                TxtTbD(i).Enabled = True
                TxtSetSub("TbE", i, 1)
                TxtTbE(i).Enabled = True
                TxtSetSub("TbF", i, 1)
                TxtTbF(i).Enabled = True
                TxtSetSub("TbG", i, 1)
                TxtTbG(i).Enabled = True

                CmbTbA(i).SelectedValue = Integer.Parse(TableIntValuesA(i))
                CmbTbD(i).SelectedValue = Integer.Parse(TableIntValuesD(i))

            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    ''' <summary>
    ''' Saves the current key by writing the ticked codes into HKOU, then deleting and rewriting all
    ''' HIRI rows for DataValues(0) and DataValues(1) from the Table*Values slots. Exceptions are
    ''' not caught here.
    ''' </summary>
    Private Sub HsuDat_Put()

        Dim StrSQL As String

        Dim i As Integer
        Dim j As Integer

        ReDim ADOSTR(DEFTBL(2, HKOU))
        ReDim ADOFLG(DEFTBL(2, HKOU))

        ADOFLG(00) = -1
        ADOSTR(00) = DataValues(00)
        ADOFLG(01) = -1
        ADOSTR(01) = DataValues(01)

        ' Code fields 2 to 6 are blanked first, so codes unticked since the last save are cleared.
        ADOFLG(02) = 1
        ADOSTR(02) = ""
        ADOFLG(03) = 1
        ADOSTR(03) = ""
        ADOFLG(04) = 1
        ADOSTR(04) = ""
        ADOFLG(05) = 1
        ADOSTR(05) = ""
        ADOFLG(06) = 1
        ADOSTR(06) = ""

        ' j starts at 1 so the first ticked code goes to field 2. Ticks on grid rows 1 and 4 give
        ' field 2 = row 1's code and field 3 = row 4's code, leaving fields 4 to 6 blank, which
        ' matches the five-tick limit in GridView1_MouseClick.
        j = 1
        For i = 0 To GridView1.Rows.Count - 1
            If GridView1.Rows(i).Cells(0).Value = True Then
                j = j + 1
                ADOFLG(j) = 1
                ADOSTR(j) = GridView1.Rows(i).Cells(2).Value
            End If
        Next

        ADO_UPD(HKOU)

        '// DELETE
        Using cn As SQLiteConnection = New SQLiteConnection(GetConnectionString)

            cn.Open()

            Using cm As SQLiteCommand = cn.CreateCommand()
                ' Every HIRI row for the key is removed before reinserting, so slots whose ratio
                ' is now 0 disappear instead of keeping old values.
                StrSQL = ""
                StrSQL &= "DELETE "
                StrSQL &= "  FROM " & FILTBL(HIRI)
                StrSQL &= "  WHERE " & FILITM(HIRI, 0) & " = @Kbn"
                StrSQL &= "    AND " & FILITM(HIRI, 1) & " = @Syu"

                cm.CommandText = StrSQL
                ' Appending "" turns Nothing into an empty string, so neither parameter is null.
                cm.Parameters.AddWithValue("@Kbn", CStr(DataValues(0)) & "")
                cm.Parameters.AddWithValue("@Syu", CStr(DataValues(1)) & "")

                cm.ExecuteNonQuery()

            End Using
        End Using

        ' Only slots with a nonzero whole-number split ratio are written, and the slot number
        ' itself goes into field 2, so gaps are kept. If slot 1 has ratio 0, slots 0 and 2 are
        ' stored as 0 and 2, and HsuDat_Get later loads them into slots 0 and 1.
        For i = 0 To MAXTBL

            If IsPrintRow(i) Then

                '//新規登録
                ReDim ADOSTR(DEFTBL(2, HIRI))
                ReDim ADOFLG(DEFTBL(2, HIRI))

                ' Each saved slot resizes both buffers again, clearing what the previous slot
                ' left. Fields 0 to 2 (key pair and slot) are flagged -1 and the data fields 1.
                ADOFLG(00) = -1
                ADOSTR(00) = DataValues(00)
                ADOFLG(01) = -1
                ADOSTR(01) = DataValues(01)
                ADOFLG(02) = -1
                ADOSTR(02) = i
                ADOFLG(03) = 1
                ADOSTR(03) = TableIntValuesD(i)
                ADOFLG(04) = 1
                ADOSTR(04) = TableNameValuesE(i)
                ADOFLG(05) = 1
                ADOSTR(05) = TableHonorificValuesF(i)
                ADOFLG(06) = 1
                ADOSTR(06) = TableIntValuesA(i)
                ADOFLG(07) = 1
                ADOSTR(07) = TableNameValuesB(i)
                ADOFLG(08) = 1
                ADOSTR(08) = TableHonorificValuesC(i)
                ADOFLG(09) = 1
                ADOSTR(09) = TableSplitRatioValues(i)

                ADO_UPD(HIRI)

            End If

        Next

    End Sub

    ''' <summary>
    ''' Sets what can be edited from the numeric value of DataValues(2). A value of 1 locks the
    ''' grid, Panel2, ChkBox01 and ChkBox03 and shows LblAlert, 3 disables only ChkBox02, and any
    ''' other value, including text Val reads as 0, enables them all. ChkBox00 stays enabled in
    ''' every case.
    ''' </summary>
    Private Sub InputItem_EnabledChange()

        Dim WrkTyp As Boolean
        Dim UpDwnFlg As Boolean

        WrkTyp = Val(DataValues(2)) = 1
        UpDwnFlg = Val(DataValues(2)) = 3

        GridView1.Enabled = Not (WrkTyp)
        ' Black text marks an editable grid and gray a locked one.
        If GridView1.Enabled = True Then
            GridView1.DefaultCellStyle.ForeColor = Color.Black
            GridView1.DefaultCellStyle.SelectionForeColor = Color.Black
        Else
            GridView1.DefaultCellStyle.ForeColor = Color.Gray
            GridView1.DefaultCellStyle.SelectionForeColor = Color.Gray
        End If

        Panel2.Enabled = Not (WrkTyp)
        ChkBox00.Enabled = True
        ChkBox01.Enabled = Not (WrkTyp)
        ChkBox02.Enabled = Not (UpDwnFlg)
        ChkBox03.Enabled = Not (WrkTyp)

        LblAlert.Visible = WrkTyp

    End Sub

    ''' <summary>
    ''' Resets CursorControlState to 0 and calls SET_CSR, the same steps that end
    ''' GridView1_MouseClick.
    ''' </summary>
    Private Sub GridView1_ItemCheck(sender As Object, e As EventArgs)
        CursorControlState = 0
        SET_CSR()
    End Sub

    Private Sub GridView1_SelectedValueChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Toggles the tick of the current row on any click, as long as its column-1 text is not empty;
    ''' it acts on CurrentRow rather than the clicked point.
    ''' </summary>
    Private Sub GridView1_MouseClick(sender As Object, e As MouseEventArgs) Handles GridView1.MouseClick
        Dim i As Integer
        Dim j As Integer = 0

        If GridView1.Item(1, GridView1.CurrentRow.Index).Value <> "" Then
            ' Unticking is always allowed. Ticking first counts the rows already ticked and
            ' refuses when five are set: with five ticked, j is 5, which exceeds 4, so a warning
            ' is shown and nothing changes.
            If GridView1.Item(0, GridView1.CurrentRow.Index).Value = False Then
                For i = 0 To GridView1.Rows.Count - 1
                    If GridView1.Item(0, i).Value = True Then
                        j = j + 1
                    End If
                Next
                If j > 4 Then
                    DlgTTL = "振込先"
                    DlgMSG = "振込先は５つまでしか選択できません。"
                    MsgBox(DlgMSG, MsgBoxStyle.Exclamation, DlgTTL)
                Else
                    GridView1.Item(0, GridView1.CurrentRow.Index).Value = True
                End If
            Else
                GridView1.Item(0, GridView1.CurrentRow.Index).Value = False
            End If
        End If
        ' The cursor step runs whether or not the tick changed.
        CursorControlState = 0
        SET_CSR()
    End Sub

    ''' <summary>
    ''' Decides whether HsuDat_Put saves a slot: its split ratio must parse as a whole number other
    ''' than 0. Empty text or a value such as "12.5" fails Integer.TryParse and counts as 0, so
    ''' "100" saves the slot while "0" or "" skips it.
    ''' </summary>
    Private Function IsPrintRow(rowIndex As Integer) As Boolean
        Dim val As Integer
        If Not Integer.TryParse(TableSplitRatioValues(rowIndex), val) Then
            val = 0
        End If
        Return val <> 0
    End Function

End Class
