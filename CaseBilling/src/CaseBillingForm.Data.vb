' Loads one case's billing details into the form's work arrays and writes them back to the SQLite
' tables. DAT_GET clears the form and lets TTK_GET fill the line items from the master list. It
' then overlays the saved JB10 rows and the JB11 row, pushes the arrays into the text boxes and
' recalculates. DAT_PUT deletes the case's kind '0' JB10 rows and writes each non-empty line, the
' two kind '2' rows and the JB11 row through the shared BSCSHR.ADOSTR/ADOFLG arrays and
' ZALBEFENStart.ADO_UPD, then stores two totals on JB01. MainWorkValues, DtAWorkValues,
' DtBWorkValues, DtCWorkValues and DtDWorkValues are the state both directions share, and the
' ProcessingKind set by DAT_GET decides whether DAT_PUT writes at all.
Imports PELROTEC

Partial Public Class CaseBillingForm
    Inherits System.Windows.Forms.Form

#Region "データ読込"
    ''' <summary>
    ''' Loads the case identified by JikenKey0, JikenKey1 and the two given keys. The order of steps
    ''' matters: master defaults come first so that saved rows can overwrite them slot by slot, and
    ''' the text boxes are refreshed only after every array holds its final value.
    ''' </summary>
    Private Sub DAT_GET(ByVal rcvKey2 As String, ByVal rcvKey3 As String)
        Dim strSQL As String = ""
        Dim C1 As Integer = 0

        '初期設定
        CLR_SUB(1)
        'Read Matbl Get
        TTK_GET(0, 0)

        'Read JB10
        Using icn As New SQLite.SQLiteConnection(ZALBEFENStart.GetConnectionString())
            icn.Open()
            Using cmd = icn.CreateCommand()

                LblDpA(0).Text = RyoukinControl1.HousyuNM     'タイトル
                LblDpA(1).Text = RyoukinControl1.ToukiNM     'タイトル

                ' The four key parameters are bound once on this command and reused by the JB10
                ' query and the JB11 query, which use the same placeholder names.
                cmd.Parameters.AddWithValue("@Key0", JikenKey0)
                cmd.Parameters.AddWithValue("@Key1", JikenKey1)
                cmd.Parameters.AddWithValue("@Key2", rcvKey2)
                cmd.Parameters.AddWithValue("@Key3", rcvKey3)

                strSQL = ""
                strSQL += vbCrLf & "SELECT "
                ' Each column is wrapped in IFNULL(...,'') and aliased with its own name, so the
                ' reader can look values up by the BSCSHR.FILITM name and a NULL column reads as
                ' an empty string.
                strSQL += vbCrLf & "   IFNULL(" & BSCSHR.FILITM(BSCSHR.JB10, 0) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.JB10, 0) & "'"
                strSQL += vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.JB10, 1) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.JB10, 1) & "'"
                strSQL += vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.JB10, 2) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.JB10, 2) & "'"
                strSQL += vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.JB10, 3) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.JB10, 3) & "'"
                strSQL += vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.JB10, 4) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.JB10, 4) & "'"
                strSQL += vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.JB10, 5) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.JB10, 5) & "'"
                strSQL += vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.JB10, 6) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.JB10, 6) & "'"
                strSQL += vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.JB10, 7) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.JB10, 7) & "'"
                strSQL += vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.JB10, 8) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.JB10, 8) & "'"
                strSQL += vbCrLf & "  FROM " & BSCSHR.FILTBL(BSCSHR.JB10)
                strSQL += vbCrLf & " WHERE " & BSCSHR.FILITM(BSCSHR.JB10, 0) & " = @Key0"
                strSQL += vbCrLf & "   AND " & BSCSHR.FILITM(BSCSHR.JB10, 1) & " = @Key1"
                strSQL += vbCrLf & "   AND " & BSCSHR.FILITM(BSCSHR.JB10, 2) & " = @Key2"
                strSQL += vbCrLf & "   AND " & BSCSHR.FILITM(BSCSHR.JB10, 3) & " = @Key3"
                ' Only kind '0' line items and kind '2' extra items are loaded; ordering by the
                ' two-digit sort key returns rows in the order DAT_PUT numbered them.
                strSQL += vbCrLf & "   AND " & BSCSHR.FILITM(BSCSHR.JB10, 4) & " IN ('0','2')"
                strSQL += vbCrLf & " ORDER BY " & BSCSHR.FILITM(BSCSHR.JB10, 5)

                cmd.CommandText = strSQL
                Using dr = cmd.ExecuteReader
                    C1 = 0
                    ' A case with no saved kind '0' or '2' row takes the defaults below and
                    ' ProcessingKind 0. Any saved row gives ProcessingKind 1.
                    If dr.HasRows = True Then
                        While dr.Read
                            ' Val of an empty string is 0, so a row whose kind column is NULL is
                            ' treated as a line item.
                            If Val(dr.Item(BSCSHR.FILITM(BSCSHR.JB10, 4))) = 0 Then
                                ' The sort key is the array slot: DAT_PUT stores row iRow as
                                ' Format(iRow, "00"), so a saved key "07" comes back as Val("07")
                                ' = 7 and replaces the master default held in slot 7.
                                MainWorkValues(Val(dr.Item(BSCSHR.FILITM(BSCSHR.JB10, 5)))) = dr.Item(BSCSHR.FILITM(BSCSHR.JB10, 6))
                                ' Unit and count go through Val, so text that is not a number
                                ' reads as 0 instead of raising.
                                DtAWorkValues(Val(dr.Item(BSCSHR.FILITM(BSCSHR.JB10, 5)))) = Val(dr.Item(BSCSHR.FILITM(BSCSHR.JB10, 7)))
                                DtBWorkValues(Val(dr.Item(BSCSHR.FILITM(BSCSHR.JB10, 5)))) = Val(dr.Item(BSCSHR.FILITM(BSCSHR.JB10, 8)))
                                C1 = C1 + 1
                            ElseIf Val(dr.Item(BSCSHR.FILITM(BSCSHR.JB10, 5))) = 0 Then
                                DtCWorkValues(0) = dr.Item(BSCSHR.FILITM(BSCSHR.JB10, 6))
                                DtCWorkValues(1) = Val(dr.Item(BSCSHR.FILITM(BSCSHR.JB10, 7)))
                                DtCWorkValues(2) = Val(dr.Item(BSCSHR.FILITM(BSCSHR.JB10, 8)))
                            Else
                                DtCWorkValues(3) = dr.Item(BSCSHR.FILITM(BSCSHR.JB10, 6))
                                DtCWorkValues(4) = Val(dr.Item(BSCSHR.FILITM(BSCSHR.JB10, 7)))
                                DtCWorkValues(5) = Val(dr.Item(BSCSHR.FILITM(BSCSHR.JB10, 8)))
                            End If
                        End While
                        ProcessingKind = 1
                    Else
                        DtCWorkValues(0) = "その他"
                        DtCWorkValues(3) = ""
                        ProcessingKind = 0
                    End If
                End Using

                strSQL = ""
                strSQL += vbCrLf & "SELECT "
                strSQL += vbCrLf & "   IFNULL(" & BSCSHR.FILITM(BSCSHR.JB11, 0) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.JB11, 0) & "'"
                strSQL += vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.JB11, 1) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.JB11, 1) & "'"
                strSQL += vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.JB11, 2) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.JB11, 2) & "'"
                strSQL += vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.JB11, 3) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.JB11, 3) & "'"
                strSQL += vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.JB11, 4) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.JB11, 4) & "'"
                strSQL += vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.JB11, 5) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.JB11, 5) & "'"
                strSQL += vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.JB11, 6) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.JB11, 6) & "'"
                strSQL += vbCrLf & "  FROM " & BSCSHR.FILTBL(BSCSHR.JB11)
                strSQL += vbCrLf & "  WHERE " & BSCSHR.FILITM(BSCSHR.JB11, 0) & " = @Key0"
                strSQL += vbCrLf & "    AND " & BSCSHR.FILITM(BSCSHR.JB11, 1) & " = @Key1"
                strSQL += vbCrLf & "    AND " & BSCSHR.FILITM(BSCSHR.JB11, 2) & " = @Key2"
                strSQL += vbCrLf & "    AND " & BSCSHR.FILITM(BSCSHR.JB11, 3) & " = @Key3"

                cmd.CommandText = strSQL
                Using dr = cmd.ExecuteReader
                    C1 = 0
                    If dr.HasRows = True Then
                        While dr.Read
                            ' Each matching JB11 row overwrites the same three slots, so when
                            ' there are several rows the last one read wins; when there are none,
                            ' DtDWorkValues keep whatever they held before this call.
                            DtDWorkValues(0) = Val(dr.Item(BSCSHR.FILITM(BSCSHR.JB11, 4)))
                            DtDWorkValues(1) = Val(dr.Item(BSCSHR.FILITM(BSCSHR.JB11, 5)))
                            DtDWorkValues(2) = Val(dr.Item(BSCSHR.FILITM(BSCSHR.JB11, 6)))
                        End While
                    End If
                End Using
            End Using
        End Using
        ' AccKbn 2 replaces the 0 or 1 set above with ProcessingKind 2, and DAT_PUT returns at
        ' once for that kind, so the loaded data is shown but never saved.
        If ZALBEFENStart.ExeArgument.AccKbn = 2 Then
            Me.ProcessingKind = 2
        End If

        ' Copies the work arrays into the ten line rows and re-enables them; the six extra-item
        ' boxes and the three JB11 boxes below map one to one onto DtCWorkValues 0 to 5 and
        ' DtDWorkValues 0 to 2.
        For C1 = 0 To 9 Step 1
            'Unit
            TxtSetSub("Dat", C1, 1)
            TxtDat(C1).Enabled = True
            TxtSetSub("DtA", C1, 1)
            TxtDtA(C1).Enabled = True
            TxtSetSub("DtB", C1, 1)
            TxtDtB(C1).Enabled = True
        Next

        For C1 = 0 To 5 Step 1
            'Mule
            TxtSetSub("DtC", C1, 1)
            TxtDtC(C1).Enabled = True
        Next

        For C1 = 0 To 2 Step 1
            'Nengun
            TxtSetSub("DtD", C1, 1)
            TxtDtD(C1).Enabled = True
        Next

        'Field Total Sub
        Calc_Sub(0)

    End Sub
    'Matbl Read
    Private Sub TTK_GET(ByVal SW As Integer, ByVal FInd As Integer)
        ' Reads the master list for case key JikenKey2 using the query built by
        ' ZalbefenToti.CreateSQL_TtkGet. With SW = 0, rows fill the name and amount slots in read
        ' order, starting at VSBar1.Value. With SW = 1, only the amount of slot FInd +
        ' VSBar1.Value is set and display row FInd is refreshed; if several rows come back, the
        ' last amount read stays.
        Dim strSQL As String = ""
        Dim C1 As Integer = 0

        Using icn As New SQLite.SQLiteConnection(ZALBEFENStart.GetConnectionString())
            icn.Open()
            Using cmd = icn.CreateCommand()

                strSQL = ZalbefenToti.CreateSQL_TtkGet(JikenKey2, 0, SW, TTK_KEY)
                cmd.CommandText = strSQL
                Using dr = cmd.ExecuteReader
                    If dr.HasRows = True Then
                        While dr.Read
                            'SW = 0 一覧項目　SW = 1　不等沈下修繕費のみ
                            If SW = 0 Then
                                ' Example: with VSBar1.Value 0 the third row read lands in slot 2;
                                ' with VSBar1.Value 10 it lands in slot 12.
                                MainWorkValues(C1 + VSBar1.Value) = dr.Item(BSCSHR.FILITM(BSCSHR.MTTK, 3)) '項目名
                                DtAWorkValues(C1 + VSBar1.Value) = Val(dr.Item(BSCSHR.FILITM(BSCSHR.MTTK, 4))) '計上額
                                C1 = C1 + 1
                            Else
                                DtAWorkValues(FInd + VSBar1.Value) = Val(dr.Item(BSCSHR.FILITM(BSCSHR.MTTK, 4))) '計上額
                                TxtSetSub("DtA", FInd, 1)
                            End If
                        End While
                    End If
                End Using
            End Using
        End Using

        ' After a full list load, the first extra item is named その他 and the ten line rows are
        ' redrawn, so the defaults are visible even before any saved data is applied.
        If SW = 0 Then
            DtCWorkValues(0) = "その他"
            For C1 = 0 To 9 Step 1
                TxtSetSub("Dat", C1, 1)
                TxtDat(C1).Enabled = True
                TxtSetSub("DtA", C1, 1)
                TxtDtA(C1).Enabled = True
            Next
        End If
    End Sub
#End Region

#Region "セーブ処理"
    ''' <summary>
    ''' Saves the form's arrays for the case keys. Nothing is written when NENJI_KEY is 1 or when
    ''' ProcessingKind is 2, the value DAT_GET sets for AccKbn 2.
    ''' </summary>
    Private Sub DAT_PUT(ByVal rcvKey2 As String, ByVal rcvKey3 As String)

        Dim iRow As Integer
        Dim JB10KEY_sql As String
        Dim soeji1 As Long = 0
        Dim SOEJI As Long

        If Me.NENJI_KEY = 1 Then Exit Sub
        If Me.ProcessingKind = 2 Then Exit Sub

        '総括表セーブ SoejiMule が依り 変動を求める
        Using BSCcn As New SQLite.SQLiteConnection(ZALBEFENStart.GetConnectionString)
            ' Only kind '0' rows are deleted up front, so a line the user emptied, which the loop
            ' below skips, is gone from JB10 afterwards; the kind '2' rows are not deleted here
            ' and are written again below under the fixed sort keys "00" and "01".
            BSCcn.Open()
            Using BSCcmd = BSCcn.CreateCommand
                JB10KEY_sql = ""
                JB10KEY_sql += vbCrLf & String.Format("DELETE FROM {0}", BSCSHR.FILTBL(BSCSHR.JB10))
                JB10KEY_sql += vbCrLf & String.Format(" WHERE {0} = @Key0", BSCSHR.FILITM(BSCSHR.JB10, 0))
                JB10KEY_sql += vbCrLf & String.Format("   AND {0} = @Key1", BSCSHR.FILITM(BSCSHR.JB10, 1))
                JB10KEY_sql += vbCrLf & String.Format("   AND {0} = @Key2", BSCSHR.FILITM(BSCSHR.JB10, 2))
                JB10KEY_sql += vbCrLf & String.Format("   AND {0} = @Key3", BSCSHR.FILITM(BSCSHR.JB10, 3))
                JB10KEY_sql += vbCrLf & String.Format("   AND {0} = '0'", BSCSHR.FILITM(BSCSHR.JB10, 4))
                BSCcmd.CommandText = JB10KEY_sql
                BSCcmd.Parameters.AddWithValue("@Key0", JikenKey0)
                BSCcmd.Parameters.AddWithValue("@Key1", JikenKey1)
                BSCcmd.Parameters.AddWithValue("@Key2", rcvKey2)
                BSCcmd.Parameters.AddWithValue("@Key3", rcvKey3)
                BSCcmd.ExecuteNonQuery()
            End Using
        End Using

        ' The wait cursor covers the record-by-record writes and is set back to the default at the
        ' end of the method.
        Cursor.Current = Cursors.WaitCursor

        'Unit Update処理
        For iRow = 0 To MaxLineCount Step 1

            ' A line is saved when its name is not blank or its count is not zero. Or evaluates
            ' both sides, so Integer.Parse runs on the count of every line up to MaxLineCount. A
            ' count that is not whole-number text raises an exception that stops the save partway,
            ' after the delete has already run.
            If MainWorkValues(iRow).ToString.Trim.Equals("") = False _
                Or Integer.Parse(DtBWorkValues(iRow)).Equals(0) = False Then

                'Key項目の移送
                ReDim BSCSHR.ADOSTR(BSCSHR.DEFTBL(2, BSCSHR.JB10))
                ReDim BSCSHR.ADOFLG(BSCSHR.DEFTBL(2, BSCSHR.JB10))

                BSCSHR.ADOFLG(0) = -1 : BSCSHR.ADOSTR(0) = JikenKey0      'KEY0
                BSCSHR.ADOFLG(1) = -1 : BSCSHR.ADOSTR(1) = JikenKey1      'KEY1
                BSCSHR.ADOFLG(2) = -1 : BSCSHR.ADOSTR(2) = rcvKey2       'KEY2
                BSCSHR.ADOFLG(3) = -1 : BSCSHR.ADOSTR(3) = rcvKey3      'KEY3
                BSCSHR.ADOFLG(4) = -1 : BSCSHR.ADOSTR(4) = "0"      '区分
                'SORT
                BSCSHR.ADOFLG(5) = -1 : BSCSHR.ADOSTR(5) = Format(iRow, "00")   'SORT KEY

                BSCSHR.ADOFLG(6) = 1 : BSCSHR.ADOSTR(6) = MainWorkValues(iRow)           '項目名
                BSCSHR.ADOFLG(7) = 1 : BSCSHR.ADOSTR(7) = DtAWorkValues(iRow)

                BSCSHR.ADOFLG(8) = 1 : BSCSHR.ADOSTR(8) = DtBWorkValues(iRow)
                ' Amount is unit times count, for example 1500 * 3 = 4500, computed as Long.
                SOEJI = CLng(Integer.Parse(DtAWorkValues(iRow))) * Integer.Parse(DtBWorkValues(iRow)) ' SOEJI
                BSCSHR.ADOFLG(9) = 1 : BSCSHR.ADOSTR(9) = SOEJI     '   金額
                ' soeji1 sums the amounts of every saved line and is written to JB01 column 19
                ' just below.
                soeji1 = soeji1 + SOEJI
                'データ更新
                ZALBEFENStart.ADO_UPD(BSCSHR.JB10)
            End If
        Next

        '総括表セーブ SoejiMule が依り 変動を求める

        'JB01 Update
        'Key項目の移送
        ReDim BSCSHR.ADOSTR(BSCSHR.DEFTBL(2, BSCSHR.JB01))
        ' This JB01 record flags only the four keys and column 19, so this update carries just the
        ' line-item total.
        ReDim BSCSHR.ADOFLG(BSCSHR.DEFTBL(2, BSCSHR.JB01))

        BSCSHR.ADOFLG(0) = -1 : BSCSHR.ADOSTR(0) = JikenKey0    'KEY0
        BSCSHR.ADOFLG(1) = -1 : BSCSHR.ADOSTR(1) = JikenKey1    'KEY1
        BSCSHR.ADOFLG(2) = -1 : BSCSHR.ADOSTR(2) = rcvKey2    'KEY2
        BSCSHR.ADOFLG(3) = -1 : BSCSHR.ADOSTR(3) = rcvKey3    'KEY3
        BSCSHR.ADOFLG(19) = 1 : BSCSHR.ADOSTR(19) = soeji1    '総括表
        ZALBEFENStart.ADO_UPD(BSCSHR.JB01)

        'Mule
        soeji1 = 0
        'Key項目の移送
        ReDim BSCSHR.ADOSTR(BSCSHR.DEFTBL(2, BSCSHR.JB10))
        ReDim BSCSHR.ADOFLG(BSCSHR.DEFTBL(2, BSCSHR.JB10))

        ' soeji1 was reset to 0 above, so from here it collects a second total: the amounts of the
        ' two extra items plus the JB11 延数 value.
        BSCSHR.ADOFLG(0) = -1 : BSCSHR.ADOSTR(0) = JikenKey0       'KEY0
        BSCSHR.ADOFLG(1) = -1 : BSCSHR.ADOSTR(1) = JikenKey1       'KEY1
        BSCSHR.ADOFLG(2) = -1 : BSCSHR.ADOSTR(2) = rcvKey2       'KEY2
        BSCSHR.ADOFLG(3) = -1 : BSCSHR.ADOSTR(3) = rcvKey3       'KEY3
        BSCSHR.ADOFLG(4) = -1 : BSCSHR.ADOSTR(4) = "2"         '区分
        BSCSHR.ADOFLG(5) = -1 : BSCSHR.ADOSTR(5) = "00"        'SORT KEY
        BSCSHR.ADOFLG(6) = 1 : BSCSHR.ADOSTR(6) = DtCWorkValues(0)      '項目名
        BSCSHR.ADOFLG(7) = 1 : BSCSHR.ADOSTR(7) = DtCWorkValues(1)      '単位
        BSCSHR.ADOFLG(8) = 1 : BSCSHR.ADOSTR(8) = DtCWorkValues(2)      '数量
        ' Integer.Parse throws if the unit or the count is not whole-number text, even when the
        ' item has no name; the product is taken as Long, for example 2000 * 3 = 6000.
        SOEJI = CLng(Integer.Parse(DtCWorkValues(1))) * Integer.Parse(DtCWorkValues(2))        'SOEJI
        BSCSHR.ADOFLG(9) = 1 : BSCSHR.ADOSTR(9) = SOEJI        '金額
        soeji1 = soeji1 + SOEJI
        'データ更新
        ZALBEFENStart.ADO_UPD(BSCSHR.JB10)


        'Key項目の移送
        ReDim BSCSHR.ADOSTR(BSCSHR.DEFTBL(2, BSCSHR.JB10))
        ReDim BSCSHR.ADOFLG(BSCSHR.DEFTBL(2, BSCSHR.JB10))

        BSCSHR.ADOFLG(0) = -1 : BSCSHR.ADOSTR(0) = JikenKey0       'KEY0
        BSCSHR.ADOFLG(1) = -1 : BSCSHR.ADOSTR(1) = JikenKey1       'KEY1
        BSCSHR.ADOFLG(2) = -1 : BSCSHR.ADOSTR(2) = rcvKey2       'KEY2
        BSCSHR.ADOFLG(3) = -1 : BSCSHR.ADOSTR(3) = rcvKey3       'KEY3
        BSCSHR.ADOFLG(4) = -1 : BSCSHR.ADOSTR(4) = "2"       '区分
        BSCSHR.ADOFLG(5) = -1 : BSCSHR.ADOSTR(5) = "01"        'SORT KEY
        BSCSHR.ADOFLG(6) = 1 : BSCSHR.ADOSTR(6) = DtCWorkValues(3)        '項目名
        BSCSHR.ADOFLG(7) = 1 : BSCSHR.ADOSTR(7) = DtCWorkValues(4)        '単位
        BSCSHR.ADOFLG(8) = 1 : BSCSHR.ADOSTR(8) = DtCWorkValues(5)        '数量
        SOEJI = CLng(Integer.Parse(DtCWorkValues(4))) * Integer.Parse(DtCWorkValues(5))        'SOEJI
        BSCSHR.ADOFLG(9) = 1 : BSCSHR.ADOSTR(9) = SOEJI                'SOEJI
        soeji1 = soeji1 + SOEJI
        'データ更新
        ZALBEFENStart.ADO_UPD(BSCSHR.JB10)


        'Key項目の移送
        ReDim BSCSHR.ADOSTR(BSCSHR.DEFTBL(2, BSCSHR.JB11))
        ReDim BSCSHR.ADOFLG(BSCSHR.DEFTBL(2, BSCSHR.JB11))

        BSCSHR.ADOFLG(0) = -1 : BSCSHR.ADOSTR(0) = JikenKey0           'KEY0
        BSCSHR.ADOFLG(1) = -1 : BSCSHR.ADOSTR(1) = JikenKey1           'KEY1
        BSCSHR.ADOFLG(2) = -1 : BSCSHR.ADOSTR(2) = rcvKey2           'KEY2
        BSCSHR.ADOFLG(3) = -1 : BSCSHR.ADOSTR(3) = rcvKey3           'KEY3

        ' The JB11 record has no kind or sort key, so only the four case keys are flagged as keys
        ' and the three counts as data.
        BSCSHR.ADOFLG(4) = 1 : BSCSHR.ADOSTR(4) = DtDWorkValues(0)          '人数
        BSCSHR.ADOFLG(5) = 1 : BSCSHR.ADOSTR(5) = DtDWorkValues(1)          '日数
        BSCSHR.ADOFLG(6) = 1 : BSCSHR.ADOSTR(6) = DtDWorkValues(2)          '延数
        ' Example: extra items 2000 * 3 = 6000 and 0 * 0 = 0, with 延数 12, give soeji1 = 6012, the
        ' value stored in JB01 column 20.
        soeji1 = soeji1 + Integer.Parse(DtDWorkValues(2))
        'データ更新
        ZALBEFENStart.ADO_UPD(BSCSHR.JB11)

        'JB01 Update
        'Key項目の移送
        ReDim BSCSHR.ADOSTR(BSCSHR.DEFTBL(2, BSCSHR.JB01))
        ReDim BSCSHR.ADOFLG(BSCSHR.DEFTBL(2, BSCSHR.JB01))

        BSCSHR.ADOFLG(0) = -1 : BSCSHR.ADOSTR(0) = JikenKey0    'KEY0
        BSCSHR.ADOFLG(1) = -1 : BSCSHR.ADOSTR(1) = JikenKey1    'KEY1
        BSCSHR.ADOFLG(2) = -1 : BSCSHR.ADOSTR(2) = rcvKey2    'KEY2
        BSCSHR.ADOFLG(3) = -1 : BSCSHR.ADOSTR(3) = rcvKey3    'KEY3

        ' This second JB01 record flags only column 20 besides the keys, so the two totals go out
        ' in separate updates, in this order.
        BSCSHR.ADOFLG(20) = 1 : BSCSHR.ADOSTR(20) = soeji1   '総括表
        ZALBEFENStart.ADO_UPD(BSCSHR.JB01)

        Cursor.Current = Cursors.Default
    End Sub
#End Region


End Class
