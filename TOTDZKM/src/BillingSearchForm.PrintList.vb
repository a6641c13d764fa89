' Prepares print and CSV data for the billing search grid, and manages which columns the grid
' shows. SetPrintVariables walks the checked grid rows and fills the shared Prt* lists from SQLite
' queries, one entry per checked row, so those lists stay index-aligned. SetOutputCSVList builds a
' quoted CSV header and rows from DisplayList and the same checked rows. SET_LST defines the
' catalog of seventeen selectable columns in lstItem and seeds the two list boxes, the click
' handlers move names between the boxes, and GetDisplayList turns the SelectedList order into
' DisplayList before calling SET_GRD, so DisplayList must be built before CSV output.
Imports PELROTEC.BSCSHR '共有変数はここ
Imports PELROTEC.ZALBEFENStart
Imports System.Data.SQLite


Partial Public Class BillingSearchForm
    Inherits System.Windows.Forms.Form

    'Grid保存・印刷用

    ''' <summary>報酬額計算書印刷データ設定処理</summary>
    ''' <returns></returns>
    Private Function SetPrintVariables() As Boolean

        ' iRaiList and iRai are replaced with new instances for each row and each record below, so
        ' every inner list added to PrtIrai is its own object.
        Dim iRaiList As New List(Of IRAI00)
        Dim iRai As New IRAI00
        Dim strSQL, strHDC, strHDN As String

        ' strSeiGinkou is recreated per row before it is added to PrtSeiGinkou, so the outer list
        ' does not hold the same inner list twice.
        Dim strSeiGinkou As New List(Of String)
        ' All shared print lists are reset at the start of every call, so a repeated call never
        ' mixes in rows from an earlier run.
        PrtCdList = New List(Of String)
        PrtDateList = New List(Of String)
        PrtIrai = New List(Of List(Of IRAI00))
        PrtSeiGinkou = New List(Of List(Of String))
        ' PrtKbn4, PrtKbn6 and PrtKbn7 start at zero here, and nothing later in this method
        ' changes them.
        PrtKbn4 = 0 : PrtKbn6 = 0 : PrtKbn7 = 0

        '*************************
        '*　厳密には印刷クラスへ
        '*************************
        If PrintIndex >= 1 Then
            ' Any index from 1 upward, such as 1, 2 or 3, shares this program name; only 0 takes
            ' the other branch.
            ExeArgument.PgName = "TOTDZKM2A"
        Else
            ExeArgument.PgName = "TOTDZKM1"
        End If

        ' PrintIndex picks the title. 0 gives the fee statement title, 2 the receipt title and 3
        ' the estimate title, while any other value, such as 1, falls through to the invoice
        ' title.
        Select Case PrintIndex
            Case 0
                G_RPT_TTL = "報酬額計算書"
            Case 2
                G_RPT_TTL = "領収証"
            Case 3
                G_RPT_TTL = "見積書"
            Case Else
                G_RPT_TTL = "請求書"
        End Select

        'Grid情報確定
        GridView1.EndEdit()
        ' Rows are read after EndEdit, so a check box the user is still editing counts. Only rows
        ' whose first cell converts to True are processed, in grid order.
        For Each rowR In GridView1.Rows
            If CBool(rowR.Cells(0).value) Then
                '情報収集（0:選択、1:分類、2:番号）
                strHDC = CStr(rowR.Cells(1).Value) : strHDN = CStr(rowR.Cells(2).Value)
                ' The key joins class and number with no separator, so class A and number 001 give
                ' A001. One entry is added per checked row, before any query runs.
                PrtCdList.Add(String.Format("{0}{1}", strHDC, strHDN))

                ' For the fee statement only the code and an empty date are stored, and PrtIrai
                ' and PrtSeiGinkou stay empty. For every other document all four lists gain one
                ' entry per checked row, which keeps them aligned by index.
                If PrintIndex = 0 Then
                    '明細書使用しない
                    PrtDateList.Add("")
                Else
                    ' This depends only on PrintIndex, so PrintIndex 2 gives 3 for every row.
                    PrtKbn1 = PrintIndex + 1 '見積書以降は依頼者

                    '依頼者情報の代金受領日追加取得
                    strSQL = ""
                    ' IFNULL turns NULL into an empty string so the CStr read below succeeds,
                    ' because CStr of a DBNull value throws. The alias keeps the column name the
                    ' reader looks up.
                    strSQL &= vbCrLf & String.Format("SELECT IFNULL({0}, '') AS {1}", FILITM(JB00, 13), FILITM(JB00, 13))
                    strSQL &= vbCrLf & String.Format("  FROM {0}", FILTBL(JB00))
                    strSQL &= vbCrLf & String.Format(" WHERE {0} = @HDC", FILITM(JB00, 0))
                    strSQL &= vbCrLf & String.Format("   AND {0} = @HDN", FILITM(JB00, 1))
                    ' Each query opens its own connection inside Using blocks, so the connection
                    ' is closed even when an exception jumps to the Catch.
                    Try
                        Using cn As SQLiteConnection = New SQLiteConnection(GetConnectionString())
                            cn.Open()
                            Using cmd As SQLiteCommand = cn.CreateCommand
                                cmd.CommandText = strSQL
                                cmd.Parameters.AddWithValue("@HDC", strHDC)
                                cmd.Parameters.AddWithValue("@HDN", strHDN)
                                Using sdr As SQLiteDataReader = cmd.ExecuteReader
                                    ' Only the first matching row is read. When no row matches, an
                                    ' empty date is stored, so PrtDateList still gets exactly one
                                    ' entry for this grid row.
                                    If sdr.HasRows Then
                                        sdr.Read()
                                        PrtDateList.Add(CStr(sdr.Item(FILITM(JB00, 13))))
                                    Else
                                        PrtDateList.Add("")
                                    End If
                                End Using
                            End Using
                        End Using
                    Catch ex As Exception
                        ' Any database error is shown with the full exception text and ends the
                        ' method with False. The shared lists keep whatever was added for earlier
                        ' rows.
                        MsgBox("データベース例外" & vbCrLf & ex.ToString, MsgBoxStyle.OkOnly, HeaderControl1.FormTitle)
                        Return False
                    End Try

                    '*****************
                    '被依頼者存在ある？
                    '*****************
                    strSQL = ""
                    ' Only whether HIRI has records for this key matters here; the selected
                    ' columns are never read.
                    strSQL &= vbCrLf & String.Format("SELECT * FROM {0}", FILTBL(HIRI))
                    strSQL &= vbCrLf & String.Format(" WHERE {0} = @HDC", FILITM(HIRI, 0))
                    strSQL &= vbCrLf & String.Format("   AND {0} = @HDN", FILITM(HIRI, 1))

                    Dim hiraExistFlg As Boolean
                    Try
                        Using cn As SQLiteConnection = New SQLiteConnection(GetConnectionString())
                            cn.Open()
                            Using cmd As SQLiteCommand = cn.CreateCommand
                                cmd.CommandText = strSQL
                                cmd.Parameters.AddWithValue("@HDC", strHDC)
                                cmd.Parameters.AddWithValue("@HDN", strHDN)
                                Using sdr As SQLiteDataReader = cmd.ExecuteReader
                                    ' HasRows is checked without calling Read, so no row data is
                                    ' fetched.
                                    hiraExistFlg = sdr.HasRows
                                End Using
                            End Using
                        End Using
                    Catch ex As Exception
                        MsgBox("データベース例外" & vbCrLf & ex.ToString, MsgBoxStyle.OkOnly, HeaderControl1.FormTitle)
                        Return False
                    End Try


                    '***********
                    '報酬額一覧
                    '***********
                    strSQL = ""

                    ' Two query shapes feed one reader loop. When HIRI has rows they are read
                    ' directly; otherwise a single row is built from JB00, with its columns
                    ' renamed to the HIRI column names the loop expects.
                    If hiraExistFlg Then
                        '*******************************
                        'Zikenno,Seq無ければ依頼者データ
                        '*******************************

                        'フィールドは並び順に追加
                        strSQL &= vbCrLf & String.Format("SELECT IFNULL({0}, '') AS {1}", FILITM(HIRI, 0), FILITM(HIRI, 0))
                        ' The loop runs from 0 up to DEFTBL(2, HIRI), wrapping each column in
                        ' IFNULL so the CStr reads below never see NULL.
                        For i = 0 To CInt(DEFTBL(2, HIRI))
                            strSQL &= vbCrLf & String.Format("      ,IFNULL({0}, '') AS {1}", FILITM(HIRI, i), FILITM(HIRI, i))
                        Next
                        strSQL &= vbCrLf & String.Format("  FROM {0}", FILTBL(HIRI))
                        strSQL &= vbCrLf & String.Format(" WHERE {0} = @HDC", FILITM(HIRI, 0))
                        strSQL &= vbCrLf & String.Format("   AND {0} = @HDN", FILITM(HIRI, 1))
                        ' Sorting on column index 2 fixes the order of the entries in this row's
                        ' inner list.
                        strSQL &= vbCrLf & String.Format(" ORDER BY {0}", FILITM(HIRI, 2))

                    Else
                        '****************
                        '被依頼者無ければ
                        '****************

                        'フィールドは依頼者取得用と合わせて、一致項目はAS
                        strSQL &= vbCrLf & String.Format("SELECT IFNULL({0}, '') AS {1}", FILITM(JB00, 2), FILITM(HIRI, 7)) '依頼者名
                        strSQL &= vbCrLf & String.Format("      ,IFNULL({0}, '') AS {1}", FILITM(JB00, 29), FILITM(HIRI, 8)) '敬称
                        ' Numeric columns default to 0 rather than an empty string. The reader
                        ' passes every one through Val before CInt, so either form converts.
                        strSQL &= vbCrLf & String.Format("      ,IFNULL({0},  0) AS {1}", FILITM(JB00, 35), FILITM(HIRI, 6)) '算定区分
                        strSQL &= vbCrLf & String.Format("      ,IFNULL({0}, '') AS {1}", FILITM(JB00, 32), FILITM(HIRI, 4)) '算定者名
                        strSQL &= vbCrLf & String.Format("      ,IFNULL({0}, '') AS {1}", FILITM(JB00, 33), FILITM(HIRI, 5)) '算定者敬称
                        strSQL &= vbCrLf & String.Format("      ,IFNULL({0},  0) AS {1}", FILITM(JB00, 36), FILITM(HIRI, 3)) '区分
                        ' With no HIRI rows there is a single entry, and this constant column
                        ' fixes its BunRitu at 100.
                        strSQL &= vbCrLf & String.Format("      ,100 AS {0}", FILITM(HIRI, 9))
                        strSQL &= vbCrLf & String.Format("  FROM {0}", FILTBL(JB00))
                        strSQL &= vbCrLf & String.Format(" WHERE {0} = @HDC", FILITM(JB00, 0))
                        strSQL &= vbCrLf & String.Format("   AND {0} = @HDN", FILITM(JB00, 1))

                    End If


                    Try
                        Using cn As SQLiteConnection = New SQLiteConnection(GetConnectionString())
                            cn.Open()
                            Using cmd As SQLiteCommand = cn.CreateCommand
                                cmd.CommandText = strSQL
                                cmd.Parameters.AddWithValue("@HDC", strHDC)
                                cmd.Parameters.AddWithValue("@HDN", strHDN)
                                Using sdr As SQLiteDataReader = cmd.ExecuteReader
                                    ' A fresh list is created per grid row. If no records are
                                    ' read, an empty list is still added to PrtIrai, so the
                                    ' indices stay aligned.
                                    iRaiList = New List(Of IRAI00)
                                    While sdr.Read
                                        iRai = New IRAI00
                                        iRai.NAME1 = CStr(sdr.Item(FILITM(HIRI, 7)))
                                        iRai.KEISYO1 = CStr(sdr.Item(FILITM(HIRI, 8)))
                                        ' Val reads the leading number and CInt converts it, so
                                        ' "2" becomes 2 and an empty string becomes 0.
                                        iRai.AlgKbn1 = CInt(Val(sdr.Item(FILITM(HIRI, 6))))
                                        iRai.NAME2 = CStr(sdr.Item(FILITM(HIRI, 4)))
                                        iRai.KEISYO2 = CStr(sdr.Item(FILITM(HIRI, 5)))
                                        iRai.AlgKbn2 = CInt(Val(sdr.Item(FILITM(HIRI, 3))))
                                        iRai.BunRitu = CInt(Val(sdr.Item(FILITM(HIRI, 9))))
                                        iRaiList.Add(iRai)
                                    End While
                                    PrtIrai.Add(iRaiList)
                                End Using
                            End Using
                        End Using
                    Catch ex As Exception
                        MsgBox("データベース例外" & vbCrLf & ex.ToString, MsgBoxStyle.OkOnly, HeaderControl1.FormTitle)
                        Return False
                    End Try

                    '*************************
                    '整理銀行リスト
                    '*************************
                    strSQL = ""
                    ' The bank query follows the same pattern: every column up to DEFTBL(2, HKOU)
                    ' is wrapped in IFNULL.
                    strSQL &= vbCrLf & String.Format("SELECT IFNULL({0}, '') AS {1}", FILITM(HKOU, 0), FILITM(HKOU, 0))
                    For i = 0 To CInt(DEFTBL(2, HKOU))
                        strSQL &= vbCrLf & String.Format("      ,IFNULL({0}, '') AS {1}", FILITM(HKOU, i), FILITM(HKOU, i))
                    Next
                    strSQL &= vbCrLf & String.Format("  FROM {0}", FILTBL(HKOU))
                    strSQL &= vbCrLf & String.Format(" WHERE {0} = @HDC", FILITM(HKOU, 0))
                    strSQL &= vbCrLf & String.Format("   AND {0} = @HDN", FILITM(HKOU, 1))

                    Try
                        Using cn As SQLiteConnection = New SQLiteConnection(GetConnectionString())
                            cn.Open()
                            Using cmd As SQLiteCommand = cn.CreateCommand
                                cmd.CommandText = strSQL
                                cmd.Parameters.AddWithValue("@HDC", strHDC)
                                cmd.Parameters.AddWithValue("@HDN", strHDN)
                                Using sdr As SQLiteDataReader = cmd.ExecuteReader
                                    strSeiGinkou = New List(Of String)
                                    If sdr.HasRows Then
                                        While sdr.Read
                                            ' Columns 2 to 6 of each row are trimmed and only
                                            ' non-empty values are kept. For example, 12, blank,
                                            ' 34, blank, blank gives the list 12, 34.
                                            For i = 2 To 6 '整理銀行番号
                                                Dim strBANGO As String = sdr.Item(FILITM(HKOU, i)).ToString.Trim
                                                If strBANGO <> "" Then strSeiGinkou.Add(strBANGO)
                                            Next
                                            ' An empty-string entry is added only while the list
                                            ' is still empty, and the Else branch does the same
                                            ' when nothing matches, so each inner list holds at
                                            ' least one entry.
                                            If strSeiGinkou.Count = 0 Then strSeiGinkou.Add("")
                                        End While
                                    Else
                                        strSeiGinkou.Add("")
                                    End If
                                    PrtSeiGinkou.Add(strSeiGinkou)
                                End Using
                            End Using
                        End Using
                    Catch ex As Exception
                        MsgBox("データベース例外" & vbCrLf & ex.ToString, MsgBoxStyle.OkOnly, HeaderControl1.FormTitle)
                        Return False
                    End Try
                End If
            End If
        Next

        ' Returns True only when at least one row was checked. With no checked rows every list
        ' stays empty and the caller gets False.
        Return (PrtCdList.Count <> 0)

    End Function

    ''' <summary>csvデータ生成・出力処理</summary>
    ''' <returns></returns>
    Private Function SetOutputCSVList() As Boolean

        Dim wRow As String
        Dim aryRow As New List(Of String) ' CSVフィールドデータ部
        'cCSV.cls用変数
        CsvHeaderStrList = New List(Of String)
        ' Headers follow DisplayList order and each content row holds one string per DisplayList
        ' entry, so the two lists line up column for column.
        CsvContentsStrList = New List(Of List(Of String))

        'All ItemのためCommon・Temp切り替えのためメモリー上で生成
        For Each lst In DisplayList
            ' Each header is wrapped in double quotes and any inner quote is doubled, so ab"c
            ' becomes "ab""c".
            CsvHeaderStrList.Add("""" & lst.Name.Replace("""", """""") & """")
        Next
        '出力
        For Each rowR In GridView1.Rows
            If CBool(rowR.Cells(0).value) Then
                aryRow = New List(Of String)
                ' Grid cells start at offset 3 because cells 0 to 2 hold the check box, class and
                ' number, so DisplayList index i maps to cell i + 3.
                For i As Integer = 0 To DisplayList.Count - 1
                    ' Numeric columns are written without surrounding quotes, so 1200 stays 1200,
                    ' while text is quoted with its quotes doubled.
                    If DisplayList(i).IsNumber Then
                        wRow = rowR.Cells(i + 3).value.ToString.Replace("""", """""")
                    Else
                        wRow = """" & rowR.Cells(i + 3).value.ToString.Replace("""", """""") & """"
                    End If
                    aryRow.Add(wRow)
                Next
                CsvContentsStrList.Add(aryRow)
            End If
        Next

        ' Returns False when no row is checked, even though the header list has been filled.
        Return (CsvContentsStrList.Count <> 0)

    End Function

    ''' <summary>テキストボックスにアイテムをセット</summary>
    Private Sub SET_LST()
        '変数定義
        Dim strKOMK As String = "" '構造体（ItemList）　Name
        Dim strMEIS As String = "" '構造体（ItemList）　ColumnHeadText
        Dim intWDTH As Integer = 0 '構造体（ItemList）　size
        Dim stlNALN As New DataGridViewCellStyle '構造体（ItemList）　HeaderCell SET-Style
        Dim stlDALN As New DataGridViewCellStyle '構造体（ItemList）　Column Put-Style
        Dim blnNMBR As Boolean = False '構造体（ItemList）　IsNumber
        Dim blnFSEL As Boolean = False '構造体（ItemList）　IsFirstSelected

        ' lstItem is rebuilt from scratch on each call, so calling twice does not duplicate
        ' entries.
        lstItem.Clear()

        ' Indexes 0 to 16 define seventeen columns in a fixed order. Each Case group shares width,
        ' alignment and number settings, and this order is the order in which items enter the list
        ' boxes.
        For i As Integer = 0 To 16
            Select Case i
                Case 0 '0
                    '構造体（ItemList）　Name　⇒　「CD」
                    strKOMK = "CD"
                    '構造体（ItemList）　ColumnHeadText　⇒「受付番号」
                    strMEIS = "受付番号"
                    '構造体（ItemList）　size　⇒「90」
                    intWDTH = 90
                    '構造体（ItemList）　HeaderCell SET-Style　⇒　「中央揃え」
                    stlNALN = New DataGridViewCellStyle With {.Alignment = DataGridViewContentAlignment.MiddleCenter}
                    '構造体（ItemList）　Column Put-Style　⇒　「ー」
                    stlDALN = New DataGridViewCellStyle
                    '構造体（ItemList）　IsNumber　⇒　「0」
                    blnNMBR = False
                    '構造体（ItemList）　IsFirstSelected　⇒　「1」
                    blnFSEL = True
                'Case 1、2、3、4 ※各項目共通
                Case 1 To 4
                    '構造体（ItemList）　Name　⇒　「Zyutaku」or「Sinsei」or「Seikyu」or「DaiZyu」
                    '構造体（ItemList）　ColumnHeadText　⇒　「受託日」or「申請日」or「請求日」or「代金受領日」
                    Select Case i
                        Case 1
                            strKOMK = "Zyutaku"
                            strMEIS = "受託日"
                        Case 2
                            strKOMK = "Sinsei"
                            strMEIS = "申請日"
                        Case 3
                            strKOMK = "Seikyu"
                            strMEIS = "請求日"
                        Case 4
                            strKOMK = "DaiZyu"
                            strMEIS = "代金受領日"
                    End Select
                    '構造体（ItemList）　size　⇒　「95」
                    intWDTH = 95

                    '構造体（ItemList）　HeaderCell SET-Style　⇒　「中央揃え」
                    stlNALN = New DataGridViewCellStyle With {.Alignment = DataGridViewContentAlignment.MiddleCenter}
                    '構造体（ItemList）　Column Put-Style　⇒　「中央揃え」
                    stlDALN = New DataGridViewCellStyle With {.Alignment = DataGridViewContentAlignment.MiddleCenter}
                    '構造体（ItemList）　IsNumber　⇒　「0」
                    blnNMBR = False
                    '構造体（ItemList）　IsFirstSelected　⇒　「1」
                    blnFSEL = True
                ' Indexes 15 and 16 are the only ones not first-selected, so they start in
                ' NonSelectedList; every other case sets blnFSEL to True.
                Case 5, 6, 15, 16
                    '構造体（ItemList）　Name　⇒　「Name」or「Address」or「Syokai」or「Sasidasi」
                    Select Case i
                        Case 5
                            strKOMK = "Name"
                            strMEIS = "依頼者名"
                            intWDTH = 340
                            blnFSEL = True
                        Case 6
                            strKOMK = "Address"
                            strMEIS = "住所"
                            intWDTH = 340
                            blnFSEL = True
                        Case 15
                            strKOMK = "Syokai"
                            strMEIS = "紹介者"
                            intWDTH = 170
                            blnFSEL = False
                        Case 16
                            strKOMK = "Sasidasi"
                            strMEIS = "差出人"
                            intWDTH = 170
                            blnFSEL = False
                    End Select
                    '構造体（ItemList）　HeaderCell SET-Style　⇒　「左揃え」
                    stlNALN = New DataGridViewCellStyle With {.Alignment = DataGridViewContentAlignment.MiddleLeft}
                    '構造体（ItemList）　Column Put-Style　⇒　「左揃え」
                    stlDALN = New DataGridViewCellStyle With {.Alignment = DataGridViewContentAlignment.MiddleLeft}
                    '構造体（ItemList）　IsNumber　⇒　「0」
                    blnNMBR = False
                ' The money columns are the only ones marked IsNumber, which makes
                ' SetOutputCSVList write them unquoted. Their cells show as right-aligned integers
                ' with thousands separators, so 1234567 shows as 1,234,567.
                Case 7 To 14
                    '構造体（ItemList）　Name　⇒　「OtherTaxMoney」or「TaxMoney」or「WithTaxMoney」or「IncomeTaxMoney」or「MiddleMoney」
                    '　　　　　　　　　　　　⇒　 「TatekaeMoney」or「AzukariMoney」or「AllMoney」
                    Select Case i
                        Case 7
                            strKOMK = "OtherTaxMoney"
                            strMEIS = "税抜報酬額"
                        Case 8
                            strKOMK = "TaxMoney"
                            strMEIS = "消費税"
                        Case 9
                            strKOMK = "WithTaxMoney"
                            strMEIS = "税込報酬額"
                        Case 10
                            strKOMK = "IncomeTaxMoney"
                            strMEIS = "源泉所得税"
                        Case 11
                            strKOMK = "MiddleMoney"
                            strMEIS = "差引金額"
                        Case 12
                            strKOMK = "TatekaeMoney"
                            strMEIS = "立替金"
                        Case 13
                            strKOMK = "AzukariMoney"
                            strMEIS = "預り金"
                        Case 14
                            strKOMK = "AllMoney"
                            strMEIS = "総合計"
                    End Select

                    '構造体（ItemList）　size　⇒　「100」
                    intWDTH = 100
                    '構造体（ItemList）　HeaderCell SET-Style　⇒　「ー」
                    stlNALN = New DataGridViewCellStyle
                    '構造体（ItemList）　Column Put-Style　⇒　「右寄せ、3桁区切りでカンマ、整数」
                    stlDALN = New DataGridViewCellStyle With {.Alignment = DataGridViewContentAlignment.MiddleRight, .Format = "#,##0"}
                    '構造体（ItemList）　IsNumber　⇒　「1」
                    blnNMBR = True
                    '構造体（ItemList）　IsFirstSelected　⇒　「1」
                    blnFSEL = True
            End Select

            ' A new ItemList is made for each index. The working variables carry over between
            ' iterations, so each Case must set every value it relies on.
            Dim itmLst As New ItemList
            itmLst.SetList(strKOMK, strMEIS, intWDTH, stlNALN, stlDALN, blnNMBR, blnFSEL)
            lstItem.Add(itmLst)
        Next

        ' Both boxes are cleared before reseeding, so each name appears once, in lstItem order.
        SelectedList.Items.Clear()
        NonSelectedList.Items.Clear()
        SelectedList.BeginUpdate()
        For Each iList In lstItem
            If iList.IsFirstSelected Then
                SelectedList.Items.Add(iList.Name)
            Else
                NonSelectedList.Items.Add(iList.Name)
            End If
        Next
        SelectedList.EndUpdate()
        NonSelectedList.EndUpdate()

    End Sub

    ''' <summary>表示項目および順番決定</summary>
    Private Sub GetDisplayList()
        SeachPnl.Visible = False

        ' The names are copied out first and then looked up in lstItem, so DisplayList follows the
        ' user's SelectedList order, not lstItem order.
        Dim ItmList As New List(Of String)
        For Each itm In SelectedList.Items
            ItmList.Add(itm)
        Next

        DisplayList = New List(Of ItemList)
        For Each ItmStr In ItmList
            Try
                ' First throws when no entry has that name. The empty Catch then skips the name,
                ' so DisplayList holds only names known to lstItem.
                Dim lst As ItemList = lstItem.Where(Function(s) s.Name = ItmStr).First
                DisplayList.Add(lst)
            Catch ex As Exception

            End Try
        Next

        ' SET_GRD runs only after DisplayList is complete, so it sees the new column set.
        SET_GRD()

    End Sub


    Private Sub CmdRightAll_Click(sender As Object, e As EventArgs) Handles CmdRightAll.Click
        ' 全項目を選択状態にする
        Try
            NonSelectedList.BeginUpdate()
            SelectedList.BeginUpdate()
            ' The source selection is cleared first. Then every item is appended to the end of
            ' SelectedList in its current order, and the source list is emptied.
            NonSelectedList.ClearSelected()
            For Each itm In NonSelectedList.Items
                SelectedList.Items.Add(itm)
            Next
            NonSelectedList.Items.Clear()
            NonSelectedList.EndUpdate()
            SelectedList.EndUpdate()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラーが発生しました", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub


    ''' <summary>
    ''' Handles both the button click and a double click on NonSelectedList.
    ''' </summary>
    Private Sub CmdRight_Click(sender As Object, e As EventArgs) Handles NonSelectedList.DoubleClick, CmdRight.Click
        '通常非選択⇒選択
        'ただし選択中項目が複数選択可能で複数選択時対応
        Try
            ' When nothing is selected, a warning is shown and nothing moves.
            If NonSelectedList.SelectedItem Is Nothing Then
                MessageBox.Show("項目が選択されていません", "実行確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            '選択中項目をSelectedListに追加
            For Each itm In NonSelectedList.SelectedItems
                ' Selected items are appended to the end of SelectedList in their list order.
                SelectedList.Items.Add(itm)
            Next
            'NonSelectedListから削除 ※必ず逆順にすること！！
            For k As Long = NonSelectedList.Items.Count - 1 To 0 Step -1
                ' Removal runs from the last index down because RemoveAt shifts later items up.
                ' Going forward would misread the selection of the item that follows each removed
                ' one.
                If NonSelectedList.GetSelected(k) Then
                    NonSelectedList.Items.RemoveAt(k)
                End If
            Next
            '選択状態の初期化
            NonSelectedList.ClearSelected()
            '複数選択でも末項を選択中にする
            SelectedList.SelectedIndex = SelectedList.Items.Count - 1
        Catch ex As Exception
            ' Any error is shown in a message box instead of leaving the handler as an exception.
            MessageBox.Show(ex.Message, "エラーが発生しました", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Class
