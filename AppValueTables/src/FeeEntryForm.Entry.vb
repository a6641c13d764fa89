' Checks the value typed into the focused entry box of the Ta, Tb, Tc or Td groups and, in bulk
' mode, stores it or shows an error. _focusName picks the box array and the check column, and
' _focusIndex picks the row. TxtObj.ChkDatFnc returns the result code, TxtSetSub stores a valid
' value, and Sel_Set then reselects the same box. The focus fields are saved on entry and put back
' before returning.
Option Strict Off
Option Explicit On

Imports PELROTEC.ZALBEFENStart
Imports PELROTEC.BSCSHR
Imports MsgBoxStyle = Microsoft.VisualBasic.MsgBoxStyle
Imports MsgBoxResult = Microsoft.VisualBasic.MsgBoxResult
Partial Public Class FeeEntryForm
	Inherits System.Windows.Forms.Form

    Private Function DatSetFnc() As Integer

        ' The result is 0 for accepted and 1 for rejected, and it starts as 0.
        Dim Rtn As Integer = 0

        Dim MsgNo As String = ""

        '呼出し時の初期値退避

        Dim SvFcsInd As Integer = _focusIndex
        Dim SvFcsNam As String = _focusName

        ' If _focusName matches no case, ChkFlg stays 0 and is treated as valid.
        Dim ChkFlg As Integer = 0

        LblMsg(1).Text = ""

        ' The letter picks the group's Set array and the digit is passed as the column. For
        ' example, "Tb2" with index 3 checks TxtTb2(3) against SetTb, column 2.
        Select Case _focusName
            '度数
            Case "Ta0"
                ChkFlg = TxtObj.ChkDatFnc(TxtTa0(_focusIndex), SetTa, 0)
            Case "Ta1"
                ChkFlg = TxtObj.ChkDatFnc(TxtTa1(_focusIndex), SetTa, 1)
            Case "Ta2"
                ChkFlg = TxtObj.ChkDatFnc(TxtTa2(_focusIndex), SetTa, 2)

            Case "Tb0"
                ChkFlg = TxtObj.ChkDatFnc(TxtTb0(_focusIndex), SetTb, 0)
            Case "Tb1"
                ChkFlg = TxtObj.ChkDatFnc(TxtTb1(_focusIndex), SetTb, 1)
            Case "Tb2"
                ChkFlg = TxtObj.ChkDatFnc(TxtTb2(_focusIndex), SetTb, 2)

            Case "Tc0"
                ChkFlg = TxtObj.ChkDatFnc(TxtTc0(_focusIndex), SetTc, 0)
            Case "Tc1"
                ChkFlg = TxtObj.ChkDatFnc(TxtTc1(_focusIndex), SetTc, 1)
            Case "Tc2"
                ChkFlg = TxtObj.ChkDatFnc(TxtTc2(_focusIndex), SetTc, 2)

            Case "Td0"
                ChkFlg = TxtObj.ChkDatFnc(TxtTd0(_focusIndex), SetTd, 0)
            Case "Td1"
                ChkFlg = TxtObj.ChkDatFnc(TxtTd1(_focusIndex), SetTd, 1)
            Case "Td2"
                ChkFlg = TxtObj.ChkDatFnc(TxtTd2(_focusIndex), SetTd, 2)
        End Select

        '編集処理
        Select Case _cursorControl
            ' Only mode 2 acts on ChkFlg. In any other mode Rtn stays 0 and no message appears,
            ' even for bad input.
            Case 2  '一括
                Select Case ChkFlg
                    Case 0  '正常
                        Rtn = 0
                        ' TxtSetSub is called only on code 0, so rejected text is never stored.
                        TxtSetSub(_focusName, _focusIndex, 2)
                    Case 1  '文字不正（初項目と公差は負数ＯＫ）
                        Rtn = 1
                        LblMsg(1).Text = "入力内容に誤りがあります。データを確認して下さい。"
                    Case 2
                        Rtn = 1
                        LblMsg(1).Text = "入力値が上限を越えています。データを確認して下さい。"
                    Case -1
                        Rtn = 1
                        LblMsg(1).Text = MsgNo
                End Select
        End Select

        '項目の選択(Foucus処理)状態を設定
        Select Case _focusName
            '度数
            Case "Ta0"
                ' The box is reselected whether the value passed or failed.
                Sel_Set(TxtTa0(_focusIndex))
            Case "Ta1"
                Sel_Set(TxtTa1(_focusIndex))
            Case "Ta2"
                Sel_Set(TxtTa2(_focusIndex))

            Case "Tb0"
                Sel_Set(TxtTb0(_focusIndex))
            Case "Tb1"
                Sel_Set(TxtTb1(_focusIndex))
            Case "Tb2"
                Sel_Set(TxtTb2(_focusIndex))

            Case "Tc0"
                Sel_Set(TxtTc0(_focusIndex))
            Case "Tc1"
                Sel_Set(TxtTc1(_focusIndex))
            Case "Tc2"
                Sel_Set(TxtTc2(_focusIndex))

            Case "Td0"
                Sel_Set(TxtTd0(_focusIndex))
            Case "Td1"
                Sel_Set(TxtTd1(_focusIndex))
            Case "Td2"
                Sel_Set(TxtTd2(_focusIndex))
        End Select

        '呼出し時の初期値設定

        _focusName = SvFcsNam
        ' This restores the caller's focus state, whatever the calls above did to these fields.
        _focusIndex = SvFcsInd

        DatSetFnc = Rtn

    End Function
End Class
