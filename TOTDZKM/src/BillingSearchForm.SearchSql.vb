' Builds the SQLite query behind the billing search grid and holds two related helpers.
' CreateSQL_GRD reads JB00 joined to a subquery that totals JB01 amounts per receipt-number pair,
' with MTNT and MITD attached by left joins. It embeds the form's current criteria as text
' literals, doubling single quotes. CreateWhereSQL_Date and CreateSQL_Date supply the date filter
' and date display fragments. GetJikenKey runs its own parameterised lookup on a fresh connection,
' and TxtAndRadioEnabledChange_InPnl toggles controls in a panel.
Imports PELROTEC
Imports System.Data.SQLite
Partial Public Class BillingSearchForm
    Inherits System.Windows.Forms.Form

    '基本画面の条件保持

    Private Function CreateSQL_GRD() As String
        Dim sql As String = ""
        ' This column is returned raw, not passed through CreateSQL_Date, so it keeps the stored
        ' text without slashes.
        sql &= vbCrLf & String.Format(" SELECT IFNULL({0}, '') AS '代金受領日'", BSCSHR.FILITM(BSCSHR.JB00, 14))
        ' In SQLite, || with a NULL operand yields NULL, so a missing half gives '' rather than a
        ' partial number; for example 'A1' and '07' give 'A1-07'.
        sql &= vbCrLf & String.Format("       ,IFNULL({0} || '-' || {1}, '') AS '受付番号'", BSCSHR.FILITM(BSCSHR.JB00, 0), BSCSHR.FILITM(BSCSHR.JB00, 1))
        sql &= vbCrLf & String.Format("       ,IFNULL({0}, '') AS '受付番号1'", BSCSHR.FILITM(BSCSHR.JB00, 0))
        sql &= vbCrLf & String.Format("       ,IFNULL({0}, '') AS '受付番号2'", BSCSHR.FILITM(BSCSHR.JB00, 1))
        sql &= vbCrLf & String.Format("       ,IFNULL({0}, '') AS '依頼者名'", BSCSHR.FILITM(BSCSHR.JB00, 2))
        sql &= vbCrLf & String.Format("       ,IFNULL({0}, '') AS '依頼者名-上段'", BSCSHR.FILITM(BSCSHR.JB00, 32))
        sql &= vbCrLf & String.Format("       ,IFNULL({0}, '') AS '住所'", BSCSHR.FILITM(BSCSHR.JB00, 4))
        sql &= vbCrLf & String.Format("       ,IFNULL({0}, '') AS '電話番号'", BSCSHR.FILITM(BSCSHR.JB00, 5))
        ' CreateSQL_Date returns its fragment with a leading comma, so each call adds one complete
        ' select column here.
        sql &= CreateSQL_Date(BSCSHR.FILITM(BSCSHR.JB00, 9), "受託日")
        sql &= CreateSQL_Date(BSCSHR.FILITM(BSCSHR.JB00, 10), "申請日")
        sql &= CreateSQL_Date(BSCSHR.FILITM(BSCSHR.JB00, 11), "受領日")
        sql &= CreateSQL_Date(BSCSHR.FILITM(BSCSHR.JB00, 13), "請求日")
        sql &= vbCrLf & String.Format("       ,IFNULL({0}, 0) AS '法人区分'", BSCSHR.FILITM(BSCSHR.JB00, 7))
        ' The alias comes from BSCSHR.DEFITM, so whatever reads the grid must use that returned
        ' name. The JB01 columns 10 to 22 below read the subquery's summed values, because the
        ' subquery is aliased with the JB01 table name.
        sql &= vbCrLf & String.Format("       ,IFNULL({0}, 0) AS '{1}'", BSCSHR.FILITM(BSCSHR.JB00, 15), BSCSHR.DEFITM(BSCSHR.JB00, 15, 3))
        sql &= vbCrLf & String.Format("       ,IFNULL({0}, 0) AS '{1}'", BSCSHR.FILITM(BSCSHR.JB00, 16), BSCSHR.DEFITM(BSCSHR.JB00, 16, 3))
        sql &= vbCrLf & String.Format("       ,IFNULL({0}, 0) AS '{1}'", BSCSHR.FILITM(BSCSHR.JB00, 30), BSCSHR.DEFITM(BSCSHR.JB00, 30, 3))
        sql &= vbCrLf & String.Format("       ,IFNULL({0}, 0) AS '{1}'", BSCSHR.FILITM(BSCSHR.JB01, 10), BSCSHR.DEFITM(BSCSHR.JB01, 10, 3))
        sql &= vbCrLf & String.Format("       ,IFNULL({0}, 0) AS '{1}'", BSCSHR.FILITM(BSCSHR.JB01, 11), BSCSHR.DEFITM(BSCSHR.JB01, 11, 3))
        sql &= vbCrLf & String.Format("       ,IFNULL({0}, 0) AS '{1}'", BSCSHR.FILITM(BSCSHR.JB01, 12), BSCSHR.DEFITM(BSCSHR.JB01, 12, 3))
        sql &= vbCrLf & String.Format("       ,IFNULL({0}, 0) AS '{1}'", BSCSHR.FILITM(BSCSHR.JB01, 13), BSCSHR.DEFITM(BSCSHR.JB01, 13, 3))
        sql &= vbCrLf & String.Format("       ,IFNULL({0}, 0) AS '{1}'", BSCSHR.FILITM(BSCSHR.JB01, 14), BSCSHR.DEFITM(BSCSHR.JB01, 14, 3))
        sql &= vbCrLf & String.Format("       ,IFNULL({0}, 0) AS '{1}'", BSCSHR.FILITM(BSCSHR.JB01, 15), BSCSHR.DEFITM(BSCSHR.JB01, 15, 3))
        sql &= vbCrLf & String.Format("       ,IFNULL({0}, 0) AS '{1}'", BSCSHR.FILITM(BSCSHR.JB01, 16), BSCSHR.DEFITM(BSCSHR.JB01, 16, 3))
        sql &= vbCrLf & String.Format("       ,IFNULL({0}, 0) AS '{1}'", BSCSHR.FILITM(BSCSHR.JB01, 17), BSCSHR.DEFITM(BSCSHR.JB01, 17, 3))
        sql &= vbCrLf & String.Format("       ,IFNULL({0}, 0) AS '{1}'", BSCSHR.FILITM(BSCSHR.JB01, 18), BSCSHR.DEFITM(BSCSHR.JB01, 18, 3))
        sql &= vbCrLf & String.Format("       ,IFNULL({0}, 0) AS '{1}'", BSCSHR.FILITM(BSCSHR.JB01, 19), BSCSHR.DEFITM(BSCSHR.JB01, 19, 3))
        sql &= vbCrLf & String.Format("       ,IFNULL({0}, 0) AS '{1}'", BSCSHR.FILITM(BSCSHR.JB01, 20), BSCSHR.DEFITM(BSCSHR.JB01, 20, 3))
        sql &= vbCrLf & String.Format("       ,IFNULL({0}, 0) AS '{1}'", BSCSHR.FILITM(BSCSHR.JB01, 21), BSCSHR.DEFITM(BSCSHR.JB01, 21, 3))
        ' A NULL or any code other than 0 or 1 matches no WHEN and shows as an empty tax label.
        sql &= vbCrLf & String.Format("       ,CASE {0}", BSCSHR.FILITM(BSCSHR.JB00, 15))
        sql &= vbCrLf & "             WHEN 0 THEN '内税'"
        sql &= vbCrLf & "             WHEN 1 THEN '外税'"
        sql &= vbCrLf & "             ELSE ''"
        sql &= vbCrLf & "        END AS '税区分'"
        ' These amount columns are constant 0 in the query itself; no tax or total arithmetic is
        ' done in this SQL.
        sql &= vbCrLf & "       ,0 AS '税抜報酬額'"
        sql &= vbCrLf & "       ,0 AS '消費税'"
        sql &= vbCrLf & "       ,0 AS '税込報酬額'"
        sql &= vbCrLf & "       ,0 AS '源泉所得税'"
        sql &= vbCrLf & String.Format("       ,IFNULL({0}, 0) AS '{1}'", BSCSHR.FILITM(BSCSHR.JB01, 22), BSCSHR.DEFITM(BSCSHR.JB01, 22, 3))
        sql &= vbCrLf & "       ,0 AS '立替金'"
        sql &= vbCrLf & "       ,0 AS '預り金'"
        sql &= vbCrLf & "       ,0 AS '差引金額'"
        sql &= vbCrLf & "       ,0 AS '総合計'"
        sql &= vbCrLf & String.Format("       ,IFNULL({0}, '') AS '{1}'", BSCSHR.FILITM(BSCSHR.JB00, 31), BSCSHR.DEFITM(BSCSHR.JB00, 31, 3))
        sql &= vbCrLf & String.Format("       ,IFNULL({0}, '') AS '差出人'", BSCSHR.FILITM(BSCSHR.MTNT, 2))
        sql &= vbCrLf & String.Format("       ,IFNULL({0}, '') AS '{1}'", BSCSHR.FILITM(BSCSHR.MTNT, 1), BSCSHR.DEFITM(BSCSHR.MTNT, 1, 3))
        sql &= vbCrLf & String.Format("       ,IFNULL({0}, '') AS '紹介者'", BSCSHR.FILITM(BSCSHR.MITD, 1))
        ' The inner join drops every JB00 row whose key pair produced no group in the filtered
        ' subquery, so all search criteria take effect through the subquery.
        sql &= vbCrLf & String.Format("  FROM {0}", BSCSHR.FILTBL(BSCSHR.JB00))
        sql &= vbCrLf & String.Format(" INNER JOIN (SELECT {0}", BSCSHR.FILITM(BSCSHR.JB01, 0))
        sql &= vbCrLf & String.Format("                   ,{0}", BSCSHR.FILITM(BSCSHR.JB01, 1))
        sql &= vbCrLf & String.Format("                   ,SUM({0}) AS {1}", BSCSHR.FILITM(BSCSHR.JB01, 10), BSCSHR.FILITM(BSCSHR.JB01, 10))
        sql &= vbCrLf & String.Format("                   ,SUM({0}) AS {1}", BSCSHR.FILITM(BSCSHR.JB01, 11), BSCSHR.FILITM(BSCSHR.JB01, 11))
        sql &= vbCrLf & String.Format("                   ,SUM({0}) AS {1}", BSCSHR.FILITM(BSCSHR.JB01, 12), BSCSHR.FILITM(BSCSHR.JB01, 12))
        sql &= vbCrLf & String.Format("                   ,SUM({0}) AS {1}", BSCSHR.FILITM(BSCSHR.JB01, 13), BSCSHR.FILITM(BSCSHR.JB01, 13))
        sql &= vbCrLf & String.Format("                   ,SUM({0}) AS {1}", BSCSHR.FILITM(BSCSHR.JB01, 14), BSCSHR.FILITM(BSCSHR.JB01, 14))
        sql &= vbCrLf & String.Format("                   ,SUM({0}) AS {1}", BSCSHR.FILITM(BSCSHR.JB01, 15), BSCSHR.FILITM(BSCSHR.JB01, 15))
        sql &= vbCrLf & String.Format("                   ,SUM({0}) AS {1}", BSCSHR.FILITM(BSCSHR.JB01, 16), BSCSHR.FILITM(BSCSHR.JB01, 16))
        sql &= vbCrLf & String.Format("                   ,SUM({0}) AS {1}", BSCSHR.FILITM(BSCSHR.JB01, 17), BSCSHR.FILITM(BSCSHR.JB01, 17))
        sql &= vbCrLf & String.Format("                   ,SUM({0}) AS {1}", BSCSHR.FILITM(BSCSHR.JB01, 18), BSCSHR.FILITM(BSCSHR.JB01, 18))
        sql &= vbCrLf & String.Format("                   ,SUM({0}) AS {1}", BSCSHR.FILITM(BSCSHR.JB01, 19), BSCSHR.FILITM(BSCSHR.JB01, 19))
        sql &= vbCrLf & String.Format("                   ,SUM({0}) AS {1}", BSCSHR.FILITM(BSCSHR.JB01, 20), BSCSHR.FILITM(BSCSHR.JB01, 20))
        sql &= vbCrLf & String.Format("                   ,SUM({0}) AS {1}", BSCSHR.FILITM(BSCSHR.JB01, 21), BSCSHR.FILITM(BSCSHR.JB01, 21))
        sql &= vbCrLf & String.Format("                   ,SUM({0}) AS {1}", BSCSHR.FILITM(BSCSHR.JB01, 22), BSCSHR.FILITM(BSCSHR.JB01, 22))
        sql &= vbCrLf & String.Format("               FROM {0}", BSCSHR.FILTBL(BSCSHR.JB01))
        sql &= vbCrLf & String.Format("              INNER JOIN {0}", BSCSHR.FILTBL(BSCSHR.JB00))
        sql &= vbCrLf & String.Format("                 ON {0} = {1}", BSCSHR.FILITM(BSCSHR.JB00, 0), BSCSHR.FILITM(BSCSHR.JB01, 0))
        sql &= vbCrLf & String.Format("                AND {0} = {1}", BSCSHR.FILITM(BSCSHR.JB00, 1), BSCSHR.FILITM(BSCSHR.JB01, 1))
        ' The two key parts are concatenated and compared as text, character by character. For
        ' example, '24' and '003' compare as '24003' against StartNo and EndNo.
        sql &= vbCrLf & String.Format("              WHERE {0} || {1} >= '{2}'", BSCSHR.FILITM(BSCSHR.JB01, 0), BSCSHR.FILITM(BSCSHR.JB01, 1), Replace(StartNo, "'", "''"))
        sql &= vbCrLf & String.Format("                AND {0} || {1} <= '{2}'", BSCSHR.FILITM(BSCSHR.JB01, 0), BSCSHR.FILITM(BSCSHR.JB01, 1), Replace(EndNo, "'", "''"))
        ' The receipt-date filter always passes isAll False and isHaveValue True, so rows with an
        ' empty column 9 are always excluded.
        sql &= vbCrLf & String.Format("                {0}", CreateWhereSQL_Date(9, False, True, StartZyutaku, EndZyutaku))
        ' Radio buttons 0 and 2 mean all rows or only rows with a value; with neither checked,
        ' only empty values pass. Buttons 3 and 5 and buttons 6 and 8 play the same roles below.
        sql &= vbCrLf & String.Format("                {0}", CreateWhereSQL_Date(10, GetDataRadioButton(0).Checked, GetDataRadioButton(2).Checked, StartSinsei, EndSinsei))
        sql &= vbCrLf & String.Format("                {0}", CreateWhereSQL_Date(13, GetDataRadioButton(3).Checked, GetDataRadioButton(5).Checked, StartSeikyu, EndSeikyu))
        sql &= vbCrLf & String.Format("                {0}", CreateWhereSQL_Date(14, GetDataRadioButton(6).Checked, GetDataRadioButton(8).Checked, StartDaiZyu, EndDaiZyu))
        ' A NULL code is treated as '00000', so rows without one still pass when the lower bound
        ' is '00000' or below.
        sql &= vbCrLf & String.Format("                AND IFNULL({0}, '00000') >= '{1}'", BSCSHR.FILITM(BSCSHR.JB00, 17), Replace(StartSyoukaiCd, "'", "''"))
        sql &= vbCrLf & String.Format("                AND IFNULL({0}, '00000') <= '{1}'", BSCSHR.FILITM(BSCSHR.JB00, 17), Replace(EndSyoukaiCd, "'", "''"))
        ' This column has no IFNULL, so rows where it is NULL fail both comparisons and are
        ' excluded.
        sql &= vbCrLf & String.Format("                AND {0} >= '{1}'", BSCSHR.FILITM(BSCSHR.JB00, 31), Replace(StartSasidasiCd, "'", "''"))
        sql &= vbCrLf & String.Format("                AND {0} <= '{1}'", BSCSHR.FILITM(BSCSHR.JB00, 31), Replace(EndSasidasiCd, "'", "''"))
        ' The value "9" means no filter on column 7.
        If HouzinValue <> "9" Then
            sql &= vbCrLf & String.Format("                AND {0} = '{1}'", BSCSHR.FILITM(BSCSHR.JB00, 7), HouzinValue)
        End If
        ' IraiCmbValue 0 matches contains, 1 starts with, 2 does not contain, and 3 ends with. For
        ' example, value 1 with a name of abc gives LIKE 'abc%'. Only quotes are escaped, so % and
        ' _ in the name act as wildcards. An empty name with value 0 matches every non-NULL name.
        sql &= vbCrLf & String.Format("                AND {0} ", BSCSHR.FILITM(BSCSHR.JB00, 2))
        Select Case IraiCmbValue
            Case 0
                sql &= String.Format("LIKE '%{0}%'", Replace(IraiName, "'", "''"))
            Case 1
                sql &= String.Format("LIKE '{0}%'", Replace(IraiName, "'", "''"))
            Case 2
                sql &= String.Format("NOT LIKE '%{0}%'", Replace(IraiName, "'", "''"))
            Case 3
                sql &= String.Format("LIKE '%{0}'", Replace(IraiName, "'", "''"))
        End Select
        ' Grouping by the key pair gives one row per receipt number with all JB01 amounts summed.
        sql &= vbCrLf & String.Format("              GROUP BY {0}", BSCSHR.FILITM(BSCSHR.JB01, 0))
        sql &= vbCrLf & String.Format("                      ,{0}", BSCSHR.FILITM(BSCSHR.JB01, 1))
        sql &= vbCrLf & String.Format("            ) AS {0}", BSCSHR.FILTBL(BSCSHR.JB01))
        sql &= vbCrLf & String.Format("    ON {0} = {1}", BSCSHR.FILITM(BSCSHR.JB00, 0), BSCSHR.FILITM(BSCSHR.JB01, 0))
        sql &= vbCrLf & String.Format("   AND {0} = {1}", BSCSHR.FILITM(BSCSHR.JB00, 1), BSCSHR.FILITM(BSCSHR.JB01, 1))
        ' Left joins keep rows that have no MTNT or MITD match; those columns then show '' through
        ' the IFNULLs above.
        sql &= vbCrLf & String.Format("  LEFT JOIN {0}", BSCSHR.FILTBL(BSCSHR.MTNT))
        sql &= vbCrLf & String.Format("    ON {0} = {1}", BSCSHR.FILITM(BSCSHR.JB00, 31), BSCSHR.FILITM(BSCSHR.MTNT, 0))
        sql &= vbCrLf & String.Format("  LEFT OUTER JOIN {0}", BSCSHR.FILTBL(BSCSHR.MITD))
        sql &= vbCrLf & String.Format("    ON {0} = {1}", BSCSHR.FILITM(BSCSHR.JB00, 17), BSCSHR.FILITM(BSCSHR.MITD, 0))
        sql &= vbCrLf & String.Format(" ORDER BY {0}", BSCSHR.FILITM(BSCSHR.JB00, 0))
        sql &= vbCrLf & String.Format("         ,{0}", BSCSHR.FILITM(BSCSHR.JB00, 1))
        Return sql
    End Function

    ''' <summary>
    ''' Returns either nothing or one or more "AND ..." conditions, each ending in a space, on JB00
    ''' column colNo. isAll takes precedence over isHaveValue. NULL values fail both the &lt;&gt; ''
    ''' and the = '' tests. Bounds are compared as text, and an empty bound is skipped.
    ''' </summary>
    Private Function CreateWhereSQL_Date(colNo As Integer, isAll As Boolean, isHaveValue As Boolean, startDate As String, endDate As String) As String
        Dim sql As String = ""
        If Not isAll Then
            If isHaveValue Then
                sql &= String.Format("AND {0} <> '' ", BSCSHR.FILITM(BSCSHR.JB00, colNo))
                If startDate <> "" Then
                    sql &= String.Format("AND {0} >= '{1}' ", BSCSHR.FILITM(BSCSHR.JB00, colNo), Replace(startDate, "'", "''"))
                End If
                If endDate <> "" Then
                    sql &= String.Format("AND {0} <= '{1}' ", BSCSHR.FILITM(BSCSHR.JB00, colNo), Replace(endDate, "'", "''"))
                End If
            Else
                ' Plain assignment is equivalent to &= here, because sql is still empty on this
                ' branch.
                sql = String.Format("AND {0} = '' ", BSCSHR.FILITM(BSCSHR.JB00, colNo))
            End If
        End If
        Return sql
    End Function

    ''' <summary>
    ''' Reformats an eight-character stored value into slashed form, for example '12345678' into
    ''' '1234/56/78'. NULL or blank values become ''. Shorter values come out with truncated parts,
    ''' because SUBSTR does not pad.
    ''' </summary>
    Private Function CreateSQL_Date(colName As String, dispColName As String) As Object
        Dim sql As String = ""
        sql &= vbCrLf & String.Format("       ,CASE WHEN {0} IS NULL OR TRIM({1}) = '' THEN ''", colName, colName)
        sql &= vbCrLf & String.Format("             ELSE SUBSTR({0}, 1, 4) || '/'", colName)
        sql &= vbCrLf & String.Format("               || SUBSTR({0}, 5, 2) || '/'", colName)
        sql &= vbCrLf & String.Format("               || SUBSTR({0}, 7, 2)", colName)
        sql &= vbCrLf & String.Format("        END AS '{0}'", dispColName)
        Return sql
    End Function

    Private Sub TxtAndRadioEnabledChange_InPnl(pnl As Panel, enabled As Boolean)
        ' Only direct children of the panel are visited; controls inside nested containers are
        ' left unchanged.
        For Each ctrl As Control In pnl.Controls
            ' Control types other than TextBox and Button, such as radio buttons, keep their
            ' current Enabled state.
            If TypeOf ctrl Is TextBox Or TypeOf ctrl Is Button Then
                ctrl.Enabled = enabled
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns syrNendo and uketuke followed by JB01 columns 2 and 3 of the lowest-ordered matching
    ''' row. For example, '24', '003', '1' and '02' give '24003102'. With no match or an error, it
    ''' returns "".
    ''' </summary>
    Private Function GetJikenKey(syrNendo As String, uketuke As String) As String
        Dim jikenKey As String = ""
        Dim sql As String = ""
        sql &= vbCrLf & String.Format("SELECT {0}", BSCSHR.FILITM(BSCSHR.JB01, 2))
        sql &= vbCrLf & String.Format("      ,{0}", BSCSHR.FILITM(BSCSHR.JB01, 3))
        sql &= vbCrLf & String.Format("  FROM {0}", BSCSHR.FILTBL(BSCSHR.JB01))
        sql &= vbCrLf & String.Format(" WHERE {0} = @syrNendo", BSCSHR.FILITM(BSCSHR.JB01, 0))
        sql &= vbCrLf & String.Format("   AND {0} = @uketuke", BSCSHR.FILITM(BSCSHR.JB01, 1))
        sql &= vbCrLf & String.Format(" ORDER BY {0}", BSCSHR.FILITM(BSCSHR.JB01, 2))
        sql &= vbCrLf & String.Format("         ,{0}", BSCSHR.FILITM(BSCSHR.JB01, 3))
        sql &= vbCrLf & " LIMIT 1"
        Try
            Using con As New SQLiteConnection(ZALBEFENStart.GetConnectionString())
                con.Open()
                Using cmd As SQLiteCommand = con.CreateCommand()
                    cmd.CommandText = sql
                    ' A Nothing argument is bound as an empty string rather than NULL. The key
                    ' string is still built from the original arguments, where Nothing formats as
                    ' empty.
                    cmd.Parameters.AddWithValue("@syrNendo", If(syrNendo, ""))
                    cmd.Parameters.AddWithValue("@uketuke", If(uketuke, ""))
                    Using reader As SQLiteDataReader = cmd.ExecuteReader()
                        ' LIMIT 1 means this loop runs at most once.
                        While reader.Read()
                            ' A DBNull column formats as an empty string in String.Format, so a
                            ' NULL part simply disappears from the key.
                            jikenKey = String.Format("{0}{1}{2}{3}", syrNendo, uketuke, reader(BSCSHR.FILITM(BSCSHR.JB01, 2)), reader(BSCSHR.FILITM(BSCSHR.JB01, 3)))
                        End While
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' The exception is shown and swallowed, so the caller receives the unchanged empty key
            ' and cannot distinguish an error from no match.
            MsgBox("データベース例外" & vbCrLf & ex.ToString(), MsgBoxStyle.OkOnly, HeaderControl1.FormTitle)
        End Try
        Return jikenKey
    End Function

End Class
