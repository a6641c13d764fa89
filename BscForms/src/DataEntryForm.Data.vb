' Loads, shows and saves the detail rows of one job entry, keyed by JikenKey0, JikenKey1, a
' machine number and a customer code, in three kinds (Ta, Tb, Tc) of rows 0 to 7, each kept in
' parallel Quantity, Kagen and Tanka arrays. DAT_GET calls TNK_GET for one unit price per kind,
' seeds every row with it, then overlays the stored JB06 rows and sets ProcessingKind. DAT_PUT
' replaces all JB06 rows for the same four keys with the rows whose quantity is nonzero and writes
' their summed amount into the JB01 record. ProcessingKind, set in DAT_GET, decides whether
' DAT_PUT writes anything.
Option Strict Off
Option Explicit On
Imports PELROTEC
Imports PELROTEC.BSCSHR
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the three kinds' arrays from JB06 on top of the defaults from TNK_GET, sets
    ''' ProcessingKind from whether any row was found and from the start argument, refreshes the
    ''' cells and recalculates.
    ''' </summary>
    Private Sub DAT_GET(rcvKey2 As String, rcvKey3 As String)
        '------------------------------------------------------------------------------------
        '   データ取得処理
        '
        '   ARGUMENT    IN  rcvKey2          ：保守機械番号
        '               IN  rcvKey3          ：取引先コード
        '------------------------------------------------------------------------------------
        Dim SQL As String = ""

        '   表示部クリア
        Call CLR_SUB(1)
        '   単価
        Call TNK_GET(rcvKey2)

        ' Defaults for every row before the stored rows are read: rate KAGEN and the kind's
        ' price from TNK_GET as the unit price; any stored row then overwrites its slot.
        Dim I As Integer
        For I = 0 To 7
            TaKagen(I) = KAGEN
            TbKagen(I) = KAGEN
            TcKagen(I) = KAGEN
            TaTanka(I) = Me.WrkPrice0
            TbTanka(I) = Me.WrkPrice1
            TcTanka(I) = Me.WrkPrice2
        Next I

        '---------------------------------------------------------------------------
        '   ＳＱＬ文の設定
        '---------------------------------------------------------------------------
        Dim J As Integer

        ' A fresh connection is opened for this read, and the Using blocks close reader, command
        ' and connection even if the read throws.
        Using DBCN As New SQLite.SQLiteConnection(ZALBEFENStart.GetConnectionString())
            DBCN.Open()
            Using DBCM As SQLite.SQLiteCommand = DBCN.CreateCommand
                'ラベル設定
                LblDpA(0).Text = Me.RyoukinControl1.HousyuNM
                LblDpA(1).Text = Me.RyoukinControl1.ToukiNM

                SQL = ""
                ' Columns 0 to 9 of JB06 are selected, each wrapped in IFNULL so a NULL comes back
                ' as '' and aliased to its own column name, so the reader below can be indexed by
                ' the same FILITM names.
                SQL = SQL & vbCrLf & "SELECT "
                SQL = SQL & vbCrLf & "   IFNULL(" & FILITM(JB06, 0) & ",'') AS '" & FILITM(JB06, 0) & "'"
                SQL = SQL & vbCrLf & "  ,IFNULL(" & FILITM(JB06, 1) & ",'') AS '" & FILITM(JB06, 1) & "'"
                SQL = SQL & vbCrLf & "  ,IFNULL(" & FILITM(JB06, 2) & ",'') AS '" & FILITM(JB06, 2) & "'"
                SQL = SQL & vbCrLf & "  ,IFNULL(" & FILITM(JB06, 3) & ",'') AS '" & FILITM(JB06, 3) & "'"
                SQL = SQL & vbCrLf & "  ,IFNULL(" & FILITM(JB06, 4) & ",'') AS '" & FILITM(JB06, 4) & "'"

                SQL = SQL & vbCrLf & "  ,IFNULL(" & FILITM(JB06, 5) & ",'') AS '" & FILITM(JB06, 5) & "'"
                SQL = SQL & vbCrLf & "  ,IFNULL(" & FILITM(JB06, 6) & ",'') AS '" & FILITM(JB06, 6) & "'"
                SQL = SQL & vbCrLf & "  ,IFNULL(" & FILITM(JB06, 7) & ",'') AS '" & FILITM(JB06, 7) & "'"
                SQL = SQL & vbCrLf & "  ,IFNULL(" & FILITM(JB06, 8) & ",'') AS '" & FILITM(JB06, 8) & "'"
                SQL = SQL & vbCrLf & "  ,IFNULL(" & FILITM(JB06, 9) & ",'') AS '" & FILITM(JB06, 9) & "'"
                SQL = SQL & vbCrLf & "  FROM " & FILTBL(JB06)
                SQL = SQL & vbCrLf & " WHERE " & FILITM(JB06, 0) & " = @Key0"
                SQL = SQL & vbCrLf & "   AND " & FILITM(JB06, 1) & " = @Key1"
                SQL = SQL & vbCrLf & "   AND " & FILITM(JB06, 2) & " = @Key2"
                SQL = SQL & vbCrLf & "   AND " & FILITM(JB06, 3) & " = @Key3"
                ' Rows arrive sorted by kind then row number; if two stored rows share both, the
                ' later one overwrites the earlier one's slot.
                SQL = SQL & vbCrLf & " ORDER BY " & FILITM(JB06, 4) & " , " & FILITM(JB06, 5)
                DBCM.CommandText = SQL
                ' Nothing is replaced by "" so every parameter has a value; these four keys are
                ' the same ones DAT_PUT uses for its DELETE, so the read and the replace cover the
                ' same set of rows.
                DBCM.Parameters.AddWithValue("@Key0", If(JikenKey0, ""))
                DBCM.Parameters.AddWithValue("@Key1", If(JikenKey1, ""))
                DBCM.Parameters.AddWithValue("@Key2", If(rcvKey2, ""))
                DBCM.Parameters.AddWithValue("@Key3", If(rcvKey3, ""))
                Using DBDR As SQLite.SQLiteDataReader = DBCM.ExecuteReader
                    If DBDR.HasRows Then
                        Do Until DBDR.Read = False
                            ' Column 4 picks the kind and column 5 the row. For example, a row
                            ' with kind "1", row "03" and columns 6 to 8 of "2", "100", "500" sets
                            ' TbQuantity(3)=2, TbKagen(3)=100, TbTanka(3)=500. A kind other than
                            ' 0, 1 or 2 is skipped, and Val("") is 0, so an empty kind goes to
                            ' Case 0.
                            Select Case Val(DBDR(FILITM(JB06, 4)))
                                Case 0
                                    TaQuantity(Val(DBDR(FILITM(JB06, 5)))) = Val(DBDR(FILITM(JB06, 6)))
                                    TaKagen(Val(DBDR(FILITM(JB06, 5)))) = Val(DBDR(FILITM(JB06, 7)))
                                    TaTanka(Val(DBDR(FILITM(JB06, 5)))) = Val(DBDR(FILITM(JB06, 8)))

                                Case 1
                                    TbQuantity(Val(DBDR(FILITM(JB06, 5)))) = Val(DBDR(FILITM(JB06, 6)))
                                    TbKagen(Val(DBDR(FILITM(JB06, 5)))) = Val(DBDR(FILITM(JB06, 7)))
                                    TbTanka(Val(DBDR(FILITM(JB06, 5)))) = Val(DBDR(FILITM(JB06, 8)))

                                Case 2
                                    TcQuantity(Val(DBDR(FILITM(JB06, 5)))) = Val(DBDR(FILITM(JB06, 6)))
                                    TcKagen(Val(DBDR(FILITM(JB06, 5)))) = Val(DBDR(FILITM(JB06, 7)))
                                    TcTanka(Val(DBDR(FILITM(JB06, 5)))) = Val(DBDR(FILITM(JB06, 8)))
                            End Select
                        Loop
                        ' 0 when at least one stored row exists for the key, 1 when none does.
                        ProcessingKind = 0
                    Else
                        ProcessingKind = 1
                    End If
                End Using
            End Using
        End Using

        ' A start argument AccKbn of 2 forces ProcessingKind to 2 whether or not rows were found,
        ' and DAT_PUT writes nothing in that case.
        If ZALBEFENStart.ExeArgument.AccKbn = 2 Then
            ProcessingKind = 2
        End If

        For I = 0 To 4
            '------------------------------------------------------------------------
            '   再表示
            '------------------------------------------------------------------------
            For J = 0 To TbElementCnt

                TxtSetSub("Ta" & J.ToString, I, 1)
                TxtTbCast("Ta" & J.ToString, I).Enabled = True
                TxtSetSub("Tb" & J.ToString, I, 1)
                TxtTbCast("Tb" & J.ToString, I).Enabled = True
                TxtSetSub("Tc" & J.ToString, I, 1)
                TxtTbCast("Tc" & J.ToString, I).Enabled = True
            Next J
        Next I

        '----------------------------------------------------------------------
        '   明細データ計算処理
        '----------------------------------------------------------------------
        Calc_Sub()
    End Sub
    ''' <summary>
    ''' Reads the price rows for the machine number and keeps one price per kind in WrkPrice0 to
    ''' WrkPrice2, which DAT_GET then copies into every row as the default unit price.
    ''' </summary>
    Private Sub TNK_GET(rcvKey2 As Integer)
        '------------------------------------------------------------------------------------
        '   単価取得処理
        '
        '   ARGUMENT    IN  Arg1     ： 保守機械番号
        '------------------------------------------------------------------------------------
        '契約区分１～３の単価を取得する
        Dim SQL As String = ""

        '初期化
        Me.WrkPrice0 = 0
        ' A kind with no price row keeps 0, and in DAT_GET that 0 becomes the default unit price
        ' for the kind.
        Me.WrkPrice1 = 0
        Me.WrkPrice2 = 0

        Using DBCN As New SQLite.SQLiteConnection(ZALBEFENStart.GetConnectionString())
            DBCN.Open()
            Using DBCM As SQLite.SQLiteCommand = DBCN.CreateCommand()
                ' The query text is built by ZalbefenToti.CreateSQL_TnkGet from the machine number
                ' as text and the value 4, so the columns read below depend on that builder.
                SQL = ZalbefenToti.CreateSQL_TnkGet(CStr(rcvKey2), 4)
                DBCM.CommandText = SQL

                Using DBDR As SQLite.SQLiteDataReader = DBCM.ExecuteReader()
                    If DBDR.HasRows Then
                        Do Until DBDR.Read() = False
                            ' Only the exact codes "01", "02" and "03" in column 2 set a price,
                            ' from column 4; other codes are ignored, and a later row with the
                            ' same code replaces the earlier price.
                            Select Case DBDR(FILITM(MTNK, 2))
                                Case "01"
                                    Me.WrkPrice0 = Val(DBDR(FILITM(MTNK, 4)))
                                Case "02"
                                    Me.WrkPrice1 = Val(DBDR(FILITM(MTNK, 4)))
                                Case "03"
                                    Me.WrkPrice2 = Val(DBDR(FILITM(MTNK, 4)))
                            End Select
                        Loop
                    End If
                End Using
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Replaces the stored JB06 rows for the key with the current nonzero rows of all three kinds,
    ''' then writes their total to JB01; nothing happens when NENJI_KEY is 1 or ProcessingKind is 2.
    ''' </summary>
    Private Sub DAT_PUT(SW As Integer, rcvKey2 As String, rcvKey3 As String)
        '------------------------------------------------------------------------------------
        '   データ更新処理
        '
        '   ARGUMENT    IN  rcvKey2          ：保守機械番号
        '               IN  rcvKey3          ：取引先コード
        '------------------------------------------------------------------------------------
        '---------------------------------------------------------------------------
        '   本処理
        '---------------------------------------------------------------------------
        Dim I As Integer
        Dim accSQL As String
        ' Ryou holds one row's amount and SumRec the running total over all three kinds, which
        ' ends up in the JB01 record.
        Dim Ryou As Long
        Dim SumRec As Long = 0

        '合計レコード作成済時はデータ更新を行わない
        If NENJI_KEY <> 1 And ProcessingKind <> 2 Then
            ' The wait cursor is shown only on the writing branch and put back at the end of it.
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Using DBCN As New SQLite.SQLiteConnection(ZALBEFENStart.GetConnectionString())
                DBCN.Open()
                Using DBCM As SQLite.SQLiteCommand = DBCN.CreateCommand
                    '   旧データの削除
                    accSQL = "DELETE "
                    ' All rows for the four keys are deleted first, so a row whose quantity is now
                    ' 0 disappears instead of keeping its old values, since the loops below insert
                    ' only nonzero rows.
                    accSQL = accSQL & "  FROM " & FILTBL(JB06)
                    accSQL = accSQL & " WHERE " & FILITM(JB06, 0) & " = @Key0"
                    accSQL = accSQL & " AND " & FILITM(JB06, 1) & " = @Key1"
                    accSQL = accSQL & " AND " & FILITM(JB06, 2) & " = @Key2"
                    accSQL = accSQL & " AND " & FILITM(JB06, 3) & " = @Key3"
                    DBCM.CommandText = accSQL
                    ' Same four key values as the SELECT in DAT_GET.
                    DBCM.Parameters.AddWithValue("@Key0", If(JikenKey0, ""))
                    DBCM.Parameters.AddWithValue("@Key1", If(JikenKey1, ""))
                    DBCM.Parameters.AddWithValue("@Key2", If(rcvKey2, ""))
                    DBCM.Parameters.AddWithValue("@Key3", If(rcvKey3, ""))
                    DBCM.ExecuteNonQuery()
                End Using
            End Using

            '   契約区分１
            For I = 0 To 7
                ' Rows with quantity 0 are skipped; Integer.Parse needs the quantity text to be a
                ' whole number.
                If Integer.Parse(TaQuantity(I)) <> 0 Then
                    'ARGUMENT 初期化
                    ReDim BSCSHR.ADOSTR(CInt(BSCSHR.DEFTBL(2, JB06)))
                    ReDim BSCSHR.ADOFLG(CInt(BSCSHR.DEFTBL(2, JB06)))

                    ' Columns 0 to 5, the four WHERE keys plus kind and row number, are flagged
                    ' -1; the value columns 6 to 9 are flagged 1.
                    BSCSHR.ADOFLG(0) = -1
                    BSCSHR.ADOSTR(0) = JikenKey0

                    BSCSHR.ADOFLG(1) = -1
                    BSCSHR.ADOSTR(1) = JikenKey1

                    BSCSHR.ADOFLG(2) = -1
                    BSCSHR.ADOSTR(2) = rcvKey2

                    BSCSHR.ADOFLG(3) = -1
                    BSCSHR.ADOSTR(3) = rcvKey3

                    BSCSHR.ADOFLG(4) = -1
                    ' Kind "0" is read back by Case 0 in DAT_GET, so Ta rows round-trip to the Ta
                    ' arrays.
                    BSCSHR.ADOSTR(4) = "0"

                    BSCSHR.ADOFLG(5) = -1
                    ' Format(I, "00") turns row 3 into "03", which DAT_GET's Val turns back into
                    ' index 3.
                    BSCSHR.ADOSTR(5) = Format(I, "00")


                    BSCSHR.ADOFLG(6) = 1
                    BSCSHR.ADOSTR(6) = TaQuantity(I)

                    BSCSHR.ADOFLG(7) = 1
                    BSCSHR.ADOSTR(7) = TaKagen(I)

                    BSCSHR.ADOFLG(8) = 1
                    BSCSHR.ADOSTR(8) = TaTanka(I)

                    ' The amount comes from KingakuCalcFnc on quantity, Kagen and unit price; it
                    ' is stored in column 9 and added to SumRec.
                    Ryou = ZalbefenToti.KingakuCalcFnc(Me.TaQuantity(I), Me.TaKagen(I), Me.TaTanka(I))
                    BSCSHR.ADOFLG(9) = 1
                    BSCSHR.ADOSTR(9) = Ryou
                    SumRec += Ryou

                    '   データ更新処理
                    Call ZALBEFENStart.ADO_UPD(JB06)
                End If
            Next I
            ' Same steps for the Tb rows, stored under kind "1".
            For I = 0 To 7
                If Integer.Parse(TbQuantity(I)) <> 0 Then
                    'ARGUMENT 初期化
                    ReDim BSCSHR.ADOSTR(CInt(BSCSHR.DEFTBL(2, JB06)))
                    ReDim BSCSHR.ADOFLG(CInt(BSCSHR.DEFTBL(2, JB06)))

                    BSCSHR.ADOFLG(0) = -1
                    BSCSHR.ADOSTR(0) = JikenKey0

                    BSCSHR.ADOFLG(1) = -1
                    BSCSHR.ADOSTR(1) = JikenKey1

                    BSCSHR.ADOFLG(2) = -1
                    BSCSHR.ADOSTR(2) = rcvKey2

                    BSCSHR.ADOFLG(3) = -1
                    BSCSHR.ADOSTR(3) = rcvKey3

                    BSCSHR.ADOFLG(4) = -1
                    BSCSHR.ADOSTR(4) = "1"

                    BSCSHR.ADOFLG(5) = -1
                    BSCSHR.ADOSTR(5) = Format(I, "00")

                    BSCSHR.ADOFLG(6) = 1
                    BSCSHR.ADOSTR(6) = TbQuantity(I)

                    BSCSHR.ADOFLG(7) = 1
                    BSCSHR.ADOSTR(7) = TbKagen(I)

                    BSCSHR.ADOFLG(8) = 1
                    BSCSHR.ADOSTR(8) = TbTanka(I)

                    Ryou = ZalbefenToti.KingakuCalcFnc(Me.TbQuantity(I), Me.TbKagen(I), Me.TbTanka(I))
                    BSCSHR.ADOFLG(9) = 1
                    BSCSHR.ADOSTR(9) = Ryou
                    SumRec += Ryou

                    '   データ更新処理
                    Call ZALBEFENStart.ADO_UPD(JB06)
                End If
            Next I
            ' Same steps for the Tc rows, stored under kind "2".
            For I = 0 To 7
                If Integer.Parse(TcQuantity(I)) <> 0 Then
                    'ARGUMENT 初期化
                    ReDim BSCSHR.ADOSTR(CInt(BSCSHR.DEFTBL(2, JB06)))
                    ReDim BSCSHR.ADOFLG(CInt(BSCSHR.DEFTBL(2, JB06)))

                    BSCSHR.ADOFLG(0) = -1
                    BSCSHR.ADOSTR(0) = JikenKey0

                    BSCSHR.ADOFLG(1) = -1
                    BSCSHR.ADOSTR(1) = JikenKey1

                    BSCSHR.ADOFLG(2) = -1
                    BSCSHR.ADOSTR(2) = rcvKey2

                    BSCSHR.ADOFLG(3) = -1
                    BSCSHR.ADOSTR(3) = rcvKey3

                    BSCSHR.ADOFLG(4) = -1
                    BSCSHR.ADOSTR(4) = "2"

                    BSCSHR.ADOFLG(5) = -1
                    BSCSHR.ADOSTR(5) = Format(I, "00")

                    BSCSHR.ADOFLG(6) = 1
                    BSCSHR.ADOSTR(6) = TcQuantity(I)

                    BSCSHR.ADOFLG(7) = 1
                    BSCSHR.ADOSTR(7) = TcKagen(I)

                    BSCSHR.ADOFLG(8) = 1
                    BSCSHR.ADOSTR(8) = TcTanka(I)

                    Ryou = ZalbefenToti.KingakuCalcFnc(Me.TcQuantity(I), Me.TcKagen(I), Me.TcTanka(I))
                    BSCSHR.ADOFLG(9) = 1
                    BSCSHR.ADOSTR(9) = Ryou
                    SumRec += Ryou

                    '   データ更新処理
                    Call ZALBEFENStart.ADO_UPD(JB06)
                End If
            Next I

            '----------------------------------------------
            '   ジョブデータの金額設定処理
            '----------------------------------------------
            ReDim BSCSHR.ADOSTR(CInt(BSCSHR.DEFTBL(2, JB01)))
            ReDim BSCSHR.ADOFLG(CInt(BSCSHR.DEFTBL(2, JB01)))

            ' The JB01 record is addressed by the same four key values as the JB06 rows just
            ' written.
            BSCSHR.ADOFLG(0) = -1
            BSCSHR.ADOSTR(0) = JikenKey0

            BSCSHR.ADOFLG(1) = -1
            BSCSHR.ADOSTR(1) = JikenKey1

            BSCSHR.ADOFLG(2) = -1
            BSCSHR.ADOSTR(2) = rcvKey2

            BSCSHR.ADOFLG(3) = -1
            BSCSHR.ADOSTR(3) = rcvKey3

            ' Only the total field is set besides the keys. For example, row amounts of 1000, 500
            ' and 250 across the kinds write 1750; if no row had a nonzero quantity, 0 is written.
            BSCSHR.ADOFLG(TotalFieldIndex) = 1
            BSCSHR.ADOSTR(TotalFieldIndex) = SumRec
            ' The JB01 total is written only after every JB06 row has been written, so it matches
            ' the detail rows just stored.
            Call ZALBEFENStart.ADO_UPD(JB01)

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End If
    End Sub

End Class
