Partial Public Class TOTPSEIF
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves one field between its work value and its text box. SW 0 and 1 show the work value
    ''' (1 in the display format and then sets the labels), SW 2 stores the text as the work value.
    ''' "Dat" is a header field; "TbA" to "TbG" are the columns of the party table, whose upper and
    ''' lower columns share one SetTbl entry (A, D → 0; B, E → 1; C, F → 2; G → 3).
    ''' </summary>
    Private Sub TxtSetSub(ByVal FNam As String, ByVal FInd As Integer, ByVal SW As Integer)
        Dim SetNam As String = If(FNam = "Dat", SetDat(FInd).Set08, SetTbl((InStr("ADBECFG", Mid(FNam, 3)) - 1) \ 2).Set08)
        Dim Txt As TextBox = Nothing
        Select Case FNam
            Case "Dat" : Txt = TxtDat(FInd)
            Case "TbA" : Txt = TxtTbA(FInd)
            Case "TbB" : Txt = TxtTbB(FInd)
            Case "TbC" : Txt = TxtTbC(FInd)
            Case "TbD" : Txt = TxtTbD(FInd)
            Case "TbE" : Txt = TxtTbE(FInd)
            Case "TbF" : Txt = TxtTbF(FInd)
            Case "TbG" : Txt = TxtTbG(FInd)
        End Select

        If SW = 2 Then
            Dim W_STR As String = ZALBEFENStart.TxtObj.TxtBufSub(Txt.Text, SetNam)
            Select Case FNam
                Case "Dat" : DataValues(FInd) = W_STR
                Case "TbA" : TableIntValuesA(FInd) = Val(W_STR)
                Case "TbB" : TableNameValuesB(FInd) = W_STR
                Case "TbC" : TableHonorificValuesC(FInd) = W_STR
                Case "TbD" : TableIntValuesD(FInd) = Val(W_STR)
                Case "TbE" : TableNameValuesE(FInd) = W_STR
                Case "TbF" : TableHonorificValuesF(FInd) = W_STR
                Case "TbG" : TableSplitRatioValues(FInd) = Val(W_STR)
            End Select
        Else
            Dim Value As Object = Nothing
            Select Case FNam
                Case "Dat" : Value = DataValues(FInd)
                Case "TbA" : Value = TableIntValuesA(FInd)
                Case "TbB" : Value = TableNameValuesB(FInd)
                Case "TbC" : Value = TableHonorificValuesC(FInd)
                Case "TbD" : Value = TableIntValuesD(FInd)
                Case "TbE" : Value = TableNameValuesE(FInd)
                Case "TbF" : Value = TableHonorificValuesF(FInd)
                Case "TbG" : Value = TableSplitRatioValues(FInd)
            End Select
            Txt.Text = ZALBEFENStart.TxtObj.TxtDspSub(If(Value, ""), SetNam, SW)
            If SW = 1 Then LblSetSub(FNam, FInd)
        End If
    End Sub

    Private Sub ChkBox01_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBox01.CheckedChanged
        LblSetSub("Chk", 1)
    End Sub

End Class
