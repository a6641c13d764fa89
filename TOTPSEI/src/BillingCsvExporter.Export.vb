Imports PELROTEC
Imports System.Data.SQLite

Partial Public Class BillingCsvExporter
    '-----------------------------------------------------------------------------------------------
    '   関数(ExportBillingCsv)            : データロード後出力処理
    '   機能       　                     : myReader より、データを取得し、ＣＳＶファイルを出力
    '   引数I/O    　                     : I/P    ： SW  (1:控)
    '                                                 lbl (進捗表示ラベル)
    '                                       O/P    ： なし
    '   返り値     　                     : なし
    '-----------------------------------------------------------------------------------------------
    Public Shared Sub ExportBillingCsv(ByVal SW As Integer, ByRef lbl As System.Windows.Forms.Label)


        ' Writes nine CSV files, one per pass of MainLpCnt. Each file holds every key in
        ' BSCSHR.PrtCdList in list order. PrtIrai, PrtSeiGinkou and PrtDateList are read
        ' with the same index i, so all of them must run parallel to PrtCdList. SW = 1 switches
        ' the document titles to the (控) form. lbl shows progress.
        Dim FileNum As Integer
        ' Each CSV line is built up in strOut with a trailing comma after every field. That last
        ' comma is cut off with Left(strOut, Len(strOut) - 1) just before PrintLine. The header
        ' line for a pass is built the same way, from the reader's column names.
        Dim strOut As String = ""                                               ' ＣＳＶＦ書込み文字
        Dim w_KENSUU As Integer                                                 ' 出力済件数

        ' Holds the SQL text for one key in one pass. Each Case below rebuilds it from scratch,
        ' and it is handed to myCommand.CommandText inside the Try just before ExecuteReader.
        Dim w_CmdReadStr As String

        ' These three lists are filled one entry per key in passes 1, 3 and 4, and read by key
        ' index in passes 4 and 7.
        Dim TYOUSYOTOKLst As New List(Of Long)
        ' KOUSYOTOKLst(i) is passed to SeiKyu_Keisan in pass 4 as the second total, after
        ' TYOUSYOTOKLst(i). Both must already hold an entry for key i when pass 4 reaches that
        ' key.
        Dim KOUSYOTOKLst As New List(Of Long)
        ' Holds the lowest start number read from column 開始受託番号 in pass 4, one per key. Pass 7
        ' compares each row's start and end numbers against S_JUTAKULst(i) to decide which part of
        ' a range to print.
        Dim S_JUTAKULst As New List(Of Long)
        ' Column index for the placeholder lines written when a key has no rows. It is declared
        ' Long, so it is narrowed with CInt for GetName and GetFieldType.
        Dim cIdx As Long
        ' Shared by the header loop and the names-pass output loop. Both run from 0 to w_Num, the
        ' last column index of the current reader.
        Dim index As Integer
        ' Requester index used while building SQL for passes 5 to 8. It is written into the text
        ' as the literal 依頼者No value and into the @gin parameter names, so it starts at 0 for each
        ' key.
        Dim w_cntl As Long
        ' Position within PrtSeiGinkou(i) for the extra bank codes of pass 8. It starts at 1
        ' because entry 0 is always bound before that loop.
        Dim w_cntr As Integer
        ' Pass 4 replaces this object for every key and calls Read before the query. The rows of
        ' that key then use its JikenGoukei tax fields and pass it to SeiKyu_Keisan.
        Dim cJiken As New PELROTEC.clsJiken

        '初期処理
        ReDim BSCSHR.mFileNameH(8)                  ' ファイル名
        ' Adds a separator only when PrpPath lacks a trailing backslash. For example, "C:\prp"
        ' becomes "C:\prp\請求書_" & KAI042 & ".wfr".
        If Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Trim(ZALBEFENStart.appSettings.PrpPath), 1) <> "\" Then  ' 最後に￥マーク有無チェック
            ' uFileName is set once, before any pass runs. Nothing later in this method changes
            ' it. KAI042 is inserted through String.Format, so an empty value gives "請求書_.wfr".
            BSCSHR.uFileName = Microsoft.VisualBasic.Trim(ZALBEFENStart.appSettings.PrpPath) & String.Format("\請求書_{0}.wfr", ZALBEFENStart.MSTKAI.KAI042)
        Else                                        ' 最後に￥マークあり
            ' PrpPath already ends in a backslash here, so the file name is appended directly. For
            ' example, "C:\prp\" gives "C:\prp\請求書_" & KAI042 & ".wfr".
            BSCSHR.uFileName = Microsoft.VisualBasic.Trim(ZALBEFENStart.appSettings.PrpPath) & String.Format("請求書_{0}.wfr", ZALBEFENStart.MSTKAI.KAI042)
        End If

        ' Must equal the number of Select Case branches and the size of mFileNameH (ReDim 8 gives
        ' slots 0..8).
        Const w_PrtMst As Integer = 9           ' マスター数
        ' The pass order cannot change. Passes 1 and 3 fill lists that pass 4 reads, and pass 4
        ' fills the list that pass 7 reads, each by the key index i.
        Dim MainLpCnt As Integer = 0                        ' Mainループカウンタ

        ' Current key from PrtCdList. The code treats it as four leading characters and five
        ' trailing characters. For example, "123400015" gives Left 4 "1234" and Right 5 "00015".
        Dim w_tName As String

        ' データベース・コネクションの作成
        Using myConnection As New SQLiteConnection(ZALBEFENStart.GetConnectionString())
            ' A single connection and a single command serve all nine passes. The Using blocks
            ' dispose both even when an error path leaves through Exit Sub.
            myConnection.Open()

            ' データベース・コマンドの作成
            Using myCommand As SQLiteCommand = myConnection.CreateCommand()

                '       （２）印刷データ取得
                For MainLpCnt = 0 To w_PrtMst - 1           ' MainLoop

                    ' G_FIL_NAM is a shared BSCSHR field. It names the CSV file for this pass and
                    ' keeps the last pass's name after the method returns.
                    Select Case MainLpCnt
                        Case 0      '○その他１名称
                            BSCSHR.G_FIL_NAM = "その他１名称"
                        Case 1      '○その他１計
                            BSCSHR.G_FIL_NAM = "その他１計"
                        Case 2      '○その他２名称
                            BSCSHR.G_FIL_NAM = "その他２名称"
                        Case 3      '○その他２計
                            BSCSHR.G_FIL_NAM = "その他２計"
                        Case 4      '請求書
                            ' The 請求書ベース file gets one line per requester for each key. Each line
                            ' is the reader's columns followed by the 32 computed values listed in
                            ' the pass 4 header.
                            BSCSHR.G_FIL_NAM = "請求書ベース"
                        Case 5      '請求書
                            BSCSHR.G_FIL_NAM = "請求書事件名土地"
                        Case 6      '請求書
                            BSCSHR.G_FIL_NAM = "請求書事件名建物"
                        Case 7      '請求書
                            BSCSHR.G_FIL_NAM = "請求書受託番号"
                        Case 8      '請求書
                            BSCSHR.G_FIL_NAM = "請求書銀行口座"
                    End Select

                    ' Same separator rule for the output folder. For example, "C:\out" with pass 4
                    ' gives "C:\out\請求書ベース.csv".
                    If Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Trim(ZALBEFENStart.appSettings.OutPath), 1) <> "\" Then  ' 最後に￥マーク有無チェック
                        ' mFileNameH keeps the path of each pass's file after this method returns.
                        ' BSCSELF saves and restores these names around its print loop and blanks
                        ' slots 0 to 8 afterwards.
                        BSCSHR.mFileNameH(MainLpCnt) = Microsoft.VisualBasic.Trim(ZALBEFENStart.appSettings.OutPath) & "\" & Microsoft.VisualBasic.Trim(BSCSHR.G_FIL_NAM) & ".csv"
                    Else    ' 最後に￥マークあり

                        ' OutPath already ends in a backslash, so no separator is added. For
                        ' example, "C:\out\" with pass 0 gives "C:\out\その他１名称.csv".
                        BSCSHR.mFileNameH(MainLpCnt) = Microsoft.VisualBasic.Trim(ZALBEFENStart.appSettings.OutPath) & Microsoft.VisualBasic.Trim(BSCSHR.G_FIL_NAM) & ".csv"
                    End If                      ' 最後に￥マークチェック

                    ' 既存ファイル削除
                    Try
                        ' File.Delete raises no error when the file does not exist. A locked file
                        ' or a bad folder ends the whole export, and files from earlier passes
                        ' stay written.
                        System.IO.File.Delete(BSCSHR.mFileNameH(MainLpCnt))
                    Catch ex As Exception
                        ' The dialog title, text and style are stored in shared ZALBEFENStart
                        ' fields before MsgBox shows them. The failing path is appended to the
                        ' message.
                        ZALBEFENStart.DlgTTL = "システムエラー"
                        ZALBEFENStart.DlgMSG = "ファイルの削除に失敗しました。" & BSCSHR.mFileNameH(MainLpCnt)
                        ZALBEFENStart.DlgDEF = vbOKOnly + vbCritical
                        MsgBox(ZALBEFENStart.DlgMSG, ZALBEFENStart.DlgDEF, ZALBEFENStart.DlgTTL)
                        ' No file is open yet for this pass, and earlier passes already closed
                        ' theirs, so leaving here needs no FileClose. PrtOutFlg may already be 1
                        ' from an earlier pass. BSCSELF tests that flag after this method returns.
                        Exit Sub
                    End Try

                    ' ファイルオープン
                    Try
                        ' FreeFile gives the next unused file number for the VB file functions. It
                        ' is used by PrintLine and FileClose until this pass ends.
                        FileNum = FreeFile()
                        ' OpenMode.Output creates the file. The same file number is reused for the
                        ' next pass after FileClose.
                        FileOpen(FileNum, BSCSHR.mFileNameH(MainLpCnt), OpenMode.Output)
                    Catch ex As Exception
                        ZALBEFENStart.DlgTTL = "システムエラー"
                        ZALBEFENStart.DlgMSG = "ファイルＯＰＥＮに失敗しました。" & BSCSHR.mFileNameH(MainLpCnt)
                        ZALBEFENStart.DlgDEF = vbOKOnly + vbCritical
                        MsgBox(ZALBEFENStart.DlgMSG, ZALBEFENStart.DlgDEF, ZALBEFENStart.DlgTTL)
                        ' Leaving here ends the remaining passes. Any files from earlier passes
                        ' stay on disk and keep their paths in mFileNameH.
                        Exit Sub
                    End Try

                    ' The header is written only while i is 0. With an empty PrtCdList, no query
                    ' runs and every file is created empty, with no header line.
                    For i = 0 To BSCSHR.PrtCdList.Count - 1

                        ' Compared in SQL with the two key columns joined by ||. The whole key
                        ' must therefore match their concatenation exactly.
                        w_tName = BSCSHR.PrtCdList(i)

                        ' The command object is shared by every key and pass, so parameters from
                        ' the previous query (including the @gin names) must be cleared first.
                        myCommand.Parameters.Clear()
                        ' @tName is added first after each Clear. Passes 3 and 8 then add @tNendo
                        ' and @tNumber, pass 4 adds the @DBPATH and @KAI parameters, and pass 8
                        ' adds the @gin codes.
                        myCommand.Parameters.AddWithValue("@tName", w_tName)

                        ' Every branch from 0 to 8 sets w_CmdReadStr in full. Text from the
                        ' previous key or pass is never reused.
                        Select Case MainLpCnt
                            Case 0
                                'その他１名称
                                w_CmdReadStr = ""

                                w_CmdReadStr = w_CmdReadStr & "Select "
                                ' FILITM supplies the column name and DEFITM(..., 3) supplies the
                                ' alias. The alias becomes the reader's column name, and so the
                                ' CSV header text.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "   " & BSCSHR.FILITM(BSCSHR.JB10, 0) & " As '" & BSCSHR.DEFITM(BSCSHR.JB10, 0, 3) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "  ," & BSCSHR.FILITM(BSCSHR.JB10, 1) & " AS '" & BSCSHR.DEFITM(BSCSHR.JB10, 1, 3) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "  ," & BSCSHR.FILITM(BSCSHR.JB10, 2) & " AS '" & BSCSHR.DEFITM(BSCSHR.JB10, 2, 3) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "  ," & BSCSHR.FILITM(BSCSHR.JB10, 3) & " AS '" & BSCSHR.DEFITM(BSCSHR.JB10, 3, 3) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "  ," & BSCSHR.FILITM(BSCSHR.JB10, 6) & " AS '" & BSCSHR.DEFITM(BSCSHR.JB10, 6, 3) & "'"
                                ' PrtKbn1 is concatenated into the SQL as a plain number, so every
                                ' row of this file carries the print kind as a column.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "  ," & BSCSHR.PrtKbn1 & " AS 印刷区分"
                                ' The literal '0' only fills the 依頼者No column. The output loop for
                                ' passes 0 and 2 replaces it with each requester's 0-based index.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "  ," & "'0' AS '依頼者No'"
                                ' Table and column names are concatenated into the text from
                                ' FILTBL and FILITM. Only values such as the key go in as
                                ' parameters.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "  FROM " & BSCSHR.FILTBL(BSCSHR.JB10) & " JB11"
                                ' Keys are matched on the two key columns concatenated, so w_tName
                                ' is key 1 followed by key 2 with no separator.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "    WHERE " & BSCSHR.FILITM(BSCSHR.JB10, 0) & " || " & BSCSHR.FILITM(BSCSHR.JB10, 1) & " = @tName"
                                ' Passes 0 and 1 select rows with '2' and '00'. Passes 2 and 3 use
                                ' '01'. Each name pass and its total pass must keep the same pair.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "      AND " & BSCSHR.FILITM(BSCSHR.JB10, 4) & " = '2'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "      AND " & BSCSHR.FILITM(BSCSHR.JB10, 5) & " = '00'"
                                ' Blank names are skipped. A NULL name is also skipped, because
                                ' NULL <> '' is not true.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "      AND TRIM(" & BSCSHR.FILITM(BSCSHR.JB10, 6) & ") <> ''"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "    ORDER BY " & BSCSHR.FILITM(BSCSHR.JB10, 0) & "," & BSCSHR.FILITM(BSCSHR.JB10, 1) & ","
                                w_CmdReadStr = w_CmdReadStr & BSCSHR.FILITM(BSCSHR.JB10, 2) & "," & BSCSHR.FILITM(BSCSHR.JB10, 3)
                                ' Only the first row by the four sort columns is kept, so each
                                ' names file gets at most one row per key.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "    LIMIT 1"

                            Case 1
                                'その他１計

                                w_CmdReadStr = ""
                                w_CmdReadStr = "SELECT "
                                ' Pass 1 reads the key columns from JB00, so a key gets a total
                                ' row only when JB00 holds a row for it.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "   " & BSCSHR.FILITM(BSCSHR.JB00, 0) & " AS " & BSCSHR.DEFITM(BSCSHR.JB00, 0, 3)
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "  ," & BSCSHR.FILITM(BSCSHR.JB00, 1) & " AS " & BSCSHR.DEFITM(BSCSHR.JB00, 1, 3)
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "  ," & BSCSHR.PrtKbn1 & " AS 印刷区分"
                                ' The その他１ total adds the JB10 sum to the JB11 sum. IFNULL turns a
                                ' missing side of either LEFT JOIN into 0 rather than NULL.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "  ," & "IFNULL(JB10." & BSCSHR.FILITM(BSCSHR.JB10, 9) & ",0) + IFNULL(JB11." & BSCSHR.FILITM(BSCSHR.JB11, 6) & ",0) AS " & BSCSHR.DEFITM(BSCSHR.JB10, 9, 3)
                                ' JB00 drives this query, and both sums are LEFT JOINed to it. A
                                ' key that has a JB00 row but no items in JB10 or JB11 still
                                ' returns one row with a total of 0.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "  FROM " & BSCSHR.FILTBL(BSCSHR.JB00)
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "    LEFT JOIN ("
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "      SELECT "
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "         " & BSCSHR.FILITM(BSCSHR.JB10, 0)
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "        ," & BSCSHR.FILITM(BSCSHR.JB10, 1)
                                ' NULL amounts count as 0 inside the sum. For example, 1000, NULL
                                ' and 500 give 1500.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "        ,SUM(IFNULL(" & BSCSHR.FILITM(BSCSHR.JB10, 9) & ",0)) AS " & BSCSHR.FILITM(BSCSHR.JB10, 9)
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "        FROM " & BSCSHR.FILTBL(BSCSHR.JB10)
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "        WHERE " & BSCSHR.FILITM(BSCSHR.JB10, 0) & " || " & BSCSHR.FILITM(BSCSHR.JB10, 1) & " = @tName"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "          AND " & BSCSHR.FILITM(BSCSHR.JB10, 4) & " = '2'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "          AND " & BSCSHR.FILITM(BSCSHR.JB10, 5) & " = '00'"
                                ' Grouping on both key columns leaves at most one sum row per key.
                                ' The LEFT JOIN therefore cannot multiply the JB00 row.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "        GROUP BY " & BSCSHR.FILITM(BSCSHR.JB10, 0) & "," & BSCSHR.FILITM(BSCSHR.JB10, 1)
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "      ) JB10"
                                ' Both subqueries are joined on both key columns, so sums from
                                ' other keys cannot attach.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "      ON  " & BSCSHR.FILITM(BSCSHR.JB00, 0) & " = " & BSCSHR.FILITM(BSCSHR.JB10, 0)
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "      AND " & BSCSHR.FILITM(BSCSHR.JB00, 1) & " = " & BSCSHR.FILITM(BSCSHR.JB10, 1)
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "    LEFT JOIN ("
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "      SELECT "
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "         " & BSCSHR.FILITM(BSCSHR.JB11, 0)
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "        ," & BSCSHR.FILITM(BSCSHR.JB11, 1)
                                ' Unlike the JB10 subquery, this sum over JB11 has no filter on
                                ' columns 4 or 5. Every JB11 row for the key is counted.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "        ,SUM(IFNULL(" & BSCSHR.FILITM(BSCSHR.JB11, 6) & ",0)) AS " & BSCSHR.FILITM(BSCSHR.JB11, 6)
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "        FROM " & BSCSHR.FILTBL(BSCSHR.JB11)
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "        WHERE " & BSCSHR.FILITM(BSCSHR.JB11, 0) & " || " & BSCSHR.FILITM(BSCSHR.JB11, 1) & " = @tName"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "        GROUP BY " & BSCSHR.FILITM(BSCSHR.JB11, 0) & "," & BSCSHR.FILITM(BSCSHR.JB11, 1)
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "      ) JB11"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "      ON  " & BSCSHR.FILITM(BSCSHR.JB00, 0) & " = " & BSCSHR.FILITM(BSCSHR.JB11, 0)
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "      AND " & BSCSHR.FILITM(BSCSHR.JB00, 1) & " = " & BSCSHR.FILITM(BSCSHR.JB11, 1)
                                ' Returns one row per JB00 row for the key. With no JB00 row, the
                                ' empty-result branch supplies 0.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "  WHERE " & BSCSHR.FILITM(BSCSHR.JB00, 0) & " || " & BSCSHR.FILITM(BSCSHR.JB00, 1) & " = @tName"

                            Case 2
                                '○その他２名称
                                w_CmdReadStr = ""
                                ' Pass 2 mirrors pass 0, with '01' in place of '00'. The two names
                                ' files therefore have the same columns and layout.
                                w_CmdReadStr = "SELECT "
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "   " & BSCSHR.FILITM(BSCSHR.JB10, 0) & " AS '" & BSCSHR.DEFITM(BSCSHR.JB10, 0, 3) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "  ," & BSCSHR.FILITM(BSCSHR.JB10, 1) & " AS '" & BSCSHR.DEFITM(BSCSHR.JB10, 1, 3) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "  ," & BSCSHR.FILITM(BSCSHR.JB10, 2) & " AS '" & BSCSHR.DEFITM(BSCSHR.JB10, 2, 3) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "  ," & BSCSHR.FILITM(BSCSHR.JB10, 3) & " AS '" & BSCSHR.DEFITM(BSCSHR.JB10, 3, 3) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "  ," & BSCSHR.FILITM(BSCSHR.JB10, 6) & " AS '" & BSCSHR.DEFITM(BSCSHR.JB10, 6, 3) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "  ," & BSCSHR.PrtKbn1 & " AS 印刷区分"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "  ," & "'0' AS '依頼者No'"
                                ' Like pass 0, this takes the one first row by the four key and
                                ' sort columns. Each key gets at most one names row, which the
                                ' output repeats per requester.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "  FROM " & BSCSHR.FILTBL(BSCSHR.JB10) & " JB10"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "    WHERE " & BSCSHR.FILITM(BSCSHR.JB10, 0) & " || " & BSCSHR.FILITM(BSCSHR.JB10, 1) & " = @tName"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "      AND " & BSCSHR.FILITM(BSCSHR.JB10, 4) & " = '2'"
                                ' '01' here must match the '01' in the pass 3 total query, so that
                                ' the names and totals in the その他２ files come from the same rows.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "      AND " & BSCSHR.FILITM(BSCSHR.JB10, 5) & " = '01'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "      AND TRIM( " & BSCSHR.FILITM(BSCSHR.JB10, 6) & ") <> ''"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "    ORDER BY " & BSCSHR.FILITM(BSCSHR.JB10, 0) & "," & BSCSHR.FILITM(BSCSHR.JB10, 1) & ","
                                w_CmdReadStr = w_CmdReadStr & BSCSHR.FILITM(BSCSHR.JB10, 2) & "," & BSCSHR.FILITM(BSCSHR.JB10, 3)
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "    LIMIT 1"

                            Case 3
                                '○その他２計

                                w_CmdReadStr = ""
                                ' The key columns of this row are the bound parameters, not table
                                ' values. The text starts with a line break, which SQLite ignores.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & String.Format("SELECT @tNendo AS {0}", BSCSHR.DEFITM(BSCSHR.JB10, 0, 3))
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & String.Format("      ,@tNumber AS {0}", BSCSHR.DEFITM(BSCSHR.JB10, 1, 3))
                                ' Sums the amount column over the key's '2'/'01' rows, with NULLs
                                ' counted as 0. For example, amounts 300, NULL and 200 give 500.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & String.Format("      ,SUM(IFNULL({0}, 0)) AS {1}", BSCSHR.FILITM(BSCSHR.JB10, 9), BSCSHR.DEFITM(BSCSHR.JB10, 9, 3))
                                ' String.Format writes PrtKbn1 into the text as a number, the same
                                ' as the other passes do.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & String.Format("      ,{0} AS 印刷区分", BSCSHR.PrtKbn1)
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & String.Format("  FROM {0}", BSCSHR.FILTBL(BSCSHR.JB10))
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & String.Format(" WHERE {0} || {1} = @tName", BSCSHR.FILITM(BSCSHR.JB10, 0), BSCSHR.FILITM(BSCSHR.JB10, 1))
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & String.Format("   AND {0} = '2'", BSCSHR.FILITM(BSCSHR.JB10, 4))
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & String.Format("   AND {0} = '01'", BSCSHR.FILITM(BSCSHR.JB10, 5))
                                ' With GROUP BY, a key with no matching rows returns no row at all
                                ' rather than one NULL sum. The empty-result branch then adds the
                                ' 0 that keeps KOUSYOTOKLst aligned.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & String.Format(" GROUP BY {0}, {1}", BSCSHR.FILITM(BSCSHR.JB10, 0), BSCSHR.FILITM(BSCSHR.JB10, 1))
                                ' Parameters are bound at execution, so adding them after the text
                                ' is built is fine. For example, "202400015" gives @tNendo 2024
                                ' and @tNumber 15. Val returns 0 when no digits lead.
                                myCommand.Parameters.AddWithValue("@tNendo", CLng(Val(Left(w_tName, 4))))
                                ' Right 5 of "123400015" is "00015". Val and CLng turn it into 15,
                                ' so the leading zeros do not reach the parameter.
                                myCommand.Parameters.AddWithValue("@tNumber", CLng(Val(Right(w_tName, 5))))

                            Case 4      '請求書

                                ' Mid(5, 6) takes at most six characters, so for a nine-character
                                ' key it yields the same five as Right(w_tName, 5). cJiken
                                ' supplies the tax fields written per requester below.
                                cJiken = New PELROTEC.clsJiken With {
                                    .KeyNendo = Mid(w_tName, 1, 4),
                                    .KeyNumber = Mid(w_tName, 5, 6)
                                }
                                ' Read runs before the query is built and executed. The tax fields
                                ' and the SeiKyu_Keisan call for this key's rows therefore see the
                                ' data loaded for the key just set.
                                cJiken.Read()

                                w_CmdReadStr = ""
                                '●依頼管理マスター読込み
                                '----------------------------------------------------------------------------------------- 
                                w_CmdReadStr = w_CmdReadStr & "SELECT IFNULL(" & BSCSHR.FILTBL(BSCSHR.JB00) & "." & BSCSHR.FILITM(BSCSHR.JB00, 0) & " || '-' || " & BSCSHR.FILTBL(BSCSHR.JB00) & "." & BSCSHR.FILITM(BSCSHR.JB00, 1) & ",'') AS '番号'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILTBL(BSCSHR.JB00) & "." & BSCSHR.FILITM(BSCSHR.JB00, 0) & ",'') AS '" & BSCSHR.DEFITM(BSCSHR.JB01, 0, 3) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILTBL(BSCSHR.JB00) & "." & BSCSHR.FILITM(BSCSHR.JB00, 1) & ",'') AS '" & BSCSHR.DEFITM(BSCSHR.JB01, 1, 3) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILTBL(BSCSHR.JB00) & "." & BSCSHR.FILITM(BSCSHR.JB00, 2) & ",'') AS '" & BSCSHR.DEFITM(BSCSHR.JB00, 2, 3) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILTBL(BSCSHR.JB00) & "." & BSCSHR.FILITM(BSCSHR.JB00, 29) & ",'') AS '" & BSCSHR.DEFITM(BSCSHR.JB00, 29, 3) & "'"
                                ' The position columns default to 0 rather than '', because they
                                ' are written as numbers in the CSV.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILTBL(BSCSHR.JB00) & "." & BSCSHR.FILITM(BSCSHR.JB00, 35) & ",0) AS '横位置'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILTBL(BSCSHR.JB00) & "." & BSCSHR.FILITM(BSCSHR.JB00, 32) & ",'') AS '" & BSCSHR.DEFITM(BSCSHR.JB00, 32, 3) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILTBL(BSCSHR.JB00) & "." & BSCSHR.FILITM(BSCSHR.JB00, 33) & ",'') AS '" & BSCSHR.DEFITM(BSCSHR.JB00, 33, 3) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILTBL(BSCSHR.JB00) & "." & BSCSHR.FILITM(BSCSHR.JB00, 36) & ",0) AS '横位置(上段)'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILTBL(BSCSHR.JB00) & "." & BSCSHR.FILITM(BSCSHR.JB00, 4) & ",'') AS '" & BSCSHR.DEFITM(BSCSHR.JB00, 4, 3) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILTBL(BSCSHR.JB00) & "." & BSCSHR.FILITM(BSCSHR.JB00, 5) & ",'') AS '" & BSCSHR.DEFITM(BSCSHR.JB00, 5, 3) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILTBL(BSCSHR.JB00) & "." & BSCSHR.FILITM(BSCSHR.JB00, 7) & ",'') AS '" & BSCSHR.DEFITM(BSCSHR.JB00, 7, 3) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILTBL(BSCSHR.JB00) & "." & BSCSHR.FILITM(BSCSHR.JB00, 8) & ",'') AS '" & BSCSHR.DEFITM(BSCSHR.JB00, 8, 3) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILTBL(BSCSHR.JB00) & "." & BSCSHR.FILITM(BSCSHR.JB00, 9) & ",'') AS '" & BSCSHR.DEFITM(BSCSHR.JB00, 9, 3) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILTBL(BSCSHR.JB00) & "." & BSCSHR.FILITM(BSCSHR.JB00, 18) & ",'') AS '" & BSCSHR.DEFITM(BSCSHR.JB00, 18, 3) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILTBL(BSCSHR.JB00) & "." & BSCSHR.FILITM(BSCSHR.JB00, 19) & ",'') AS '" & BSCSHR.DEFITM(BSCSHR.JB00, 19, 3) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILTBL(BSCSHR.JB00) & "." & BSCSHR.FILITM(BSCSHR.JB00, 20) & ",'') AS '" & BSCSHR.DEFITM(BSCSHR.JB00, 20, 3) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILTBL(BSCSHR.JB00) & "." & BSCSHR.FILITM(BSCSHR.JB00, 21) & ",'') AS '" & BSCSHR.DEFITM(BSCSHR.JB00, 21, 3) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILTBL(BSCSHR.JB00) & "." & BSCSHR.FILITM(BSCSHR.JB00, 22) & ",'') AS '" & BSCSHR.DEFITM(BSCSHR.JB00, 22, 3) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILTBL(BSCSHR.JB00) & "." & BSCSHR.FILITM(BSCSHR.JB00, 23) & ",'') AS '" & BSCSHR.DEFITM(BSCSHR.JB00, 23, 3) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILTBL(BSCSHR.JB00) & "." & BSCSHR.FILITM(BSCSHR.JB00, 34) & ",'') AS '" & BSCSHR.DEFITM(BSCSHR.JB00, 34, 3) & "'"
                                ' The MTNT columns come from a LEFT JOIN on JB00 column 31. When
                                ' no MTNT row matches, every one of them comes back as '' or 0
                                ' through its IFNULL.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.MTNT, 1) & ",'') AS '事務所名'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.MTNT, 2) & ",'') AS '土地家屋調査士名'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.MTNT, 3) & ",'') AS '" & BSCSHR.DEFITM(BSCSHR.MTNT, 3, 3) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.MTNT, 4) & ",'') AS '" & BSCSHR.DEFITM(BSCSHR.MTNT, 4, 3) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.MTNT, 5) & ",0) AS '" & BSCSHR.DEFITM(BSCSHR.MTNT, 5, 3) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.MTNT, 6) & ",'') AS '適格請求書発行事業者登録番号'"
                                ' The DBPATH setting is prefixed to the stored value. For a prefix
                                ' P and stored text V this yields PV. With no MTNT row it yields P
                                ' alone.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , @DBPATH || IFNULL(" & BSCSHR.FILITM(BSCSHR.MTNT, 7) & ",'') AS '" & BSCSHR.DEFITM(BSCSHR.MTNT, 7, 3) & "'"
                                ' The values behind @KAI003 to @KAI006 and @KAI041 come from
                                ' MSTKAI in memory, not from the database. Every key gets the same
                                ' values.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     ,@KAI003 AS '郵便番号'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     ,@KAI004 AS '住所'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     ,@KAI005 AS 'Tel番号'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     ,@KAI006 AS 'FAX番号'"
                                ' With no JBN row for the key, this column is ''. The pass 4
                                ' output then stores Val('') = 0 in S_JUTAKULst.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(JBN." & BSCSHR.DEFITM(BSCSHR.JB01, 5, 3) & ",'') AS  '開始受託番号'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     ,@KAI041 AS '調査士情報形式'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "  FROM " & BSCSHR.FILTBL(BSCSHR.JB00)
                                ' Joins the JB00 row to its MTNT row through JB00 column 31 and
                                ' MTNT column 0.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & " LEFT JOIN " & BSCSHR.FILTBL(BSCSHR.MTNT)
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "   ON " & BSCSHR.FILITM(BSCSHR.JB00, 31) & "=" & BSCSHR.FILITM(BSCSHR.MTNT, 0)
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "  LEFT JOIN "
                                ' These aliases must stay equal to the FILITM column names,
                                ' because the ON clause at the end of this subquery refers to them
                                ' by those names.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & " ( SELECT IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 0) & ",0) AS '" & BSCSHR.FILITM(BSCSHR.JB01, 0) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "        , IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 1) & ",0) AS '" & BSCSHR.FILITM(BSCSHR.JB01, 1) & "'"
                                ' Lowest non-zero reception number across the three start columns,
                                ' one value per key.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "        , MIN(" & BSCSHR.FILITM(BSCSHR.JB01, 5) & ") AS '" & BSCSHR.DEFITM(BSCSHR.JB01, 5, 3) & "'"
                                ' JBN2 stacks one row per non-zero start value from the three
                                ' column groups of JB01. The MIN above then takes the lowest
                                ' across all three.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "  FROM "
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & " ( SELECT IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 0) & ",0) AS '" & BSCSHR.FILITM(BSCSHR.JB01, 0) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 1) & ",0) AS '" & BSCSHR.FILITM(BSCSHR.JB01, 1) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 2) & ",0) AS '" & BSCSHR.FILITM(BSCSHR.JB01, 2) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 3) & ",0) AS '" & BSCSHR.FILITM(BSCSHR.JB01, 3) & "'"
                                ' The first branch reads the start number straight from column 5,
                                ' with NULL read as 0.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 5) & ",0) AS '" & BSCSHR.FILITM(BSCSHR.JB01, 5) & "'"
                                ' The 'NO ' alias ends in a space. Any lookup of this column must
                                ' use the same spelling.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , ' 1 ' AS 'NO '"
                                ' Each branch of JBN2 reads JB01 for the current key only.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "  FROM " & BSCSHR.FILTBL(BSCSHR.JB01)
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & " WHERE " & BSCSHR.FILITM(BSCSHR.JB01, 0) & " || " & BSCSHR.FILITM(BSCSHR.JB01, 1) & " = @tName"
                                ' ABS(x) <> 0 drops zero values. It also drops NULLs, because
                                ' ABS(NULL) is NULL and the comparison is not true.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "   AND ABS(" & BSCSHR.FILITM(BSCSHR.JB01, 5) & ") <> 0"

                                ' Each UNION ALL starts with a space, so no line break is needed
                                ' before it.
                                w_CmdReadStr = w_CmdReadStr & " UNION ALL SELECT IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 0) & ",0) AS '" & BSCSHR.FILITM(BSCSHR.JB01, 0) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 1) & ",0) AS '" & BSCSHR.FILITM(BSCSHR.JB01, 1) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 2) & ",0) AS '" & BSCSHR.FILITM(BSCSHR.JB01, 2) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 3) & ",0) AS '" & BSCSHR.FILITM(BSCSHR.JB01, 3) & "'"
                                ' A start value of '0' falls back to the second column of the
                                ' pair. The same applies to the third pair below.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , CASE WHEN " & BSCSHR.FILITM(BSCSHR.JB01, 6) & " = '0'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "         THEN " & BSCSHR.FILITM(BSCSHR.JB01, 7)
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "         ELSE " & BSCSHR.FILITM(BSCSHR.JB01, 6)
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "       END AS '" & BSCSHR.FILITM(BSCSHR.JB01, 5) & "'"
                                ' The marker text ' 2 ' has spaces around the digit, unlike the
                                ' '1', '2' and '3' markers of pass 7. The MIN above does not use
                                ' it.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , ' 2 ' AS 'NO '"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "  FROM " & BSCSHR.FILTBL(BSCSHR.JB01)
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & " WHERE " & BSCSHR.FILITM(BSCSHR.JB01, 0) & " || " & BSCSHR.FILITM(BSCSHR.JB01, 1) & " = @tName"
                                ' The second branch enters the union only when column 6 is
                                ' non-zero.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "   AND ABS(" & BSCSHR.FILITM(BSCSHR.JB01, 6) & ") <> 0"

                                w_CmdReadStr = w_CmdReadStr & " UNION ALL SELECT IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 0) & ",0) AS '" & BSCSHR.FILITM(BSCSHR.JB01, 0) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 1) & ",0) AS '" & BSCSHR.FILITM(BSCSHR.JB01, 1) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 2) & ",0) AS '" & BSCSHR.FILITM(BSCSHR.JB01, 2) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 3) & ",0) AS '" & BSCSHR.FILITM(BSCSHR.JB01, 3) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , CASE WHEN " & BSCSHR.FILITM(BSCSHR.JB01, 8) & " = '0'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "         THEN " & BSCSHR.FILITM(BSCSHR.JB01, 9)
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "         ELSE " & BSCSHR.FILITM(BSCSHR.JB01, 8)
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "       END AS '" & BSCSHR.FILITM(BSCSHR.JB01, 5) & "'"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , ' 3 ' AS 'NO '"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "  FROM " & BSCSHR.FILTBL(BSCSHR.JB01)
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & " WHERE " & BSCSHR.FILITM(BSCSHR.JB01, 0) & " || " & BSCSHR.FILITM(BSCSHR.JB01, 1) & " = @tName"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "   AND ABS(" & BSCSHR.FILITM(BSCSHR.JB01, 8) & ") <> 0"
                                ' Closes the union of the three branches under the alias JBN2.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "  ) AS JBN2"
                                ' Grouping on the two key columns leaves one row per key, so MIN
                                ' yields one start number for each key.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & " GROUP BY " & BSCSHR.FILITM(BSCSHR.JB01, 0) & "," & BSCSHR.FILITM(BSCSHR.JB01, 1)
                                ' JBN is LEFT JOINed, so a key with no non-zero start numbers
                                ' still returns its JB00 row.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "  ) AS JBN"
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "   ON " & BSCSHR.FILITM(BSCSHR.JB00, 0) & "=" & BSCSHR.FILITM(BSCSHR.JB01, 0)
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & "  AND " & BSCSHR.FILITM(BSCSHR.JB00, 1) & "=" & BSCSHR.FILITM(BSCSHR.JB01, 1)

                                ' Qualified with the table name so the key resolves to JB00 even
                                ' if a joined source exposes a column of the same name.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & " WHERE " & BSCSHR.FILTBL(BSCSHR.JB00) & "." & BSCSHR.FILITM(BSCSHR.JB00, 0) & " || " & BSCSHR.FILTBL(BSCSHR.JB00) & "." & BSCSHR.FILITM(BSCSHR.JB00, 1) & " = @tName"

                                ' Concatenating "" turns Nothing into an empty string, so the
                                ' parameter is never given Nothing.
                                myCommand.Parameters.AddWithValue("@DBPATH", ZALBEFENStart.appSettings.DBPATH & "")
                                myCommand.Parameters.AddWithValue("@KAI003", ZALBEFENStart.MSTKAI.KAI003 & "")
                                myCommand.Parameters.AddWithValue("@KAI004", ZALBEFENStart.MSTKAI.KAI004 & "")
                                myCommand.Parameters.AddWithValue("@KAI005", ZALBEFENStart.MSTKAI.KAI005 & "")
                                myCommand.Parameters.AddWithValue("@KAI006", ZALBEFENStart.MSTKAI.KAI006 & "")
                                ' KAI041 goes through CStr, unlike the four values above, which
                                ' use & "".
                                myCommand.Parameters.AddWithValue("@KAI041", CStr(ZALBEFENStart.MSTKAI.KAI041))

                            Case 5      '請求書サブ

                                '事件名土地
                                w_CmdReadStr = ""
                                ' The outer SELECT lets one ORDER BY sort the whole union of
                                ' per-requester blocks.
                                w_CmdReadStr = " SELECT * FROM ( "
                                ' Each requester gets an identical copy of the key's items, told
                                ' apart only by the literal 依頼者No (0-based).
                                For w_cntl = 0 To BSCSHR.PrtIrai(i).Count - 1
                                    ' The first block gets no UNION ALL. For example, three
                                    ' requesters give blocks 0, 1 and 2 with two UNION ALLs
                                    ' between them. With an empty PrtIrai(i) the text ends as
                                    ' "SELECT * FROM ( ) ORDER BY ...", and the query fails into
                                    ' the Catch below, which ends the export.
                                    If w_cntl > 0 Then
                                        w_CmdReadStr = w_CmdReadStr & vbCrLf & " UNION ALL "
                                    End If
                                    '依頼者無
                                    w_CmdReadStr = w_CmdReadStr & "SELECT IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 0) & ",0) AS '" & BSCSHR.DEFITM(BSCSHR.JB01, 0, 3) & "'"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 1) & ",0) AS '" & BSCSHR.DEFITM(BSCSHR.JB01, 1, 3) & "'"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 3) & ",0) AS '" & BSCSHR.DEFITM(BSCSHR.JB01, 3, 3) & "'"
                                    ' Item codes comparing at or above '90' take their text from
                                    ' JB01 column 23 instead of the MKOM master name.
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , CASE WHEN IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 3) & ",0) >= '90' THEN "
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "              IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 23) & ",'') "
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "            ELSE "
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "              IFNULL(" & BSCSHR.FILITM(BSCSHR.MKOM, 3) & ",'')"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "       END AS '" & BSCSHR.DEFITM(BSCSHR.MKOM, 3, 3) & "'"
                                    ' w_cntl is written into the text as a quoted literal. This is
                                    ' the only thing that tells one requester's copy of the rows
                                    ' from another.
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , '" & w_cntl & "' AS '依頼者No'"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "  FROM " & BSCSHR.FILTBL(BSCSHR.JB01)
                                    ' MKOM column 0 must be '0', and the item is matched on JB01
                                    ' columns 2 and 3 against MKOM columns 1 and 2.
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & " LEFT JOIN " & BSCSHR.FILTBL(BSCSHR.MKOM)
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "   ON " & BSCSHR.FILITM(BSCSHR.MKOM, 0) & "=  '0'"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "   AND " & BSCSHR.FILITM(BSCSHR.JB01, 2) & "=" & BSCSHR.FILITM(BSCSHR.MKOM, 1)
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "   AND " & BSCSHR.FILITM(BSCSHR.JB01, 3) & "=" & BSCSHR.FILITM(BSCSHR.MKOM, 2)
                                    ' Together with the next condition on MKOM column 1, this
                                    ' drops JB01 rows that found no master entry. The LEFT JOIN
                                    ' leaves NULL for those rows, and NULL fails the equality.
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & " WHERE " & BSCSHR.FILITM(BSCSHR.JB01, 0) & " || " & BSCSHR.FILITM(BSCSHR.JB01, 1) & " = @tName"
                                    ' '0' selects the rows written to 請求書事件名土地. Pass 6 uses '1'
                                    ' for 請求書事件名建物.
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "   AND " & BSCSHR.FILITM(BSCSHR.MKOM, 1) & "=  '0'"
                                Next w_cntl
                                ' Rows come out grouped by requester block and, within a block,
                                ' sorted by the item code label.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & ") ORDER BY 依頼者No," & BSCSHR.DEFITM(BSCSHR.JB01, 3, 3)
                            Case 6      '請求書サブ

                                '事件名建物
                                w_CmdReadStr = ""
                                w_CmdReadStr = " SELECT * FROM ( "
                                ' Pass 6 builds the same per-requester blocks as pass 5. The only
                                ' difference is the MKOM column 1 value of '1'.
                                For w_cntl = 0 To BSCSHR.PrtIrai(i).Count - 1
                                    If w_cntl > 0 Then
                                        w_CmdReadStr = w_CmdReadStr & vbCrLf & " UNION ALL "
                                    End If
                                    '依頼者無
                                    w_CmdReadStr = w_CmdReadStr & "SELECT IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 0) & ",0) AS '" & BSCSHR.DEFITM(BSCSHR.JB01, 0, 3) & "'"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 1) & ",0) AS '" & BSCSHR.DEFITM(BSCSHR.JB01, 1, 3) & "'"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 3) & ",0) AS '" & BSCSHR.DEFITM(BSCSHR.JB01, 3, 3) & "'"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , CASE WHEN IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 3) & ",0) >= '90' THEN "
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "              IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 23) & ",'') "
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "            ELSE "
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "              IFNULL(" & BSCSHR.FILITM(BSCSHR.MKOM, 3) & ",'')"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "       END AS '" & BSCSHR.DEFITM(BSCSHR.MKOM, 3, 3) & "'"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , '" & w_cntl & "' AS '依頼者No'"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "  FROM " & BSCSHR.FILTBL(BSCSHR.JB01)
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & " LEFT JOIN " & BSCSHR.FILTBL(BSCSHR.MKOM)
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "   ON " & BSCSHR.FILITM(BSCSHR.MKOM, 0) & "=  '0'"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "   AND " & BSCSHR.FILITM(BSCSHR.JB01, 2) & "=" & BSCSHR.FILITM(BSCSHR.MKOM, 1)
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "   AND " & BSCSHR.FILITM(BSCSHR.JB01, 3) & "=" & BSCSHR.FILITM(BSCSHR.MKOM, 2)
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & " WHERE " & BSCSHR.FILITM(BSCSHR.JB01, 0) & " || " & BSCSHR.FILITM(BSCSHR.JB01, 1) & " = @tName"
                                    ' '1' selects the rows written to the 請求書事件名建物 file.
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "   AND " & BSCSHR.FILITM(BSCSHR.MKOM, 1) & "=  '1'"
                                Next w_cntl
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & ") ORDER BY 依頼者No," & BSCSHR.DEFITM(BSCSHR.JB01, 3, 3)
                            Case 7
                                '受託番号

                                '依頼者無


                                w_CmdReadStr = ""
                                ' Pass 7 turns each key's JB01 start and end number pairs into one
                                ' row per non-zero pair, repeated for each requester.
                                w_CmdReadStr = " SELECT * FROM ( "
                                For w_cntl = 0 To BSCSHR.PrtIrai(i).Count - 1
                                    If w_cntl > 0 Then
                                        w_CmdReadStr = w_CmdReadStr & vbCrLf & " UNION ALL "
                                    End If
                                    ' Each requester's three-way union is wrapped in its own
                                    ' subquery so the next UNION ALL joins whole blocks.
                                    w_CmdReadStr = w_CmdReadStr & "SELECT * FROM ("
                                    ' The first branch has only a start number, from column 5, and
                                    ' its end is fixed at 0. With an end of 0, the pass 7 output
                                    ' writes a single number rather than a range.
                                    w_CmdReadStr = w_CmdReadStr & "SELECT IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 0) & ",0) AS '" & BSCSHR.DEFITM(BSCSHR.JB01, 0, 3) & "'"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 1) & ",0) AS '" & BSCSHR.DEFITM(BSCSHR.JB01, 1, 3) & "'"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 2) & ",0) AS '" & BSCSHR.DEFITM(BSCSHR.JB01, 2, 3) & "'"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 3) & ",0) AS '" & BSCSHR.DEFITM(BSCSHR.JB01, 3, 3) & "'"
                                    ' 受託番号 starts as '' and is filled in the output loop from the
                                    ' start and end numbers computed for the row.
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , '' AS '受託番号'"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 5) & ",0) AS '開始受託番号'"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , 0 AS '終了受託番号'"
                                    ' NO marks which start/end column pair the row came from. Pass
                                    ' 7 output compares it with "1".
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , '1' AS 'NO '"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , '" & w_cntl & "' AS '依頼者No'"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "  FROM " & BSCSHR.FILTBL(BSCSHR.JB01)
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & " WHERE " & BSCSHR.FILITM(BSCSHR.JB01, 0) & " || " & BSCSHR.FILITM(BSCSHR.JB01, 1) & " = @tName"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "   AND ABS(" & BSCSHR.FILITM(BSCSHR.JB01, 5) & ") <> 0"

                                    ' The second branch carries the range in columns 6 and 7. It
                                    ' is kept when either number is non-zero.
                                    w_CmdReadStr = w_CmdReadStr & " UNION ALL SELECT IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 0) & ",0) AS '" & BSCSHR.DEFITM(BSCSHR.JB01, 0, 3) & "'"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 1) & ",0) AS '" & BSCSHR.DEFITM(BSCSHR.JB01, 1, 3) & "'"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 2) & ",0) AS '" & BSCSHR.DEFITM(BSCSHR.JB01, 2, 3) & "'"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 3) & ",0) AS '" & BSCSHR.DEFITM(BSCSHR.JB01, 3, 3) & "'"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , '' AS '受託番号'"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 6) & ",0) AS '開始受託番号'"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 7) & ",0) AS '終了受託番号'"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , '2' AS 'NO '"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , '" & w_cntl & "' AS '依頼者No'"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "  FROM " & BSCSHR.FILTBL(BSCSHR.JB01)
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & " WHERE " & BSCSHR.FILITM(BSCSHR.JB01, 0) & " || " & BSCSHR.FILITM(BSCSHR.JB01, 1) & " = @tName"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "   AND (ABS(" & BSCSHR.FILITM(BSCSHR.JB01, 6) & ") <> 0 OR ABS(" & BSCSHR.FILITM(BSCSHR.JB01, 7) & ") <> 0)"

                                    ' The third branch carries the range in columns 8 and 9, under
                                    ' the same either-non-zero rule.
                                    w_CmdReadStr = w_CmdReadStr & " UNION ALL SELECT IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 0) & ",0) AS '" & BSCSHR.DEFITM(BSCSHR.JB01, 0, 3) & "'"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 1) & ",0) AS '" & BSCSHR.DEFITM(BSCSHR.JB01, 1, 3) & "'"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 2) & ",0) AS '" & BSCSHR.DEFITM(BSCSHR.JB01, 2, 3) & "'"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 3) & ",0) AS '" & BSCSHR.DEFITM(BSCSHR.JB01, 3, 3) & "'"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , '' AS '受託番号'"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 8) & ",0) AS '開始受託番号'"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 9) & ",0) AS '終了受託番号'"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , '3' AS 'NO '"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , '" & w_cntl & "' AS '依頼者No'"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "  FROM " & BSCSHR.FILTBL(BSCSHR.JB01)
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & " WHERE " & BSCSHR.FILITM(BSCSHR.JB01, 0) & " || " & BSCSHR.FILITM(BSCSHR.JB01, 1) & " = @tName"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "   AND (ABS(" & BSCSHR.FILITM(BSCSHR.JB01, 8) & ") <> 0 OR ABS(" & BSCSHR.FILITM(BSCSHR.JB01, 9) & ") <> 0)"
                                    ' Closes this requester's inner SELECT * FROM ( ... ).
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & " ) "

                                Next w_cntl
                                ' Within each requester, rows are ordered by their start number,
                                ' so the ranges are written in ascending order.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & ") ORDER BY 依頼者No,開始受託番号"
                            Case 8
                                '請求書銀行

                                w_CmdReadStr = ""
                                ' Pass 8 writes the bank rows for each code in PrtSeiGinkou(i),
                                ' once per requester.
                                w_CmdReadStr = " SELECT * FROM ( "
                                For w_cntl = 0 To BSCSHR.PrtIrai(i).Count - 1
                                    If w_cntl > 0 Then
                                        w_CmdReadStr = w_CmdReadStr & vbCrLf & " UNION ALL "
                                    End If
                                    ' Bank rows for one requester are joined with UNION, not UNION
                                    ' ALL, so repeated bank codes collapse to one row.
                                    w_CmdReadStr = w_CmdReadStr & "SELECT * FROM ( "
                                    ' The MGIN columns 1 to 3 are returned with '' for NULL.
                                    ' Column 1 is also the column matched against the bound code.
                                    w_CmdReadStr = w_CmdReadStr & "SELECT IFNULL(" & BSCSHR.FILITM(BSCSHR.MGIN, 1) & ",'') AS '" & BSCSHR.DEFITM(BSCSHR.MGIN, 1, 3) & "'"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.MGIN, 2) & ",'') AS '" & BSCSHR.DEFITM(BSCSHR.MGIN, 2, 3) & "'"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.MGIN, 3) & ",'') AS '" & BSCSHR.DEFITM(BSCSHR.MGIN, 3, 3) & "'"
                                    ' @tNendo and @tNumber appear in every block, but each is
                                    ' bound only once, after the whole text is built.
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , @tNendo AS '" & BSCSHR.DEFITM(BSCSHR.JB00, 0, 3) & "'"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , @tNumber AS '" & BSCSHR.DEFITM(BSCSHR.JB00, 1, 3) & "'"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , '" & w_cntl & "' AS '依頼者No'"
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "  FROM " & BSCSHR.FILTBL(BSCSHR.MGIN)
                                    ' Parameter names carry requester and position, e.g. @gin0_0,
                                    ' @gin0_1, @gin1_0, so they stay unique within one command.
                                    ' The codes come from PrtSeiGinkou(i) alone, so every
                                    ' requester gets the same bank rows.
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & "  WHERE " & BSCSHR.FILITM(BSCSHR.MGIN, 1) & " = @gin" & w_cntl & "_0"
                                    ' Entry 0 is always bound, so PrtSeiGinkou(i) needs at least
                                    ' one code.
                                    myCommand.Parameters.AddWithValue("@gin" & w_cntl & "_0", BSCSHR.PrtSeiGinkou(i)(0))

                                    ' Further codes are added only when the list holds more than
                                    ' one.
                                    If BSCSHR.PrtSeiGinkou(i).Count - 1 > 0 Then
                                        ' Runs only for lists of two or more codes. For example, a
                                        ' list of three adds blocks for positions 1 and 2.
                                        For w_cntr = 1 To BSCSHR.PrtSeiGinkou(i).Count - 1
                                            ' UNION removes duplicate rows. For example, codes A,
                                            ' B and A give two rows, not three.
                                            w_CmdReadStr = w_CmdReadStr & vbCrLf & " UNION "
                                            w_CmdReadStr = w_CmdReadStr & "SELECT IFNULL(" & BSCSHR.FILITM(BSCSHR.MGIN, 1) & ",'') AS '" & BSCSHR.DEFITM(BSCSHR.MGIN, 1, 3) & "'"
                                            w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.MGIN, 2) & ",'') AS '" & BSCSHR.DEFITM(BSCSHR.MGIN, 2, 3) & "'"
                                            w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , IFNULL(" & BSCSHR.FILITM(BSCSHR.MGIN, 3) & ",'') AS '" & BSCSHR.DEFITM(BSCSHR.MGIN, 3, 3) & "'"
                                            w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , @tNendo AS '" & BSCSHR.DEFITM(BSCSHR.JB00, 0, 3) & "'"
                                            w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , @tNumber AS '" & BSCSHR.DEFITM(BSCSHR.JB00, 1, 3) & "'"
                                            w_CmdReadStr = w_CmdReadStr & vbCrLf & "     , '" & w_cntl & "' AS '依頼者No'"
                                            w_CmdReadStr = w_CmdReadStr & vbCrLf & "  FROM " & BSCSHR.FILTBL(BSCSHR.MGIN)
                                            w_CmdReadStr = w_CmdReadStr & vbCrLf & "  WHERE " & BSCSHR.FILITM(BSCSHR.MGIN, 1) & " = @gin" & w_cntl & "_" & w_cntr
                                            ' The value for each position is bound under its own
                                            ' name, so the same code can appear at several
                                            ' positions without a name clash.
                                            myCommand.Parameters.AddWithValue("@gin" & w_cntl & "_" & w_cntr, BSCSHR.PrtSeiGinkou(i)(w_cntr))
                                        Next
                                    End If
                                    ' Closes this requester's inner SELECT * FROM ( ... ).
                                    w_CmdReadStr = w_CmdReadStr & vbCrLf & " ) "
                                Next
                                ' Only 依頼者No orders the rows. The order within one requester is
                                ' whatever SQLite returns for the UNION.
                                w_CmdReadStr = w_CmdReadStr & vbCrLf & ") ORDER BY 依頼者No"
                                ' Bound after the text is complete. The same values serve every
                                ' requester block, so each bank row carries this key's two key
                                ' parts.
                                myCommand.Parameters.AddWithValue("@tNendo", CLng(Val(Left(w_tName, 4))))
                                myCommand.Parameters.AddWithValue("@tNumber", CLng(Val(Right(w_tName, 5))))

                            Case Else
                        End Select

                        ' An exception from the query or from writing any row for this key ends
                        ' the whole export, through the Catch below.
                        Try

                            ' Refresh paints the label at once, because this work blocks the UI
                            ' thread until the next DoEvents.
                            lbl.Text = "データ読み込み中です…"
                            lbl.Refresh()
                            myCommand.CommandText = w_CmdReadStr

                            ' データベースに接続し、クエリーを実行
                            Using myReader As SQLiteDataReader = myCommand.ExecuteReader()        ' SQLiteデータリーダーオブジェクトの作成
                                ' Index of the last column, used as the upper bound of every
                                ' column loop below.
                                Dim w_Num As Integer = myReader.FieldCount - 1  'フィールド数
                                Dim mName As String
                                Dim w_fldName As String
                                ' JDate and BDate are the start and end numbers pass 7 prints for
                                ' a row. A value of 0 means that side is not printed.
                                Dim JDate As Long
                                Dim BDate As Long
                                Dim fldIdx As Long

                                ' Holds one BillingLine per requester of the current key. It is
                                ' resized for each row and filled by SeiKyu_Keisan in pass 4.
                                Dim SEIKYU As BillingLine()

                                Dim w_YMD As String
                                Dim w_idt As Integer


                                '印刷開始
                                If i = 0 Then

                                    'ヘッダー印刷  ＜＜＜１回目のみ実施＞＞＞ 

                                    ' ヘッダー
                                    strOut = ""
                                    ' The header names are the reader's aliases, quoted, in column
                                    ' order.
                                    mName = ""
                                    '項目数分セット
                                    For index = 0 To w_Num

                                        mName = myReader.GetName(index)
                                        ' CSV quoting doubles embedded quotes. For example, a"b
                                        ' becomes "a""b".
                                        mName = """" & mName.Replace("""", """""") & """"
                                        strOut = strOut & mName & ","
                                    Next index

                                    ' Only pass 4 adds extra header names, to match the values
                                    ' appended after the reader's columns.
                                    If MainLpCnt = 4 Then
                                        ' These 32 names must stay in the same order as the 32
                                        ' values appended per requester in the pass 4 output.
                                        strOut = strOut & "書類区分,タイトル,再発行,日付有無,日付,色指定,"
                                        strOut = strOut & "消費税区分,消費税率,消費税端数区分,"
                                        strOut = strOut & "依頼者№,分割依頼者名,分割敬称,分割横位置,分割依頼者名(上段),分割敬称(上段),分割横位置(上段),"
                                        strOut = strOut & "調査業務計,測量業務計,申請手続業務計,書類作成計,その他１計,その他２計,"
                                        strOut = strOut & "値引額,報酬額合計,消費税額,源泉所得税額,源泉所得税備考,"
                                        strOut = strOut & "差引金額,立替金,預り金,総合計,受託日印字,"
                                    End If

                                    ' ヘッダ出力

                                    strOut = Microsoft.VisualBasic.Left(strOut, Len(strOut) - 1)
                                    ' PrintLine writes the line followed by a line break. This
                                    ' header is written once per file, before any data line.
                                    PrintLine(FileNum, strOut)
                                End If

                                ' The count restarts for every key, so the label shows rows read
                                ' for the current key only.
                                w_KENSUU = 0
                                ' データ取得
                                If myReader.HasRows Then
                                    ' Read moves to the next row and returns False after the last
                                    ' one, which ends the loop.
                                    Do While myReader.Read
                                        ' Pumps the message queue so the form repaints and stays
                                        ' responsive between rows. PrtStp is checked right after.
                                        Application.DoEvents()
                                        ' The DoEvents call above lets BSCSELF's Esc key handler
                                        ' or CmdEsc click set PrtStp to 1 while this loop is
                                        ' running.
                                        If BSCSHR.PrtStp = 1 Then
                                            ' A zero from StpChkFnc ends only this query's row
                                            ' loop. The remaining keys and passes are still
                                            ' processed.
                                            If PELROTEC.BSCPRT.StpChkFnc() = 0 Then
                                                Exit Do
                                            End If
                                            ' Clearing the request stops StpChkFnc from being
                                            ' asked again on every row.
                                            BSCSHR.PrtStp = 0
                                        End If

                                        '要素数設定
                                        ReDim SEIKYU(BSCSHR.PrtIrai(i).Count - 1)

                                        ' 出力データ設定
                                        Select Case MainLpCnt
                                            ' Only passes 1, 3 and 4 do work before output. The
                                            ' other passes go straight to writing lines.
                                            Case 1  '依頼者無

                                                ' Pass 1 adds exactly one total per key, either here
                                                ' or as the 0 in the empty branch. That keeps
                                                ' TYOUSYOTOKLst(i) aligned with PrtCdList(i) for
                                                ' pass 4. The IFNULLs in the query keep the value
                                                ' non-null, so the conversion to Long succeeds.
                                                TYOUSYOTOKLst.Add(myReader(BSCSHR.DEFITM(BSCSHR.JB10, 9, 3)))

                                            Case 3  '依頼者無

                                                ' Same rule as pass 1: one entry per key, in key
                                                ' order, read back as KOUSYOTOKLst(i) in pass 4.
                                                KOUSYOTOKLst.Add(myReader(BSCSHR.DEFITM(BSCSHR.JB10, 9, 3)))

                                            Case 4
                                                ' Fills S_JUTAKULst for pass 7 in key order. A
                                                ' missing MIN comes back as '' through IFNULL, and
                                                ' Val("") gives 0.
                                                S_JUTAKULst.Add(Val(myReader("開始受託番号")))
                                                '計算処理
                                                SeiKyu_Keisan(cJiken, TYOUSYOTOKLst(i), KOUSYOTOKLst(i), SEIKYU, myReader, i)

                                            Case Else
                                        End Select

                                        ' Reset here for the single-line branches. The
                                        ' per-requester branches reset it again at the start of
                                        ' each line.
                                        strOut = ""                         ' 件数分繰り返し

                                        Select Case MainLpCnt
                                            ' The two names passes repeat their single row once
                                            ' for each requester of the key.
                                            Case 0, 2

                                                For w_idt = 0 To BSCSHR.PrtIrai(i).Count - 1

                                                    strOut = ""

                                                    For index = 0 To w_Num

                                                        ' ToString on a DBNull value gives "", so a NULL
                                                        ' column is written as an empty field, or as "" when
                                                        ' the column is text.
                                                        mName = myReader(myReader.GetName(index)).ToString
                                                        w_fldName = myReader.GetName(index)
                                                        ' The single names row is repeated for each
                                                        ' requester, with 依頼者No replaced by the 0-based
                                                        ' requester index.
                                                        If w_fldName = "依頼者No" Then
                                                            mName = w_idt.ToString

                                                        ElseIf myReader.GetFieldType(index).Name = "String" Then
                                                            ' Text columns are quoted, with embedded quotes
                                                            ' doubled. Other columns are written bare.
                                                            mName = """" & mName.Replace("""", """""") & """"
                                                        Else
                                                            ' Values that are not text hold no quotes, so this
                                                            ' Replace leaves them as they are.
                                                            mName = mName.Replace("""", """""")
                                                        End If

                                                        strOut = strOut & mName & ","
                                                    Next index
                                                    strOut = Microsoft.VisualBasic.Left(strOut, Len(strOut) - 1)
                                                    ' One line per requester. For example, two
                                                    ' requesters give two lines that differ only in
                                                    ' 依頼者No, 0 and 1.
                                                    PrintLine(FileNum, strOut)
                                                Next w_idt

                                            Case 4
                                                ' Each requester gets one line: the reader's columns
                                                ' first, then the 32 values in the order of the pass
                                                ' 4 header.
                                                For w_idt = 0 To BSCSHR.PrtIrai(i).Count - 1

                                                    strOut = ""

                                                    For fldIdx = 0 To w_Num
                                                        ' The value is looked up by column name, so it
                                                        ' matches the header text written for the same
                                                        ' column.
                                                        mName = myReader(myReader.GetName(CInt(fldIdx))).ToString
                                                        If myReader.GetFieldType(CInt(fldIdx)).Name = "String" Then
                                                            mName = """" & mName.Replace("""", """""") & """"
                                                        Else
                                                            mName = mName.Replace("""", """""")
                                                        End If
                                                        strOut = strOut & mName & ","
                                                    Next fldIdx

                                                    '請求書 タイトル
                                                    strOut = strOut & BSCSHR.PrtKbn1 & ","                   ' 印刷種類
                                                    ' SW = 1 selects the (控) titles. PrtKbn1 3 gives the
                                                    ' receipt title, 4 gives the estimate title, and any
                                                    ' other value gives the invoice title.
                                                    If SW = 1 Then
                                                        ' Adds the title that pairs with PrtKbn1, in its (控)
                                                        ' form.
                                                        Select Case BSCSHR.PrtKbn1
                                                            Case 3
                                                                strOut = strOut & """領収証(控)"","
                                                            Case 4
                                                                strOut = strOut & """見積書(控)"","
                                                            Case Else
                                                                strOut = strOut & """請求書(控)"","
                                                        End Select                             ' 請求書タイトル(控)
                                                    Else
                                                        ' Adds the plain title that pairs with PrtKbn1.
                                                        Select Case BSCSHR.PrtKbn1
                                                            Case 3
                                                                strOut = strOut & """領収証"","
                                                            Case 4
                                                                strOut = strOut & """見積書"","
                                                            Case Else
                                                                strOut = strOut & """請求書"","
                                                        End Select                             ' 請求書タイトル
                                                    End If

                                                    ' 再発行
                                                    strOut = strOut & BSCSHR.PrtKbn4 & ","

                                                    ' 日付有無
                                                    If Val(BSCSHR.PrtDateList(i)) = 0 Then
                                                        ' Val("") and Val("0") are both 0, so an empty date
                                                        ' entry counts as no date. The flag is then 1 and
                                                        ' the line carries today's era text with blank year,
                                                        ' month and day.
                                                        strOut = strOut & "1,"                      ' 1:表示 0:非表示
                                                    Else
                                                        strOut = strOut & "0,"
                                                    End If

                                                    ' 日付
                                                    If Val(BSCSHR.PrtDateList(i)) = 0 Then
                                                        ' Today's date is formatted as yyyyMMdd before it
                                                        ' goes to DateFmtFnc.
                                                        w_YMD = Format(Date.Today, "yyyyMMdd")
                                                        ' Only the "ggg" form of today's date is printed,
                                                        ' followed by spaces for the year, month and day.
                                                        strOut = strOut & ZALBEFENStart.TxtObj.DateFmtFnc(w_YMD, "ggg") & "    年    月    日,"            ' 印刷年月日
                                                    Else
                                                        ' A date that is present is written as it stands,
                                                        ' without quotes.
                                                        strOut = strOut & BSCSHR.PrtDateList(i) & ","
                                                    End If

                                                    ' 印刷色指定
                                                    strOut = strOut & BSCSHR.PrtKbn & ","                           ' 0:白黒 1:カラー

                                                    ' Unlike the requester and amount values, the three
                                                    ' tax values come from cJiken, so they are the same
                                                    ' on every requester line of a key.
                                                    strOut = strOut & cJiken.JikenGoukei.TaxKbn.ToString & ","    ' 消費税区分
                                                    strOut = strOut & cJiken.JikenGoukei.TaxRitu.ToString & ","   ' 消費税率
                                                    strOut = strOut & cJiken.JikenGoukei.TaxHsu.ToString & ","    ' 消費税端数区分

                                                    '依頼者№
                                                    strOut = strOut & (w_idt + 1).ToString & ","

                                                    ' 分割依頼者名
                                                    strOut = strOut & """" & BSCSHR.PrtIrai(i)(w_idt).NAME1 & ""","
                                                    ' 分割敬称
                                                    strOut = strOut & """" & BSCSHR.PrtIrai(i)(w_idt).KEISYO1 & ""","
                                                    ' 分割横位置
                                                    strOut = strOut & BSCSHR.PrtIrai(i)(w_idt).AlgKbn1.ToString & ","
                                                    ' 分割依頼者名(上段)
                                                    strOut = strOut & """" & BSCSHR.PrtIrai(i)(w_idt).NAME2 & ""","
                                                    ' 分割敬称(上段)
                                                    strOut = strOut & """" & BSCSHR.PrtIrai(i)(w_idt).KEISYO2 & ""","
                                                    ' 分割横位置(上段)
                                                    strOut = strOut & BSCSHR.PrtIrai(i)(w_idt).AlgKbn2.ToString & ","


                                                    ' 調査業務計
                                                    strOut = strOut & SEIKYU(w_idt).TYOUSA.ToString & ","
                                                    ' 測量業務計
                                                    strOut = strOut & SEIKYU(w_idt).SOKURYO.ToString & ","
                                                    ' 申請手続計
                                                    strOut = strOut & SEIKYU(w_idt).SINSEI.ToString & ","
                                                    ' 書類作成計
                                                    strOut = strOut & SEIKYU(w_idt).SYORUI.ToString & ","
                                                    ' その他１計
                                                    strOut = strOut & SEIKYU(w_idt).SONOTA1.ToString & ","
                                                    ' その他２計
                                                    strOut = strOut & SEIKYU(w_idt).SONOTA2.ToString & ","
                                                    ' 値引額
                                                    strOut = strOut & SEIKYU(w_idt).Discount.ToString & ","
                                                    ' 報酬額合計 (値引後)
                                                    strOut = strOut & SEIKYU(w_idt).Subtotal.ToString & ","
                                                    ' ・消費税額
                                                    strOut = strOut & SEIKYU(w_idt).ZEIKIN.ToString & ","
                                                    ' ・源泉所得税額
                                                    strOut = strOut & SEIKYU(w_idt).SYOTOK.ToString & ","
                                                    ' ・源泉所得税備考
                                                    strOut = strOut & """" & SEIKYU(w_idt).TaxNote & ""","
                                                    ' ・差引金額(小計)
                                                    strOut = strOut & SEIKYU(w_idt).CHUKEI.ToString & ","
                                                    ' ・立替金
                                                    strOut = strOut & SEIKYU(w_idt).TATEKAE.ToString & ","
                                                    ' ・預り金
                                                    strOut = strOut & SEIKYU(w_idt).Deposit.ToString & ","
                                                    ' ・総合計(御請求金額)
                                                    strOut = strOut & SEIKYU(w_idt).SOUKEI.ToString & ","
                                                    ' 受託日印字
                                                    strOut = strOut & BSCSHR.PrtKbn7.ToString & ","

                                                    ' Cuts the trailing comma left by the 受託日印字 value.
                                                    strOut = Microsoft.VisualBasic.Left(strOut, Len(strOut) - 1)
                                                    PrintLine(FileNum, strOut)
                                                Next w_idt

                                            Case 7
                                                ' 開始受託番号作成
                                                JDate = 0
                                                ' Both values are reset for each row, so a row that
                                                ' sets neither writes no line.
                                                BDate = 0
                                                ' S_JUTAKULst(i) holds the lowest start number from
                                                ' pass 4. When a row starts at that number, the
                                                ' range is shifted by one so the number is not
                                                ' repeated. A row with NO "1" at that number writes
                                                ' nothing. For example, with a lowest number of 100,
                                                ' a row NO 2 with start 100 and end 103 gives JDate
                                                ' 101 and BDate 103.
                                                If myReader("開始受託番号") <> 0 Then
                                                    ' The comparison needs S_JUTAKULst(i) to belong to
                                                    ' this key, which holds only while pass 4 added
                                                    ' exactly one entry per key.
                                                    If S_JUTAKULst(i) = Val(myReader("開始受託番号")) Then
                                                        ' The 'NO ' lookup includes the trailing space of
                                                        ' the alias.
                                                        If myReader("NO ") <> "1" Then
                                                            ' Start + 1 skips the lowest number when this row's
                                                            ' range begins there. The lowest number itself is
                                                            ' shown elsewhere, so it is not printed twice.
                                                            JDate = Val(myReader("開始受託番号")) + 1
                                                            If Val(myReader("終了受託番号")) <> 0 Then
                                                                ' When start + 1 equals the end number, only the
                                                                ' single start number is printed.
                                                                If JDate <> Val(myReader("終了受託番号")) Then
                                                                    ' For example, start 100, end 105 and a lowest
                                                                    ' number of 100 give JDate 101 and BDate 105. This
                                                                    ' prints as 101 to 105.
                                                                    BDate = Val(myReader("終了受託番号"))
                                                                End If
                                                            End If
                                                        End If
                                                    Else
                                                        ' A start number that is not the lowest is printed
                                                        ' unchanged. For example, 200 to 203 gives JDate 200
                                                        ' and BDate 203.
                                                        JDate = Val(myReader("開始受託番号"))
                                                        If Val(myReader("終了受託番号")) <> 0 Then
                                                            ' An end of 0 leaves BDate 0, so only the start
                                                            ' number is printed.
                                                            BDate = Val(myReader("終了受託番号"))
                                                        End If
                                                    End If
                                                Else
                                                    ' A zero start with a non-zero end leaves JDate 0.
                                                    ' Only the end side can print.
                                                    If Val(myReader("終了受託番号")) <> 0 Then
                                                        ' An end number equal to the lowest start number is
                                                        ' not printed again.
                                                        If S_JUTAKULst(i) <> Val(myReader("終了受託番号")) Then
                                                            ' For example, end 108 with a lowest number of 100
                                                            ' gives BDate 108, and the text becomes " ～ 第
                                                            ' 108号".
                                                            BDate = Val(myReader("終了受託番号"))
                                                        End If
                                                    End If
                                                End If


                                                ' Rows where both numbers come out 0 produce no CSV
                                                ' line.
                                                If (JDate <> 0 Or BDate <> 0) Then

                                                    ' Every column is copied, and only 受託番号 is replaced
                                                    ' with the text built from JDate and BDate.
                                                    For fldIdx = 0 To w_Num

                                                        mName = myReader(myReader.GetName(CInt(fldIdx))).ToString
                                                        If MainLpCnt = 7 Then
                                                            w_fldName = myReader.GetName(CInt(fldIdx))
                                                            ' Only this column's value is replaced. Its quoting
                                                            ' still follows the column's reported type below.
                                                            If w_fldName = "受託番号" Then
                                                                If BDate = 0 Then
                                                                    ' For example, JDate 101 with BDate 0 gives "第
                                                                    ' 101号". Right(Space(8) & "101", 8) pads the number
                                                                    ' to eight characters.
                                                                    If JDate <> 0 Then
                                                                        '開始受託番号のみ
                                                                        ' 頭にスペースが入る
                                                                        mName = "第" & Microsoft.VisualBasic.Right(Space(8) & JDate.ToString, 8) & "号"
                                                                    End If
                                                                Else
                                                                    mName = ""
                                                                    If JDate <> 0 Then
                                                                        ' 頭にスペースが入る
                                                                        mName = "第" & Microsoft.VisualBasic.Right(Space(8) & JDate.ToString, 8) & "号"
                                                                    End If
                                                                    ' With only an end number, the text starts with " ～
                                                                    ' ".
                                                                    mName = mName & " ～ "
                                                                    ' For example, JDate 101 and BDate 103 give "第
                                                                    ' 101号 ～ 第     103号".
                                                                    If BDate <> 0 Then
                                                                        ' 頭にスペースが入る
                                                                        mName = mName & "第" & Microsoft.VisualBasic.Right(Space(8) & BDate.ToString, 8) & "号"
                                                                    End If
                                                                End If
                                                            End If
                                                        End If

                                                        ' 受託番号 comes from a '' literal in the query, and its
                                                        ' value is quoted here only when the reader reports
                                                        ' the column as String.
                                                        If myReader.GetFieldType(CInt(fldIdx)).Name = "String" Then
                                                            mName = """" & mName.Replace("""", """""") & """"
                                                        Else
                                                            mName = mName.Replace("""", """""")
                                                        End If

                                                        strOut = strOut & mName & ","
                                                    Next fldIdx
                                                    strOut = Microsoft.VisualBasic.Left(strOut, Len(strOut) - 1)
                                                    ' Pass 7 writes at most one line per reader row.
                                                    ' Rows skipped by the JDate and BDate test leave no
                                                    ' line.
                                                    PrintLine(FileNum, strOut)
                                                End If
                                            ' Passes 1, 3, 5, 6 and 8 land here. Each reader row
                                            ' is written once, with no per-requester repeat beyond
                                            ' what the query itself returns.
                                            Case Else


                                                For fldIdx = 0 To w_Num

                                                    mName = myReader(myReader.GetName(CInt(fldIdx))).ToString
                                                    If myReader.GetFieldType(CInt(fldIdx)).Name = "String" Then
                                                        mName = """" & mName.Replace("""", """""") & """"
                                                    Else
                                                        mName = mName.Replace("""", """""")
                                                    End If
                                                    strOut = strOut & mName & ","
                                                Next fldIdx
                                                strOut = Microsoft.VisualBasic.Left(strOut, Len(strOut) - 1)
                                                ' One line per reader row. In passes 5, 6 and 8, the
                                                ' per-requester copies are already separate rows.
                                                PrintLine(FileNum, strOut)

                                        End Select

                                        ' Counts reader rows, not CSV lines. Names passes write
                                        ' one line per requester for each row.
                                        w_KENSUU = w_KENSUU + 1                                        ' 処理件数
                                        ' Also set when only placeholder lines were written.
                                        BSCSHR.PrtOutFlg = 1
                                        ' Updated after every row, so a long key shows its count
                                        ' as it grows.
                                        lbl.Text = Format(w_KENSUU, "#,##0") & " 件　処理中です…"
                                        lbl.Refresh()

                                    Loop
                                Else

                                    ' Runs when the query returns no rows for this key. The list
                                    ' entries and placeholder lines below stand in for the missing
                                    ' data.
                                    Select Case MainLpCnt
                                        ' The pass 1 query can return no rows when the key has no
                                        ' JB00 row. The 0 added here takes the place of a total.
                                        Case 1  '依頼者無

                                            ' Placeholder 0s keep the per-key lists aligned when a
                                            ' key returns no rows.
                                            TYOUSYOTOKLst.Add(0)

                                        ' A key with no '2'/'01' rows lands here, because the
                                        ' GROUP BY then returns nothing.
                                        Case 3  '依頼者無

                                            KOUSYOTOKLst.Add(0)

                                        ' Adds 0, the same value Val gives for an empty start
                                        ' number. Pass 7 then sees 0 as this key's lowest number.
                                        Case 4
                                            S_JUTAKULst.Add(0)
                                    End Select

                                    ' Reset before the placeholder lines below.
                                    strOut = ""                         ' 件数分繰り返し

                                    ' With no rows, one placeholder line per requester is still
                                    ' written so every key appears in every file. Only the column
                                    ' names are read from the reader.
                                    For w_idt = 0 To BSCSHR.PrtIrai(i).Count - 1

                                        strOut = ""
                                        ' Each placeholder line has the same column count as the
                                        ' header, so the columns stay aligned in the file.
                                        For cIdx = 0 To w_Num
                                            ' GetName works without a current row, so the column
                                            ' names are available even though Read never returned
                                            ' True.
                                            w_fldName = myReader.GetName(CInt(cIdx))

                                            ' Each placeholder line still carries its 0-based
                                            ' requester index.
                                            If w_fldName = "依頼者No" Then
                                                mName = w_idt.ToString

                                            ElseIf w_fldName = BSCSHR.DEFITM(BSCSHR.JB00, 0, 3) Then
                                                '事件キー１
                                                mName = Left(w_tName, 4)

                                            ElseIf w_fldName = BSCSHR.DEFITM(BSCSHR.JB00, 1, 3) Then
                                                '事件キー２
                                                mName = Right(w_tName, 5)

                                            ElseIf myReader.GetFieldType(CInt(cIdx)).Name = "String" Then
                                                ' Empty text columns are written as "" so the column
                                                ' type stays visible. Other columns are left empty.
                                                mName = """" & "" & """"
                                            Else
                                                ' Columns that are not text, and are not the
                                                ' requester or key columns, are left empty.
                                                mName = ""
                                            End If

                                            strOut = strOut & mName & ","
                                        Next cIdx
                                        strOut = Microsoft.VisualBasic.Left(strOut, Len(strOut) - 1)
                                        ' For example, a key with three requesters and no rows
                                        ' gives three placeholder lines in that pass's file.
                                        PrintLine(FileNum, strOut)

                                    Next w_idt


                                    ' An empty key counts as one processed item, so the label
                                    ' still advances.
                                    w_KENSUU = w_KENSUU + 1                                        ' 処理件数
                                    ' The flag is set here too, so BSCSELF goes on to print or
                                    ' preview even when every key came back empty.
                                    BSCSHR.PrtOutFlg = 1
                                    lbl.Text = Format(w_KENSUU, "#,##0") & " 件　処理中です…"
                                    lbl.Refresh()
                                End If

                            End Using

                        Catch ex As Exception
                            ZALBEFENStart.DlgTTL = "システムエラー"
                            ' ex.ToString carries the exception type, message and stack trace into
                            ' the dialog text.
                            ZALBEFENStart.DlgMSG = "データベース例外" & vbCrLf & ex.ToString
                            ZALBEFENStart.DlgDEF = vbOKOnly + vbCritical
                            MsgBox(ZALBEFENStart.DlgMSG, ZALBEFENStart.DlgDEF, ZALBEFENStart.DlgTTL)
                            ' Closes only the file of the current pass, which may hold part of its
                            ' keys. Files of earlier passes were closed at the end of each pass.
                            FileClose(FileNum)
                            ' The Using blocks dispose the reader, command and connection on the
                            ' way out. The remaining keys and passes are not processed.
                            Exit Sub
                        End Try
                    Next

                    ' The file is closed only after all keys for this pass are written.
                    FileClose(FileNum)  ' ファイルクローズ
                Next MainLpCnt

            End Using
        End Using
    End Sub


End Class
