' Loads one case from SQLite, picked by KeyNendo and KeyNumber, and works out its money totals.
' Read fills the name fields and the tax settings from one header row of JB00. It then fills up to
' MaxTab + 1 detail slots from JB01 rows and calls SyoKeicalc and then GouKeicalc. SyoKeicalc
' rolls each slot's amounts into _JikenGoukei, and GouKeicalc works from those sums, so the two
' must run in that order. A caller that changes an amount through ToukiKingaku has to call both
' again to refresh the totals. Clear resets every field except the two keys.
Imports System.Data.SQLite

Public Class clsJiken

    ''' <summary>
    ''' This is an upper bound, not a count: the arrays below have indexes 0 to MaxTab, which is six
    ''' slots.
    ''' </summary>
    Public Const MaxTab As Integer = 5

    Private _KeyNendo As String
    Private _KeyNumber As String
    Private _IraiName As String
    Private _TiikiName As String
    ''' <summary>
    ''' Parallel arrays: slot ix of each array describes the same detail row, in the order of the
    ''' ORDER BY in Read.
    ''' </summary>
    Private _HousyuKbn(MaxTab) As String
    Private _HousyuNam(MaxTab) As String
    Private _ToukiCode(MaxTab) As String
    Private _ToukiNam(MaxTab) As String
    ''' <summary>
    ''' msKingaku is a structure, so each slot holds its own values and is not a shared reference.
    ''' </summary>
    Private _ToukiKingaku(MaxTab) As msKingaku
    ''' <summary>
    ''' Holds both the case-wide settings that Read copies from the header (AZUKARI, HojinKbn,
    ''' TaxKbn, TaxHsu, TaxRitu) and the totals that SyoKeicalc and GouKeicalc compute.
    ''' </summary>
    Private _JikenGoukei As msGoukei

    Public WriteOnly Property KeyNendo As String
        Set(ByVal value As String)
            _KeyNendo = value
        End Set
    End Property
    Public WriteOnly Property KeyNumber As String
        Set(ByVal value As String)
            _KeyNumber = value
        End Set
    End Property

    Public ReadOnly Property IraiName As String
        Get
            Return _IraiName
        End Get
    End Property
    Public ReadOnly Property TiikiName As String
        Get
            Return _TiikiName
        End Get
    End Property

    ''' <summary>
    ''' Default property, so obj(i) on an instance returns HousyuKbn(i).
    ''' </summary>
    Default Public ReadOnly Property HousyuKbn(index As Integer) As String
        Get
            Return _HousyuKbn(index)
        End Get
    End Property
    Public ReadOnly Property HousyuNM(index As Integer) As String
        Get
            Return _HousyuNam(index)
        End Get
    End Property
    Public ReadOnly Property ToukiCode(index As Integer) As String
        Get
            Return _ToukiCode(index)
        End Get
    End Property
    Public ReadOnly Property ToukiNM(index As Integer) As String
        Get
            Return _ToukiNam(index)
        End Get
    End Property
    ''' <summary>
    ''' The getter returns a copy of the structure. To change a slot, fetch it, change the copy and
    ''' assign it back whole through this setter; then call SyoKeicalc and GouKeicalc.
    ''' </summary>
    Public Property ToukiKingaku(index As Integer) As msKingaku
        Get
            Return _ToukiKingaku(index)
        End Get
        Set(value As msKingaku)
            _ToukiKingaku(index) = value
        End Set
    End Property
    ''' <summary>
    ''' As with ToukiKingaku, this hands out and takes in whole copies of the structure.
    ''' </summary>
    Public Property JikenGoukei As msGoukei
        Get
            Return _JikenGoukei
        End Get
        Set(value As msGoukei)
            _JikenGoukei = value
        End Set
    End Property

    ''' <summary>
    ''' Read only writes the slots for the rows it returns, so this is what empties the remaining
    ''' slots when an instance is reused.
    ''' </summary>
    Public Sub Clear()
        Dim ix As Integer
        _IraiName = ""
        _TiikiName = ""
        _JikenGoukei.JB02 = 0
        _JikenGoukei.JB03 = 0
        _JikenGoukei.JB04_1 = 0
        _JikenGoukei.JB04_0 = 0
        _JikenGoukei.JB05 = 0
        _JikenGoukei.JB06 = 0
        _JikenGoukei.JB07 = 0
        _JikenGoukei.JB08 = 0
        _JikenGoukei.JB09 = 0
        _JikenGoukei.JB10 = 0
        _JikenGoukei.SONOTA = 0
        _JikenGoukei.NEBIKI = 0
        _JikenGoukei.SYOKEI = 0
        _JikenGoukei.SYOTAX = 0
        _JikenGoukei.STKTAX = 0
        _JikenGoukei.CHUKEI = 0
        _JikenGoukei.TATEKAE = 0
        _JikenGoukei.AZUKARI = 0
        _JikenGoukei.GOUKEI = 0
        _JikenGoukei.HojinKbn = 0
        _JikenGoukei.TaxKbn = 0
        _JikenGoukei.TaxHsu = 0
        _JikenGoukei.TaxRitu = 0
        For ix = 0 To MaxTab
            _HousyuKbn(ix) = ""
            _HousyuNam(ix) = ""
            _ToukiCode(ix) = ""
            _ToukiNam(ix) = ""
            _ToukiKingaku(ix).JB02 = 0
            _ToukiKingaku(ix).JB03 = 0
            _ToukiKingaku(ix).JB04_1 = 0
            _ToukiKingaku(ix).JB04_0 = 0
            _ToukiKingaku(ix).JB05 = 0
            _ToukiKingaku(ix).JB06 = 0
            _ToukiKingaku(ix).JB07 = 0
            _ToukiKingaku(ix).JB08 = 0
            _ToukiKingaku(ix).JB09 = 0
            _ToukiKingaku(ix).JB10 = 0
            _ToukiKingaku(ix).TATEKAE = 0
            _ToukiKingaku(ix).SONOTA = 0
            _ToukiKingaku(ix).NEBIKI = 0
            _ToukiKingaku(ix).SYOKEI = 0

        Next
    End Sub

    ''' <summary>
    ''' Both queries share one command and its two parameters. A key that is Nothing is sent as an
    ''' empty string, so no rows match it. The totals are computed only when both queries succeed.
    ''' </summary>
    Public Sub Read()
        Dim sql As String = ""
        Dim ix As Integer
        Try
            Using sqlConnection1 As New SQLiteConnection(ZALBEFENStart.GetConnectionString)
                sqlConnection1.Open()
                Using sqlCommand1 As SQLiteCommand = sqlConnection1.CreateCommand

                    sqlCommand1.Parameters.AddWithValue("@KeyNendo", If(_KeyNendo, ""))
                    sqlCommand1.Parameters.AddWithValue("@KeyNumber", If(_KeyNumber, ""))

                    sql = ""
                    sql += vbCrLf & "SELECT "
                    ' The IFNULL wrappers keep DBNull out of the reader, so the direct assignments
                    ' below never see a null.
                    sql += vbCrLf & String.Format("   IFNULL({0},'') AS {0}", FILITM(JB00, 2))
                    sql += vbCrLf & String.Format("  ,IFNULL({0},'') AS {0}", FILITM(JB00, 6))
                    sql += vbCrLf & String.Format("  ,IFNULL({0},0) AS {0}", FILITM(JB00, 7))
                    sql += vbCrLf & String.Format("  ,IFNULL({0},0) AS {0}", FILITM(JB00, 8))
                    sql += vbCrLf & String.Format("  ,IFNULL({0},0) AS {0}", FILITM(JB00, 15))
                    sql += vbCrLf & String.Format("  ,IFNULL({0},0) AS {0}", FILITM(JB00, 16))
                    sql += vbCrLf & String.Format("  ,IFNULL({0},0) AS {0}", FILITM(JB00, 30))
                    sql += vbCrLf & String.Format("  FROM {0}", FILTBL(JB00))
                    sql += vbCrLf & String.Format("  WHERE {0} = @KeyNendo", FILITM(JB00, 0))
                    sql += vbCrLf & String.Format("    AND {0} = @KeyNumber", FILITM(JB00, 1))
                    sqlCommand1.CommandText = sql
                    Using sdr As SQLiteDataReader = sqlCommand1.ExecuteReader
                        ' Only one header row is expected. If several match, the last one read
                        ' wins; if none match, the name and tax fields keep their previous values.
                        If sdr.HasRows Then
                            While sdr.Read
                                _IraiName = sdr(FILITM(JB00, 2))

                                ' The column value is used as an index into TiikiNam, and any
                                ' value above its upper bound gives an empty name instead.
                                If sdr(FILITM(JB00, 6)) <= UBound(TiikiNam) Then
                                    _TiikiName = TiikiNam(sdr(FILITM(JB00, 6)))
                                Else
                                    _TiikiName = ""
                                End If
                                _JikenGoukei.AZUKARI = sdr(FILITM(JB00, 8))
                                _JikenGoukei.HojinKbn = sdr(FILITM(JB00, 7))

                                _JikenGoukei.TaxKbn = sdr(FILITM(JB00, 15))

                                _JikenGoukei.TaxHsu = sdr(FILITM(JB00, 30))
                                _JikenGoukei.TaxRitu = sdr(FILITM(JB00, 16))

                            End While
                        End If

                    End Using

                    ' Starting at -1 lets the increment at the top of the loop put the first row
                    ' into slot 0. At most MaxTab + 1 rows fit, and a seventh row indexes past the
                    ' arrays, which ends up in the Catch below.
                    ix = -1
                    sql = ""
                    sql += vbCrLf & "SELECT "
                    sql += vbCrLf & String.Format("   IFNULL({0},'') AS {0}", FILITM(JB01, 2))
                    sql += vbCrLf & String.Format("  ,IFNULL({0},'') AS {0}", FILITM(JB01, 3))
                    sql += vbCrLf & String.Format("  ,IFNULL({0},0) AS {0}", FILITM(JB01, 10))
                    sql += vbCrLf & String.Format("  ,IFNULL({0},0) AS {0}", FILITM(JB01, 11))
                    sql += vbCrLf & String.Format("  ,IFNULL({0},0) AS {0}", FILITM(JB01, 12))
                    sql += vbCrLf & String.Format("  ,IFNULL({0},0) AS {0}", FILITM(JB01, 13))
                    sql += vbCrLf & String.Format("  ,IFNULL({0},0) AS {0}", FILITM(JB01, 14))
                    sql += vbCrLf & String.Format("  ,IFNULL({0},0) AS {0}", FILITM(JB01, 15))
                    sql += vbCrLf & String.Format("  ,IFNULL({0},0) AS {0}", FILITM(JB01, 16))
                    sql += vbCrLf & String.Format("  ,IFNULL({0},0) AS {0}", FILITM(JB01, 17))
                    sql += vbCrLf & String.Format("  ,IFNULL({0},0) AS {0}", FILITM(JB01, 18))
                    sql += vbCrLf & String.Format("  ,IFNULL({0},0) AS {0}", FILITM(JB01, 19))
                    sql += vbCrLf & String.Format("  ,IFNULL({0},0) AS {0}", FILITM(JB01, 20))
                    sql += vbCrLf & String.Format("  ,IFNULL({0},0) AS {0}", FILITM(JB01, 21))
                    sql += vbCrLf & String.Format("  ,IFNULL({0},0) AS {0}", FILITM(JB01, 22))
                    sql += vbCrLf & String.Format("  ,IFNULL({0},0) AS {0}", FILITM(JB01, 23))
                    sql += vbCrLf & String.Format("  ,IFNULL({0},'') AS {0}", FILITM(MKOM, 3))
                    sql += vbCrLf & String.Format("  FROM {0}", FILTBL(JB01))
                    ' The LEFT JOIN keeps detail rows that have no master match. Only master rows
                    ' whose first column is '0' take part, and they are matched on the same two
                    ' columns the ORDER BY uses.
                    sql += vbCrLf & "  LEFT JOIN "
                    sql += vbCrLf & String.Format("  (SELECT * FROM {0}", FILTBL(MKOM))
                    sql += vbCrLf & String.Format("   WHERE {0} = '0') AS {1}", FILITM(MKOM, 0), FILTBL(MKOM))
                    sql += vbCrLf & String.Format("  ON {0} = {1}", FILITM(JB01, 2), FILITM(MKOM, 1))
                    sql += vbCrLf & String.Format("  AND {0} = {1}", FILITM(JB01, 3), FILITM(MKOM, 2))
                    sql += vbCrLf & String.Format("  WHERE {0} = @KeyNendo", FILITM(JB01, 0))
                    sql += vbCrLf & String.Format("    AND {0} = @KeyNumber", FILITM(JB01, 1))
                    sql += vbCrLf & String.Format("  ORDER BY {0},{1}", FILITM(JB01, 2), FILITM(JB01, 3))
                    sqlCommand1.CommandText = sql
                    Using sdr1 As SQLiteDataReader = sqlCommand1.ExecuteReader
                        If sdr1.HasRows Then
                            While sdr1.Read
                                ix += 1
                                _HousyuKbn(ix) = sdr1(FILITM(JB01, 2))
                                ' Integer.Parse throws on a non-numeric value, which skips the
                                ' totals and goes to the Catch. A numeric value above the
                                ' HousyuNam upper bound gives an empty name.
                                If Integer.Parse(_HousyuKbn(ix)) > UBound(HousyuNam) Then
                                    _HousyuNam(ix) = ""
                                Else
                                    _HousyuNam(ix) = HousyuNam(Integer.Parse(_HousyuKbn(ix)))
                                End If
                                _ToukiCode(ix) = sdr1(FILITM(JB01, 3))
                                Dim iCode As Integer = 0
                                ' A non-numeric code is treated as 0. For example, "05" and "AB"
                                ' both take the name from the joined master, while "91" takes it
                                ' from the detail row's column 23.
                                If Not Integer.TryParse(CStr(sdr1(FILITM(JB01, 3))), iCode) Then
                                    iCode = 0
                                End If
                                If iCode < 90 Then
                                    _ToukiNam(ix) = sdr1(FILITM(MKOM, 3))
                                    '*** 2020.06.05 INSERT START ***
                                    '*** 家族嘱託の手数料区分名称をマスタから取得できない為抽出データにて補正 ***
                                Else
                                    _ToukiNam(ix) = sdr1(FILITM(JB01, 23))
                                    '*** 2020.06.05 INSERT E N D ***
                                End If
                                _ToukiKingaku(ix).JB02 = sdr1(FILITM(JB01, 10))
                                _ToukiKingaku(ix).JB03 = sdr1(FILITM(JB01, 11))
                                _ToukiKingaku(ix).JB04_1 = sdr1(FILITM(JB01, 12))
                                _ToukiKingaku(ix).JB04_0 = sdr1(FILITM(JB01, 13))
                                _ToukiKingaku(ix).JB05 = sdr1(FILITM(JB01, 14))
                                _ToukiKingaku(ix).JB06 = sdr1(FILITM(JB01, 15))
                                _ToukiKingaku(ix).JB07 = sdr1(FILITM(JB01, 16))
                                _ToukiKingaku(ix).JB08 = sdr1(FILITM(JB01, 17))
                                _ToukiKingaku(ix).JB09 = sdr1(FILITM(JB01, 18))
                                _ToukiKingaku(ix).JB10 = sdr1(FILITM(JB01, 19))
                                _ToukiKingaku(ix).SONOTA = sdr1(FILITM(JB01, 20))
                                _ToukiKingaku(ix).NEBIKI = sdr1(FILITM(JB01, 21))
                                _ToukiKingaku(ix).TATEKAE = sdr1(FILITM(JB01, 22))
                            End While
                        End If
                    End Using


                End Using
            End Using

            ' These run only when both reads finish without error, and in this order, because
            ' GouKeicalc sums the totals that SyoKeicalc writes.
            SyoKeicalc()
            GouKeicalc()

        Catch ex As Exception
            ' Any exception from the connection, the queries or the totals is shown as a critical
            ' message box through the shared Dlg values. It is not rethrown, so the caller cannot
            ' tell that Read failed.
            DlgTTL = "システムエラー(ALL_CALC)"
            DlgMSG = "システム例外" & vbCrLf & ex.ToString
            DlgDEF = MsgBoxStyle.Critical
            MsgBox(DlgMSG, DlgDEF, DlgTTL)
        End Try
    End Sub
    ''' <summary>
    ''' For each slot, SYOKEI is the sum of JB02 to JB10 plus SONOTA minus NEBIKI, and GOUKEI is
    ''' SYOKEI plus TATEKAE. For example, JB02 = 3000, JB05 = 2000, SONOTA = 500, NEBIKI = 1000 and
    ''' TATEKAE = 800 give a SYOKEI of 4500 and a GOUKEI of 5300.
    ''' </summary>
    Public Sub SyoKeicalc()
        Dim sql As String = ""
        Dim ix As Integer
        Dim ig As Long

        ' The case totals are zeroed first and then rebuilt from all six slots. This makes
        ' repeated calls safe, and slots emptied by Clear add nothing.
        _JikenGoukei.JB02 = 0
        _JikenGoukei.JB03 = 0
        _JikenGoukei.JB04_1 = 0
        _JikenGoukei.JB04_0 = 0
        _JikenGoukei.JB05 = 0
        _JikenGoukei.JB06 = 0
        _JikenGoukei.JB07 = 0
        _JikenGoukei.JB08 = 0
        _JikenGoukei.JB09 = 0
        _JikenGoukei.JB10 = 0
        _JikenGoukei.SONOTA = 0
        _JikenGoukei.NEBIKI = 0
        _JikenGoukei.TATEKAE = 0
        Dim IMoney As Long
        For ix = 0 To MaxTab
            IMoney = 0
            IMoney = _ToukiKingaku(ix).JB02
            IMoney += _ToukiKingaku(ix).JB03
            IMoney += _ToukiKingaku(ix).JB04_1
            IMoney += _ToukiKingaku(ix).JB04_0
            IMoney += _ToukiKingaku(ix).JB05
            IMoney += _ToukiKingaku(ix).JB06
            IMoney += _ToukiKingaku(ix).JB07
            IMoney += _ToukiKingaku(ix).JB08
            IMoney += _ToukiKingaku(ix).JB09
            IMoney += _ToukiKingaku(ix).JB10
            IMoney += _ToukiKingaku(ix).SONOTA
            IMoney -= _ToukiKingaku(ix).NEBIKI
            _ToukiKingaku(ix).SYOKEI = IMoney
            _ToukiKingaku(ix).GOUKEI = _ToukiKingaku(ix).SYOKEI + _ToukiKingaku(ix).TATEKAE

            _JikenGoukei.JB02 += _ToukiKingaku(ix).JB02
            _JikenGoukei.JB03 += _ToukiKingaku(ix).JB03
            _JikenGoukei.JB04_1 += _ToukiKingaku(ix).JB04_1
            _JikenGoukei.JB04_0 += _ToukiKingaku(ix).JB04_0
            _JikenGoukei.JB05 += _ToukiKingaku(ix).JB05
            _JikenGoukei.JB06 += _ToukiKingaku(ix).JB06
            _JikenGoukei.JB07 += _ToukiKingaku(ix).JB07
            _JikenGoukei.JB08 += _ToukiKingaku(ix).JB08
            _JikenGoukei.JB09 += _ToukiKingaku(ix).JB09
            _JikenGoukei.JB10 += _ToukiKingaku(ix).JB10
            _JikenGoukei.SONOTA += _ToukiKingaku(ix).SONOTA
            _JikenGoukei.NEBIKI += _ToukiKingaku(ix).NEBIKI
            _JikenGoukei.TATEKAE += _ToukiKingaku(ix).TATEKAE

        Next
    End Sub
    ''' <summary>
    ''' Tax, the second deduction and the final total are all derived from the sums SyoKeicalc
    ''' leaves in _JikenGoukei, plus AZUKARI and the tax settings that Read copied from the header.
    ''' </summary>
    Public Sub GouKeicalc()
        Dim sql As String = ""
        Dim ix As Integer
        Dim ig As Long

        Dim IMoney As Long
        IMoney = 0
        IMoney = 0
        IMoney += _JikenGoukei.JB02
        IMoney += _JikenGoukei.JB03
        IMoney += _JikenGoukei.JB04_1
        IMoney += _JikenGoukei.JB04_0
        IMoney += _JikenGoukei.JB05
        IMoney += _JikenGoukei.JB06
        IMoney += _JikenGoukei.JB07
        IMoney += _JikenGoukei.JB08
        IMoney += _JikenGoukei.JB09
        IMoney += _JikenGoukei.JB10
        IMoney += _JikenGoukei.SONOTA
        IMoney -= _JikenGoukei.NEBIKI
        ' This repeats the per-slot formula on the case sums, so it equals the sum of the slot
        ' SYOKEI values.
        _JikenGoukei.SYOKEI = IMoney

        Dim TaxMoney As Long = 0
        Dim TCHMoney As Long = 0
        Dim CheckMoney As Long = 10000
        ' With TaxKbn 0 the amount already includes tax, and the tax is taken out of it. TaxHsu
        ' picks the rounding: 1 rounds half away from zero, 2 rounds up, and any other value
        ' rounds down. For example, 11000 at a TaxRitu of 10 gives 11000 × 10 / 110 = 1000.
        If JikenGoukei.TaxKbn = 0 Then
            Select Case JikenGoukei.TaxHsu
                Case 1 : TaxMoney = Math.Round(IMoney * (JikenGoukei.TaxRitu / (100 + JikenGoukei.TaxRitu)), 0, MidpointRounding.AwayFromZero)
                Case 2 : TaxMoney = Math.Ceiling(IMoney * (JikenGoukei.TaxRitu / (100 + JikenGoukei.TaxRitu)))
                Case Else : TaxMoney = Math.Floor(IMoney * (JikenGoukei.TaxRitu / (100 + JikenGoukei.TaxRitu)))
            End Select

            ' Only the part of the tax-excluded amount above 10000 is charged, at KAI019 / 100 ×
            ' 10 %, rounded by KAI020 in the same way as TaxHsu. For example, 33000 at 10 % leaves
            ' 30000; the excess is 20000, and with KAI019 at 100 that gives 2000. Below the
            ' threshold the deduction stays 0.
            If (IMoney - TaxMoney) >= CheckMoney Then
                Select Case MSTKAI.KAI020
                    Case 1 : TCHMoney = Math.Round(((IMoney - TaxMoney - CheckMoney) * (0.1 * (MSTKAI.KAI019 / 100))), 0, MidpointRounding.AwayFromZero)
                    Case 2 : TCHMoney = Math.Ceiling(((IMoney - TaxMoney - CheckMoney) * (0.1 * (MSTKAI.KAI019 / 100))))
                    Case Else : TCHMoney = Math.Floor(((IMoney - TaxMoney - CheckMoney) * (0.1 * (MSTKAI.KAI019 / 100))))
                End Select
            End If

            _JikenGoukei.SYOTAX = TaxMoney
            ' When HojinKbn is 2 the deduction is computed but not applied, and CHUKEI stays equal
            ' to the tax-inclusive amount.
            If _JikenGoukei.HojinKbn = 2 Then
                _JikenGoukei.STKTAX = 0
                _JikenGoukei.CHUKEI = IMoney
            Else
                _JikenGoukei.STKTAX = TCHMoney
                _JikenGoukei.CHUKEI = IMoney - TCHMoney
            End If
        Else
            ' With any other TaxKbn the tax is added on top, and the 10000 threshold applies to
            ' the pre-tax amount. For example, 30000 at 10 % gives a tax of 3000 and, with KAI019
            ' at 100, a deduction of (30000 − 10000) × 0.1 = 2000, so CHUKEI = 31000.
            Select Case JikenGoukei.TaxHsu
                Case 1 : TaxMoney = Math.Round(IMoney * (JikenGoukei.TaxRitu / (100)), 0, MidpointRounding.AwayFromZero)
                Case 2 : TaxMoney = Math.Ceiling(IMoney * (JikenGoukei.TaxRitu / (100)))
                Case Else : TaxMoney = Math.Floor(IMoney * (JikenGoukei.TaxRitu / (100)))
            End Select

            If IMoney >= CheckMoney Then
                Select Case MSTKAI.KAI020
                    Case 1 : TCHMoney = Math.Round(((IMoney - CheckMoney) * (0.1 * (MSTKAI.KAI019 / 100))), 0, MidpointRounding.AwayFromZero)
                    Case 2 : TCHMoney = Math.Ceiling(((IMoney - CheckMoney) * (0.1 * (MSTKAI.KAI019 / 100))))
                    Case Else : TCHMoney = Math.Floor(((IMoney - CheckMoney) * (0.1 * (MSTKAI.KAI019 / 100))))
                End Select
            End If

            _JikenGoukei.SYOTAX = TaxMoney
            If _JikenGoukei.HojinKbn = 2 Then
                _JikenGoukei.STKTAX = 0
                _JikenGoukei.CHUKEI = IMoney + TaxMoney
            Else
                _JikenGoukei.STKTAX = TCHMoney
                _JikenGoukei.CHUKEI = IMoney + TaxMoney - TCHMoney
            End If
        End If
        ' TATEKAE passes through without tax or deduction, and AZUKARI from the header is
        ' subtracted last. For example, a CHUKEI of 31000, a TATEKAE of 800 and an AZUKARI of 5000
        ' give 26800.
        _JikenGoukei.GOUKEI = _JikenGoukei.CHUKEI + JikenGoukei.TATEKAE - _JikenGoukei.AZUKARI

    End Sub

    ''' <summary>
    ''' Case-wide totals plus the settings that drive GouKeicalc. TaxRitu is a percentage held as
    ''' Single, and HojinKbn, TaxKbn and TaxHsu act as switches whose values GouKeicalc tests.
    ''' </summary>
    Public Structure msGoukei
        Dim JB02 As Long
        Dim JB03 As Long
        Dim JB04_1 As Long
        Dim JB04_0 As Long
        Dim JB05 As Long
        Dim JB06 As Long
        Dim JB07 As Long
        Dim JB08 As Long
        Dim JB09 As Long
        Dim JB10 As Long
        Dim SONOTA As Long
        Dim NEBIKI As Long
        Dim SYOKEI As Long
        Dim SYOTAX As Long
        Dim STKTAX As Long
        Dim CHUKEI As Long
        Dim TATEKAE As Long
        Dim AZUKARI As Long
        Dim GOUKEI As Long
        Dim HojinKbn As Integer
        Dim TaxKbn As Integer
        Dim TaxHsu As Integer
        Dim TaxRitu As Single
    End Structure

    ''' <summary>
    ''' Amounts for one detail slot. SYOKEI and GOUKEI are derived by SyoKeicalc, and every other
    ''' member comes from the matching JB01 row.
    ''' </summary>
    Public Structure msKingaku
        Dim JB02 As Long
        Dim JB03 As Long
        Dim JB04_1 As Long
        Dim JB04_0 As Long
        Dim JB05 As Long
        Dim JB06 As Long
        Dim JB07 As Long
        Dim JB08 As Long
        Dim JB09 As Long
        Dim JB10 As Long
        Dim SONOTA As Long
        Dim NEBIKI As Long
        Dim SYOKEI As Long
        Dim TATEKAE As Long
        Dim GOUKEI As Long
    End Structure

End Class
