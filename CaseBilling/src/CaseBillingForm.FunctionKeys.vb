' Moves the case billing form's field values between its text box arrays and their backing work
' arrays, and handles the function keys. TxtSetSub formats a stored value into a text box (SW 0 or
' 1) or parses a text box back into storage (SW 2), and with SW 1 it also runs a recalculation
' through LblSetSub. CmdFky_Click finds the pressed key or label by index, and several keys run
' CHK_PUT first, which checks every field in a fixed order and calls DAT_PUT only if all pass.
' FNC_SET enables keys from a per-field mask. The Enter handlers of the guard text boxes reset the
' shared focus state before calling SET_CSR.
Option Strict Off
Option Explicit On

Imports PELROTEC

Partial Public Class CaseBillingForm
    Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Dat, DtA and DtB are scrolled rows, so their work arrays are indexed by FInd plus
	''' VSBar1.Value (FInd 3 with the scroll bar at 5 uses element 8), while DtC and DtD use FInd
	''' directly. An unrecognised FNam leaves WrkFmt empty and assigns nothing.
	''' </summary>
	Private Sub TxtSetSub(ByVal FNam As String, ByVal FInd As Integer, ByVal SW As Integer)
		
        Dim WrkDat As Object = ""
		Dim WrkFmt As String = ""
		
		Select Case FNam
			Case "Dat" : WrkFmt = SetDat(FInd).Set08
			Case "DtA" : WrkFmt = SetDtA(FInd).Set08
			Case "DtB" : WrkFmt = SetDtB(FInd).Set08
			Case "DtC" : WrkFmt = SetDtC(FInd).Set08
			Case "DtD" : WrkFmt = SetDtD(FInd).Set08
		End Select
		
		' SW 0 and 1 both format for display; SW is passed on to TxtDspSub, so the two may format
		' differently there.
		Select Case SW
			Case 0 To 1
				Select Case FNam
					Case "Dat" : WrkDat = Me.MainWorkValues(FInd + VSBar1.Value)
					Case "DtA" : WrkDat = Me.DtAWorkValues(FInd + VSBar1.Value)
					Case "DtB" : WrkDat = Me.DtBWorkValues(FInd + VSBar1.Value)
					Case "DtC" : WrkDat = Me.DtCWorkValues(FInd)
					Case "DtD" : WrkDat = Me.DtDWorkValues(FInd)
				End Select
				
				WrkDat = ZALBEFENStart.TxtObj.TxtDspSub(WrkDat, WrkFmt, SW)
			Case 2
				Select Case FNam
					Case "Dat" : WrkDat = TxtDat(FInd).Text
					Case "DtA" : WrkDat = TxtDtA(FInd).Text
					Case "DtB" : WrkDat = TxtDtB(FInd).Text
					Case "DtC" : WrkDat = TxtDtC(FInd).Text
					Case "DtD" : WrkDat = TxtDtD(FInd).Text
				End Select
				
				WrkDat = ZALBEFENStart.TxtObj.TxtBufSub(WrkDat, WrkFmt)
		End Select
		
		Select Case SW
			Case 0 To 1
				Select Case FNam
					Case "Dat" : TxtDat(FInd).Text = WrkDat
					Case "DtA" : TxtDtA(FInd).Text = WrkDat
					Case "DtB" : TxtDtB(FInd).Text = WrkDat
					Case "DtC" : TxtDtC(FInd).Text = WrkDat
					Case "DtD" : TxtDtD(FInd).Text = WrkDat
				End Select
			Case 2
				Select Case FNam
					Case "Dat" : Me.MainWorkValues(FInd + VSBar1.Value) = WrkDat
					Case "DtA" : Me.DtAWorkValues(FInd + VSBar1.Value) = WrkDat
					Case "DtB" : Me.DtBWorkValues(FInd + VSBar1.Value) = WrkDat
					Case "DtC" : Me.DtCWorkValues(FInd) = WrkDat
					Case "DtD" : Me.DtDWorkValues(FInd) = WrkDat
				End Select
		End Select
		
		' Only SW 1 recalculates, so the display pass in CHK_PUT (SW 0) does not trigger Calc_Sub.
		If SW = 1 Then
			Call LblSetSub(FNam, FInd)
		End If
		
	End Sub
	
	
	''' <summary>
	''' DtD index 2 and all the other known field groups call Calc_Sub(1), the other DtD indices
	''' call Calc_Sub(0), and any other name does nothing.
	''' </summary>
	Private Sub LblSetSub(ByVal FNam As Object, ByVal FInd As Object)
		
		Select Case FNam
			Case "DtD"
				If FInd = 2 Then
					Call Calc_Sub(1)
				Else
					Call Calc_Sub(0)
				End If
			Case "Dat", "DtA", "DtB", "DtC"
				Call Calc_Sub(1)
		End Select
		
	End Sub
	
    Private Sub CmdFky_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdFky0.Enter, CmdFky1.Enter, CmdFky2.Enter, CmdFky3.Enter, CmdFky4.Enter, CmdFky5.Enter, CmdFky6.Enter, CmdFky7.Enter, CmdFky8.Enter, CmdFky9.Enter, CmdFky10.Enter, CmdFky11.Enter

        ' The index is the numeric suffix of the control name, so "CmdFky10" gives 10.
        Dim Index As Integer = Val(Replace(sender.name, "CmdFky", ""))
		
		If Index <> 0 Then
			_cursorControl = 0
		Else
			_cursorControl = 2
		End If
		
		If Index = 0 Then
			' Message: "After checking the data, select a function key."
			LblMsg(0).Text = "デ－タを確認後､ファンクションキ－の選択を行って下さい｡"
			Call FNC_SET()
		End If
		
	End Sub
	
    Private Sub CmdFky_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdFky0.Leave, CmdFky1.Leave, CmdFky2.Leave, CmdFky3.Leave, CmdFky4.Leave, CmdFky5.Leave, CmdFky6.Leave, CmdFky7.Leave, CmdFky8.Leave, CmdFky9.Leave, CmdFky10.Leave, CmdFky11.Leave
        ' Re-enables the guard boxes that TxtPre_Enter and TxtNxt_Enter disable on entry.
        TxtPre.Enabled = True
        NextTextBox.Enabled = True
    End Sub

    Private Sub CmdFky_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdFky0.Click, CmdFky1.Click, CmdFky2.Click, CmdFky3.Click, CmdFky4.Click, CmdFky5.Click, CmdFky6.Click, CmdFky7.Click, CmdFky8.Click, CmdFky9.Click, CmdFky10.Click, CmdFky11.Click, LblFky0.Click, LblFky1.Click, LblFky2.Click, LblFky3.Click, LblFky4.Click, LblFky5.Click, LblFky6.Click, LblFky7.Click, LblFky8.Click, LblFky9.Click, LblFky10.Click, LblFky11.Click

        Dim Index As Integer

        ' Buttons and their labels share this handler, and only the name prefix differs.
        If TypeOf sender Is Button Then
            Index = Val(Replace(sender.name, "CmdFky", ""))
        Else
            Index = Val(Replace(sender.name, "LblFky", ""))
        End If

        ' The current focus is saved so that key 3 can restore it when the lookup is cancelled.
        OldNam = _focusName
        OldInd = _focusIndex

        ' A key with an empty caption or a disabled key is ignored, even when its label is
        ' clicked.
        If Me.CmdFky(Index).Text = "" Then
            Exit Sub
        End If

        If Me.CmdFky(Index).Enabled = False Then
            Exit Sub
        End If

        _cursorControl = 0

        Select Case Index
            Case 0 'F1 終了
                ' A nonzero result means a field failed its check, and CHK_PUT has already put the
                ' cursor on it, so nothing further is done.
                If CHK_PUT() <> 0 Then
                    Exit Sub
                End If

                RUNEXENM = "TOTJB01.EXE"
                Call End_Sub()

            Case 2 '前票
                If CHK_PUT() <> 0 Then
                    Exit Sub
                End If

                ' Reloads the record for JikenKey2 and JikenKey3, then puts the cursor on the
                ' first DtB field.
                Call DAT_GET(JikenKey2, JikenKey3)

                _focusName = "DtB" : _focusIndex = 0
                _cursorControl = 0
                Call SET_CSR()

            Case 3 '機関コード
                ' Key 3 acts only while focus is on a Dat field, which matches FNC_SET enabling it
                ' only for Dat.
                Select Case _focusName
                    Case "Dat"
                        Dim objTTK1 As New BSCINQ1.BSCINQ1F(BSCSHR.MTTK, ComboSelection, 0, JikenKey2, "0")
                        objTTK1.ShowDialog()

                        ' An empty SelCD means nothing was chosen, so focus goes back to the field
                        ' saved at the top of this handler.
                        If objTTK1.SelCD <> "" Then
                            ' The chosen name is stored first, so that TxtSetSub with SW 1
                            ' displays it and recalculates, and TTK_KEY is set before TTK_GET is
                            ' called.
                            MainWorkValues(_focusIndex + VSBar1.Value) = objTTK1.SelNM
                            Call TxtSetSub("Dat", _focusIndex, 1)
                            TTK_KEY = objTTK1.SelCD

                            Call TTK_GET(1, _focusIndex)
                            Call SET_CSR()
                        Else
                            _focusName = OldNam : _focusIndex = OldInd
                            _cursorControl = 0
                            Call SET_CSR()
                        End If
                        objTTK1.Dispose()
                End Select

            Case 6 'シフト +
                If CHK_PUT() <> 0 Then
                    Exit Sub
                End If

                RUNEXENM = "TOTJB09.EXE"
                Call End_Sub()
            Case 7 'シフト -
                If CHK_PUT() <> 0 Then
                    Exit Sub
                End If

                RUNEXENM = "TOTJB11.EXE"
                Call End_Sub()
            Case 8
                ' Unlike key 2, this reload does not run CHK_PUT first.
                Call DAT_GET(JikenKey2, JikenKey3)
                Call BSCSHR.Focus_Set(TxtDtB(0))
            Case 11 '訂正一覧
                ' In debug mode RUNEXENM stays empty when End_Sub is called.
                RUNEXENM = ""
                If Not ZALBEFENStart.appSettings.DebugMode() = True Then
                    RUNEXENM = "TOTJB01.EXE"
                End If

                Call End_Sub()
        End Select
    End Sub
	
	Private Sub FNC_SET()
		
		Dim WrkDat As String
		Dim Index As Integer
		
		Select Case _focusName
			' Character n+1 of the mask enables key n. For example, "101100111001" enables keys 0,
			' 2, 3, 6, 7, 8 and 11.
			Case "Dat" : WrkDat = "101100111001"
			Case "DtA" : WrkDat = "101000111001"
			Case "DtB" : WrkDat = "101000111001"
			Case "DtC" : WrkDat = "101000111001"
			Case "DtD" : WrkDat = "101000111001"
			Case "Chk" : WrkDat = "101000111001"
			Case "Kak" : WrkDat = "101000001001"
			Case "Cmd" : WrkDat = "101000001001"
			Case Else : WrkDat = "000000000001"
		End Select
		
		' This replaces the field mask entirely and leaves only keys 6, 7 and 11.
		If NENJI_KEY = 1 Then
			WrkDat = "000000110001"
		End If
		If ZALBEFENStart.ExeArgument.AccKbn <> 0 Then
			' Applied after the NENJI_KEY override, this clears keys 0 to 2 in either case.
			Mid(WrkDat, 1, 3) = "000"
		End If
		
		For Index = 0 To BackFunctionKey
			' A key whose mask bit is 1 is still disabled if its caption is blank.
			If Mid(WrkDat, Index + 1, 1) = "1" And Trim(CmdFky(Index).Text) <> "" Then
				CmdFky(Index).Enabled = True
				LblFky(Index).Enabled = True
			Else
				CmdFky(Index).Enabled = False
				LblFky(Index).Enabled = False
			End If
		Next Index
		
	End Sub
	
    Private Sub TxtPre_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPre.Enter
        _focusName = "Cmd" : _focusIndex = 0
        ' _cursorControl 1 here and 2 in TxtNxt_Enter are passed to SET_CSR. Disabling the box
        ' keeps it from taking focus again until CmdFky_Leave re-enables it.
        _cursorControl = 1
        Call SET_CSR()
        TxtPre.TabStop = False
        TxtPre.Enabled = False
    End Sub


    Private Sub TxtNxt_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextTextBox.Enter
        _focusName = "Cmd" : _focusIndex = 0
        _cursorControl = 2
        Call SET_CSR()
        NextTextBox.TabStop = False
        NextTextBox.Enabled = False
    End Sub

    Private Sub TxtKak_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfirmTextBox.Enter
        _focusName = "Kak" : _focusIndex = 0
        _cursorControl = 2
        Call SET_CSR()
        ConfirmTextBox.TabStop = False
        ' ConfirmTextBox is not re-enabled by CmdFky_Leave.
        ConfirmTextBox.Enabled = False
    End Sub

    ''' <summary>
    ''' Checks fields in this order: rows 0 to 9 as Dat, DtA then DtB for each row, then DtC 0 to 5,
    ''' then DtD 0 to 2. Each field is formatted with SW 0, then DatSetFnc is called once the focus
    ''' fields name that field. The first failure places the cursor there and returns 1. A pass
    ''' redisplays the field with SW 1, which also recalculates. On success the focus fields are
    ''' left at DtD 2.
    ''' </summary>
    Private Function CHK_PUT() As Integer
			
        Dim Index As Integer

        ' Stays 2 while the checks run, and is set to 0 only at a failing field.
        _cursorControl = 2

        For Index = 0 To 9
            _focusName = "Dat" : _focusIndex = Index
            Call TxtSetSub(_focusName, _focusIndex, 0)
            If DatSetFnc() <> 0 Then
                _cursorControl = 0
                Call SET_CSR()
                Return 1
            Else
                Call TxtSetSub(_focusName, _focusIndex, 1)
            End If

            _focusName = "DtA" : _focusIndex = Index
            Call TxtSetSub(_focusName, _focusIndex, 0)
            If DatSetFnc() <> 0 Then
                _cursorControl = 0
                Call SET_CSR()
                Return 1
            Else
                Call TxtSetSub(_focusName, _focusIndex, 1)
            End If

            _focusName = "DtB" : _focusIndex = Index
            Call TxtSetSub(_focusName, _focusIndex, 0)
            If DatSetFnc() <> 0 Then
                _cursorControl = 0
                Call SET_CSR()
                Return 1
            Else
                Call TxtSetSub(_focusName, _focusIndex, 1)
            End If
        Next Index

        For Index = 0 To 5
            _focusName = "DtC" : _focusIndex = Index
            Call TxtSetSub(_focusName, _focusIndex, 0)
            If DatSetFnc() <> 0 Then
                _cursorControl = 0
                Call SET_CSR()
                Return 1
            Else
                Call TxtSetSub(_focusName, _focusIndex, 1)
            End If
        Next Index

        For Index = 0 To 2
            _focusName = "DtD" : _focusIndex = Index
            Call TxtSetSub(_focusName, _focusIndex, 0)
            If DatSetFnc() <> 0 Then
                _cursorControl = 0
                Call SET_CSR()
                Return 1
            Else
                Call TxtSetSub(_focusName, _focusIndex, 1)
            End If
        Next Index

        ' Reached only after every field has passed.
        Call DAT_PUT(JikenKey2, JikenKey3)

        Return 0
    End Function

End Class
