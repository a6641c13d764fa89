' Loads display names for a code into the shared KNAM table, one row per group. KNAM_GET clears
' the table, then runs the same JB01/MKOM query twice on one SQLite command. The first run fills
' row 0 from group '0' and the second fills row 1 from group '1', each in order of JB01 item 3.
' KNAM is Shared, so every caller of the class sees the result of the latest call.
Imports PELROTEC.BSCSHR

Partial Public Class BillingCsvExporter

    ''' <summary>
    ''' Sized (0 To 1, 0 To 5); KNAM_GET only fills it. Row 0 holds group '0' and row 1 holds group '1'.
    ''' </summary>
    Shared KNAM(1, 5) As String

    Private Shared Sub KNAM_GET(ByVal cd As String)

        Dim sqlstr As String = ""
        Dim i, j As Integer

        ' Every cell is blanked first so names from an earlier code do not remain when the new
        ' code returns fewer rows.
        For i = 0 To 1
            For j = 0 To 5
                KNAM(i, j) = ""
            Next
        Next

        Using con As New System.Data.SQLite.SQLiteConnection(PELROTEC.ZALBEFENStart.GetConnectionString)
            con.Open()
            Using com As System.Data.SQLite.SQLiteCommand = con.CreateCommand
                ' A Nothing code is bound as an empty string. The parameter is added once and
                ' stays on the command, so both queries below reuse it.
                com.Parameters.AddWithValue("@cd", If(cd, ""))

                'Start-------↓↓【KEYセット】↓↓-------
                sqlstr = ""
                sqlstr &= "Select IFNULL(" & FILITM(JB01, 0) & ",0) As '" & FILITM(JB01, 0) & "'"
                sqlstr &= vbCrLf & "     , IFNULL(" & FILITM(JB01, 1) & ",0) AS '" & FILITM(JB01, 1) & "'"
                ' Rows whose JB01 item 3 is at or above '90' take their name from JB01 item 23.
                ' Other rows take it from the joined MKOM item 3, so a code of 10 uses the master
                ' text.
                sqlstr &= vbCrLf & "     , CASE WHEN IFNULL(" & FILITM(JB01, 3) & ",0) >= '90' THEN "
                sqlstr &= vbCrLf & "              IFNULL(" & FILITM(JB01, 23) & ",'') "
                sqlstr &= vbCrLf & "            ELSE "
                sqlstr &= vbCrLf & "              IFNULL(" & FILITM(MKOM, 3) & ",'')"
                sqlstr &= vbCrLf & "       END AS '" & DEFITM(MKOM, 3, 3) & "'"
                sqlstr &= vbCrLf & "  FROM " & FILTBL(JB01)
                ' The LEFT JOIN keeps JB01 rows with no MKOM match. Their MKOM column is NULL, and
                ' the IFNULL above turns it into ''.
                sqlstr &= vbCrLf & " LEFT JOIN " & FILTBL(MKOM)
                sqlstr &= vbCrLf & "   ON " & FILITM(MKOM, 0) & "=  '0'"
                sqlstr &= vbCrLf & "   AND " & FILITM(JB01, 2) & "=" & FILITM(MKOM, 1)
                sqlstr &= vbCrLf & "   AND " & FILITM(JB01, 3) & "=" & FILITM(MKOM, 2)
                ' The key is JB01 items 0 and 1 joined as text. Items "12" and "34" match cd
                ' "1234".
                sqlstr &= vbCrLf & " WHERE " & FILITM(JB01, 0) & " || " & FILITM(JB01, 1) & " = @cd"
                sqlstr &= vbCrLf & "  AND " & FILITM(JB01, 2) & " = '0'"
                ' This order decides which KNAM column each name lands in.
                sqlstr &= vbCrLf & "  ORDER BY " & FILITM(JB01, 2) & "," & FILITM(JB01, 3)
                com.CommandText = sqlstr
                Using dr As System.Data.SQLite.SQLiteDataReader = com.ExecuteReader
                    i = 0
                    If dr.HasRows Then
                        While dr.Read
                            ' The column is read by the same alias built in the AS clause above.
                            KNAM(0, i) = CStr(dr(DEFITM(MKOM, 3, 3)))
                            i += 1
                        End While
                    End If
                End Using
                'End-------↑↑【KEYセット】↑↑-------

                'Start-------↓↓【KEYセット】↓↓-------
                sqlstr = ""
                sqlstr &= "SELECT IFNULL(" & FILITM(JB01, 0) & ",0) AS '" & FILITM(JB01, 0) & "'"
                sqlstr &= vbCrLf & "     , IFNULL(" & FILITM(JB01, 1) & ",0) AS '" & FILITM(JB01, 1) & "'"
                sqlstr &= vbCrLf & "     , CASE WHEN IFNULL(" & FILITM(JB01, 3) & ",0) >= '90' THEN "
                sqlstr &= vbCrLf & "              IFNULL(" & FILITM(JB01, 23) & ",'') "
                sqlstr &= vbCrLf & "            ELSE "
                sqlstr &= vbCrLf & "              IFNULL(" & FILITM(MKOM, 3) & ",'')"
                sqlstr &= vbCrLf & "       END AS '" & DEFITM(MKOM, 3, 3) & "'"
                sqlstr &= vbCrLf & "  FROM " & FILTBL(JB01)
                sqlstr &= vbCrLf & " LEFT JOIN " & FILTBL(MKOM)
                sqlstr &= vbCrLf & "   ON " & FILITM(MKOM, 0) & "=  '0'"
                sqlstr &= vbCrLf & "   AND " & FILITM(JB01, 2) & "=" & FILITM(MKOM, 1)
                sqlstr &= vbCrLf & "   AND " & FILITM(JB01, 3) & "=" & FILITM(MKOM, 2)
                sqlstr &= vbCrLf & " WHERE " & FILITM(JB01, 0) & " || " & FILITM(JB01, 1) & " = @cd"
                ' Only this group filter differs from the first query.
                sqlstr &= vbCrLf & "  AND " & FILITM(JB01, 2) & " = '1'"
                sqlstr &= vbCrLf & "  ORDER BY " & FILITM(JB01, 2) & "," & FILITM(JB01, 3)
                com.CommandText = sqlstr
                Using dr As System.Data.SQLite.SQLiteDataReader = com.ExecuteReader
                    i = 0
                    If dr.HasRows Then
                        While dr.Read
                            ' Names for group '1' fill row 1 from column 0 upward.
                            KNAM(1, i) = CStr(dr(DEFITM(MKOM, 3, 3)))
                            i += 1
                        End While
                    End If
                End Using
                'End-------↑↑【KEYセット】↑↑-------

            End Using
        End Using

    End Sub

End Class
