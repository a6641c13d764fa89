' Moves values between the form's scrolled work arrays and its visible text box grids, and sends
' label clicks on to the matching text box. TxtSetSub maps a grid name such as "Ta1" to a format
' string from the SetTa to SetTd tables, a work array, a text box array and a scroll bar.
' Direction 0 or 1 formats a stored value for display, and direction 2 converts typed text back
' into the array. Direction 1 then calls LblSetSub, which reruns Calc_Sub(0). The label click
' handlers set the _focusName, _focusIndex and _cursorControl fields before calling SET_CSR.
Imports BS = PELROTEC.BSCSHR
Imports System.Data.SQLite
Imports PELROTEC.ZALBEFENStart
Imports PELROTEC

Partial Public Class FeeEntryForm
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#End Region

#Region "Program Initialization"

    ''' <summary>
    ''' FNam picks one of twelve grids, FInd is the visible row slot and SW the direction. A name
    ''' outside the twelve leaves buf and OutTemp empty, so no text box or array element is read or
    ''' written, although SW 0 or 1 still passes the empty values to TxtDspSub.
    ''' </summary>
    Private Sub TxtSetSub(ByVal FNam As String, ByVal FInd As Integer, ByVal SW As Integer)
        Dim OutTemp As Object = ""
        Dim buf As String = ""
        ' The format string Set08 is looked up first because both directions hand it to TxtObj.
        Select Case FNam
            Case "Ta0"
                buf = SetTa(0).Set08
            Case "Ta1"
                buf = SetTa(1).Set08
            Case "Ta2"
                buf = SetTa(2).Set08

            Case "Tb0"
                buf = SetTb(0).Set08
            Case "Tb1"
                buf = SetTb(1).Set08
            Case "Tb2"
                buf = SetTb(2).Set08

            Case "Tc0"
                buf = SetTc(0).Set08
            Case "Tc1"
                buf = SetTc(1).Set08
            Case "Tc2"
                buf = SetTc(2).Set08

            Case "Td0"
                buf = SetTd(0).Set08
            Case "Td1"
                buf = SetTd(1).Set08
            Case "Td2"
                buf = SetTd(2).Set08

        End Select

        ' The work arrays hold every row while the text boxes show only a window of them, and the
        ' group's scroll bar value is the offset. With FInd 2 and VSBar1.Value 5, slot 2 of Ta0
        ' shows WorkTa0(7). Each letter group shares one bar: a with VSBar1, b with VSBar2, c with
        ' VSBar3 and d with VSBar4.
        Select Case SW
            Case 0, 1
                Select Case FNam
                    Case "Ta0" : OutTemp = WorkTa0(FInd + VSBar1.Value)
                    Case "Ta1" : OutTemp = WorkTa1(FInd + VSBar1.Value)
                    Case "Ta2" : OutTemp = WorkTa2(FInd + VSBar1.Value)

                    Case "Tb0" : OutTemp = WorkTb0(FInd + VSBar2.Value)
                    Case "Tb1" : OutTemp = WorkTb1(FInd + VSBar2.Value)
                    Case "Tb2" : OutTemp = WorkTb2(FInd + VSBar2.Value)

                    Case "Tc0" : OutTemp = WorkTc0(FInd + VSBar3.Value)
                    Case "Tc1" : OutTemp = WorkTc1(FInd + VSBar3.Value)
                    Case "Tc2" : OutTemp = WorkTc2(FInd + VSBar3.Value)

                    Case "Td0" : OutTemp = WorkTd0(FInd + VSBar4.Value)
                    Case "Td1" : OutTemp = WorkTd1(FInd + VSBar4.Value)
                    Case "Td2" : OutTemp = WorkTd2(FInd + VSBar4.Value)

                End Select

                ' SW is passed through, so TxtDspSub gets both the format and the direction that
                ' was asked for.
                OutTemp = TxtObj.TxtDspSub(OutTemp, buf, SW)
            Case 2
                Select Case FNam
                    Case "Ta0" : OutTemp = TxtTa0(FInd).Text
                    Case "Ta1" : OutTemp = TxtTa1(FInd).Text
                    Case "Ta2" : OutTemp = TxtTa2(FInd).Text

                    Case "Tb0" : OutTemp = TxtTb0(FInd).Text
                    Case "Tb1" : OutTemp = TxtTb1(FInd).Text
                    Case "Tb2" : OutTemp = TxtTb2(FInd).Text

                    Case "Tc0" : OutTemp = TxtTc0(FInd).Text
                    Case "Tc1" : OutTemp = TxtTc1(FInd).Text
                    Case "Tc2" : OutTemp = TxtTc2(FInd).Text

                    Case "Td0" : OutTemp = TxtTd0(FInd).Text
                    Case "Td1" : OutTemp = TxtTd1(FInd).Text
                    Case "Td2" : OutTemp = TxtTd2(FInd).Text

                End Select

                ' The array receives TxtBufSub's result for the typed text and format, not the raw
                ' Text value.
                OutTemp = TxtObj.TxtBufSub(OutTemp, buf)
        End Select

        ' Each direction writes to the side it did not read from: display fills the text box, and
        ' storing writes back to the same offset element that display reads, so the two stay
        ' paired while the bar is unchanged.
        Select Case SW
            Case 0, 1
                Select Case FNam
                    Case "Ta0" : TxtTa0(FInd).Text = OutTemp
                    Case "Ta1" : TxtTa1(FInd).Text = OutTemp
                    Case "Ta2" : TxtTa2(FInd).Text = OutTemp

                    Case "Tb0" : TxtTb0(FInd).Text = OutTemp
                    Case "Tb1" : TxtTb1(FInd).Text = OutTemp
                    Case "Tb2" : TxtTb2(FInd).Text = OutTemp

                    Case "Tc0" : TxtTc0(FInd).Text = OutTemp
                    Case "Tc1" : TxtTc1(FInd).Text = OutTemp
                    Case "Tc2" : TxtTc2(FInd).Text = OutTemp

                    Case "Td0" : TxtTd0(FInd).Text = OutTemp
                    Case "Td1" : TxtTd1(FInd).Text = OutTemp
                    Case "Td2" : TxtTd2(FInd).Text = OutTemp
                End Select
            Case 2
                Select Case FNam
                    Case "Ta0" : WorkTa0(FInd + VSBar1.Value) = OutTemp
                    Case "Ta1" : WorkTa1(FInd + VSBar1.Value) = OutTemp
                    Case "Ta2" : WorkTa2(FInd + VSBar1.Value) = OutTemp

                    Case "Tb0" : WorkTb0(FInd + VSBar2.Value) = OutTemp
                    Case "Tb1" : WorkTb1(FInd + VSBar2.Value) = OutTemp
                    Case "Tb2" : WorkTb2(FInd + VSBar2.Value) = OutTemp

                    Case "Tc0" : WorkTc0(FInd + VSBar3.Value) = OutTemp
                    Case "Tc1" : WorkTc1(FInd + VSBar3.Value) = OutTemp
                    Case "Tc2" : WorkTc2(FInd + VSBar3.Value) = OutTemp

                    Case "Td0" : WorkTd0(FInd + VSBar4.Value) = OutTemp
                    Case "Td1" : WorkTd1(FInd + VSBar4.Value) = OutTemp
                    Case "Td2" : WorkTd2(FInd + VSBar4.Value) = OutTemp
                End Select
        End Select

        ' Only SW 1 recalculates, so SW 0 refreshes a text box without running Calc_Sub.
        If SW = 1 Then LblSetSub(FNam, FInd)
    End Sub

    ''' <summary>
    ''' Every one of the twelve grid names leads to the same Calc_Sub(0) call, while "Key" and any
    ''' other value do nothing.
    ''' </summary>
    Private Sub LblSetSub(ByVal FNam As Object, ByVal FInd As Object)

        Select Case FNam
            Case "Key"
            Case "Ta0", "Ta1", "Ta2" : Calc_Sub(0)

            Case "Tb0", "Tb1", "Tb2" : Calc_Sub(0)
            Case "Tc0", "Tc1", "Tc2" : Calc_Sub(0)

            Case "Td0", "Td1", "Td2" : Calc_Sub(0)

        End Select
    End Sub

    ''' <summary>
    ''' The row index comes from the sender's Name with the prefix text removed and the rest parsed
    ''' by Val. Val reads only leading digits and returns 0 when the rest does not start with one. A
    ''' click on a label whose text box is disabled does nothing.
    ''' </summary>
    Private Sub LblBa0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BadgeLabel000.Click, BadgeLabel001.Click, BadgeLabel002.Click, BadgeLabel003.Click
        ' Name is read late-bound through the Object-typed sender.
        Dim TmpInd As Integer : TmpInd = Val(Replace(sender.name, "LblBa0", ""))
        If TxtTa0(TmpInd).Enabled = False Then

        Else
            ' The focus name, row index and cursor value 0 are all set before SET_CSR, so it acts
            ' on the new target.
            _focusName = "Ta0"
            _focusIndex = TmpInd : _cursorControl = 0 : SET_CSR()

        End If
    End Sub
    ''' <summary>
    ''' Same pattern as the Ta0 handler, aimed at the Ta1 grid and its labels.
    ''' </summary>
    Private Sub LblBa1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BalanceLabel101.Click, BalanceLabel102.Click, BalanceLabel103.Click, BalanceLabel100.Click
        Dim TmpInd As Integer : TmpInd = Val(Replace(sender.name, "LblBa1", ""))
        If TxtTa1(TmpInd).Enabled = False Then

        Else
            _focusName = "Ta1"
            _focusIndex = TmpInd : _cursorControl = 0 : SET_CSR()

        End If
    End Sub
    ''' <summary>
    ''' Same pattern, aimed at the Ta2 grid.
    ''' </summary>
    Private Sub LblBa2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BaItemLabel200.Click, BaItemLabel201.Click, BadgeLabel202.Click, BadgeLabel203.Click
        Dim TmpInd As Integer : TmpInd = Val(Replace(sender.name, "LblBa2", ""))
        If TxtTa2(TmpInd).Enabled = False Then

        Else
            _focusName = "Ta2"
            _focusIndex = TmpInd : _cursorControl = 0 : SET_CSR()

        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the b group, starting with the Tb0 grid.
    ''' </summary>
    Private Sub LblBb0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BbItemLabel000.Click, BbItemLabel001.Click, BbItemLabel002.Click, BbItemLabel003.Click
        Dim TmpInd As Integer : TmpInd = Val(Replace(sender.name, "LblBb0", ""))
        If TxtTb0(TmpInd).Enabled = False Then

        Else
            _focusName = "Tb0"
            _focusIndex = TmpInd : _cursorControl = 0 : SET_CSR()

        End If
    End Sub
    ''' <summary>
    ''' Same pattern, aimed at the Tb1 grid.
    ''' </summary>
    Private Sub LblBb1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BbItemLabel101.Click, BbItemLabel102.Click, BbItemLabel103.Click, BbItemLabel100.Click
        Dim TmpInd As Integer : TmpInd = Val(Replace(sender.name, "LblBb1", ""))
        If TxtTb1(TmpInd).Enabled = False Then

        Else
            _focusName = "Tb1"
            _focusIndex = TmpInd : _cursorControl = 0 : SET_CSR()

        End If
    End Sub
    ''' <summary>
    ''' Same pattern, aimed at the Tb2 grid.
    ''' </summary>
    Private Sub LblBb2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BbItemLabel200.Click, BbItemLabel201.Click, BbItemLabel202.Click, BbItemLabel203.Click
        Dim TmpInd As Integer : TmpInd = Val(Replace(sender.name, "LblBb2", ""))
        If TxtTb2(TmpInd).Enabled = False Then

        Else
            _focusName = "Tb2"
            _focusIndex = TmpInd : _cursorControl = 0 : SET_CSR()

        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the c group, aimed at the Tc0 grid.
    ''' </summary>
    Private Sub LblBc0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BcItemLabel000.Click, BcItemLabel001.Click, BcItemLabel002.Click, BcItemLabel003.Click
        Dim TmpInd As Integer : TmpInd = Val(Replace(sender.name, "LblBc0", ""))
        If TxtTc0(TmpInd).Enabled = False Then

        Else
            _focusName = "Tc0"
            _focusIndex = TmpInd : _cursorControl = 0 : SET_CSR()

        End If
    End Sub
    ''' <summary>
    ''' Same pattern, aimed at the Tc1 grid. The disabled check again guards against focusing a text
    ''' box the user cannot edit.
    ''' </summary>
    Private Sub LblBc1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BcItemLabel100.Click, BcItemLabel101.Click, BcItemLabel102.Click, BcItemLabel103.Click
        Dim TmpInd As Integer : TmpInd = Val(Replace(sender.name, "LblBc1", ""))
        If TxtTc1(TmpInd).Enabled = False Then

        Else
            _focusName = "Tc1"
            _focusIndex = TmpInd : _cursorControl = 0 : SET_CSR()

        End If
    End Sub

#End Region

End Class
