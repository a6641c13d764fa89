' Loads, recalculates and saves the amount grid of the data entry form for one tab's pair of keys,
' with rows kept in table JB07 and a grand total in JB01. DAT_GET reads the rows for JikenKey0,
' JikenKey1 and the tab's two keys into in-memory value arrays, enables the text boxes and then
' calls Calc_Sub to refresh the computed labels and the total. DAT_PUT deletes the stored rows for
' the same four keys, re-inserts those whose amount column holds a nonzero integer, and writes
' their summed amount to JB01. The tab handler saves the old tab before it changes
' JikenKey2/JikenKey3, so DAT_PUT always writes under the keys that were loaded.
Imports System.Data.SQLite
Imports PELROTEC
Imports PELROTEC.BSCSHR
Imports PELROTEC.ZALBEFENStart
Imports PELROTEC.ZalbefenToti

Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

#Region "定数設定"

#End Region

#Region "読込み処理"
    Private Sub DAT_GET(rcvKey2 As String, rcvKey3 As String)
        Dim Sql As String = ""
        Dim i As Integer = 0

        ' Runs before the query, so whatever it resets is reset even when no rows come back.
        Call CLR_SUB(1)

        Using Cn = New SQLiteConnection(ZALBEFENStart.GetConnectionString())
            Cn.Open()
            Using Cm As SQLiteCommand = Cn.CreateCommand()
                Sql = ""
                Sql = Sql & vbCrLf & "SELECT "
                ' IFNULL turns NULL columns into empty strings, so Val below returns 0 instead of
                ' failing on DBNull. Each column is aliased to its own name, so Dr.Item can look
                ' it up by FILITM.
                Sql = Sql & vbCrLf & "   IFNULL(" & FILITM(JB07, 0) & ",'') AS '" & FILITM(JB07, 0) & "'"
                Sql = Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB07, 1) & ",'') AS '" & FILITM(JB07, 1) & "'"
                Sql = Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB07, 2) & ",'') AS '" & FILITM(JB07, 2) & "'"
                Sql = Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB07, 3) & ",'') AS '" & FILITM(JB07, 3) & "'"
                Sql = Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB07, 4) & ",'') AS '" & FILITM(JB07, 4) & "'"
                Sql = Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB07, 5) & ",'') AS '" & FILITM(JB07, 5) & "'"
                Sql = Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB07, 6) & ",'') AS '" & FILITM(JB07, 6) & "'"
                Sql = Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB07, 7) & ",'') AS '" & FILITM(JB07, 7) & "'"
                Sql = Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB07, 8) & ",'') AS '" & FILITM(JB07, 8) & "'"
                Sql = Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB07, 9) & ",'') AS '" & FILITM(JB07, 9) & "'"
                Sql = Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB07, 10) & ",'') AS '" & FILITM(JB07, 10) & "'"
                Sql = Sql & vbCrLf & "  FROM " & FILTBL(JB07)
                ' All four key values are bound as parameters rather than joined into the SQL
                ' text.
                Sql = Sql & vbCrLf & " WHERE " & FILITM(JB07, 0) & " = @JikenKey0"
                Sql = Sql & vbCrLf & "   AND " & FILITM(JB07, 1) & " = @JikenKey1"
                Sql = Sql & vbCrLf & "   AND " & FILITM(JB07, 2) & " = @rcvKey2"
                Sql = Sql & vbCrLf & "   AND " & FILITM(JB07, 3) & " = @rcvKey3"
                ' Column 5 is written as Format(i, "00"), so the text sort "00", "01" … "09"
                ' follows the numeric row order.
                Sql = Sql & vbCrLf & " ORDER BY " & FILITM(JB07, 5)

                Cm.CommandText = Sql
                ' If(x, "") replaces Nothing with an empty string, so the parameter is never null.
                ' A null key would match no row under "=".
                Cm.Parameters.AddWithValue("@JikenKey0", If(JikenKey0, ""))
                Cm.Parameters.AddWithValue("@JikenKey1", If(JikenKey1, ""))
                Cm.Parameters.AddWithValue("@rcvKey2", If(rcvKey2, ""))
                Cm.Parameters.AddWithValue("@rcvKey3", If(rcvKey3, ""))

                Using Dr As SQLiteDataReader = Cm.ExecuteReader()
                    i = 0
                    If Dr.HasRows = True Then
                        Do Until Dr.Read = False
                            ' Column 5 gives the array slot. For example, a row with column 5 "03"
                            ' gives Val = 3, so its columns 6–9 land in DatValues(3) through
                            ' DtCValues(3). A slot above the array bounds would raise an
                            ' exception.
                            Select Case rcvKey2
                                Case "0"
                                    DatValues(Val(Dr.Item(FILITM(JB07, 5)))) = Val(Dr.Item(FILITM(JB07, 6)))
                                    DtAValues(Val(Dr.Item(FILITM(JB07, 5)))) = Val(Dr.Item(FILITM(JB07, 7)))
                                    DtBValues(Val(Dr.Item(FILITM(JB07, 5)))) = Val(Dr.Item(FILITM(JB07, 8)))
                                    DtCValues(Val(Dr.Item(FILITM(JB07, 5)))) = Val(Dr.Item(FILITM(JB07, 9)))
                                Case "1"
                                    ' For kind "1", the single row whose column 4 is 0 fills
                                    ' DtDValues(0..3). Rows with any other column 4 value go to
                                    ' DtE–DtH by column 5. This mirrors DAT_PUT, which writes "0"
                                    ' for the DtD row and "1" for the E–H rows.
                                    If Val(Dr.Item(FILITM(JB07, 4))) = 0 Then
                                        DtDValues(0) = Val(Dr.Item(FILITM(JB07, 6)))
                                        DtDValues(1) = Val(Dr.Item(FILITM(JB07, 7)))
                                        DtDValues(2) = Val(Dr.Item(FILITM(JB07, 8)))
                                        DtDValues(3) = Val(Dr.Item(FILITM(JB07, 9)))
                                    Else
                                        DtEValues(Val(Dr.Item(FILITM(JB07, 5)))) = Val(Dr.Item(FILITM(JB07, 6)))
                                        DtFValues(Val(Dr.Item(FILITM(JB07, 5)))) = Val(Dr.Item(FILITM(JB07, 7)))
                                        DtGValues(Val(Dr.Item(FILITM(JB07, 5)))) = Val(Dr.Item(FILITM(JB07, 8)))
                                        DtHValues(Val(Dr.Item(FILITM(JB07, 5)))) = Val(Dr.Item(FILITM(JB07, 9)))
                                    End If
                            End Select
                        Loop
                        ' 1 means stored rows were found and 0 means none were found.
                        _processingKind = 1
                    Else
                        _processingKind = 0  'データ無し
                    End If
                End Using
            End Using
        End Using

        ' AccKbn 2 overrides both results with 2, and DAT_PUT then refuses to save this tab.
        If ZALBEFENStart.ExeArgument.AccKbn = 2 Then _processingKind = 2

        Select Case rcvKey2
            Case "0"
                ' Kind "0" enables ten rows of four columns. Kind "1" enables four DtD boxes and
                ' ten rows of DtE–DtH.
                LblDpA(0).Text = Me.RyoukinControl1.HousyuNM
                LblDpA(1).Text = Me.RyoukinControl1.ToukiNM
                For i = 0 To 9
                    Call TxtSetSub("Dat", i, 1)
                    TxtDat(i).Enabled = True '1:手入力可　0:入力不可
                    Call TxtSetSub("DtA", i, 1)
                    TxtDtA(i).Enabled = True '1:手入力可　0:入力不可
                    Call TxtSetSub("DtB", i, 1)
                    TxtDtB(i).Enabled = True '1:手入力可　0:入力不可
                    Call TxtSetSub("DtC", i, 1)
                    TxtDtC(i).Enabled = True '1:手入力可　0:入力不可
                Next
            Case "1"
                LblDpB(0).Text = Me.RyoukinControl1.HousyuNM
                LblDpB(1).Text = Me.RyoukinControl1.ToukiNM
                For i = 0 To 3
                    Call TxtSetSub("DtD", i, 1)
                    TxtDtD(i).Enabled = True '1:手入力可　0:入力不可
                Next
                For i = 0 To 9
                    Call TxtSetSub("DtE", i, 1)
                    TxtDtE(i).Enabled = True '1:手入力可　0:入力不可
                    Call TxtSetSub("DtF", i, 1)
                    TxtDtF(i).Enabled = True '1:手入力可　0:入力不可
                    Call TxtSetSub("DtG", i, 1)
                    TxtDtG(i).Enabled = True '1:手入力可　0:入力不可
                    Call TxtSetSub("DtH", i, 1)
                    TxtDtH(i).Enabled = True '1:手入力可　0:入力不可
                Next
        End Select

        ' Calc_Sub selects on JikenKey2, not rcvKey2. The tab handler sets JikenKey2 before
        ' calling here, so both name the same kind.
        Call Calc_Sub()

    End Sub
#End Region

#Region "書込み処理"
    ''' <summary>
    ''' Replaces the stored rows for the given keys with the current in-memory values and updates
    ''' the JB01 total. It must run before the keys are switched to another tab.
    ''' </summary>
    Private Sub DAT_PUT(rcvKey2 As String, rcvKey3 As String)
        Dim Sql As String
        Dim i As Integer

        Dim chkKingaku As Integer
        Dim KingakuA As Long
        Dim GokeiKingaku As Long = 0

        ' The check comes before the DELETE, so nothing is removed in yearly mode or when the data
        ' is locked (_processingKind 2).
        If NENJI_KEY = 1 Or _processingKind = 2 Then Exit Sub  '年次と請求済みの場合更新しない

        Cursor.Current = Cursors.WaitCursor

        Using Cn = New SQLiteConnection(ZALBEFENStart.GetConnectionString())
            Cn.Open()
            Using Cm As SQLiteCommand = Cn.CreateCommand()
                ' Every row for the four keys is deleted first. Rows left empty in the grid
                ' therefore disappear from the table instead of lingering.
                Sql = "DELETE "
                Sql = Sql & "  FROM " & FILTBL(JB07)
                Sql = Sql & " WHERE " & FILITM(JB07, 0) & " = @JikenKey0"
                Sql = Sql & " AND " & FILITM(JB07, 1) & " = @JikenKey1"
                Sql = Sql & " AND " & FILITM(JB07, 2) & " = @rcvKey2"
                Sql = Sql & " AND " & FILITM(JB07, 3) & " = @rcvKey3"
                Cm.CommandText = Sql
                Cm.Parameters.AddWithValue("@JikenKey0", If(JikenKey0, ""))
                Cm.Parameters.AddWithValue("@JikenKey1", If(JikenKey1, ""))
                Cm.Parameters.AddWithValue("@rcvKey2", If(rcvKey2, ""))
                Cm.Parameters.AddWithValue("@rcvKey3", If(rcvKey3, ""))
                Cm.ExecuteNonQuery()
            End Using
        End Using

        Select Case rcvKey2
            Case "0"
                For i = 0 To 9
                    ' A row is written only if its second value column parses as a nonzero
                    ' Integer. A blank or "0" row is skipped, and so is a value that fails
                    ' Integer.TryParse, so skipped rows are neither stored nor added to the total.
                    If Integer.TryParse(DtAValues(i), chkKingaku) = True Then
                        If chkKingaku <> 0 Then

                            ' ReDim without Preserve gives fresh arrays sized from DEFTBL(2, JB07)
                            ' for each row, so no field from the previous row carries over.
                            ReDim ADOSTR(DEFTBL(2, JB07))
                            ReDim ADOFLG(DEFTBL(2, JB07))

                            ' Key columns 0–5 are flagged -1 and value columns 6–10 are flagged 1.
                            ' ADO_UPD reads the flag arrays together with ADOSTR.
                            ADOFLG(0) = -1
                            ADOSTR(0) = JikenKey0
                            ADOFLG(1) = -1
                            ADOSTR(1) = JikenKey1
                            ADOFLG(2) = -1
                            ADOSTR(2) = rcvKey2     '0:控除額
                            ADOFLG(3) = -1
                            ADOSTR(3) = rcvKey3
                            ADOFLG(4) = -1
                            ADOSTR(4) = "0"     '0:明細　1:小計
                            ADOFLG(5) = -1
                            ' For i = 3 this gives "03", the same form that DAT_GET's Val and
                            ' ORDER BY expect.
                            ADOSTR(5) = Format(i, "00")
                            ADOFLG(6) = 1
                            ADOSTR(6) = DatValues(i)
                            ADOFLG(7) = 1
                            ADOSTR(7) = DtAValues(i)
                            ADOFLG(8) = 1
                            ADOSTR(8) = DtBValues(i)
                            ADOFLG(9) = 1
                            ADOSTR(9) = DtCValues(i)

                            ' The amount is computed with the same KingakuCalcFnc that Calc_Sub
                            ' uses, so the stored total matches the total shown on screen.
                            KingakuA = KingakuCalcFnc(DtAValues(i), DtBValues(i), DtCValues(i))
                            ADOFLG(10) = 1
                            ADOSTR(10) = KingakuA
                            GokeiKingaku = GokeiKingaku + KingakuA


                            ADO_UPD(JB07)

                        End If
                    End If
                Next

            Case "1"
                ' The DtD block is saved as a single row with flag "0" and index "00", and only
                ' when DtDValues(1) is a nonzero integer.
                If Integer.TryParse(DtDValues(1), chkKingaku) = True Then
                    If chkKingaku <> 0 Then

                        ReDim ADOSTR(DEFTBL(2, JB07))
                        ReDim ADOFLG(DEFTBL(2, JB07))

                        ADOFLG(0) = -1
                        ADOSTR(0) = JikenKey0
                        ADOFLG(1) = -1
                        ADOSTR(1) = JikenKey1
                        ADOFLG(2) = -1
                        ADOSTR(2) = rcvKey2     '0:控除額
                        ADOFLG(3) = -1
                        ADOSTR(3) = rcvKey3
                        ADOFLG(4) = -1
                        ADOSTR(4) = "0"     '0:明細　1:小計
                        ADOFLG(5) = -1
                        ADOSTR(5) = "00"
                        ADOFLG(6) = 1
                        ADOSTR(6) = DtDValues(0)
                        ADOFLG(7) = 1
                        ADOSTR(7) = DtDValues(1)
                        ADOFLG(8) = 1
                        ADOSTR(8) = DtDValues(2)
                        ADOFLG(9) = 1
                        ADOSTR(9) = DtDValues(3)

                        KingakuA = KingakuCalcFnc(DtDValues(1), DtDValues(2), DtDValues(3))
                        ADOFLG(10) = 1
                        ADOSTR(10) = KingakuA
                        GokeiKingaku = GokeiKingaku + KingakuA

                        ADO_UPD(JB07)

                    End If
                End If
                ' Rows of the second grid are stored with flag "1" and their index. Whether each
                ' one is saved depends on DtFValues(i).
                For i = 0 To 9
                    If Integer.TryParse(DtFValues(i), chkKingaku) = True Then
                        If chkKingaku <> 0 Then

                            ReDim ADOSTR(DEFTBL(2, JB07))
                            ReDim ADOFLG(DEFTBL(2, JB07))

                            ADOFLG(0) = -1
                            ADOSTR(0) = JikenKey0
                            ADOFLG(1) = -1
                            ADOSTR(1) = JikenKey1
                            ADOFLG(2) = -1
                            ADOSTR(2) = rcvKey2     '0:控除額
                            ADOFLG(3) = -1
                            ADOSTR(3) = rcvKey3
                            ADOFLG(4) = -1
                            ADOSTR(4) = "1"     '0:明細　1:小計
                            ADOFLG(5) = -1
                            ADOSTR(5) = Format(i, "00")
                            ADOFLG(6) = 1
                            ADOSTR(6) = DtEValues(i)
                            ADOFLG(7) = 1
                            ADOSTR(7) = DtFValues(i)
                            ADOFLG(8) = 1
                            ADOSTR(8) = DtGValues(i)
                            ADOFLG(9) = 1
                            ADOSTR(9) = DtHValues(i)

                            KingakuA = KingakuCalcFnc(DtFValues(i), DtGValues(i), DtHValues(i))
                            ADOFLG(10) = 1
                            ADOSTR(10) = KingakuA
                            GokeiKingaku = GokeiKingaku + KingakuA

                            ADO_UPD(JB07)

                        End If
                    End If
                Next
        End Select

        ' The JB01 record is keyed by the same four values. Field 16 receives the summed amount,
        ' which is 0 when no row qualified, so a cleared tab resets the total.
        ReDim ADOSTR(DEFTBL(2, JB01))
        ReDim ADOFLG(DEFTBL(2, JB01))

        ADOFLG(0) = -1
        ADOSTR(0) = JikenKey0
        ADOFLG(1) = -1
        ADOSTR(1) = JikenKey1
        ADOFLG(2) = -1
        ADOSTR(2) = rcvKey2
        ADOFLG(3) = -1
        ADOSTR(3) = rcvKey3

        ADOFLG(16) = 1
        ADOSTR(16) = GokeiKingaku
        ADO_UPD(JB01)

        Cursor.Current = Cursors.Default

    End Sub
#End Region

#Region "計算処理"
    ''' <summary>
    ''' For each row, computes KingakuCalcFnc of three value columns and shows it with "#,##0"
    ''' (1234567 becomes "1,234,567"). It adds the rows into a grand total, shows it and passes it
    ''' to RyoukinControl1.
    ''' </summary>
    Private Sub Calc_Sub()

        Dim i As Integer
        Dim WORK_KINGAKU As Long
        Dim GOKEI_KINGAKU As Long
        Dim msKingaku As PELROTEC.clsJiken.msKingaku

        ' Selects on JikenKey2, so JikenKey2 must already name the tab being shown.
        Select Case JikenKey2
            Case "0"
                For i = 0 To 9
                    WORK_KINGAKU = KingakuCalcFnc(DtAValues(i), DtBValues(i), DtCValues(i))
                    LblDtA(i).Text = Format(WORK_KINGAKU, "#,##0")
                    GOKEI_KINGAKU = GOKEI_KINGAKU + WORK_KINGAKU
                Next
            Case "1"
                ' The DtD block counts as one amount, built from DtDValues(1..3). DtDValues(0) is
                ' not part of the calculation.
                WORK_KINGAKU = KingakuCalcFnc(DtDValues(1), DtDValues(2), DtDValues(3))
                LblDtB(0).Text = Format(WORK_KINGAKU, "#,##0")
                GOKEI_KINGAKU = GOKEI_KINGAKU + WORK_KINGAKU
                For i = 0 To 9
                    WORK_KINGAKU = KingakuCalcFnc(DtFValues(i), DtGValues(i), DtHValues(i))
                    LblDtC(i).Text = Format(WORK_KINGAKU, "#,##0")
                    GOKEI_KINGAKU = GOKEI_KINGAKU + WORK_KINGAKU
                Next
        End Select

        Select Case JikenKey2
            Case "0"
                LblDpA(2).Text = Format(GOKEI_KINGAKU, "#,##0")
            Case "1"
                LblDpB(2).Text = Format(GOKEI_KINGAKU, "#,##0")
        End Select

        ' The property is read into a local, its JB07 member is set, and the local is assigned
        ' back so the control receives the new total.
        msKingaku = Me.RyoukinControl1.ToukiKingaku
        msKingaku.JB07 = GOKEI_KINGAKU
        Me.RyoukinControl1.ToukiKingaku = msKingaku
    End Sub
#End Region

#Region "タブ選択処理"
    ''' <summary>
    ''' Switches the amount grid to the tab just selected: saves the old tab, reloads the shared
    ''' control and this form's data for the new keys, and shows the matching panel.
    ''' </summary>
    Private Sub TabControl2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl2.SelectedIndexChanged

        Dim NxtKey2 As String
        Dim NxtKey3 As String
        Dim Index As Integer
        Dim key2 As String
        Dim BefKey2 As String

        ' With only Case Else, this block runs for any FocusName.
        Select Case FocusName
            Case Else
                BefKey2 = JikenKey2
                Index = Me.TabControl2.SelectedIndex
                ' The page Tag holds the keys: character 1 is JikenKey2 and characters 2–3 are
                ' JikenKey3. For example, "105" gives "1" and "05".
                key2 = Me.TabControl2.TabPages(Index).Tag

                ' When FocusName is Nothing, the event does nothing, so no save or load takes
                ' place.
                If FocusName <> Nothing Then
                    ' Reselecting a tab with the same keys skips the save/reload cycle.
                    If JikenKey2 <> Mid(key2, 1, 1) Or JikenKey3 <> Mid(key2, 2, 2) Then
                        ' Saves under the old keys before they are overwritten below.
                        Call DAT_PUT(JikenKey2, JikenKey3)
                        NxtKey2 = Mid(key2, 1, 1)
                        NxtKey3 = Mid(key2, 2, 2)

                        JikenKey2 = NxtKey2
                        JikenKey3 = NxtKey3
                        ' RyoukinControl1 is reloaded before DAT_GET, because DAT_GET copies its
                        ' names into labels and Calc_Sub writes its total.
                        Me.RyoukinControl1.ReadCode = key2
                        Call Me.RyoukinControl1.Dat_Get(1)

                        Call DAT_GET(JikenKey2, JikenKey3)
                        ' Panels and focus change only when the kind changes. Moving between two
                        ' tabs of the same kind keeps the current panel and focus.
                        If JikenKey2 <> BefKey2 Then
                            Select Case JikenKey2
                                Case "0"
                                    Panel2.Visible = True
                                    Panel3.Visible = False
                                    Call Focus_Set(TxtDat(0))
                                Case "1"
                                    Panel2.Visible = False
                                    Panel3.Visible = True
                                    Call Focus_Set(TxtDtD(0))
                            End Select
                        End If
                    End If
                End If
        End Select
    End Sub
#End Region

End Class
