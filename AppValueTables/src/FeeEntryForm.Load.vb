' Loads the saved fee rows for one key set into four groups of working arrays (Ta, Tb, Tc, Td),
' then prepares the entry text boxes for those groups. DAT_GET first has TNK_GET read four unit
' prices. It then seeds each line's second and third arrays with KAGEN and those prices. Finally
' it overwrites the seeded slots with whatever matching rows the JB05 table holds. SyrKbn records
' whether any row was found, unless the start-up argument forces it to 2.
Imports System.Data.SQLite
Imports PELROTEC.ZALBEFENStart
Imports PELROTEC.BSCSHR

Partial Public Class FeeEntryForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' rcvKey2 and rcvKey3, together with JikenKey0 and JikenKey1, select the JB05 rows to load;
    ''' rcvKey2 is also passed to TNK_GET, so the unit prices come from the same key.
    ''' </summary>
    Private Sub DAT_GET(ByVal rcvKey2 As String, ByVal rcvKey3 As String)

        Dim WW_SQL As String = ""
        CLR_SUB(1)
        ' TNK_GET has to run before the loop below, because the loop copies WrkTanka0 to WrkTanka3
        ' into every line; calling it later would seed the lines with the previous prices.
        TNK_GET(rcvKey2)

        For ix = 0 To MaxLines
            '初期化設定
            WorkTa1(ix) = KAGEN
            WorkTb1(ix) = KAGEN
            WorkTc1(ix) = KAGEN
            WorkTd1(ix) = KAGEN

            WorkTa2(ix) = WrkTanka0
            WorkTb2(ix) = WrkTanka1
            WorkTc2(ix) = WrkTanka2
            WorkTd2(ix) = WrkTanka3

        Next

        '1.前回データ
        'データ検索
        Using SQLcn As SQLiteConnection = New SQLiteConnection(GetConnectionString())
            SQLcn.Open()

            Using SQLcmd As SQLiteCommand = SQLcn.CreateCommand
                ' The two header labels are filled from RyoukinControl1 whether or not any row is
                ' found.
                FindLabelDpA(0).Text = RyoukinControl1.HousyuNM
                FindLabelDpA(1).Text = RyoukinControl1.ToukiNM

                Dim iX As Integer = 0

                WW_SQL = ""
                WW_SQL += vbNewLine & "SELECT "
                ' Each column is wrapped in IFNULL and aliased back to its own name, so the reader
                ' can look fields up by the FILITM name and gets text instead of a database null.
                WW_SQL += vbNewLine & "   IFNULL(" + FILITM(JB05, 0) + ",'') AS '" + FILITM(JB05, 0) + "'"
                WW_SQL += vbNewLine & "  ,IFNULL(" + FILITM(JB05, 1) + ",'') AS '" + FILITM(JB05, 1) + "'"
                WW_SQL += vbNewLine & "  ,IFNULL(" + FILITM(JB05, 2) + ",'') AS '" + FILITM(JB05, 2) + "'"
                WW_SQL += vbNewLine & "  ,IFNULL(" + FILITM(JB05, 3) + ",'') AS '" + FILITM(JB05, 3) + "'"
                WW_SQL += vbNewLine & "  ,IFNULL(" + FILITM(JB05, 4) + ",'') AS '" + FILITM(JB05, 4) + "'"
                WW_SQL += vbNewLine & "  ,IFNULL(" + FILITM(JB05, 5) + ",'') AS '" + FILITM(JB05, 5) + "'"
                WW_SQL += vbNewLine & "  ,IFNULL(" + FILITM(JB05, 6) + ",'') AS '" + FILITM(JB05, 6) + "'"
                WW_SQL += vbNewLine & "  ,IFNULL(" + FILITM(JB05, 7) + ",'') AS '" + FILITM(JB05, 7) + "'"
                WW_SQL += vbNewLine & "  ,IFNULL(" + FILITM(JB05, 8) + ",'') AS '" + FILITM(JB05, 8) + "'"
                WW_SQL += vbNewLine & "  ,IFNULL(" + FILITM(JB05, 9) + ",'') AS '" + FILITM(JB05, 9) + "'"
                WW_SQL += vbNewLine & "  FROM " + FILTBL(JB05)
                ' Only table and column names are concatenated from FILITM and FILTBL; the four
                ' key values are bound as parameters below.
                WW_SQL += vbNewLine & " WHERE " + FILITM(JB05, 0) & " = @JikenKey0"
                WW_SQL += vbNewLine & "   AND " + FILITM(JB05, 1) & " = @JikenKey1"
                WW_SQL += vbNewLine & "   AND " + FILITM(JB05, 2) & " = @rcvKey2"
                WW_SQL += vbNewLine & "   AND " + FILITM(JB05, 3) & " = @rcvKey3"

                ' Sorting by group and then line index means that if two rows share both, the one
                ' read last is the one left in the arrays.
                WW_SQL += vbNewLine & " ORDER BY " + FILITM(JB05, 4) + " , " + FILITM(JB05, 5)

                ' A key that is Nothing is sent as an empty string, so each parameter always has a
                ' value.
                SQLcmd.Parameters.AddWithValue("@JikenKey0", If(JikenKey0, ""))
                SQLcmd.Parameters.AddWithValue("@JikenKey1", If(JikenKey1, ""))
                SQLcmd.Parameters.AddWithValue("@rcvKey2", If(rcvKey2, ""))
                SQLcmd.Parameters.AddWithValue("@rcvKey3", If(rcvKey3, ""))
                SQLcmd.CommandText = WW_SQL
                Using SQLdr As SQLiteDataReader = SQLcmd.ExecuteReader()
                    If SQLdr.HasRows() = True Then
                        While SQLdr.Read
                            ' Item 4 picks the group (0 to 3 for Ta to Td) and item 5 the line
                            ' index; items 6, 7 and 8 go to that group's 0, 1 and 2 arrays.
                            ' Example: a row with 2, 5, 100, 3, 250 in items 4 to 8 sets
                            ' WorkTc0(5)=100, WorkTc1(5)=3 and WorkTc2(5)=250. A group value
                            ' outside 0 to 3 matches no branch, and the row is skipped.
                            If Val(SQLdr(FILITM(JB05, 4))) = 0 Then
                                WorkTa0(Val(SQLdr(FILITM(JB05, 5)))) = Val(SQLdr(FILITM(JB05, 6)))
                                WorkTa1(Val(SQLdr(FILITM(JB05, 5)))) = Val(SQLdr(FILITM(JB05, 7)))
                                WorkTa2(Val(SQLdr(FILITM(JB05, 5)))) = Val(SQLdr(FILITM(JB05, 8)))
                            End If
                            If Val(SQLdr(FILITM(JB05, 4))) = 1 Then
                                WorkTb0(Val(SQLdr(FILITM(JB05, 5)))) = Val(SQLdr(FILITM(JB05, 6)))
                                WorkTb1(Val(SQLdr(FILITM(JB05, 5)))) = Val(SQLdr(FILITM(JB05, 7)))
                                WorkTb2(Val(SQLdr(FILITM(JB05, 5)))) = Val(SQLdr(FILITM(JB05, 8)))
                            End If
                            If Val(SQLdr(FILITM(JB05, 4))) = 2 Then
                                WorkTc0(Val(SQLdr(FILITM(JB05, 5)))) = Val(SQLdr(FILITM(JB05, 6)))
                                WorkTc1(Val(SQLdr(FILITM(JB05, 5)))) = Val(SQLdr(FILITM(JB05, 7)))
                                WorkTc2(Val(SQLdr(FILITM(JB05, 5)))) = Val(SQLdr(FILITM(JB05, 8)))
                            End If
                            If Val(SQLdr(FILITM(JB05, 4))) = 3 Then
                                WorkTd0(Val(SQLdr(FILITM(JB05, 5)))) = Val(SQLdr(FILITM(JB05, 6)))
                                WorkTd1(Val(SQLdr(FILITM(JB05, 5)))) = Val(SQLdr(FILITM(JB05, 7)))
                                WorkTd2(Val(SQLdr(FILITM(JB05, 5)))) = Val(SQLdr(FILITM(JB05, 8)))
                            End If
                        End While

                        ' SyrKbn is 1 when saved rows exist and 0 when none do.
                        SyrKbn = 1

                    Else
                        SyrKbn = 0
                    End If
                End Using
            End Using
        End Using

        '初期表示
        If PELROTEC.ZALBEFENStart.ExeArgument.AccKbn = 2 Then
            ' An AccKbn of 2 in the start-up arguments overrides the lookup result, whether or not
            ' rows were found.
            SyrKbn = 2
        End If


        'Ta
        For iX = 0 To MAXTBL
            '手動検算時入力制御
            TxtSetSub("Ta0", iX, 1)
            ' Each of the three text boxes on a line goes through TxtSetSub with mode 1 and is
            ' then enabled, so it ends up enabled even if TxtSetSub changed that.
            TxtTa0(iX).Enabled = True
            TxtSetSub("Ta1", iX, 1)
            TxtTa1(iX).Enabled = True
            TxtSetSub("Ta2", iX, 1)
            TxtTa2(iX).Enabled = True
        Next

        'Tb
        For iX = 0 To MAXTBL
            '手動検算時入力制御
            TxtSetSub("Tb0", iX, 1)
            TxtTb0(iX).Enabled = True
            TxtSetSub("Tb1", iX, 1)
            TxtTb1(iX).Enabled = True
            TxtSetSub("Tb2", iX, 1)
            TxtTb2(iX).Enabled = True
        Next

        'Tc
        For iX = 0 To MAXTBL
            '手動検算時入力制御
            TxtSetSub("Tc0", iX, 1)
            TxtTc0(iX).Enabled = True
            TxtSetSub("Tc1", iX, 1)
            TxtTc1(iX).Enabled = True
            TxtSetSub("Tc2", iX, 1)
            TxtTc2(iX).Enabled = True
        Next

        'Td
        For iX = 0 To MAXTBL2
            '手動検算時入力制御
            TxtSetSub("Td0", iX, 1)
            ' Td runs to MAXTBL2 rather than MAXTBL, so its line count can differ from that of the
            ' other three groups.
            TxtTd0(iX).Enabled = True
            TxtSetSub("Td1", iX, 1)
            TxtTd1(iX).Enabled = True
            TxtSetSub("Td2", iX, 1)
            TxtTd2(iX).Enabled = True
        Next
    End Sub

    ''' <summary>
    ''' Fills WrkTanka0 to WrkTanka3 with the four unit prices for rcvKey2; DAT_GET then uses them
    ''' as the default values of each group's third array.
    ''' </summary>
    Private Sub TNK_GET(ByVal rcvKey2 As String)

        Dim WW_SQL As String = ""

        '単価
        WrkTanka0 = 0
        ' All four prices are zeroed first, so a price code with no row stays 0 instead of keeping
        ' a value from an earlier call.
        WrkTanka1 = 0
        WrkTanka2 = 0
        WrkTanka3 = 0

        Using SQLcn As SQLiteConnection = New SQLiteConnection(GetConnectionString())
            SQLcn.Open()

            Using SQLcmd As SQLiteCommand = SQLcn.CreateCommand
                '単価データ
                WW_SQL = ""
                WW_SQL += vbNewLine & "SELECT "
                WW_SQL += vbNewLine & "   IFNULL(" + FILITM(MTNK, 0) + ",'') AS '" + FILITM(MTNK, 0) + "'"
                WW_SQL += vbNewLine & "  ,IFNULL(" + FILITM(MTNK, 1) + ",'') AS '" + FILITM(MTNK, 1) + "'"
                WW_SQL += vbNewLine & "  ,IFNULL(" + FILITM(MTNK, 2) + ",'') AS '" + FILITM(MTNK, 2) + "'"
                WW_SQL += vbNewLine & "  ,IFNULL(" + FILITM(MTNK, 3) + ",'') AS '" + FILITM(MTNK, 3) + "'"
                ' The price column falls back to 0 rather than empty text, so Val always reads a
                ' number.
                WW_SQL += vbNewLine & "  ,IFNULL(" + FILITM(MTNK, 4) + ",0) AS '" + FILITM(MTNK, 4) + "'"
                WW_SQL += vbNewLine & "  FROM " + FILTBL(MTNK)
                WW_SQL += vbNewLine & "  WHERE " + FILITM(MTNK, 0) & " = @rcvKey2"
                ' Only rows whose item 1 is the fixed text '3' count; unlike rcvKey2, this value
                ' is written into the SQL text.
                WW_SQL += vbNewLine & "    AND " + FILITM(MTNK, 1) & " = " & "'3'"
                WW_SQL += vbNewLine & "  ORDER BY " + FILITM(MTNK, 0) & "," & FILITM(MTNK, 1) & "," & FILITM(MTNK, 2)

                SQLcmd.Parameters.AddWithValue("@rcvKey2", If(rcvKey2, ""))
                SQLcmd.CommandText = WW_SQL
                Using SQLdr As SQLiteDataReader = SQLcmd.ExecuteReader

                    If SQLdr.HasRows = True Then

                        While SQLdr.Read
                            ' Item 2 chooses the slot: '01' to '04' set prices 0 to 3, and any
                            ' other code is ignored. Rows with the same code come out together
                            ' because of the sort, and the last one read wins.
                            Select Case SQLdr(FILITM(MTNK, 2))
                                Case "01"
                                    WrkTanka0 = Val(SQLdr(FILITM(MTNK, 4)))
                                Case "02"
                                    WrkTanka1 = Val(SQLdr(FILITM(MTNK, 4)))
                                Case "03"
                                    WrkTanka2 = Val(SQLdr(FILITM(MTNK, 4)))
                                Case "04"
                                    WrkTanka3 = Val(SQLdr(FILITM(MTNK, 4)))
                            End Select
                        End While

                    End If

                End Using
            End Using
        End Using
    End Sub

End Class
