Option Strict Off
Option Explicit On

Imports System.Data.SQLite
Partial Public Class BillingCsvExporter
    ''' <summary>
    ''' Writes 34 CSV files to OutPath, one per index 0 to 33. Each file has a header line, then
    ''' lines for each code in PrtCdList. SW is copied to each client line, and lbl shows progress.
    ''' Any failure shows a message box and returns, leaving the files written so far in place.
    ''' </summary>
    Public Shared Sub ExportReportCsv(ByVal SW As Integer, ByRef lbl As Label)
        'CSV出力処理
        Dim SQL As String = ""
        ' fn holds the VB file number of the CSV that is open now. FreeFile assigns it again for
        ' each index of the file loop, and every PrintLine and FileClose below goes through it. It
        ' must not change while a file is still open.
        Dim fn As Integer '出力ファイルリソース
        ' One CSV line is built here at a time, either a header or a data line. Each field is
        ' appended with a trailing comma, and the last comma is cut off just before PrintLine, so
        ' the text is set back to empty before every new line.
        Dim mstrPrint As String '印刷文字列
        ' i and j walk the 2 x 6 KNAM grid when a client line is built, and i also numbers the
        ' twelve case-name headers.
        Dim i As Integer
        Dim j As Integer
        ' ii does two jobs. It is first the row index while KNAM is cleared, then the file index 0
        ' to 33 in the main loop. It is a Long used as an array index, which compiles because
        ' Option Strict is Off.
        Dim ii As Long
        ' Receives today's date as yyyyMMdd text for a client line whose code has no stored print
        ' date. It is then passed to DateFmtFnc for the era text.
        Dim TxtDate As String
        ' Column counter for the header loop, the data loop and the placeholder loop. Each of them
        ' runs from 0 to cnt_a, the last column index of the current result.
        Dim cCNT As Long
        ' Holds a result column name while the header is built. These names are the AS aliases of
        ' the query, so editing an alias in the SQL below changes the header text of that file.
        Dim cNAM As String
        ' Holds a result column name in the placeholder branch. There it is compared with the
        ' client key aliases to decide which columns receive parts of the code.
        Dim KFNAM As String
        ' Counts the lines written for the current code, counting data lines and the placeholder
        ' line alike. It starts again at 0 for each code.
        Dim RecCNT As Integer

        ' jj first clears KNAM columns, then indexes PrtCdList in both per-code loops. In the
        ' client file it also indexes PrtDateList, so both lists are read at the same position and
        ' must line up entry for entry.
        Dim jj As Long
        ' The current case code. It is bound to @KEY and passed to KNAM_GET for the client file.
        ' When a query returns nothing, it is split into the key columns of the placeholder line.
        Dim tblCd As String


        ' KNAM holds the 2 x 6 case names appended to each client line. It is cleared before any
        ' case code is read.
        For ii = 0 To 1
            ' The bounds 0 to 1 and 0 to 5 must agree with the loops that append KNAM to each
            ' client line and with the twelve 事件名 headers. Changing one set without the others
            ' would shift every later column of the client file.
            For jj = 0 To 5
                ' KNAM is shared state that KNAM_GET fills, and it outlives this call. Names from
                ' an earlier export are therefore cleared here before the first code is read.
                KNAM(ii, jj) = ""
            Next
        Next

        ' This gives 34 slots, indexes 0 to 33, one per output file in the loop below.
        ReDim PELROTEC.BSCSHR.mFileNameH(33)
        ' A backslash is added only when missing, so a folder given with or without a trailing
        ' backslash yields the same path.
        If Right(Trim(PELROTEC.ZALBEFENStart.appSettings.PrpPath), 1) <> "\" Then
            ' Builds the report path from PrpPath and G_RPT_TTL with a .wfr extension. Both parts
            ' are trimmed, so spaces around the settings never reach the file name. Example:
            ' folder rpt and title X give rpt\X.wfr.
            PELROTEC.BSCSHR.uFileName = Trim(PELROTEC.ZALBEFENStart.appSettings.PrpPath) & "\" & Trim(PELROTEC.BSCSHR.G_RPT_TTL) & ".wfr"
        Else
            ' The folder already ends with a backslash here, so the trimmed title follows it
            ' directly. The result is the same as in the branch above.
            PELROTEC.BSCSHR.uFileName = Trim(PELROTEC.ZALBEFENStart.appSettings.PrpPath) & Trim(PELROTEC.BSCSHR.G_RPT_TTL) & ".wfr"
        End If

        ' One connection and one command serve all 34 files. Using closes both, even when an error
        ' path returns early.
        Using cn As New SQLiteConnection(PELROTEC.ZALBEFENStart.GetConnectionString)   'Create Connection 
            ' The connection opens once, before the file loop. Every query for every file and
            ' every code then runs over this one open connection.
            cn.Open() 'DB Open

            ' This single command object is reused throughout. Its CommandText and its parameter
            ' list are both replaced before each ExecuteReader call further down, so nothing
            ' carries over from one query to the next.
            Using cm As SQLiteCommand = cn.CreateCommand  'Create Command

                ' ii selects both the file name here and the query below, so the two Select Case
                ' blocks must keep the same numbering. Index 33 is the totals file, built without
                ' SQL.
                For ii = 0 To 33
                    ' This Select Case only sets G_FIL_NAM, the base name of the file for index
                    ' ii. The numbers at the front of the names affect only the file names and
                    ' play no part in choosing a query.
                    Select Case ii
                        Case 0
                            ' Index 0 is the client file. Besides the query columns, its lines
                            ' carry the KNAM case names, the print options and SW, all appended
                            ' further down.
                            PELROTEC.BSCSHR.G_FIL_NAM = "001依頼者情報"
                        Case 1
                            PELROTEC.BSCSHR.G_FIL_NAM = "002事件種類土地"
                        Case 2
                            PELROTEC.BSCSHR.G_FIL_NAM = "002事件種類建物"
                        Case 3
                            PELROTEC.BSCSHR.G_FIL_NAM = "101資料現地調査"
                        Case 4
                            PELROTEC.BSCSHR.G_FIL_NAM = "102画地調整合算"
                        Case 5
                            PELROTEC.BSCSHR.G_FIL_NAM = "103画地調整非合算"
                        Case 6
                            PELROTEC.BSCSHR.G_FIL_NAM = "104建物敷地境界調査A"
                        Case 7
                            PELROTEC.BSCSHR.G_FIL_NAM = "105建物敷地境界調査B"
                        Case 8
                            PELROTEC.BSCSHR.G_FIL_NAM = "106建物敷地境界調査C"
                        Case 9
                            PELROTEC.BSCSHR.G_FIL_NAM = "201登記基準点測量"
                        Case 10
                            PELROTEC.BSCSHR.G_FIL_NAM = "202多角点測量"
                        Case 11
                            PELROTEC.BSCSHR.G_FIL_NAM = "203復元測量"
                        Case 12
                            PELROTEC.BSCSHR.G_FIL_NAM = "211民有地A"
                        Case 13
                            PELROTEC.BSCSHR.G_FIL_NAM = "212民有地B"
                        Case 14
                            PELROTEC.BSCSHR.G_FIL_NAM = "213民有地C"
                        Case 15
                            PELROTEC.BSCSHR.G_FIL_NAM = "214民有地調整"
                        Case 16
                            PELROTEC.BSCSHR.G_FIL_NAM = "221公共用地A"
                        Case 17
                            PELROTEC.BSCSHR.G_FIL_NAM = "222公共用地B"
                        Case 18
                            PELROTEC.BSCSHR.G_FIL_NAM = "223公共用地C"
                        Case 19
                            PELROTEC.BSCSHR.G_FIL_NAM = "231面積測量"
                        Case 20
                            PELROTEC.BSCSHR.G_FIL_NAM = "241境界点測設合算"
                        Case 21
                            PELROTEC.BSCSHR.G_FIL_NAM = "242境界点測設非合算"
                        Case 22
                            PELROTEC.BSCSHR.G_FIL_NAM = "243境界標埋設"
                        Case 23
                            PELROTEC.BSCSHR.G_FIL_NAM = "244引照点測量合算"
                        Case 24
                            PELROTEC.BSCSHR.G_FIL_NAM = "245引照点非合算"
                        Case 25
                            PELROTEC.BSCSHR.G_FIL_NAM = "301申請手続"
                        Case 26
                            PELROTEC.BSCSHR.G_FIL_NAM = "401書類作成土地"
                        Case 27
                            PELROTEC.BSCSHR.G_FIL_NAM = "402書類作成建物"
                        Case 28
                            PELROTEC.BSCSHR.G_FIL_NAM = "601立替金土地"
                        Case 29
                            PELROTEC.BSCSHR.G_FIL_NAM = "602立替金建物"
                        Case 30
                            PELROTEC.BSCSHR.G_FIL_NAM = "501旅費等"
                        Case 31
                            PELROTEC.BSCSHR.G_FIL_NAM = "502その他土地"
                        Case 32
                            PELROTEC.BSCSHR.G_FIL_NAM = "503その他建物"
                        Case 33
                            ' Index 33 is the totals file. It is the one index for which no query
                            ' is built, and its lines come from clsJiken instead.
                            PELROTEC.BSCSHR.G_FIL_NAM = "計等"
                    End Select
                    'STEP2 CSV出力処理
                    If Right(Trim(PELROTEC.ZALBEFENStart.appSettings.OutPath), 1) <> "\" Then
                        ' The same trailing-backslash rule as the report path applies here.
                        PELROTEC.BSCSHR.mFileNameH(ii) = Trim(PELROTEC.ZALBEFENStart.appSettings.OutPath) & "\" & Trim(PELROTEC.BSCSHR.G_FIL_NAM) & ".csv"
                    Else
                        PELROTEC.BSCSHR.mFileNameH(ii) = Trim(PELROTEC.ZALBEFENStart.appSettings.OutPath) & Trim(PELROTEC.BSCSHR.G_FIL_NAM) & ".csv"
                    End If


                    ' File.Delete does not throw when the file is absent, so a failure here means
                    ' the file exists but cannot be removed. The export then stops, with the files
                    ' of lower indexes already written and closed.
                    Try
                        ' The old file is removed before the open below. If removal throws, the
                        ' handler stops the whole export before anything has been written for this
                        ' index.
                        System.IO.File.Delete(PELROTEC.BSCSHR.mFileNameH(ii))
                    Catch ex As Exception
                        ' DlgTTL, DlgMSG and DlgDEF are shared fields that are set and then passed
                        ' straight to MsgBox. The dialog shows exactly the message built here,
                        ' with the file path appended.
                        PELROTEC.ZALBEFENStart.DlgTTL = "システムエラー"
                        PELROTEC.ZALBEFENStart.DlgMSG = "ファイルの削除に失敗しました。" & PELROTEC.BSCSHR.mFileNameH(ii)
                        PELROTEC.ZALBEFENStart.DlgDEF = vbCritical
                        MsgBox(PELROTEC.ZALBEFENStart.DlgMSG, PELROTEC.ZALBEFENStart.DlgDEF, PELROTEC.ZALBEFENStart.DlgTTL)
                        ' Returning from inside both Using blocks still disposes the command and
                        ' the connection on the way out.
                        Return
                    End Try

                    ' Opening has its own handler, so a path that cannot be written stops the
                    ' export with the file name in the message rather than with an unhandled
                    ' exception.
                    Try
                        ' FreeFile returns a file number not in use. OpenMode.Output creates the
                        ' file or empties an existing one.
                        fn = FreeFile()
                        ' From here on, fn refers to an open file. It is closed either by
                        ' FileClose at the end of this index or by the query error handler below,
                        ' whichever comes first.
                        FileOpen(fn, PELROTEC.BSCSHR.mFileNameH(ii), OpenMode.Output)
                    Catch ex As Exception
                        PELROTEC.ZALBEFENStart.DlgTTL = "システムエラー"
                        PELROTEC.ZALBEFENStart.DlgMSG = "ファイルＯＰＥＮに失敗しました。" & PELROTEC.BSCSHR.mFileNameH(ii)
                        PELROTEC.ZALBEFENStart.DlgDEF = vbCritical
                        MsgBox(PELROTEC.ZALBEFENStart.DlgMSG, PELROTEC.ZALBEFENStart.DlgDEF, PELROTEC.ZALBEFENStart.DlgTTL)
                        ' The file of the previous index was already closed at the end of its
                        ' pass, and this one failed to open. No file of this run stays open after
                        ' the return.
                        Return
                    End Try

                    ' Indexes 0 to 32 are filled from SQL queries. Index 33 takes the Else branch.
                    If ii <> 33 Then
                        ' One query runs per case code, and the first code also writes the header
                        ' line.
                        For jj = 0 To PELROTEC.BSCSHR.PrtCdList.Count - 1
                            ' CStr turns the list item into the text used for the parameter, for
                            ' KNAM_GET, and for splitting the key in the placeholder line.
                            tblCd = CStr(PELROTEC.BSCSHR.PrtCdList.Item(jj))
                            ' This inner Select Case only builds the SQL text for file ii.
                            ' Execution, header writing and row writing below are shared by all
                            ' query-based indexes, and they run whatever text SQL holds when the
                            ' Select Case ends.
                            Select Case ii
                                ' The client query is the only one that joins a second table for
                                ' plain columns, and the only one preceded by a KNAM_GET call.
                                Case 0
                                    ' KNAM_GET must run before the row is written, because its 2 x
                                    ' 6 KNAM values are appended to the client line further down.
                                    Call KNAM_GET(tblCd)

                                    ' The text is rebuilt from empty for every code, even though
                                    ' it does not depend on the code. The code reaches the query
                                    ' only through the @KEY parameter.
                                    SQL = ""
                                    ' The number column joins the two key parts with a hyphen.
                                    ' Example: 1234 and 56789 give 1234-56789. If either part is
                                    ' null the whole join is null, and IFNULL prints an empty
                                    ' string instead.
                                    SQL = SQL & "SELECT IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB00, 0) & " || '-' || " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB00, 1) & ",'') AS '" & "番号" & "'"
                                    ' Both key columns are also output separately, with 0 for
                                    ' null. Their aliases DEFITM(JB00, 0, 3) and DEFITM(JB00, 1,
                                    ' 3) are the names the placeholder branch looks for, so
                                    ' renaming them changes which columns receive the key parts.
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB00, 0) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB00, 0, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB00, 1) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB00, 1, 3) & "'"
                                    ' Each IFNULL fallback follows the kind of column: '' for text
                                    ' columns and 0 for numeric ones. A null therefore never
                                    ' reaches the CSV as a missing field.
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB00, 2) & ",'') AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB00, 2, 3) & "'"
                                    ' A null honorific falls back to 様.
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB00, 29) & ",'様') AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB00, 29, 3) & "'"
                                    ' The upper-line name and honorific use fixed Japanese aliases
                                    ' rather than DEFITM names, so their header text does not
                                    ' depend on DEFITM.
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB00, 32) & ",'') AS '依頼者名(上段)'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB00, 33) & ",'') AS '敬称(上段)'"
                                    ' Both print offsets fall back to 0 when null, so a client
                                    ' with no offsets set still gets a number in these columns.
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB00, 35) & ",0) AS '印字横位置'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB00, 36) & ",0) AS '印字横位置(上段)'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB00, 3) & ",'') AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB00, 3, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB00, 4) & ",'') AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB00, 4, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB00, 5) & ",'') AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB00, 5, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB00, 8) & ",'') AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB00, 8, 3) & "'"
                                    ' Columns 15 and 16 fall back to 0 and column 30 to an empty
                                    ' string, by the same text-or-number rule as the columns
                                    ' above.
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB00, 15) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB00, 15, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB00, 16) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB00, 16, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB00, 30) & ",'') AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB00, 30, 3) & "'"
                                    ' MTNT columns 1 to 4 come from the LEFT JOIN below. They
                                    ' print empty for a client that has no matching MTNT row.
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.MTNT, 1) & ",'') AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.MTNT, 1, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.MTNT, 2) & ",'') AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.MTNT, 2, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.MTNT, 3) & ",'') AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.MTNT, 3, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.MTNT, 4) & ",'') AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.MTNT, 4, 3) & "'"
                                    ' The client table drives the query, so the number of client
                                    ' rows with this key sets the number of lines written for the
                                    ' code.
                                    SQL = SQL & vbCrLf & " FROM " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB00)
                                    ' LEFT JOIN keeps the client row when no MTNT row matches, and
                                    ' the MTNT columns then print empty.
                                    SQL = SQL & vbCrLf & " LEFT JOIN " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.MTNT)
                                    ' Client column 31 is matched to MTNT column 0. If several
                                    ' MTNT rows share that value, the client line is written once
                                    ' for each matching row.
                                    SQL = SQL & vbCrLf & "   ON " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB00, 31) & "=" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.MTNT, 0)
                                    ' Every query matches the key as the two key columns joined
                                    ' with no separator. The codes in PrtCdList must be in that
                                    ' same joined form.
                                    SQL = SQL & vbCrLf & " WHERE " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB00, 0) & " || " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB00, 1) & " = @KEY"

                                Case 1
                                Case 2
                                ' File 3 summarises JB02 for the case, so its lines come from a
                                ' single table with no join.
                                Case 3
                                    '資料現地調査の場合
                                    SQL = ""
                                    ' Grouped by the two key columns, this file gets one line per
                                    ' case with base amounts, quantities and fees per item.
                                    SQL = SQL & "SELECT IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 0) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB02, 0, 3) & "'"
                                    ' Only the two key columns appear outside aggregates. With
                                    ' GROUP BY on them, each result row holds one value for each
                                    ' key column.
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 1) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB02, 1, 3) & "'"
                                    ' For each row, the base amount is the larger of two
                                    ' candidates, and a candidate counts only when its own
                                    ' quantity is above zero. MAX then keeps the largest over all
                                    ' rows of the case. Example: a row with quantity 5 = 2, amount
                                    ' 4 = 1000, quantity 8 = 0 and amount 7 = 3000 gives 1000,
                                    ' because the 3000 has no quantity behind it.
                                    SQL = SQL & vbCrLf & "     , MAX(CASE WHEN (CASE WHEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 5) & ",0) > 0 THEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 4) & ",0) ELSE 0 END)"
                                    ' The comparison is strict. When both candidates are equal,
                                    ' the ELSE branch returns the second one, so a tie still
                                    ' yields that same amount.
                                    SQL = SQL & vbCrLf & "                   > (CASE WHEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 8) & ",0) > 0 THEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 7) & ",0) ELSE 0 END)"
                                    SQL = SQL & vbCrLf & "                THEN (CASE WHEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 5) & ",0) > 0 THEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 4) & ",0) ELSE 0 END)"
                                    ' The outer MAX runs over every row of the case, so the
                                    ' printed base amount is the largest row-level winner.
                                    ' Example: row winners of 1000 and 4000 give 4000.
                                    SQL = SQL & vbCrLf & "                ELSE (CASE WHEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 8) & ",0) > 0 THEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 7) & ",0) ELSE 0 END) END) AS '登記事項基準額'"
                                    ' Quantities from both column pairs are added into one figure
                                    ' over all rows. Example: 2 and 3 on one row plus 1 and 0 on
                                    ' another give 6. The fee sum on the next line works the same
                                    ' way.
                                    SQL = SQL & vbCrLf & "     , SUM(IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 5) & ",0) + IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 8) & ",0)) AS '登記事項数量'"
                                    SQL = SQL & vbCrLf & "     , SUM(IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 6) & ",0) + IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 9) & ",0)) AS '登記事項報酬額'"
                                    ' Map items use the same two-candidate rule with
                                    ' amount/quantity pairs 10/11 and 13/14. Column 10 counts
                                    ' where column 11 is above zero, and column 13 where column 14
                                    ' is above zero.
                                    SQL = SQL & vbCrLf & "     , MAX(CASE WHEN (CASE WHEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 11) & ",0) > 0 THEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 10) & ",0) ELSE 0 END)"
                                    SQL = SQL & vbCrLf & "                   > (CASE WHEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 14) & ",0) > 0 THEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 13) & ",0) ELSE 0 END)"
                                    SQL = SQL & vbCrLf & "                THEN (CASE WHEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 11) & ",0) > 0 THEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 10) & ",0) ELSE 0 END)"
                                    SQL = SQL & vbCrLf & "                ELSE (CASE WHEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 14) & ",0) > 0 THEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 13) & ",0) ELSE 0 END) END) AS '地図類基準額'"
                                    ' Quantities 11 and 14 are added into one map quantity, and
                                    ' fees 12 and 15 into one map fee, over all rows of the case.
                                    SQL = SQL & vbCrLf & "     , SUM(IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 11) & ",0) + IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 14) & ",0)) AS '地図類数量'"
                                    SQL = SQL & vbCrLf & "     , SUM(IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 12) & ",0) + IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 15) & ",0)) AS '地図類報酬額'"
                                    ' Drawing items repeat the pattern once more, with
                                    ' amount/quantity pairs 16/17 and 19/20 and with fees in
                                    ' columns 18 and 21.
                                    SQL = SQL & vbCrLf & "     , MAX(CASE WHEN (CASE WHEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 17) & ",0) > 0 THEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 16) & ",0) ELSE 0 END)"
                                    SQL = SQL & vbCrLf & "                   > (CASE WHEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 20) & ",0) > 0 THEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 19) & ",0) ELSE 0 END)"
                                    SQL = SQL & vbCrLf & "                THEN (CASE WHEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 17) & ",0) > 0 THEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 16) & ",0) ELSE 0 END)"
                                    SQL = SQL & vbCrLf & "                ELSE (CASE WHEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 20) & ",0) > 0 THEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 19) & ",0) ELSE 0 END) END) AS '図面類基準額'"
                                    SQL = SQL & vbCrLf & "     , SUM(IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 17) & ",0) + IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 20) & ",0)) AS '図面類数量'"
                                    SQL = SQL & vbCrLf & "     , SUM(IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 18) & ",0) + IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 21) & ",0)) AS '図面類報酬額'"
                                    ' This is the same rule with a single pair. An amount is taken
                                    ' only from rows whose quantity is above zero, and the largest
                                    ' such amount is kept.
                                    SQL = SQL & vbCrLf & "     , MAX(CASE WHEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 23) & ",0) > 0 THEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 22) & ",0) ELSE 0 END) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB02, 22, 3) & "'"
                                    ' Quantity 23 and fee 24 are summed over every row with no
                                    ' condition. The amount on the line above, by contrast,
                                    ' depends on quantity 23.
                                    SQL = SQL & vbCrLf & "     , SUM(IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 23) & ",0)) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB02, 23, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , SUM(IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 24) & ",0)) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB02, 24, 3) & "'"
                                    ' From here the pattern repeats in threes: amount n counts
                                    ' only where quantity n+1 is above zero, then quantity n+1 is
                                    ' summed, then fee n+2 is summed, for n = 25, 28, 31, 34 and
                                    ' 37. Example: amount 28 counts only where column 29 is above
                                    ' zero.
                                    SQL = SQL & vbCrLf & "     , MAX(CASE WHEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 26) & ",0) > 0 THEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 25) & ",0) ELSE 0 END) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB02, 25, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , SUM(IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 26) & ",0)) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB02, 26, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , SUM(IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 27) & ",0)) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB02, 27, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , MAX(CASE WHEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 29) & ",0) > 0 THEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 28) & ",0) ELSE 0 END) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB02, 28, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , SUM(IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 29) & ",0)) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB02, 29, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , SUM(IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 30) & ",0)) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB02, 30, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , MAX(CASE WHEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 32) & ",0) > 0 THEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 31) & ",0) ELSE 0 END) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB02, 31, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , SUM(IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 32) & ",0)) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB02, 32, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , SUM(IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 33) & ",0)) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB02, 33, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , MAX(CASE WHEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 35) & ",0) > 0 THEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 34) & ",0) ELSE 0 END) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB02, 34, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , SUM(IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 35) & ",0)) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB02, 35, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , SUM(IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 36) & ",0)) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB02, 36, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , MAX(CASE WHEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 38) & ",0) > 0 THEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 37) & ",0) ELSE 0 END) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB02, 37, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , SUM(IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 38) & ",0)) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB02, 38, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , SUM(IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 39) & ",0)) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB02, 39, 3) & "'"
                                    ' JB02 is read on its own with no join, so every column of
                                    ' this file comes from that one table.
                                    SQL = SQL & vbCrLf & "  FROM " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB02)
                                    SQL = SQL & vbCrLf & " WHERE " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 0) & " || " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 1) & " = @KEY"
                                    ' Grouping by the two key columns gives at most one line per
                                    ' case code. This file therefore has one summary line per
                                    ' code, or the zero placeholder line when nothing matches.
                                    SQL = SQL & vbCrLf & "   GROUP BY " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 0) & "," & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB02, 1)
                                ' The adjustment file reads JB03 and, like the research file,
                                ' returns at most one summary line per case code.
                                Case 4
                                    SQL = ""
                                    ' Grouped by the two key columns, this file gets one line per
                                    ' case, with amounts chosen per quantity column.
                                    SQL = SQL & "SELECT IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 0) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB03, 0, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 1) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB03, 1, 3) & "'"
                                    ' Quantity column 4 is summed over the rows that the filter
                                    ' below keeps.
                                    SQL = SQL & vbCrLf & "     , SUM(IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 4) & ",'')) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB03, 4, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , MAX(CASE WHEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 5) & ",0) > 0 THEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 7) & ",0) ELSE 0 END) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB03, 7, 3) & "'"
                                    ' Columns 8, 12, 16 and 20 are summed in full over the kept
                                    ' rows. Each appears right after an amount chosen by MAX.
                                    SQL = SQL & vbCrLf & "     , SUM( IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 8) & ",0)) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB03, 8, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , SUM( IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 9) & ",0)) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB03, 9, 3) & "'"
                                    ' For the later groups, the amount is taken where its own
                                    ' quantity is above zero: column 11 with 9, column 15 with 13,
                                    ' and column 19 with 17. The largest such amount over the kept
                                    ' rows is printed.
                                    SQL = SQL & vbCrLf & "     , MAX(CASE WHEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 9) & ",0) > 0 THEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 11) & ",0) ELSE 0 END) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB03, 11, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , SUM( IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 12) & ",0)) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB03, 12, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , SUM( IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 13) & ",0)) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB03, 13, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , MAX(CASE WHEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 13) & ",0) > 0 THEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 15) & ",0) ELSE 0 END) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB03, 15, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , SUM( IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 16) & ",0)) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB03, 16, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , SUM( IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 17) & ",0)) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB03, 17, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , MAX(CASE WHEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 17) & ",0) > 0 THEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 19) & ",0) ELSE 0 END) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB03, 19, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , SUM( IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 20) & ",0)) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB03, 20, 3) & "'"
                                    SQL = SQL & vbCrLf & "  FROM " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB03)
                                    ' Only rows of the current case reach the sums, because the
                                    ' joined key must equal @KEY.
                                    SQL = SQL & vbCrLf & "  WHERE " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 0) & " || " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 1) & " = @KEY"
                                    ' Records with all four quantity columns zero or null are left
                                    ' out. They neither add to the sums nor supply an amount to
                                    ' MAX.
                                    SQL = SQL & vbCrLf & "    AND (IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 4) & ",0) <> 0 OR IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 9) & ",0) <> 0 OR "
                                    SQL = SQL & vbCrLf & "         IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 13) & ",0) <> 0 OR IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 17) & ",0) <> 0)"
                                    ' Grouping comes after the filter, so a case whose records all
                                    ' have zero quantities returns no row and gets the placeholder
                                    ' line instead.
                                    SQL = SQL & vbCrLf & "  GROUP BY " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 0) & "," & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 1)
                                ' This file reads the same JB03 table as file 4 but writes one
                                ' line per record rather than one summary.
                                Case 5
                                    SQL = ""
                                    SQL = SQL & "SELECT IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 0) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB03, 0, 3) & "'"
                                    ' With no GROUP BY, the key columns repeat on every record
                                    ' line of the case.
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 1) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB03, 1, 3) & "'"
                                    ' There is no GROUP BY here, so every matching record becomes
                                    ' its own line. Each amount is set to 0 when its quantity
                                    ' column is zero.
                                    SQL = SQL & vbCrLf & "     , CASE WHEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 4) & ",0) <> 0 THEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 6) & ",0) ELSE 0 END AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB03, 6, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , CASE WHEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 9) & ",0) <> 0 THEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 10) & ",0) ELSE 0 END AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB03, 10, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , CASE WHEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 13) & ",0) <> 0 THEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 14) & ",0) ELSE 0 END AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB03, 14, 3) & "'"
                                    ' The four amounts come from columns 6, 10, 14 and 18, each
                                    ' tied to its quantity in column 4, 9, 13 or 17.
                                    SQL = SQL & vbCrLf & "     , CASE WHEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 17) & ",0) <> 0 THEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 18) & ",0) ELSE 0 END AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB03, 18, 3) & "'"
                                    ' CNT1 to CNT4 are 1/0 flags, one per quantity column.
                                    ' Example: column 4 = 3 and column 9 = 0 give CNT1 = 1 and
                                    ' CNT2 = 0.
                                    SQL = SQL & vbCrLf & "     , CASE WHEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 4) & ",0) <> 0 THEN 1 ELSE 0 END AS 'CNT1'"
                                    SQL = SQL & vbCrLf & "     , CASE WHEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 9) & ",0) <> 0 THEN 1 ELSE 0 END AS 'CNT2'"
                                    SQL = SQL & vbCrLf & "     , CASE WHEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 13) & ",0) <> 0 THEN 1 ELSE 0 END AS 'CNT3'"
                                    SQL = SQL & vbCrLf & "     , CASE WHEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 17) & ",0) <> 0 THEN 1 ELSE 0 END AS 'CNT4'"
                                    SQL = SQL & vbCrLf & "  FROM " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB03)
                                    SQL = SQL & vbCrLf & "  WHERE " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 0) & " || " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 1) & " = @KEY"
                                    ' The same four-quantity filter as in file 4 applies, so files
                                    ' 4 and 5 are built from the same set of records.
                                    SQL = SQL & vbCrLf & "    AND (IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 4) & ",0) <> 0 OR IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 9) & ",0) <> 0 OR "
                                    SQL = SQL & vbCrLf & "         IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 13) & ",0) <> 0 OR IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB03, 17) & ",0) <> 0)"
                                ' Files 6, 7 and 8 come from the same table and differ only by
                                ' column 4 being '0', '1' or '2'. Column 2 = '1' selects these
                                ' rows, while files 9 to 11 read the same table with column 2 =
                                ' '0'.
                                Case 6, 7, 8
                                    SQL = ""
                                    ' Columns are qualified with the table name because the joined
                                    ' JBSM subquery exposes columns with the same names.
                                    ' Unqualified references to them would be ambiguous.
                                    SQL = SQL & "SELECT IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 0) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB04, 0, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 1) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB04, 1, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 5) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB04, 5, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 6) & ",'') AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB04, 6, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 7) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB04, 7, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 8) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB04, 8, 3) & "'"
                                    ' Column 9 is the amount of each line. The 計 column that
                                    ' follows carries the case total of that same column.
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 9) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB04, 9, 3) & "'"
                                    ' Every detail line carries the case total of column 9 from
                                    ' the JBSM subquery. Example: lines of 1000 and 2500 both show
                                    ' 計 = 3500.
                                    SQL = SQL & vbCrLf & "     , IFNULL( JBSM." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 9) & ",0) AS '計'"
                                    ' The detail table is the left side of the join, so no detail
                                    ' line is lost for lack of a JBSM match. In that case IFNULL
                                    ' writes 0 for 計.
                                    SQL = SQL & vbCrLf & "  FROM " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04)
                                    SQL = SQL & vbCrLf & "  LEFT JOIN "
                                    SQL = SQL & vbCrLf & "  (SELECT "
                                    ' The subquery names its sum after column 9 itself. This is
                                    ' why the outer query can read it back as JBSM followed by the
                                    ' same column name.
                                    SQL = SQL & vbCrLf & "        SUM( IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 9) & ",0)) AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 9) & "'"
                                    SQL = SQL & vbCrLf & "      , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 0) & ",0) AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 0) & "'"
                                    SQL = SQL & vbCrLf & "      , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 1) & ",0) AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 1) & "'"
                                    SQL = SQL & vbCrLf & "   FROM " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04)
                                    ' @KEY appears both here and in the outer WHERE. SQLite binds
                                    ' every use of a named parameter to the same value, so the one
                                    ' parameter added below serves both.
                                    SQL = SQL & vbCrLf & "   WHERE " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 0) & " || " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 1) & " = @KEY"
                                    ' This filter must match the one on the outer query below. If
                                    ' the two drift apart, 計 no longer adds up the lines in the
                                    ' file.
                                    Select Case ii
                                        ' Column 4 = '0', '1' or '2' picks file 6, 7 or 8 in that
                                        ' order, both here and in the outer query.
                                        Case 6
                                            SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 4) & " ='0'"
                                        Case 7
                                            SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 4) & " ='1'"
                                        Case 8
                                            SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 4) & " ='2'"
                                    End Select
                                    SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 2) & " ='1'"
                                    ' Grouping by the two key columns gives JBSM one row per case.
                                    ' The ON clause below attaches that row to every detail row of
                                    ' the case.
                                    SQL = SQL & vbCrLf & "   GROUP BY " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 0) & "," & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 1)
                                    SQL = SQL & vbCrLf & "  ) AS JBSM"
                                    ' The join matches the two key columns one by one, not through
                                    ' the joined text used in the WHERE clauses.
                                    SQL = SQL & vbCrLf & " ON  " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 0) & " = JBSM." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 0)
                                    SQL = SQL & vbCrLf & " AND " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 1) & " = JBSM." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 1)
                                    ' The outer WHERE limits the listing to the current case
                                    ' through the same joined key as the subquery.
                                    SQL = SQL & vbCrLf & " WHERE " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 0) & " || " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 1) & " = @KEY"
                                    ' Column 4 is unqualified here. It resolves to the outer table
                                    ' because JBSM exposes only columns 9, 0 and 1.
                                    Select Case ii
                                        Case 6
                                            SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 4) & " ='0'"
                                        Case 7
                                            SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 4) & " ='1'"
                                        Case 8
                                            SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 4) & " ='2'"
                                    End Select
                                    ' Column 2 = '1' on the outer query matches the same test
                                    ' inside JBSM.
                                    SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 2) & " ='1'"
                                    ' Only the outer query drops rows with column 6 equal to 0, so
                                    ' 計 still includes their column 9 values.
                                    SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 6) & " <> 0"
                                    ' ABS turns column 5 into a number for sorting, so 9 comes
                                    ' before 10 even when the values are stored as text.
                                    SQL = SQL & vbCrLf & "   ORDER BY " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 2) & "," & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 3) & ",ABS(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 5) & ")"
                                ' This has the same shape as files 6 to 8, but with column 2 = '0'
                                ' on both the subquery and the outer query.
                                Case 9, 10, 11
                                    ' Files 9 to 11 use the same column list and join shape as
                                    ' files 6 to 8. Both groups therefore carry the same headers
                                    ' when DEFITM gives the same aliases.
                                    SQL = ""
                                    SQL = SQL & "SELECT IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 0) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB04, 0, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 1) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB04, 1, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 5) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB04, 5, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 6) & ",'') AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB04, 6, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 7) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB04, 7, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 8) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB04, 8, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 9) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB04, 9, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL( JBSM." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 9) & ",0) AS '計'"
                                    SQL = SQL & vbCrLf & "  FROM " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04)
                                    SQL = SQL & vbCrLf & "  LEFT JOIN "
                                    SQL = SQL & vbCrLf & "  (SELECT "
                                    SQL = SQL & vbCrLf & "        SUM( IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 9) & ",0)) AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 9) & "'"
                                    SQL = SQL & vbCrLf & "      , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 0) & ",0) AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 0) & "'"
                                    SQL = SQL & vbCrLf & "      , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 1) & ",0) AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 1) & "'"
                                    SQL = SQL & vbCrLf & "   FROM " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04)
                                    SQL = SQL & vbCrLf & "   WHERE " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 0) & " || " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 1) & " = @KEY"
                                    ' Column 4 picks file 9, 10 or 11 exactly as it picks 6, 7 or
                                    ' 8 in the block above.
                                    Select Case ii
                                        Case 9
                                            SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 4) & " ='0'"
                                        Case 10
                                            SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 4) & " ='1'"
                                        Case 11
                                            SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 4) & " ='2'"
                                    End Select
                                    ' Column 2 = '0' is what separates these rows from files 6 to
                                    ' 8, which require '1'.
                                    SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 2) & " ='0'"
                                    SQL = SQL & vbCrLf & "   GROUP BY " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 0) & "," & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 1)
                                    SQL = SQL & vbCrLf & "  ) AS JBSM"
                                    SQL = SQL & vbCrLf & " ON  " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 0) & " = JBSM." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 0)
                                    SQL = SQL & vbCrLf & " AND " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 1) & " = JBSM." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 1)
                                    SQL = SQL & vbCrLf & " WHERE " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 0) & " || " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 1) & " = @KEY"
                                    Select Case ii
                                        Case 9
                                            SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 4) & " ='0'"
                                        Case 10
                                            SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 4) & " ='1'"
                                        Case 11
                                            SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 4) & " ='2'"
                                    End Select
                                    SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 2) & " ='0'"
                                    ' As in files 6 to 8, the column 6 filter exists only on the
                                    ' outer query.
                                    SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 6) & " <> 0"
                                    ' Rows are sorted by column 2, then column 3, then column 5 as
                                    ' a number.
                                    SQL = SQL & vbCrLf & "   ORDER BY " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 2) & "," & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 3) & ",ABS(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 5) & ")"
                                ' Four files come from one table, split by column 4 = '0' to '3'.
                                ' The split is applied both inside JBSM and on the outer query.
                                Case 12, 13, 14, 15
                                    ' The files for this group read JB05, one file per category in
                                    ' column 4.
                                    SQL = ""
                                    SQL = SQL & "SELECT IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB05) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 0) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB05, 0, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB05) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 1) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB05, 1, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB05) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 5) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB05, 5, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB05) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 6) & ",'') AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB05, 6, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB05) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 7) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB05, 7, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB05) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 8) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB05, 8, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB05) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 9) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB05, 9, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL( JBSM." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 9) & ",0) AS '計'"
                                    SQL = SQL & vbCrLf & "  FROM " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB05)
                                    SQL = SQL & vbCrLf & "  LEFT JOIN "
                                    SQL = SQL & vbCrLf & "  (SELECT "
                                    SQL = SQL & vbCrLf & "        SUM( IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 9) & ",0)) AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 9) & "'"
                                    SQL = SQL & vbCrLf & "      , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 0) & ",0) AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 0) & "'"
                                    SQL = SQL & vbCrLf & "      , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 1) & ",0) AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 1) & "'"
                                    SQL = SQL & vbCrLf & "   FROM " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB05)
                                    SQL = SQL & vbCrLf & "   WHERE " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 0) & " || " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 1) & " = @KEY"
                                    Select Case ii
                                        ' Column 4 values '0' to '3' map to files 12 to 15 in
                                        ' order, here and again in the outer query.
                                        Case 12
                                            SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 4) & " ='0'"
                                        Case 13
                                            SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 4) & " ='1'"
                                        Case 14
                                            SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 4) & " ='2'"
                                        Case 15
                                            SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 4) & " ='3'"
                                    End Select
                                    ' Column 2 = '0' is fixed for all four files, so JB05 rows
                                    ' with any other column 2 value appear in none of them.
                                    SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 2) & " ='0'"
                                    SQL = SQL & vbCrLf & "   GROUP BY " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 0) & "," & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 1)
                                    SQL = SQL & vbCrLf & "  ) AS JBSM"
                                    SQL = SQL & vbCrLf & " ON  " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB05) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 0) & " = JBSM." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 0)
                                    SQL = SQL & vbCrLf & " AND " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB05) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 1) & " = JBSM." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 1)
                                    SQL = SQL & vbCrLf & " WHERE " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB05) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 0) & " || " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB05) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 1) & " = @KEY"
                                    Select Case ii
                                        Case 12
                                            SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 4) & " ='0'"
                                        Case 13
                                            SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 4) & " ='1'"
                                        Case 14
                                            SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 4) & " ='2'"
                                        Case 15
                                            SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 4) & " ='3'"
                                    End Select
                                    SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB05) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 2) & " ='0'"
                                    ' Rows with column 6 equal to 0 stay in 計 but are not listed.
                                    SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB05) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 6) & " <> 0"
                                    SQL = SQL & vbCrLf & "   ORDER BY " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB05) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 2) & "," & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB05) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 3) & ",ABS(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB05) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB05, 5) & ")"
                                ' Three files come from one table, split by column 4 = '0' to '2'.
                                ' The split is applied both inside JBSM and on the outer query.
                                Case 16, 17, 18
                                    ' These files follow files 12 to 14 on the JB06 table, with
                                    ' three categories instead of four.
                                    SQL = ""
                                    SQL = SQL & "SELECT IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB06) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB06, 0) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB06, 0, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB06) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB06, 1) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB06, 1, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB06) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB06, 5) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB06, 5, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB06) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB06, 6) & ",'') AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB06, 6, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB06) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB06, 7) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB06, 7, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB06) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB06, 8) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB06, 8, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB06) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB06, 9) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB06, 9, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL( JBSM." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB06, 9) & ",0) AS '計'"
                                    SQL = SQL & vbCrLf & "  FROM " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB06)
                                    SQL = SQL & vbCrLf & "  LEFT JOIN "
                                    SQL = SQL & vbCrLf & "  (SELECT "
                                    SQL = SQL & vbCrLf & "        SUM( IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB06, 9) & ",0)) AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB06, 9) & "'"
                                    SQL = SQL & vbCrLf & "      , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB06, 0) & ",0) AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB06, 0) & "'"
                                    SQL = SQL & vbCrLf & "      , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB06, 1) & ",0) AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB06, 1) & "'"
                                    SQL = SQL & vbCrLf & "   FROM " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB06)
                                    SQL = SQL & vbCrLf & "   WHERE " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB06, 0) & " || " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB06, 1) & " = @KEY"
                                    Select Case ii
                                        ' Column 4 values '0' to '2' map to files 16 to 18 in
                                        ' order.
                                        Case 16
                                            SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB06, 4) & " ='0'"
                                        Case 17
                                            SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB06, 4) & " ='1'"
                                        Case 18
                                            SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB06, 4) & " ='2'"
                                    End Select
                                    SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB06, 2) & " ='0'"
                                    SQL = SQL & vbCrLf & "   GROUP BY " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB06, 0) & "," & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB06, 1)
                                    SQL = SQL & vbCrLf & "  ) AS JBSM"
                                    SQL = SQL & vbCrLf & " ON  " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB06) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB06, 0) & " = JBSM." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB06, 0)
                                    SQL = SQL & vbCrLf & " AND " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB06) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB06, 1) & " = JBSM." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB06, 1)
                                    SQL = SQL & vbCrLf & " WHERE " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB06) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB06, 0) & " || " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB06) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB06, 1) & " = @KEY"
                                    Select Case ii
                                        Case 16
                                            SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB06, 4) & " ='0'"
                                        Case 17
                                            SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB06, 4) & " ='1'"
                                        Case 18
                                            SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB06, 4) & " ='2'"
                                    End Select
                                    SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB06) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB06, 2) & " ='0'"
                                    SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB06) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB06, 6) & " <> 0"
                                    SQL = SQL & vbCrLf & "   ORDER BY " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB06) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB06, 2) & "," & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB06) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB06, 3) & ",ABS(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB06) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB06, 5) & ")"
                                ' There is no category filter, so all rows of the case go to this
                                ' one file. 計 sums column 10 over all of them, including rows the
                                ' outer query drops because column 6 is 0.
                                Case 19
                                    ' The area file reads JB07 with no category split and lists
                                    ' every kept record of the case.
                                    SQL = ""
                                    SQL = SQL & "SELECT IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB07) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB07, 0) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB07, 0, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB07) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB07, 1) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB07, 1, 3) & "'"
                                    ' Column 2 = '1' prints 建物. Any other value, null included,
                                    ' prints 土地.
                                    SQL = SQL & vbCrLf & "     , CASE " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB07) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB07, 2)
                                    SQL = SQL & vbCrLf & "       WHEN '1' THEN '建物'"
                                    SQL = SQL & vbCrLf & "       ELSE '土地' END AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB07, 2, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB07) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB07, 5) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB07, 5, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB07) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB07, 6) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB07, 6, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB07) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB07, 7) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB07, 7, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB07) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB07, 8) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB07, 8, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB07) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB07, 9) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB07, 9, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB07) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB07, 10) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB07, 10, 3) & "'"
                                    ' Here 計 sums column 10, not column 9 as in the earlier detail
                                    ' files. The amount of each line in column 10 is the value it
                                    ' totals.
                                    SQL = SQL & vbCrLf & "     , IFNULL( JBSM." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB07, 10) & ",0) AS '計'"
                                    SQL = SQL & vbCrLf & "  FROM " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB07)
                                    SQL = SQL & vbCrLf & "  LEFT JOIN "
                                    SQL = SQL & vbCrLf & "  (SELECT "
                                    SQL = SQL & vbCrLf & "        SUM( IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB07, 10) & ",0)) AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB07, 10) & "'"
                                    SQL = SQL & vbCrLf & "      , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB07, 0) & ",0) AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB07, 0) & "'"
                                    SQL = SQL & vbCrLf & "      , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB07, 1) & ",0) AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB07, 1) & "'"
                                    SQL = SQL & vbCrLf & "   FROM " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB07)
                                    SQL = SQL & vbCrLf & "   WHERE " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB07, 0) & " || " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB07, 1) & " = @KEY"
                                    ' JBSM has no filter beyond the key, so it totals column 10
                                    ' over every row of the case.
                                    SQL = SQL & vbCrLf & "   GROUP BY " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB07, 0) & "," & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB07, 1)
                                    SQL = SQL & vbCrLf & "  ) AS JBSM"
                                    SQL = SQL & vbCrLf & " ON  " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB07) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB07, 0) & " = JBSM." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB07, 0)
                                    SQL = SQL & vbCrLf & " AND " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB07) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB07, 1) & " = JBSM." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB07, 1)
                                    SQL = SQL & vbCrLf & " WHERE " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB07) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB07, 0) & " || " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB07) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB07, 1) & " = @KEY"
                                    SQL = SQL & vbCrLf & " AND " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB07) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB07, 6) & " <> 0"
                                    ' Rows are ordered by column 2 first, so land rows and
                                    ' building rows each form one block. They are then ordered by
                                    ' column 3 and by column 5 as a number.
                                    SQL = SQL & vbCrLf & "   ORDER BY " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB07) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB07, 2) & "," & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB07) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB07, 3) & ",ABS(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB07) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB07, 5) & ")"
                                ' Files 20 to 24 share one table. Column 4 = '0' feeds files 20
                                ' and 21, '1' feeds 22, and '2' feeds 23 and 24. The grouped
                                ' queries give one summary line, and the ungrouped ones list each
                                ' row with a non-zero column 6.
                                Case 20
                                    ' The JB08 summary files use plain column names without the
                                    ' table prefix, because no join is involved.
                                    SQL = ""
                                    SQL = SQL & "SELECT IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 0) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB08, 0, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 1) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB08, 1, 3) & "'"
                                    ' Quantity column 6 is summed into one figure per case for
                                    ' category '0'.
                                    SQL = SQL & vbCrLf & "     , SUM(IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 6) & ",'')) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB08, 6, 3) & "'"
                                    ' As in the research file, an amount is taken only from rows
                                    ' whose quantity in column 6 is above zero, and the largest is
                                    ' kept.
                                    SQL = SQL & vbCrLf & "     , MAX(CASE WHEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 6) & ",0) > 0 THEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 8) & ",0) ELSE 0 END) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB08, 8, 3) & "'"
                                    ' Column 9 is summed over every category '0' row of the case,
                                    ' including rows whose quantity is 0.
                                    SQL = SQL & vbCrLf & "     , SUM(IFNULL( " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 9) & ",0)) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB08, 9, 3) & "'"
                                    SQL = SQL & vbCrLf & "  FROM " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB08)
                                    SQL = SQL & vbCrLf & " WHERE " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 0) & " || " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 1) & " = @KEY"
                                    ' Category '0' feeds both this summary and the detail list of
                                    ' file 21.
                                    SQL = SQL & vbCrLf & " AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 4) & " = '0'"
                                    ' Column 4 is fixed by the WHERE clause, so grouping on it
                                    ' still yields one line per case.
                                    SQL = SQL & vbCrLf & "   GROUP BY " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 0) & "," & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 1) & "," & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 4)
                                ' File 21 lists category '0' records one per line, with only the
                                ' key columns and column 7.
                                Case 21
                                    SQL = ""
                                    SQL = SQL & "SELECT IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 0) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB08, 0, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 1) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB08, 1, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 7) & ",'') AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB08, 7, 3) & "'"
                                    SQL = SQL & vbCrLf & "  FROM " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB08)
                                    SQL = SQL & vbCrLf & " WHERE " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 0) & " || " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 1) & " = @KEY"
                                    SQL = SQL & vbCrLf & " AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 4) & " = '0'"
                                    ' Records with column 6 equal to 0 are left out of this
                                    ' listing.
                                    SQL = SQL & vbCrLf & " AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 6) & " <> 0"
                                ' File 22 lists category '1' records with a 計 column, in the same
                                ' shape as files 6 to 8.
                                Case 22
                                    SQL = ""
                                    SQL = SQL & "SELECT IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB08) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 0) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB08, 0, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB08) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 1) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB08, 1, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB08) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 6) & ",'') AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB08, 6, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB08) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 7) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB08, 7, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB08) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 8) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB08, 8, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB08) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 9) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB08, 9, 3) & "'"
                                    ' 計 is the sum of column 9 over every category '1' row of the
                                    ' case.
                                    SQL = SQL & vbCrLf & "     , IFNULL(JBSM." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 9) & ",0) AS '計'"
                                    SQL = SQL & vbCrLf & "  FROM " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB08)
                                    SQL = SQL & vbCrLf & "  LEFT JOIN "
                                    SQL = SQL & vbCrLf & "  (SELECT "
                                    SQL = SQL & vbCrLf & "        SUM( IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 9) & ",0)) AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 9) & "'"
                                    SQL = SQL & vbCrLf & "      , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 0) & ",0) AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 0) & "'"
                                    SQL = SQL & vbCrLf & "      , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 1) & ",0) AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 1) & "'"
                                    SQL = SQL & vbCrLf & "   FROM " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB08)
                                    SQL = SQL & vbCrLf & "   WHERE " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 0) & " || " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 1) & " = @KEY"
                                    ' Only category '1' rows feed JBSM, which matches the outer
                                    ' filter below.
                                    SQL = SQL & vbCrLf & " AND " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB08) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 4) & " = '1'"
                                    SQL = SQL & vbCrLf & "   GROUP BY " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 0) & "," & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 1)
                                    SQL = SQL & vbCrLf & "  ) AS JBSM"
                                    SQL = SQL & vbCrLf & " ON  " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB08) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 0) & " = JBSM." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 0)
                                    SQL = SQL & vbCrLf & " AND " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB08) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 1) & " = JBSM." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 1)
                                    SQL = SQL & vbCrLf & " WHERE " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB08) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 0) & " || " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB08) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 1) & " = @KEY"
                                    SQL = SQL & vbCrLf & " AND " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB08) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 4) & " = '1'"
                                    ' Rows with column 6 equal to 0 are dropped from the listing
                                    ' but still count in 計.
                                    SQL = SQL & vbCrLf & " AND " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB08) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 6) & " <> 0"
                                    ' The CAST to INT makes column 5 sort by number, as ABS does
                                    ' in the other detail files.
                                    SQL = SQL & vbCrLf & "   ORDER BY " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB08) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 0) & "," & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB08) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 1) & "," & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB08) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 3) & "," & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB08) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 4) & ",CAST(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB08) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 5) & " AS INT)"
                                ' File 23 is the category '2' summary, built the same way as file
                                ' 20.
                                Case 23
                                    SQL = ""
                                    SQL = SQL & "SELECT IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 0) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB08, 0, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 1) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB08, 1, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , SUM(IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 6) & ",'')) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB08, 6, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , MAX(CASE WHEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 6) & ",0) > 0 THEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 8) & ",0) ELSE 0 END) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB08, 8, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , SUM(IFNULL( " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 9) & ",0)) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB08, 9, 3) & "'"
                                    SQL = SQL & vbCrLf & "  FROM " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB08)
                                    SQL = SQL & vbCrLf & " WHERE " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 0) & " || " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 1) & " = @KEY"
                                    SQL = SQL & vbCrLf & " AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 4) & " = '2'"
                                    SQL = SQL & vbCrLf & "   GROUP BY " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 0) & "," & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 1) & "," & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 4)
                                ' File 24 is the category '2' detail list, built the same way as
                                ' file 21.
                                Case 24
                                    SQL = ""
                                    SQL = SQL & "SELECT IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 0) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB08, 0, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 1) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB08, 1, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 7) & ",'') AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB08, 7, 3) & "'"
                                    SQL = SQL & vbCrLf & "  FROM " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB08)
                                    SQL = SQL & vbCrLf & " WHERE " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 0) & " || " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 1) & " = @KEY"
                                    SQL = SQL & vbCrLf & " AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 4) & " = '2'"
                                    SQL = SQL & vbCrLf & " AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 6) & " <> 0"
                                ' The application file reads JB09, grouped per pair of column 2
                                ' and column 3, and takes a display name from JB01 or MKOM.
                                Case 25
                                    SQL = ""
                                    SQL = SQL & "SELECT IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB09) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB09, 0) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB09, 0, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB09) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB09, 1) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB09, 1, 3) & "'"
                                    ' Column 2 = '1' prints 建物, and any other value prints 土地.
                                    ' This is the same rule as in the area file.
                                    SQL = SQL & vbCrLf & "      ,CASE " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB09) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB09, 2)
                                    SQL = SQL & vbCrLf & "         WHEN '1' THEN '建物'"
                                    SQL = SQL & vbCrLf & "         ELSE '土地' END AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB09, 2, 3) & "'"
                                    ' Pairs with column 3 at '90' or above take their name from
                                    ' JB01 column 23, matched on all four key columns. All other
                                    ' pairs take it from MKOM column 3.
                                    SQL = SQL & vbCrLf & "     , CASE WHEN IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB09) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB09, 3) & ",0) >= '90' THEN "
                                    SQL = SQL & vbCrLf & "              IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB01) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB01, 23) & ",'') "
                                    SQL = SQL & vbCrLf & "            ELSE "
                                    SQL = SQL & vbCrLf & "              IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.MKOM) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.MKOM, 3) & ",'')"
                                    SQL = SQL & vbCrLf & "       END AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.MKOM, 3, 3) & "'"
                                    ' Column 6 here is the value that the subquery picked from the
                                    ' row whose column 4 is '00'.
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB09) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB09, 6) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB09, 6, 3) & "'"
                                    ' Column 7 is the sum from the subquery. It needs no IFNULL,
                                    ' because nulls were already turned into 0 before summing.
                                    SQL = SQL & vbCrLf & "     ," & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB09) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB09, 7) & " AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB09, 7, 3) & "'"
                                    SQL = SQL & vbCrLf & "  FROM "
                                    ' The subquery collapses the table to one row per case and per
                                    ' column 2/column 3 pair, summing column 7. It is aliased back
                                    ' to the table name so the outer column references still
                                    ' resolve.
                                    SQL = SQL & vbCrLf & "  (SELECT "
                                    SQL = SQL & vbCrLf & "        SUM( IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB09, 7) & ",0)) AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB09, 7) & "'"
                                    SQL = SQL & vbCrLf & "      , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB09, 0) & ",0) AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB09, 0) & "'"
                                    SQL = SQL & vbCrLf & "      , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB09, 1) & ",0) AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB09, 1) & "'"
                                    SQL = SQL & vbCrLf & "      , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB09, 2) & ",0) AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB09, 2) & "'"
                                    ' The grouping columns pass through the subquery so that the
                                    ' joins below can match on them.
                                    SQL = SQL & vbCrLf & "      , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB09, 3) & ",0) AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB09, 3) & "'"
                                    ' Column 6 is taken only from the row whose column 4 is '00',
                                    ' and other rows contribute 0 to MAX. Example: rows '00' =
                                    ' 5000 and '01' = 3000 give 5000.
                                    SQL = SQL & vbCrLf & "      , MAX(CASE WHEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB09, 4) & ",'') = '00' THEN IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB09, 6) & ",0) ELSE 0 END) AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB09, 6) & "'"
                                    SQL = SQL & vbCrLf & "   FROM " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB09)
                                    SQL = SQL & vbCrLf & "   WHERE " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB09, 0) & " || " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB09, 1) & " = @KEY"
                                    ' Grouping by key, column 2 and column 3 merges every row of
                                    ' the same pair. Column 4 only decides which row supplies
                                    ' column 6.
                                    SQL = SQL & vbCrLf & "   GROUP BY " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB09, 0) & "," & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB09, 1) & "," & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB09, 2) & ","
                                    SQL = SQL & vbCrLf & "            " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB09, 3)
                                    SQL = SQL & vbCrLf & "  ) AS " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB09)
                                    ' JB01 is a LEFT JOIN, so a pair with no JB01 row is still
                                    ' listed. Its name then prints empty when column 3 would pick
                                    ' JB01.
                                    SQL = SQL & vbCrLf & " LEFT JOIN " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB01)
                                    SQL = SQL & vbCrLf & "    ON " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB09) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB09, 0) & "=" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB01) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB01, 0)
                                    SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB09) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB09, 1) & "=" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB01) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB01, 1)
                                    SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB09) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB09, 2) & "=" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB01) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB01, 2)
                                    SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB09) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB09, 3) & "=" & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB01) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB01, 3)
                                    SQL = SQL & vbCrLf & " LEFT JOIN " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.MKOM)
                                    ' Only MKOM rows with column 0 = '0' are joined, matched on
                                    ' column 2 and column 3 of the grouped row. When no row
                                    ' matches, the name prints empty.
                                    SQL = SQL & vbCrLf & "   ON  " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.MKOM, 0) & "=  '0'"
                                    SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB09) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB09, 2) & "=" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.MKOM, 1)
                                    SQL = SQL & vbCrLf & "   AND " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB09) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB09, 3) & "=" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.MKOM, 2)
                                    ' Lines are sorted by column 2 and then column 3, so land
                                    ' pairs and building pairs each form one block.
                                    SQL = SQL & vbCrLf & "   ORDER BY " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB09) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB09, 2) & "," & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB09) & "." & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB09, 3)
                                ' File 26 reads JB10 for land rows in category '0', merged per
                                ' pair of column 6 and column 7.
                                Case 26
                                    SQL = ""
                                    SQL = SQL & "SELECT IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 0) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 0, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 1) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 1, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 5) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 5, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 6) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 6, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 7) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 7, 3) & "'"
                                    ' Columns 8 and 9 are totalled over each merged group.
                                    SQL = SQL & vbCrLf & "     , SUM( IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 8) & ",0)) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 8, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , SUM( IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 9) & ",0)) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 9, 3) & "'"
                                    SQL = SQL & vbCrLf & "  FROM " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB10)
                                    SQL = SQL & vbCrLf & " WHERE " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 0) & " || " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 1) & " = @KEY"
                                    ' This selects land rows (column 2 = '0') with column 4 = '0'
                                    ' and a non-zero column 8. Lines with equal column 6 and
                                    ' column 7 are merged, and their columns 8 and 9 are summed.
                                    SQL = SQL & vbCrLf & "  AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 2) & " = '0'"
                                    SQL = SQL & vbCrLf & "  AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 4) & " IN ('0') "
                                    SQL = SQL & vbCrLf & "  AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 8) & " <> 0"
                                    ' Column 5 is neither grouped nor aggregated, so SQLite takes
                                    ' it from one row of each group.
                                    SQL = SQL & vbCrLf & " GROUP BY " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 0) & "," & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 1) & "," & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 6) & ","
                                    SQL = SQL & vbCrLf & "          " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 7)
                                    ' The ordering uses column 4, which the filter already fixes
                                    ' at '0', and then column 5 as a number.
                                    SQL = SQL & vbCrLf & " ORDER BY " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 0) & "," & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 1) & "," & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 4) & ",ABS(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 5) & ")"
                                ' File 27 is the building counterpart of file 26.
                                Case 27
                                    SQL = ""
                                    SQL = SQL & "SELECT IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 0) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 0, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 1) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 1, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 6) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 6, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 7) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 7, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , SUM( IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 8) & " ,0)) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 8, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , SUM( IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 9) & " ,0)) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 9, 3) & "'"
                                    SQL = SQL & vbCrLf & "  FROM " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB10)
                                    SQL = SQL & vbCrLf & " WHERE " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 0) & " || " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 1) & " = @KEY"
                                    ' This is the building counterpart of the previous file, with
                                    ' column 2 = '1'. Here rows are kept when column 9 is
                                    ' non-zero, rather than column 8.
                                    SQL = SQL & vbCrLf & "  AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 2) & " = '1'"
                                    SQL = SQL & vbCrLf & "  AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 4) & " IN ('0') "
                                    SQL = SQL & vbCrLf & "  AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 9) & " <> 0"
                                    SQL = SQL & vbCrLf & " GROUP BY " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 0) & "," & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 1) & "," & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 6) & ","
                                    SQL = SQL & vbCrLf & "          " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 7)
                                    SQL = SQL & vbCrLf & " ORDER BY " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 0) & "," & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 1) & "," & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 4) & ",ABS(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 5) & ")"
                                ' File 28 reads JB10 land rows in category '1'.
                                Case 28
                                    SQL = ""
                                    SQL = SQL & "SELECT IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 0) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 0, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 1) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 1, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 6) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 6, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 7) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 7, 3) & "'"
                                    SQL = SQL & vbCrLf & "     ,  SUM( IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 8) & " ,0)) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 8, 3) & "'"
                                    SQL = SQL & vbCrLf & "     ,  SUM( IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 9) & " ,0)) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 9, 3) & "'"
                                    SQL = SQL & vbCrLf & "  FROM " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB10)
                                    SQL = SQL & vbCrLf & " WHERE " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 0) & " || " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 1) & " = @KEY"
                                    ' These are column 4 = '1' rows on the land side, merged and
                                    ' summed the same way as files 26 and 27.
                                    SQL = SQL & vbCrLf & "  AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 2) & " = '0'"
                                    ' Category '1' is tested with = here, while files 26 and 27
                                    ' use IN ('0'). Both forms check a single value.
                                    SQL = SQL & vbCrLf & "  AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 4) & " = '1'"
                                    SQL = SQL & vbCrLf & "  AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 8) & " <> 0"
                                    SQL = SQL & vbCrLf & " GROUP BY " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 0) & "," & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 1) & "," & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 6) & ","
                                    SQL = SQL & vbCrLf & "          " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 7)
                                    ' This ORDER BY leaves out column 4, which the filter fixes at
                                    ' '1' in any case.
                                    SQL = SQL & vbCrLf & " ORDER BY " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 0) & "," & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 1) & ",ABS(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 5) & ")"
                                ' File 29 reads JB10 building rows in category '1'.
                                Case 29
                                    SQL = ""
                                    SQL = SQL & "SELECT IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 0) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 0, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 1) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 1, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 6) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 6, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 7) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 7, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , SUM( IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 8) & " ,0)) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 8, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , SUM( IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 9) & " ,0)) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 9, 3) & "'"
                                    SQL = SQL & vbCrLf & "  FROM " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB10)
                                    SQL = SQL & vbCrLf & " WHERE " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 0) & " || " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 1) & " = @KEY"
                                    ' These are column 4 = '1' rows on the building side, merged
                                    ' and summed the same way.
                                    SQL = SQL & vbCrLf & "  AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 2) & " = '1'"
                                    SQL = SQL & vbCrLf & "  AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 4) & " = '1'"
                                    ' The building side here keeps rows by column 8, as the land
                                    ' side does, not by column 9 as file 27 does.
                                    SQL = SQL & vbCrLf & "  AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 8) & " <> 0"
                                    SQL = SQL & vbCrLf & " GROUP BY " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 0) & "," & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 1) & "," & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 6) & ","
                                    SQL = SQL & vbCrLf & "          " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 7)
                                    SQL = SQL & vbCrLf & " ORDER BY " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 0) & "," & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 1) & ",ABS(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 5) & ")"
                                ' The travel file reads JB11 and appends the KAI022 setting to
                                ' each line.
                                Case 30
                                    SQL = ""
                                    SQL = SQL & "SELECT IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB11, 0) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB11, 0, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB11, 1) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB11, 1, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , SUM("
                                    ' Only distance above the KAI022 setting counts. Example: with
                                    ' KAI022 = 50, rows of 80 and 30 give 30 + 0 = 30. Val turns
                                    ' the setting into a number that goes straight into the SQL
                                    ' text, and a non-numeric setting becomes 0.
                                    SQL = SQL & vbCrLf & "           CASE WHEN " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB11, 4) & " > " & Val(PELROTEC.ZALBEFENStart.MSTKAI.KAI022) & " THEN " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB11, 4) & " - " & Val(PELROTEC.ZALBEFENStart.MSTKAI.KAI022)
                                    SQL = SQL & vbCrLf & "                ELSE 0 END) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB11, 4, 3) & "'"
                                    ' Columns 5 and 6 are summed in full, with no threshold.
                                    SQL = SQL & vbCrLf & "     , SUM(IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB11, 5) & ",0)) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB11, 5, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , SUM(IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB11, 6) & ",0)) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB11, 6, 3) & "'"
                                    SQL = SQL & vbCrLf & "  FROM " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB11)
                                    ' Only rows of the current case reach the sums.
                                    SQL = SQL & vbCrLf & " WHERE " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB11, 0) & " || " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB11, 1) & " = @KEY"
                                    ' Grouping by the two key columns gives one travel line per
                                    ' case.
                                    SQL = SQL & vbCrLf & "   GROUP BY " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB11, 0) & "," & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB11, 1)
                                ' File 31 lists JB10 land rows in category '2', one line per
                                ' record.
                                Case 31
                                    SQL = ""
                                    SQL = SQL & "SELECT IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 0) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 0, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 1) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 1, 3) & "'"
                                    ' Columns 2 and 3 are printed as raw values here, not mapped
                                    ' to 土地 or 建物.
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 2) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 2, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 3) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 3, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 5) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 5, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 6) & ",'') AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 6, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 7) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 7, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 8) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 8, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 9) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 9, 3) & "'"
                                    SQL = SQL & vbCrLf & "  FROM " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB10)
                                    SQL = SQL & vbCrLf & "  WHERE " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 0) & " || " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 1) & " = @KEY"
                                    ' These are column 4 = '2' rows on the land side, one line per
                                    ' record. Files 31 and 32 differ only by column 2.
                                    SQL = SQL & vbCrLf & "    AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 2) & " = '0'"
                                    SQL = SQL & vbCrLf & "    AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 4) & " = '2'"
                                    ' Rows are kept when column 9 is non-zero. There is no
                                    ' grouping, so each kept record becomes its own line.
                                    SQL = SQL & vbCrLf & "    AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 9) & " <> 0"
                                    ' Rows are sorted by column 2, then column 3, then column 5 as
                                    ' a number.
                                    SQL = SQL & vbCrLf & "  ORDER BY " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 2) & "," & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 3) & ",ABS(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 5) & ")"
                                ' File 32 lists JB10 building rows in category '2'.
                                Case 32
                                    SQL = ""
                                    SQL = SQL & "SELECT IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 0) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 0, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 1) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 1, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 2) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 2, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 3) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 3, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 5) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 5, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 6) & ",'') AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 6, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 7) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 7, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 8) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 8, 3) & "'"
                                    SQL = SQL & vbCrLf & "     , IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 9) & ",0) AS '" & PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB10, 9, 3) & "'"
                                    SQL = SQL & vbCrLf & "  FROM " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB10)
                                    SQL = SQL & vbCrLf & "  WHERE " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 0) & " || " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 1) & " = @KEY"
                                    ' Column 2 = '1' is the only difference from file 31.
                                    SQL = SQL & vbCrLf & "    AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 2) & " = '1'"
                                    SQL = SQL & vbCrLf & "    AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 4) & " = '2'"
                                    SQL = SQL & vbCrLf & "    AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 9) & " <> 0"
                                    SQL = SQL & vbCrLf & "  ORDER BY " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 2) & "," & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 3) & ",ABS(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB10, 5) & ")"
                            End Select

                            ' Everything up to End Using is covered by one handler. A failure in
                            ' running the query, reading or writing for any code therefore ends
                            ' the whole export.
                            Try
                                ' Refresh repaints the label at once, because the query and the
                                ' write loop run on the UI thread.
                                lbl.Text = "データ読み込み中です…"
                                lbl.Refresh()

                                ' The command text is replaced for each code, even though it is
                                ' the same for all codes of one file.
                                cm.CommandText = SQL
                                ' Clearing first keeps a single @KEY parameter, bound to the
                                ' current code.
                                cm.Parameters.Clear()
                                ' AddWithValue binds tblCd as text, and the joined key columns in
                                ' the WHERE clauses yield text too, so the match is a string
                                ' comparison. Example: code 123456789 matches key parts 1234 and
                                ' 56789.
                                cm.Parameters.AddWithValue("@KEY", tblCd)

                                ' Using closes the reader before the command text is replaced for
                                ' the next code.
                                Using dr As SQLiteDataReader = cm.ExecuteReader     'DB Read

                                    ' This is the index of the last column, and the loops below
                                    ' run from 0 to it inclusive.
                                    Dim cnt_a As Integer = dr.FieldCount - 1
                                    'ヘッダ
                                    If jj = 0 Then
                                        ' The header comes from the column names of the first
                                        ' code's result. Every code of the same file runs the same
                                        ' SQL text, so one header fits all lines.
                                        mstrPrint = ""
                                        ' The reader reports column names even when it has no
                                        ' rows. The header is therefore written even if the first
                                        ' code matches nothing, and the placeholder branch relies
                                        ' on the same behaviour.
                                        For cCNT = 0 To cnt_a
                                            cNAM = dr.GetName(cCNT)
                                            ' The name is wrapped in quotes with embedded quotes
                                            ' doubled. Example: a"b becomes "a""b".
                                            cNAM = """" & cNAM.Replace("""", """""") & """"
                                            ' Every header name is quoted, whatever the type of
                                            ' its column.
                                            mstrPrint = mstrPrint & cNAM & ","
                                        Next
                                        ' Files 0 and 30 get extra header names so that they line
                                        ' up with the values appended after the query columns in
                                        ' their data lines.
                                        Select Case ii
                                            Case 0
                                                ' The twelve headers 事件名01 to 事件名12 line up with the
                                                ' 2 x 6 KNAM values appended to each row, in order
                                                ' of i then j.
                                                For i = 1 To 12
                                                    ' Format with 00 pads the number to two digits,
                                                    ' giving 事件名01 up to 事件名12.
                                                    mstrPrint = mstrPrint & "事件名" & Format(i, "00") & ","
                                                Next i
                                                ' These five headers are matched in order by the
                                                ' five values appended after KNAM: PrtKbn4, the
                                                ' date, the date flag, PrtKbn and SW.
                                                mstrPrint = mstrPrint & "再発行,日付,日付有無,色指定,タイトル設定,"
                                            ' The travel file gets one extra header for the
                                            ' setting appended to its lines.
                                            Case 30
                                                ' This is the header for the KAI022 value appended
                                                ' to each travel line.
                                                mstrPrint = mstrPrint & "基準距離,"
                                        End Select
                                        ' 最後のカンマを消去してプリント実行
                                        mstrPrint = Left(mstrPrint, Len(mstrPrint) - 1)
                                        ' PrintLine ends the line after the joined fields.
                                        PrintLine(fn, mstrPrint)

                                    End If

                                    ' RecCNT starts again for each code.
                                    RecCNT = 0
                                    ' HasRows decides between writing each data row and writing
                                    ' the single placeholder line.
                                    If dr.HasRows Then
                                        ' Each Read moves on by one row. The loop ends after the
                                        ' last row or when the stop check leaves it.
                                        While dr.Read
                                            ' DoEvents lets the window handle input during the
                                            ' loop, which is how PrtStp can be set while rows are
                                            ' being written.
                                            System.Windows.Forms.Application.DoEvents()
                                            ' PrtStp is checked once per row, before the row is
                                            ' written. A stop therefore takes effect between rows
                                            ' and never partway through a line.
                                            If PELROTEC.BSCSHR.PrtStp = 1 Then
                                                ' When StpChkFnc returns 0, only this While ends.
                                                ' The next code and the remaining files are still
                                                ' written, and PrtStp stays 1 so the check runs
                                                ' again at the next row. Any other result resets
                                                ' PrtStp and writing goes on.
                                                If PELROTEC.BSCPRT.StpChkFnc() = 0 Then Exit While
                                                ' Reaching this line means the stop was not
                                                ' confirmed, so the flag is cleared and the current
                                                ' row is still written.
                                                PELROTEC.BSCSHR.PrtStp = 0
                                            End If
                                            mstrPrint = ""
                                            ' Each value is looked up by its column name, not by
                                            ' position. The aliases within one query therefore
                                            ' need to be distinct for every column to print its
                                            ' own value.
                                            For cCNT = 0 To cnt_a
                                                ' A null field reads as DBNull, whose ToString is an
                                                ' empty string.
                                                Dim column_value As String = dr(dr.GetName(cCNT)).ToString()

                                                '文字列をCSV向けにエスケープ
                                                If dr.GetFieldType(cCNT).Name = "String" Then
                                                    ' Only columns that the reader types as String are
                                                    ' quoted. Example: the text abc becomes "abc", while
                                                    ' the number 1500 stays 1500.
                                                    column_value = """" & column_value.Replace("""", """""") & """"
                                                Else
                                                    ' A number contains no quotes, so this replace
                                                    ' leaves it unchanged and it is written without
                                                    ' quotes.
                                                    column_value = column_value.Replace("""", """""")
                                                End If
                                                mstrPrint = mstrPrint & column_value & ","
                                            Next
                                            Select Case ii
                                                Case 0
                                                    ' KNAM is appended row by row, from (0,0) to (0,5)
                                                    ' and then from (1,0) to (1,5). The values are
                                                    ' written without quotes.
                                                    For i = 0 To 1
                                                        For j = 0 To 5
                                                            mstrPrint = mstrPrint & KNAM(i, j) & ","
                                                        Next j
                                                    Next i
                                                    ' PrtKbn4 fills the 再発行 column.
                                                    mstrPrint = mstrPrint & PELROTEC.BSCSHR.PrtKbn4 & ","
                                                    ' A date entry that is empty or 0 prints today's era
                                                    ' with blank year, month and day, plus flag 1.
                                                    ' Otherwise the stored date is printed with flag 0.
                                                    ' PrtDateList is indexed by jj, so it needs an entry
                                                    ' for every code in PrtCdList.
                                                    If Val(PELROTEC.BSCSHR.PrtDateList(jj)) = 0 Then
                                                        TxtDate = Format(System.DateTime.Today, "yyyyMMdd")
                                                        mstrPrint = mstrPrint & PELROTEC.ZALBEFENStart.TxtObj.DateFmtFnc(TxtDate, "ggg") & "   年    月    日,1,"
                                                    Else
                                                        ' The stored date is written unchanged and without
                                                        ' quotes.
                                                        mstrPrint = mstrPrint & PELROTEC.BSCSHR.PrtDateList(jj) & ",0,"
                                                    End If
                                                    ' PrtKbn fills the 色指定 column.
                                                    mstrPrint = mstrPrint & PELROTEC.BSCSHR.PrtKbn & ","
                                                    ' SW is written unchanged as the last column of each
                                                    ' client line.
                                                    mstrPrint = mstrPrint & SW & ","
                                                ' Travel lines get one extra column to match the
                                                ' 基準距離 header.
                                                Case 30
                                                    ' The raw KAI022 text is written here, while the
                                                    ' query used Val of it.
                                                    mstrPrint = mstrPrint & PELROTEC.ZALBEFENStart.MSTKAI.KAI022 & ","
                                            End Select
                                            ' 最後のカンマを消去してプリント実行
                                            mstrPrint = Left(mstrPrint, Len(mstrPrint) - 1)
                                            ' Each row of the reader becomes exactly one CSV line.
                                            PrintLine(fn, mstrPrint)

                                            ' RecCNT counts the data lines for this code.
                                            RecCNT = RecCNT + 1
                                            ' PrtOutFlg becomes 1 once any data line has been
                                            ' written.
                                            PELROTEC.BSCSHR.PrtOutFlg = 1
                                        End While
                                    Else
                                        ' A code with no rows still gets one line, so every file
                                        ' has a line per code. The two key columns are filled from
                                        ' the code, and every other column is an empty string or
                                        ' 0.
                                        mstrPrint = ""
                                        ' The reader still exposes the column names and types
                                        ' here, so the placeholder line gets one field for each
                                        ' column of the query.
                                        For cCNT = 0 To cnt_a
                                            KFNAM = dr.GetName(cCNT)
                                            Select Case KFNAM
                                                ' Matching is by exact name against the client key
                                                ' aliases. In files whose key aliases differ from
                                                ' these, the key columns fall to Case Else and get
                                                ' "" or 0.
                                                Case PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB00, 0, 3)
                                                    ' The first 4 characters of the code fill the first
                                                    ' key column, and the last 5 fill the second.
                                                    ' Example: 123456789 gives 1234 and 56789.
                                                    mstrPrint = mstrPrint & """" & Left(tblCd, 4).Replace("""", """""") & ""","
                                                ' The second key alias receives the last five
                                                ' characters of the code, in quotes.
                                                Case PELROTEC.BSCSHR.DEFITM(PELROTEC.BSCSHR.JB00, 1, 3)
                                                    ' Right takes the last 5 characters whatever the
                                                    ' length of the code. Example: a 10-character code
                                                    ' 1234567890 gives 67890.
                                                    mstrPrint = mstrPrint & """" & Right(tblCd, 5).Replace("""", """""") & ""","
                                                Case Else
                                                    If dr.GetFieldType(cCNT).Name = "String" Then
                                                        ' Text columns get an empty quoted field, written as
                                                        ' "".
                                                        mstrPrint = mstrPrint & """" & "".Replace("""", """""") & ""","
                                                    Else
                                                        ' Columns of any other type get a bare 0.
                                                        mstrPrint = mstrPrint & CInt(0).ToString().Replace("""", """""") & ","
                                                    End If
                                            End Select
                                        Next
                                        ' 最後のカンマを消去してプリント実行
                                        mstrPrint = Left(mstrPrint, Len(mstrPrint) - 1)
                                        ' Writing the placeholder means each code shows up in the
                                        ' file even when it has no data.
                                        PrintLine(fn, mstrPrint)

                                        ' The placeholder counts as one line for this code.
                                        RecCNT = RecCNT + 1

                                        ' The placeholder line also sets PrtOutFlg to 1.
                                        PELROTEC.BSCSHR.PrtOutFlg = 1
                                    End If

                                End Using

                            Catch ex As Exception
                                ' Any error while querying or writing shows the full exception,
                                ' closes the current file and ends the export. Files after this
                                ' one are not created.
                                PELROTEC.ZALBEFENStart.DlgTTL = "システムエラー"
                                ' ex.ToString includes the exception type, its message and the
                                ' stack trace, so the dialog shows where the failure happened.
                                PELROTEC.ZALBEFENStart.DlgMSG = "データベース例外" & vbCrLf & ex.ToString
                                PELROTEC.ZALBEFENStart.DlgDEF = vbCritical
                                MsgBox(PELROTEC.ZALBEFENStart.DlgMSG, PELROTEC.ZALBEFENStart.DlgDEF, PELROTEC.ZALBEFENStart.DlgTTL)
                                ' Closing here is needed because Return skips the FileClose at the
                                ' end of the file loop. The file keeps the lines written before
                                ' the error.
                                FileClose(fn)
                                ' Return leaves both Using blocks, which closes the command and
                                ' the connection.
                                Return
                            End Try
                        Next
                    Else
                        ' The totals file has one line per code, taken from clsJiken instead of a
                        ' query.
                        For jj = 0 To PELROTEC.BSCSHR.PrtCdList.Count - 1
                            '受付番号ループ
                            If jj = 0 Then
                                ' This fixed header has 19 columns, in the same order as the two
                                ' key fields and 17 amounts written for each code below.
                                mstrPrint = ""
                                ' Each header name is written between quotes, which are doubled
                                ' inside the string literal.
                                mstrPrint = mstrPrint & """処理年度"","
                                mstrPrint = mstrPrint & """受付番号"","
                                mstrPrint = mstrPrint & """資料調査等計"","
                                mstrPrint = mstrPrint & """調査業務計"","
                                mstrPrint = mstrPrint & """測量業務計"","
                                mstrPrint = mstrPrint & """申請手続業務計"","
                                mstrPrint = mstrPrint & """書類作成等計"","
                                mstrPrint = mstrPrint & """その他計"","
                                mstrPrint = mstrPrint & """値引額"","
                                mstrPrint = mstrPrint & """合計報酬額"","
                                mstrPrint = mstrPrint & """消費税区分"","
                                mstrPrint = mstrPrint & """消費税率"","
                                mstrPrint = mstrPrint & """消費税額"","
                                mstrPrint = mstrPrint & """源泉所得税区分"","
                                mstrPrint = mstrPrint & """源泉所得税率"","
                                mstrPrint = mstrPrint & """源泉所得税額"","
                                mstrPrint = mstrPrint & """差引金額"","
                                mstrPrint = mstrPrint & """立替金合計"","
                                ' 総合計 is the last header, and its value comes from GOUKEI below.
                                mstrPrint = mstrPrint & """総合計"","
                                ' 最後のカンマを消去してプリント実行
                                mstrPrint = Left(mstrPrint, Len(mstrPrint) - 1)
                                ' The header is written once, before the line for the first code.
                                PrintLine(fn, mstrPrint)
                            End If
                            ' The code is taken from the list directly here, without CStr.
                            tblCd = PELROTEC.BSCSHR.PrtCdList(jj)
                            ' A new clsJiken is created per code, so no figures carry over from
                            ' the previous case.
                            Dim fncls As New PELROTEC.clsJiken
                            ' The key is split into 4 characters, then up to 6. Example:
                            ' 1234567890 gives 1234 and 567890.
                            fncls.KeyNendo = Mid(tblCd, 1, 4)
                            fncls.KeyNumber = Mid(tblCd, 5, 6)
                            ' Read is called after both key parts are set. The JikenGoukei values
                            ' written below are read only after it returns.
                            fncls.Read()

                            mstrPrint = ""
                            ' The first key part is quoted and taken from the same four characters
                            ' used for KeyNendo.
                            mstrPrint = mstrPrint & """" & Mid(tblCd, 1, 4) & ""","
                            mstrPrint = mstrPrint & """" & Mid(tblCd, 5, 5) & ""","

                            ' All amounts from here on come from JikenGoukei of the case just
                            ' read.
                            With fncls.JikenGoukei
                                ' Amounts are appended bare, as numbers. The next two columns
                                ' group JB02 + JB03 + JB04_1 and JB04_0 + JB05 to JB08. These are
                                ' the same groupings as steps 0 and 1 of SeiKyu_Keisan, so both
                                ' places need to change together to stay consistent.
                                mstrPrint = mstrPrint & .JB02 & ","
                                ' 調査業務計 includes JB02 again, so the value in 資料調査等計 is also part
                                ' of it. Example: JB02 1000, JB03 2000 and JB04_1 500 give 3500.
                                mstrPrint = mstrPrint & (.JB02 + .JB03 + .JB04_1) & ","
                                ' JB04 is split: JB04_1 counts toward 調査業務計 above, and JB04_0
                                ' counts toward 測量業務計 here.
                                mstrPrint = mstrPrint & (.JB04_0 + .JB05 + .JB06 + .JB07 + .JB08) & ","
                                ' JB09 and JB10 each get a column of their own, just as they form
                                ' steps 2 and 3 of SeiKyu_Keisan.
                                mstrPrint = mstrPrint & .JB09 & ","
                                mstrPrint = mstrPrint & .JB10 & ","
                                ' SONOTA is a single stored field here, whereas SeiKyu_Keisan
                                ' receives the two other-cost amounts as separate arguments.
                                mstrPrint = mstrPrint & .SONOTA & ","
                                ' NEBIKI is the discount that SeiKyu_Keisan subtracts from
                                ' Subtotal. Here it is written as stored.
                                mstrPrint = mstrPrint & .NEBIKI & ","
                                mstrPrint = mstrPrint & .SYOKEI & ","
                                ' TaxKbn is the flag that SeiKyu_Keisan reads to decide whether
                                ' tax is contained in Subtotal (0) or worked out on top of it
                                ' (other values). Here it is written as a number.
                                mstrPrint = mstrPrint & .TaxKbn & ","
                                ' TaxRitu is the percentage that SeiKyu_Keisan uses for the tax of
                                ' each party.
                                mstrPrint = mstrPrint & .TaxRitu & ","
                                ' SYOTAX is the case tax that SeiKyu_Keisan shares out in its last
                                ' step.
                                mstrPrint = mstrPrint & .SYOTAX & ","
                                ' HojinKbn is the flag that turns on withholding in SeiKyu_Keisan
                                ' when it is 1.
                                mstrPrint = mstrPrint & .HojinKbn & ","
                                ' The withholding rate comes from the KAI019 setting, not from the
                                ' case.
                                mstrPrint = mstrPrint & PELROTEC.ZALBEFENStart.MSTKAI.KAI019 & ","
                                ' STKTAX is written as stored. This method does not work it out
                                ' again.
                                mstrPrint = mstrPrint & .STKTAX & ","
                                ' CHUKEI, TATEKAE and GOUKEI follow in the order of the headers
                                ' 差引金額, 立替金合計 and 総合計.
                                mstrPrint = mstrPrint & .CHUKEI & ","
                                mstrPrint = mstrPrint & .TATEKAE & ","
                                mstrPrint = mstrPrint & .GOUKEI & ","
                            End With
                            ' 最後のカンマを消去してプリント実行
                            mstrPrint = Left(mstrPrint, Len(mstrPrint) - 1)
                            ' One line is written for each code in PrtCdList, whatever values Read
                            ' leaves in JikenGoukei.
                            PrintLine(fn, mstrPrint)
                            tblCd = PELROTEC.BSCSHR.PrtCdList(jj)
                        Next jj
                    End If
                    ' Each file is closed before the next index calls FreeFile and opens its own
                    ' file.
                    FileClose(fn)
                Next ii

            End Using
        End Using

    End Sub
End Class
