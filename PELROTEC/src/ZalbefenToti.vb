Imports System.Data.SQLite
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Text
Imports System.Net.NetworkInformation

Public Class ZalbefenToti
    ''' <summary>
    ''' Code 98 marks a correcting slip.
    ''' </summary>
    Public Const M_SYUCODE As String = "98"                               ' 修正伝票
    Public Const cstPageJB02 As Integer = 1
    Public Const cstPageJB03 As Integer = 2
    Public Const cstPageJB04_1 As Integer = 3
    Public Const cstPageJB04_0 As Integer = 4
    Public Const cstPageJB05 As Integer = 5
    Public Const cstPageJB06 As Integer = 6
    Public Const cstPageJB07 As Integer = 7
    Public Const cstPageJB08 As Integer = 8
    Public Const cstPageJB09 As Integer = 9
    Public Const cstPageJB10 As Integer = 10
    Public Const cstPageJB11 As Integer = 11

    ''' <summary>
    ''' Matches the seven shades, cases 0 to 6, that Get_ShadedColor returns before falling back to
    ''' white.
    ''' </summary>
    Public Const MaxSharderColorCnt As Integer = 7

    Public Const MitsumoriStartNum As Integer = 90001        ' 見積作成開始番号


    ''' <summary>
    ''' ファイルヤマ関数のJikenNoに該当するタブページインデックスを作成する。
    ''' （ただし、タブ初期化が必要）
    ''' </summary>
    Public Shared Sub JikenTabPage_Create(TabCtrl As TabControl, rcvNen As String, rcvNo As String,
                                          actKey2 As String, actKey3 As String, Optional ByVal SW As Integer = 9)
        ' Tabidx walks the finished tabs to rewrite their captions; idx is the index of the last
        ' tab added and stays -1 when no row matches.
        Dim Tabidx As Integer ' タブインデックス
        Dim idx As Integer
        ' Nothing is 0 here, so when no row matches actKey2 & actKey3 the first tab ends up
        ' selected.
        Dim chkidx As Integer = Nothing                ' 当該事件アクティブ番号
        Dim tno As Integer
        Dim sql As String
        ' The row count is the last dimension because ReDim Preserve can only grow the last
        ' dimension. Row 0 holds the kind name and row 1 the detail text.
        Dim Title(,) As String = New String(1, 0) {}

        Using cn As New SQLiteConnection(ZALBEFENStart.GetConnectionString())
            cn.Open()

            Using cm As SQLiteCommand = cn.CreateCommand()
                sql = ""
                sql &= vbCrLf & "SELECT "
                ' Each IFNULL turns NULL into an empty string, and its alias keeps the column's
                ' own name so the reader below can index by that name.
                sql &= vbCrLf & "   IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 2) & ",'') AS " & BSCSHR.FILITM(BSCSHR.JB01, 2)
                sql &= vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 3) & ",'') AS " & BSCSHR.FILITM(BSCSHR.JB01, 3)
                sql &= vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.JB01, 23) & ",'') AS " & BSCSHR.FILITM(BSCSHR.JB01, 23)
                sql &= vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.MKOM, 3) & ",'') AS " & BSCSHR.FILITM(BSCSHR.MKOM, 3)
                sql &= vbCrLf & "  FROM " & BSCSHR.FILTBL(BSCSHR.JB01)
                sql &= vbCrLf & "  LEFT JOIN "
                sql &= vbCrLf & "  (SELECT * FROM " & BSCSHR.FILTBL(BSCSHR.MKOM)
                ' Only master rows whose first column is '0' take part. Because it is a LEFT JOIN,
                ' rows with no master match still appear, with an empty detail text.
                sql &= vbCrLf & "   WHERE " & BSCSHR.FILITM(BSCSHR.MKOM, 0) & " = '0') AS " & BSCSHR.FILTBL(BSCSHR.MKOM)
                sql &= vbCrLf & "  ON " & BSCSHR.FILITM(BSCSHR.JB01, 2) & " = " & BSCSHR.FILITM(BSCSHR.MKOM, 1)
                sql &= vbCrLf & "  AND " & BSCSHR.FILITM(BSCSHR.JB01, 3) & " = " & BSCSHR.FILITM(BSCSHR.MKOM, 2)
                sql &= vbCrLf & "  WHERE " & BSCSHR.FILITM(BSCSHR.JB01, 0) & " = @Nen"
                sql &= vbCrLf & "    AND " & BSCSHR.FILITM(BSCSHR.JB01, 1) & " = @No"
                ' SW 9 is the default and returns every kind. Any other value restricts rows to
                ' that kind, inserted as a quoted literal.
                If SW <> 9 Then
                    sql &= vbCrLf & "    AND " & BSCSHR.FILITM(BSCSHR.JB01, 2) & " = '" & SW & "'"
                End If
                sql &= vbCrLf & "  ORDER BY " & BSCSHR.FILITM(BSCSHR.JB01, 2) & "," & BSCSHR.FILITM(BSCSHR.JB01, 3)

                cm.CommandText = sql
                cm.Parameters.AddWithValue("@Nen", rcvNen)
                cm.Parameters.AddWithValue("@No", rcvNo)
                idx = -1
                Using rs As SQLiteDataReader = cm.ExecuteReader
                    If rs.HasRows Then
                        Do Until rs.Read <> True
                            idx += 1
                            ' Pages are added and then addressed by idx, so this assumes the
                            ' control starts with no pages.
                            TabCtrl.TabPages.Add(("TabPage" & idx + 1))
                            ' The tag is the two key columns joined as text. For example, "1" and
                            ' "03" give "103", and the active-row test on the next lines compares
                            ' against the same concatenation.
                            TabCtrl.TabPages(idx).Tag = (rs(BSCSHR.FILITM(BSCSHR.JB01, 2)) & rs(BSCSHR.FILITM(BSCSHR.JB01, 3)))
                            ' This is a placeholder caption, which is replaced by the kind/detail
                            ' caption after the reader closes.
                            TabCtrl.TabPages(idx).Text = idx + 1
                            If (rs(BSCSHR.FILITM(BSCSHR.JB01, 2)) & rs(BSCSHR.FILITM(BSCSHR.JB01, 3))) = actKey2 & actKey3 Then
                                chkidx = idx
                            End If
                            ReDim Preserve Title(1, idx)
                            ' Integer.Parse throws if the kind column is empty or not an integer.
                            Title(0, idx) = BSCSHR.HousyuNam(Integer.Parse(rs(BSCSHR.FILITM(BSCSHR.JB01, 2))))

                            If Integer.TryParse(rs(BSCSHR.FILITM(BSCSHR.JB01, 3)), tno) = False Then
                                tno = 0
                            End If
                            ' A non-numeric sub-number counts as 0. Sub-numbers of 90 or more take
                            ' their caption from the JB01 row's own column 23, and lower ones take
                            ' it from the joined master text.
                            If tno >= 90 Then
                                Title(1, idx) = rs(BSCSHR.FILITM(BSCSHR.JB01, 23))
                            Else
                                Title(1, idx) = rs(BSCSHR.FILITM(BSCSHR.MKOM, 3))
                            End If
                        Loop
                    End If
                End Using
                If idx > -1 Then
                    For Tabidx = 0 To idx
                        ' With five or more tabs (idx > 3), the detail text is cut to its first 6
                        ' characters to keep captions short.
                        If idx > 3 Then
                            TabCtrl.TabPages(Tabidx).Text = Title(0, Tabidx) + "/" + Mid(Title(1, Tabidx), 1, 6)
                        Else
                            TabCtrl.TabPages(Tabidx).Text = Title(0, Tabidx) + "/" + Title(1, Tabidx)
                        End If
                    Next
                    TabCtrl.SelectedTab = TabCtrl.TabPages(chkidx)
                End If
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Any argument that is not numeric counts as 0 before the amount is computed with the
    ''' configured rounding.
    ''' </summary>
    Public Shared Function KingakuCalcFnc(rcvSuryo As Object, rcvKagen As Object, rcvTanka As Object) As Integer
        Dim Suryo As Integer
        Dim Kagen As Integer
        Dim Tanka As Integer

        If IsNumeric(rcvSuryo) = True Then
            Suryo = Integer.Parse(rcvSuryo)
        Else
            Suryo = 0
        End If
        If IsNumeric(rcvKagen) = True Then
            Kagen = Integer.Parse(rcvKagen)
        Else
            Kagen = 0
        End If
        If IsNumeric(rcvTanka) = True Then
            Tanka = Integer.Parse(rcvTanka)
        Else
            Tanka = 0
        End If
        Return DecimalHandling_InKingakuCalcFnc(Suryo, Kagen, Tanka)
    End Function

    ''' <summary>
    ''' This works like KingakuCalcFnc but parses Double, so fractional quantities and rates keep
    ''' their decimals until the final rounding.
    ''' </summary>
    Public Shared Function KingakuCalcFnc_Double(rcvSuryo As Object, rcvKagen As Object, rcvTanka As Object) As Integer
        Dim Suryo As Double
        Dim Kagen As Double
        Dim Tanka As Double

        If IsNumeric(rcvSuryo) = True Then
            Suryo = Double.Parse(rcvSuryo)
        Else
            Suryo = 0
        End If
        If IsNumeric(rcvKagen) = True Then
            Kagen = Double.Parse(rcvKagen)
        Else
            Kagen = 0
        End If
        If IsNumeric(rcvTanka) = True Then
            Tanka = Double.Parse(rcvTanka)
        Else
            Tanka = 0
        End If
        Return DecimalHandling_InKingakuCalcFnc(Suryo, Kagen, Tanka)
    End Function

    Private Shared Function DecimalHandling_InKingakuCalcFnc(Suryo As Object, Kagen As Object, Tanka As Object) As Integer
        Dim val As Decimal

        ' Arguments that are not numeric give 0 at once.
        If (IsNumeric(Suryo) = False) Or (IsNumeric(Kagen) = False) Or (IsNumeric(Tanka) = False) Then
            Return 0
        End If
        ' Kagen is a percentage. For example, 3 × (85 / 100) × 333 gives 849.15.
        val = Suryo * (Kagen / 100) * Tanka
        ' Any zero factor gives 0. Otherwise KAI018 picks the rounding: 1 rounds half away from
        ' zero, 2 rounds up, and any other value rounds down. For 849.15 these give 849, 850 and
        ' 849.
        If (Suryo <> 0) And (Kagen <> 0) And (Tanka <> 0) Then
            Select Case ZALBEFENStart.MSTKAI.KAI018
                Case 1
                    Return Convert.ToInt32(Math.Round(val, MidpointRounding.AwayFromZero))
                Case 2
                    Return Convert.ToInt32(Math.Ceiling(val))
                Case Else
                    Return Convert.ToInt32(Math.Floor(val))
            End Select
        Else
            Return 0
        End If
    End Function

    Public Shared Function GLBTAXGET(SDAY As String) As Single
        Dim result As Single = 0.0

        ' Three inclusive date ranges are tested in order, and each has its own rate. The first
        ' range containing SDAY wins, and a date outside all three gives 0.
        If (SDAY >= ZALBEFENStart.MSTKAI.KAI007) And (SDAY <= ZALBEFENStart.MSTKAI.KAI008) Then
            result = Convert.ToSingle(ZALBEFENStart.MSTKAI.KAI009)
        ElseIf (SDAY >= ZALBEFENStart.MSTKAI.KAI010) And (SDAY <= ZALBEFENStart.MSTKAI.KAI011) Then
            result = Convert.ToSingle(ZALBEFENStart.MSTKAI.KAI012)
        ElseIf (SDAY >= ZALBEFENStart.MSTKAI.KAI013) And (SDAY <= ZALBEFENStart.MSTKAI.KAI014) Then
            result = Convert.ToSingle(ZALBEFENStart.MSTKAI.KAI015)
        Else
            result = 0
        End If

        Return result
    End Function

    Public Shared Function GLBMENGET(rHousyuKbn As Integer, TISEKI As Decimal) As Integer
        Dim Result As Integer = Nothing

        ' The tables hold at most 21 rows (indices 0 to 20). A kind with more rows fails when idx
        ' reaches 21.
        Dim tblTISEKI(20) As String
        Dim tblMENSEK(20) As Long
        Dim idx, maxidx As Integer
        Dim sql As String = ""

        For idx = 0 To 20
            tblTISEKI(idx) = ""
            tblMENSEK(idx) = 0
        Next

        idx = 0

        Using cn As New SQLiteConnection(ZALBEFENStart.GetConnectionString())
            cn.Open()
            Using cm As SQLiteCommand = cn.CreateCommand()

                sql = ""
                sql &= "SELECT " & BSCSHR.FILITM(BSCSHR.MSTK, 1) & ", " & BSCSHR.FILITM(BSCSHR.MSTK, 3)
                sql &= "  FROM " & BSCSHR.FILTBL(BSCSHR.MSTK)
                sql &= "  WHERE " & BSCSHR.FILITM(BSCSHR.MSTK, 0) & " ='" & rHousyuKbn & "'"
                ' Thresholds whose absolute value is below 0.01 are skipped. The rest come back in
                ' ascending order of absolute value, which the stepped lookup below relies on.
                sql &= "    AND ABS(" & BSCSHR.FILITM(BSCSHR.MSTK, 1) & ") >= 0.01"
                sql &= "  ORDER BY ABS(" & BSCSHR.FILITM(BSCSHR.MSTK, 1) & ") ASC"
                cm.CommandText = sql
                Using rs As SQLiteDataReader = cm.ExecuteReader()
                    If rs.HasRows Then
                        Do Until rs.Read() <> True
                            tblTISEKI(idx) = rs(BSCSHR.FILITM(BSCSHR.MSTK, 1))
                            tblMENSEK(idx) = Val(rs(BSCSHR.FILITM(BSCSHR.MSTK, 3)))
                            idx = idx + 1
                        Loop

                        maxidx = idx - 1
                        ' Result ends up holding the value of the last threshold not greater than
                        ' TISEKI. For thresholds 10, 20 and 30 with values 100, 200 and 300, a
                        ' TISEKI of 25 stops at 30 and returns 200, while a TISEKI of 5 stops at
                        ' once and leaves Result at 0.
                        For idx = 0 To maxidx
                            If Val(TISEKI) < Val(tblTISEKI(idx)) Then
                                Exit For
                            End If
                            Result = tblMENSEK(idx)
                        Next

                        ' Above the largest threshold the last value applies. For example, 40
                        ' gives 300.
                        If Val(TISEKI) > Val(tblTISEKI(maxidx)) Then
                            Result = tblMENSEK(maxidx)
                        End If
                    Else
                        Result = 0
                    End If

                End Using
            End Using
        End Using
        Return Result
    End Function

    ''' <summary>
    ''' The method only builds the query text, and the caller executes it. Single quotes in rcvKey2
    ''' are doubled so the key stays inside its literal.
    ''' </summary>
    Public Shared Function CreateSQL_TnkGet(rcvKey2 As String, tnkKbn As Integer) As String
        Dim sql As String = ""

        sql &= vbCrLf & "SELECT "
        sql &= vbCrLf & "   IFNULL(" & BSCSHR.FILITM(BSCSHR.MTNK, 0) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.MTNK, 0) & "'"
        sql &= vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.MTNK, 1) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.MTNK, 1) & "'"
        sql &= vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.MTNK, 2) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.MTNK, 2) & "'"
        sql &= vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.MTNK, 3) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.MTNK, 3) & "'"
        sql &= vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.MTNK, 4) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.MTNK, 4) & "'"
        sql &= vbCrLf & "  FROM " & BSCSHR.FILTBL(BSCSHR.MTNK)
        sql &= vbCrLf & "  WHERE " & BSCSHR.FILITM(BSCSHR.MTNK, 0) & " = '" & Replace(rcvKey2, "'", "''") & "'"
        sql &= vbCrLf & "    AND " & BSCSHR.FILITM(BSCSHR.MTNK, 1) & " = '" & tnkKbn.ToString & "'"
        sql &= vbCrLf & "  ORDER BY " & BSCSHR.FILITM(BSCSHR.MTNK, 0)
        sql &= vbCrLf & "       ," & BSCSHR.FILITM(BSCSHR.MTNK, 1)
        sql &= vbCrLf & "       ," & BSCSHR.FILITM(BSCSHR.MTNK, 2)
        Return sql

    End Function

    ''' <summary>
    ''' This builds the same kind of query text as CreateSQL_TnkGet. When SW is 1, it also filters
    ''' on tnkCd, and any other SW ignores tnkCd. The return type is undeclared, so it is returned
    ''' as Object.
    ''' </summary>
    Public Shared Function CreateSQL_TtkGet(rcvKey2 As String, gyoKbn As Integer, SW As Integer, tnkCd As String)
        Dim sql As String = ""

        sql &= vbCrLf & "SELECT "
        sql &= vbCrLf & "   IFNULL(" & BSCSHR.FILITM(BSCSHR.MTTK, 0) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.MTTK, 0) & "'"
        sql &= vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.MTTK, 1) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.MTTK, 1) & "'"
        sql &= vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.MTTK, 2) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.MTTK, 2) & "'"
        sql &= vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.MTTK, 3) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.MTTK, 3) & "'"
        sql &= vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.MTTK, 4) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.MTTK, 4) & "'"
        sql &= vbCrLf & "  FROM " & BSCSHR.FILTBL(BSCSHR.MTTK)
        sql &= vbCrLf & "  WHERE " & BSCSHR.FILITM(BSCSHR.MTTK, 0) & " = '" & Replace(rcvKey2, "'", "''") & "'"
        sql &= vbCrLf & "    AND " & BSCSHR.FILITM(BSCSHR.MTTK, 1) & " = '" & gyoKbn & "'"
        If SW = 1 Then
            sql &= vbCrLf & "    AND " & BSCSHR.FILITM(BSCSHR.MTTK, 2) & " = '" & Replace(tnkCd, "'", "''") & "'"
        End If
        sql &= vbCrLf & "  ORDER BY " & BSCSHR.FILITM(BSCSHR.MTTK, 0)
        sql &= vbCrLf & "       ," & BSCSHR.FILITM(BSCSHR.MTTK, 1)
        sql &= vbCrLf & "       ," & BSCSHR.FILITM(BSCSHR.MTTK, 2)
        Return sql

    End Function

    ''' <summary>
    ''' Values 0 to 6 give seven light tints, and any other value gives white.
    ''' </summary>
    Public Shared Function Get_ShadedColor(colorSw As Integer) As Color

        Select Case colorSw
            Case 0
                Return Color.FromArgb(200, 255, 255)
            Case 1
                Return Color.FromArgb(200, 200, 255)
            Case 2
                Return Color.FromArgb(200, 255, 200)
            Case 3
                Return Color.FromArgb(255, 255, 200)
            Case 4
                Return Color.FromArgb(255, 220, 255)
            Case 5
                Return Color.FromArgb(255, 220, 220)
            Case 6
                Return Color.FromArgb(220, 220, 220)
            Case Else
                Return Color.FromArgb(255, 255, 255)        ' 白
        End Select
    End Function

    ''' <summary>
    ''' The statement has no WHERE clause, so column 39 is set on every row of that table. The
    ''' number is written as a quoted text value.
    ''' </summary>
    Public Shared Sub Update_SharderColor(sharderColorNum As Integer)
        Dim sql_ As String = ""
        Using cn As New SQLiteConnection(ZALBEFENStart.GetConnectionString())
            cn.Open()
            Using cm As SQLiteCommand = cn.CreateCommand()
                sql_ &= vbCrLf & String.Format("UPDATE  {0}", BSCSHR.FILTBL(BSCSHR.KKAI))
                sql_ &= vbCrLf & String.Format("   SET {0} = '{1}'",
                                             BSCSHR.FILITM(BSCSHR.KKAI, 39), sharderColorNum)

                cm.CommandText = sql_
                cm.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Both paths are fixed from the working directory when the class is first initialized, not
    ''' when the file is read.
    ''' </summary>
    Public Shared MacAddressInfoPath As String = $"{Environment.CurrentDirectory}\License.lic"        ' 各事件のライセンスキー情報
    Public Shared SerialNumberInfoPath As String = $"{Environment.CurrentDirectory}\License-Account.lic"        ' アカウントのライセンスキー情報

    Public Shared Function GetMacAddressString() As String
        Dim macAddresses As NetworkInterface() = NetworkInterface.GetAllNetworkInterfaces()
        ' Only the first interface reported by GetAllNetworkInterfaces is used, so the result
        ' depends on the OS's ordering. It throws if there are no interfaces. The address is added
        ' after a fixed prefix as uppercase hex without separators.
        Dim Config As String = "fuktaro:key=" & macAddresses(0).GetPhysicalAddress().ToString
        Return Config
    End Function

    Public Shared ReadOnly Property GetSerialNumber()
        Get
            Return $"fuktaro:key={DeviceInfo.SerialNumber}"
        End Get
    End Property

    ''' <summary>
    ''' Each entry marks one format variant, and the three arrays below are matched to it by index.
    ''' Its Shift_JIS bytes, written as hex, form the key's first four characters.
    ''' </summary>
    Private Shared ReadOnly EncodeString As String() = {
        "ｼﾁ", "ﾋﾄ", "ﾈｶ", "ｽﾔ", "ｿﾁ", "ﾌﾖ"
    }
    ''' <summary>
    ''' These are six orderings of year, month and day. The variant with the same index decides how
    ''' the expiry date's eight digits are arranged.
    ''' </summary>
    Private Shared ReadOnly DateFormatStr As String() = {
        "yyyyddMM", "yyyyMMdd", "MMyyyydd", "MMddyyyy", "ddMMyyyy", "ddyyyyMM"
    }
    ''' <summary>
    ''' This offset is added to each squared digit. The largest value is 81 + 100 = 181, so every
    ''' digit always fits in two hex characters.
    ''' </summary>
    Private Shared ReadOnly CalcInt As Integer() = {
         10, 100, 5, 50, 25, 0
    }
    Private Const EncodeFormat As String = "Shift_JIS"

    ''' <summary>
    '''  ライセンスキーのエンコード
    ''' </summary>
    Public Shared Function EncodeLicenseKey(limitDate As Date) As String
        Dim LicenseKey As String = ""

        ' The finished key is split into groups of this many characters.
        Dim len As Integer = 4


        Dim EncodeText As String
        Dim sortedArray As New List(Of String)
        Dim i As Integer

        ' The expiry day chooses the variant. For example, day 15 gives 15 mod 6 = 3, which
        ' selects "MMddyyyy" with offset 50.
        Dim formatInd As Integer = limitDate.Day Mod EncodeString.Length
        EncodeText = GetStringCode(EncodeString(formatInd))

        Dim DateStr As String = limitDate.ToString(DateFormatStr(formatInd))
        For i = 0 To DateStr.Length - 1
            ' Each of the eight date digits becomes two hex characters. For example, with offset
            ' 50, the digit 7 gives 49 + 50 = 99, written as "63".
            EncodeText &= ZalbefenEncodeFunction(Integer.Parse(DateStr.Substring(i, 1)), formatInd)
        Next

        ' Four marker characters plus sixteen digit characters make 20, so the key is five
        ' dash-separated groups of four with nothing left over.
        For i = 0 To EncodeText.Length - len Step len
            sortedArray.Add(EncodeText.Substring(i, len))
        Next

        LicenseKey = String.Join("-", sortedArray)
        Return LicenseKey
    End Function

    ''' <summary>
    '''   ライセンスキーのデコード
    ''' </summary>
    Public Shared Function DecadeLicenseKey(licenseKey As String) As Date
        Dim DecodeText As String = ""

        ' The dashes are only grouping, so they are removed before parsing.
        licenseKey = licenseKey.Replace("-", "")

        Dim LstDate As Date
        Dim sortedArray As New List(Of String)
        Const len As Integer = 2

        Dim i As Integer
        ' The hex marker of every variant is rebuilt so the key's first four characters can be
        ' matched against them.
        For i = 0 To EncodeString.Length - 1
            sortedArray.Add(GetStringCode(EncodeString(i)))
        Next
        ' フォーマンド判定
        Dim Fmtind As String = licenseKey.Substring(0, 4)
        ' An unrecognised prefix gives -1, and the next line then throws because of the index.
        Dim formatInd As Integer = sortedArray.IndexOf(Fmtind)
        licenseKey = licenseKey.Replace(GetStringCode(EncodeString(formatInd)), "")
        ' デコード処理
        For i = 0 To licenseKey.Length - len Step len
            ' Each two-character pair reverses ZalbefenEncodeFunction. For example, "63" with
            ' offset 50 gives 99 - 50 = 49, whose square root is 7.
            DecodeText &= ZalbefenDecodeFunction(licenseKey.Substring(i, len), formatInd)
        Next

        ' This throws FormatException when the decoded digits do not form a date in the variant's
        ' order.
        LstDate = Date.ParseExact(DecodeText, DateFormatStr(formatInd), Nothing)
        Dim formatIndCHK As Integer = LstDate.Day Mod EncodeString.Length
        ' The day of a valid key must select the same variant it was encoded with. On a mismatch,
        ' parsing the non-numeric text throws FormatException, so the key is rejected just as a
        ' malformed one is.
        If formatInd <> formatIndCHK Then
            Dim check As Integer = Integer.Parse("aaaaa")
        End If

        Return LstDate
    End Function

    Private Shared Function GetStringCode(str As String) As String
        Dim bytes As Byte() = Encoding.GetEncoding(EncodeFormat).GetBytes(str)
        Return BitConverter.ToString(bytes).Replace("-", "")
    End Function


    ''' <summary>
    ''' The result is the square of the digit plus the variant offset, as lowercase hex padded to
    ''' two characters. For example, 0 with offset 0 gives "00".
    ''' </summary>
    Private Shared Function ZalbefenEncodeFunction(int As Integer, formatInd As Integer) As String
        Dim Res As Integer = int * int
        Res += CalcInt(formatInd)
        Dim Str As String = Convert.ToString(Res, 16)
        If Str.Length < 2 Then
            Str = $"0{Str}"
        End If
        Return Str
    End Function

    Private Shared Function ZalbefenDecodeFunction(str As String, formatInd As Integer) As String
        Dim Res As Integer = Convert.ToInt32(str, 16)
        Res -= CalcInt(formatInd)
        ' Assigning the Double to a String gives a plain digit for an exact square. A pair that is
        ' not one gives fractional or "NaN" text, so ParseExact then fails.
        Dim resultStr As String = Math.Sqrt(Res)
        Return resultStr
    End Function
End Class
