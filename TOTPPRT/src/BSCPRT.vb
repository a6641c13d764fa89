Option Strict Off
Option Explicit On

Imports System.Data.SQLite
Imports System.Windows.Forms
Imports PELROTEC.ZALBEFENStart
Imports PELROTEC.BSCSHR
Imports IXRELIA

''' <summary>
''' Every member is Shared and the class keeps no fields of its own; output paths (mFileName,
''' uFileName), dialog text (DlgTTL, DlgMSG, DlgDEF), the stop flag PrtStp and the output flag
''' PrtOutFlg are module-level values that each routine reads or writes.
''' </summary>
Public Class BSCPRT

    ' 前段の集計をテーブルに格納
    ' 外税区分と外税率
    Private Structure TBL03
        ''' <summary>
        ''' GLBPRT3 fills one TBL03 per row of its grouping query, so each entry is a distinct
        ''' combination of tax kind and tax rate, plus the person code when PrtKbn4 = 1.
        ''' </summary>
        Public ZeiKbn As Integer       ' 外税区分
        Public ZeiRitu As Decimal      ' 外税率
        Public TANTO As String         ' 担当者コード
    End Structure

    ''' <summary>
    ''' 出力条件を設定する(GLBIN)
    ''' </summary>
    Private Shared Function CreateSQL_PrintWhere(Optional isTntRange As Boolean = True) As String
        ' Builds the AND-chained range and category conditions shared by every report query. The
        ' text starts with a line break and AND, so callers must append it after a WHERE clause
        ' that already holds the @PrtScd1 test. Bound values are referenced as @PrtScdN/@PrtEcdN,
        ' which SetPrintParameters must add to the same command before it runs.
        Dim strWHERE = ""

        ' Range 2 on JB00 column 9: the lower bound is always emitted, even for a blank PrtScd2,
        ' so a row whose column is NULL never passes, because a comparison with NULL is not true.
        ' The upper bound follows only when PrtEcd2 is non-blank.
        strWHERE = strWHERE & vbCrLf & "     AND " &
                              FILITM(JB00, 9) & " >= @PrtScd2"
        If Trim(PELROTEC.BSCSHR.PrtEcd2) <> "" Then
            strWHERE = strWHERE & vbCrLf & "   AND " &
                                  FILITM(JB00, 9) & " <= @PrtEcd2"
        End If
        ' Ranges 3 and 4, on JB00 columns 10 and 13, follow the same rule: the lower bound is
        ' always emitted, and the upper bound only for a non-blank end value.
        strWHERE = strWHERE & vbCrLf & "     AND " &
                              FILITM(JB00, 10) & " >= @PrtScd3"
        If Trim(PELROTEC.BSCSHR.PrtEcd3) <> "" Then
            strWHERE = strWHERE & vbCrLf & "   AND " &
                                  FILITM(JB00, 10) & " <= @PrtEcd3"
        End If
        strWHERE = strWHERE & vbCrLf & "     AND " &
                              FILITM(JB00, 13) & " >= @PrtScd4"
        If Trim(PELROTEC.BSCSHR.PrtEcd4) <> "" Then
            strWHERE = strWHERE & vbCrLf & "   AND " &
                                  FILITM(JB00, 13) & " <= @PrtEcd4"
        End If
        ' Range 5 tests JB01 column 4 with the same two parameters that GLBPRT3's MKOM subquery
        ' applies to MKOM column 2, which is the column joined to it.
        strWHERE = strWHERE & vbCrLf & "     AND " &
                              FILITM(JB01, 4) & " >= @PrtScd5"
        If Trim(PELROTEC.BSCSHR.PrtEcd5) <> "" Then
            strWHERE = strWHERE & vbCrLf & "   AND " &
                                  FILITM(JB01, 4) & " <= @PrtEcd5"
        End If
        ' Only the lower bound of range 6 wraps JB00 column 17 in IFNULL with '00000', so a NULL
        ' column passes the start test whenever '00000' is not below PrtScd6 (a blank start, for
        ' example). The upper bound compares the raw column, and NULL fails it whenever an end
        ' value is given.
        strWHERE = strWHERE & vbCrLf & "     AND " &
                            "IFNULL(" & FILITM(JB00, 17) & ",'00000')" & " >= @PrtScd6"
        If Trim(PELROTEC.BSCSHR.PrtEcd6) <> "" Then
            strWHERE = strWHERE & vbCrLf & "   AND " &
                                  FILITM(JB00, 17) & " <= @PrtEcd6"
        End If


        ' A PrtKbn2 of "9" means no filter on JB01 column 2. Any other value must match exactly
        ' and is written into the SQL text as a quoted literal, since SetPrintParameters has no
        ' parameter for it.
        If PELROTEC.BSCSHR.PrtKbn2 <> "9" Then
            strWHERE = strWHERE & vbCrLf & "   AND " &
                                  FILITM(JB01, 2) & " = '" & PELROTEC.BSCSHR.PrtKbn2 & "'"
        End If

        ' PrtKbn3 works the same way against JB00 column 7: "9" skips the test, and anything else
        ' is compared as a quoted literal.
        If PELROTEC.BSCSHR.PrtKbn3 <> "9" Then
            strWHERE = strWHERE & vbCrLf & "   AND " &
                                  FILITM(JB00, 7) & " = '" & PELROTEC.BSCSHR.PrtKbn3 & "'"
        End If
        ' Range 7 (JB00 column 14) differs from ranges 2 to 6: each bound is added only when its
        ' own value is non-blank. With both values blank no condition is emitted, so rows with a
        ' NULL column still pass.
        If Trim(PELROTEC.BSCSHR.PrtScd7) <> "" Then
            strWHERE = strWHERE & vbCrLf & "   AND " &
                                  FILITM(JB00, 14) & " >= @PrtScd7"
        End If
        If Trim(PELROTEC.BSCSHR.PrtEcd7) <> "" Then
            strWHERE = strWHERE & vbCrLf & "   AND " &
                                  FILITM(JB00, 14) & " <= @PrtEcd7"
        End If

        ' Range 8 uses JB00 column 31, the column the reports join to MTNT, with the same
        ' independent optional bounds as range 7.
        If Trim(PELROTEC.BSCSHR.PrtScd8) <> "" Then
            strWHERE = strWHERE & vbCrLf & "   AND " &
                                  FILITM(JB00, 31) & " >= @PrtScd8"
        End If
        If Trim(PELROTEC.BSCSHR.PrtEcd8) <> "" Then
            strWHERE = strWHERE & vbCrLf & "   AND " &
                                  FILITM(JB00, 31) & " <= @PrtEcd8"
        End If

        ' The five lower-bound tests for ranges 2 to 6 are always present, so the returned text is
        ' never empty.
        Return strWHERE
    End Function

    ''' <summary>
    ''' 出力条件の値をパラメータに設定する
    ''' </summary>
    Private Shared Sub SetPrintParameters(ByVal oCommand As SQLiteCommand)
        ' Clearing first lets one command be reused: GLBPRT3 calls this before each of its queries
        ' on a single command and then adds @TANTO, which therefore has to come after the Clear.
        ' All sixteen range values are bound as strings whether or not the current SQL refers to
        ' them, and the "" & prefix turns a Nothing value into an empty string.
        oCommand.Parameters.Clear()
        oCommand.Parameters.AddWithValue("@PrtScd1", "" & PELROTEC.BSCSHR.PrtScd1)
        oCommand.Parameters.AddWithValue("@PrtEcd1", "" & PELROTEC.BSCSHR.PrtEcd1)
        oCommand.Parameters.AddWithValue("@PrtScd2", "" & PELROTEC.BSCSHR.PrtScd2)
        oCommand.Parameters.AddWithValue("@PrtEcd2", "" & PELROTEC.BSCSHR.PrtEcd2)
        oCommand.Parameters.AddWithValue("@PrtScd3", "" & PELROTEC.BSCSHR.PrtScd3)
        oCommand.Parameters.AddWithValue("@PrtEcd3", "" & PELROTEC.BSCSHR.PrtEcd3)
        oCommand.Parameters.AddWithValue("@PrtScd4", "" & PELROTEC.BSCSHR.PrtScd4)
        oCommand.Parameters.AddWithValue("@PrtEcd4", "" & PELROTEC.BSCSHR.PrtEcd4)
        oCommand.Parameters.AddWithValue("@PrtScd5", "" & PELROTEC.BSCSHR.PrtScd5)
        oCommand.Parameters.AddWithValue("@PrtEcd5", "" & PELROTEC.BSCSHR.PrtEcd5)
        oCommand.Parameters.AddWithValue("@PrtScd6", "" & PELROTEC.BSCSHR.PrtScd6)
        oCommand.Parameters.AddWithValue("@PrtEcd6", "" & PELROTEC.BSCSHR.PrtEcd6)
        oCommand.Parameters.AddWithValue("@PrtScd7", "" & PELROTEC.BSCSHR.PrtScd7)
        oCommand.Parameters.AddWithValue("@PrtEcd7", "" & PELROTEC.BSCSHR.PrtEcd7)
        oCommand.Parameters.AddWithValue("@PrtScd8", "" & PELROTEC.BSCSHR.PrtScd8)
        oCommand.Parameters.AddWithValue("@PrtEcd8", "" & PELROTEC.BSCSHR.PrtEcd8)
    End Sub

    ''' <summary>
    ''' 明細書
    ''' </summary>
    Public Shared Sub GLBPRT1(ByRef lbl As Label)

        ' Writes the detail report: one CSV row per detail record joined to its header, with a
        ' computed fee total and tax-kind text. The steps run in a fixed order: resolve the file
        ' name, delete and reopen the file, build the SQL, then read and write inside one Try. As
        ' a result, any database or file error after the open shows a dialog and closes the file
        ' number.
        Dim sSQL As String = ""
        Dim FNO As Integer
        Dim strBUF As String
        Dim intRecCnt As Integer
        Dim i As Long

        ' This name is built from MSTKAI when the first row is read and is reused unchanged for
        ' every later row.
        Dim strLoginName As String = ""
        Dim strTantoName As String = ""

        ' PrtMode 2 takes the complete file name from G_FIL_NAM. Any other mode derives both the
        ' layout file (uFileName, .wfr under PrpPath) and the CSV (mFileName, .csv under OutPath)
        ' from the trimmed report title.
        If PELROTEC.BSCSHR.PrtMode = 2 Then
            ' 「印刷/オプション」でファイル出力
            mFileName = G_FIL_NAM
        Else
            ' 「メニュー」で印刷で出力
            If Strings.Right(Trim(appSettings.PrpPath), 1) <> "\" Then
                ' A separator is added only when the trimmed path lacks a trailing backslash:
                ' PrpPath rpt and title A give rpt\A.wfr, and rpt\ gives the same result.
                uFileName = Trim(appSettings.PrpPath) & "\" & Trim(G_RPT_TTL) & ".wfr"
            Else
                uFileName = Trim(appSettings.PrpPath) & Trim(G_RPT_TTL) & ".wfr"
            End If
            If Strings.Right(Trim(appSettings.OutPath), 1) <> "\" Then
                ' The CSV target under OutPath follows the same trailing-backslash rule.
                mFileName = Trim(appSettings.OutPath) & "\" & Trim(G_RPT_TTL) & ".csv"
            Else
                mFileName = Trim(appSettings.OutPath) & Trim(G_RPT_TTL) & ".csv"
            End If
        End If
        ' 無事にファイルを削除できた時以外、停止する
        Try
            ' File.Delete does not throw when the file is simply absent, so this step stops the
            ' run only when an existing file cannot be removed or the path itself is unusable.
            ' Nothing has been opened yet, so Exit Sub needs no cleanup.
            System.IO.File.Delete(mFileName)
        Catch ex As Exception
            DlgTTL = "システムエラー"
            DlgMSG = "ファイルの削除に失敗しました。" & mFileName
            DlgDEF = MsgBoxStyle.OkOnly + MsgBoxStyle.Critical
            MsgBox(DlgMSG, DlgDEF, DlgTTL)
            Exit Sub
        End Try
        ' 無事にファイルを開けることができた時以外、停止する
        Try    ''フォルダーの存在を確認
            ' FreeFile returns an unused VB file number, and OpenMode.Output creates the file for
            ' writing. On failure the routine leaves without closing FNO, because nothing was
            ' opened.
            FNO = FreeFile()
            FileOpen(FNO, mFileName, OpenMode.Output)
        Catch ex As Exception
            DlgTTL = "システムエラー"
            DlgMSG = "ファイルＯＰＥＮに失敗しました。" & sFileName
            DlgDEF = MsgBoxStyle.OkOnly + MsgBoxStyle.Critical
            MsgBox(DlgMSG, DlgDEF, DlgTTL)
            Exit Sub
        End Try

        '******  明細書 ********
        sSQL = ""
        ' The number column joins JB00 columns 0 and 1 with a hyphen. Because || yields NULL when
        ' either side is NULL, IFNULL turns such a row into an empty string.
        sSQL = sSQL & vbCrLf & "SELECT IFNULL(" & FILITM(JB00, 0) & " || '-' || " & FILITM(JB00, 1) & ",'') AS '番号'"
        ' JB01 column 2 equal to '1' gives '建物'; every other value, NULL included, falls to the
        ' ELSE text '土地'. The aliases come from DEFITM(…, 3) and become the CSV header names.
        sSQL = sSQL & vbCrLf & "      ,CASE " & FILITM(JB01, 2)
        sSQL = sSQL & vbCrLf & "            WHEN '1' THEN '建物'"
        sSQL = sSQL & vbCrLf & "            ELSE '土地'"
        sSQL = sSQL & vbCrLf & "       END AS '" & DEFITM(JB01, 2, 3) & "'"
        ' The comparison with '90' is textual, so '95' selects JB01 column 23 and '12' selects
        ' MKOM column 3. Since MKOM is LEFT JOINed, the second case is NULL when no MKOM row
        ' matches.
        sSQL = sSQL & vbCrLf & "      ,CASE WHEN " & FILITM(JB01, 4) & " >= '90'"
        sSQL = sSQL & vbCrLf & "         THEN " & FILITM(JB01, 23)
        sSQL = sSQL & vbCrLf & "         ELSE " & FILITM(MKOM, 3)
        sSQL = sSQL & vbCrLf & "       END AS '" & DEFITM(JB01, 4, 3) & "'"
        sSQL = sSQL & vbCrLf & "      ,IFNULL(" & FILITM(JB00, 2) & ",'') AS '" & DEFITM(JB00, 2, 3) & "'"
        sSQL = sSQL & vbCrLf & "      ,IFNULL(" & FILITM(JB00, 32) & ",'') AS '" & DEFITM(JB00, 32, 3) & "'"
        sSQL = sSQL & vbCrLf & "      ,IFNULL(" & FILITM(JB00, 4) & ",'') AS '" & DEFITM(JB00, 4, 3) & "'"
        sSQL = sSQL & vbCrLf & "      ,IFNULL(" & FILITM(JB00, 9) & ",'') AS '" & DEFITM(JB00, 9, 3) & "'"
        sSQL = sSQL & vbCrLf & "      ,IFNULL(" & FILITM(JB00, 10) & ",'') AS '" & DEFITM(JB00, 10, 3) & "'"
        sSQL = sSQL & vbCrLf & "      ,IFNULL(" & FILITM(JB00, 11) & ",'') AS '" & DEFITM(JB00, 11, 3) & "'"
        sSQL = sSQL & vbCrLf & "      ,IFNULL(" & FILITM(JB00, 13) & ",'') AS '" & DEFITM(JB00, 13, 3) & "'"
        ' The fee total adds columns 10 to 20 and subtracts column 21, treating each NULL as 0.
        ' For example, 30000 in column 10, 5000 in column 18 and 2000 in column 21, with the rest
        ' NULL, give 33000.
        sSQL = sSQL & vbCrLf & "      ,IFNULL(" & FILITM(JB01, 10) & ",0) + IFNULL(" & FILITM(JB01, 11) & ",0)"
        sSQL = sSQL & vbCrLf & "      +IFNULL(" & FILITM(JB01, 12) & ",0) + IFNULL(" & FILITM(JB01, 13) & ",0)"
        sSQL = sSQL & vbCrLf & "      +IFNULL(" & FILITM(JB01, 14) & ",0) + IFNULL(" & FILITM(JB01, 15) & ",0)"
        sSQL = sSQL & vbCrLf & "      +IFNULL(" & FILITM(JB01, 16) & ",0) + IFNULL(" & FILITM(JB01, 17) & ",0)"
        sSQL = sSQL & vbCrLf & "      +IFNULL(" & FILITM(JB01, 18) & ",0) + IFNULL(" & FILITM(JB01, 19) & ",0)"
        sSQL = sSQL & vbCrLf & "      +IFNULL(" & FILITM(JB01, 20) & ",0) - IFNULL(" & FILITM(JB01, 21) & ",0) AS '報酬額合計'"
        ' Tax kind 1 shows '外税対象分'. A value of 0, NULL (mapped to 0 by IFNULL) or any other value
        ' shows '内税対象分'.
        sSQL = sSQL & vbCrLf & "      ,CASE IFNULL(" & FILITM(JB00, 15) & ",0)"
        sSQL = sSQL & vbCrLf & "         WHEN 1 THEN '外税対象分'"
        sSQL = sSQL & vbCrLf & "         ELSE '内税対象分'"
        sSQL = sSQL & vbCrLf & "       END AS '" & DEFITM(JB00, 15, 3) & "'"
        sSQL = sSQL & vbCrLf & "      ,IFNULL(" & FILITM(JB00, 16) & ",0) AS '" & DEFITM(JB00, 16, 3) & "'"
        ' When PrtKbn4 is 0 outside PrtMode 2, the person code is fixed to '00' and the other
        ' person columns are blank literals, with only MTNT column 2 still read. In every other
        ' case the real MTNT values are selected. Both branches emit the same five aliases, so the
        ' DEFITM(MTNT, …) lookups in the row loop always find their columns.
        If PELROTEC.BSCSHR.PrtKbn4 = 0 And PELROTEC.BSCSHR.PrtMode <> 2 Then
            sSQL = sSQL & vbCrLf & "      ,'00' AS '" & DEFITM(JB00, 31, 3) & "'"
            sSQL = sSQL & vbCrLf & "      ,IFNULL(" & FILITM(MTNT, 2) & ",'') AS '" & DEFITM(MTNT, 2, 3) & "'"
            sSQL = sSQL & vbCrLf & "      ,'' AS '" & DEFITM(MTNT, 1, 3) & "'"
            sSQL = sSQL & vbCrLf & "      ,'' AS '肩書1'"
            sSQL = sSQL & vbCrLf & "      ,'' AS '肩書2'"
        Else
            sSQL = sSQL & vbCrLf & "      ,IFNULL(" & FILITM(JB00, 31) & ",'') AS '" & DEFITM(JB00, 31, 3) & "'"
            sSQL = sSQL & vbCrLf & "      ,IFNULL(" & FILITM(MTNT, 2) & ",'') AS '" & DEFITM(MTNT, 2, 3) & "'"
            sSQL = sSQL & vbCrLf & "      ,IFNULL(" & FILITM(MTNT, 1) & ",'') AS '" & DEFITM(MTNT, 1, 3) & "'"
            sSQL = sSQL & vbCrLf & "      ,IFNULL(" & FILITM(MTNT, 3) & ",'') AS '肩書1'"
            sSQL = sSQL & vbCrLf & "      ,IFNULL(" & FILITM(MTNT, 4) & ",'') AS '肩書2'"
        End If
        ' The detail table drives the query. The INNER JOIN drops detail rows without a header
        ' matching on both key columns. The MKOM LEFT JOIN keeps rows with no category match, and
        ' only MKOM rows whose column 0 is '1' qualify. The MTNT LEFT JOIN attaches person data
        ' through JB00 column 31.
        sSQL = sSQL & vbCrLf & "  FROM " & FILTBL(JB01)
        sSQL = sSQL & vbCrLf & "  INNER JOIN " & FILTBL(JB00)
        sSQL = sSQL & vbCrLf & "    ON " & FILITM(JB01, 0) & "=" & FILITM(JB00, 0)
        sSQL = sSQL & vbCrLf & "   AND " & FILITM(JB01, 1) & "=" & FILITM(JB00, 1)
        sSQL = sSQL & vbCrLf & "  LEFT JOIN " & FILTBL(MKOM)
        sSQL = sSQL & vbCrLf & "    ON " & FILITM(JB01, 4) & "=" & FILITM(MKOM, 2)
        sSQL = sSQL & vbCrLf & "   AND " & FILITM(JB01, 2) & "=" & FILITM(MKOM, 1)
        sSQL = sSQL & vbCrLf & "   AND " & FILITM(MKOM, 0) & "='1'"
        sSQL = sSQL & vbCrLf & "  LEFT JOIN " & FILTBL(MTNT)
        sSQL = sSQL & vbCrLf & "    ON " & FILITM(JB00, 31) & "=" & FILITM(MTNT, 0)
        ' Range 1 compares the two key columns concatenated as text; for example, keys 'A1' and
        ' '002' become 'A1002'. The lower bound is always present, which is what lets
        ' CreateSQL_PrintWhere start with AND.
        sSQL = sSQL & vbCrLf & "  WHERE " & FILITM(JB01, 0) & " || " & FILITM(JB01, 1) & " >= @PrtScd1"
        If Trim(PELROTEC.BSCSHR.PrtEcd1) <> "" Then
            sSQL = sSQL & vbCrLf & "   AND " & FILITM(JB01, 0) & " || " & FILITM(JB01, 1) & " <= @PrtEcd1"
        End If

        ' Appends the shared range and category filters, which must follow the WHERE clause and
        ' come before ORDER BY.
        sSQL = sSQL & CreateSQL_PrintWhere(JB01 <> 0)

        ' PrtKbn4 = 1 sorts by person code first so that each person's rows are contiguous. Both
        ' orders then use tax kind, tax rate, the two key columns and the two detail category
        ' columns.
        If PELROTEC.BSCSHR.PrtKbn4 = 1 Then
            sSQL = sSQL & vbCrLf & " ORDER BY " & FILITM(JB00, 31)
            sSQL = sSQL & vbCrLf & "      ," & FILITM(JB00, 15)
            sSQL = sSQL & vbCrLf & "      ," & FILITM(JB00, 16)
            sSQL = sSQL & vbCrLf & "      ," & FILITM(JB00, 0)
            sSQL = sSQL & vbCrLf & "      ," & FILITM(JB00, 1)
            sSQL = sSQL & vbCrLf & "      ," & FILITM(JB01, 2)
            sSQL = sSQL & vbCrLf & "      ," & FILITM(JB01, 4)
        Else
            sSQL = sSQL & vbCrLf & " ORDER BY " & FILITM(JB00, 15)
            sSQL = sSQL & vbCrLf & "      ," & FILITM(JB00, 16)
            sSQL = sSQL & vbCrLf & "      ," & FILITM(JB00, 0)
            sSQL = sSQL & vbCrLf & "      ," & FILITM(JB00, 1)
            sSQL = sSQL & vbCrLf & "      ," & FILITM(JB01, 2)
            sSQL = sSQL & vbCrLf & "      ," & FILITM(JB01, 4)
        End If

        ' Everything from opening the connection to writing the last row sits in one Try. A
        ' failure mid-run keeps the rows already written, and the Catch closes FNO.
        Try

            ' Refresh repaints the label at once, because the whole export runs on the calling UI
            ' thread.
            lbl.Text = "データ読み込み中です…"
            lbl.Refresh()

            Using oConnection As New SQLiteConnection( _
                PELROTEC.ZALBEFENStart.GetConnectionString())
                oConnection.Open()

                Using oCommand As SQLiteCommand = oConnection.CreateCommand()
                    oCommand.CommandText = sSQL
                    ' Parameters are bound after CommandText is set and before ExecuteReader; the
                    ' SQL relies on @PrtScd1 to @PrtEcd8 being present.
                    SetPrintParameters(oCommand)
                    Using sdr As SQLiteDataReader = oCommand.ExecuteReader()
                        ' intRecCnt is the index of the last column (FieldCount - 1), not a row
                        ' count; the header loop and the row loop both use it as their upper
                        ' bound.
                        intRecCnt = sdr.FieldCount - 1
                        strBUF = ""
                        For i = 0 To intRecCnt
                            Dim s As String = sdr.GetName(i)
                            ' Header names are quoted with embedded quotes doubled, following the
                            ' CSV convention: a name ab"c becomes "ab""c".
                            s = """" & s.Replace("""", """""") & """"
                            strBUF = strBUF & s & ","
                        Next
                        ' These three unquoted names head the values appended to each row outside
                        ' PrtMode 2, in the same order: login name, PrtKbn, person name.
                        If PELROTEC.BSCSHR.PrtMode <> 2 Then
                            strBUF = strBUF & "土地家屋調査士名,"
                            strBUF = strBUF & "色指定,"
                            strBUF = strBUF & "事務所氏名,"
                        End If
                        ' Removes the trailing comma left by the loop.
                        strBUF = Strings.Left(strBUF, Strings.Len(strBUF) - 1)
                        PrintLine(FNO, strBUF)

                        Dim irecCount As Integer = 0
                        While sdr.Read()
                            ' DoEvents lets queued UI messages run between rows. If PrtStp is 1
                            ' afterwards, StpChkFnc decides: a result of 0 ends the loop and keeps
                            ' the rows written so far in the file, and any other result clears
                            ' PrtStp so the export continues.
                            Application.DoEvents()
                            If PrtStp = 1 Then
                                If PELROTEC.BSCPRT.StpChkFnc() = 0 Then
                                    Exit While
                                End If
                                PrtStp = 0
                            End If
                            strBUF = ""
                            For i = 0 To intRecCnt
                                ' Values are fetched by column name, so each alias must be unique;
                                ' a duplicated alias would repeat the first match. Columns
                                ' reported as String are quoted, while other types are written
                                ' bare, with quote doubling kept only as a guard.
                                Dim v As String = sdr.Item(sdr.GetName(i)).ToString()
                                If sdr.GetFieldType(i).Name = "String" Then
                                    v = """" & v.Replace("""", """""") & """"
                                Else
                                    v = v.Replace("""", """""")
                                End If
                                strBUF = strBUF & v & ","
                            Next
                            ' KAI024 and KAI001 are joined with a space, and the result is trimmed
                            ' when KAI001 is blank. KAI024 'X' with KAI001 'Y' gives "X Y", and
                            ' KAI024 'X' alone gives "X"; the quoted text is then kept for every
                            ' later row.
                            If irecCount = 0 Then ' 最初の１度を処理
                                strLoginName = ""
                                If Strings.Trim(MSTKAI.KAI024) <> "" Then
                                    strLoginName = MSTKAI.KAI024 & " "
                                End If
                                If Strings.Trim(MSTKAI.KAI001) <> "" Then
                                    strLoginName = strLoginName & MSTKAI.KAI001
                                Else
                                    strLoginName = Strings.Trim(strLoginName)
                                End If
                                strLoginName = """" & strLoginName.Replace("""", """""") & """"

                            End If
                            ' The person name is MTNT column 1, a space, then trimmed MTNT column
                            ' 2, rebuilt for every row. With PrtKbn4 = 0 outside PrtMode 2 it
                            ' keeps its initial empty value, so the last extra column is empty.
                            If PELROTEC.BSCSHR.PrtMode = 2 Or PELROTEC.BSCSHR.PrtKbn4 <> 0 Then
                                ' 担当者別の場合
                                strTantoName = ""
                                If Strings.Trim(sdr.Item(DEFITM(MTNT, 1, 3))) <> "" Then
                                    strTantoName = sdr.Item(DEFITM(MTNT, 1, 3)) & " "
                                End If
                                If Strings.Trim(sdr.Item(DEFITM(MTNT, 2, 3))) <> "" Then
                                    strTantoName = strTantoName & Strings.Trim(sdr.Item(DEFITM(MTNT, 2, 3)))
                                Else
                                    strTantoName = Strings.Trim(strTantoName)
                                End If
                                strTantoName = """" & strTantoName.Replace("""", """""") & """"
                            End If

                            ' The three extra values follow the query columns and match the three
                            ' extra header names; PrtKbn is written without quotes.
                            If PELROTEC.BSCSHR.PrtMode <> 2 Then
                                strBUF = strBUF & strLoginName & "," & PELROTEC.BSCSHR.PrtKbn & "," & strTantoName & ","
                            End If

                            strBUF = Strings.Left(strBUF, Strings.Len(strBUF) - 1)
                            PrintLine(FNO, strBUF)

                            irecCount = irecCount + 1
                            ' PrtOutFlg is set only after a row has been written, so an empty
                            ' result, or a stop before the first row, leaves it as it was.
                            PELROTEC.BSCSHR.PrtOutFlg = 1
                            lbl.Text = Format(irecCount, "#,##0") & " 件　処理中です…"
                            lbl.Refresh()
                        End While

                        ' This close also runs after a stop, because Exit While falls through to
                        ' this line.
                        FileClose(FNO)
                    End Using
                End Using
            End Using

        Catch ex As Exception
            DlgTTL = "システムエラー"
            ' The dialog carries the full exception text, including its stack trace.
            DlgMSG = "データベース例外" & vbCrLf & ex.ToString()
            DlgDEF = MsgBoxStyle.OkOnly + MsgBoxStyle.Critical
            MsgBox(DlgMSG, DlgDEF, DlgTTL)
            ' Closes the file number opened before the Try, so a failed query does not leave the
            ' CSV open.
            FileClose(FNO)
        End Try
    End Sub


    ''' <summary>
    ''' 明細書（手数料率別）
    ''' </summary>
    Public Shared Sub GLBPRT2(ByRef lbl As Label)
        ' Writes the detail report split by fee category. It uses the same joins and filters as
        ' GLBPRT1, but adds separate columns for each group of fee fields, an advance column, and
        ' a 0/1 slip-kind column that leads the sort. File handling, CSV quoting, stop handling
        ' and the three extra columns work as in GLBPRT1.
        Dim sSQL As String = ""
        Dim FNO As Integer
        Dim strBUF As String
        Dim intRecCnt As Integer
        Dim i As Long

        Dim strLoginName As String = ""
        Dim strTantoName As String = ""

        ' File naming follows the same two modes as GLBPRT1: G_FIL_NAM in PrtMode 2, otherwise
        ' paths built from PrpPath, OutPath and the report title.
        If PELROTEC.BSCSHR.PrtMode = 2 Then
            ' 「印刷/オプション」でファイル出力
            mFileName = G_FIL_NAM
        Else

            ' 「メニュー」で印刷で出力
            If Strings.Right(Trim(appSettings.PrpPath), 1) <> "\" Then
                uFileName = Trim(appSettings.PrpPath) & "\" & Trim(G_RPT_TTL) & ".wfr"
            Else
                uFileName = Trim(appSettings.PrpPath) & Trim(G_RPT_TTL) & ".wfr"
            End If
            If Strings.Right(Trim(appSettings.OutPath), 1) <> "\" Then
                mFileName = Trim(appSettings.OutPath) & "\" & Trim(G_RPT_TTL) & ".csv"
            Else
                mFileName = Trim(appSettings.OutPath) & Trim(G_RPT_TTL) & ".csv"
            End If
        End If

        ' 無事にファイルを削除できた時以外、停止する
        Try
            ' Stops before opening if an existing file cannot be deleted; a missing file does not
            ' raise an error.
            System.IO.File.Delete(mFileName)
        Catch ex As Exception
            DlgTTL = "システムエラー"
            DlgMSG = "ファイルの削除に失敗しました。" & mFileName
            DlgDEF = MsgBoxStyle.OkOnly + MsgBoxStyle.Critical
            MsgBox(DlgMSG, DlgDEF, DlgTTL)
            Exit Sub
        End Try

        ' 無事にファイルを開けることができた時以外、停止する
        Try    ''フォルダーの存在を確認
            ' The routine returns without writing anything if the file cannot be opened for
            ' output.
            FNO = FreeFile()
            FileOpen(FNO, mFileName, OpenMode.Output)
        Catch ex As Exception
            DlgTTL = "システムエラー"
            DlgMSG = "ファイルＯＰＥＮに失敗しました。" & sFileName
            DlgDEF = MsgBoxStyle.OkOnly + MsgBoxStyle.Critical
            MsgBox(DlgMSG, DlgDEF, DlgTTL)
            Exit Sub
        End Try

        '******  明細書（手数料率別） ********
        sSQL = ""
        sSQL = sSQL & "SELECT "
        sSQL = sSQL & vbCrLf & "    IFNULL(" & FILITM(JB00, 0) & " || '-' || " & FILITM(JB00, 1) & ",'') AS '番号'"
        sSQL = sSQL & vbCrLf & "  , CASE " & FILITM(JB01, 2)
        sSQL = sSQL & vbCrLf & "       WHEN '1' THEN '建物'"
        sSQL = sSQL & vbCrLf & "       ELSE '土地' END AS '" & DEFITM(JB01, 2, 3) & "'"
        ' The textual test against '90' here reads JB01 column 3: '95' selects JB01 column 23, and
        ' '12' selects MKOM column 3, which is NULL when the LEFT JOIN finds no MKOM row.
        sSQL = sSQL & vbCrLf & "  , CASE WHEN " & FILITM(JB01, 3) & " >= '90'"
        sSQL = sSQL & vbCrLf & "      THEN " & FILITM(JB01, 23)
        sSQL = sSQL & vbCrLf & "      ELSE " & FILITM(MKOM, 3) & " END AS '" & DEFITM(JB01, 3, 3) & "'"
        ' '伝票区分' is 0 when JB01 column 4 sorts before '98' as text and 1 otherwise. A NULL makes
        ' the WHEN test unknown, so it also yields 1; for example, '97' gives 0 and '98' gives 1.
        sSQL = sSQL & vbCrLf & "  , CASE WHEN " & FILITM(JB01, 4) & " < '98' THEN 0"
        sSQL = sSQL & vbCrLf & "      ELSE 1 END AS '伝票区分'"
        sSQL = sSQL & vbCrLf & "  , IFNULL(" & FILITM(JB00, 4) & ",'') AS '" & DEFITM(JB00, 4, 3) & "'"
        sSQL = sSQL & vbCrLf & "  , IFNULL(" & FILITM(JB00, 2) & ",'') AS '" & DEFITM(JB00, 2, 3) & "'"
        sSQL = sSQL & vbCrLf & "  , IFNULL(" & FILITM(JB00, 32) & ",'') AS '" & DEFITM(JB00, 32, 3) & "'"
        ' The fee fields are grouped: columns 10 to 12 form '調査業務', columns 13 to 17 form '測量業務',
        ' and columns 18, 19, 20 and 21 stand alone, each NULL read as 0.
        sSQL = sSQL & vbCrLf & "  , IFNULL(" & FILITM(JB01, 10) & ",0) + IFNULL(" & FILITM(JB01, 11) & ",0)"
        sSQL = sSQL & vbCrLf & "  + IFNULL(" & FILITM(JB01, 12) & ",0) AS '調査業務'"
        sSQL = sSQL & vbCrLf & "  , IFNULL(" & FILITM(JB01, 13) & ",0) + IFNULL(" & FILITM(JB01, 14) & ",0)"
        sSQL = sSQL & vbCrLf & "  + IFNULL(" & FILITM(JB01, 15) & ",0) + IFNULL(" & FILITM(JB01, 16) & ",0)"
        sSQL = sSQL & vbCrLf & "  + IFNULL(" & FILITM(JB01, 17) & ",0) AS '測量業務'"
        sSQL = sSQL & vbCrLf & "  , IFNULL(" & FILITM(JB01, 18) & ",0) AS '申請手続業務'"
        sSQL = sSQL & vbCrLf & "  , IFNULL(" & FILITM(JB01, 19) & ",0) AS '書類作成'"
        sSQL = sSQL & vbCrLf & "  , IFNULL(" & FILITM(JB01, 20) & ",0) AS 'その他'"
        sSQL = sSQL & vbCrLf & "  , IFNULL(" & FILITM(JB01, 21) & ",0) AS '値引'"
        ' '報酬額合計' repeats the full sum, so it always equals 調査業務 + 測量業務 + 申請手続業務 + 書類作成 + その他 −
        ' 値引. For example, 10000, 20000, 5000, 0, 0 and 1000 give 34000.
        sSQL = sSQL & vbCrLf & "  , IFNULL(" & FILITM(JB01, 10) & ",0) + IFNULL(" & FILITM(JB01, 11) & ",0)"
        sSQL = sSQL & vbCrLf & "  + IFNULL(" & FILITM(JB01, 12) & ",0) + IFNULL(" & FILITM(JB01, 13) & ",0)"
        sSQL = sSQL & vbCrLf & "  + IFNULL(" & FILITM(JB01, 14) & ",0) + IFNULL(" & FILITM(JB01, 15) & ",0)"
        sSQL = sSQL & vbCrLf & "  + IFNULL(" & FILITM(JB01, 16) & ",0) + IFNULL(" & FILITM(JB01, 17) & ",0)"
        sSQL = sSQL & vbCrLf & "  + IFNULL(" & FILITM(JB01, 18) & ",0) + IFNULL(" & FILITM(JB01, 19) & ",0)"
        sSQL = sSQL & vbCrLf & "  + IFNULL(" & FILITM(JB01, 20) & ",0) - IFNULL(" & FILITM(JB01, 21) & ",0) AS '報酬額合計'"
        ' Column 22 is reported on its own and is not part of the fee total.
        sSQL = sSQL & vbCrLf & "  , IFNULL(" & FILITM(JB01, 22) & ",0) AS '立替金'"
        sSQL = sSQL & vbCrLf & "      ,CASE IFNULL(" & FILITM(JB00, 15) & ",0)"
        sSQL = sSQL & vbCrLf & "         WHEN 1 THEN '外税対象分'"
        sSQL = sSQL & vbCrLf & "         ELSE '内税対象分'"
        sSQL = sSQL & vbCrLf & "       END AS '" & DEFITM(JB00, 15, 3) & "'"
        sSQL = sSQL & vbCrLf & "      ,IFNULL(" & FILITM(JB00, 16) & ",0) AS '" & DEFITM(JB00, 16, 3) & "'"
        ' This is the same person-column switch as in GLBPRT1, with the same five aliases in both
        ' branches, so the row loop's lookups by alias succeed.
        If PELROTEC.BSCSHR.PrtMode <> 2 And PELROTEC.BSCSHR.PrtKbn4 = 0 Then
            sSQL = sSQL & vbCrLf & "      ,'00' AS '" & DEFITM(JB00, 31, 3) & "'"
            sSQL = sSQL & vbCrLf & "      ,IFNULL(" & FILITM(MTNT, 2) & ",'') AS '" & DEFITM(MTNT, 2, 3) & "'"
            sSQL = sSQL & vbCrLf & "      ,'' AS '" & DEFITM(MTNT, 1, 3) & "'"
            sSQL = sSQL & vbCrLf & "      ,'' AS '肩書1'"
            sSQL = sSQL & vbCrLf & "      ,'' AS '肩書2'"
        Else
            sSQL = sSQL & vbCrLf & "      ,IFNULL(" & FILITM(JB00, 31) & ",'') AS '" & DEFITM(JB00, 31, 3) & "'"
            sSQL = sSQL & vbCrLf & "      ,IFNULL(" & FILITM(MTNT, 2) & ",'') AS '" & DEFITM(MTNT, 2, 3) & "'"
            sSQL = sSQL & vbCrLf & "      ,IFNULL(" & FILITM(MTNT, 1) & ",'') AS '" & DEFITM(MTNT, 1, 3) & "'"
            sSQL = sSQL & vbCrLf & "      ,IFNULL(" & FILITM(MTNT, 3) & ",'') AS '肩書1'"
            sSQL = sSQL & vbCrLf & "      ,IFNULL(" & FILITM(MTNT, 4) & ",'') AS '肩書2'"
        End If
        ' The joins match GLBPRT1: an INNER JOIN to the header on both keys, and LEFT JOINs to
        ' MKOM (column 0 = '1') and to MTNT.
        sSQL = sSQL & vbCrLf & "  FROM " & FILTBL(JB01)
        sSQL = sSQL & vbCrLf & "  INNER JOIN " & FILTBL(JB00)
        sSQL = sSQL & vbCrLf & "    ON " & FILITM(JB01, 0) & " = " & FILITM(JB00, 0)
        sSQL = sSQL & vbCrLf & "   AND " & FILITM(JB01, 1) & " = " & FILITM(JB00, 1)
        sSQL = sSQL & vbCrLf & "  LEFT JOIN " & FILTBL(MKOM)
        sSQL = sSQL & vbCrLf & "    ON " & FILITM(JB01, 4) & " = " & FILITM(MKOM, 2)
        sSQL = sSQL & vbCrLf & "   AND " & FILITM(JB01, 2) & " = " & FILITM(MKOM, 1)
        sSQL = sSQL & vbCrLf & "   AND " & FILITM(MKOM, 0) & " = '1'"
        sSQL = sSQL & vbCrLf & "  LEFT JOIN " & FILTBL(MTNT)
        sSQL = sSQL & vbCrLf & "    ON " & FILITM(JB00, 31) & "=" & FILITM(MTNT, 0)
        ' Range 1 is tested on the header's key columns here. Because the INNER JOIN makes them
        ' equal to the detail keys, the same rows are selected as with the detail keys.
        sSQL = sSQL & vbCrLf & "    WHERE " & FILITM(JB00, 0) & " || " & FILITM(JB00, 1) & " >= @PrtScd1"
        If Trim(PELROTEC.BSCSHR.PrtEcd1) <> "" Then
            sSQL = sSQL & vbCrLf & "      AND " & FILITM(JB00, 0) & " || " & FILITM(JB00, 1) & " <= @PrtEcd1"
        End If

        ' The shared filters follow range 1 and precede ORDER BY.
        sSQL = sSQL & CreateSQL_PrintWhere()

        ' The slip-kind expression leads the sort, so rows with JB01 column 4 below '98' come
        ' before the rest. With PrtKbn4 = 1, rows are then grouped by person code before tax kind,
        ' rate, categories and key.
        sSQL = sSQL & vbCrLf & " ORDER BY CASE WHEN " & FILITM(JB01, 4) & " < '98' THEN 0 ELSE 1 END"
        If PELROTEC.BSCSHR.PrtKbn4 = 1 Then
            sSQL = sSQL & " ," & FILITM(JB00, 31)
            sSQL = sSQL & " ," & FILITM(JB00, 15) & "," & FILITM(JB00, 16)
            sSQL = sSQL & " , " & FILITM(JB01, 2) & "," & FILITM(JB01, 3)
            sSQL = sSQL & " , " & FILITM(JB00, 0) & "," & FILITM(JB00, 1)
        Else
            sSQL = sSQL & " ," & FILITM(JB00, 15) & "," & FILITM(JB00, 16)
            sSQL = sSQL & " , " & FILITM(JB01, 2) & "," & FILITM(JB01, 3)
            sSQL = sSQL & " , " & FILITM(JB00, 0) & "," & FILITM(JB00, 1)
        End If
        ' As in GLBPRT1, a failure after the file is open shows a dialog and closes FNO.
        Try

            lbl.Text = "データ読み込み中です…"
            lbl.Refresh()

            Using oConnection As New SQLiteConnection( _
                PELROTEC.ZALBEFENStart.GetConnectionString())
                oConnection.Open()

                Using oCommand As SQLiteCommand = oConnection.CreateCommand()
                    oCommand.CommandText = sSQL
                    SetPrintParameters(oCommand)
                    Using sdr As SQLiteDataReader = oCommand.ExecuteReader()
                        ' intRecCnt is the last column index and bounds both the header loop and
                        ' the value loop.
                        intRecCnt = sdr.FieldCount - 1
                        strBUF = ""
                        For i = 0 To intRecCnt
                            Dim s As String = sdr.GetName(i)
                            s = """" & s.Replace("""", """""") & """"
                            strBUF = strBUF & s & ","
                        Next
                        ' Three extra header names are written outside PrtMode 2, matched by the
                        ' three values appended to every row.
                        If PELROTEC.BSCSHR.PrtMode <> 2 Then
                            strBUF = strBUF & "土地家屋調査士名,"
                            strBUF = strBUF & "色指定,"
                            strBUF = strBUF & "事務所氏名,"
                        End If
                        strBUF = Strings.Left(strBUF, Strings.Len(strBUF) - 1)
                        PrintLine(FNO, strBUF)

                        Dim irecCount As Integer = 0
                        While sdr.Read()
                            ' A stop request is checked once per row; StpChkFnc returning 0 ends
                            ' the export and keeps the rows already written.
                            Application.DoEvents()
                            If PrtStp = 1 Then
                                If PELROTEC.BSCPRT.StpChkFnc() = 0 Then
                                    Exit While
                                End If
                                PrtStp = 0
                            End If
                            strBUF = ""
                            For i = 0 To intRecCnt
                                ' String columns are quoted; sums and other numbers are written
                                ' bare.
                                Dim v As String = sdr.Item(sdr.GetName(i)).ToString()
                                If sdr.GetFieldType(i).Name = "String" Then
                                    v = """" & v.Replace("""", """""") & """"
                                Else
                                    v = v.Replace("""", """""")
                                End If
                                strBUF = strBUF & v & ","
                            Next
                            ' The login text is assembled from KAI024 and KAI001 with a space,
                            ' trimmed when KAI001 is blank, then quoted and kept for the rest of
                            ' the file.
                            If irecCount = 0 Then ' 最初の１度を処理
                                strLoginName = ""
                                If Strings.Trim(MSTKAI.KAI024) <> "" Then
                                    strLoginName = MSTKAI.KAI024 & " "
                                End If
                                If Strings.Trim(MSTKAI.KAI001) <> "" Then
                                    strLoginName = strLoginName & MSTKAI.KAI001
                                Else
                                    strLoginName = Strings.Trim(strLoginName)
                                End If
                                strLoginName = """" & strLoginName.Replace("""", """""") & """"
                            End If
                            ' The person name is rebuilt for each row from MTNT columns 1 and 2.
                            ' It is left empty when PrtKbn4 = 0 outside PrtMode 2, where the query
                            ' supplies no real person data.
                            If PELROTEC.BSCSHR.PrtMode = 2 Or PELROTEC.BSCSHR.PrtKbn4 <> 0 Then
                                ' 担当者別の場合
                                strTantoName = ""
                                If Strings.Trim(sdr.Item(DEFITM(MTNT, 1, 3))) <> "" Then
                                    strTantoName = sdr.Item(DEFITM(MTNT, 1, 3)) & " "
                                End If
                                If Strings.Trim(sdr.Item(DEFITM(MTNT, 2, 3))) <> "" Then
                                    strTantoName = strTantoName & Strings.Trim(sdr.Item(DEFITM(MTNT, 2, 3)))
                                Else
                                    strTantoName = Strings.Trim(strTantoName)
                                End If
                                strTantoName = """" & strTantoName.Replace("""", """""") & """"
                            End If

                            ' Appends the login name, PrtKbn and the person name in the same order
                            ' as the extra header names.
                            If PELROTEC.BSCSHR.PrtMode <> 2 Then
                                strBUF = strBUF & strLoginName & "," & PELROTEC.BSCSHR.PrtKbn & "," & strTantoName & ","
                            End If

                            strBUF = Strings.Left(strBUF, Strings.Len(strBUF) - 1)
                            PrintLine(FNO, strBUF)

                            irecCount = irecCount + 1
                            ' Marks that output exists, and only after a row has been written.
                            PELROTEC.BSCSHR.PrtOutFlg = 1
                            lbl.Text = Format(irecCount, "#,##0") & " 件　処理中です…"
                            lbl.Refresh()
                        End While

                        ' Reached after the last row or after a stop.
                        FileClose(FNO)
                    End Using
                End Using
            End Using

        Catch ex As Exception
            DlgTTL = "システムエラー"
            DlgMSG = "データベース例外" & vbCrLf & ex.ToString()
            DlgDEF = MsgBoxStyle.OkOnly + MsgBoxStyle.Critical
            MsgBox(DlgMSG, DlgDEF, DlgTTL)
            ' Closes the CSV after a database or write failure.
            FileClose(FNO)
        End Try
    End Sub


    ''' <summary>
    ''' 手数料率別販売手数料等書類作成(申請手続業務、手数料率別に集計）
    ''' </summary>
    Public Shared Sub GLBPRT3(ByRef lbl As Label)
        ' Writes a category summary, one block per tax-kind/tax-rate group, and per person as well
        ' when PrtKbn4 = 1. Step 1 collects the distinct groups into TBL03s. Step 2 then runs one
        ' query per group on the same connection and command, listing every qualifying MKOM row
        ' with summed fees, advances and counts for that group. The first database error in step 2
        ' closes the file and ends the routine.
        Dim TBL03s() As TBL03

        Dim sSQL As String = ""
        Dim FNO As Integer
        Dim strBUF As String
        Dim intRecCnt As Integer
        Dim i As Long
        ' ii holds the index of the last filled TBL03 entry; -1 means step 1 returned no rows.
        Dim ii As Long

        Dim strLoginName As String = ""
        Dim strTantoName As String = ""

        If PELROTEC.BSCSHR.PrtMode = 2 Then
            ' 「印刷/オプション」でファイル出力
            mFileName = G_FIL_NAM
        Else

            ' 「メニュー」で印刷で出力
            If Strings.Right(Trim(appSettings.PrpPath), 1) <> "\" Then
                uFileName = Trim(appSettings.PrpPath) & "\" & Trim(G_RPT_TTL) & ".wfr"
            Else
                uFileName = Trim(appSettings.PrpPath) & Trim(G_RPT_TTL) & ".wfr"
            End If
            If Strings.Right(Trim(appSettings.OutPath), 1) <> "\" Then
                mFileName = Trim(appSettings.OutPath) & "\" & Trim(G_RPT_TTL) & ".csv"
            Else
                mFileName = Trim(appSettings.OutPath) & Trim(G_RPT_TTL) & ".csv"
            End If
        End If

        ' 無事にファイルを削除できた時以外、停止する
        Try
            System.IO.File.Delete(mFileName)
        Catch ex As Exception
            DlgTTL = "システムエラー"
            DlgMSG = "ファイルの削除に失敗しました。" & mFileName
            DlgDEF = MsgBoxStyle.OkOnly + MsgBoxStyle.Critical
            MsgBox(DlgMSG, DlgDEF, DlgTTL)
            Exit Sub
        End Try

        ' 無事にファイルを開けることができた時以外、停止する
        Try    ''フォルダーの存在を確認
            FNO = FreeFile()
            FileOpen(FNO, mFileName, OpenMode.Output)
        Catch ex As Exception
            DlgTTL = "システムエラー"
            DlgMSG = "ファイルＯＰＥＮに失敗しました。" & sFileName
            DlgDEF = MsgBoxStyle.OkOnly + MsgBoxStyle.Critical
            MsgBox(DlgMSG, DlgDEF, DlgTTL)
            Exit Sub
        End Try

        '*** step.1ここからstep.2で使う外税区分と外税率を調べる *** 

        sSQL = ""
        ' The step-1 aliases are the FILITM names themselves, so the reads into TBL03s can use
        ' FILITM as the column name. IFNULL maps a missing kind or rate to 0, so the Integer and
        ' Decimal fields always receive a number.
        sSQL = sSQL & "SELECT IFNULL(" & FILITM(JB00, 15) & ",0) AS '" & FILITM(JB00, 15) & "'"
        sSQL = sSQL & vbCrLf & " , IFNULL(" & FILITM(JB00, 16) & ",0) AS '" & FILITM(JB00, 16) & "'"
        ' 事務所別の場合                       ' 2015.08.05追 
        If PELROTEC.BSCSHR.PrtKbn4 = 1 Then
            ' 担当者別の場合
            sSQL = sSQL & vbCrLf & " , IFNULL(" & FILITM(JB00, 31) & ",'') AS '" & FILITM(JB00, 31) & "'"
        End If
        sSQL = sSQL & vbCrLf & "   FROM " & FILTBL(JB01)
        sSQL = sSQL & vbCrLf & "   INNER JOIN " & FILTBL(JB00)
        sSQL = sSQL & vbCrLf & "   ON  " & FILITM(JB00, 0) & " = " & FILITM(JB01, 0)
        sSQL = sSQL & vbCrLf & "   AND " & FILITM(JB00, 1) & " = " & FILITM(JB01, 1)
        ' Range 1 is applied to the detail keys, as in the other reports, with the second key
        ' qualified by its table name.
        sSQL = sSQL & vbCrLf & "     WHERE " & FILITM(JB01, 0) & " || " & FILTBL(JB01) & "." & FILITM(JB01, 1) & " >= @PrtScd1"
        If Trim(PELROTEC.BSCSHR.PrtEcd1) <> "" Then
            sSQL = sSQL & vbCrLf & "       AND " & FILITM(JB01, 0) & " || " & FILTBL(JB01) & "." & FILITM(JB01, 1) & " <= @PrtEcd1"
        End If

        ' Step 2's aggregate subquery repeats these same range-1 and shared conditions.
        sSQL = sSQL & CreateSQL_PrintWhere(JB01 <> 0)

        ' 事務所別の場合                       ' 2015.08.05追
        If PELROTEC.BSCSHR.PrtKbn4 = 0 Then
            ' With PrtKbn4 = 0, GROUP BY yields one row per distinct kind and rate; otherwise it
            ' yields one row per person, kind and rate. For example, two persons each with rates 8
            ' and 10 give four entries, and therefore four step-2 queries.
            sSQL = sSQL & vbCrLf & "     GROUP BY " & FILITM(JB00, 15) & "," & FILITM(JB00, 16)
            sSQL = sSQL & vbCrLf & "     ORDER BY " & FILITM(JB00, 15) & "," & FILITM(JB00, 16)
        Else
            ' 担当者別の場合
            sSQL = sSQL & vbCrLf & "     GROUP BY " & FILITM(JB00, 31) & "," & FILITM(JB00, 15) & "," & FILITM(JB00, 16)
            sSQL = sSQL & vbCrLf & "     ORDER BY " & FILITM(JB00, 31) & "," & FILITM(JB00, 15) & "," & FILITM(JB00, 16)
        End If

        ' One connection and one command serve both steps. The step-1 reader is disposed before
        ' the command is reused, and the command's text and parameters are replaced for every
        ' step-2 query.
        Using oConnection1 As New SQLiteConnection(
                PELROTEC.ZALBEFENStart.GetConnectionString())
            oConnection1.Open()
            Using oCommand1 As SQLiteCommand = oConnection1.CreateCommand()
                oCommand1.CommandText = sSQL
                SetPrintParameters(oCommand1)
                Using sdr As SQLiteDataReader = oCommand1.ExecuteReader()
                    ' ii starts at -1 so that the first row lands in index 0.
                    ii = -1
                    While sdr.Read()
                        ii += 1

                        ' ReDim Preserve grows the array by one entry per row and keeps the
                        ' entries already read.
                        ReDim Preserve TBL03s(ii)
                        ' With Option Strict Off, the reader's objects are converted implicitly to
                        ' Integer and Decimal.
                        TBL03s(ii).ZeiKbn = sdr.Item(FILITM(JB00, 15))
                        TBL03s(ii).ZeiRitu = sdr.Item(FILITM(JB00, 16))
                        ' 事務所別の場合                       ' 2015.08.05追
                        If PELROTEC.BSCSHR.PrtKbn4 = 1 Then
                            ' 担当者別の場合
                            TBL03s(ii).TANTO = sdr.Item(FILITM(JB00, 31))
                        End If
                    End While
                End Using

                '*** ここからstep.1で集計した外税区分と外税率でデータベースを検索
                Dim irecCount As Integer = 0
                ' When step 1 found no group, nothing is queried or written, not even a header,
                ' and the file is closed empty.
                If ii > -1 Then
                    For idx As Integer = 0 To CInt(ii)
                        sSQL = ""
                        ' Step 2 lists each MKOM row that passes its own filter, with the group's
                        ' aggregates attached through a LEFT JOIN. Categories without matching
                        ' detail rows therefore still appear, with 0 amounts and a count of 0.
                        sSQL = sSQL & "SELECT IFNULL(RTRIM(" & FILITM(MKOM, 2) & "),'') AS '" & DEFITM(MKOM, 2, 3) & "'"
                        sSQL = sSQL & vbCrLf & " , IFNULL(" & FILTBL(MKOM) & "." & FILITM(MKOM, 3) & ",'') AS '" & DEFITM(MKOM, 3, 3) & "'"
                        ' The tax-kind text is chosen in VB from the group's ZeiKbn rather than
                        ' read from the data: 1 gives '外税対象分', and anything else gives '内税対象分'.
                        If TBL03s(idx).ZeiKbn = 1 Then
                            sSQL = sSQL & vbCrLf & " ,'外税対象分' AS '" & DEFITM(JB00, 15, 3) & "'"
                        Else
                            sSQL = sSQL & vbCrLf & " ,'内税対象分' AS '" & DEFITM(JB00, 15, 3) & "'"
                        End If
                        ' The rate is written as a literal number, so 8 becomes '8 AS …' and every
                        ' row of a block carries the group's rate.
                        sSQL = sSQL & vbCrLf & " ," & TBL03s(idx).ZeiRitu.ToString() & " AS '" & DEFITM(JB00, 16, 3) & "'"
                        ' JBSM is the aggregate subquery built below; HOUSYU and CNT are aliases
                        ' created there.
                        sSQL = sSQL & vbCrLf & " , IFNULL(JBSM." & FILITM(JB01, 18) & ",0) AS '申請手続業務'"
                        sSQL = sSQL & vbCrLf & " , IFNULL(JBSM.HOUSYU,0) AS '報酬額'"
                        sSQL = sSQL & vbCrLf & " , IFNULL(JBSM." & FILITM(JB01, 22) & ",0) AS '立替金'"
                        sSQL = sSQL & vbCrLf & " , IFNULL(JBSM.CNT,0) AS '件数'"
                        ' The land/building text comes from MKOM column 1, not from the detail
                        ' table, so it is filled even when no detail rows matched.
                        sSQL = sSQL & vbCrLf & " , CASE " & FILITM(MKOM, 1)
                        sSQL = sSQL & vbCrLf & "     WHEN '1' THEN '建　　物'"
                        sSQL = sSQL & vbCrLf & "     ELSE '土　　地'"
                        sSQL = sSQL & vbCrLf & "   END AS '" & DEFITM(JB01, 2, 3) & "'"
                        ' 事務所別の場合                       ' 2015.08.05追
                        If PELROTEC.BSCSHR.PrtKbn4 = 0 Then
                            ' Under PrtKbn4 = 0, blank person placeholders with code '00' are
                            ' added only outside PrtMode 2; in PrtMode 2 this query has no person
                            ' columns at all. The row loop reads MTNT aliases only when PrtMode is
                            ' not 2 and PrtKbn4 is 1, which is exactly when they exist.
                            If PELROTEC.BSCSHR.PrtMode <> 2 Then
                                sSQL = sSQL & vbCrLf & "      ,'00' AS '" & DEFITM(JB00, 31, 3) & "'"
                                sSQL = sSQL & vbCrLf & "      ,'' AS '" & DEFITM(MTNT, 2, 3) & "'"
                                sSQL = sSQL & vbCrLf & "      ,'' AS '" & DEFITM(MTNT, 1, 3) & "'"
                                sSQL = sSQL & vbCrLf & "      ,'' AS '肩書1'"
                                sSQL = sSQL & vbCrLf & "      ,'' AS '肩書2'"
                            End If
                        Else
                            ' With PrtKbn4 = 1, the person values come from the one-row MTNT
                            ' subquery joined at the end of this statement.
                            sSQL = sSQL & vbCrLf & "      ,IFNULL(" & FILITM(MTNT, 0) & ",'') AS '" & DEFITM(JB00, 31, 3) & "'"
                            sSQL = sSQL & vbCrLf & "      ,IFNULL(" & FILITM(MTNT, 2) & ",'') AS '" & DEFITM(MTNT, 2, 3) & "'"
                            sSQL = sSQL & vbCrLf & "      ,IFNULL(" & FILITM(MTNT, 1) & ",'') AS '" & DEFITM(MTNT, 1, 3) & "'"
                            sSQL = sSQL & vbCrLf & "      ,IFNULL(" & FILITM(MTNT, 3) & ",'') AS '肩書1'"
                            sSQL = sSQL & vbCrLf & "      ,IFNULL(" & FILITM(MTNT, 4) & ",'') AS '肩書2'"
                        End If
                        sSQL = sSQL & vbCrLf & "  FROM "
                        ' 各科目のうち、大分類名と中分類コードを取得
                        sSQL = sSQL & vbCrLf & "  (SELECT * FROM " & FILTBL(MKOM)
                        ' The MKOM subquery keeps rows whose column 0 is '1' and whose column 2
                        ' lies inside range 5, bound to the same @PrtScd5/@PrtEcd5 values.
                        sSQL = sSQL & vbCrLf & "  WHERE " & FILITM(MKOM, 0) & " ='1'"
                        sSQL = sSQL & vbCrLf & "    AND " & FILITM(MKOM, 2) & " >= @PrtScd5"
                        If Trim(PELROTEC.BSCSHR.PrtEcd5) <> "" Then
                            sSQL = sSQL & vbCrLf & "    AND " & FILITM(MKOM, 2) & " <= @PrtEcd5"
                        End If
                        ' The subquery is aliased back to the MKOM table name, so the outer
                        ' FILITM(MKOM, …) references still resolve.
                        sSQL = sSQL & vbCrLf & "  ) AS " & FILTBL(MKOM)
                        ' 上記各科目の、中分類コードにあてはまる業務単位での集計
                        sSQL = sSQL & vbCrLf & "  LEFT JOIN "
                        ' JBSM sums the detail rows per JB01 columns 2 and 4, for the current
                        ' group only.
                        sSQL = sSQL & vbCrLf & "  (SELECT "
                        sSQL = sSQL & vbCrLf & "      " & FILITM(JB01, 2)
                        sSQL = sSQL & vbCrLf & "     ," & FILITM(JB01, 4)
                        sSQL = sSQL & vbCrLf & "     , SUM(IFNULL(" & FILITM(JB01, 18) & ",0)) AS '" & FILITM(JB01, 18) & "'"
                        sSQL = sSQL & vbCrLf & "     , SUM(IFNULL(" & FILITM(JB01, 22) & ",0)) AS '" & FILITM(JB01, 22) & "'"
                        ' HOUSYU is the same fee total as in GLBPRT1 (columns 10 to 20 minus
                        ' column 21), summed over each bucket.
                        sSQL = sSQL & vbCrLf & "     , SUM(IFNULL(" & FILITM(JB01, 10) & ",0) + IFNULL(" & FILITM(JB01, 11) & ",0)"
                        sSQL = sSQL & vbCrLf & "         + IFNULL(" & FILITM(JB01, 12) & ",0) + IFNULL(" & FILITM(JB01, 13) & ",0)"
                        sSQL = sSQL & vbCrLf & "         + IFNULL(" & FILITM(JB01, 14) & ",0) + IFNULL(" & FILITM(JB01, 15) & ",0)"
                        sSQL = sSQL & vbCrLf & "         + IFNULL(" & FILITM(JB01, 16) & ",0) + IFNULL(" & FILITM(JB01, 17) & ",0)"
                        sSQL = sSQL & vbCrLf & "         + IFNULL(" & FILITM(JB01, 18) & ",0) + IFNULL(" & FILITM(JB01, 19) & ",0)"
                        sSQL = sSQL & vbCrLf & "         + IFNULL(" & FILITM(JB01, 20) & ",0) - IFNULL(" & FILITM(JB01, 21) & ",0)) AS 'HOUSYU'"
                        ' IFNULL never returns NULL, so COUNT counts every detail row in the
                        ' bucket; three rows sharing columns 2 and 4 give CNT 3.
                        sSQL = sSQL & vbCrLf & "     , COUNT(IFNULL(" & FILITM(JB01, 4) & ",0))  AS 'CNT'"
                        sSQL = sSQL & vbCrLf & "   FROM " & FILTBL(JB01)
                        sSQL = sSQL & vbCrLf & "   INNER JOIN " & FILTBL(JB00)
                        sSQL = sSQL & vbCrLf & "    ON  " & FILITM(JB00, 0) & " = " & FILITM(JB01, 0)
                        sSQL = sSQL & vbCrLf & "    AND " & FILITM(JB00, 1) & " = " & FILITM(JB01, 1)
                        ' Range 1 and the shared filters repeat the conditions used in step 1.
                        sSQL = sSQL & vbCrLf & "     WHERE " & FILITM(JB01, 0) & " || " & FILTBL(JB01) & "." & FILITM(JB01, 1) & " >= @PrtScd1"
                        If Trim(PELROTEC.BSCSHR.PrtEcd1) <> "" Then
                            sSQL = sSQL & vbCrLf & "       AND " & FILITM(JB01, 0) & " || " & FILTBL(JB01) & "." & FILITM(JB01, 1) & " <= @PrtEcd1"
                        End If

                        sSQL = sSQL & CreateSQL_PrintWhere(False)

                        ' The group's kind and rate are written into the SQL as numbers; CStr
                        ' turns ZeiKbn 1 and ZeiRitu 8 into '= 1' and '= 8'.
                        sSQL = sSQL & vbCrLf & "   AND " & FILITM(JB00, 15) & " = " & CStr(TBL03s(idx).ZeiKbn)
                        sSQL = sSQL & vbCrLf & "   AND " & FILITM(JB00, 16) & " = " & CStr(TBL03s(idx).ZeiRitu)
                        ' 事務所別の場合                       ' 2015.08.05追
                        If PELROTEC.BSCSHR.PrtKbn4 = 1 Then
                            ' With PrtKbn4 = 1, only the current group's person code is
                            ' aggregated; @TANTO is bound after SetPrintParameters.
                            sSQL = sSQL & vbCrLf & "   AND " & FILITM(JB00, 31) & " = @TANTO"
                        End If
                        sSQL = sSQL & vbCrLf & "   GROUP BY " & FILITM(JB01, 2) & "," & FILITM(JB01, 4)
                        ' The ON clause that follows matches each MKOM row to the JBSM bucket with
                        ' the same column-4 and column-2 values.
                        sSQL = sSQL & vbCrLf & "  ) AS JBSM"
                        ' 条件にあてはまる中分類のうち、対象としない「資料」をはぶく
                        sSQL = sSQL & vbCrLf & "  ON " & FILTBL(MKOM) & "." & FILITM(MKOM, 2) & " = JBSM." & FILITM(JB01, 4)
                        sSQL = sSQL & vbCrLf & "  AND " & FILTBL(MKOM) & "." & FILITM(MKOM, 1) & " = JBSM." & FILITM(JB01, 2)


                        ' 事務所別の場合                       ' 2015.08.05追
                        If PELROTEC.BSCSHR.PrtKbn4 = 1 Then
                            ' 担当者の情報を取得
                            sSQL = sSQL & vbCrLf & "  JOIN "
                            ' A JOIN with no ON clause pairs every row with the one-person MTNT
                            ' subquery, copying that person's fields onto each line. If no MTNT
                            ' row has the code, the result is empty and the group writes nothing.
                            sSQL = sSQL & vbCrLf & "  ( "
                            sSQL = sSQL & vbCrLf & "  SELECT * FROM  " & FILTBL(MTNT)
                            sSQL = sSQL & vbCrLf & "  WHERE " & FILITM(MTNT, 0) & " = @TANTO"
                            sSQL = sSQL & vbCrLf & "  ) AS " & FILTBL(MTNT)
                        End If


                        ' 同項目の番号順にして、必要ないレコードをはぶく
                        sSQL = sSQL & vbCrLf & "  ORDER BY " & FILITM(MKOM, 1) & "," & FILITM(MKOM, 2)
                        ' Rows come out ordered by MKOM columns 1 and 2, as set by the ORDER BY
                        ' just appended.
                        oCommand1.CommandText = sSQL
                        ' SetPrintParameters clears the collection, so @TANTO has to be added
                        ' after it. A TANTO left as Nothing (PrtKbn4 = 0) binds as an empty
                        ' string, and no SQL refers to it in that case.
                        SetPrintParameters(oCommand1)
                        oCommand1.Parameters.AddWithValue("@TANTO", "" & TBL03s(idx).TANTO)

                        ' Each group's query has its own Try. On failure the dialog is shown, FNO
                        ' is closed, and Exit Sub leaves, disposing the command and connection
                        ' through the Using blocks.
                        Try
                            Using sdr As SQLiteDataReader = oCommand1.ExecuteReader()
                                ' The label is reset for each group's query before its rows are
                                ' counted.
                                lbl.Text = "データ読み込み中です…"
                                lbl.Refresh()

                                ' Every group's SELECT list depends only on PrtKbn4 and PrtMode,
                                ' so all groups produce the same columns and share one header.
                                intRecCnt = sdr.FieldCount - 1

                                ' The header is written while no data row has been output yet,
                                ' using the column names of the current query.
                                If irecCount = 0 Then   ' 最初の１度を処理
                                    strBUF = ""
                                    For i = 0 To intRecCnt
                                        Dim s As String = sdr.GetName(i)
                                        s = """" & s.Replace("""", """""") & """"
                                        strBUF = strBUF & s & ","
                                    Next
                                    If PELROTEC.BSCSHR.PrtMode <> 2 Then
                                        strBUF = strBUF & "土地家屋調査士名,"
                                        strBUF = strBUF & "色指定,"
                                        strBUF = strBUF & "事務所氏名,"
                                    End If
                                    strBUF = Strings.Left(strBUF, Strings.Len(strBUF) - 1)
                                    PrintLine(FNO, strBUF)
                                End If

                                While sdr.Read()
                                    ' Exit While ends only this group's loop; the For then moves
                                    ' on to the next group. Because PrtStp is left at 1, StpChkFnc
                                    ' is consulted again on that group's first row.
                                    Application.DoEvents()
                                    If PrtStp = 1 Then
                                        If PELROTEC.BSCPRT.StpChkFnc() = 0 Then
                                            Exit While
                                        End If
                                        PrtStp = 0
                                    End If
                                    strBUF = ""
                                    ' Amounts and counts are written bare; text columns are
                                    ' quoted.
                                    For i = 0 To intRecCnt
                                        Dim v As String = sdr.Item(sdr.GetName(i)).ToString()
                                        If sdr.GetFieldType(i).Name = "String" Then
                                            v = """" & v.Replace("""", """""") & """"
                                        Else
                                            v = v.Replace("""", """""")
                                        End If
                                        strBUF = strBUF & v & ","
                                    Next

                                    ' irecCount counts rows across all groups, so the login name
                                    ' is built only once for the whole file.
                                    If irecCount = 0 Then ' 最初の１度を処理
                                        strLoginName = ""
                                        If Strings.Trim(MSTKAI.KAI024) <> "" Then
                                            strLoginName = MSTKAI.KAI024 & " "
                                        End If
                                        If Strings.Trim(MSTKAI.KAI001) <> "" Then
                                            strLoginName = strLoginName & MSTKAI.KAI001
                                        Else
                                            strLoginName = Strings.Trim(strLoginName)
                                        End If
                                        strLoginName = """" & strLoginName.Replace("""", """""") & """"
                                    End If
                                    ' The MTNT aliases exist in this query only when PrtKbn4 = 1,
                                    ' which is why the person name is built only under that
                                    ' condition. Here column 1 is trimmed before the space is
                                    ' added.
                                    If PELROTEC.BSCSHR.PrtMode <> 2 And PELROTEC.BSCSHR.PrtKbn4 = 1 Then
                                        ' 担当者別の場合
                                        strTantoName = ""
                                        If Strings.Trim(sdr.Item(DEFITM(MTNT, 1, 3))) <> "" Then
                                            strTantoName = Strings.Trim(sdr.Item(DEFITM(MTNT, 1, 3))) & " "
                                        End If
                                        If Strings.Trim(sdr.Item(DEFITM(MTNT, 2, 3))) <> "" Then
                                            strTantoName = strTantoName & Strings.Trim(sdr.Item(DEFITM(MTNT, 2, 3)))
                                        Else
                                            strTantoName = Strings.Trim(strTantoName)
                                        End If
                                        strTantoName = """" & strTantoName.Replace("""", """""") & """"

                                    End If

                                    ' Outside PrtMode 2, the three extra values are appended to
                                    ' each row.
                                    If PELROTEC.BSCSHR.PrtMode <> 2 Then
                                        strBUF = strBUF & strLoginName & "," & PELROTEC.BSCSHR.PrtKbn & "," & strTantoName & ","
                                    End If


                                    strBUF = Strings.Left(strBUF, Strings.Len(strBUF) - 1)
                                    PrintLine(FNO, strBUF)

                                    ' The running count spans all groups, so the label shows the
                                    ' total written so far.
                                    irecCount = irecCount + 1
                                    PELROTEC.BSCSHR.PrtOutFlg = 1
                                    lbl.Text = Format(irecCount, "#,##0") & " 件　処理中です…"
                                    lbl.Refresh()
                                End While
                            End Using

                        Catch ex As Exception
                            DlgTTL = "システムエラー"
                            DlgMSG = "データベース例外" & vbCrLf & ex.ToString()
                            DlgDEF = MsgBoxStyle.OkOnly + MsgBoxStyle.Critical
                            MsgBox(DlgMSG, DlgDEF, DlgTTL)
                            FileClose(FNO)
                            Exit Sub

                        End Try
                    Next
                End If
                ' Closes the file after every group has been written, or at once when step 1 found
                ' no group.
                FileClose(FNO)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' 立替金徴収簿（報酬金額の低いものから）
    ''' </summary>
    Public Shared Sub GLBPRT4(ByRef lbl As Label)
        ' Writes one CSV row per header record, with its detail amounts summed per key. It then
        ' fills the net fee, tax and gross fee columns by running each row's sums and tax settings
        ' through clsJiken. Goukei and clsGyoumu are reused for every row, and each row overwrites
        ' all the Goukei fields it sets before GouKeicalc is called.
        Dim Goukei As PELROTEC.clsJiken.msGoukei
        Dim sSQL As String = ""
        Dim FNO As Integer
        Dim strBUF As String
        Dim intRecCnt As Integer
        Dim i As Long

        Dim strLoginName As String = ""
        Dim strTantoName As String = ""

        '表示用バッファ
        Dim clsGyoumu As New PELROTEC.clsJiken   '消費税、源泉徴収税の計算用

        ' File naming is the same as in the other reports: G_FIL_NAM in PrtMode 2, otherwise
        ' OutPath plus the report title.
        If PELROTEC.BSCSHR.PrtMode = 2 Then
            ' 「印刷/オプション」でファイル出力
            mFileName = G_FIL_NAM
        Else

            ' 「メニュー」で印刷で出力
            If Strings.Right(Trim(appSettings.PrpPath), 1) <> "\" Then
                uFileName = Trim(appSettings.PrpPath) & "\" & Trim(G_RPT_TTL) & ".wfr"
            Else
                uFileName = Trim(appSettings.PrpPath) & Trim(G_RPT_TTL) & ".wfr"
            End If
            If Strings.Right(Trim(appSettings.OutPath), 1) <> "\" Then
                mFileName = Trim(appSettings.OutPath) & "\" & Trim(G_RPT_TTL) & ".csv"
            Else
                mFileName = Trim(appSettings.OutPath) & Trim(G_RPT_TTL) & ".csv"
            End If
        End If

        ' 無事にファイルを削除できた時以外、停止する
        Try
            ' Stops before opening if an existing file cannot be removed.
            System.IO.File.Delete(mFileName)
        Catch ex As Exception
            DlgTTL = "システムエラー"
            DlgMSG = "ファイルの削除に失敗しました。" & mFileName
            DlgDEF = MsgBoxStyle.OkOnly + MsgBoxStyle.Critical
            MsgBox(DlgMSG, DlgDEF, DlgTTL)
            Exit Sub
        End Try

        ' 無事にファイルを開けることができた時以外、停止する
        Try    ''フォルダーの存在を確認
            ' The routine returns without writing anything if the file cannot be opened.
            FNO = FreeFile()
            FileOpen(FNO, mFileName, OpenMode.Output)
        Catch ex As Exception
            DlgTTL = "システムエラー"
            DlgMSG = "ファイルＯＰＥＮに失敗しました。" & sFileName
            DlgDEF = MsgBoxStyle.OkOnly + MsgBoxStyle.Critical
            MsgBox(DlgMSG, DlgDEF, DlgTTL)
            Exit Sub
        End Try

        '****** 立替金徴収簿（報酬金額の低いものから） ********
        sSQL = "SELECT IFNULL(" & FILITM(JB00, 0) & " || '-' || " & FILITM(JB00, 1) & ",'') AS '番号'" & vbCrLf _
                 & "     , IFNULL(" & FILITM(JB00, 2) & ",'') AS '" & DEFITM(JB00, 2, 3) & "'" & vbCrLf _
                 & "     , IFNULL(" & FILITM(JB00, 32) & ",'') AS '" & DEFITM(JB00, 32, 3) & "'" & vbCrLf _
                 & "     , IFNULL(" & FILITM(JB00, 4) & ",'') AS '" & DEFITM(JB00, 4, 3) & "'" & vbCrLf _
                 & "     , IFNULL(" & FILITM(JB00, 9) & ",'') AS '" & DEFITM(JB00, 9, 3) & "'" & vbCrLf _
                 & "     , IFNULL(" & FILITM(JB00, 10) & ",'') AS '" & DEFITM(JB00, 10, 3) & "'" & vbCrLf _
                 & "     , IFNULL(" & FILITM(JB00, 11) & ",'') AS '" & DEFITM(JB00, 11, 3) & "'" & vbCrLf _
                 & "     , IFNULL(" & FILITM(JB00, 13) & ",'') AS '" & DEFITM(JB00, 13, 3) & "'" & vbCrLf _
                 & "     , IFNULL(" & FILITM(JB00, 7) & ",0) AS '" & DEFITM(JB00, 7, 3) & "'" & vbCrLf _
                 & "     , IFNULL(" & FILITM(JB00, 15) & ",0) AS '" & DEFITM(JB00, 15, 3) & "'" & vbCrLf _
                 & "     , IFNULL(" & FILITM(JB00, 16) & ",0) AS '" & DEFITM(JB00, 16, 3) & "'" & vbCrLf _
                 & "     , IFNULL(" & FILITM(JB00, 30) & ",0) AS '" & DEFITM(JB00, 30, 3) & "'" & vbCrLf _
                 & "     , IFNULL(" & FILITM(JB01, 10) & ",0) AS '" & DEFITM(JB01, 10, 3) & "'" & vbCrLf _
                 & "     , IFNULL(" & FILITM(JB01, 11) & ",0) AS '" & DEFITM(JB01, 11, 3) & "'" & vbCrLf _
                 & "     , IFNULL(" & FILITM(JB01, 12) & ",0) AS '" & DEFITM(JB01, 12, 3) & "'" & vbCrLf _
                 & "     , IFNULL(" & FILITM(JB01, 13) & ",0) AS '" & DEFITM(JB01, 13, 3) & "'" & vbCrLf _
                 & "     , IFNULL(" & FILITM(JB01, 14) & ",0) AS '" & DEFITM(JB01, 14, 3) & "'" & vbCrLf _
                 & "     , IFNULL(" & FILITM(JB01, 15) & ",0) AS '" & DEFITM(JB01, 15, 3) & "'" & vbCrLf _
                 & "     , IFNULL(" & FILITM(JB01, 16) & ",0) AS '" & DEFITM(JB01, 16, 3) & "'" & vbCrLf _
                 & "     , IFNULL(" & FILITM(JB01, 17) & ",0) AS '" & DEFITM(JB01, 17, 3) & "'" & vbCrLf _
                 & "     , IFNULL(" & FILITM(JB01, 18) & ",0) AS '" & DEFITM(JB01, 18, 3) & "'" & vbCrLf _
                 & "     , IFNULL(" & FILITM(JB01, 19) & ",0) AS '" & DEFITM(JB01, 19, 3) & "'" & vbCrLf _
                 & "     , IFNULL(" & FILITM(JB01, 20) & ",0) AS '" & DEFITM(JB01, 20, 3) & "'" & vbCrLf _
                 & "     , IFNULL(" & FILITM(JB01, 21) & ",0) AS '" & DEFITM(JB01, 21, 3) & "'" & vbCrLf _
                & "     , 0 AS '税抜報酬額'" & vbCrLf _
                & "     , 0 AS '消費税'" & vbCrLf _
                & "     , 0 AS '税込報酬額'" & vbCrLf _
                & "     , IFNULL(" & FILITM(JB01, 22) & ",0) AS '" & DEFITM(JB01, 22, 3) & "'" & vbCrLf _
                & "     , IFNULL(" & FILITM(MITD, 1) & ",'(未設定)') AS '" & DEFITM(JB00, 17, 3) & "'"
        ' The three amount columns are selected as 0 placeholders and replaced in the row loop.
        ' With PrtKbn4 = 0 outside PrtMode 2, only the '00' code and MTNT column 2 are selected as
        ' person columns. The row loop reads MTNT column 1 only in PrtMode 2 or with PrtKbn4 set,
        ' which is when the fuller list is present.
        If PELROTEC.BSCSHR.PrtMode <> 2 And PELROTEC.BSCSHR.PrtKbn4 = 0 Then
            sSQL = sSQL & vbCrLf & "     , '00' AS '" & DEFITM(JB00, 31, 3) & "'"
            sSQL = sSQL & vbCrLf & "     , IFNULL(" & FILITM(MTNT, 2) & ",'') AS '" & DEFITM(MTNT, 2, 3) & "'"
        Else
            sSQL = sSQL & vbCrLf & "     , IFNULL(" & FILITM(JB00, 31) & ",'') AS '" & DEFITM(JB00, 31, 3) & "'" & vbCrLf _
                & "     , IFNULL(" & FILITM(MTNT, 2) & ",'') AS '" & DEFITM(MTNT, 2, 3) & "'" & vbCrLf _
                & "     , IFNULL(" & FILITM(MTNT, 1) & ",'') AS '" & DEFITM(MTNT, 1, 3) & "'" & vbCrLf _
                & "     , IFNULL(" & FILITM(MTNT, 3) & ",'') AS '肩書1'" & vbCrLf _
                & "     , IFNULL(" & FILITM(MTNT, 4) & ",'') AS '肩書2'"
        End If

        ' The inner subquery sums JB01 columns 10 to 22 per pair of key columns, so each header
        ' appears once. It joins JB00 itself so that CreateSQL_PrintWhere's header conditions
        ' apply before summing. A column whose detail values are all NULL sums to NULL, and the
        ' outer IFNULL turns that into 0.
        sSQL = sSQL & vbCrLf _
                & " FROM " & FILTBL(JB00) & vbCrLf _
                & " INNER JOIN " & vbCrLf _
                & "   (SELECT " & FILITM(JB01, 0) & "," & FILITM(JB01, 1) & vbCrLf _
                & "     , SUM(" & FILITM(JB01, 10) & ") AS " & FILITM(JB01, 10) & vbCrLf _
                & "     , SUM(" & FILITM(JB01, 11) & ") AS " & FILITM(JB01, 11) & vbCrLf _
                & "     , SUM(" & FILITM(JB01, 12) & ") AS " & FILITM(JB01, 12) & vbCrLf _
                & "     , SUM(" & FILITM(JB01, 13) & ") AS " & FILITM(JB01, 13) & vbCrLf _
                & "     , SUM(" & FILITM(JB01, 14) & ") AS " & FILITM(JB01, 14) & vbCrLf _
                & "     , SUM(" & FILITM(JB01, 15) & ") AS " & FILITM(JB01, 15) & vbCrLf _
                & "     , SUM(" & FILITM(JB01, 16) & ") AS " & FILITM(JB01, 16) & vbCrLf _
                & "     , SUM(" & FILITM(JB01, 17) & ") AS " & FILITM(JB01, 17) & vbCrLf _
                & "     , SUM(" & FILITM(JB01, 18) & ") AS " & FILITM(JB01, 18) & vbCrLf _
                & "     , SUM(" & FILITM(JB01, 19) & ") AS " & FILITM(JB01, 19) & vbCrLf _
                & "     , SUM(" & FILITM(JB01, 20) & ") AS " & FILITM(JB01, 20) & vbCrLf _
                & "     , SUM(" & FILITM(JB01, 21) & ") AS " & FILITM(JB01, 21) & vbCrLf _
                & "     , SUM(" & FILITM(JB01, 22) & ") AS " & FILITM(JB01, 22) & vbCrLf _
                & "  FROM " & FILTBL(JB01) & vbCrLf _
                & "  INNER JOIN " & FILTBL(JB00) & vbCrLf _
                & "   ON " & FILITM(JB00, 0) & " = " & FILITM(JB01, 0) & vbCrLf _
                & "   AND " & FILITM(JB00, 1) & " = " & FILITM(JB01, 1) & vbCrLf _
                & " WHERE " & FILITM(JB01, 0) & " || " & FILITM(JB01, 1) & " >= @PrtScd1"
        ' Range 1 and the shared filters sit inside the subquery, before its GROUP BY.
        If Trim(PELROTEC.BSCSHR.PrtEcd1) <> "" Then
            sSQL = sSQL & vbCrLf & "   AND " & FILITM(JB01, 0) & " || " & FILITM(JB01, 1) & " <= @PrtEcd1"
        End If
        sSQL = sSQL & CreateSQL_PrintWhere(JB01 <> 0)
        ' The subquery is aliased with the detail table's name, so the outer FILITM(JB01, …)
        ' references read the sums. MITD is LEFT JOINed on JB00 column 17, and a missing match
        ' shows '(未設定)' under the JB00 column 17 header.
        sSQL = sSQL & vbCrLf _
                & " GROUP BY " & FILITM(JB01, 0) & "," & FILITM(JB01, 1) & vbCrLf _
                & " ) AS " & FILTBL(JB01) & vbCrLf _
                & "   ON " & FILITM(JB00, 0) & " = " & FILITM(JB01, 0) & vbCrLf _
                & "   AND " & FILITM(JB00, 1) & " = " & FILITM(JB01, 1) & vbCrLf _
                & " LEFT JOIN " & FILTBL(MITD) & vbCrLf _
                & "   ON " & FILITM(JB00, 17) & " = " & FILITM(MITD, 0) & vbCrLf _
                & " LEFT JOIN " & FILTBL(MTNT) & vbCrLf _
                & "   ON " & FILITM(JB00, 31) & "=" & FILITM(MTNT, 0)

        ' PrtKbn4 = 1 sorts by person code, then by JB00 column 17, then by the concatenated key;
        ' otherwise only column 17 and the key are used.
        If PELROTEC.BSCSHR.PrtKbn4 = 1 Then
            '事務所別の場合 
            sSQL = sSQL & vbCrLf _
                    & "  ORDER BY " & FILITM(JB00, 31) & "," & FILITM(JB00, 17) & "," & vbCrLf _
                    & FILITM(JB00, 0) & " || " & FILITM(JB00, 1)
        Else
            sSQL = sSQL & vbCrLf _
                    & "  ORDER BY " & FILITM(JB00, 17) & "," & vbCrLf _
                    & FILITM(JB00, 0) & " || " & FILITM(JB00, 1)
        End If


        ' A failure after the file is open shows the exception and closes FNO.
        Try

            lbl.Text = "データ読み込み中です…"
            lbl.Refresh()

            Using oConnection As New SQLiteConnection( _
                PELROTEC.ZALBEFENStart.GetConnectionString())
                oConnection.Open()

                Using oCommand As SQLiteCommand = oConnection.CreateCommand()
                    oCommand.CommandText = sSQL
                    SetPrintParameters(oCommand)
                    Using sdr As SQLiteDataReader = oCommand.ExecuteReader()
                        ' intRecCnt is the last column index for both the header loop and the
                        ' value loop.
                        intRecCnt = sdr.FieldCount - 1
                        strBUF = ""
                        For i = 0 To intRecCnt
                            Dim s As String = sdr.GetName(i)
                            s = """" & s.Replace("""", """""") & """"
                            strBUF = strBUF & s & ","
                        Next
                        If PELROTEC.BSCSHR.PrtMode <> 2 Then
                            strBUF = strBUF & "土地家屋調査士名,"
                            strBUF = strBUF & "色指定,"
                            strBUF = strBUF & "事務所氏名,"
                        End If
                        strBUF = Strings.Left(strBUF, Strings.Len(strBUF) - 1)
                        PrintLine(FNO, strBUF)

                        Dim irecCount As Integer = 0
                        While sdr.Read()
                            Application.DoEvents()
                            If PrtStp = 1 Then
                                If PELROTEC.BSCPRT.StpChkFnc() = 0 Then
                                    Exit While
                                End If
                                PrtStp = 0
                            End If

                            ' The summed fee columns and the row's tax settings are copied into
                            ' Goukei. With Option Strict Off each Object converts implicitly, and
                            ' IFNULL ensures that none of them is DBNull.
                            Goukei.JB02 = sdr.Item(DEFITM(JB01, 10, 3))
                            Goukei.JB03 = sdr.Item(DEFITM(JB01, 11, 3))
                            Goukei.JB04_1 = sdr.Item(DEFITM(JB01, 12, 3))
                            Goukei.JB04_0 = sdr.Item(DEFITM(JB01, 13, 3))
                            Goukei.JB05 = sdr.Item(DEFITM(JB01, 14, 3))
                            Goukei.JB06 = sdr.Item(DEFITM(JB01, 15, 3))
                            Goukei.JB07 = sdr.Item(DEFITM(JB01, 16, 3))
                            Goukei.JB08 = sdr.Item(DEFITM(JB01, 17, 3))
                            Goukei.JB09 = sdr.Item(DEFITM(JB01, 18, 3))
                            Goukei.JB10 = sdr.Item(DEFITM(JB01, 19, 3))
                            Goukei.SONOTA = sdr.Item(DEFITM(JB01, 20, 3))
                            Goukei.NEBIKI = sdr.Item(DEFITM(JB01, 21, 3))
                            Goukei.TATEKAE = sdr.Item(DEFITM(JB01, 22, 3))

                            Goukei.HojinKbn = sdr.Item(DEFITM(JB00, 7, 3))
                            Goukei.TaxKbn = sdr.Item(DEFITM(JB00, 15, 3))
                            Goukei.TaxRitu = sdr.Item(DEFITM(JB00, 16, 3))
                            Goukei.TaxHsu = sdr.Item(DEFITM(JB00, 30, 3))
                            ' GouKeicalc works on the values just assigned, and SYOKEI and SYOTAX
                            ' are then read back from clsGyoumu.JikenGoukei.
                            clsGyoumu.JikenGoukei = Goukei

                            clsGyoumu.GouKeicalc()

                            strBUF = ""
                            For i = 0 To intRecCnt
                                Dim v As String = sdr.Item(sdr.GetName(i)).ToString()
                                ' Placeholder columns are recognized by alias and replaced with
                                ' computed amounts, written unquoted. With SYOKEI 11000 and SYOTAX
                                ' 1000, kind 0 gives a net of 10000 and a gross of 11000, while
                                ' kind 1 gives 11000 and 12000.
                                Select Case sdr.GetName(i)
                                    Case "税抜報酬額"
                                        If sdr.Item(DEFITM(JB00, 15, 3)) = 0 Then   'どちらの分類にも寄らない場合、内税対象と見なします
                                            v = clsGyoumu.JikenGoukei.SYOKEI - clsGyoumu.JikenGoukei.SYOTAX
                                        Else
                                            v = clsGyoumu.JikenGoukei.SYOKEI
                                        End If
                                    Case "消費税"
                                        v = clsGyoumu.JikenGoukei.SYOTAX
                                    Case "税込報酬額"
                                        If sdr.Item(DEFITM(JB00, 15, 3)) = 0 Then   'どちらの分類にも寄らない場合、内税対象と見なします
                                            v = clsGyoumu.JikenGoukei.SYOKEI
                                        Else
                                            v = clsGyoumu.JikenGoukei.SYOKEI + clsGyoumu.JikenGoukei.SYOTAX
                                        End If
                                    Case Else
                                        ' All other columns follow the usual rule: strings are
                                        ' quoted and numbers are bare.
                                        If sdr.GetFieldType(i).Name = "String" Then
                                            v = """" & v.Replace("""", """""") & """"
                                        Else
                                            v = v.Replace("""", """""")
                                        End If
                                End Select

                                strBUF = strBUF & v & ","
                            Next

                            ' The quoted login text built here from KAI024 and KAI001 is reused
                            ' for every following row.
                            If irecCount = 0 Then ' 最初の１度を処理
                                strLoginName = ""
                                If Strings.Trim(MSTKAI.KAI024) <> "" Then
                                    strLoginName = MSTKAI.KAI024 & " "
                                End If
                                If Strings.Trim(MSTKAI.KAI001) <> "" Then
                                    strLoginName = strLoginName & MSTKAI.KAI001
                                Else
                                    strLoginName = Strings.Trim(strLoginName)
                                End If
                                strLoginName = """" & strLoginName.Replace("""", """""") & """"
                            End If
                            ' The person name is rebuilt per row from MTNT columns 1 and 2. It
                            ' stays empty with PrtKbn4 = 0 outside PrtMode 2, where column 1 is
                            ' not selected.
                            If PELROTEC.BSCSHR.PrtMode = 2 Or PELROTEC.BSCSHR.PrtKbn4 <> 0 Then
                                ' 担当者別の場合
                                strTantoName = ""
                                If Strings.Trim(sdr.Item(DEFITM(MTNT, 1, 3))) <> "" Then
                                    strTantoName = sdr.Item(DEFITM(MTNT, 1, 3)) & " "
                                End If
                                If Strings.Trim(sdr.Item(DEFITM(MTNT, 2, 3))) <> "" Then
                                    strTantoName = strTantoName & Strings.Trim(sdr.Item(DEFITM(MTNT, 2, 3)))
                                Else
                                    strTantoName = Strings.Trim(strTantoName)
                                End If
                                strTantoName = """" & strTantoName.Replace("""", """""") & """"
                            End If

                            ' The three extra values are appended in header order: login name,
                            ' PrtKbn, person name.
                            If PELROTEC.BSCSHR.PrtMode <> 2 Then
                                strBUF = strBUF & strLoginName & ","
                                strBUF = strBUF & PELROTEC.BSCSHR.PrtKbn & ","
                                strBUF = strBUF & strTantoName & ","
                            End If

                            strBUF = Strings.Left(strBUF, Strings.Len(strBUF) - 1)
                            PrintLine(FNO, strBUF)

                            irecCount = irecCount + 1
                            ' Set only once a row has actually been written.
                            PELROTEC.BSCSHR.PrtOutFlg = 1
                            lbl.Text = Format(irecCount, "#,##0") & " 件　処理中です…"
                            lbl.Refresh()
                        End While

                        ' Reached after the last row or after a stop request.
                        FileClose(FNO)
                    End Using
                End Using
            End Using

        Catch ex As Exception
            DlgTTL = "システムエラー"
            DlgMSG = "データベース例外" & vbCrLf & ex.ToString()
            DlgDEF = MsgBoxStyle.OkOnly + MsgBoxStyle.Critical
            MsgBox(DlgMSG, DlgDEF, DlgTTL)
            ' Closes the CSV after any failure inside the Try.
            FileClose(FNO)
        End Try
    End Sub

    ''' <summary>
    ''' 立替金徴収簿（報酬金額の低いものから）
    ''' </summary>
    Public Shared Sub GLBPRT5(ByRef lbl As Label)
        ' Performs the same per-record export as GLBPRT4, with JB00 column 14 as the first column
        ' and leading sort key and without the MITD join. It adds three further computed columns:
        ' withholding tax (STKTAX), deposit (AZUKARI) and grand total (GOUKEI), all taken from
        ' clsJiken after GouKeicalc.
        Dim Goukei As PELROTEC.clsJiken.msGoukei
        Dim sSQL As String = ""
        Dim FNO As Integer
        Dim strBUF As String
        Dim intRecCnt As Integer
        Dim i As Long

        Dim strLoginName As String = ""
        Dim strTantoName As String = ""

        '表示用バッファ
        Dim clsGyoumu As New PELROTEC.clsJiken   '消費税、源泉徴収税の計算用

        ' File naming is the same as in the other reports.
        If PELROTEC.BSCSHR.PrtMode = 2 Then
            ' 「印刷/オプション」でファイル出力
            mFileName = G_FIL_NAM
        Else

            ' 「メニュー」で印刷で出力
            If Strings.Right(Trim(appSettings.PrpPath), 1) <> "\" Then
                uFileName = Trim(appSettings.PrpPath) & "\" & Trim(G_RPT_TTL) & ".wfr"
            Else
                uFileName = Trim(appSettings.PrpPath) & Trim(G_RPT_TTL) & ".wfr"
            End If
            If Strings.Right(Trim(appSettings.OutPath), 1) <> "\" Then
                mFileName = Trim(appSettings.OutPath) & "\" & Trim(G_RPT_TTL) & ".csv"
            Else
                mFileName = Trim(appSettings.OutPath) & Trim(G_RPT_TTL) & ".csv"
            End If
        End If

        ' 無事にファイルを削除できた時以外、停止する
        Try
            ' Stops before opening if an existing file cannot be deleted.
            System.IO.File.Delete(mFileName)
        Catch ex As Exception
            DlgTTL = "システムエラー"
            DlgMSG = "ファイルの削除に失敗しました。" & mFileName
            DlgDEF = MsgBoxStyle.OkOnly + MsgBoxStyle.Critical
            MsgBox(DlgMSG, DlgDEF, DlgTTL)
            Exit Sub
        End Try

        ' 無事にファイルを開けることができた時以外、停止する
        Try    ''フォルダーの存在を確認
            ' The routine returns without writing anything if the file cannot be opened.
            FNO = FreeFile()
            FileOpen(FNO, mFileName, OpenMode.Output)
        Catch ex As Exception
            DlgTTL = "システムエラー"
            DlgMSG = "ファイルＯＰＥＮに失敗しました。" & sFileName
            DlgDEF = MsgBoxStyle.OkOnly + MsgBoxStyle.Critical
            MsgBox(DlgMSG, DlgDEF, DlgTTL)
            Exit Sub
        End Try

        '****** 立替金徴収簿（報酬金額の低いものから） ********
        sSQL = "" & vbCrLf _
                & " SELECT IFNULL(" & FILITM(JB00, 14) & ",'') AS '" & DEFITM(JB00, 14, 3) & "'" & vbCrLf _
                & "      , IFNULL(" & FILITM(JB00, 0) & " || '-' || " & FILITM(JB00, 1) & ",'') AS '番号'" & vbCrLf _
                & "     , IFNULL(" & FILITM(JB00, 2) & ",'') AS '" & DEFITM(JB00, 2, 3) & "'" & vbCrLf _
                & "     , IFNULL(" & FILITM(JB00, 32) & ",'') AS '" & DEFITM(JB00, 32, 3) & "'" & vbCrLf _
                & "     , IFNULL(" & FILITM(JB00, 4) & ",'') AS '" & DEFITM(JB00, 4, 3) & "'" & vbCrLf _
                & "     , IFNULL(" & FILITM(JB00, 9) & ",'') AS '" & DEFITM(JB00, 9, 3) & "'" & vbCrLf _
                & "     , IFNULL(" & FILITM(JB00, 10) & ",'') AS '" & DEFITM(JB00, 10, 3) & "'" & vbCrLf _
                & "     , IFNULL(" & FILITM(JB00, 11) & ",'') AS '" & DEFITM(JB00, 11, 3) & "'" & vbCrLf _
                & "     , IFNULL(" & FILITM(JB00, 13) & ",'') AS '" & DEFITM(JB00, 13, 3) & "'" & vbCrLf _
                & "     , IFNULL(" & FILITM(JB00, 7) & ",0) AS '" & DEFITM(JB00, 7, 3) & "'" & vbCrLf _
                & "     , IFNULL(" & FILITM(JB00, 15) & ",0) AS '" & DEFITM(JB00, 15, 3) & "'" & vbCrLf _
                & "     , IFNULL(" & FILITM(JB00, 16) & ",0) AS '" & DEFITM(JB00, 16, 3) & "'" & vbCrLf _
                & "     , IFNULL(" & FILITM(JB00, 30) & ",0) AS '" & DEFITM(JB00, 30, 3) & "'" & vbCrLf _
                & "     , IFNULL(" & FILITM(JB01, 10) & ",0) AS '" & DEFITM(JB01, 10, 3) & "'" & vbCrLf _
                & "     , IFNULL(" & FILITM(JB01, 11) & ",0) AS '" & DEFITM(JB01, 11, 3) & "'" & vbCrLf _
                & "     , IFNULL(" & FILITM(JB01, 12) & ",0) AS '" & DEFITM(JB01, 12, 3) & "'" & vbCrLf _
                & "     , IFNULL(" & FILITM(JB01, 13) & ",0) AS '" & DEFITM(JB01, 13, 3) & "'" & vbCrLf _
                & "     , IFNULL(" & FILITM(JB01, 14) & ",0) AS '" & DEFITM(JB01, 14, 3) & "'" & vbCrLf _
                & "     , IFNULL(" & FILITM(JB01, 15) & ",0) AS '" & DEFITM(JB01, 15, 3) & "'" & vbCrLf _
                & "     , IFNULL(" & FILITM(JB01, 16) & ",0) AS '" & DEFITM(JB01, 16, 3) & "'" & vbCrLf _
                & "     , IFNULL(" & FILITM(JB01, 17) & ",0) AS '" & DEFITM(JB01, 17, 3) & "'" & vbCrLf _
                & "     , IFNULL(" & FILITM(JB01, 18) & ",0) AS '" & DEFITM(JB01, 18, 3) & "'" & vbCrLf _
                & "     , IFNULL(" & FILITM(JB01, 19) & ",0) AS '" & DEFITM(JB01, 19, 3) & "'" & vbCrLf _
                & "     , IFNULL(" & FILITM(JB01, 20) & ",0) AS '" & DEFITM(JB01, 20, 3) & "'" & vbCrLf _
                & "     , IFNULL(" & FILITM(JB01, 21) & ",0) AS '" & DEFITM(JB01, 21, 3) & "'" & vbCrLf _
                 & "     , 0 AS '税抜報酬額'" & vbCrLf _
                 & "     , 0 AS '消費税'" & vbCrLf _
                 & "     , 0 AS '税込報酬額'" & vbCrLf _
                 & "     , 0 AS '源泉所得税'" & vbCrLf _
                 & "     , IFNULL(" & FILITM(JB01, 22) & ",0) AS '" & DEFITM(JB01, 22, 3) & "'" & vbCrLf _
                 & "     , 0 AS '預り金'" & vbCrLf _
                 & "     , 0 AS '合計額'"
        ' The person-column switch matches GLBPRT4: only two person columns with PrtKbn4 = 0
        ' outside PrtMode 2, and the full five otherwise.
        If PELROTEC.BSCSHR.PrtMode <> 2 And PELROTEC.BSCSHR.PrtKbn4 = 0 Then
            sSQL = sSQL & vbCrLf & "     , '00' AS '" & DEFITM(JB00, 31, 3) & "'"
            sSQL = sSQL & vbCrLf & "     , IFNULL(" & FILITM(MTNT, 2) & ",'') AS '" & DEFITM(MTNT, 2, 3) & "'"
        Else
            sSQL = sSQL & vbCrLf & "     , IFNULL(" & FILITM(JB00, 31) & ",'') AS '" & DEFITM(JB00, 31, 3) & "'" & vbCrLf _
                   & "     , IFNULL(" & FILITM(MTNT, 2) & ",'') AS '" & DEFITM(MTNT, 2, 3) & "'" & vbCrLf _
                   & "     , IFNULL(" & FILITM(MTNT, 1) & ",'') AS '" & DEFITM(MTNT, 1, 3) & "'" & vbCrLf _
                   & "     , IFNULL(" & FILITM(MTNT, 3) & ",'') AS '肩書1'" & vbCrLf _
                   & "     , IFNULL(" & FILITM(MTNT, 4) & ",'') AS '肩書2'"
        End If
        ' Detail amounts are summed per key inside the subquery, which also joins JB00 so that the
        ' shared header filters apply before grouping; an all-NULL sum becomes 0 through the outer
        ' IFNULL.
        sSQL = sSQL & vbCrLf _
                  & " FROM " & FILTBL(JB00) & vbCrLf _
                  & " INNER JOIN " & vbCrLf _
                  & "   (SELECT " & FILITM(JB01, 0) & "," & FILITM(JB01, 1) & vbCrLf _
                  & "     , SUM(" & FILITM(JB01, 10) & ") AS " & FILITM(JB01, 10) & vbCrLf _
                  & "     , SUM(" & FILITM(JB01, 11) & ") AS " & FILITM(JB01, 11) & vbCrLf _
                  & "     , SUM(" & FILITM(JB01, 12) & ") AS " & FILITM(JB01, 12) & vbCrLf _
                  & "     , SUM(" & FILITM(JB01, 13) & ") AS " & FILITM(JB01, 13) & vbCrLf _
                  & "     , SUM(" & FILITM(JB01, 14) & ") AS " & FILITM(JB01, 14) & vbCrLf _
                  & "     , SUM(" & FILITM(JB01, 15) & ") AS " & FILITM(JB01, 15) & vbCrLf _
                  & "     , SUM(" & FILITM(JB01, 16) & ") AS " & FILITM(JB01, 16) & vbCrLf _
                  & "     , SUM(" & FILITM(JB01, 17) & ") AS " & FILITM(JB01, 17) & vbCrLf _
                  & "     , SUM(" & FILITM(JB01, 18) & ") AS " & FILITM(JB01, 18) & vbCrLf _
                  & "     , SUM(" & FILITM(JB01, 19) & ") AS " & FILITM(JB01, 19) & vbCrLf _
                  & "     , SUM(" & FILITM(JB01, 20) & ") AS " & FILITM(JB01, 20) & vbCrLf _
                  & "     , SUM(" & FILITM(JB01, 21) & ") AS " & FILITM(JB01, 21) & vbCrLf _
                  & "     , SUM(" & FILITM(JB01, 22) & ") AS " & FILITM(JB01, 22) & vbCrLf _
                  & "  FROM " & FILTBL(JB01) & vbCrLf _
                  & "  INNER JOIN " & FILTBL(JB00) & vbCrLf _
                  & "   ON " & FILITM(JB00, 0) & " = " & FILITM(JB01, 0) & vbCrLf _
                  & "   AND " & FILITM(JB00, 1) & " = " & FILITM(JB01, 1) & vbCrLf _
                  & " WHERE " & FILITM(JB01, 0) & " || " & FILITM(JB01, 1) & " >= @PrtScd1"
        ' Range 1 and the shared filters are applied inside the subquery.
        If Trim(PELROTEC.BSCSHR.PrtEcd1) <> "" Then
            sSQL = sSQL & vbCrLf & "   AND " & FILITM(JB01, 0) & " || " & FILITM(JB01, 1) & " <= @PrtEcd1"
        End If
        sSQL = sSQL & CreateSQL_PrintWhere(JB01 <> 0)
        ' The sums are aliased under the detail table's name for the outer column references, and
        ' MTNT is attached through JB00 column 31.
        sSQL = sSQL & vbCrLf _
                & " GROUP BY " & FILITM(JB01, 0) & "," & FILITM(JB01, 1) & vbCrLf _
                & " ) AS " & FILTBL(JB01) & vbCrLf _
                & "   ON " & FILITM(JB00, 0) & " = " & FILITM(JB01, 0) & vbCrLf _
                & "   AND " & FILITM(JB00, 1) & " = " & FILITM(JB01, 1) & vbCrLf _
                & " LEFT JOIN " & FILTBL(MTNT) & vbCrLf _
                & "   ON " & FILITM(JB00, 31) & "=" & FILITM(MTNT, 0)
        ' PrtKbn4 = 1 sorts by person code, then JB00 column 14, then the two key columns;
        ' otherwise column 14 and the key only.
        If PELROTEC.BSCSHR.PrtKbn4 = 1 Then
            '事務所別の場合 
            sSQL = sSQL & vbCrLf _
                    & "  ORDER BY " & FILITM(JB00, 31)
            sSQL = sSQL & vbCrLf _
                   & "       ," & FILITM(JB00, 14)
            sSQL = sSQL & vbCrLf _
                   & "       ," & FILITM(JB00, 0)
            sSQL = sSQL & vbCrLf _
                   & "       ," & FILITM(JB00, 1)
        Else
            sSQL = sSQL & vbCrLf _
                   & "  ORDER BY " & FILITM(JB00, 14)
            sSQL = sSQL & vbCrLf _
                   & "       ," & FILITM(JB00, 0)
            sSQL = sSQL & vbCrLf _
                   & "       ," & FILITM(JB00, 1)
        End If


        ' A failure after the file is open shows the exception and closes FNO.
        Try

            lbl.Text = "データ読み込み中です…"
            lbl.Refresh()

            Using oConnection As New SQLiteConnection( _
                PELROTEC.ZALBEFENStart.GetConnectionString())
                oConnection.Open()

                Using oCommand As SQLiteCommand = oConnection.CreateCommand()
                    oCommand.CommandText = sSQL
                    SetPrintParameters(oCommand)
                    Using sdr As SQLiteDataReader = oCommand.ExecuteReader()
                        ' intRecCnt is the last column index used by both loops.
                        intRecCnt = sdr.FieldCount - 1
                        strBUF = ""
                        For i = 0 To intRecCnt
                            Dim s As String = sdr.GetName(i)
                            s = """" & s.Replace("""", """""") & """"
                            strBUF = strBUF & s & ","
                        Next
                        If PELROTEC.BSCSHR.PrtMode <> 2 Then
                            strBUF = strBUF & "土地家屋調査士名,"
                            strBUF = strBUF & "色指定,"
                            strBUF = strBUF & "事務所氏名,"
                        End If
                        strBUF = Strings.Left(strBUF, Strings.Len(strBUF) - 1)
                        PrintLine(FNO, strBUF)

                        Dim irecCount As Integer = 0
                        While sdr.Read()
                            Application.DoEvents()
                            If PrtStp = 1 Then
                                If PELROTEC.BSCPRT.StpChkFnc() = 0 Then
                                    Exit While
                                End If
                                PrtStp = 0
                            End If

                            ' Each row's sums and tax settings replace the previous row's values
                            ' in Goukei before the calculation.
                            Goukei.JB02 = sdr.Item(DEFITM(JB01, 10, 3))
                            Goukei.JB03 = sdr.Item(DEFITM(JB01, 11, 3))
                            Goukei.JB04_1 = sdr.Item(DEFITM(JB01, 12, 3))
                            Goukei.JB04_0 = sdr.Item(DEFITM(JB01, 13, 3))
                            Goukei.JB05 = sdr.Item(DEFITM(JB01, 14, 3))
                            Goukei.JB06 = sdr.Item(DEFITM(JB01, 15, 3))
                            Goukei.JB07 = sdr.Item(DEFITM(JB01, 16, 3))
                            Goukei.JB08 = sdr.Item(DEFITM(JB01, 17, 3))
                            Goukei.JB09 = sdr.Item(DEFITM(JB01, 18, 3))
                            Goukei.JB10 = sdr.Item(DEFITM(JB01, 19, 3))
                            Goukei.SONOTA = sdr.Item(DEFITM(JB01, 20, 3))
                            Goukei.NEBIKI = sdr.Item(DEFITM(JB01, 21, 3))
                            Goukei.TATEKAE = sdr.Item(DEFITM(JB01, 22, 3))

                            Goukei.HojinKbn = sdr.Item(DEFITM(JB00, 7, 3))
                            Goukei.TaxKbn = sdr.Item(DEFITM(JB00, 15, 3))
                            Goukei.TaxRitu = sdr.Item(DEFITM(JB00, 16, 3))
                            Goukei.TaxHsu = sdr.Item(DEFITM(JB00, 30, 3))
                            clsGyoumu.JikenGoukei = Goukei

                            ' The calculated amounts are read back from clsGyoumu.JikenGoukei
                            ' after this call.
                            clsGyoumu.GouKeicalc()

                            strBUF = ""
                            For i = 0 To intRecCnt
                                Dim v As String = sdr.Item(sdr.GetName(i)).ToString()
                                ' Six placeholders are replaced, all written unquoted. Net, tax
                                ' and gross follow GLBPRT4's tax-kind rule, while 源泉所得税, 預り金 and
                                ' 合計額 come directly from STKTAX, AZUKARI and GOUKEI.
                                Select Case sdr.GetName(i)
                                    Case "税抜報酬額"
                                        If sdr.Item(DEFITM(JB00, 15, 3)) = 0 Then   'どちらの分類にも寄らない場合、内税対象と見なします
                                            v = clsGyoumu.JikenGoukei.SYOKEI - clsGyoumu.JikenGoukei.SYOTAX
                                        Else
                                            v = clsGyoumu.JikenGoukei.SYOKEI
                                        End If
                                    Case "消費税"
                                        v = clsGyoumu.JikenGoukei.SYOTAX
                                    Case "税込報酬額"
                                        If sdr.Item(DEFITM(JB00, 15, 3)) = 0 Then   'どちらの分類にも寄らない場合、内税対象と見なします
                                            v = clsGyoumu.JikenGoukei.SYOKEI
                                        Else
                                            v = clsGyoumu.JikenGoukei.SYOKEI + clsGyoumu.JikenGoukei.SYOTAX
                                        End If
                                    Case "源泉所得税"
                                        v = clsGyoumu.JikenGoukei.STKTAX
                                    Case "預り金"
                                        v = clsGyoumu.JikenGoukei.AZUKARI
                                    Case "合計額"
                                        v = clsGyoumu.JikenGoukei.GOUKEI
                                    Case Else
                                        If sdr.GetFieldType(i).Name = "String" Then
                                            v = """" & v.Replace("""", """""") & """"
                                        Else
                                            v = v.Replace("""", """""")
                                        End If
                                End Select

                                strBUF = strBUF & v & ","
                            Next

                            ' The login text from MSTKAI is quoted once here and reused for every
                            ' later row.
                            If irecCount = 0 Then ' 最初の１度を処理
                                strLoginName = ""
                                If Strings.Trim(MSTKAI.KAI024) <> "" Then
                                    strLoginName = MSTKAI.KAI024 & " "
                                End If
                                If Strings.Trim(MSTKAI.KAI001) <> "" Then
                                    strLoginName = strLoginName & MSTKAI.KAI001
                                Else
                                    strLoginName = Strings.Trim(strLoginName)
                                End If
                                strLoginName = """" & strLoginName.Replace("""", """""") & """"
                            End If
                            ' The person name is rebuilt per row, and left empty with PrtKbn4 = 0
                            ' outside PrtMode 2.
                            If PELROTEC.BSCSHR.PrtMode = 2 Or PELROTEC.BSCSHR.PrtKbn4 <> 0 Then
                                ' 担当者別の場合
                                strTantoName = ""
                                If Strings.Trim(sdr.Item(DEFITM(MTNT, 1, 3))) <> "" Then
                                    strTantoName = sdr.Item(DEFITM(MTNT, 1, 3)) & " "
                                End If
                                If Strings.Trim(sdr.Item(DEFITM(MTNT, 2, 3))) <> "" Then
                                    strTantoName = strTantoName & Strings.Trim(sdr.Item(DEFITM(MTNT, 2, 3)))
                                Else
                                    strTantoName = Strings.Trim(strTantoName)
                                End If
                                strTantoName = """" & strTantoName.Replace("""", """""") & """"
                            End If

                            ' The three extra values follow the query columns, matching the extra
                            ' header names.
                            If PELROTEC.BSCSHR.PrtMode <> 2 Then
                                strBUF = strBUF & strLoginName & ","
                                strBUF = strBUF & PELROTEC.BSCSHR.PrtKbn & ","
                                strBUF = strBUF & strTantoName & ","
                            End If

                            strBUF = Strings.Left(strBUF, Strings.Len(strBUF) - 1)
                            PrintLine(FNO, strBUF)

                            irecCount = irecCount + 1
                            ' PrtOutFlg changes only when a row has been written.
                            PELROTEC.BSCSHR.PrtOutFlg = 1
                            lbl.Text = Format(irecCount, "#,##0") & " 件　処理中です…"
                            lbl.Refresh()
                        End While

                        ' Reached after the last row or after a stop request.
                        FileClose(FNO)
                    End Using
                End Using
            End Using

        Catch ex As Exception
            DlgTTL = "システムエラー"
            DlgMSG = "データベース例外" & vbCrLf & ex.ToString()
            DlgDEF = MsgBoxStyle.OkOnly + MsgBoxStyle.Critical
            MsgBox(DlgMSG, DlgDEF, DlgTTL)
            ' Closes the CSV after a database or write failure.
            FileClose(FNO)
        End Try
    End Sub

End Class
