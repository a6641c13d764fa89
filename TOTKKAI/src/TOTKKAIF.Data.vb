' Loads one settings row, keyed '0000', into the WrkDat work array and the combo boxes, and writes
' it back through ZALBEFENStart.ADO_UPD. Table and column names come from BSCSHR metadata tables,
' so the SQL is built at run time rather than written out. DAT_GET and DAT_PUT share a
' column-to-slot map that must stay mirrored, including the crossed slots 16/17 and the slots fed
' by columns 24/25. ChkAndCreate_TantoData reads WrkDat(0) and WrkDat(1), so it only makes sense
' after those slots are filled. The remaining routines wire the combo events and resize a message
' label's font.
Imports System.Data.SQLite
Imports PELROTEC

Partial Public Class TOTKKAIF
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' CLR_SUB runs first, so the form starts cleared even when no row is found.
    ''' </summary>
    Private Sub DAT_GET()

        'ADO.NETを使用して、データを取得する

        Call CLR_SUB()

        Dim setsql As String = String.Empty
        Dim i As Integer

        Using sqlCon As New System.Data.SQLite.SQLiteConnection(ZALBEFENStart.GetConnectionString)
            sqlCon.Open()
            Using sqlCmd As SQLiteCommand = sqlCon.CreateCommand

                setsql = ""
                ' Each column is wrapped in IFNULL and aliased to its own name. The reader lookups
                ' by name therefore get 0 or '' and never DBNull. Column 0 is the key and is
                ' always read as text.
                setsql &= vbCrLf & String.Format("SELECT IFNULL({0}, '') AS '{1}'", BSCSHR.FILITM(BSCSHR.KKAI, 0), BSCSHR.FILITM(BSCSHR.KKAI, 0))
                ' DEFTBL(2, KKAI) is the highest column index. The reads below reach column 42, so
                ' it must be at least 42.
                For i = 1 To BSCSHR.DEFTBL(2, BSCSHR.KKAI)
                    Select Case UCase(BSCSHR.DEFITM(BSCSHR.KKAI, i, 1))
                        Case "INTEGER", "REAL"
                            setsql &= vbCrLf & String.Format("      ,IFNULL({0},  0) AS '{1}'", BSCSHR.FILITM(BSCSHR.KKAI, i), BSCSHR.FILITM(BSCSHR.KKAI, i))
                        Case Else
                            setsql &= vbCrLf & String.Format("      ,IFNULL({0}, '') AS '{1}'", BSCSHR.FILITM(BSCSHR.KKAI, i), BSCSHR.FILITM(BSCSHR.KKAI, i))
                    End Select
                Next
                setsql &= vbCrLf & String.Format("  FROM {0}", BSCSHR.FILTBL(BSCSHR.KKAI))
                setsql &= vbCrLf & String.Format(" WHERE {0} = '0000'", BSCSHR.FILITM(BSCSHR.KKAI, 0))
                sqlCmd.CommandText = setsql

                Using reader As SQLiteDataReader = sqlCmd.ExecuteReader()

                    If reader.HasRows Then
                        reader.Read()

                        WrkDat(0) = reader(BSCSHR.FILITM(BSCSHR.KKAI, 1))
                        ' Slots are not in column order. Slot 1 comes from column 24, slot 19 from
                        ' column 25, and slots 20 and 21 from columns 19 and 20. Column 21 is
                        ' neither read nor written in this file.
                        WrkDat(1) = reader(BSCSHR.FILITM(BSCSHR.KKAI, 24))      '税理士名2025.09.05
                        WrkDat(2) = reader(BSCSHR.FILITM(BSCSHR.KKAI, 2))
                        WrkDat(3) = reader(BSCSHR.FILITM(BSCSHR.KKAI, 3))
                        WrkDat(4) = reader(BSCSHR.FILITM(BSCSHR.KKAI, 4))
                        WrkDat(5) = reader(BSCSHR.FILITM(BSCSHR.KKAI, 5))
                        WrkDat(6) = reader(BSCSHR.FILITM(BSCSHR.KKAI, 6))
                        WrkDat(7) = reader(BSCSHR.FILITM(BSCSHR.KKAI, 7))
                        WrkDat(8) = reader(BSCSHR.FILITM(BSCSHR.KKAI, 8))
                        WrkDat(9) = reader(BSCSHR.FILITM(BSCSHR.KKAI, 9))
                        WrkDat(10) = reader(BSCSHR.FILITM(BSCSHR.KKAI, 10))
                        WrkDat(11) = reader(BSCSHR.FILITM(BSCSHR.KKAI, 11))
                        WrkDat(12) = reader(BSCSHR.FILITM(BSCSHR.KKAI, 12))
                        WrkDat(13) = reader(BSCSHR.FILITM(BSCSHR.KKAI, 13))
                        WrkDat(14) = reader(BSCSHR.FILITM(BSCSHR.KKAI, 14))
                        WrkDat(15) = reader(BSCSHR.FILITM(BSCSHR.KKAI, 15))
                        ' Columns 16 and 17 land crossed in slots 17 and 16. DAT_PUT swaps them
                        ' back the same way.
                        WrkDat(17) = reader(BSCSHR.FILITM(BSCSHR.KKAI, 16))     '変更後本店(2)
                        WrkDat(16) = reader(BSCSHR.FILITM(BSCSHR.KKAI, 17))     '変更後本店(1)
                        WrkDat(18) = reader(BSCSHR.FILITM(BSCSHR.KKAI, 18))
                        WrkDat(19) = reader(BSCSHR.FILITM(BSCSHR.KKAI, 25))     '土地家屋調査士名2025.09.05
                        WrkDat(20) = reader(BSCSHR.FILITM(BSCSHR.KKAI, 19))
                        WrkDat(21) = reader(BSCSHR.FILITM(BSCSHR.KKAI, 20))
                        WrkDat(22) = reader(BSCSHR.FILITM(BSCSHR.KKAI, 22))
                        WrkDat(23) = reader(BSCSHR.FILITM(BSCSHR.KKAI, 23))
                        ' Column 40 holds two one-character codes. For example, "12" gives slot 24
                        ' = "1" and slot 25 = "2". An empty value or a one-character value such as
                        ' "5" gives "0" for both. Characters past the second are dropped.
                        Dim s40V As String = reader(BSCSHR.FILITM(BSCSHR.KKAI, 40)).ToString.Trim
                        If s40V = "" Or s40V.Length < 2 Then
                            WrkDat(24) = "0"
                            WrkDat(25) = "0"
                        Else
                            WrkDat(24) = s40V.Substring(0, 1)
                            WrkDat(25) = s40V.Substring(1, 1)
                        End If
                        WrkDat(26) = reader(BSCSHR.FILITM(BSCSHR.KKAI, 41))
                        WrkDat(27) = reader(BSCSHR.FILITM(BSCSHR.KKAI, 42))
                        Dim SelVal As String

                        ' Format(Val(x), "0") turns the stored value into a plain integer string,
                        ' so the combo can match it. For example, "03" becomes "3" and "" becomes
                        ' "0".
                        SelVal = Format(Val(WrkDat(16)), "0")
                        CmbDat(0).SelectedValue = SelVal

                        SelVal = Format(Val(WrkDat(17)), "0")
                        CmbDat(1).SelectedValue = SelVal

                        SelVal = Format(Val(WrkDat(18)), "0")
                        CmbDat(2).SelectedValue = SelVal

                        SelVal = Format(Val(WrkDat(19)), "0")
                        CmbDat(3).SelectedValue = SelVal

                        SelVal = Format(Val(WrkDat(21)), "0")
                        CmbDat(4).SelectedValue = SelVal

                        SelVal = Format(Val(WrkDat(24)), "0")
                        CmbDat(5).SelectedValue = SelVal

                        SelVal = Format(Val(WrkDat(25)), "0")
                        CmbDat(6).SelectedValue = SelVal

                        SelVal = Format(Val(WrkDat(26)), "0")
                        CmbDat(7).SelectedValue = SelVal

                        SelVal = Format(Val(WrkDat(27)), "0")
                        CmbDat(8).SelectedValue = SelVal

                        ' SyrKbn 1 with a blue label means an existing row is being edited. SyrKbn
                        ' 0 with a red label means no row was found.
                        SyrKbn = 1
                        LblSyr.Text = "修正"
                        LblSyr.ForeColor = Color.White
                        LblSyr.BackColor = Color.FromArgb(0, 0, 192)
                    Else
                        SyrKbn = 0
                        LblSyr.Text = "新規"
                        LblSyr.ForeColor = Color.White
                        LblSyr.BackColor = Color.FromArgb(192, 0, 0)

                    End If

                End Using

            End Using
        End Using

        ' An AccKbn of 2 only relabels the mode as 参照. SyrKbn and the colours set above are left
        ' as they are.
        If ZALBEFENStart.ExeArgument.AccKbn = 2 Then
            LblSyr.Text = "参照"
        End If

        ' Every text box from 0 to MAXDAT is refreshed and enabled in both the found and the
        ' not-found case.
        For i = 0 To MAXDAT
            Call TxtSetSub("Dat", i, 1)
            TxtDat(i).Enabled = True
        Next

    End Sub

    ''' <summary>
    ''' Builds the write request in the shared BSCSHR.ADOSTR/ADOFLG arrays. A flag of -1 marks key
    ''' column 0, and a flag of 1 marks each column to store. ADO_UPD then writes the row.
    ''' </summary>
    Private Sub DAT_PUT()
        '末尾の更新処理
        ReDim BSCSHR.ADOSTR(BSCSHR.DEFTBL(2, BSCSHR.KKAI))
        ' ReDim discards whatever the arrays held before, so every flag and value must be set
        ' after this point. The array size must cover index 42.
        ReDim BSCSHR.ADOFLG(BSCSHR.DEFTBL(2, BSCSHR.KKAI))

        BSCSHR.ADOFLG(0) = -1
        BSCSHR.ADOSTR(0) = "0000"
        BSCSHR.ADOFLG(1) = 1
        BSCSHR.ADOSTR(1) = WrkDat(0)
        BSCSHR.ADOFLG(2) = 1
        BSCSHR.ADOSTR(2) = WrkDat(2)
        BSCSHR.ADOFLG(3) = 1
        BSCSHR.ADOSTR(3) = WrkDat(3)
        BSCSHR.ADOFLG(4) = 1
        BSCSHR.ADOSTR(4) = WrkDat(4)
        BSCSHR.ADOFLG(5) = 1
        BSCSHR.ADOSTR(5) = WrkDat(5)
        BSCSHR.ADOFLG(6) = 1
        BSCSHR.ADOSTR(6) = WrkDat(6)
        BSCSHR.ADOFLG(7) = 1
        BSCSHR.ADOSTR(7) = WrkDat(7)
        BSCSHR.ADOFLG(8) = 1
        BSCSHR.ADOSTR(8) = WrkDat(8)
        BSCSHR.ADOFLG(9) = 1
        BSCSHR.ADOSTR(9) = WrkDat(9)
        BSCSHR.ADOFLG(10) = 1
        BSCSHR.ADOSTR(10) = WrkDat(10)
        BSCSHR.ADOFLG(11) = 1
        BSCSHR.ADOSTR(11) = WrkDat(11)
        BSCSHR.ADOFLG(12) = 1
        BSCSHR.ADOSTR(12) = WrkDat(12)
        BSCSHR.ADOFLG(13) = 1
        BSCSHR.ADOSTR(13) = WrkDat(13)
        BSCSHR.ADOFLG(14) = 1
        BSCSHR.ADOSTR(14) = WrkDat(14)
        BSCSHR.ADOFLG(15) = 1
        BSCSHR.ADOSTR(15) = WrkDat(15)
        BSCSHR.ADOFLG(16) = 1
        BSCSHR.ADOSTR(16) = WrkDat(17)      '変更後本店(2)
        BSCSHR.ADOFLG(17) = 1
        BSCSHR.ADOSTR(17) = WrkDat(16)      '変更後本店(1)
        BSCSHR.ADOFLG(18) = 1
        BSCSHR.ADOSTR(18) = WrkDat(18)
        BSCSHR.ADOFLG(19) = 1
        BSCSHR.ADOSTR(19) = WrkDat(20)
        BSCSHR.ADOFLG(20) = 1
        BSCSHR.ADOSTR(20) = WrkDat(21)
        BSCSHR.ADOFLG(22) = 1
        BSCSHR.ADOSTR(22) = WrkDat(22)
        BSCSHR.ADOFLG(23) = 1
        BSCSHR.ADOSTR(23) = WrkDat(23)
        BSCSHR.ADOFLG(24) = 1
        ' Columns 24 and 25 take slots 1 and 19, mirroring how DAT_GET reads them.
        BSCSHR.ADOSTR(24) = WrkDat(1)
        BSCSHR.ADOFLG(25) = 1
        BSCSHR.ADOSTR(25) = WrkDat(19)
        BSCSHR.ADOFLG(40) = 1
        ' Rejoins the two codes that DAT_GET split. For example, "1" and "2" are stored as "12".
        BSCSHR.ADOSTR(40) = WrkDat(24).ToString.Trim & WrkDat(25).ToString.Trim
        BSCSHR.ADOFLG(41) = 1
        BSCSHR.ADOSTR(41) = WrkDat(26)
        BSCSHR.ADOFLG(42) = 1
        BSCSHR.ADOSTR(42) = WrkDat(27)


        Call ZALBEFENStart.ADO_UPD(BSCSHR.KKAI)

        ' MSTKAI is reloaded so later reads see the values just written.
        ZALBEFENStart.MSTKAI.Read()

    End Sub

    ''' <summary>
    ''' Adds the row keyed '01' to the MTNT table only when the table has no such row. An existing
    ''' row is never changed.
    ''' </summary>
    Private Sub ChkAndCreate_TantoData()

        Dim setsql As String = String.Empty
        Dim Trg As Boolean = False

        Try
            Using sqlCon As New System.Data.SQLite.SQLiteConnection(ZALBEFENStart.GetConnectionString)
                sqlCon.Open()
                Using sqlCmd As SQLiteCommand = sqlCon.CreateCommand

                    setsql += "SELECT *"
                    setsql += "  FROM " & BSCSHR.FILTBL(BSCSHR.MTNT)
                    setsql += " WHERE " & BSCSHR.FILITM(BSCSHR.MTNT, 0) & " = '01'"

                    sqlCmd.CommandText = setsql

                    Using reader As SQLiteDataReader = sqlCmd.ExecuteReader()
                        ' If the query throws, the Catch leaves Trg False and nothing is written.
                        Trg = Not reader.HasRows
                    End Using

                End Using
            End Using

        Catch ex As Exception
        End Try

        If Trg Then
            ' This reuses the same shared arrays as DAT_PUT, sized by MTNT's column count, so the
            ' two routines must not overlap.
            ReDim BSCSHR.ADOSTR(BSCSHR.DEFTBL(2, BSCSHR.MTNT))
            ReDim BSCSHR.ADOFLG(BSCSHR.DEFTBL(2, BSCSHR.MTNT))

            BSCSHR.ADOFLG(0) = -1
            BSCSHR.ADOSTR(0) = "01"
            BSCSHR.ADOFLG(1) = 1
            ' Slots 1 and 0 must already hold data from DAT_GET or user input. Note that the name
            ' goes to column 1 and the kana to column 2.
            BSCSHR.ADOSTR(1) = WrkDat(1)        '事務所名称
            BSCSHR.ADOFLG(5) = 1
            BSCSHR.ADOSTR(5) = 0                'サイトID
            BSCSHR.ADOFLG(2) = 1
            BSCSHR.ADOSTR(2) = WrkDat(0)        '事務所名(カナ)
            BSCSHR.ADOFLG(3) = 1
            BSCSHR.ADOSTR(3) = "土地家屋調査士" '顧問名称

            Call ZALBEFENStart.ADO_UPD(BSCSHR.MTNT)

        End If

    End Sub

    Private Sub Connect_CmbEvent()

        ' Each call adds another set of handlers, so calling this twice would make each event fire
        ' twice.
        For I As Integer = 0 To MAXCMB
            AddHandler CmbDat(I).Enter, AddressOf CmbDat_Enter
            AddHandler CmbDat(I).Leave, AddressOf CmbDat_Leave
            AddHandler CmbDat(I).SelectedIndexChanged, AddressOf CmbDat_SelectedIndexChanged
        Next

    End Sub

    Private Sub TatekaeKbnInp_Enter()
        ' The size shrinks to 9 while the field has focus. Family and style are kept.
        LblMsg(0).Font = New Font(LblMsg(0).Font.FontFamily, 9, LblMsg(0).Font.Style)
    End Sub

    Private Sub TatekaeKbnInp_Leave()
        ' The size returns to 10 when focus leaves.
        LblMsg(0).Font = New Font(LblMsg(0).Font.FontFamily, 10, LblMsg(0).Font.Style)
    End Sub

End Class
