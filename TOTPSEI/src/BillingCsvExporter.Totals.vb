' Splits a case's billed amounts among the creditors of one print entry and derives each
' creditor's totals. SeiKyu_Keisan walks ten amount categories in a fixed order. It divides each
' category by the creditor's BunRitu percentage, rounding down, and gives any remainder to the
' first creditor, so each category's shares add back to its case total. Consumption tax comes last
' because it is computed from the subtotals the earlier categories built. A second pass then works
' out withholding income tax, the intermediate total and the grand total for each creditor in the
' caller's BillingLine array.
Imports Microsoft.VisualBasic.Strings

Imports System.Data.SQLite
Imports System.Drawing.Printing

Imports PELROTEC.BSCSHR

Imports IXRELIA.BSCPREF

Partial Public Class BillingCsvExporter

#Region "請求関係　計算処理"
    ''' <summary>
    ''' One creditor's share of the bill. Subtotal holds TYOUSA through SONOTA2 less Discount.
    ''' TATEKAE and Deposit stay out of it and enter only SOUKEI, and ZEIKIN enters CHUKEI only when
    ''' tax is added on top.
    ''' </summary>
    Private Structure BillingLine
        Dim TYOUSA As Integer    'ＢＳｃ代行調査報酬

        Dim SOKURYO As Integer    'ＢＳｃ代行測量報酬

        Dim SINSEI As Integer    'ＢＳｃ代行申請報酬

        Dim SYORUI As Integer    'ＢＳｃ書類作成費用

        Dim SONOTA1 As Integer    'その他実費　1

        Dim SONOTA2 As Integer    'その他実費　2

        Dim Discount As Integer    '値引額

        Dim Subtotal As Integer    '　　小計

        Dim ZEIKIN As Integer    '消費税額

        Dim SYOTOK As Integer    '所得税額

        Dim CHUKEI As Integer    '　　中計

        Dim TATEKAE As Integer    '立替金額

        Dim Deposit As Integer    '預り交際費

        Dim SOUKEI As Integer    '　　総計
        Dim TaxNote As String   '所得税額備考欄
    End Structure

    ''' <summary>
    ''' JikenSeikyu is passed ByVal but is an array, so writes to its elements reach the caller. It
    ''' needs at least as many elements as PrtIrai(loopCnt) has creditors. Subtotal is accumulated,
    ''' so any starting value carries into every later figure. loopCnt selects the creditor list.
    ''' </summary>
    Private Shared Sub SeiKyu_Keisan(ByVal pJiken As PELROTEC.clsJiken, ByVal SONOKIN1 As Integer, ByVal SONOKIN2 As Integer, ByVal JikenSeikyu() As BillingLine, ByVal cRed As SQLiteDataReader, ByVal loopCnt As Integer)

        Dim KeisanKin As Integer = 0 '計算基準額
        Dim Zeikin As Integer = 0 '消費税の税額
        Dim TotalZei As Integer = 0 '消費税総額
        Dim calCnt As Integer = 0

        ' calCnt runs from 0 to 9, one category per pass. The order matters because case 9 reads
        ' the Subtotal built by cases 0 to 6.
        Do
            KeisanKin = 0
            Zeikin = 0
            TotalZei = 0

            Select Case calCnt
                Case 0
                    KeisanKin = pJiken.JikenGoukei.JB02                     'ＢＳｃ代行調査報酬＋ＢＳｃ代行測量報酬＋成果品作成報酬
                    KeisanKin = KeisanKin + pJiken.JikenGoukei.JB03
                    KeisanKin = KeisanKin + pJiken.JikenGoukei.JB04_1
                Case 1
                    KeisanKin = pJiken.JikenGoukei.JB04_0                   '申請手数料＋立替実費①＋立替実費②＋立替実費③＋その他手数料
                    KeisanKin = KeisanKin + pJiken.JikenGoukei.JB05
                    KeisanKin = KeisanKin + pJiken.JikenGoukei.JB06
                    KeisanKin = KeisanKin + pJiken.JikenGoukei.JB07
                    KeisanKin = KeisanKin + pJiken.JikenGoukei.JB08
                Case 2
                    KeisanKin = pJiken.JikenGoukei.JB09                     'ＢＳｃ代行測量報酬
                Case 3
                    KeisanKin = pJiken.JikenGoukei.JB10                     'ＢＳｃ書類作成費用
                Case 4
                    KeisanKin = SONOKIN1                                    'その他実費　①
                Case 5
                    KeisanKin = SONOKIN2                                    'その他実費　②
                Case 6
                    KeisanKin = pJiken.JikenGoukei.NEBIKI                   '値引額
                Case 7
                    KeisanKin = pJiken.JikenGoukei.TATEKAE                  '立替金額
                Case 8
                    KeisanKin = pJiken.JikenGoukei.AZUKARI                  '預り交際費
                Case 9
                    KeisanKin = pJiken.JikenGoukei.SYOTAX                   '消費税
            End Select

            ' Shares are rounded down. For example, 1,001 split 50/50 gives 500 and 500, so
            ' TotalZei is 1,000, and the missing 1 goes to creditor 0 below, giving 501 and 500.
            For j As Integer = 0 To PELROTEC.BSCSHR.PrtIrai(loopCnt).Count - 1  '***********************************************************債権者ループ
                If calCnt <> 9 Then
                    ' Val turns the integer into a Double through its text form. The floored
                    ' Double becomes an Integer again on assignment.
                    Zeikin = Math.Floor(Val(KeisanKin) * (PELROTEC.BSCSHR.PrtIrai(loopCnt)(j).BunRitu / 100))
                Else
                    ' Tax is not split by ratio but computed from each creditor's own Subtotal.
                    ' TaxKbn 0 treats Subtotal as tax-included and extracts the tax: 11,000 at
                    ' rate 10 gives 11,000 × 10/110 = 1,000. Any other TaxKbn adds tax on top:
                    ' 10,000 at rate 10 gives 1,000. TaxHsu picks the rounding: 1 half away from
                    ' zero, 2 up, otherwise down.
                    If pJiken.JikenGoukei.TaxKbn = 0 Then
                        Select Case pJiken.JikenGoukei.TaxHsu
                            Case 1
                                Zeikin = Math.Round(JikenSeikyu(j).Subtotal * (pJiken.JikenGoukei.TaxRitu / (100 + pJiken.JikenGoukei.TaxRitu)), 0, MidpointRounding.AwayFromZero)
                            Case 2
                                Zeikin = Math.Ceiling(JikenSeikyu(j).Subtotal * (pJiken.JikenGoukei.TaxRitu / (100 + pJiken.JikenGoukei.TaxRitu)))
                            Case Else
                                Zeikin = Math.Floor(JikenSeikyu(j).Subtotal * (pJiken.JikenGoukei.TaxRitu / (100 + pJiken.JikenGoukei.TaxRitu)))
                        End Select
                    Else
                        Select Case pJiken.JikenGoukei.TaxHsu
                            Case 1
                                Zeikin = Math.Round(JikenSeikyu(j).Subtotal * (pJiken.JikenGoukei.TaxRitu / 100), 0, MidpointRounding.AwayFromZero)
                            Case 2
                                Zeikin = Math.Ceiling(JikenSeikyu(j).Subtotal * (pJiken.JikenGoukei.TaxRitu / 100))
                            Case Else
                                Zeikin = Math.Floor(JikenSeikyu(j).Subtotal * (pJiken.JikenGoukei.TaxRitu / 100))
                        End Select
                    End If
                End If

                '消費税を除算した報酬額を計上
                Select Case calCnt
                    ' Each share lands in its own field. Cases 0 to 5 add to Subtotal, case 6
                    ' subtracts the discount, and cases 7 to 9 leave Subtotal alone.
                    Case 0
                        JikenSeikyu(j).TYOUSA = Zeikin                             'ＢＳｃ代行調査報酬＋ＢＳｃ代行測量報酬＋成果品作成報酬
                        JikenSeikyu(j).Subtotal = JikenSeikyu(j).Subtotal + Zeikin

                    Case 1
                        JikenSeikyu(j).SOKURYO = Zeikin                            '申請手数料＋立替実費①＋立替実費②＋立替実費③＋その他手数料
                        JikenSeikyu(j).Subtotal = JikenSeikyu(j).Subtotal + Zeikin

                    Case 2
                        JikenSeikyu(j).SINSEI = Zeikin                             'ＢＳｃ代行測量報酬
                        JikenSeikyu(j).Subtotal = JikenSeikyu(j).Subtotal + Zeikin

                    Case 3
                        JikenSeikyu(j).SYORUI = Zeikin                             'ＢＳｃ書類作成費用
                        JikenSeikyu(j).Subtotal = JikenSeikyu(j).Subtotal + Zeikin

                    Case 4
                        JikenSeikyu(j).SONOTA1 = Zeikin                            'その他実費　①
                        JikenSeikyu(j).Subtotal = JikenSeikyu(j).Subtotal + Zeikin

                    Case 5
                        JikenSeikyu(j).SONOTA2 = Zeikin                            'その他実費　②
                        JikenSeikyu(j).Subtotal = JikenSeikyu(j).Subtotal + Zeikin

                    Case 6
                        JikenSeikyu(j).Discount = Zeikin                           '値引額
                        JikenSeikyu(j).Subtotal = JikenSeikyu(j).Subtotal - Zeikin

                    Case 7
                        JikenSeikyu(j).TATEKAE = Zeikin                            '立替金額
                    Case 8
                        JikenSeikyu(j).Deposit = Zeikin                            '預り交際費
                    Case 9
                        JikenSeikyu(j).ZEIKIN = Zeikin                             '消費税額
                End Select
                TotalZei = TotalZei + Zeikin
            Next

            ' Any rounding gap, or any ratio total other than 100, is put on creditor 0, so the
            ' category's shares then add up exactly to KeisanKin. For tax, this makes the
            ' creditors' ZEIKIN values sum to SYOTAX whatever the per-creditor rounding gave.
            If KeisanKin <> TotalZei Then
                Select Case calCnt
                    Case 0
                        JikenSeikyu(0).TYOUSA = JikenSeikyu(0).TYOUSA + (KeisanKin - TotalZei)
                        JikenSeikyu(0).Subtotal = JikenSeikyu(0).Subtotal + (KeisanKin - TotalZei)
                    Case 1
                        JikenSeikyu(0).SOKURYO = JikenSeikyu(0).SOKURYO + (KeisanKin - TotalZei)
                        JikenSeikyu(0).Subtotal = JikenSeikyu(0).Subtotal + (KeisanKin - TotalZei)
                    Case 2
                        JikenSeikyu(0).SINSEI = JikenSeikyu(0).SINSEI + (KeisanKin - TotalZei)
                        JikenSeikyu(0).Subtotal = JikenSeikyu(0).Subtotal + (KeisanKin - TotalZei)
                    Case 3
                        JikenSeikyu(0).SYORUI = JikenSeikyu(0).SYORUI + (KeisanKin - TotalZei)
                        JikenSeikyu(0).Subtotal = JikenSeikyu(0).Subtotal + (KeisanKin - TotalZei)
                    Case 4
                        JikenSeikyu(0).SONOTA1 = JikenSeikyu(0).SONOTA1 + (KeisanKin - TotalZei)
                        JikenSeikyu(0).Subtotal = JikenSeikyu(0).Subtotal + (KeisanKin - TotalZei)
                    Case 5
                        JikenSeikyu(0).SONOTA2 = JikenSeikyu(0).SONOTA2 + (KeisanKin - TotalZei)
                        JikenSeikyu(0).Subtotal = JikenSeikyu(0).Subtotal + (KeisanKin - TotalZei)
                    Case 6
                        JikenSeikyu(0).Discount = JikenSeikyu(0).Discount + (KeisanKin - TotalZei)
                        ' For the discount, the gap raises Discount and lowers Subtotal, as in
                        ' case 6 of the split.
                        JikenSeikyu(0).Subtotal = JikenSeikyu(0).Subtotal - (KeisanKin - TotalZei)
                    Case 7
                        JikenSeikyu(0).TATEKAE = JikenSeikyu(0).TATEKAE + (KeisanKin - TotalZei)
                    Case 8
                        JikenSeikyu(0).Deposit = JikenSeikyu(0).Deposit + (KeisanKin - TotalZei)
                    Case 9
                        JikenSeikyu(0).ZEIKIN = JikenSeikyu(0).ZEIKIN + (KeisanKin - TotalZei)
                End Select
            End If
            calCnt = calCnt + 1
        Loop Until calCnt > 9

        '所得税計算
        Dim Kei As Integer
        Dim Sotoku As Integer

        For jj As Integer = 0 To PELROTEC.BSCSHR.PrtIrai(loopCnt).Count - 1
            ' Withholding applies only when HojinKbn is 1. Otherwise SYOTOK is 0.
            If pJiken.JikenGoukei.HojinKbn = 1 Then
                ' The base is the pre-tax amount. It is Subtotal when tax is added on top (TaxKbn
                ' 1), or Subtotal less the extracted ZEIKIN when Subtotal already includes tax.
                ' TaxNote records the matching formula text with the KAI019/100 factor.
                Select Case pJiken.JikenGoukei.TaxKbn
                    Case 1
                        Kei = JikenSeikyu(jj).Subtotal
                        JikenSeikyu(jj).TaxNote = "(①－10,000)×10％×" & PELROTEC.ZALBEFENStart.MSTKAI.KAI019 / 100
                    Case Else

                        Kei = JikenSeikyu(jj).Subtotal - JikenSeikyu(jj).ZEIKIN
                        JikenSeikyu(jj).TaxNote = "((①－②)－10,000)×10％×" & PELROTEC.ZALBEFENStart.MSTKAI.KAI019 / 100
                End Select
                ' The first 10,000 is exempt and the rest is taxed at 10% scaled by KAI019/100,
                ' rounded per KAI020 with the same codes as TaxHsu. With Kei 50,000 and KAI019
                ' 100: (50,000 − 10,000) × 0.1 × 1 = 4,000.
                Select Case PELROTEC.ZALBEFENStart.MSTKAI.KAI020
                    Case 1
                        Sotoku = Math.Round((Kei - 10000) * (0.1 * Convert.ToDouble(PELROTEC.ZALBEFENStart.MSTKAI.KAI019 / 100)), 0, MidpointRounding.AwayFromZero)
                    Case 2
                        Sotoku = Math.Ceiling((Kei - 10000) * (0.1 * Convert.ToDouble(PELROTEC.ZALBEFENStart.MSTKAI.KAI019 / 100)))
                    Case Else
                        Sotoku = Math.Floor((Kei - 10000) * (0.1 * Convert.ToDouble(PELROTEC.ZALBEFENStart.MSTKAI.KAI019 / 100)))
                End Select
                ' A base below 10,000 gives a negative figure, which is raised to zero. For
                ' example, Kei 8,000 gives −200 before this step.
                If Sotoku < 0 Then
                    Sotoku = 0
                End If

                JikenSeikyu(jj).SYOTOK = Sotoku
            Else
                JikenSeikyu(jj).SYOTOK = 0
            End If

            '中計算出
            Select Case pJiken.JikenGoukei.TaxKbn
                ' CHUKEI adds ZEIKIN only when tax is on top, because a tax-included Subtotal
                ' already contains it. With TaxKbn 1: 10,000 + 1,000 − 4,000 = 7,000. SOUKEI then
                ' adds TATEKAE and subtracts Deposit.
                Case 1
                    JikenSeikyu(jj).CHUKEI = JikenSeikyu(jj).Subtotal + JikenSeikyu(jj).ZEIKIN - JikenSeikyu(jj).SYOTOK
                Case Else
                    JikenSeikyu(jj).CHUKEI = JikenSeikyu(jj).Subtotal - JikenSeikyu(jj).SYOTOK
            End Select
            '総計算出
            JikenSeikyu(jj).SOUKEI = JikenSeikyu(jj).CHUKEI + JikenSeikyu(jj).TATEKAE - JikenSeikyu(jj).Deposit

        Next

    End Sub
#End Region

End Class
