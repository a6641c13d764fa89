' Manages the function-key mask, input checking and data loading for three amount groups, Ta, Tb
' and Tc, each with three fields on five rows. DAT_GET first calls TNK_GET to read three price
' defaults from the MTNK table. It seeds the work buffers with those defaults and KAGEN, then
' overlays stored rows from the JB04 table and sets ProcessKind. CHK_PUT runs every field through
' DatSetFnc in a fixed order and writes with DAT_PUT only when all of them pass. The focus state
' in _focusName, _focusIndex and _cursorControl is shared by these methods, the Enter handlers and
' FNC_SET, which reads _focusName to decide which function keys stay enabled.
Option Strict Off
Option Explicit On
Imports System.Data.SQLite

Partial Public Class BalanceDisplayForm
    Inherits System.Windows.Forms.Form

#Region "○データセット関連"
    '---------------------------------------------------------------------
    '   データセット関連
    '       配列定数設定
    '---------------------------------------------------------------------

#End Region

#Region "プライベート変数"
#End Region

#Region "初期処理設定"


    ''' <summary>
    ''' Entering this placeholder box moves the focus state to the command area with cursor control
    ''' 1 and passes positioning to SET_CSR. The box is then disabled and taken out of the tab
    ''' order, so it cannot take focus again.
    ''' </summary>
    Private Sub TxtPre_Enter(sender As Object, e As EventArgs) Handles TxtPre.Enter
        _focusName = "Cmd" : _focusIndex = 0 : _cursorControl = 1 : SET_CSR()
        TxtPre.TabStop = False : TxtPre.Enabled = False
    End Sub

    ''' <summary>
    ''' Works like TxtPre_Enter but with cursor control 2, so the two placeholders can be told apart
    ''' through _cursorControl.
    ''' </summary>
    Private Sub TxtNxt_Enter(sender As Object, e As EventArgs) Handles NextTextBox.Enter
        _focusName = "Cmd" : _focusIndex = 0 : _cursorControl = 2 : SET_CSR()
        NextTextBox.TabStop = False : NextTextBox.Enabled = False
    End Sub

    ''' <summary>
    ''' Sets the focus name "Kak" rather than "Cmd". FNC_SET gives both names the same key mask, so
    ''' the difference only matters to code that reads _focusName.
    ''' </summary>
    Private Sub TxtKak_Enter(sender As Object, e As EventArgs) Handles ConfirmTextBox.Enter
        _focusName = "Kak" : _focusIndex = 0 : _cursorControl = 2 : SET_CSR()
        ConfirmTextBox.TabStop = False : ConfirmTextBox.Enabled = False
    End Sub
#End Region

#Region "ファンクションボタン制御"
    ''' <summary>
    ''' Builds a 12-character mask in which character n+1 decides whether function key n is enabled,
    ''' then applies it to each button and its label.
    ''' </summary>
    Private Sub FNC_SET()
        Dim index As Integer = 0        'ループカウンタ
        Dim WrkFNO As String        'ファンクションキーナンバー
        ' Every named input area currently produces the same mask. Any other focus name leaves
        ' only the last of the 12 keys on.
        Select Case _focusName
            Case "Key"                                       '詳細情報データ部
                WrkFNO = "101000111001"
            Case "Ta0", "Ta1", "Ta2"                             '現金金額
                WrkFNO = "101000111001"
            Case "Tb0", "Tb1", "Tb2"                             '握り１金額
                WrkFNO = "101000111001"
            Case "Tc0", "Tc1", "Tc2"                             '握り２金額
                WrkFNO = "101000111001"
            Case "Chk", "Kak", "Cmd"                                      '入力
                WrkFNO = "101000111001"
            Case Else
                WrkFNO = "000000000001"
        End Select
        '実行等
        If NENJI_KEY = 1 Then                                       '次年次処理用の次のみ
            ' When NENJI_KEY is 1, this replaces whatever mask the focus chose, leaving keys 6, 7
            ' and 11 as candidates.
            WrkFNO = "000000110001"                                   '2005/6/30変更
        End If
        ' Applied after the NENJI_KEY override, so a nonzero AccKbn clears keys 0 to 2 in either
        ' mask. Example: focus "Ta1" with AccKbn 1 turns "101000111001" into "000000111001",
        ' leaving keys 6, 7, 8 and 11.
        If PELROTEC.ZALBEFENStart.ExeArgument.AccKbn <> 0 Then                                           '実行以外は、前後次無し
            Mid(WrkFNO, 1, 3) = "000"                                   '2005/6/30変更
        End If
        For index = 0 To MaxFunctionKeys
            ' A key is enabled only if its mask character is "1" and its caption is not blank. Mid
            ' returns an empty string past the 12th character, so any key index above 11 stays
            ' disabled.
            If Mid(WrkFNO, index + 1, 1) = "1" And Trim(CmdFky(index).Text) <> "" Then
                CmdFky(index).Enabled = True : LblFky(index).Enabled = True
            Else
                CmdFky(index).Enabled = False : LblFky(index).Enabled = False
            End If
        Next index
    End Sub

#End Region

#Region "入力チェックファンクション"
    ''' <summary>
    ''' Checks every amount field in order: all five Ta rows, then Tb, then Tc, with fields 0 to 2
    ''' within each row. Returns 1 at the first failure, or 0 after saving through DAT_PUT.
    ''' </summary>
    Private Function CHK_PUT() As Integer
        Dim index As Integer
        ' Cursor control 2 stays in effect only if every check passes; a failure resets it to 0
        ' before SET_CSR.
        _cursorControl = 2
        '---------------------------------------------------------------------
        '                   Check TNK
        '---------------------------------------------------------------------
        For index = 0 To 4
            ' The field under test is named through the shared _focusName and _focusIndex, so on a
            ' failure they still point at the failing field when SET_CSR runs. Each field goes
            ' through TxtSetSub with mode 0 before DatSetFnc and mode 1 after a pass; a failing
            ' field is left after the mode 0 call.
            _focusName = "Ta0" : _focusIndex = index
            TxtSetSub(_focusName, _focusIndex, 0)
            If DatSetFnc() <> 0 Then _cursorControl = 0 : SET_CSR() : Return 1
            TxtSetSub(_focusName, _focusIndex, 1)
            _focusName = "Ta1" : _focusIndex = index
            TxtSetSub(_focusName, _focusIndex, 0)
            If DatSetFnc() <> 0 Then _cursorControl = 0 : SET_CSR() : Return 1
            TxtSetSub(_focusName, _focusIndex, 1)
            _focusName = "Ta2" : _focusIndex = index
            TxtSetSub(_focusName, _focusIndex, 0)
            If DatSetFnc() <> 0 Then _cursorControl = 0 : SET_CSR() : Return 1
            TxtSetSub(_focusName, _focusIndex, 1)
        Next index
        For index = 0 To 4
            _focusName = "Tb0" : _focusIndex = index
            TxtSetSub(_focusName, _focusIndex, 0)
            If DatSetFnc() <> 0 Then _cursorControl = 0 : SET_CSR() : Return 1
            TxtSetSub(_focusName, _focusIndex, 1)
            _focusName = "Tb1" : _focusIndex = index
            TxtSetSub(_focusName, _focusIndex, 0)
            If DatSetFnc() <> 0 Then _cursorControl = 0 : SET_CSR() : Return 1
            TxtSetSub(_focusName, _focusIndex, 1)
            _focusName = "Tb2" : _focusIndex = index
            TxtSetSub(_focusName, _focusIndex, 0)
            If DatSetFnc() <> 0 Then _cursorControl = 0 : SET_CSR() : Return 1
            TxtSetSub(_focusName, _focusIndex, 1)
        Next index
        For index = 0 To 4
            _focusName = "Tc0" : _focusIndex = index
            TxtSetSub(_focusName, _focusIndex, 0)
            If DatSetFnc() <> 0 Then _cursorControl = 0 : SET_CSR() : Return 1
            TxtSetSub(_focusName, _focusIndex, 1)
            _focusName = "Tc1" : _focusIndex = index
            TxtSetSub(_focusName, _focusIndex, 0)
            If DatSetFnc() <> 0 Then _cursorControl = 0 : SET_CSR() : Return 1
            TxtSetSub(_focusName, _focusIndex, 1)
            _focusName = "Tc2" : _focusIndex = index
            TxtSetSub(_focusName, _focusIndex, 0)
            If DatSetFnc() <> 0 Then _cursorControl = 0 : SET_CSR() : Return 1
            TxtSetSub(_focusName, _focusIndex, 1)
        Next index
        ' Reached only after all 45 fields pass, so nothing is written while any field fails
        ' DatSetFnc.
        DAT_PUT(0, JikenKey2, JikenKey3)
        Return 0
    End Function
#End Region

#Region "データ取得処理"

    '---------------------------------------------------------------------
    ' 処理概要  : 単価、数量、金額内部変数にセットする
    '---------------------------------------------------------------------
    Private Sub DAT_GET(ByVal rcvKey2 As String, ByVal rcvKey3 As String)

        '単価、数量取得用カーソル
        Dim SelSql As String = ""                            'SELECT文編集域
        Dim index As Integer


        Call CLR_SUB(1)

        '内部変数に値をセットする
        Call TNK_GET(rcvKey2)

        ' Every row from 0 to MaxRows first gets KAGEN in field 1 and its group's price from
        ' TNK_GET in field 2. Rows with no stored record keep these defaults. Field 0 is not
        ' seeded here.
        For index = 0 To MaxRows
            WorkBufferTa1(index) = KAGEN  '現金単価
            WorkBufferTb1(index) = KAGEN  '握り１単価
            WorkBufferTc1(index) = KAGEN  '握り2単価

            '2022/07/06 税率対応
            WorkBufferTa2(index) = WrkPrice0  '現金消費税額
            WorkBufferTb2(index) = WrkPrice1  '握り１消費税額
            WorkBufferTc2(index) = WrkPrice2  '握り2消費税額
        Next

        '単価、数量取得用カーソル作成
        Using cn As New SQLiteConnection(PELROTEC.ZALBEFENStart.GetConnectionString)
            cn.Open()
            Using com As SQLiteCommand = cn.CreateCommand
                ' The two labels are filled from RyoukinControl1 before the query and do not
                ' depend on its result.
                LblDpA(0).Text = RyoukinControl1.HousyuNM
                LblDpA(1).Text = RyoukinControl1.ToukiNM
                index = 0

                SelSql = ""
                SelSql &= ControlChars.CrLf & "SELECT "
                ' Each of the ten JB04 columns is aliased to its own name, so the reader can be
                ' indexed by FILITM names. IFNULL turns a null into an empty string, which Val
                ' reads as 0.
                SelSql &= ControlChars.CrLf & "   IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 0) & ",'') AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 0) & "'"
                SelSql &= ControlChars.CrLf & "  ,IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 1) & ",'') AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 1) & "'"
                SelSql &= ControlChars.CrLf & "  ,IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 2) & ",'') AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 2) & "'"
                SelSql &= ControlChars.CrLf & "  ,IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 3) & ",'') AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 3) & "'"
                SelSql &= ControlChars.CrLf & "  ,IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 4) & ",'') AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 4) & "'"
                SelSql &= ControlChars.CrLf & "  ,IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 5) & ",'') AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 5) & "'"
                SelSql &= ControlChars.CrLf & "  ,IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 6) & ",'') AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 6) & "'"
                SelSql &= ControlChars.CrLf & "  ,IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 7) & ",'') AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 7) & "'"
                SelSql &= ControlChars.CrLf & "  ,IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 8) & ",'') AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 8) & "'"
                SelSql &= ControlChars.CrLf & "  ,IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 9) & ",'') AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 9) & "'"
                SelSql &= ControlChars.CrLf & "  FROM " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB04)
                ' Only table and column names are concatenated into the SQL. The four key values
                ' are bound as parameters, with Nothing replaced by an empty string.
                SelSql &= ControlChars.CrLf & " WHERE " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 0) & " = @JikenKey0"
                SelSql &= ControlChars.CrLf & "   AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 1) & " = @JikenKey1"
                SelSql &= ControlChars.CrLf & "   AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 2) & " = @rcvKey2"
                SelSql &= ControlChars.CrLf & "   AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 3) & " = @rcvKey3"
                ' Ordering by column 4 then column 5 groups the rows, but each row writes its own
                ' slot. The order only matters when two rows share a group and row number, and in
                ' that case the later row wins.
                SelSql &= ControlChars.CrLf & " ORDER BY " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 4) & " , " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 5)

                com.CommandText = SelSql
                com.Parameters.AddWithValue("@JikenKey0", If(JikenKey0, ""))
                com.Parameters.AddWithValue("@JikenKey1", If(JikenKey1, ""))
                com.Parameters.AddWithValue("@rcvKey2", If(rcvKey2, ""))
                com.Parameters.AddWithValue("@rcvKey3", If(rcvKey3, ""))

                Using readerA As SQLiteDataReader = com.ExecuteReader

                    If readerA.HasRows Then
                        Do While readerA.Read()
                            ' Column 4 selects the group: 0 for Ta, 1 for Tb, 2 for Tc, and any
                            ' other value is skipped. Column 5 gives the row index, which must
                            ' fall within the buffer bounds, and columns 6, 7 and 8 go to fields
                            ' 0, 1 and 2. Example: group "1", row "3" and values "10", "500", "50"
                            ' set WorkBufferTb0(3)=10, WorkBufferTb1(3)=500 and
                            ' WorkBufferTb2(3)=50.
                            If Val(readerA(PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 4))) = 0 Then
                                WorkBufferTa0(Val(readerA(PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 5)))) = Val(readerA(PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 6)))
                                WorkBufferTa1(Val(readerA(PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 5)))) = Val(readerA(PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 7)))

                                '2022/07/06 税率対応
                                WorkBufferTa2(Val(readerA(PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 5)))) = Val(readerA(PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 8)))

                            End If
                            If Val(readerA(PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 4))) = 1 Then
                                WorkBufferTb0(Val(readerA(PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 5)))) = Val(readerA(PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 6)))
                                WorkBufferTb1(Val(readerA(PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 5)))) = Val(readerA(PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 7)))

                                '2022/07/06 税率対応
                                WorkBufferTb2(Val(readerA(PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 5)))) = Val(readerA(PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 8)))

                            End If
                            If Val(readerA(PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 4))) = 2 Then
                                WorkBufferTc0(Val(readerA(PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 5)))) = Val(readerA(PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 6)))
                                WorkBufferTc1(Val(readerA(PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 5)))) = Val(readerA(PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 7)))

                                '2022/07/06 税率対応
                                WorkBufferTc2(Val(readerA(PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 5)))) = Val(readerA(PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB04, 8)))

                            End If

                        Loop

                        ' ProcessKind becomes 1 when at least one stored row matched and 0 when
                        ' none did.
                        ProcessKind = 1

                    Else
                        ProcessKind = 0
                    End If

                End Using

            End Using
        End Using

        ' AccKbn 2 overrides the lookup result and forces ProcessKind to 2 whether or not rows
        ' were found.
        If PELROTEC.ZALBEFENStart.ExeArgument.AccKbn = 2 Then
            ProcessKind = 2
        End If

        ' Only rows 0 to 4 of each group are refreshed with TxtSetSub mode 1 and enabled, matching
        ' the five rows that CHK_PUT checks.
        For index = 0 To 4
            TxtSetSub("Ta0", index, 1)
            TxtTa0(index).Enabled = True
            TxtSetSub("Ta1", index, 1)
            TxtTa1(index).Enabled = True
            TxtSetSub("Ta2", index, 1)

            '2022/07/06 税率対応
            TxtTa2(index).Enabled = True
        Next

        For index = 0 To 4
            TxtSetSub("Tb0", index, 1)
            TxtTb0(index).Enabled = True
            TxtSetSub("Tb1", index, 1)
            TxtTb1(index).Enabled = True
            TxtSetSub("Tb2", index, 1)

            '2022/07/06 税率対応
            TxtTb2(index).Enabled = True
        Next

        For index = 0 To 4
            TxtSetSub("Tc0", index, 1)
            TxtTc0(index).Enabled = True
            TxtSetSub("Tc1", index, 1)
            TxtTc1(index).Enabled = True
            TxtSetSub("Tc2", index, 1)

            '2022/07/06 税率対応
            TxtTc2(index).Enabled = True
        Next
    End Sub


    '---------------------------------------------------------------------
    ' 処理概要  : 流量単価Mより、時価の単価を取得
    '---------------------------------------------------------------------
    Private Sub TNK_GET(ByVal rcvKey2 As String)
        Dim SelSql As String = ""
        ' All three prices are reset to 0 first, so a code with no matching row leaves its price
        ' at 0.
        WrkPrice0 = 0
        WrkPrice1 = 0
        WrkPrice2 = 0
        Using cn As New SQLiteConnection(PELROTEC.ZALBEFENStart.GetConnectionString)
            cn.Open()
            Using com As SQLiteCommand = cn.CreateCommand

                SelSql = ""
                SelSql &= ControlChars.CrLf & "SELECT "
                SelSql &= ControlChars.CrLf & "   IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.MTNK, 0) & ",'') AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.MTNK, 0) & "'"
                SelSql &= ControlChars.CrLf & "  ,IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.MTNK, 1) & ",'') AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.MTNK, 1) & "'"
                SelSql &= ControlChars.CrLf & "  ,IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.MTNK, 2) & ",'') AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.MTNK, 2) & "'"
                SelSql &= ControlChars.CrLf & "  ,IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.MTNK, 3) & ",'') AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.MTNK, 3) & "'"
                SelSql &= ControlChars.CrLf & "  ,IFNULL(" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.MTNK, 4) & ",0) AS '" & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.MTNK, 4) & "'"
                SelSql &= ControlChars.CrLf & "  FROM " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.MTNK)
                SelSql &= ControlChars.CrLf & "  WHERE " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.MTNK, 0) & " = @rcvKey2"
                ' Only rows whose column 1 is the literal '2' are read for the given key.
                SelSql &= ControlChars.CrLf & "    AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.MTNK, 1) & " = '2'"
                SelSql &= ControlChars.CrLf & "  ORDER BY " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.MTNK, 0) & "," & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.MTNK, 1) & "," & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.MTNK, 2)

                com.CommandText = SelSql
                com.Parameters.AddWithValue("@rcvKey2", If(rcvKey2, ""))
                Using readerA As SQLiteDataReader = com.ExecuteReader
                    If readerA.HasRows Then
                        Do While readerA.Read()
                            '2022/07/06 税率対応
                            Select Case readerA(PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.MTNK, 2))
                                ' Column 2 codes "01", "02" and "03" map to WrkPrice0, WrkPrice1
                                ' and WrkPrice2, and other codes are ignored. If one code appears
                                ' on several rows, the last row read sets the price. Column 4
                                ' comes back as 0 when null, and Val then CLng turns it into a
                                ' whole number, so "120" becomes 120.
                                Case "01"
                                    WrkPrice0 = CLng(Val(readerA(PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.MTNK, 4))))
                                Case "02"
                                    WrkPrice1 = CLng(Val(readerA(PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.MTNK, 4))))
                                Case "03"
                                    WrkPrice2 = CLng(Val(readerA(PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.MTNK, 4))))
                            End Select
                        Loop
                    End If
                End Using
            End Using
        End Using
    End Sub

#End Region


End Class
