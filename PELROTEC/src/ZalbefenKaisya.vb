' Reads the one record whose key column equals '0000' from an SQLite table into the public fields
' of GETKAI. Read first resets every field through Hensu_Clear. It then builds a SELECT whose
' column names, count and types come from the BSCSHR definition tables, and copies the returned
' row into the fields. Callers call Read and then check OpnSts and HasSts before using the other
' fields. Column 40 is not copied as-is but split into the two one-digit values GetTatekae1Kbn and
' GetTatekae2Kbn.
Option Explicit On             '変数の宣言必須
Option Strict On               '暗黙の型変換を禁止

''' <summary>
''' Declares no members of its own and serves only as the container for the GETKAI structure.
''' </summary>
Public Class ZalbefenKaisya

    ''' <summary>
    ''' Read fills the instance it is called on. A caller reads the fields only after checking
    ''' OpnSts = 0 and HasSts = 0.
    ''' </summary>
    Structure GETKAI
        ''' <summary>
        ''' Hensu_Clear sets this to 9, meaning no outcome yet, and Read replaces it with 0, 1 or 2.
        ''' </summary>
        Public OpnSts As Integer                        'オープンステータス
                                                        '   0:正常
                                                        '   1:オープン失敗
                                                        '   2:Read失敗
        Public HasSts As Integer                        '有無ステータス　0:有り　1:無し
        Public KAI001 As String
        Public KAI002 As String
        Public KAI003 As String
        Public KAI004 As String
        Public KAI005 As String
        Public KAI006 As String
        Public KAI007 As String
        Public KAI008 As String
        Public KAI009 As Decimal
        Public KAI010 As String
        Public KAI011 As String
        Public KAI012 As Decimal
        Public KAI013 As String
        Public KAI014 As String
        Public KAI015 As Decimal
        Public KAI016 As Integer
        Public KAI017 As Integer
        Public KAI018 As Integer
        Public KAI019 As Decimal
        Public KAI020 As Integer
        Public KAI021 As Integer
        Public KAI022 As String
        Public SyrNendo As String
        Public KAI024 As String
        Public KAI025 As Integer
        Public KAI026 As String
        Public KAI027 As String
        Public KAI028 As String
        Public KAI029 As String
        Public KAI030 As Integer
        Public KAI031 As Integer
        Public KAI032 As Decimal
        Public KAI033 As Decimal
        Public KAI034 As Decimal
        Public KAI035 As Decimal
        Public KAI036 As Decimal
        Public KAI037 As Decimal
        Public KAI038 As String
        Public KAI039 As Integer
        ''' <summary>
        ''' Taken from the first character of column 40, and 0 when that column holds fewer than two
        ''' characters after trimming.
        ''' </summary>
        Public GetTatekae1Kbn As Integer
        ''' <summary>
        ''' Taken from the second character of column 40 under the same rule as GetTatekae1Kbn.
        ''' </summary>
        Public GetTatekae2Kbn As Integer
        Public KAI041 As Integer
        Public KAI042 As Integer

        ''' <summary>
        ''' Both statuses become 9 so that the Catch in Read can tell whether the connection ever
        ''' opened; the data fields get 0 or an empty string.
        ''' </summary>
        Private Sub Hensu_Clear()

            OpnSts = 9
            HasSts = 9
            KAI001 = ""
            KAI002 = ""
            KAI003 = ""
            KAI004 = ""
            KAI005 = ""
            KAI006 = ""
            KAI007 = ""
            KAI008 = ""
            KAI009 = 0
            KAI010 = ""
            KAI011 = ""
            KAI012 = 0
            KAI013 = ""
            KAI014 = ""
            KAI015 = 0
            KAI016 = 0
            KAI017 = 0
            KAI018 = 0
            KAI019 = 0
            KAI020 = 0
            KAI021 = 0
            ' Unlike the other string fields, this one defaults to the text "0" rather than an
            ' empty string.
            KAI022 = CStr(0)
            SyrNendo = ""
            KAI024 = ""
            KAI025 = 0
            KAI026 = ""
            KAI027 = ""
            KAI028 = ""
            KAI029 = ""
            KAI030 = 0
            KAI031 = 0
            KAI032 = 0
            KAI033 = 0
            KAI034 = 0
            KAI035 = 0
            KAI036 = 0
            KAI037 = 0
            KAI038 = ""
            KAI039 = 0
            GetTatekae1Kbn = 0          '建加算/建減額－科目区分
            GetTatekae2Kbn = 0          '建加算/建減額－金額区分
            KAI041 = 0
            KAI042 = 0
        End Sub

        Public Sub Read()
            Dim Sql = ""
            Dim FldCnt As Integer
            Dim syrDate = DateTime.Now

            ' Must run before the Try, because the Catch relies on OpnSts still being 9 to detect
            ' a failure before Open returned.
            Hensu_Clear()

            Try

                Using Scn As New SQLite.SQLiteConnection(ZALBEFENStart.GetConnectionString())

                    Scn.Open()
                    ' From here until the reader exists, any exception leaves 2, because the Catch
                    ' only maps 9 to 1.
                    OpnSts = 2

                    Using Scmd = Scn.CreateCommand()

                        ' The key column is wrapped in IFNULL with a numeric default, and its
                        ' alias repeats its own name so the reader can look columns up by the same
                        ' FILITM names.
                        Sql = Sql & "SELECT IFNULL(" & BSCSHR.FILITM(BSCSHR.KKAI, 0) & ", 0) AS " & BSCSHR.FILITM(BSCSHR.KKAI, 0)
                        ' DEFTBL(2, KKAI) gives the highest field index, so fields 1 to that value
                        ' are selected after key field 0; the reads below need at least 42 fields.
                        For FldCnt = 1 To CType(BSCSHR.DEFTBL(2, BSCSHR.KKAI), Integer)
                            ' Only the declared types INTEGER and REAL, compared in upper case,
                            ' get a 0 default; every other type gets ''. This keeps DBNull from
                            ' reaching the CType conversions below.
                            Select Case UCase(BSCSHR.DEFITM(BSCSHR.KKAI, FldCnt, 1))
                                Case "INTEGER", "REAL"
                                    Sql = Sql & ", IFNULL(" & BSCSHR.FILITM(BSCSHR.KKAI, FldCnt) _
                                      & ",  0) AS " & BSCSHR.FILITM(BSCSHR.KKAI, FldCnt)
                                Case Else
                                    Sql = Sql & ", IFNULL(" & BSCSHR.FILITM(BSCSHR.KKAI, FldCnt) _
                                      & ", '') AS " & BSCSHR.FILITM(BSCSHR.KKAI, FldCnt)
                            End Select
                        Next
                        Sql = Sql & "  FROM " & BSCSHR.FILTBL(BSCSHR.KKAI)
                        ' The key is fixed, so Read never loads any record but the '0000' one.
                        Sql = Sql & " WHERE " & BSCSHR.FILITM(BSCSHR.KKAI, 0) & " = '0000'"
                        Sql = Sql & " ORDER BY " & BSCSHR.FILITM(BSCSHR.KKAI, 0) & " ASC"
                        Scmd.CommandText = Sql
                        Using SdrR = Scmd.ExecuteReader()
                            ' This is set as soon as the query runs, before any row is read.
                            ' OpnSts 0 with HasSts 9 therefore means the query worked but no
                            ' record matched. An exception before the open completes sets
                            ' OpnSts to 1, and any later exception sets it to 2.
                            OpnSts = 0
                            ' If no row matches, HasSts stays 9 and the fields keep their cleared
                            ' values. If several rows match, each overwrites the last, so the
                            ' final row in ascending key order wins.
                            While SdrR.Read 'レコード存在する場合 
                                HasSts = 0
                                ' Columns are fetched by their alias names rather than by
                                ' position.
                                KAI001 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 1)), String)
                                KAI002 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 2)), String)
                                KAI003 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 3)), String)
                                KAI004 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 4)), String)
                                KAI005 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 5)), String)
                                KAI006 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 6)), String)
                                KAI007 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 7)), String)
                                KAI008 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 8)), String)
                                KAI009 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 9)), Decimal)
                                KAI010 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 10)), String)
                                KAI011 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 11)), String)
                                KAI012 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 12)), Decimal)
                                KAI013 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 13)), String)
                                KAI014 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 14)), String)
                                KAI015 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 15)), Decimal)
                                KAI016 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 16)), Integer)
                                KAI017 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 17)), Integer)
                                KAI018 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 18)), Integer)
                                KAI019 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 19)), Decimal)
                                KAI020 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 20)), Integer)
                                KAI021 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 21)), Integer)
                                KAI022 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 22)), String)
                                SyrNendo = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 23)), String)
                                KAI024 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 24)), String)
                                KAI025 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 25)), Integer)
                                KAI026 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 26)), String)
                                KAI027 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 27)), String)
                                KAI028 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 28)), String)
                                KAI029 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 29)), String)
                                KAI030 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 30)), Integer)
                                KAI031 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 31)), Integer)
                                KAI032 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 32)), Decimal)
                                KAI033 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 33)), Decimal)
                                KAI034 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 34)), Decimal)
                                KAI035 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 35)), Decimal)
                                KAI036 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 36)), Decimal)
                                KAI037 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 37)), Decimal)
                                KAI038 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 38)), String)
                                KAI039 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 39)), Integer)

                                ' For example, " 12 " trims to "12" and gives 1 and 2; "3" gives 0
                                ' and 0; and "123" gives 1 and 2, with the third character
                                ' ignored.
                                Dim tmp = SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 40)).ToString.Trim
                                If tmp = "" Or tmp.Length < 2 Then
                                    '列が空または2文字に満たない（読み込んだのが半角1文字以下）場合は0を両方に設定
                                    GetTatekae1Kbn = 0
                                    GetTatekae2Kbn = 0
                                Else
                                    '必ず2文字取得されていると考えてよい
                                    GetTatekae1Kbn = CInt(tmp.Substring(0, 1))
                                    GetTatekae2Kbn = CInt(tmp.Substring(1, 1))
                                End If

                                ' Columns 41 and 42 are read only after column 40 has been split,
                                ' so an exception there stops them from being assigned.
                                KAI041 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 41)), Integer)
                                KAI042 = CType(SdrR(BSCSHR.FILITM(BSCSHR.KKAI, 42)), Integer)
                            End While
                        End Using
                    End Using
                End Using
            Catch ex As Exception
                ' OpnSts is still 9 only when the exception came while getting the connection
                ' string or opening the connection; from 2 or 0 the result is 2.
                If OpnSts = 9 Then
                    OpnSts = 1
                Else
                    OpnSts = 2
                End If
            End Try
        End Sub
    End Structure


End Class
