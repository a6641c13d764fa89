' Drives a twelve-slot function-key bar and loads one record into the form's two work arrays.
' Focus state is shared through FcsNam, FcsInd and CSR_CTL: the Enter handlers set it, FNC_SET
' uses it to enable keys, and SET_CSR consumes it. Clicking a key validates and saves through
' CHK_PUT before switching programs or confirming. DAT_GET fills WrkDtA(0..6) and WrkDtB(0..5)
' from the record table, or from TNK_GET's master rows when no record exists, then pushes them to
' the text boxes.
Imports PELROTEC

Partial Public Class TOTJB03F
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Highest key index, so there are twelve keys, 0 to 11. It must match the twelve-character
    ''' enable strings in FNC_SET.
    ''' </summary>
    Const MAXFKY As Integer = 11
    ''' <summary>
    ''' Focus position captured at click time, before CHK_PUT overwrites FcsNam and FcsInd.
    ''' </summary>
    Dim OldInd As Integer
    Dim OldNam As String
    ''' <summary>
    ''' Default written by TNK_GET into WrkDtA(2), WrkDtA(5), WrkDtB(1) and WrkDtB(4) when no stored
    ''' record exists.
    ''' </summary>
    Const KAGEN As Integer = 100

#Region "フォームイベント"

#Region "コマンドボタン イベント"
    'コマンドボタン
    Private Sub CmdFky_Enter(sender As Object, e As EventArgs) Handles CmdFky0.Enter, CmdFky1.Enter, CmdFky2.Enter, CmdFky3.Enter, CmdFky4.Enter, CmdFky5.Enter, CmdFky6.Enter, CmdFky7.Enter, CmdFky8.Enter, CmdFky9.Enter, CmdFky10.Enter, CmdFky11.Enter
        Dim Ind As Integer
        ' The index comes from the control name: "CmdFky10" becomes "10" after Replace, and Val
        ' gives 10. Renaming a button would break this.
        Ind = Val(Replace(sender.name, "CmdFky", ""))
        '内部退避（コマンド）
        FcsNam = "Cmd"
        FcsInd = Ind
        '表示
        If Ind = 0 Then
            ' Key 0 sets cursor mode 2 and every other key sets 0. Only key 0 also resets the
            ' message and re-evaluates which keys are enabled.
            CSR_CTL = 2
        Else
            CSR_CTL = 0
        End If
        'フォーカスセット(共通)
        If Ind = 0 Then
            LblMsg(0).Text = "デ－タを確認後､ファンクションキ－の選択を行って下さい｡"
            FNC_SET()
        End If
    End Sub
    Private Sub CmdFky_Leave(sender As Object, e As EventArgs) Handles CmdFky0.Leave, CmdFky1.Leave, CmdFky2.Leave, CmdFky3.Leave, CmdFky4.Leave, CmdFky5.Leave, CmdFky6.Leave, CmdFky7.Leave, CmdFky8.Leave, CmdFky9.Leave, CmdFky10.Leave, CmdFky11.Leave
        ' TxtPre_Enter and TxtNxt_Enter disable themselves, so leaving any command button turns
        ' them back on.
        TxtPre.Enabled = True
        TxtNxt.Enabled = True

    End Sub
    'クリック時
    Private Sub CmdFky_Click(sender As Object, e As EventArgs) Handles CmdFky0.Click, CmdFky1.Click, CmdFky2.Click, CmdFky3.Click, CmdFky4.Click, CmdFky5.Click, CmdFky6.Click, CmdFky7.Click, CmdFky8.Click, CmdFky9.Click, CmdFky10.Click, CmdFky11.Click, LblFky0.Click, LblFky1.Click, LblFky2.Click, LblFky3.Click, LblFky4.Click, LblFky5.Click, LblFky6.Click, LblFky7.Click, LblFky8.Click, LblFky9.Click, LblFky10.Click, LblFky11.Click
        Dim DIdx As Integer
        'デザイントリガーのためボタンとラベルを判定してコントロール名を切り出す。
        If TypeOf (sender) Is Button Then
            ' The same handler serves buttons and labels, so the prefix to strip depends on the
            ' sender type. For example, "LblFky7" gives index 7.
            DIdx = Val(Replace(sender.name, "CmdFky", ""))
        Else
            DIdx = Val(Replace(sender.name, "LblFky", ""))
        End If
        '戻り先の退避
        OldNam = FcsNam
        OldInd = FcsInd
        '遷移可ならば元処理へ
        If Not CmdFky(DIdx).Text = "" Then
            If CmdFky(DIdx).Enabled Then
                CSR_CTL = 0
                Select Case DIdx
                    Case 0
                        '終了
                        If CHK_PUT() <> 0 Then Exit Sub
                        RUNEXENM = "TOTJB01.EXE"
                        End_Sub()
                    Case 2
                        '確定
                        If CHK_PUT() <> 0 Then Exit Sub
                        ' After a successful save, the record is reloaded from the database and
                        ' the cursor goes to the first DtA field.
                        DAT_GET(JikenKey2, JikenKey3)
                        FcsNam = "DtA"
                        FcsInd = 0
                        CSR_CTL = 0
                        SET_CSR()
                    Case 6
                        '〔大分類選択〕
                        If CHK_PUT() <> 0 Then Exit Sub
                        RUNEXENM = "TOTJB02.EXE"
                        End_Sub()
                    Case 7
                        '〔照会他〕
                        If CHK_PUT() <> 0 Then Exit Sub
                        RUNEXENM = "TOTJB04.EXE"
                        End_Sub()
                    Case 8
                        '再表示
                        DAT_GET(JikenKey2, JikenKey3)
                        Call PELROTEC.BSCSHR.Focus_Set(TxtDtA(0))
                    Case 11
                        '〔類別修正〕
                        If Not PELROTEC.ZALBEFENStart.appSettings.DebugMode Then
                            RUNEXENM = "TOTJB01.EXE"
                        Else
                            RUNEXENM = ""
                        End If
                        End_Sub()
                End Select
            End If
        End If
    End Sub

    Private Sub FNC_SET()
        Dim Str As String
        Dim Ind As Integer

        'ファンクションキー制御文字生成
        Select Case FcsNam
            Case "DtA"
                Str = "101000111001"
            Case "DtB"
                Str = "101000111001"
            Case "Kak"
                Str = "101000111001"
            Case "Cmd"
                Str = "101000111001"
            Case Else
                Str = "000000000001"
        End Select
        ' When NENJI_KEY is 1, the string overrides the one above and leaves only keys 6, 7 and
        ' 11.
        If NENJI_KEY = 1 Then
            Str = "000000110001"
        End If
        ''取り込み停止中は、取込･前頁を非表示にする
        If PELROTEC.ZALBEFENStart.ExeArgument.AccKbn <> 0 Then
            ' For a nonzero AccKbn, keys 0 to 2 are forced off. For example, "101000111001"
            ' becomes "000000111001".
            Mid(Str, 1, 3) = "000"
        End If
        '表示するファンクション
        For Ind = 0 To MAXFKY
            ' Character Ind+1 controls key Ind, and a key with a blank caption stays disabled even
            ' when its flag is "1".
            If Mid(Str, Ind + 1, 1) = "1" And Not Trim(CmdFky(Ind).Text) = "" Then
                CmdFky(Ind).Enabled = True
                LblFky(Ind).Enabled = True
            Else
                CmdFky(Ind).Enabled = False
                LblFky(Ind).Enabled = False
            End If
        Next Ind
    End Sub
#End Region

#Region "項目 Enter"
    '移動ボタン
    Private Sub TxtPre_Enter(sender As Object, e As EventArgs) Handles TxtPre.Enter
        ' Entering this box sends the cursor to the command group in mode 1. The box then disables
        ' itself until CmdFky_Leave re-enables it.
        FcsNam = "Cmd"
        FcsInd = 0
        CSR_CTL = 1
        SET_CSR()
        TxtPre.TabStop = False
        TxtPre.Enabled = False
    End Sub

    Private Sub TxtNxt_Enter(sender As Object, e As EventArgs) Handles TxtNxt.Enter
        FcsNam = "Cmd"
        FcsInd = 0
        ' Same as TxtPre_Enter except that cursor mode 2 is used.
        CSR_CTL = 2
        SET_CSR()
        TxtNxt.TabStop = False
        TxtNxt.Enabled = False
    End Sub

    'リターン時
    Private Sub TxtKak_Enter(sender As Object, e As EventArgs) Handles TxtKak.Enter
        ' Records the Kak focus group, which FNC_SET treats like the data fields, and then
        ' disables the box.
        FcsNam = "Kak"
        FcsInd = 0
        CSR_CTL = 2
        SET_CSR()
        TxtKak.TabStop = False
        TxtKak.Enabled = False
    End Sub
#End Region

#End Region
#Region "ƒT ƒu"
    ''' <summary>
    ''' Validates the fields in order, DtA 0 to 6 and then DtB 0 to 5. Each field is read from its
    ''' box with TxtSetSub mode 0 and checked by DatSetFnc. On the first failure the cursor moves to
    ''' that field and the function returns 1. If every field passes, each is written back with mode
    ''' 1, the record is saved with DAT_PUT, and the function returns 0. As a side effect, FcsNam
    ''' and FcsInd are left on the last field checked.
    ''' </summary>
    Private Function CHK_PUT() As Integer
        Dim IDX As Integer
        CSR_CTL = 2
        '退避(テキストボックス)
        For IDX = 0 To 6
            FcsNam = "DtA"
            FcsInd = IDX
            TxtSetSub(FcsNam, FcsInd, 0)
            If DatSetFnc() Then
                ' Mode 0 combined with the FcsNam and FcsInd just set makes SET_CSR land on the
                ' failing field.
                CSR_CTL = 0
                SET_CSR()
                Return 1
            End If
            TxtSetSub(FcsNam, FcsInd, 1)
        Next
        For IDX = 0 To 5
            FcsNam = "DtB"
            FcsInd = IDX
            TxtSetSub(FcsNam, FcsInd, 0)
            If DatSetFnc() Then
                CSR_CTL = 0
                SET_CSR()
                Return 1
            End If
            TxtSetSub(FcsNam, FcsInd, 1)
        Next
        Call DAT_PUT(0, JikenKey2, JikenKey3)
        Return 0
    End Function
    Private Sub DAT_GET(rcvKey2 As String, rcvKey3 As String)
        Dim SQL As String
        '区分
        Dim idx As Integer
        ' Clears the work values first, so fields not filled below start from CLR_SUB's state.
        SQL = ""
        '変数クリア
        CLR_SUB(1)
        '税率取得
        Using cn As New System.Data.SQLite.SQLiteConnection(PELROTEC.ZALBEFENStart.GetConnectionString)
            cn.Open()
            Using cmd As System.Data.SQLite.SQLiteCommand = cn.CreateCommand
                LblDpA(0).Text = RyoukinControl1.HousyuNM
                LblDpA(1).Text = RyoukinControl1.ToukiNM
                '//-------------//
                idx = 0
                SQL = ""

                SQL &= vbCrLf & "SELECT "
                ' IFNULL turns a NULL into '', which Val later reads as 0. Columns 8, 12 and 16
                ' are not selected.
                SQL &= vbCrLf & "   IFNULL(" & BSCSHR.FILITM(BSCSHR.JB03, 0) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.JB03, 0) & "'"
                SQL &= vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.JB03, 1) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.JB03, 1) & "'"
                SQL &= vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.JB03, 2) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.JB03, 2) & "'"
                SQL &= vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.JB03, 3) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.JB03, 3) & "'"
                SQL &= vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.JB03, 4) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.JB03, 4) & "'"
                SQL &= vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.JB03, 5) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.JB03, 5) & "'"
                SQL &= vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.JB03, 6) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.JB03, 6) & "'"
                SQL &= vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.JB03, 7) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.JB03, 7) & "'"
                SQL &= vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.JB03, 9) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.JB03, 9) & "'"
                SQL &= vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.JB03, 10) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.JB03, 10) & "'"
                SQL &= vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.JB03, 11) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.JB03, 11) & "'"
                SQL &= vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.JB03, 13) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.JB03, 13) & "'"
                SQL &= vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.JB03, 14) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.JB03, 14) & "'"
                SQL &= vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.JB03, 15) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.JB03, 15) & "'"
                SQL &= vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.JB03, 17) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.JB03, 17) & "'"
                SQL &= vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.JB03, 18) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.JB03, 18) & "'"
                SQL &= vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.JB03, 19) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.JB03, 19) & "'"
                SQL &= vbCrLf & "  FROM " & BSCSHR.FILTBL(BSCSHR.JB03)
                SQL &= vbCrLf & " WHERE " & BSCSHR.FILITM(BSCSHR.JB03, 0) & " = @KEY0"
                SQL &= vbCrLf & "   AND " & BSCSHR.FILITM(BSCSHR.JB03, 1) & " = @KEY1"
                SQL &= vbCrLf & "   AND " & BSCSHR.FILITM(BSCSHR.JB03, 2) & " = @KEY2"
                SQL &= vbCrLf & "   AND " & BSCSHR.FILITM(BSCSHR.JB03, 3) & " = @KEY3"
                ' Rows are sorted by column 4 as an integer. Because the loop overwrites the
                ' arrays on each row, the row with the highest column-4 value wins.
                SQL &= vbCrLf & " ORDER BY CAST(" & BSCSHR.FILITM(BSCSHR.JB03, 4) & " AS INT) "
                cmd.CommandText = SQL
                ' The first two keys come from form fields and the last two from the arguments.
                ' Concatenating "" turns Nothing into an empty string.
                cmd.Parameters.AddWithValue("@KEY0", Me.JikenKey0 & "")
                cmd.Parameters.AddWithValue("@KEY1", Me.JikenKey1 & "")
                cmd.Parameters.AddWithValue("@KEY2", rcvKey2 & "")
                cmd.Parameters.AddWithValue("@KEY3", rcvKey3 & "")
                Using dr As System.Data.SQLite.SQLiteDataReader = cmd.ExecuteReader()
                    If dr.HasRows Then
                        While dr.Read
                            WrkDtA(0) = Val(dr(BSCSHR.FILITM(BSCSHR.JB03, 4)))
                            WrkDtA(1) = Val(dr(BSCSHR.FILITM(BSCSHR.JB03, 5)))
                            WrkDtA(2) = Val(dr(BSCSHR.FILITM(BSCSHR.JB03, 6)))
                            WrkDtA(3) = Val(dr(BSCSHR.FILITM(BSCSHR.JB03, 7)))
                            WrkDtA(4) = Val(dr(BSCSHR.FILITM(BSCSHR.JB03, 9)))
                            WrkDtA(5) = Val(dr(BSCSHR.FILITM(BSCSHR.JB03, 10)))
                            WrkDtA(6) = Val(dr(BSCSHR.FILITM(BSCSHR.JB03, 11)))
                            WrkDtB(0) = Val(dr(BSCSHR.FILITM(BSCSHR.JB03, 13)))
                            WrkDtB(1) = Val(dr(BSCSHR.FILITM(BSCSHR.JB03, 14)))
                            WrkDtB(2) = Val(dr(BSCSHR.FILITM(BSCSHR.JB03, 15)))
                            WrkDtB(3) = Val(dr(BSCSHR.FILITM(BSCSHR.JB03, 17)))
                            WrkDtB(4) = Val(dr(BSCSHR.FILITM(BSCSHR.JB03, 18)))
                            WrkDtB(5) = Val(dr(BSCSHR.FILITM(BSCSHR.JB03, 19)))
                        End While
                        ' SyrKbn records the source: 1 for a stored record, 0 for master defaults,
                        ' and 2 when AccKbn is 2, which overrides both.
                        SyrKbn = 1
                    Else
                        Call TNK_GET(rcvKey2)
                        SyrKbn = 0
                    End If
                End Using
                '//-------------//
            End Using
        End Using
        If PELROTEC.ZALBEFENStart.ExeArgument.AccKbn = 2 Then
            SyrKbn = 2
        End If
        ' The work values are copied to the boxes with mode 1 and the boxes are enabled before
        ' Calc_Sub runs on them.
        For idx = 0 To 6
            TxtSetSub("DtA", idx, 1)
            TxtDtA(idx).Enabled = True
        Next idx
        For idx = 0 To 5
            TxtSetSub("DtB", idx, 1)
            TxtDtB(idx).Enabled = True
        Next idx
        Call Calc_Sub()
    End Sub
    ''' <summary>
    ''' Fills four slots from master rows matching rcvKey2 with column 1 equal to '1'. Column 2
    ''' selects the slot: "01" goes to WrkDtA(3), "02" to WrkDtA(6), "03" to WrkDtB(2) and "04" to
    ''' WrkDtB(5). Other codes are ignored, and when a code repeats, the last row in sort order
    ''' wins.
    ''' </summary>
    Private Sub TNK_GET(rcvKey2 As String)
        Dim SQL As String
        SQL = ""
        Using cn As New System.Data.SQLite.SQLiteConnection(PELROTEC.ZALBEFENStart.GetConnectionString)
            cn.Open()
            Using cmd As System.Data.SQLite.SQLiteCommand = cn.CreateCommand
                '//-------------//
                SQL = ""
                SQL &= vbCrLf & "SELECT "
                SQL &= vbCrLf & "   IFNULL(" & BSCSHR.FILITM(BSCSHR.MTNK, 0) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.MTNK, 0) & "'"
                SQL &= vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.MTNK, 1) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.MTNK, 1) & "'"
                SQL &= vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.MTNK, 2) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.MTNK, 2) & "'"
                SQL &= vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.MTNK, 3) & ",'') AS '" & BSCSHR.FILITM(BSCSHR.MTNK, 3) & "'"
                ' A NULL in column 4 becomes 0, so a missing value gives 0 instead of failing Val.
                SQL &= vbCrLf & "  ,IFNULL(" & BSCSHR.FILITM(BSCSHR.MTNK, 4) & ",0) AS '" & BSCSHR.FILITM(BSCSHR.MTNK, 4) & "'"
                SQL &= vbCrLf & "  FROM " & BSCSHR.FILTBL(BSCSHR.MTNK)
                SQL &= vbCrLf & "  WHERE " & BSCSHR.FILITM(BSCSHR.MTNK, 0) & " = @KEY2"
                SQL &= vbCrLf & "    AND " & BSCSHR.FILITM(BSCSHR.MTNK, 1) & " = '1'"
                SQL &= vbCrLf & "  ORDER BY " & BSCSHR.FILITM(BSCSHR.MTNK, 0) & "," & BSCSHR.FILITM(BSCSHR.MTNK, 1) & "," & BSCSHR.FILITM(BSCSHR.MTNK, 2)
                cmd.CommandText = SQL
                cmd.Parameters.AddWithValue("@KEY2", rcvKey2 & "")
                Using dr As System.Data.SQLite.SQLiteDataReader = cmd.ExecuteReader()
                    If dr.HasRows Then
                        While dr.Read
                            Select Case dr.Item(BSCSHR.FILITM(BSCSHR.MTNK, 2))
                                Case "01"
                                    WrkDtA(3) = Val(dr.Item(BSCSHR.FILITM(BSCSHR.MTNK, 4)))
                                Case "02"
                                    WrkDtA(6) = Val(dr.Item(BSCSHR.FILITM(BSCSHR.MTNK, 4)))
                                Case "03"
                                    WrkDtB(2) = Val(dr.Item(BSCSHR.FILITM(BSCSHR.MTNK, 4)))
                                Case "04"
                                    WrkDtB(5) = Val(dr.Item(BSCSHR.FILITM(BSCSHR.MTNK, 4)))
                            End Select
                        End While
                    End If
                End Using
                '//-------------//
            End Using
        End Using
        ' These four slots get KAGEN (100) whether or not any master row matched. They are the
        ' slots DAT_GET reads from columns 6, 10, 15 and 18.
        WrkDtA(2) = KAGEN '省令別表Ⅰ越え時単価区分(1:規定値のまま)
        WrkDtA(5) = KAGEN
        WrkDtB(1) = KAGEN '省令別表Ⅰ越え時単価区分(1:規定値のまま)
        WrkDtB(4) = KAGEN
    End Sub
#End Region

End Class
