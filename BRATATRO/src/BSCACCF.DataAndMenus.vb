' Stores one access record per key and edits it on screen. DAT_GET loads the rows stored under
' WrkKey(0): the START row goes into WrkDat, and the other rows set KENGEN values in MENUTBL.
' DSP_SUB then paints the menu and program labels from that state. Clicking a LblMnu label changes
' the page, and double-clicking a LblPrg or LblAcc label cycles a permission, which changes
' MENUTBL in memory only. CHK_PUT checks every key and data field through DatSetFnc, and when all
' pass, DAT_PUT deletes the key's rows and writes them again from WrkDat and MENUTBL.
Imports System.Data.SQLite
Imports PELROTEC
Imports PELROTEC.BSCSHR

Partial Public Class BSCACCF
    Inherits System.Windows.Forms.Form

    'キー/データ項目

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if releasing components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' Each character of cod is the flag for the function key at the same index. A key is enabled
    ''' only if its flag is "1" and its button has non-blank text. A position past the string's end
    ''' reads as empty, so that key is disabled.
    ''' </summary>
    Private Sub FNC_SET()
        Dim cod As String
        Select Case FcsNam
            Case "Key"
                cod = "000100110001"
            Case "Dat"
                cod = "100000111001"
            Case "Cmb"
                cod = "100000111001"
            Case "Kak", "Cmd"
                cod = "100000111001"
            Case Else
                cod = "000000000000"
        End Select
        ' Outside the key fields, flag 1 follows the mode. For example, "Dat" with SyrKbn 1 turns
        ' "100000111001" into "110000111001", which enables key 1 for an existing record. With
        ' SyrKbn 0 the string does not change.
        If FcsNam <> "Key" Then
            If SyrKbn = 0 Then
                Mid(cod, 1, 2) = "10"
            Else
                Mid(cod, 1, 2) = "11"
            End If
        End If

        For FKY As Integer = 0 To MAXFKY
            If Mid(cod, FKY + 1, 1) = "1" And Trim(CmdFky(FKY).Text) <> "" Then
                CmdFky(FKY).Enabled = True
                LblFky(FKY).Enabled = True
            Else
                CmdFky(FKY).Enabled = False
                LblFky(FKY).Enabled = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Entering this box moves focus handling to the command area through SET_CSR. The box then
    ''' disables itself and leaves the tab order, so later tabbing cannot land on it again.
    ''' </summary>
    Private Sub TxtPre_Enter(sender As Object, e As EventArgs) Handles TxtPre.Enter
        FcsNam = "Cmd"
        FcsInd = 0
        CSR_CTL = 1
        SET_CSR()
        TxtPre.TabStop = False
        TxtPre.Enabled = False
    End Sub

    ''' <summary>
    ''' Same as TxtPre_Enter, but it passes CSR_CTL 2 instead of 1 to SET_CSR.
    ''' </summary>
    Private Sub TxtNxt_Enter(sender As Object, e As EventArgs) Handles TxtNxt.Enter
        FcsNam = "Cmd"
        FcsInd = 0
        CSR_CTL = 2
        SET_CSR()
        TxtNxt.TabStop = False
        TxtNxt.Enabled = False
    End Sub

    ''' <summary>
    ''' Same pattern as TxtNxt_Enter, with FcsNam set to "Kak" instead of "Cmd".
    ''' </summary>
    Private Sub TxtKak_Enter(sender As Object, e As EventArgs) Handles TxtKak.Enter
        FcsNam = "Kak"
        FcsInd = 0
        CSR_CTL = 2
        SET_CSR()
        TxtKak.TabStop = False
        TxtKak.Enabled = False
    End Sub

    ''' <summary>
    ''' Returns 0 after saving, or 1 at the first field that DatSetFnc rejects. All key fields are
    ''' checked before any data field.
    ''' </summary>
    Private Function CHK_PUT() As Integer
        CSR_CTL = 2

        For IDX As Integer = 0 To MAXKEY
            FcsNam = "Key"
            FcsInd = IDX
            TxtSetSub(FcsNam, FcsInd, 0)
            ' TxtSetSub is called with 0 before the check and with 1 after a pass. On a failure,
            ' FcsNam and FcsInd still point at the bad field, so SET_CSR with CSR_CTL 0 can act on
            ' it.
            If DatSetFnc() <> 0 Then
                CSR_CTL = 0
                SET_CSR()
                Return 1
            Else
                TxtSetSub(FcsNam, FcsInd, 1)
            End If
        Next
        For IDX As Integer = 0 To MAXDAT
            FcsNam = "Dat"
            FcsInd = IDX
            TxtSetSub(FcsNam, FcsInd, 0)
            If DatSetFnc() <> 0 Then
                CSR_CTL = 0
                SET_CSR()
                Return 1
            Else
                TxtSetSub(FcsNam, FcsInd, 1)
            End If
        Next
        ' DAT_PUT is reached only when every field has passed, and SW 0 makes it write the record
        ' as well as delete it.
        DAT_PUT(0)
        Return 0
    End Function

    ''' <summary>
    ''' The column list comes from the DEFTBL and DEFITM definitions for MACC. Only the key value is
    ''' sent as a parameter; table and column names are joined into the SQL text.
    ''' </summary>
    Private Sub DAT_GET()
        CLR_SUB(1)              'テキスト初期化
        TxtKey(0).Text = WrkKey(0)     'テキスト表示
        Dim SQL_Txt As String

        Try
            Using CN As New SQLiteConnection(ZALBEFENStart.GetConnectionString)
                CN.Open()

                Using CM As SQLiteCommand = CN.CreateCommand()
                    SQL_Txt = "SELECT " & "IFNULL(" & FILITM(MACC, 0) & ",'')AS " & FILITM(MACC, 0)
                    For ITM As Integer = 1 To DEFTBL(2, MACC)
                        Select Case UCase(DEFITM(MACC, ITM, 1))
                            ' Nulls are turned into 0 for numeric column types and into '' for all
                            ' others, so the ToString and Val calls below never see DBNull.
                            Case "SMALLINT", "MONEY", "INT", "BIGINT", "INTEGER", "REAL"      'テキストをゼロ定義
                                SQL_Txt += " ," & "IFNULL(" & FILITM(MACC, ITM) & ",0)AS " & FILITM(MACC, ITM)
                            Case Else
                                SQL_Txt += " ," & "IFNULL(" & FILITM(MACC, ITM) & ",'')AS " & FILITM(MACC, ITM)
                        End Select
                    Next
                    SQL_Txt += "  FROM " & FILTBL(MACC)
                    SQL_Txt += " WHERE " & FILITM(MACC, 0) & " = @KEY"
                    CM.CommandText = SQL_Txt
                    CM.Parameters.AddWithValue("@KEY", CStr(WrkKey(0) & ""))

                    Using DR As SQLiteDataReader = CM.ExecuteReader()
                        If DR.HasRows = True Then
                            While DR.Read = True
                                ' Column 1 tells the rows apart. The "START" row holds the two
                                ' WrkDat values in columns 2 and 3. Every other row is an access
                                ' key, and its column 4 is copied into each MENUTBL slot whose
                                ' ACCKEY matches, so duplicate ACCKEY entries all get the value.
                                Select Case Trim(DR(FILITM(MACC, 1)).ToString)
                                    Case "START"
                                        WrkDat(0) = DR(FILITM(MACC, 2)).ToString
                                        WrkDat(1) = DR(FILITM(MACC, 3)).ToString
                                    Case Else
                                        For IDX = 0 To MAXMNU
                                            For KY_IDX = 0 To MAXFKY
                                                If Trim(DR(FILITM(MACC, 1))) = Trim(MENUTBL(IDX).ACCKEY(KY_IDX)) Then
                                                    MENUTBL(IDX).KENGEN(KY_IDX) = DR(FILITM(MACC, 4))
                                                End If
                                            Next
                                        Next
                                End Select
                            End While
                            ' Finding any row puts the form in modify mode (SyrKbn 1); finding
                            ' none means a new record (SyrKbn 0). FNC_SET reads SyrKbn to decide
                            ' the function keys.
                            SyrKbn = 1
                            LblSyr.Text = "修正"
                            LblSyr.ForeColor = Color.White
                            LblSyr.BackColor = Color.FromArgb(0, 0, 192)
                        Else
                            SyrKbn = 0
                            LblSyr.Text = "新規"
                            LblSyr.ForeColor = Color.White
                            LblSyr.BackColor = Color.FromArgb(0, 0, 192)
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' A database error leaves SyrKbn as it was, and the screen is still redrawn below.
            MsgBox("データベース例外" & vbCrLf & ex.ToString, MsgBoxStyle.OkOnly, Me.Text)
        End Try

        ' Once loaded, the key fields are locked and the data fields are opened, so only data can
        ' change until the key is entered again.
        For KEYIDX = 0 To MAXKEY
            TxtKey(KEYIDX).Enabled = False
        Next
        For DATIDX = 0 To MAXDAT
            TxtSetSub("Dat", DATIDX, 1)
            TxtDat(DATIDX).Enabled = True
        Next
        DSP_SUB()

        ' Keeps the key that was just loaded in ZENKEY0.
        ZENKEY0 = WrkKey(0)
    End Sub

    Private Sub DAT_PUT(SW As Integer)

        Dim MIdx As Integer
        Dim KYIdx As Integer
        ' Both buffers hold one slot per column, indexes 0 to DEFTBL(2, MACC). The rows below fill
        ' slots 0 to 7, so the table needs at least eight columns.
        ReDim ADOSTR(DEFTBL(2, MACC))
        ReDim ADOFLG(DEFTBL(2, MACC))

        Try
            Dim sql As String
            Using CN As New SQLiteConnection(ZALBEFENStart.GetConnectionString)
                CN.Open()

                Using CM As SQLiteCommand = CN.CreateCommand()
                    ' Every row for the key is removed first, so each save replaces the whole
                    ' record. A call with SW other than 0 only deletes.
                    sql = "DELETE FROM " & FILTBL(MACC)
                    sql += " WHERE " & FILITM(MACC, 0) & " = @KEY"
                    CM.CommandText = sql
                    CM.Parameters.AddWithValue("@KEY", CStr(WrkKey(0) & ""))
                    CM.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            MsgBox("データベース例外" & vbCrLf & ex.ToString, MsgBoxStyle.OkOnly, Me.Text)
        End Try
        ' In every row written here, the first two columns (key and row name) get flag -1 and the
        ' others get 1. Each row is sent through its own ADO_UPD call.
        If SW = 0 Then
            ADOFLG(0) = -1
            ADOSTR(0) = WrkKey(0)
            ADOFLG(1) = -1
            ADOSTR(1) = "START"
            ADOFLG(2) = 1
            ADOSTR(2) = WrkDat(0)
            ADOFLG(3) = 1
            ADOSTR(3) = WrkDat(1)
            ADOFLG(4) = 1
            ADOSTR(4) = 0
            ADOFLG(5) = 1
            ADOSTR(5) = ""
            ADOFLG(6) = 1
            ADOSTR(6) = 0
            ADOFLG(7) = 1
            ADOSTR(7) = ""
            ZALBEFENStart.ADO_UPD(MACC)
            ' Permission rows are written only when WrkDat(1) is 1. Any other value saves just the
            ' START row, so KENGEN values held in MENUTBL are not stored.
            If Val(WrkDat(1)) = 1 Then
                For MIdx = 0 To MAXMNU
                    For KYIdx = 0 To MAXFKY
                        If Trim(MENUTBL(MIdx).ACCKEY(KYIdx)) <> "" Then
                            ADOFLG(0) = -1
                            ADOSTR(0) = WrkKey(0)
                            ADOFLG(1) = -1
                            ' Column 1 holds the access key and column 4 its KENGEN, which is the
                            ' layout DAT_GET reads back.
                            ADOSTR(1) = MENUTBL(MIdx).ACCKEY(KYIdx)
                            ADOFLG(2) = 1
                            ADOSTR(2) = ""
                            ADOFLG(3) = 1
                            ADOSTR(3) = 0
                            ADOFLG(4) = 1
                            ADOSTR(4) = MENUTBL(MIdx).KENGEN(KYIdx)
                            ADOFLG(5) = 1
                            ADOSTR(5) = ""
                            ADOFLG(6) = 1
                            ADOSTR(6) = 0
                            ADOFLG(7) = 1
                            ADOSTR(7) = ""
                            ZALBEFENStart.ADO_UPD(MACC)
                        End If
                    Next
                Next
            End If
        End If
        ' The buffers are cleared so that no values from this save stay behind for the next
        ' caller.
        ReDim ADOSTR(DEFTBL(2, MACC))
        ReDim ADOFLG(DEFTBL(2, MACC))
    End Sub
    'パネル・ウインドウ操作処理
    Private Sub PanelW_SET()

        ' All 24 menu labels are blanked first. Labels past MAXMNU, or whose menu has no page
        ' name, stay blank. DSP_SUB and LblMnu_Click treat a blank label as a menu that does not
        ' exist.
        For MIdx = 0 To 23
            LblMnu(MIdx).Text = ""
        Next
        For MIdx = 0 To MAXMNU
            If Trim(MENUTBL(MIdx).PAGENAM) <> "" Then
                LblMnu(MIdx).Visible = True
                ' Line breaks and the word "メニュー" are removed to fit the label. For example, "売上"
                ' & vbCrLf & "メニュー" becomes "売上".
                Dim menuName = MENUTBL(MIdx).PAGENAM.Replace(vbCrLf, "")
                menuName = menuName.Replace("メニュー", "")
                LblMnu(MIdx).Text = Trim(menuName)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Redraws the menu list and the program grid for page PAG from WrkDat(1) and MENUTBL.
    ''' </summary>
    Private Sub DSP_SUB()
        Dim MIdx As Integer

        For MIdx = 0 To MAXMNU

            If LblMnu(MIdx).Text <> "" Then
                LblMnu(MIdx).BackColor = Color.White
                LblMnu(MIdx).ForeColor = Color.Black
                LblMnu(MIdx).Font = New Font(LblMnu(PAG).Font, FontStyle.Regular)
            End If

            ' When WrkDat(1) is 0, every menu label is disabled and the page goes back to 0. Any
            ' non-zero value enables the labels.
            If Val(WrkDat(1)) = 0 Then
                LblMnu(MIdx).Enabled = False
            Else
                LblMnu(MIdx).Enabled = True
            End If
        Next

        ' Only the current page's label gets the yellow background and bold font; the loop above
        ' reset all the others.
        If Val(WrkDat(1)) = 0 Then
            PAG = 0
        Else
            LblMnu(PAG).BackColor = Color.FromArgb(255, 255, 144)
            LblMnu(PAG).ForeColor = Color.Navy
            LblMnu(PAG).Font = New Font(LblMnu(PAG).Font, FontStyle.Bold)
        End If

        LblTtl1.Text = MENUTBL(PAG).PAGENAM
        For KY_IDX = 0 To MAXFKY
            ' A slot with a blank first name is cleared. A slot with a name but no EXENAM is shown
            ' grey with no permission mark.
            If Trim(MENUTBL(PAG).FNCNA1(KY_IDX)) <> "" Then
                LblPrg(KY_IDX).Text = MENUTBL(PAG).FNCNA1(KY_IDX) & vbCrLf & MENUTBL(PAG).FNCNA2(KY_IDX)
                LblPrg(KY_IDX).TextAlign = ContentAlignment.MiddleLeft
                If Trim(MENUTBL(PAG).EXENAM(KY_IDX)) <> "" Then
                    ' The marks stand for KENGEN 0 = ○, 1 = × and 2 = △. Any other value keeps the
                    ' label's previous text. When WrkDat(1) is not 1, the slots are shown disabled
                    ' and blank.
                    If Val(WrkDat(1)) = 1 Then
                        Select Case MENUTBL(PAG).KENGEN(KY_IDX)
                            Case 0
                                LblAcc(KY_IDX).Text = "○"
                            Case 1
                                LblAcc(KY_IDX).Text = "×"
                            Case 2
                                LblAcc(KY_IDX).Text = "△"
                        End Select
                        LblPrg(KY_IDX).Enabled = True
                        LblAcc(KY_IDX).Enabled = True
                        LblPrg(KY_IDX).ForeColor = Color.Blue
                        LblAcc(KY_IDX).ForeColor = Color.Blue
                    Else
                        LblPrg(KY_IDX).Enabled = False
                        LblAcc(KY_IDX).Enabled = False
                        LblAcc(KY_IDX).Text = ""
                        LblPrg(KY_IDX).ForeColor = Color.Black
                        LblAcc(KY_IDX).ForeColor = Color.Black
                    End If
                Else
                    LblAcc(KY_IDX).Text = ""
                    LblPrg(KY_IDX).ForeColor = Color.Gray
                End If
            Else
                LblPrg(KY_IDX).Text = ""
                LblAcc(KY_IDX).Text = ""
            End If
        Next
    End Sub

    ' ｸﾘｯｸ処理
    Private Sub LblMnu_Click(sender As Object, e As EventArgs) Handles LblMnu00.Click, LblMnu01.Click, LblMnu02.Click, LblMnu03.Click, LblMnu04.Click, LblMnu05.Click, LblMnu06.Click, LblMnu07.Click, LblMnu08.Click, LblMnu09.Click, LblMnu10.Click, LblMnu11.Click, LblMnu12.Click, LblMnu13.Click, LblMnu14.Click, LblMnu15.Click, LblMnu16.Click, LblMnu17.Click, LblMnu18.Click, LblMnu19.Click, LblMnu20.Click, LblMnu21.Click, LblMnu22.Click, LblMnu23.Click
        Dim MNIDX As Integer
        ' The index is read from the control's name. For example, "LblMnu07" becomes Val("07") =
        ' 7.
        MNIDX = Val(Replace(sender.name, "LblMnu", ""))
        If LblMnu(MNIDX).Text <> "" Then
            If Val(WrkDat(1)) = 1 Then
                ' The page changes only for a label with text, only when WrkDat(1) is 1, and only
                ' when it is a different page, so clicking the current page does not redraw.
                If (PAG <> MNIDX) Then
                    PAG = MNIDX
                    DSP_SUB()
                End If
            End If
        End If
    End Sub

    Private Sub LblPrg_Click(sender As Object, e As EventArgs) Handles LblPrg0.Click, LblPrg1.Click, LblPrg2.Click, LblPrg3.Click, LblPrg4.Click, LblPrg5.Click, LblPrg6.Click, LblPrg7.Click, LblPrg8.Click, LblPrg9.Click, LblPrg10.Click, LblPrg11.Click, LblAcc0.Click, LblAcc1.Click, LblAcc2.Click, LblAcc3.Click, LblAcc4.Click, LblAcc5.Click, LblAcc6.Click, LblAcc7.Click, LblAcc8.Click, LblAcc9.Click, LblAcc10.Click, LblAcc11.Click
        Dim KYIDX As Integer
        ' A sender that is not a LblPrg label is read as a LblAcc label. For example, "LblAcc10"
        ' gives index 10, which is the same slot as "LblPrg10".
        If Mid(sender.name, 1, 6) = "LblPrg" Then
            KYIDX = Val(Replace(sender.name, "LblPrg", ""))
        Else
            KYIDX = Val(Replace(sender.name, "LblAcc", ""))
        End If
        If Val(WrkDat(1)) = 1 Then
            If Trim(MENUTBL(PAG).EXENAM(KYIDX)) <> "" Then
                ' PGTYPE 1 gets the three-state help text and 2 to 9 the two-state one. Any other
                ' type leaves LblMsg(0) as it was.
                Select Case MENUTBL(PAG).PGTYPE(KYIDX)
                    Case 1
                        LblMsg(0).Text = "処理を制限します。[○=フルコントロール ×=使用不可 △=参照モード]"
                    Case 2 To 9
                        LblMsg(0).Text = "処理を制限します。[○=フルコントロール ×=使用不可]"
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking cycles the slot's permission and its mark. PGTYPE 1 cycles 0 → 1 → 2 → 0;
    ''' other types switch between 0 and 1, and a value of 2 is not changed. The new value stays in
    ''' MENUTBL until CHK_PUT saves it through DAT_PUT.
    ''' </summary>
    Private Sub LblPrg_DoubleClick(sender As Object, e As EventArgs) Handles LblPrg0.DoubleClick, LblPrg1.DoubleClick, LblPrg2.DoubleClick, LblPrg3.DoubleClick, LblPrg4.DoubleClick, LblPrg5.DoubleClick, LblPrg6.DoubleClick, LblPrg7.DoubleClick, LblPrg8.DoubleClick, LblPrg9.DoubleClick, LblPrg10.DoubleClick, LblPrg11.DoubleClick, LblAcc0.DoubleClick, LblAcc1.DoubleClick, LblAcc2.DoubleClick, LblAcc3.DoubleClick, LblAcc4.DoubleClick, LblAcc5.DoubleClick, LblAcc6.DoubleClick, LblAcc7.DoubleClick, LblAcc8.DoubleClick, LblAcc9.DoubleClick, LblAcc10.DoubleClick, LblAcc11.DoubleClick
        Dim KYIDX As Integer
        If Mid(sender.name, 1, 6) = "LblPrg" Then
            KYIDX = Val(Replace(sender.name, "LblPrg", ""))
        Else
            KYIDX = Val(Replace(sender.name, "LblAcc", ""))
        End If
        If Val(WrkDat(1)) = 1 Then
            If Trim(MENUTBL(PAG).EXENAM(KYIDX)) <> "" Then
                Select Case MENUTBL(PAG).PGTYPE(KYIDX)
                    Case 1
                        Select Case MENUTBL(PAG).KENGEN(KYIDX)
                            Case 0
                                MENUTBL(PAG).KENGEN(KYIDX) = 1
                                LblAcc(KYIDX).Text = "×"
                            Case 1
                                MENUTBL(PAG).KENGEN(KYIDX) = 2
                                LblAcc(KYIDX).Text = "△"
                            Case 2
                                MENUTBL(PAG).KENGEN(KYIDX) = 0
                                LblAcc(KYIDX).Text = "○"
                        End Select
                    Case Else
                        Select Case MENUTBL(PAG).KENGEN(KYIDX)
                            Case 0
                                MENUTBL(PAG).KENGEN(KYIDX) = 1
                                LblAcc(KYIDX).Text = "×"
                            Case 1
                                MENUTBL(PAG).KENGEN(KYIDX) = 0
                                LblAcc(KYIDX).Text = "○"
                        End Select
                End Select
            End If
        End If

    End Sub

End Class
