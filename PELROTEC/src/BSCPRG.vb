Imports System.Data.SQLite
Imports System.IO
Imports System.Security.Cryptography
Imports System.Globalization
Imports System.Timers
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Text.Encoding
Imports System.Runtime.InteropServices
Imports System.Text

''' <summary>
''' Converts field values between stored and displayed text, checks entered text, maps dates between
''' Gregorian and Japanese era notation, measures strings in Shift_JIS bytes, and encrypts strings
''' with AES. TxtDspSub and TxtBufSub read the same descriptor string: character 1 picks the kind,
''' characters 2–3 the length, character 4 the decimal places, and characters 5 and 6 are mode
''' flags. Their date branches use GetWare to find the era and DATE_CHG to turn an era year into a
''' Gregorian one. ChkDatFnc and ChkKpsSub check whole fields and single keys. AESEncrypt and
''' AESDecrypt both derive key and IV through MakeKeyAndIV, so text decrypts only with the same
''' password and salt.
''' </summary>
Public Class BSCPRG
    Private NewGenYMD As String = ""
    Const CnvNen = 2000
    ''' <summary>
    ''' Default password for AESEncrypt and AESDecrypt; text encrypted with it decrypts only while
    ''' it and _saltString stay the same.
    ''' </summary>
    Public Const Pass As String = "ZALBEFEN"

#Region "Function TxtDspSub"
    ''' <summary>
    ''' Turns a stored value into screen text when AftBfr is nonzero, or into a trimmed data form
    ''' when it is zero, following the descriptor in DspType. DspType is ByRef because the date
    ''' branch can write the era letter it finds back into character 5. Kinds not listed in the
    ''' Select return "".
    ''' </summary>
    Public Function TxtDspSub(ByVal SyrTxt As Object, ByRef DspType As String, ByVal AftBfr As Integer) As String
        Dim RslStr As String = ""
        Dim TxtTyp As String = Mid(DspType, 1, 1)
        ' Characters 2–3 are the field length and character 4 the number of decimal places; for a
        ' descriptor beginning "Z072", TxtLen is 7 and TxtSht is 2.
        Dim TxtLen As Integer = Val(Mid(DspType, 2, 2))
        Dim TxtSht As Integer = Val(Mid(DspType, 4, 1))
        Dim GenTps As String = ""
        Dim SndTps As String = ""

        Select Case TxtTyp
            ' On display the value is an era code or name, and ChgGen swaps between the two forms,
            ' so "H" becomes 平成 and 平成 becomes "H".
            Case "G" '●漢字のデータをそのまま表示
                If AftBfr Then
                    RslStr = ChgGen(SyrTxt.ToString)
                Else
                    RslStr = SyrTxt
                End If
            Case "X" '●漢字のデータをそのまま表示
                RslStr = RTrim(SyrTxt)
            Case "0" '●データ型が数字で、データ項目に標示の必要のある場合
                If AftBfr Then
                    ' Character 5 chooses the padding mode, with a blank treated as "0": "0"
                    ' zero-fills but shows nothing for zero, "1" always zero-fills, and "2"
                    ' right-aligns with spaces and shows nothing for zero. With TxtLen 5 and value
                    ' "42", mode 0 gives "00042" and mode 2 gives "   42".
                    Select Case Right("0" + Trim(Mid(DspType, 5, 1)), 1)
                        Case "0"
                            If Val(SyrTxt) <> 0 Then
                                ' Taking the right TxtLen characters of the zero-filled text also
                                ' cuts longer values from the left, so "1234567" at length 5
                                ' becomes "34567".
                                RslStr = Microsoft.VisualBasic.Right(StrDup(TxtLen, "0") + Trim(SyrTxt), Val(TxtLen))
                            Else
                                RslStr = ""
                            End If
                        Case "1"
                            RslStr = Microsoft.VisualBasic.Right(StrDup(TxtLen, "0") + Trim(SyrTxt), TxtLen)
                        Case "2"
                            If Val(SyrTxt) <> 0 Then
                                RslStr = Microsoft.VisualBasic.Right(Space(TxtLen) + Trim(Val(SyrTxt)), TxtLen)
                            Else
                                RslStr = ""
                            End If
                    End Select
                Else
                    RslStr = Trim(SyrTxt)
                End If
            Case "2", "4"
                Dim YmdDat As String = ""
                Dim ChkWrk As String = ""
                ' GenTps is the era flag from character 5 ("0" means Gregorian), and SndTps is the
                ' separator from character 6: "-", "/" or "N" for 年/月/日.
                GenTps = Microsoft.VisualBasic.Right("0" + Trim(Mid(DspType, 5, 1)), 1)
                SndTps = Mid(DspType, 6, 1)
                ' A zero or non-numeric value leaves the result empty.
                If Val(SyrTxt) <> 0 Then
                    ' Partial dates are completed to YYYYMMDD, so "202404" at length 6 becomes
                    ' "20240401"; any other length returns "".
                    Select Case TxtLen
                        Case 4
                            YmdDat = SyrTxt + ("0101")
                        Case 6
                            YmdDat = SyrTxt + ("01")
                        Case 8
                            YmdDat = (SyrTxt)
                        Case Else
                            Return ("")
                    End Select
                    If TxtTyp = "2" Then  '●西暦の時
                        ' A Gregorian date whose first two digits are zero gets its century from
                        ' the two-digit year: "00870115" becomes "19870115" and "00230115" becomes
                        ' "20230115".
                        If GenTps = "0" And Val(Mid(YmdDat, 1, 2)) = 0 Then  '●上2ケタがクリアしていたら
                            If Val(Mid(YmdDat, 3, 2)) > 50 Then  '●50を超えていたら
                                Mid(YmdDat, 1, 2) = 19  '●19をセット
                            Else                      '●50いかないなら
                                Mid(YmdDat, 1, 2) = 20  '●20をセット
                            End If
                        End If
                        ' In era mode GetWare returns the era digit, era letter, era name and
                        ' two-digit era year, for example "5R令和06" for 20240401. ChkWrk therefore
                        ' becomes "R", and YmdDat becomes "  060401", with the era year where the
                        ' year was.
                        If GenTps <> "0" Then

                            YmdDat = Right("00000000" + Trim(YmdDat), 8)
                            Dim GenWrk As String = GetWare(YmdDat)

                            ChkWrk = Mid(GenWrk, 2, 1)
                            YmdDat = Mid(GenWrk, 5, 2) + Mid(YmdDat, 5, 4)
                            YmdDat = YmdDat.ToString().PadLeft(8)
                        End If
                    End If
                    ' The era found is written into character 5 of the caller's descriptor; when
                    ' ChkWrk is empty the Mid statement replaces nothing.
                    If GenTps <> ChkWrk Then
                        Mid(DspType, 5, 1) = Trim(ChkWrk)
                    End If
                    ' Type 2 shows characters 3–4 of the date (the two-digit year, or the era year
                    ' in era mode) and type 4 shows characters 1–4; month and day follow only for
                    ' lengths 6 and 8. For 20240401 as type 2, length 8, separator "/" gives
                    ' "24/04/01" and "N" gives "24年04月01日".
                    If AftBfr Then
                        If TxtTyp = "2" Then   '西暦年号
                            RslStr = Mid(YmdDat, 3, 2)
                        ElseIf TxtTyp = "4" Then '元号
                            RslStr = Mid(YmdDat, 1, 4)
                        End If
                        ' Any separator other than "-", "/" or "N" leaves only the year part.
                        If TxtLen = 6 Or TxtLen = 8 Then
                            Select Case SndTps
                                Case "-"
                                    RslStr = RslStr + "-" + Mid(YmdDat, 5, 2)
                                Case "/"
                                    RslStr = RslStr + "/" + Mid(YmdDat, 5, 2)
                                Case "N"
                                    RslStr = RslStr + "年" + Mid(YmdDat, 5, 2) + "月"
                            End Select
                        End If
                        If TxtLen = 8 Then
                            Select Case SndTps
                                Case "-"
                                    RslStr = RslStr + "-" + Mid(YmdDat, 7, 2)
                                Case "/"
                                    RslStr = RslStr + "/" + Mid(YmdDat, 7, 2)
                                Case "N"
                                    RslStr = RslStr + Mid(YmdDat, 7, 2) + "日"
                            End Select
                        End If
                    Else           '管理データから表示データへ
                        ' The data form is the first TxtLen characters of the completed date,
                        ' trimmed, so the leading spaces of an era-mode date are dropped.
                        Select Case TxtLen
                            Case 4
                                RslStr = Trim(Mid(YmdDat, 1, 4))
                            Case 6
                                RslStr = Trim(Mid(YmdDat, 1, 6))
                            Case 8
                                RslStr = Trim(Mid(YmdDat, 1, 8))
                        End Select
                    End If
                End If
            ' Builds a .NET numeric format: "#,0" groups thousands when character 5 is ",", and a
            ' "." in character 6 adds TxtSht fixed decimals.
            Case "9" '●データ型が数字で、小数点のある場合
                If Mid(DspType, 5, 1) = "," Then
                    GenTps = "#,0"
                Else
                    GenTps = "#0"
                End If
                If Mid(DspType, 6, 1) = "." Then
                    GenTps = GenTps & "." & StrDup(TxtSht, "0")
                End If

                If AftBfr Then
                    RslStr = Val(SyrTxt)
                    If Mid(DspType, 6, 1) = "." Then
                        ' The multiply, truncate and divide steps cut extra decimals toward zero
                        ' instead of rounding, so 3.456 with TxtSht 2 becomes 3.45.
                        RslStr = RslStr * (10 ^ TxtSht)
                        RslStr = Fix(RslStr) / (10 ^ TxtSht)
                        ' The width TxtLen + TxtSht + 1 leaves room for the decimal point. With
                        ' TxtLen 5 and TxtSht 2, 1234.5 formats as "1,234.50" in exactly 8
                        ' characters, and wider text loses its leading characters.
                        RslStr = Right(Space(TxtLen + TxtSht + 1) + Val(RslStr).ToString(GenTps), Val(TxtLen + TxtSht + 1))
                    Else
                        RslStr = Right(Space(TxtLen + TxtSht) + Val(RslStr).ToString(GenTps), Val(TxtLen + TxtSht))
                    End If
                Else
                    RslStr = Val(SyrTxt)
                    If Mid(DspType, 6, 1) = "." Then
                        RslStr = RslStr * (10 ^ TxtSht)
                        RslStr = Fix(RslStr) / (10 ^ TxtSht)
                    End If
                End If
            ' Without decimals the "#" and "#,#" formats are used, so zero displays as an empty
            ' string rather than the "0" that kind "9" shows.
            Case "Z" '●データ型が数字で、XXXXX,XXX,XXXのように　３ケタ毎に (,) をだす
                If Mid(DspType, 6, 1) = "." Then
                    If Mid(DspType, 5, 1) = "," Then
                        GenTps = "#,0"
                    Else
                        GenTps = "#0"
                    End If
                    GenTps = GenTps & "." & StrDup(TxtSht, "0")
                Else
                    If Mid(DspType, 5, 1) = "," Then
                        GenTps = "#,#"
                    Else
                        GenTps = "#"
                    End If
                End If
                If AftBfr Then
                    RslStr = Val(SyrTxt)
                    If Mid(DspType, 6, 1) = "." Then
                        RslStr = RslStr * (10 ^ TxtSht)
                        RslStr = Fix(RslStr) / (10 ^ TxtSht)

                        RslStr = Right(Space(TxtLen + TxtSht + 1) + Val(RslStr).ToString(GenTps), Val(TxtLen + TxtSht + 1))
                    Else
                        RslStr = Right(Space(TxtLen + TxtSht) + Val(RslStr).ToString(GenTps), Val(TxtLen + TxtSht))
                    End If
                Else
                    RslStr = Val(SyrTxt)
                    If Mid(DspType, 6, 1) = "." Then
                        RslStr = RslStr * (10 ^ TxtSht)
                        RslStr = Fix(RslStr) / (10 ^ TxtSht)
                    End If
                End If
            ' The value is read as hours.minutes: the whole part becomes two digits and the
            ' two-digit fraction becomes the minutes, joined by the separator in character 6. For
            ' "7.3" with ":", TMPWRK is 730 (the Integer conversion rounds to the nearest whole
            ' number), INTWRK is 700, and the result is "07:30". Zero shows "00:00".
            Case "J"

                SndTps = Mid(DspType, 6, 1)

                If AftBfr Then
                    If Val(SyrTxt) <> 0 Then
                        Dim apstr As String = String.Format("{0:00}", Math.Truncate(Single.Parse(SyrTxt)))
                        Dim TMPWRK As Integer = Single.Parse(SyrTxt) * 100
                        Dim INTWRK As Integer = Math.Truncate(Single.Parse(SyrTxt)) * 100
                        Dim TMIWRK As Integer = TMPWRK - INTWRK
                        Dim bpstr As String = String.Format("{0:00}", TMIWRK)
                        RslStr = apstr & SndTps & bpstr
                    Else
                        RslStr = "00:00"
                    End If
                Else
                    ' The data form keeps the entered text trimmed, or "00.00" for zero.
                    If Val(SyrTxt) <> 0 Then
                        RslStr = Trim(SyrTxt)
                    Else
                        RslStr = "00.00"
                    End If

                End If


        End Select
        Return RslStr
    End Function
#End Region

    ''' <summary>
    ''' Turns entered text into its stored form using the same descriptor layout as TxtDspSub,
    ''' without changing the descriptor. For text kinds, character 6 picks the case: 0 or blank
    ''' keeps it, 1 makes it upper case and 2 lower case; any other digit returns "".
    ''' </summary>
    Public Function TxtBufSub(ByVal SyrTxt As Object, ByVal DspType As String) As String
        Dim RslStr As String = ""
        Dim TxtTyp As String = Mid(DspType, 1, 1)
        Dim TxtLen As Integer = Val(Mid(DspType, 2, 2))
        Dim TxtSht As Integer = Val(Mid(DspType, 4, 1))
        Dim GenTps As String = ""

        Select Case TxtTyp
            Case "G" '●漢字のデータをそのまま戻す
                GenTps = Mid(DspType, 6, 1)
                Select Case Val(GenTps)
                    Case 0
                        RslStr = RTrim(SyrTxt)
                    Case 1
                        RslStr = RTrim(SyrTxt.ToString.ToUpper)
                    Case 2
                        RslStr = RTrim(SyrTxt.ToString.ToLower)
                End Select
            Case "X" '●英数字のデータをそのまま戻す
                GenTps = Mid(DspType, 6, 1)
                Select Case Val(GenTps)
                    Case 0
                        RslStr = RTrim(SyrTxt)
                    Case 1
                        RslStr = RTrim(SyrTxt.ToString.ToUpper)
                    Case 2
                        RslStr = RTrim(SyrTxt.ToString.ToLower)
                End Select
            Case "0" '●データ型が数字で、データ項目に標示の必要のある場合
                ' Zero-fills to TxtLen and, like the display side, cuts longer values from the
                ' left.
                RslStr = Microsoft.VisualBasic.Right((StrDup(TxtLen, "0") + Trim(SyrTxt)), Val(TxtLen))
            Case "2", "4"
                Dim YmdDat As String = ""
                Dim ChkWrk As String = ""

                GenTps = Microsoft.VisualBasic.Right("0" + Microsoft.VisualBasic.Trim(Mid(DspType, 5, 1)), 1)
                If Val(SyrTxt) <> 0 Then
                    Select Case TxtLen
                        Case 4
                            YmdDat = SyrTxt + ("0101")
                        Case 6
                            YmdDat = SyrTxt + ("01")
                        Case 8
                            YmdDat = (SyrTxt)
                        Case Else
                            Return ("")
                    End Select
                    ' Fills the century for a two-digit Gregorian year with the same split at 50
                    ' that TxtDspSub uses.
                    If GenTps = "0" And Val(Mid(YmdDat, 1, 2)) = 0 Then  '●上2ケタがクリアしていたら
                        If Val(Mid(YmdDat, 3, 2)) > 50 Then  '●50を超えていたら
                            Mid(YmdDat, 1, 2) = 19  '●19をセット
                        Else                      '●50いかないなら
                            Mid(YmdDat, 1, 2) = 20  '●20をセット
                        End If

                    End If
                    ' For era entry, DATE_CHG with CHGSW 0 adds the era's first Gregorian year
                    ' minus one to the entered year, so Reiwa year 6 becomes 6 + 2019 − 1 = 2024.
                    ' GenTps is passed as the ByRef era argument and may be rewritten.
                    If GenTps <> "0" And TxtTyp = "2" Then  '●西暦の時

                        YmdDat = Right("00000000" + Trim(YmdDat), 8)
                        Call DATE_CHG(YmdDat, GenTps, 0)
                    Else
                        ' Gregorian entries get slashes according to their length and are
                        ' round-tripped through Date.Parse, which normalizes the text to yyyyMMdd.
                        ' An impossible date raises an exception to the caller, because nothing
                        ' here catches it.
                        If Len(YmdDat) <= 6 Then
                            YmdDat = Right("000000" + Trim(YmdDat), 6)
                            YmdDat = Mid(YmdDat, 1, 2) + "/" + Mid(YmdDat, 3, 2) + "/" + Mid(YmdDat, 5, 2)
                        Else
                            YmdDat = Right("00000000" + Trim(YmdDat), 8)
                            YmdDat = Mid(YmdDat, 1, 4) + "/" + Mid(YmdDat, 5, 2) + "/" + Mid(YmdDat, 7, 2)
                        End If
                        YmdDat = Date.Parse(YmdDat).ToString("yyyyMMdd")

                    End If
                    ' Stores the first TxtLen characters, so length 4 keeps only the year and
                    ' length 6 keeps year and month.
                    Select Case TxtLen
                        Case 4
                            RslStr = Mid(YmdDat, 1, 4)
                        Case 6
                            RslStr = Mid(YmdDat, 1, 6)
                        Case 8
                            RslStr = Mid(YmdDat, 1, 8)
                    End Select
                End If
            ' Numbers are stored without grouping; a "." in character 6 truncates to TxtSht
            ' decimals the same way the display side does.
            Case "9" '●データ型が数字で、XXXXX.XXXのように小数点のある場合
                RslStr = Val(SyrTxt)
                If Mid(DspType, 6, 1) = "." Then
                    RslStr = RslStr * (10 ^ TxtSht)
                    RslStr = Fix(RslStr) / (10 ^ TxtSht)
                End If

            Case "Z" '●データ型が数字で、XXXXX,XXX,XXXのように　３ケタ毎に (,) をだす
                RslStr = Val(SyrTxt)
                If Mid(DspType, 6, 1) = "." Then
                    RslStr = RslStr * (10 ^ TxtSht)
                    RslStr = Fix(RslStr) / (10 ^ TxtSht)
                End If
            ' Stores hours.minutes always with "." as the separator, so "7.3" becomes "07.30"; the
            ' value must parse as a Single, or the exception reaches the caller.
            Case "J"

                Dim apstr As String = String.Format("{0:00}", Math.Truncate(Single.Parse(SyrTxt)))
                Dim TMPWRK As Integer = Single.Parse(SyrTxt) * 100
                Dim INTWRK As Integer = Math.Truncate(Single.Parse(SyrTxt)) * 100
                Dim TMIWRK As Integer = TMPWRK - INTWRK

                Dim bpstr As String = String.Format("{0:00}", TMIWRK)

                RslStr = apstr & "." & bpstr
        End Select
        Return RslStr
    End Function
#Region "Function ChkDatFnc"
    ''' <summary>
    ''' Checks a control's text against the rule at SetChk(RcvInd): Set01 is the kind, Set02 the
    ''' maximum size, Set03 and Set04 the numeric range, Set05 = 1 marks a required field, and Set07
    ''' = 8 asks for the text to be rewritten. Returns 0 when valid, 2 when above Set04, and 1 for
    ''' every other failure, including any exception.
    ''' </summary>
    Public Function ChkDatFnc(ByVal ChkTxt As Control, ByVal SetChk() As BSCSHR.SetDef, ByVal RcvInd As Integer) As Integer
        Try
            Dim ChkInp As String = Trim(ChkTxt.Text)

            If SetChk(RcvInd).Set01 = 4 Then
                ' Kind 4 is measured by Moji_Cnt_Chk, and any nonzero answer counts as too long.
                If Moji_Cnt_Chk(ChkInp, SetChk(RcvInd).Set02) Then
                    Return (1)
                End If

            Else
                ' Other kinds are measured in Shift_JIS bytes, so "あいう" counts as 6 against Set02.
                If Encoding.GetEncoding("Shift_JIS").GetByteCount(ChkInp) > SetChk(RcvInd).Set02 Then
                    Return (1)
                End If
            End If

            If SetChk(RcvInd).Set01 = 1 Then
                If Val(ChkInp) < SetChk(RcvInd).Set03 Then Return (1)
                If Val(ChkInp) > SetChk(RcvInd).Set04 Then Return (2)
                ' For a required numeric field, a value of zero counts as empty.
                If SetChk(RcvInd).Set05 = 1 And Val(ChkInp) = 0 Then Return (1)
            Else
                If SetChk(RcvInd).Set05 = 1 And Trim(ChkInp) = "" Then Return (1)
            End If
            ' Kind 1 with Set07 = 8 rewrites the text zero-filled to Set02 characters; kind 9 also
            ' blanks the control when the value is zero.
            If SetChk(RcvInd).Set01 = 1 And SetChk(RcvInd).Set07 = 8 Then
                ChkTxt.Text = NumStrFnc(ChkInp, SetChk(RcvInd).Set02)
            End If
            If SetChk(RcvInd).Set01 = 9 And SetChk(RcvInd).Set07 = 8 Then
                If Val(ChkTxt.Text) = 0 Then
                    ChkTxt.Text = ("")
                Else
                    ChkTxt.Text = NumStrFnc(ChkInp, SetChk(RcvInd).Set02)
                End If
            End If
            Return (0)
        Catch ex As Exception
            Return (1)
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Normalizes a number through Str(Val()) and zero-fills it to RcvLen, keeping a leading minus
    ''' sign: "12" at 5 gives "00012" and "-12" at 5 gives "-0012". Text that is already RcvLen or
    ''' longer is cut to its first RcvLen characters.
    ''' </summary>
    Private Function NumStrFnc(ByVal RcvStr As String, ByVal RcvLen As Integer) As String

        RcvStr = Trim(Str(Val(RcvStr)))
        If Len(RcvStr) >= RcvLen Then
            RcvStr = Mid(RcvStr, 1, RcvLen)
            Return RcvStr
        End If
        If Val(RcvStr) < 0 Then
            RcvStr = Mid(RcvStr, 2, RcvLen)
            ' The digits after the minus are filled to RcvLen − 1, so the sign brings the total to
            ' RcvLen.
            Do
                RcvStr = ("0") + RcvStr
            Loop Until Len(RcvStr) >= RcvLen - 1
            RcvStr = ("-") + RcvStr
        Else
            Do
                RcvStr = ("0") + RcvStr
            Loop Until Len(RcvStr) >= RcvLen
        End If
        Return RcvStr
    End Function

    ''' <summary>
    ''' Filters a key press for the field kind RcvD01 by setting e.Handled. Kind 0 rejects surrogate
    ''' characters, 1 allows digits, signs and a point, 2 allows only single-byte and 3 only
    ''' double-byte Shift_JIS characters, and 7 and 8 allow digits only. A single quote is rejected
    ''' for every kind.
    ''' </summary>
    Public Sub ChkKpsSub(ByVal TxtChk As Object, ByVal RcvD01 As Integer, ByVal RcvD06 As Integer, ByVal RcvKEY As String, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Select Case RcvD01
            Case 0
                For Each c As Char In RcvKEY
                    If Char.IsSurrogate(c) Then
                        e.Handled = True
                        Exit For
                    End If
                Next
            Case 1
                Select Case RcvKEY
                    Case "0" To "9", "-", "+", "."
                        ' A second decimal point is rejected, and RcvD06 = 1 marks a field that
                        ' takes no point at all.
                        If (RcvKEY = "." = True And InStr(TxtChk.Text, ".")) Then
                            e.Handled = True
                        End If
                        If RcvKEY = "." And RcvD06 = 1 Then
                            e.Handled = True
                        End If

                        If RcvKEY = "-" Or RcvKEY = "+" Then
                            ' A sign is accepted only once, and only with the caret at the start
                            ' of the text.
                            If InStr(TxtChk.Text, RcvKEY) Or TxtChk.SelectionStart <> 0 Then
                                e.Handled = True
                            End If
                        End If

                    Case Else
                        e.Handled = True  '数字・符号・小数点以外の場合はカットする。 
                End Select
            Case 2
                If Encoding.GetEncoding("Shift_JIS").GetByteCount(RcvKEY) <> 1 Then e.Handled = True
            Case 3
                If Encoding.GetEncoding("Shift_JIS").GetByteCount(RcvKEY) <> 2 Then e.Handled = True
            Case 7, 8
                Select Case RcvKEY
                    Case "0" To "9"
                    Case Else
                        e.Handled = True  '数字以外の場合はカットする。 
                End Select
        End Select
        Select Case RcvKEY
            Case "'"
                e.Handled = True  'シングルクオートは使用不可
        End Select

    End Sub
    ''' <summary>
    ''' Converts an eight-digit date in RcvBuf between an era year and a Gregorian year, updating
    ''' RcvBuf and GEN by reference. Returns 0 on success, 1 for an invalid date, 2 for a month
    ''' outside 1–12 and 3 for a day outside 1–31; every failure resets GEN to
    ''' ZALBEFENStart.GEN_VAL.
    ''' </summary>
    Public Function DATE_CHG(ByRef RcvBuf As String, ByRef GEN As String, ByVal CHGSW As Integer)
        'CHGSW = 0:YYYYMMDD（文字型）YYYY:西暦:4ケタ
        '             毎月の30日と31日にはない日も含まれるのも有り
        '        1:YYYYMMDD（文字型）YYYY:旧暦入力用:4ケタ
        '             毎月の存在しない日付は弾く。
        '          DATE＝0の時は元号だけをセットする 
        Dim ERRCHK As Integer = 0
        Dim Hensu(6) As Integer
        Dim WARE As String
        Dim WRK As String = ""
        Dim w1 As Integer
        Dim w2 As Integer
        Dim w3 As Integer

        ' Era letters become their index into Hensu (M is 1 through R is 5); "0" and other values
        ' pass through unchanged.
        Select Case GEN
            Case "M"
                GEN = 1
            Case "T"
                GEN = 2
            Case "S"
                GEN = 3
            Case "H"
                GEN = 4
            Case "R"
                GEN = 5
        End Select
        ' Hensu(1) to Hensu(5) hold the first Gregorian year of each era, so year N of an era is N
        ' + Hensu − 1.
        Hensu(1) = 1868
        Hensu(2) = 1912
        Hensu(3) = 1926
        Hensu(4) = 1989
        Hensu(5) = 2019

        Hensu(6) = Val(Left(WRK, 4))

        WARE = NumFmtFnc(Format("00000000", Trim(RcvBuf)), 8)

        RcvBuf = WARE
        '++
        w1 = Val(Mid(WARE, 1, 4))
        w2 = Val(Mid(WARE, 5, 2))
        w3 = Val(Mid(WARE, 7, 2))
        ' Index 0 serves Gregorian input. A two-digit year above 50 is placed in the 1900s and any
        ' other two-digit year in the 2000s, while a four-digit year is kept: 87 gives 87 + 1901 −
        ' 1 = 1987 and 2024 gives 2024 + 1 − 1 = 2024.
        If w1 < 100 Then
            If w1 > 50 Then
                Hensu(0) = 1901
            Else
                Hensu(0) = 2001
            End If
        Else
            Hensu(0) = 1
        End If
        '++
        ERRCHK = 0
        Select Case w2
            Case Is < 1, Is > 12
                DATE_CHG = 2
                GEN = ZALBEFENStart.GEN_VAL
                Exit Function
            Case Else
                Select Case w3
                    Case Is < 1, Is > 31
                        DATE_CHG = 3
                        GEN = ZALBEFENStart.GEN_VAL
                        Exit Function
                    Case Else
                        ' CHGSW 0 treats the year as an era year and converts it to Gregorian; any
                        ' other value treats it as Gregorian and validates it.
                        If CHGSW = 0 Then
                            w1 = Val(Mid(WARE, 1, 4))
                            w1 = w1 + Hensu(Val(GEN)) - 1
                            Try
                                WARE = NumFmtFnc(Format("0000", Trim(Str(w1))), 4) +
                                           Mid(WARE, 5, 2) +
                                           Mid(WARE, 7, 2)
                                ' Date.Parse of the digits shaped as yyyy/MM/dd serves only as
                                ' validation, so a day such as 20240431 lands in the Catch and
                                ' sets ERRCHK to 1.
                                Date.Parse(Format(CInt(WARE), "0000/00/00"))
                            Catch ex As Exception
                                Console.WriteLine(WARE)
                                WARE = RcvBuf
                                ERRCHK = 1
                                GEN = ZALBEFENStart.GEN_VAL
                            End Try
                        Else
                            Try
                                WARE =
                                    NumFmtFnc(Format("0000", Trim(Str(w1))), 4) +
                                    Mid(WARE, 5, 2) +
                                    Mid(WARE, 7, 2)
                                Date.Parse(Format(CInt(WARE), "0000/00/00"))

                            Catch ex As Exception
                                Console.WriteLine(WARE)
                                WARE = RcvBuf
                                ERRCHK = 1
                                GEN = ZALBEFENStart.GEN_VAL
                            End Try
                            If ERRCHK = 0 Then
                                Select Case GEN
                                    Case "0"
                                    Case Else
                                        ' Both sides are eight-digit strings, so the comparison
                                        ' orders by date; dates before 18680908 have no era and
                                        ' are rejected.
                                        If WARE < ("18680908") Then
                                            WARE = RcvBuf
                                            ERRCHK = 1
                                            GEN = ZALBEFENStart.GEN_VAL

                                        Else
                                            ' Rewrites the Gregorian date as "00" plus the
                                            ' two-digit era year plus MMDD and sets GEN to the era
                                            ' letter, so 20240401 becomes "00060401" with GEN "R".
                                            Dim GenWrk As String = GetWare(WARE)
                                            GEN = Mid(GenWrk, 2, 1)
                                            WARE = "00" + Mid(GenWrk, 5, 2) + Mid(WARE, 5, 4)

                                        End If

                                End Select
                            End If
                        End If
                End Select
        End Select
        ' RcvBuf takes the converted value only on success; after a failure it keeps the padded
        ' input.
        If ERRCHK = 0 Then
            RcvBuf = WARE
        End If
        DATE_CHG = ERRCHK
    End Function
    ''' <summary>
    ''' Formats a YYYY, YYYYMM or YYYYMMDD string through a pattern of tokens: yyyy, yy and y for
    ''' the Gregorian year; ee and e for the era year (元 for year 1); MM, #M and M for the month;
    ''' dd, #d and d for the day; www and ww for the weekday; and ggg, gg and g for the era. Returns
    ''' "" for empty, wrongly sized or invalid dates, and the completed eight digits when sFormat is
    ''' empty.
    ''' </summary>
    Public Function DateFmtFnc(ByRef RcvBuf As String, ByVal sFormat As String) As String
        Dim ResultStr As String = ""


        Dim JCalendar As New JapaneseCalendar
        Dim cJapanese As New CultureInfo("ja-JP", True)
        cJapanese.DateTimeFormat.Calendar = JCalendar

        Dim DtStr As String = ""

        Dim sDate As String = RcvBuf
        Dim dtm As DateTime
        Dim sNarrowDate As String
        Dim dic As New Dictionary(Of Integer, String)

        ' Maps each era number to the Latin letter that the ja-JP culture accepts for it, for use
        ' by the g token.
        For i As Integer = Asc("A") To Asc("Z")
            Dim s As String = ChrW(i)
            Dim era As Integer = cJapanese.DateTimeFormat.GetEra(s)
            If (era > 0) Then dic.Add(era, s)
        Next

        sNarrowDate = RcvBuf

        If sNarrowDate <> "" Then
            If sNarrowDate.Length = 4 Then
                sNarrowDate = sNarrowDate & "0101"
            ElseIf sNarrowDate.Length = 6 Then
                sNarrowDate = sNarrowDate & "01"
            End If

            If sNarrowDate <> "" And sNarrowDate.Length = 8 Then

                If IsDate(sNarrowDate.Substring(0, 4) & "/" & sNarrowDate.Substring(4, 2) & "/" & sNarrowDate.Substring(6, 2)) Then
                    sDate = sNarrowDate
                    dtm = DateTime.Parse(sNarrowDate.Substring(0, 4) & "/" & sNarrowDate.Substring(4, 2) & "/" & sNarrowDate.Substring(6, 2))
                    If sFormat <> "" Then
                        DtStr = sFormat
                        Dim EraYear As String = dtm.ToString("yy", cJapanese)

                        ' Longer tokens are replaced before shorter ones, so yyyy is not taken
                        ' apart by yy or y. For 20240401 the pattern "ggge年M月d日(ww)" becomes
                        ' "令和6年4月1日(月)".
                        DtStr = Replace(DtStr, "yyyy", sDate.Substring(0, 4))
                        DtStr = Replace(DtStr, "yy", sDate.Substring(2, 2))
                        DtStr = Replace(DtStr, "y", sDate.Substring(2, 2).TrimStart("0"c))

                        DtStr = Replace(DtStr, "ee", EraYear.Substring(0, 2))

                        ' Era year 1 is written as 元, so 20190501 with "ge年" gives "R元年".
                        If EraYear.Substring(0, 2).TrimStart("0"c) = 1 Then

                            DtStr = Replace(DtStr, "e", "元")

                        Else
                            DtStr = Replace(DtStr, "e", EraYear.Substring(0, 2).TrimStart("0"c))

                        End If


                        DtStr = Replace(DtStr, "MM", dtm.Month.ToString("00"))
                        ' #M and #d give the number without a leading zero, padded with a space to
                        ' two characters.
                        DtStr = Replace(DtStr, "#M", dtm.Month.ToString.TrimStart("0"c).PadLeft(2))

                        DtStr = Replace(DtStr, "M", dtm.Month.ToString.TrimStart("0"c))
                        DtStr = Replace(DtStr, "dd", dtm.Day.ToString("00"))
                        DtStr = Replace(DtStr, "#d", dtm.Day.ToString.TrimStart("0"c).PadLeft(2))
                        DtStr = Replace(DtStr, "d", dtm.Day.ToString.TrimStart("0"c))


                        '曜日を作成 '水曜日
                        Dim ChkTxt As String
                        ' A weekday is computed only for dates after 18680908, by counting days
                        ' from that date, which the table treats as a Tuesday.
                        If sDate > ("18680908") Then
                            Dim yousi As Integer = DateDiff("d", DateTime.Parse("1868/9/8"), dtm) Mod 7

                            Select Case yousi
                                Case 0
                                    ChkTxt = ("火曜日")
                                Case 1
                                    ChkTxt = ("水曜日")
                                Case 2
                                    ChkTxt = ("木曜日")
                                Case 3
                                    ChkTxt = ("金曜日")
                                Case 4
                                    ChkTxt = ("土曜日")
                                Case 5
                                    ChkTxt = ("日曜日")
                                Case 6
                                    ChkTxt = ("月曜日")
                            End Select
                        Else
                            ChkTxt = ("")
                        End If

                        DtStr = Replace(DtStr, "www", ChkTxt)
                        DtStr = Replace(DtStr, "ww", ChkTxt.Substring(0, 1))
                        ' ggg takes the culture's era name, gg the abbreviated era name, and a
                        ' single g the letter from dic.
                        If DtStr.IndexOf("ggg") >= 0 Then
                            DtStr = Replace(DtStr, "ggg", dtm.ToString("ggg", cJapanese))
                        End If

                        If DtStr.IndexOf("gg") >= 0 Then
                            Dim wEra As Integer = JCalendar.GetEra(dtm)
                            Dim EraName As String = cJapanese.DateTimeFormat.GetAbbreviatedEraName(wEra)
                            DtStr = Replace(DtStr, "gg", EraName)

                        End If
                        If DtStr.IndexOf("g") >= 0 Then

                            Dim wEra As Integer = JCalendar.GetEra(dtm)
                            Dim EraName As String = dic(wEra)
                            DtStr = Replace(DtStr, "g", EraName)
                        End If

                        ResultStr = DtStr



                    Else
                        ResultStr = sNarrowDate
                    End If
                Else
                    ResultStr = ""
                End If
            Else
                ResultStr = ""
            End If
        Else
            ResultStr = ""
        End If
        Return ResultStr

    End Function
    ''' <summary>
    ''' Left-pads with spaces to RcvLen and never shortens, so "123" at 5 gives "  123".
    ''' </summary>
    Public Function NumFmtFnc(ByVal RcvStr As String, ByVal RcvLen As Integer) As String

        If Len(RcvStr) < RcvLen Then
            RcvStr = New String(" ", RcvLen - Len(RcvStr)) + RcvStr
        End If

        Return RcvStr
    End Function
    ''' <summary>
    ''' Returns the era digit, era letter, era name and two-digit era year for a YYYYMMDD string, so
    ''' "20190501" gives "5R令和01". Only the five eras listed get the two-character prefix, and an
    ''' impossible date makes the DateTime constructor throw.
    ''' </summary>
    Public Function GetWare(ByVal YMD As String) As String

        Dim cJapanese As New CultureInfo("ja-JP", True)
        Dim tDate As New DateTime
        Dim WrkYMD As String
        Dim JCalendar As New JapaneseCalendar
        cJapanese.DateTimeFormat.Calendar = JCalendar
        tDate = New DateTime(Val(Mid(YMD, 1, 4)), Val(Mid(YMD, 5, 2)), Val(Mid(YMD, 7, 2)))
        WrkYMD = tDate.ToString("ggyy", cJapanese)
        If Mid(WrkYMD, 1, 2) = "明治" Then
            WrkYMD = ("1M") + WrkYMD
        End If
        If Mid(WrkYMD, 1, 2) = "大正" Then
            WrkYMD = ("2T") + WrkYMD
        End If
        If Mid(WrkYMD, 1, 2) = "昭和" Then
            WrkYMD = ("3S") + WrkYMD
        End If
        If Mid(WrkYMD, 1, 2) = "平成" Then
            WrkYMD = ("4H") + WrkYMD
        End If
        If Mid(WrkYMD, 1, 2) = "令和" Then
            WrkYMD = ("5R") + WrkYMD
        End If
        Return (WrkYMD)
    End Function
    ''' <summary>
    ''' Maps both ways between era letters ("0" for Gregorian) and era names; anything else gives
    ''' "".
    ''' </summary>
    Public Function ChgGen(ByVal Gen As String) As String
        Dim WRKGEN As String = ""
        Select Case Gen
            Case "0"
                WRKGEN = ("西暦")
            Case "M"
                WRKGEN = "明治"
            Case "T"
                WRKGEN = "大正"
            Case "S"
                WRKGEN = "昭和"
            Case "H"
                WRKGEN = "平成"
            Case "R"
                WRKGEN = "令和"
            Case "西暦"
                WRKGEN = ("0")
            Case "明治"
                WRKGEN = ("M")
            Case "大正"
                WRKGEN = ("T")
            Case "昭和"
                WRKGEN = ("S")
            Case "平成"
                WRKGEN = ("H")
            Case "令和"
                WRKGEN = ("R")
        End Select
        Return WRKGEN

    End Function
    ''' <summary>
    ''' Returns 0 when the era letter, in either case, maps to an era name that parses as December
    ''' 31 of year 1 of that era. Returns 9 when the input is empty or the parse fails.
    ''' </summary>
    Public Function ChkGen(ByVal RcvGen As String) As Integer
        Dim cJapanese As New CultureInfo("ja-JP", True)
        Dim ErrCod As Integer = 0

        If RcvGen <> "" Then
            Try
                ' 和暦に設定
                cJapanese.DateTimeFormat.Calendar = New JapaneseCalendar()

                Dim DtStr As String = ChgGen(RcvGen.ToUpper) + ("01/12/31")
                Date.ParseExact(DtStr, "ggyy/MM/dd", cJapanese)
            Catch ex As Exception

                ErrCod = 9
            End Try
        Else
            ErrCod = 9
        End If


        Return ErrCod
    End Function


#Region "Function ExLeftB"
    '***************************************
    '  バイト文字数指定のLeftB関数による文字列抽出関数 
    '***************************************
    '****** 引数詳細 ******************************
    'STR   : 抽出元の文字列
    'LEN：抽出するバイト数
    '**********************************************
    Public Function ExLeftB(ByVal STR As String, ByVal LEN As Integer) As String
        'LeftBで文字列抽出(返り値あり)
        Return ExMidB(STR, 1, LEN)
    End Function
#End Region

#Region "Function ExMidB"
    '***************************************
    '  バイト文字数指定のMidB関数による文字列抽出関数 
    '***************************************
    '****** 引数詳細 ******************************
    'STR   : 抽出元の文字列
    'Start：抽出開始位置
    'LEN：抽出するバイト数
    '**********************************************
    Public Function ExMidB(ByVal STR As String, ByVal Start As Integer, Optional ByVal LEN As Integer = 0) As String
        ' Walks the text elements, counting each as its code page 932 byte size capped at 2. It
        ' keeps the elements that start at or after byte Start − 1 and end within Start − 1 + LEN
        ' bytes, so a double-byte character is never split. For "あaい", Start 1 and LEN 3 give
        ' "あa"; Start 2 and LEN 2 give "a", because あ begins before the start.
        Dim iter As System.Globalization.TextElementEnumerator

        iter = System.Globalization.StringInfo.GetTextElementEnumerator(STR)
        Dim MyNAMEL As Integer = Start - 1 '開始バイト数
        Dim MyNAMEC As Integer = STR.Length '文字数
        Dim MyBLEN As Integer '対象文字のバイト数
        Dim LenB As Integer '現在までのバイト数
        Dim MOJI As String = "" '返す文字列
        Dim FLG As Integer = 0
        If MyNAMEC > 0 Then
            While iter.MoveNext() '対象文字をEnumeratorから取得
                If System.Text.Encoding.GetEncoding(932).GetByteCount(iter.Current) > 2 Then
                    MyBLEN = 2
                Else
                    MyBLEN = System.Text.Encoding.GetEncoding(932).GetByteCount(iter.Current)
                End If
                If MyNAMEL <= LenB Then FLG = 1 '開始位置に達している場合
                ' The loop ends at the first element that would pass the end, so every element
                ' after it is dropped as well.
                If MyNAMEL + LEN < LenB + MyBLEN Then Exit While ' 開始位置＋指定バイト数を超えている時
                If FLG = 1 Then MOJI = MOJI + iter.Current ' 開始位置に達している時
                LenB = LenB + MyBLEN
            End While
        End If
        ExMidB = MOJI
    End Function
#End Region

    ''' <summary>
    ''' Sums the code page 932 byte sizes of the text elements, counting any element over two bytes
    ''' as two, so "あa" gives 3 and "" gives 0.
    ''' </summary>
    Public Function LenB(ByVal str As String) As Integer
        Dim iter As System.Globalization.TextElementEnumerator
        iter = System.Globalization.StringInfo.GetTextElementEnumerator(str)
        Dim NAMEC As Integer = 0 '文字数
        Dim STR_LEN As Integer = str.Length
        Dim BLEN As Integer '対象文字のバイト数
        Dim TotalLen As Integer = 0 '現在までのバイト数
        If STR_LEN > 0 Then
            While iter.MoveNext() '対象文字をEnumeratorから取得
                If System.Text.Encoding.GetEncoding(932).GetByteCount(iter.Current) > 2 Then
                    BLEN = 2
                Else
                    BLEN = System.Text.Encoding.GetEncoding(932).GetByteCount(iter.Current)
                End If

                TotalLen = TotalLen + BLEN
            End While
        End If
        Return TotalLen
    End Function

    ''' <summary>
    ''' Returns 2 when the byte length, counted as in LenB, exceeds half of MaxLen, and 0 otherwise.
    ''' CInt rounds the half, so MaxLen 10 allows 5 bytes and MaxLen 5 allows 2; "あいう" is 6 bytes
    ''' and fails at MaxLen 10.
    ''' </summary>
    Public Function Moji_Cnt_Chk(ByVal Str As String, ByVal MaxLen As Integer) As Integer
        Dim Linfw As Integer
        Dim LinfB As Integer
        Dim Data_Len As Integer = 0
        Dim iter As System.Globalization.TextElementEnumerator

        Moji_Cnt_Chk = 0
        iter = System.Globalization.StringInfo.GetTextElementEnumerator(Str)
        If MaxLen >= 2 Then
            LinfB = CInt(MaxLen / 2)
        Else
            LinfB = MaxLen
        End If
        Linfw = 0
        '**画面入力値の対象項目(上)バイト数取得
        Do While iter.MoveNext() '対象文字をEnumeratorから取得
            If System.Text.Encoding.GetEncoding(932).GetByteCount(iter.Current) > 2 Then
                Data_Len = Data_Len + 2
            Else
                Data_Len = Data_Len + LenB(CStr(iter.Current))
            End If
        Loop
        If Data_Len > LinfB Then Linfw = 2

        Moji_Cnt_Chk = Linfw

    End Function
#Region "Function AESEncrypt"
    '--------------------------------------------------------------------------
    ' ＡＥＳ暗号化 関数
    '  鍵生成関数にパスワードを指定し、生成した鍵で文字列を暗号化する
    '--------------------------------------------------------------------------
    Public Function AESEncrypt(ByVal pSourceString As String, Optional ByVal password As String = Pass) As Object
        ' Aes暗号化サービスプロバイダの初期化
        Dim aes As SymmetricAlgorithm = New AesCryptoServiceProvider()

        Dim key As Byte()
        Dim iv As Byte()

        'キーサイズ設定
        aes.KeySize = 256

        ' 文字列を Byte 配列に変換
        Dim sourceBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(pSourceString)

        ' 鍵生成関数で鍵作成
        MakeKeyAndIV(password, aes.KeySize, key, aes.BlockSize, iv)

        ' 鍵Ｉncv の設定
        aes.Key = key
        aes.IV = iv

        ' パディングは Zero
        aes.Padding = PaddingMode.Zeros

        Dim ms As New MemoryStream
        ' 暗号化オブジェクトの設定
        Dim encryptor As ICryptoTransform = aes.CreateEncryptor()

        Dim cs As New CryptoStream(ms, encryptor, CryptoStreamMode.Write)
        ' 暗号化した文字列を書き込む
        cs.Write(sourceBytes, 0, sourceBytes.Length)
        ' FlushFinalBlock writes the padded final block into ms; reading ms.ToArray before it
        ' would miss that block.
        cs.FlushFinalBlock()
        ' Byte配列→文字列
        Dim retBytes As Byte() = ms.ToArray
        ' 後始末
        cs.Close()
        ms.Close()
        ' 暗号化文字列
        Return System.Convert.ToBase64String(retBytes)

    End Function

    '--------------------------------------------------------------------------
    ' ＡＥＳ復号関数
    '  鍵生成関数にパスワードを指定し、生成した鍵で文字列を復号する
    '--------------------------------------------------------------------------
    Public Function AESDecrypt(ByVal pSourceString As String, Optional ByVal password As String = Pass) As Object
        ' Aes暗号化サービスプロバイダの初期化
        Dim aes As SymmetricAlgorithm = New AesCryptoServiceProvider()

        Dim key As Byte()
        Dim iv As Byte()

        'キーサイズ設定
        aes.KeySize = 256

        ' 鍵生成関数で鍵作成
        MakeKeyAndIV(password, aes.KeySize, key, aes.BlockSize, iv)

        ' 鍵Ｉncv の設定
        aes.Key = key
        aes.IV = iv

        ' パディングは Zero
        aes.Padding = PaddingMode.Zeros

        ' 文字列を Byte 配列に変換
        Dim retBytes As Byte() = System.Convert.FromBase64String(pSourceString)
        Dim ms As New MemoryStream(retBytes)
        ' 復号オブジェクトの設定
        Dim decryptor As ICryptoTransform = aes.CreateDecryptor()
        ' 復号
        Dim cs As New CryptoStream(ms, decryptor, CryptoStreamMode.Read)
        Dim srDecrypto As New StreamReader(cs, System.Text.Encoding.UTF8)
        ' Every NUL character is removed, not only the padding at the end.
        Dim sourceString As String = srDecrypto.ReadToEnd.Replace("" & Chr(0) & "", "")
        srDecrypto.Close()
        cs.Close()
        ms.Close()

        ' 復号した文字列を返す
        Return sourceString

    End Function
#End Region
    '--------------------------------------------------------------------------
    ' ＡＥＳ暗号鍵生成関数
    ' パスワードを基に暗号化に必要な情報生成
    ' 同一のパスワードを渡した場合は毎回同じ結果を返す
    '[引数]
    ' password      パスワード
    ' keySize       暗号鍵の大きさ
    ' key           暗号キー（変換後）
    ' blockSize     暗号化するブロックの大きさ
    ' iv            初期ベクトル（変換後）
    '--------------------------------------------------------------------------
    Public Shared _saltString As String = "UExBQ0VIT0xERVJTQUxU"

    ''' <summary>
    ''' Derives key and IV with Rfc2898DeriveBytes over the password and salt with 1000 iterations.
    ''' The first keySize ÷ 8 bytes (32 for AES-256) become the key and the next blockSize ÷ 8 (16)
    ''' the IV. The two GetBytes calls must stay in this order, since swapping them changes both
    ''' values and existing ciphertext no longer decrypts.
    ''' </summary>
    Private Sub MakeKeyAndIV(ByVal password As String, ByVal keySize As Integer, ByRef key As Byte(), ByVal blockSize As Integer, ByRef iv As Byte())

        Dim pp As New Random()
        Dim iterations As Integer = 1000
        Dim saltBytes As Byte()
        Dim rgb As Rfc2898DeriveBytes
        Dim pSaltbyte As Byte() = New Byte(64 - 1) {}


        If _saltString = "" Then

            Dim rng As New System.Security.Cryptography.RNGCryptoServiceProvider()
            rng.GetBytes(pSaltbyte)
            _saltString = System.Convert.ToBase64String(pSaltbyte)
        End If

        saltBytes = System.Convert.FromBase64String(_saltString)

        ' 鍵、初期ベクトルの生成
        rgb = New Rfc2898DeriveBytes(password, saltBytes, iterations)
        key = rgb.GetBytes(keySize \ 8)
        iv = rgb.GetBytes(blockSize \ 8)
    End Sub


End Class
