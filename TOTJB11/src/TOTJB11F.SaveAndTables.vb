' Saves the current tab's line items and manages the fixed grid of text boxes that shows a window
' onto the longer work arrays WrkDat, WrkDtA and WrkDtB. Visible slot i shows row i +
' VSBar1.Value, so the arrow-key handler, the wheel handler and the scrollbar handler all move
' that offset and then redraw through DSP_SET. FcsNam and FcsInd record the focused column and
' slot, and CHK_TBL validates fields by pointing them at each field in turn. DAT_PUT fills the
' shared ADOSTR/ADOFLG buffers one table at a time before each ADO_UPD call, and a tab change
' saves the old keys before loading the new ones.
Imports System.Data.SQLite
Imports PELROTEC.BSCSHR
Imports PELROTEC.ZALBEFENStart

Partial Public Class TOTJB11F
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rewrites the line items for the given key pair, then stores the summed amount in JB01 column
    ''' 22 and WrkDtC(0) in JB11 column 7 and JB01 column 21. It returns without writing when
    ''' NENJI_KEY is 1 or SyrKbn is 2.
    ''' </summary>
    Private Sub DAT_PUT(ByVal rcvKey2 As String, ByVal rcvKey3 As String)

        Dim i As Integer
        Dim sSql As String
        Dim TtlDt2 As Long = 0
        Dim TtlWk1 As Long
        Dim bCheck1 As Boolean
        Dim bCheck2 As Boolean

        'î—óp...àÍé¸Ç»ÇÁçXêVÇµÇ»Ç¢
        'îNàÍä˙åsÇæÇ¡ÇΩÇÁçXêVÇµÇ»Ç¢
        'ëãå‰î—óp...àÍé¸Ç»ÇÁçXêVÇµÇ»Ç¢
        If NENJI_KEY = 1 Then Exit Sub
        If SyrKbn = 2 Then Exit Sub

        Cursor.Current = Cursors.WaitCursor

        Using cn As New SQLiteConnection(GetConnectionString)
            cn.Open()
            Using cm As SQLiteCommand = cn.CreateCommand()
                'âÓãÅë‰èoãŒçÏê¨éûÇÕçÌèúÇ∑ÇÈ
                sSql = ""
                ' The existing rows for this key whose column 4 is '1' are deleted first, so rows
                ' cleared on screen do not survive after the non-blank rows are written again
                ' below.
                sSql = sSql & vbCrLf & String.Format("DELETE FROM {0}", FILTBL(JB10))
                sSql = sSql & vbCrLf & String.Format(" WHERE {0} = @Key0", FILITM(JB10, 0))
                sSql = sSql & vbCrLf & String.Format("   AND {0} = @Key1", FILITM(JB10, 1))
                sSql = sSql & vbCrLf & String.Format("   AND {0} = @Key2", FILITM(JB10, 2))
                sSql = sSql & vbCrLf & String.Format("   AND {0} = @Key3", FILITM(JB10, 3))
                sSql = sSql & vbCrLf & String.Format("   AND {0} = '1'", FILITM(JB10, 4))
                cm.CommandText = sSql
                cm.Parameters.AddWithValue("@Key0", JikenKey0)
                cm.Parameters.AddWithValue("@Key1", JikenKey1)
                cm.Parameters.AddWithValue("@Key2", rcvKey2)
                cm.Parameters.AddWithValue("@Key3", rcvKey3)
                cm.ExecuteNonQuery()

            End Using
        End Using
        ' ReDim without Preserve clears both buffers, so only the columns set below are flagged
        ' for this ADO_UPD call. Key columns 0 to 3 get flag -1 and data columns get 1.
        ReDim ADOSTR(DEFTBL(2, JB10))
        ReDim ADOFLG(DEFTBL(2, JB10))
        ADOFLG(0) = -1
        ADOSTR(0) = JikenKey0
        ADOFLG(1) = -1
        ADOSTR(1) = JikenKey1
        ADOFLG(2) = -1
        ADOSTR(2) = rcvKey2
        ADOFLG(3) = -1
        ADOSTR(3) = rcvKey3
        For i = 0 To MAXGYO
            bCheck1 = Not WrkDat(i).ToString.Trim.Equals("")
            ' A row is saved when its description is non-blank or its quantity is non-zero. A row
            ' that holds only a price is dropped.
            bCheck2 = Not Val(WrkDtB(i)).Equals(0)

            If bCheck1 Or bCheck2 Then
                ADOFLG(4) = -1
                ADOSTR(4) = "1"
                ADOFLG(5) = -1
                ' The row number is stored as two digits, so row 3 becomes "03". If that row has
                ' price "1200" and quantity "2", column 9 gets "2400" and TtlDt2 grows by 2400.
                ADOSTR(5) = Format(i, "00")
                ADOFLG(6) = 1
                ADOSTR(6) = WrkDat(i)
                ADOFLG(7) = 1
                ADOSTR(7) = WrkDtA(i)
                ADOFLG(8) = 1
                ADOSTR(8) = WrkDtB(i)
                ' Price and quantity are read with Val, as in Calc_Sub, so blank entries count as
                ' 0. The product is computed as Long.
                TtlWk1 = CLng(Val(WrkDtA(i))) * CLng(Val(WrkDtB(i)))
                ADOFLG(9) = 1
                ADOSTR(9) = CStr(TtlWk1)
                TtlDt2 = TtlDt2 + TtlWk1
                Call ADO_UPD(JB10)
            End If
        Next

        ' JB01 is updated twice in separate calls. Each ReDim clears the buffer, so this call
        ' carries only column 22 and the later one carries only column 21.
        ReDim ADOSTR(DEFTBL(2, JB01))
        ReDim ADOFLG(DEFTBL(2, JB01))
        ADOFLG(0) = -1
        ADOSTR(0) = JikenKey0
        ADOFLG(1) = -1
        ADOSTR(1) = JikenKey1
        ADOFLG(2) = -1
        ADOSTR(2) = rcvKey2
        ADOFLG(3) = -1
        ADOSTR(3) = rcvKey3
        ADOFLG(22) = 1
        ADOSTR(22) = CStr(TtlDt2)
        Call ADO_UPD(JB01)
        ReDim ADOSTR(DEFTBL(2, JB11))
        ReDim ADOFLG(DEFTBL(2, JB11))
        ADOFLG(0) = -1
        ADOSTR(0) = JikenKey0
        ADOFLG(1) = -1
        ADOSTR(1) = JikenKey1
        ADOFLG(2) = -1
        ADOSTR(2) = rcvKey2
        ADOFLG(3) = -1
        ADOSTR(3) = rcvKey3
        ADOFLG(7) = 1
        ' Unlike the Val reads above, Integer.Parse raises an exception when WrkDtC(0) is blank or
        ' not an integer, so the field must hold an integer by the time this runs.
        ADOSTR(7) = Integer.Parse(WrkDtC(0))
        Call ADO_UPD(JB11)

        '2023/05/18 í«â¡
        ReDim ADOSTR(DEFTBL(2, JB01))
        ReDim ADOFLG(DEFTBL(2, JB01))
        ADOFLG(0) = -1
        ADOSTR(0) = JikenKey0
        ADOFLG(1) = -1
        ADOSTR(1) = JikenKey1
        ADOFLG(2) = -1
        ADOSTR(2) = rcvKey2
        ADOFLG(3) = -1
        ADOSTR(3) = rcvKey3
        ADOFLG(21) = 1
        ADOSTR(21) = Integer.Parse(WrkDtC(0))     'îÔçlèëäÚë´
        Call ADO_UPD(JB01)

        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' SW 3 moves focus up one row and SW 4 moves it down one row in the DtB column. Either move
    ''' happens only from a field whose name starts with "Dt", and only after CHK_TBL accepts the
    ''' current slot.
    ''' </summary>
    Private Sub GYO_FB(ByVal SW As Integer)
        CSR_CTL = 0
        Select Case SW
            Case 3
                If Mid(FcsNam, 1, 2) <> "Dt" Then
                    Exit Sub
                End If
                If CHK_TBL(FcsInd) <> 0 Then
                    SET_CSR()
                    Exit Sub
                End If
                If FcsInd > 0 Then
                    Call Focus_Set(TxtDtB(FcsInd - 1))
                    Exit Sub
                End If

                ' At absolute row 0 focus stays on the first box. Otherwise the view scrolls up
                ' one row. For example, FcsInd 0 with Value 5 gives Value 4, so box 0 then shows
                ' row 4.
                If FcsInd + VSBar1.Value = 0 Then
                    Call Focus_Set(TxtDtB(0))
                    Exit Sub
                End If
                VSBar1.Value = VSBar1.Value - 1
                ' The ValueChanged handler may already have refocused this box. In that case only
                ' its text and selection are refreshed.
                If TxtDtB(FcsInd).Focused Then
                    TxtSetSub(FcsNam, FcsInd, 0)
                    Call Sel_Set(TxtDtB(FcsInd))
                    TxtDtB(FcsInd).Tag = True
                Else
                    Call Focus_Set(TxtDtB(FcsInd))
                End If
            Case 4
                If Mid(FcsNam, 1, 2) = "Dt" Then
                    If CHK_TBL(FcsInd) <> 0 Then
                        SET_CSR()
                        Exit Sub
                    End If
                    ' At the last row (MAXGYO), or when the next row's description is blank, the
                    ' cursor leaves the grid for TxtDtC(0) instead of scrolling down.
                    If FcsInd + VSBar1.Value = MAXGYO Then
                        Call Focus_Set(TxtDtC(0))
                        Exit Sub
                    End If

                    If FcsInd < MAXTBL Then
                        Call Focus_Set(TxtDtB(FcsInd + 1))
                        Exit Sub
                    End If

                    If Trim(WrkDat(FcsInd + VSBar1.Value + 1)) = "" Then
                        Call Focus_Set(TxtDtC(0))
                        Exit Sub
                    End If
                    VSBar1.Value = VSBar1.Value + 1
                    If TxtDtB(FcsInd).Focused Then
                        TxtSetSub(FcsNam, FcsInd, 0)
                        Call Sel_Set(TxtDtB(FcsInd))
                        TxtDtB(FcsInd).Tag = True
                    Else
                        Call Focus_Set(TxtDtB(FcsInd))
                    End If

                End If
        End Select
    End Sub
    
    Private Sub VSBar1_ValueChanged(sender As Object, e As EventArgs) Handles VSBar1.ValueChanged
        ' Focus is parked on TxtCsr while DSP_SET rewrites every box. It is then returned to the
        ' same slot, or to the first DtB box if the grid was not focused.
        Call Focus_Set(TxtCsr)
        Call DSP_SET()
        Select Case FcsNam
            Case "Dat", "DtA", "DtB"
                Call Focus_Set(TxtDtB(FcsInd))
            Case Else
                Call Focus_Set(TxtDtB(0))
        End Select
    End Sub

    Private Sub Form_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel
        Select Case FcsNam
            Case "Dat", "DtA", "DtB"
                If e.Delta < 0 Then
                    ' Wheel down (negative Delta) scrolls forward. The offset is kept between 0
                    ' and 85, and this happens only while a grid field has focus.
                    If VSBar1.Value < 85 Then
                        VSBar1.Value = VSBar1.Value + 1
                    End If
                Else
                    If VSBar1.Value > 0 Then
                        VSBar1.Value = VSBar1.Value - 1
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Passing -1 checks every visible slot. Any other value checks that slot alone, for example
    ''' CHK_TBL(2) checks Dat, DtA and DtB of slot 2. Each field is loaded with TxtSetSub(…,0),
    ''' validated by DatSetFnc and written back with TxtSetSub(…,1).
    ''' </summary>
    Private Function CHK_TBL(ByVal SPos As Integer) As Integer
        Dim i As Integer
        Dim EPos As Integer
        If SPos = -1 Then
            SPos = 0
            EPos = MAXTBL
        Else
            EPos = SPos
        End If
        OldNam = FcsNam
        OldInd = FcsInd
        CSR_CTL = 2
        For i = SPos To EPos
            FcsNam = "Dat"
            FcsInd = i
            TxtSetSub(FcsNam, FcsInd, 0)
            ' On the first failure the function returns 1 without restoring OldNam and OldInd.
            ' FcsNam and FcsInd are left on the failing field when SET_CSR runs.
            If DatSetFnc() <> 0 Then
                CSR_CTL = 0
                Call SET_CSR()
                CHK_TBL = 1
                Exit Function
            Else
                TxtSetSub(FcsNam, FcsInd, 1)
            End If
            FcsNam = "DtA"
            FcsInd = i
            TxtSetSub(FcsNam, FcsInd, 0)
            If DatSetFnc() <> 0 Then
                CSR_CTL = 0
                Call SET_CSR()
                CHK_TBL = 1
                Exit Function
            Else
                TxtSetSub(FcsNam, FcsInd, 1)
            End If
            FcsNam = "DtB"
            FcsInd = i
            TxtSetSub(FcsNam, FcsInd, 0)
            If DatSetFnc() <> 0 Then
                CSR_CTL = 0
                Call SET_CSR()
                CHK_TBL = 1
                Exit Function
            Else
                TxtSetSub(FcsNam, FcsInd, 1)
            End If
        Next
        ' All fields passed, so the focus saved on entry is restored and 0 is returned.
        FcsNam = OldNam
        FcsInd = OldInd
        CHK_TBL = 0
    End Function

    Private Sub DSP_SET()
        Dim i As Integer
        Dim Wrk1 As Long
        For i = 0 To MAXTBL
            TxtSetSub("Dat", i, 1)
            TxtDat(i).Enabled = True
            TxtSetSub("DtA", i, 1)
            TxtDtA(i).Enabled = True
            TxtSetSub("DtB", i, 1)
            TxtDtB(i).Enabled = True
            ' The amount label shows price times quantity for the displayed row. With Value 10,
            ' slot 0 shows row 10, and "1500" times "3" is displayed as "4,500".
            Wrk1 = Val(WrkDtA(i + VSBar1.Value)) * Val(WrkDtB(i + VSBar1.Value))
            LblDtA(i).Text = Format(Wrk1, "#,##0")
        Next
        VSBar1.Enabled = True
    End Sub
    ''' <summary>
    ''' Computes the amount for every row, not only the visible ones. It shows the visible amounts
    ''' and the grand total, then passes the total and the WrkDtC(0) value to RyoukinControl1.
    ''' </summary>
    Private Sub Calc_Sub()
        Dim i As Integer
        Dim CALKIN(MAXGYO) As Long
        Dim TTKKIN As Long
        For i = 0 To MAXGYO
            CALKIN(i) = Val(WrkDtA(i)) * Val(WrkDtB(i))
            TTKKIN = TTKKIN + CALKIN(i)
        Next
        For i = 0 To MAXTBL
            LblDtA(i).Text = Format(CALKIN(i + VSBar1.Value), "#,##0")
        Next
        LblDpA(2).Text = Format(TTKKIN, "#,##0")
        ' ToukiKingaku is read, changed and assigned back as a whole so the control receives both
        ' values in one set.
        Dim Kingaku As PELROTEC.clsJiken.msKingaku = RyoukinControl1.ToukiKingaku
        With Kingaku
            .TATEKAE = TTKKIN
            .NEBIKI = Val(WrkDtC(0))
        End With
        RyoukinControl1.ToukiKingaku = Kingaku
    End Sub
    Private Sub TabControl2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl2.SelectedIndexChanged
        Dim i As Integer
        Dim sCodeStr As String
        i = TabControl2.SelectedIndex
        ' The tab's Tag holds the key code. Its first character becomes JikenKey2 and the next two
        ' become JikenKey3, so "A12" gives "A" and "12".
        sCodeStr = TabControl2.TabPages(i).Tag
        ' A Nothing FcsNam means no field has taken focus yet, so tab changes at that point
        ' neither save nor load.
        If FcsNam <> Nothing Then
            If JikenKey2 <> Mid(sCodeStr, 1, 1) Or JikenKey3 <> Mid(sCodeStr, 2, 2) Then
                ' The tab being left is saved under the old keys before the keys change. Only then
                ' are the control and the grid reloaded for the new tab.
                Call DAT_PUT(JikenKey2, JikenKey3)
                JikenKey2 = Mid(sCodeStr, 1, 1)
                JikenKey3 = Mid(sCodeStr, 2, 2)
                RyoukinControl1.ReadCode = sCodeStr
                RyoukinControl1.Dat_Get(1)
                Call DAT_GET(JikenKey2, JikenKey3)
                Call Focus_Set(TxtDtB(0))
            End If
        End If
    End Sub
    Private Sub RyoukinControl1_GmnMove(sender As Object, e As EventArgs) Handles RyoukinControl1.GmnMove
        ' The screen move proceeds only when CHK_PUT returns 0. The program named in NextExe is
        ' then recorded in RUNEXENM before End_Sub. A non-zero result cancels the move.
        If CHK_PUT() = 0 Then
            If RyoukinControl1.NextExe <> "" Then
                RUNEXENM = RyoukinControl1.NextExe
                Call End_Sub()
            End If
        Else
            RyoukinControl1.MoveCancel = True
        End If

    End Sub
    Private Function Get_WrkDtB(ByVal Index As Integer, ByVal rcvKey2 As String, ByVal rcvKey3 As String) As Object
        Dim sSql As String
        Dim DtNum As Integer = 0

        ' And binds tighter than Or, so 0 is returned when Index 0 has GetTatekae1Kbn non-zero or
        ' Index 1 has GetTatekae2Kbn non-zero.
        If Index = 0 And MSTKAI.GetTatekae1Kbn <> 0 Or
           Index = 1 And MSTKAI.GetTatekae2Kbn <> 0 Then
            Return 0
        End If

        Using cn As New SQLiteConnection(GetConnectionString)
            cn.Open()
            Using cm As SQLiteCommand = cn.CreateCommand()
                Select Case Index
                    Case 0  '3âÌñ⁄ëΩå¸íÜ
                        sSql = ""
                        ' Index 0 sums JB02 columns 5, 8, 11, 14, 17 and 20 for the key, with
                        ' NULLs counted as 0. Only the first returned row is read.
                        sSql = sSql & vbCrLf & String.Format("SELECT IFNULL({0}, 0)+", FILITM(JB02, 5))
                        sSql = sSql & vbCrLf & String.Format("       IFNULL({0}, 0)+ ", FILITM(JB02, 8))
                        sSql = sSql & vbCrLf & String.Format("       IFNULL({0}, 0) + ", FILITM(JB02, 11))
                        sSql = sSql & vbCrLf & String.Format("       IFNULL({0}, 0) +", FILITM(JB02, 14))
                        sSql = sSql & vbCrLf & String.Format("       IFNULL({0}, 0) + ", FILITM(JB02, 17))
                        sSql = sSql & vbCrLf & String.Format("       IFNULL({0}, 0) AS Sum", FILITM(JB02, 20))
                        sSql = sSql & vbCrLf & "  FROM " & FILTBL(JB02)
                        sSql = sSql & vbCrLf & "  WHERE " & FILITM(JB02, 0) & " = @Key0"
                        sSql = sSql & vbCrLf & "    AND " & FILITM(JB02, 1) & " = @Key1"
                        sSql = sSql & vbCrLf & "    AND " & FILITM(JB02, 2) & " = @Key2"
                        sSql = sSql & vbCrLf & "    AND " & FILITM(JB02, 3) & " = @Key3"
                        cm.CommandText = sSql
                        cm.Parameters.AddWithValue("@Key0", JikenKey0)
                        cm.Parameters.AddWithValue("@Key1", JikenKey1)
                        cm.Parameters.AddWithValue("@Key2", rcvKey2)
                        cm.Parameters.AddWithValue("@Key3", rcvKey3)
                        Using dr As SQLiteDataReader = cm.ExecuteReader()
                            If dr.HasRows = True Then
                                dr.Read()
                                DtNum = Val(dr("Sum"))
                            End If
                        End Using
                    Case 1  'éË êî ó ó¶
                        sSql = ""
                        sSql = sSql & vbCrLf & "SELECT IFNULL(" & FILITM(JB10, 8) & ", 0) AS '" & FILITM(JB10, 8) & "'"
                        sSql = sSql & vbCrLf & "  FROM " & FILTBL(JB10)
                        sSql = sSql & vbCrLf & " WHERE " & FILITM(JB10, 0) & " = @Key0"
                        sSql = sSql & vbCrLf & "   AND " & FILITM(JB10, 1) & " = @Key1"
                        sSql = sSql & vbCrLf & "   AND " & FILITM(JB10, 2) & " = @Key2"
                        sSql = sSql & vbCrLf & "   AND " & FILITM(JB10, 3) & " = @Key3"
                        ' Index 1 reads column 8 from the row whose column 4 is '0' and column 5
                        ' is '00'. This is the opposite of the '1' rows that DAT_PUT deletes and
                        ' rewrites, so the value is untouched by saves.
                        sSql = sSql & vbCrLf & "   AND " & FILITM(JB10, 4) & " ='0'"
                        sSql = sSql & vbCrLf & "   AND " & FILITM(JB10, 5) & " = '00'"
                        cm.CommandText = sSql
                        cm.Parameters.AddWithValue("@Key0", JikenKey0)
                        cm.Parameters.AddWithValue("@Key1", JikenKey1)
                        cm.Parameters.AddWithValue("@Key2", rcvKey2)
                        cm.Parameters.AddWithValue("@Key3", rcvKey3)
                        Using dr As SQLiteDataReader = cm.ExecuteReader()
                            If dr.HasRows = True Then
                                dr.Read()
                                DtNum = Val(dr(FILITM(JB10, 8)))
                            End If
                        End Using
                End Select
            End Using
        End Using
        ' DtNum stays 0 when no row matches or when Index is neither 0 nor 1.
        Return DtNum
    End Function

End Class
