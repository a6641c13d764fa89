' Loads twelve pairs of values for one four-part key, shows each pair's product and the grand
' total, and writes everything back. DAT_GET calls TNK_GET to seed WrkDtA from MTNK rows. Any
' saved JB02 row then replaces both WrkDtA and WrkDtB, and Calc_Sub recomputes the products.
' Calc_Sub shows each product and the sum, and passes the sum to RyoukinControl1. DAT_PUT fills
' the shared ADOSTR/ADOFLG arrays twice: once to write the pairs and products to JB02, then to
' write the total to JB01. DAT_PUT depends on SyrKbn, which DAT_GET sets, so DAT_GET must run
' first.
Option Explicit On

Imports PELROTEC.clsJiken
Imports PELROTEC.BSCSHR
Imports PELROTEC.ZALBEFENStart
Imports PELROTEC.BSCPrint
Imports System.Data.SQLite

Partial Public Class TOTJB02F
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 0 when DAT_GET found no JB02 row for the key, 1 when it found one, and 2 when
    ''' ExeArgument.AccKbn is 2. While it is 2, DAT_PUT writes nothing.
    ''' </summary>
    Private SyrKbn As Integer
    ''' <summary>
    ''' First two key parts, used by the JB02 read and by both writes in DAT_PUT. A Nothing value is
    ''' sent to the query as an empty string.
    ''' </summary>
    Private JikenKey0 As String
    Private JikenKey1 As String

    ''' <summary>
    ''' Fills WrkDtA and WrkDtB for the key (JikenKey0, JikenKey1, rcvKey2, rcvKey3), sets SyrKbn,
    ''' pushes the values into the twelve text-box pairs and refreshes the computed labels.
    ''' </summary>
    Private Sub DAT_GET(ByVal rcvKey2 As String, ByVal rcvKey3 As String)
        Dim WW_Sql As String = ""

        Dim i As Integer

        Call CLR_SUB(1)
        ' Order matters here. TNK_GET seeds WrkDtA before the JB02 read, so a saved row overwrites
        ' the seeds, and a key with no saved row keeps the MTNK values.
        Call TNK_GET(rcvKey2)

        Using myConnection As New SQLiteConnection(GetConnectionString)
            myConnection.Open()

            Using SQLcmd As SQLiteCommand = myConnection.CreateCommand
                'FILTBL,FILITM,DEFTBL
                LblDpA(0).Text = RyoukinControl1.HousyuNM
                LblDpA(1).Text = RyoukinControl1.ToukiNM

                WW_Sql = ""
                WW_Sql = WW_Sql & vbCrLf & "Select "
                ' IFNULL turns NULL columns into 0, so the reader never copies DBNull into the
                ' work arrays. Each column is aliased to its own FILITM name so it can be read
                ' back by that name.
                WW_Sql = WW_Sql & vbCrLf & "   IFNULL(" & FILITM(JB02, 0) & ",0) As '" & FILITM(JB02, 0) & "'"
                WW_Sql = WW_Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB02, 1) & ",0) AS '" & FILITM(JB02, 1) & "'"
                WW_Sql = WW_Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB02, 2) & ",0) AS '" & FILITM(JB02, 2) & "'"
                WW_Sql = WW_Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB02, 3) & ",0) AS '" & FILITM(JB02, 3) & "'"
                WW_Sql = WW_Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB02, 4) & ",0) AS '" & FILITM(JB02, 4) & "'"
                WW_Sql = WW_Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB02, 5) & ",0) AS '" & FILITM(JB02, 5) & "'"
                WW_Sql = WW_Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB02, 7) & ",0) AS '" & FILITM(JB02, 7) & "'"
                WW_Sql = WW_Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB02, 8) & ",0) AS '" & FILITM(JB02, 8) & "'"
                WW_Sql = WW_Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB02, 10) & ",0) AS '" & FILITM(JB02, 10) & "'"
                WW_Sql = WW_Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB02, 11) & ",0) AS '" & FILITM(JB02, 11) & "'"
                WW_Sql = WW_Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB02, 13) & ",0) AS '" & FILITM(JB02, 13) & "'"
                WW_Sql = WW_Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB02, 14) & ",0) AS '" & FILITM(JB02, 14) & "'"
                WW_Sql = WW_Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB02, 16) & ",0) AS '" & FILITM(JB02, 16) & "'"
                WW_Sql = WW_Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB02, 17) & ",0) AS '" & FILITM(JB02, 17) & "'"
                WW_Sql = WW_Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB02, 19) & ",0) AS '" & FILITM(JB02, 19) & "'"
                WW_Sql = WW_Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB02, 20) & ",0) AS '" & FILITM(JB02, 20) & "'"
                WW_Sql = WW_Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB02, 21) & ",0) AS '" & FILITM(JB02, 21) & "'"
                WW_Sql = WW_Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB02, 22) & ",0) AS '" & FILITM(JB02, 22) & "'"
                WW_Sql = WW_Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB02, 23) & ",0) AS '" & FILITM(JB02, 23) & "'"
                WW_Sql = WW_Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB02, 24) & ",0) AS '" & FILITM(JB02, 24) & "'"
                WW_Sql = WW_Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB02, 25) & ",0) AS '" & FILITM(JB02, 25) & "'"
                WW_Sql = WW_Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB02, 26) & ",0) AS '" & FILITM(JB02, 26) & "'"
                WW_Sql = WW_Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB02, 27) & ",0) AS '" & FILITM(JB02, 27) & "'"
                WW_Sql = WW_Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB02, 28) & ",0) AS '" & FILITM(JB02, 28) & "'"
                WW_Sql = WW_Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB02, 29) & ",0) AS '" & FILITM(JB02, 29) & "'"
                WW_Sql = WW_Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB02, 30) & ",0) AS '" & FILITM(JB02, 30) & "'"
                WW_Sql = WW_Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB02, 31) & ",0) AS '" & FILITM(JB02, 31) & "'"
                WW_Sql = WW_Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB02, 32) & ",0) AS '" & FILITM(JB02, 32) & "'"
                WW_Sql = WW_Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB02, 33) & ",0) AS '" & FILITM(JB02, 33) & "'"
                WW_Sql = WW_Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB02, 34) & ",0) AS '" & FILITM(JB02, 34) & "'"
                WW_Sql = WW_Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB02, 35) & ",0) AS '" & FILITM(JB02, 35) & "'"
                WW_Sql = WW_Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB02, 36) & ",0) AS '" & FILITM(JB02, 36) & "'"
                WW_Sql = WW_Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB02, 37) & ",0) AS '" & FILITM(JB02, 37) & "'"
                WW_Sql = WW_Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB02, 38) & ",0) AS '" & FILITM(JB02, 38) & "'"
                WW_Sql = WW_Sql & vbCrLf & "  ,IFNULL(" & FILITM(JB02, 39) & ",0) AS '" & FILITM(JB02, 39) & "'"
                WW_Sql = WW_Sql & vbCrLf & "  FROM " & FILTBL(JB02)
                ' All four key columns are bound as parameters rather than joined into the SQL
                ' text.
                WW_Sql = WW_Sql & vbCrLf & " WHERE " & FILITM(JB02, 0) & " = @JikenKey0"
                WW_Sql = WW_Sql & vbCrLf & "   AND " & FILITM(JB02, 1) & " = @JikenKey1"
                WW_Sql = WW_Sql & vbCrLf & "   AND " & FILITM(JB02, 2) & " = @rcvKey2"
                WW_Sql = WW_Sql & vbCrLf & "   AND " & FILITM(JB02, 3) & " = @rcvKey3"

                SQLcmd.CommandText = WW_Sql
                SQLcmd.Parameters.AddWithValue("@JikenKey0", If(JikenKey0, ""))
                SQLcmd.Parameters.AddWithValue("@JikenKey1", If(JikenKey1, ""))
                SQLcmd.Parameters.AddWithValue("@rcvKey2", If(rcvKey2, ""))
                SQLcmd.Parameters.AddWithValue("@rcvKey3", If(rcvKey3, ""))
                Using SQLdr As SQLiteDataReader = SQLcmd.ExecuteReader()
                    If SQLdr.HasRows = True Then
                        Do Until SQLdr.Read = False
                            ' Slot k reads column 4+3k into WrkDtA and column 5+3k into WrkDtB;
                            ' for example, k = 2 reads columns 10 and 11. If several rows match,
                            ' the last one read wins.
                            WrkDtA(0) = SQLdr.Item(FILITM(JB02, 4))
                            WrkDtA(1) = SQLdr.Item(FILITM(JB02, 7))
                            WrkDtA(2) = SQLdr.Item(FILITM(JB02, 10))
                            WrkDtA(3) = SQLdr.Item(FILITM(JB02, 13))
                            WrkDtA(4) = SQLdr.Item(FILITM(JB02, 16))
                            WrkDtA(5) = SQLdr.Item(FILITM(JB02, 19))
                            WrkDtA(6) = SQLdr.Item(FILITM(JB02, 22))
                            WrkDtA(7) = SQLdr.Item(FILITM(JB02, 25))
                            WrkDtA(8) = SQLdr.Item(FILITM(JB02, 28))
                            WrkDtA(9) = SQLdr.Item(FILITM(JB02, 31))
                            WrkDtA(10) = SQLdr.Item(FILITM(JB02, 34))
                            WrkDtA(11) = SQLdr.Item(FILITM(JB02, 37))
                            WrkDtB(0) = SQLdr.Item(FILITM(JB02, 5))
                            WrkDtB(1) = SQLdr.Item(FILITM(JB02, 8))
                            WrkDtB(2) = SQLdr.Item(FILITM(JB02, 11))
                            WrkDtB(3) = SQLdr.Item(FILITM(JB02, 14))
                            WrkDtB(4) = SQLdr.Item(FILITM(JB02, 17))
                            WrkDtB(5) = SQLdr.Item(FILITM(JB02, 20))
                            WrkDtB(6) = SQLdr.Item(FILITM(JB02, 23))
                            WrkDtB(7) = SQLdr.Item(FILITM(JB02, 26))
                            WrkDtB(8) = SQLdr.Item(FILITM(JB02, 29))
                            WrkDtB(9) = SQLdr.Item(FILITM(JB02, 32))
                            WrkDtB(10) = SQLdr.Item(FILITM(JB02, 35))
                            WrkDtB(11) = SQLdr.Item(FILITM(JB02, 38))
                        Loop
                        SyrKbn = 1
                    Else
                        SyrKbn = 0
                    End If
                End Using
            End Using
        End Using

        ' This check comes after the read, so AccKbn 2 forces SyrKbn to 2 whether or not a row was
        ' found.
        If ExeArgument.AccKbn = 2 Then
            SyrKbn = 2
        End If

        ' Each of the twelve pairs is written to its text boxes and enabled, then Calc_Sub
        ' rebuilds the product labels and the total from the same arrays.
        For i = 0 To 11
            Call TxtSetSub("DtA", i, 1)
            Call TxtSetSub("DtB", i, 1)
            TxtDtA(i).Enabled = True
            TxtDtB(i).Enabled = True
        Next
        Call Calc_Sub()
    End Sub

    ''' <summary>
    ''' Seeds WrkDtA from MTNK rows whose first column equals rcvKey2 and whose second column is
    ''' '0'. The third column picks the slot, and the fifth column supplies the value.
    ''' </summary>
    Private Sub TNK_GET(ByVal rcvKey2 As String)
        Dim mySql As String = ""

        Using myConnection As New SQLiteConnection(GetConnectionString)
            myConnection.Open()

            Using SQLcmd As SQLiteCommand = myConnection.CreateCommand
                'FILTBL,FILITM,DEFTBL
                mySql = ""
                mySql = mySql & vbCrLf & "SELECT "
                mySql = mySql & vbCrLf & "   IFNULL(" & FILITM(MTNK, 0) & ",'') AS '" & FILITM(MTNK, 0) & "'"
                mySql = mySql & vbCrLf & "  ,IFNULL(" & FILITM(MTNK, 1) & ",'') AS '" & FILITM(MTNK, 1) & "'"
                mySql = mySql & vbCrLf & "  ,IFNULL(" & FILITM(MTNK, 2) & ",'') AS '" & FILITM(MTNK, 2) & "'"
                mySql = mySql & vbCrLf & "  ,IFNULL(" & FILITM(MTNK, 3) & ",'') AS '" & FILITM(MTNK, 3) & "'"
                mySql = mySql & vbCrLf & "  ,IFNULL(" & FILITM(MTNK, 4) & ",'') AS '" & FILITM(MTNK, 4) & "'"
                mySql = mySql & vbCrLf & "  FROM " & FILTBL(MTNK)
                mySql = mySql & vbCrLf & "  WHERE " & FILITM(MTNK, 0) & " = @rcvKey2"
                mySql = mySql & vbCrLf & "    AND " & FILITM(MTNK, 1) & " = '0'"
                mySql = mySql & vbCrLf & "  ORDER BY " & FILITM(MTNK, 0) & "," & FILITM(MTNK, 1) & "," & FILITM(MTNK, 2)
                SQLcmd.CommandText = mySql
                SQLcmd.Parameters.AddWithValue("@rcvKey2", If(rcvKey2, ""))

                Using SQLdr As SQLiteDataReader = SQLcmd.ExecuteReader

                    If SQLdr.HasRows = True Then

                        Do Until SQLdr.Read = False
                            ' Val on the third column selects the slot, so "3" fills WrkDtA(2).
                            ' Values above 12 are skipped, and the stored value also goes through
                            ' Val, so non-numeric text becomes 0.
                            If Val(SQLdr.Item(FILITM(MTNK, 2))) <= 12 Then
                                WrkDtA(CInt(Val(SQLdr.Item(FILITM(MTNK, 2))) - 1)) = Val(SQLdr.Item(FILITM(MTNK, 4)))
                            End If
                        Loop
                    End If
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Saves the twelve pairs and their products to JB02 and their total to JB01 for the given key.
    ''' Only SW = 0 writes anything.
    ''' </summary>
    Private Sub DAT_PUT(ByVal SW As Integer, ByVal rcvKey2 As String, ByVal rcvKey3 As String)
        Dim ii As Integer
        Dim MM_Kingaku As Long = 0
        Dim NN_Kingaku As Long = 0

        ' Nothing is written when NENJI_KEY is 1 or when DAT_GET marked the record with SyrKbn 2.
        If NENJI_KEY = 1 Or SyrKbn = 2 Then
            Exit Sub
        End If

        Select Case SW
            Case 0
                Cursor.Current = Cursors.WaitCursor
                ' ReDim without Preserve sizes both arrays to the JB02 upper bound from DEFTBL and
                ' resets every entry. Columns not assigned below therefore keep default values.
                ReDim ADOSTR(DEFTBL(2, JB02))
                ReDim ADOFLG(DEFTBL(2, JB02))

                ' The four key columns, the same ones DAT_GET filters on, are flagged -1. Every
                ' data column below is flagged 1.
                ADOFLG(0) = -1
                ADOSTR(0) = JikenKey0
                ADOFLG(1) = -1
                ADOSTR(1) = JikenKey1
                ADOFLG(2) = -1
                ADOSTR(2) = rcvKey2
                ADOFLG(3) = -1
                ADOSTR(3) = rcvKey3

                ' Slot ii maps to three columns: WrkDtA to ii*3+4, WrkDtB to ii*3+5, and their
                ' product to ii*3+6. For example, slot 1 with 1500 and 2 stores 1500, 2 and 3000
                ' in columns 7, 8 and 9. A non-numeric entry is stored as 0.
                For ii = 0 To 11
                    If IsNumeric(WrkDtA(ii)) = True Then
                        ADOFLG(ii * 3 + 4) = 1
                        ADOSTR(ii * 3 + 4) = Int32.Parse(WrkDtA(ii))
                    Else
                        ADOFLG(ii * 3 + 4) = 1
                        ADOSTR(ii * 3 + 4) = 0
                    End If
                    If IsNumeric(WrkDtB(ii)) = True Then
                        ADOFLG(ii * 3 + 5) = 1
                        ADOSTR(ii * 3 + 5) = Int32.Parse(WrkDtB(ii))
                    Else
                        ADOFLG(ii * 3 + 5) = 1
                        ADOSTR(ii * 3 + 5) = 0
                    End If
                    ' A product is stored and added to NN_Kingaku only when both values are
                    ' numeric; otherwise the product column gets 0 and the total is unchanged.
                    If IsNumeric(WrkDtA(ii)) = True And IsNumeric(WrkDtB(ii)) = True Then
                        MM_Kingaku = Int32.Parse(WrkDtA(ii)) * Int32.Parse(WrkDtB(ii))
                        ADOFLG(ii * 3 + 6) = 1
                        ADOSTR(ii * 3 + 6) = Int32.Parse(WrkDtA(ii)) * Int32.Parse(WrkDtB(ii))
                        NN_Kingaku += MM_Kingaku
                    Else
                        ADOFLG(ii * 3 + 6) = 1
                        ADOSTR(ii * 3 + 6) = 0
                    End If
                Next
                Call ADO_UPD(JB02)

                ' The arrays are redimmed again before reuse so that no JB02 values are carried
                ' into the JB01 update. Only the key and column 10 are set.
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

                ' Column 10 of JB01 receives the sum of all numeric products, the same figure
                ' Calc_Sub shows in LblDpA(2).
                ADOFLG(10) = 1
                ADOSTR(10) = NN_Kingaku
                Call ADO_UPD(JB01)

                Cursor.Current = Cursors.Default
        End Select
    End Sub

    ''' <summary>
    ''' Recomputes each slot's product into LblDtA and the sum into LblDpA(2), then stores the sum
    ''' as the JB02 member of RyoukinControl1.ToukiKingaku. For example, pairs (1500, 2) and (800,
    ''' 3) show 3,000 and 2,400 and a total of 5,400.
    ''' </summary>
    Private Sub Calc_Sub()
        Dim i As Long

        Dim KingakuSum As Long = 0

        For i = 0 To 11
            If IsNumeric(WrkDtA(i)) = True And IsNumeric(WrkDtB(i)) = True Then
                LblDtA(i).Text = Format(Int32.Parse(WrkDtA(i)) * Int32.Parse(WrkDtB(i)), "#,##0")
                KingakuSum += Int32.Parse(WrkDtA(i)) * Int32.Parse(WrkDtB(i))
            Else
                ' A slot with a non-numeric value shows 0 and adds nothing to the total.
                LblDtA(i).Text = 0
            End If
        Next
        LblDpA(2).Text = Format(KingakuSum, "#,##0")
        ' The amount object is read out, changed and assigned back as a whole, so the control's
        ' ToukiKingaku setter receives the new JB02 total.
        Dim ToukiKingaku As msKingaku = RyoukinControl1.ToukiKingaku
        ToukiKingaku.JB02 = KingakuSum
        RyoukinControl1.ToukiKingaku = ToukiKingaku

    End Sub

End Class
