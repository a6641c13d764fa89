' Saves and deletes one case-book record and looks up a single value from the common master table.
' DAT_PUT passes column values through the shared BSCSHR.ADOSTR/ADOFLG arrays. It resizes them for
' each target table, fills them from WrkKey, WrkDat and WrkDtA, and hands them to
' ZALBEFENStart.ADO_UPD. A save writes JB01, then JB00, then HIRI only if the user confirms. A
' delete removes the JB01–JB11 rows for all four keys. It removes the JB00, HIRI and HKOU rows
' only when no JB01 row is left under the first two keys. KOM_GET reads MKOM by three keys and
' puts the result into WrkKey(4) or LblDsp(0).
Imports System.Data.SqlClient
Imports PELROTEC

Partial Public Class TOTJB01F
    Inherits System.Windows.Forms.Form

    '************************************************************
    '　 関数名 ： DAT_PUT
    '　 機能   ： ファイル更新更新処理
    '************************************************************
    '
    '
    Private Sub DAT_PUT(SW As Integer)
        ' Holds the SELECT text for both the save and the delete paths. mSQL holds the DELETE
        ' statements.
        Dim pSQL As String = ""
        Dim mSQL As String = ""
        Dim pKANRN As Long = 0
        Dim rCount As Long = 0
        Dim jCount As Long = 0
        Dim jGoukei As Long = 0

        Dim i, pFILENO As Integer
        Dim pACTION As Integer = 0
        '
        If Not (NENJI_KEY = 1) And ZALBEFENStart.ExeArgument.AccKbn = 0 Then
            '
            Select Case SW
                ' The whole routine runs only when NENJI_KEY is not 1 and AccKbn is 0. Inside that
                ' guard, SW 0 saves and SW 2 deletes, and any other SW value writes nothing.
                Case 0      'INSERT/UPDATE処理
                    '
                    Cursor.Current = Cursors.WaitCursor
                    '
                    '
                    Try
                        ' ReDim without Preserve throws away whatever the previous caller left in
                        ' the shared buffers. Any position not assigned below falls back to its
                        ' default and does not carry a stale value from another table. The upper
                        ' bound comes from DEFTBL(2, table).
                        ReDim BSCSHR.ADOSTR(BSCSHR.DEFTBL(2, BSCSHR.JB01))
                        ReDim BSCSHR.ADOFLG(BSCSHR.DEFTBL(2, BSCSHR.JB01))
                        '
                        BSCSHR.ADOFLG(0) = -1
                        ' Positions 0 to 3 are flagged -1 and carry the four record keys from
                        ' WrkKey. Every non-key column set below is flagged 1.
                        BSCSHR.ADOSTR(0) = WrkKey(0)
                        BSCSHR.ADOFLG(1) = -1
                        BSCSHR.ADOSTR(1) = WrkKey(1)
                        BSCSHR.ADOFLG(2) = -1
                        BSCSHR.ADOSTR(2) = WrkKey(2)
                        BSCSHR.ADOFLG(3) = -1
                        BSCSHR.ADOSTR(3) = WrkKey(3)
                        BSCSHR.ADOFLG(4) = 1
                        ' JB01 takes WrkDat(0) and WrkDat(29) to WrkDat(33), while JB00 takes
                        ' WrkDat(1) to WrkDat(28). When adding a field, keep the WrkDat index and
                        ' the ADOSTR position paired by hand, because nothing checks them.
                        BSCSHR.ADOSTR(4) = WrkDat(0)        '東京地方裁判所使用欄
                        '
                        BSCSHR.ADOFLG(5) = 1
                        ' The buffer position does not follow the WrkDat index here. WrkDat(29)
                        ' goes to position 5, and WrkDat(30) to WrkDat(33) go to positions 6 to 9.
                        BSCSHR.ADOSTR(5) = WrkDat(29)       '請求項目有無(土日)フラグ
                        'SATTELライン対応
                        BSCSHR.ADOFLG(6) = 1
                        BSCSHR.ADOSTR(6) = WrkDat(30)       '係争地提訂（定石）
                        BSCSHR.ADOFLG(7) = 1
                        BSCSHR.ADOSTR(7) = WrkDat(31)       '価格提訂（定石）
                        BSCSHR.ADOFLG(8) = 1
                        BSCSHR.ADOSTR(8) = WrkDat(32)       '消費税課税フラグ（定石）
                        BSCSHR.ADOFLG(9) = 1
                        BSCSHR.ADOSTR(9) = WrkDat(33)       '前置表示
                        ' The flag for position 23 is set before the branch, so column 23 is
                        ' always written. An empty string is written when the branch does not
                        ' apply.
                        BSCSHR.ADOFLG(23) = 1
                        '****************************************
                        '*　他管支店が消えるとデータがおかしく
                        '*　なるのでここに戻します　（注意）
                        '****************************************
                        If WrkKey(3) >= "90" Then
                            ' This is a string comparison, so under the default binary compare
                            ' "95" and "9A" pass but "100" does not, because '1' sorts below '9'.
                            ' WrkKey(4) is the value KOM_GET fills when called with SW 0.
                            BSCSHR.ADOSTR(23) = WrkKey(4)       '他管支店
                        Else
                            ' Writing "" here actively clears any value saved earlier, rather than
                            ' leaving column 23 untouched.
                            BSCSHR.ADOSTR(23) = ""
                        End If
                        'SATTELライン対応
                        'UPDATE
                        Call ZALBEFENStart.ADO_UPD(BSCSHR.JB01)
                        '
                        ReDim BSCSHR.ADOSTR(BSCSHR.DEFTBL(2, BSCSHR.JB00))
                        ' The JB01 update must finish before this ReDim, because both tables share
                        ' the same buffers. Reversing the order would send JB00 values to JB01.
                        ReDim BSCSHR.ADOFLG(BSCSHR.DEFTBL(2, BSCSHR.JB00))
                        '
                        BSCSHR.ADOFLG(0) = -1
                        ' JB00 is keyed by only the first two keys, so one JB00 row covers every
                        ' JB01 row that shares WrkKey(0) and WrkKey(1).
                        BSCSHR.ADOSTR(0) = WrkKey(0)
                        BSCSHR.ADOFLG(1) = -1
                        BSCSHR.ADOSTR(1) = WrkKey(1)
                        '優先区分フラグ
                        BSCSHR.ADOFLG(6) = 1
                        ' Positions are filled out of numeric order. Positions 24 to 28 are never
                        ' assigned and keep the defaults from the ReDim above.
                        BSCSHR.ADOSTR(6) = WrkDat(1)
                        '優先区分時刻
                        BSCSHR.ADOFLG(7) = 1
                        BSCSHR.ADOSTR(7) = WrkDat(2)
                        ''SATTELライン対応
                        BSCSHR.ADOFLG(2) = 1
                        ' WrkDat(3) to WrkDat(6) land at positions 2, 29, 32 and 33. The HIRI
                        ' update further down reuses these same four values.
                        BSCSHR.ADOSTR(2) = WrkDat(3)        '請求項目有無(土日)フラグ
                        BSCSHR.ADOFLG(29) = 1
                        BSCSHR.ADOSTR(29) = WrkDat(4)     '請求項目有無フラグ
                        BSCSHR.ADOFLG(32) = 1
                        BSCSHR.ADOSTR(32) = WrkDat(5)     '消費税課税フラグ
                        BSCSHR.ADOFLG(33) = 1
                        BSCSHR.ADOSTR(33) = WrkDat(6)     '前置表示
                        ''SATTELライン対応
                        '
                        BSCSHR.ADOFLG(3) = 1
                        BSCSHR.ADOSTR(3) = WrkDat(7)        '優先区分フラグ
                        BSCSHR.ADOFLG(4) = 1
                        BSCSHR.ADOSTR(4) = WrkDat(8)     'フルTELコールフラグ
                        BSCSHR.ADOFLG(5) = 1
                        BSCSHR.ADOSTR(5) = WrkDat(9)     'フルSATフラグ
                        BSCSHR.ADOFLG(8) = 1
                        BSCSHR.ADOSTR(8) = WrkDat(10)    'サフィックス行数
                        BSCSHR.ADOFLG(9) = 1
                        BSCSHR.ADOSTR(9) = WrkDat(11)
                        BSCSHR.ADOFLG(10) = 1
                        BSCSHR.ADOSTR(10) = WrkDat(12)
                        BSCSHR.ADOFLG(11) = 1
                        BSCSHR.ADOSTR(11) = WrkDat(13) 'サフィックス値段
                        BSCSHR.ADOFLG(12) = 1
                        BSCSHR.ADOSTR(12) = WrkDat(14)  '交通費行数
                        BSCSHR.ADOFLG(13) = 1
                        BSCSHR.ADOSTR(13) = WrkDat(15)   '写メール代行数
                        BSCSHR.ADOFLG(14) = 1
                        BSCSHR.ADOSTR(14) = WrkDat(16)   '値段区分行数
                        BSCSHR.ADOFLG(15) = 1
                        BSCSHR.ADOSTR(15) = WrkDat(17)      '緊急調査フラグ
                        BSCSHR.ADOFLG(16) = 1
                        BSCSHR.ADOSTR(16) = WrkDat(18)   '交通費倍加料金行数

                        'SATTELライン対応
                        BSCSHR.ADOFLG(30) = 1
                        BSCSHR.ADOSTR(30) = WrkDat(19)      '係争地提訂（定石以外）
                        BSCSHR.ADOFLG(31) = 1
                        BSCSHR.ADOSTR(31) = WrkDat(20)      '価格提訂（定石以外）
                        'SATTELライン対応

                        BSCSHR.ADOFLG(17) = 1
                        BSCSHR.ADOSTR(17) = WrkDat(21)      '利用文書保管フラグ
                        BSCSHR.ADOFLG(18) = 1
                        BSCSHR.ADOSTR(18) = WrkDat(22)      '法人格行数1
                        BSCSHR.ADOFLG(19) = 1
                        BSCSHR.ADOSTR(19) = WrkDat(23)      '法人格行数2
                        BSCSHR.ADOFLG(20) = 1
                        BSCSHR.ADOSTR(20) = WrkDat(24)      '管轄裁判所倍加料金行数
                        BSCSHR.ADOFLG(21) = 1
                        BSCSHR.ADOSTR(21) = WrkDat(25)      '本支店区分フラグ
                        BSCSHR.ADOFLG(22) = 1
                        BSCSHR.ADOSTR(22) = WrkDat(26)      '接受担当者
                        BSCSHR.ADOFLG(23) = 1
                        BSCSHR.ADOSTR(23) = WrkDat(27)      '案件登録者
                        BSCSHR.ADOFLG(34) = 1
                        BSCSHR.ADOSTR(34) = WrkDat(28)      '週休日加算行数
                        'SATTELライン対応
                        BSCSHR.ADOFLG(35) = 1
                        ' Positions 35 and 36 come from the separate WrkDtA array, not WrkDat.
                        BSCSHR.ADOSTR(35) = WrkDtA(0)       '請求書出力済フラグ
                        BSCSHR.ADOFLG(36) = 1
                        BSCSHR.ADOSTR(36) = WrkDtA(1)       '請求書発行日
                        'SATTELライン対応

                        'UPDATE
                        Call ZALBEFENStart.ADO_UPD(BSCSHR.JB00)

                        '事件簿の件数を取得して、1件以上ある場合は請求筆頭者コピーを実施
                        If SyrKbn = 1 Then
                            ' Only the presence of a row matters, so the SELECT * result is never
                            ' read column by column.
                            Dim exists As Boolean = False
                            ' SQL文の作成
                            pSQL = ""
                            pSQL = pSQL & vbCrLf & "SELECT *"
                            pSQL = pSQL & vbCrLf & $"  FROM {BSCSHR.FILTBL(BSCSHR.HIRI)}"
                            pSQL = pSQL & vbCrLf & $" WHERE {BSCSHR.FILITM(BSCSHR.HIRI, 0)} = @KEY0"
                            pSQL = pSQL & vbCrLf & $"   AND {BSCSHR.FILITM(BSCSHR.HIRI, 1)} = @KEY1"

                            ' Each query opens its own connection from GetConnectionString, and
                            ' the Using blocks close it before ADO_UPD runs again.
                            Using pADOC As New SQLite.SQLiteConnection(ZALBEFENStart.GetConnectionString)
                                pADOC.Open()
                                Using pADOM As SQLite.SQLiteCommand = pADOC.CreateCommand         ' コマンドオブジェクト

                                    pADOM.CommandText = pSQL
                                    ' If() turns a Nothing result into an empty string, so the key
                                    ' is always bound as text.
                                    pADOM.Parameters.AddWithValue("@KEY0", If(CStr(WrkKey(0)), ""))
                                    pADOM.Parameters.AddWithValue("@KEY1", If(CStr(WrkKey(1)), ""))
                                    Using pADOR As SQLite.SQLiteDataReader = pADOM.ExecuteReader
                                        exists = pADOR.HasRows
                                    End Using
                                End Using
                            End Using

                            ' And does not short-circuit, so IsChanged is evaluated even when no
                            ' HIRI row exists. The prompt appears only when both conditions are
                            ' true.
                            If exists And BeforeIraiInfo.IsChanged Then
                                ZALBEFENStart.DlgTTL = "実行確認"
                                ZALBEFENStart.DlgMSG = "既に請求書・見積書・領収証のいずれかが印刷された事件簿です。"
                                ZALBEFENStart.DlgMSG = ZALBEFENStart.DlgMSG & vbCrLf & "依頼者名が変更されました。"
                                ZALBEFENStart.DlgMSG = ZALBEFENStart.DlgMSG & vbCrLf & "請求書等印刷の依頼者名01を同じ情報へ変更しますか？"
                                ZALBEFENStart.DlgDEF = vbYesNo + vbQuestion
                                ' Answering No skips the HIRI update, while the JB01 and JB00
                                ' changes above stay written.
                                If MsgBox(ZALBEFENStart.DlgMSG, ZALBEFENStart.DlgDEF, ZALBEFENStart.DlgTTL) = vbYes Then
                                    ' The buffers are resized again for HIRI, which clears the
                                    ' JB00 values still held in them.
                                    ReDim BSCSHR.ADOSTR(BSCSHR.DEFTBL(2, BSCSHR.HIRI))
                                    ReDim BSCSHR.ADOFLG(BSCSHR.DEFTBL(2, BSCSHR.HIRI))
                                    BSCSHR.ADOFLG(0) = -1
                                    BSCSHR.ADOSTR(0) = WrkKey(0)
                                    BSCSHR.ADOFLG(1) = -1
                                    BSCSHR.ADOSTR(1) = WrkKey(1)
                                    BSCSHR.ADOFLG(2) = -1
                                    ' The third HIRI key is fixed at 0, so only that entry under
                                    ' the first two keys is updated.
                                    BSCSHR.ADOSTR(2) = 0
                                    BSCSHR.ADOFLG(3) = 1
                                    BSCSHR.ADOSTR(3) = WrkDtA(1) '請求書発行日
                                    BSCSHR.ADOFLG(4) = 1
                                    ' These values mirror what was just written to JB00. WrkDat(5)
                                    ' went to JB00 position 32 and now goes to HIRI position 4,
                                    ' and WrkDtA(1) went to position 36 and now goes to HIRI
                                    ' position 3.
                                    BSCSHR.ADOSTR(4) = WrkDat(5) '管轄裁判所
                                    BSCSHR.ADOFLG(5) = 1
                                    BSCSHR.ADOSTR(5) = WrkDat(6) '裁判年度
                                    BSCSHR.ADOFLG(6) = 1
                                    BSCSHR.ADOSTR(6) = WrkDtA(0) '出力済フラグ
                                    BSCSHR.ADOFLG(7) = 1
                                    BSCSHR.ADOSTR(7) = WrkDat(3) '依頼日付
                                    BSCSHR.ADOFLG(8) = 1
                                    BSCSHR.ADOSTR(8) = WrkDat(4) '事件種類

                                    'UPDATE
                                    Call ZALBEFENStart.ADO_UPD(BSCSHR.HIRI)
                                End If
                            End If
                        End If

                    Catch ex As Exception
                        ' Any failure from the query or from an ADO_UPD call ends up here. Updates
                        ' that already ran earlier in the block are not reversed by this handler.
                        MsgBox(ex.Message, vbCritical, "エラー")
                    End Try

                    '
                    Cursor.Current = Cursors.Default
                    '
                Case 2      'DELETE処理
                    '
                    Cursor.Current = Cursors.WaitCursor

                    ' One connection and one command object serve all eleven deletes.
                    Using pADOC As New SQLite.SQLiteConnection(ZALBEFENStart.GetConnectionString)
                        pADOC.Open()
                        Using pADOM As SQLite.SQLiteCommand = pADOC.CreateCommand         ' コマンドオブジェクト

                            ' i runs from 1 to 11 and maps one to one onto the JB01 to JB11
                            ' tables.
                            For i = 1 To 11
                                '
                                Select Case i
                                    Case 1 : pFILENO = BSCSHR.JB01     '事件簿サフィックス情報
                                    Case 2 : pFILENO = BSCSHR.JB02     '事件簿項目情報
                                    Case 3 : pFILENO = BSCSHR.JB03     '事件簿候補者情報
                                    Case 4 : pFILENO = BSCSHR.JB04     '事件簿人権派遣情報
                                    Case 5 : pFILENO = BSCSHR.JB05     '事件簿タクシー情報
                                    Case 6 : pFILENO = BSCSHR.JB06     '事件簿会社情報
                                    Case 7 : pFILENO = BSCSHR.JB07     '事件簿会社詳細情報
                                    Case 8 : pFILENO = BSCSHR.JB08     '事件簿立て替え情報
                                    Case 9 : pFILENO = BSCSHR.JB09     '事件簿人証関連 2015.01.13
                                    Case 10 : pFILENO = BSCSHR.JB10     '事件簿人証金額
                                    Case 11 : pFILENO = BSCSHR.JB11     '事件簿経費
                                End Select

                                'お取引先以外に紐づくデータを削除
                                ' SQL文の作成
                                mSQL = ""
                                ' Table and column names are concatenated from BSCSHR definitions,
                                ' while the key values themselves go in as parameters.
                                mSQL = mSQL & "DELETE "
                                mSQL = mSQL & "  FROM " & BSCSHR.FILTBL(pFILENO)
                                ' All four keys must match, so rows under the same first two keys
                                ' but a different WrkKey(2) or WrkKey(3) survive.
                                mSQL = mSQL & "  WHERE " & BSCSHR.FILITM(pFILENO, 0) & " = @KEY0"
                                mSQL = mSQL & "    AND " & BSCSHR.FILITM(pFILENO, 1) & " = @KEY1"
                                mSQL = mSQL & "    AND " & BSCSHR.FILITM(pFILENO, 2) & " = @KEY2"
                                mSQL = mSQL & "    AND " & BSCSHR.FILITM(pFILENO, 3) & " = @KEY3"

                                pADOM.CommandText = mSQL
                                ' The command is reused on every pass, so without Clear the @KEY
                                ' parameters would be added again on each iteration.
                                pADOM.Parameters.Clear()
                                pADOM.Parameters.AddWithValue("@KEY0", If(CStr(WrkKey(0)), ""))
                                pADOM.Parameters.AddWithValue("@KEY1", If(CStr(WrkKey(1)), ""))
                                pADOM.Parameters.AddWithValue("@KEY2", If(CStr(WrkKey(2)), ""))
                                pADOM.Parameters.AddWithValue("@KEY3", If(CStr(WrkKey(3)), ""))

                                ' This block has no Try, so an exception from any delete reaches
                                ' the caller, and tables later in the loop are not touched.
                                pADOM.ExecuteNonQuery()

                            Next
                        End Using
                    End Using

                    ' bSiken becomes True when no JB01 row is left under the first two keys. Only
                    ' then are the parent JB00 row and its HIRI and HKOU rows removed.
                    Dim bSiken As Boolean = False

                    Using pADOC As New SQLite.SQLiteConnection(ZALBEFENStart.GetConnectionString)
                        pADOC.Open()
                        Using pADOM As SQLite.SQLiteCommand = pADOC.CreateCommand         ' コマンドオブジェクト

                            ' SQL文の作成
                            pSQL = ""
                            ' With GROUP BY, a key pair that has no rows returns no row at all
                            ' rather than a count of 0. That case is handled by the HasRows check
                            ' further down.
                            pSQL = pSQL & vbCrLf & "SELECT "
                            pSQL = pSQL & vbCrLf & "  COUNT(*) AS KENSU "
                            pSQL = pSQL & vbCrLf & "  FROM " & BSCSHR.FILTBL(BSCSHR.JB01)
                            pSQL = pSQL & vbCrLf & "  WHERE " & BSCSHR.FILITM(BSCSHR.JB01, 0) & " = @KEY0"
                            pSQL = pSQL & vbCrLf & "    AND " & BSCSHR.FILITM(BSCSHR.JB01, 1) & " = @KEY1"
                            pSQL = pSQL & vbCrLf & "  GROUP BY " & BSCSHR.FILITM(BSCSHR.JB01, 0) & "," & BSCSHR.FILITM(BSCSHR.JB01, 1)

                            pADOM.CommandText = pSQL
                            pADOM.Parameters.Clear()
                            pADOM.Parameters.AddWithValue("@KEY0", If(CStr(WrkKey(0)), ""))
                            pADOM.Parameters.AddWithValue("@KEY1", If(CStr(WrkKey(1)), ""))
                            Using pADOR As SQLite.SQLiteDataReader = pADOM.ExecuteReader
                                If pADOR.HasRows Then
                                    pADOR.Read()
                                    ' A count that is null or zero is treated the same as no rows.
                                    If pADOR("KENSU") Is DBNull.Value Then
                                        bSiken = True
                                    ElseIf pADOR("KENSU") = 0 Then
                                        bSiken = True
                                    End If
                                Else
                                    ' With no grouped row, no JB01 entry remains under these two
                                    ' keys. For example, if the last suffix row was just deleted
                                    ' above, the parent is removed next.
                                    bSiken = True
                                End If
                            End Using

                            ' If another suffix row still exists under the same first two keys
                            ' (say a count of 2 before the delete and 1 after), JB00, HIRI and
                            ' HKOU are all kept.
                            If bSiken Then
                                'お取引先マスターを削除
                                ' SQL文の作成
                                mSQL = ""
                                mSQL = mSQL & "DELETE "
                                ' This deletes the JB00 row keyed by the first two keys only.
                                mSQL = mSQL & "  FROM " & BSCSHR.FILTBL(BSCSHR.JB00)
                                mSQL = mSQL & "  WHERE " & BSCSHR.FILITM(BSCSHR.JB00, 0) & " = @KEY0"
                                mSQL = mSQL & "    AND " & BSCSHR.FILITM(BSCSHR.JB00, 1) & " = @KEY1"

                                pADOM.CommandText = mSQL
                                pADOM.Parameters.Clear()
                                pADOM.Parameters.AddWithValue("@KEY0", If(CStr(WrkKey(0)), ""))
                                pADOM.Parameters.AddWithValue("@KEY1", If(CStr(WrkKey(1)), ""))

                                pADOM.ExecuteNonQuery()

                                'このお取引先に紐づく発行日があれば削除
                                ' SQL文の作成
                                mSQL = ""
                                mSQL = mSQL & vbCrLf & "DELETE"
                                ' Unlike the save path, this matches only two keys, so every HIRI
                                ' row under them is removed, whatever its third key.
                                mSQL = mSQL & vbCrLf & $"  FROM {BSCSHR.FILTBL(BSCSHR.HIRI)}"
                                mSQL = mSQL & vbCrLf & $" WHERE {BSCSHR.FILITM(BSCSHR.HIRI, 0)} = @KEY0"
                                mSQL = mSQL & vbCrLf & $"   AND {BSCSHR.FILITM(BSCSHR.HIRI, 1)} = @KEY1"

                                pADOM.CommandText = mSQL
                                pADOM.Parameters.Clear()
                                pADOM.Parameters.AddWithValue("@KEY0", If(CStr(WrkKey(0)), ""))
                                pADOM.Parameters.AddWithValue("@KEY1", If(CStr(WrkKey(1)), ""))

                                pADOM.ExecuteNonQuery()

                                'このお取引先の共有
                                ' SQL文の作成
                                mSQL = ""
                                mSQL = mSQL & vbCrLf & "DELETE"
                                ' HKOU rows under the same two keys go as well, so the parent
                                ' leaves nothing behind in these three tables.
                                mSQL = mSQL & vbCrLf & $"  FROM {BSCSHR.FILTBL(BSCSHR.HKOU)}"
                                mSQL = mSQL & vbCrLf & $" WHERE {BSCSHR.FILITM(BSCSHR.HKOU, 0)} = @KEY0"
                                mSQL = mSQL & vbCrLf & $"   AND {BSCSHR.FILITM(BSCSHR.HKOU, 1)} = @KEY1"

                                pADOM.CommandText = mSQL
                                pADOM.Parameters.Clear()
                                pADOM.Parameters.AddWithValue("@KEY0", If(CStr(WrkKey(0)), ""))
                                pADOM.Parameters.AddWithValue("@KEY1", If(CStr(WrkKey(1)), ""))

                                pADOM.ExecuteNonQuery()
                            End If

                        End Using

                    End Using
                    '
                    Cursor.Current = Cursors.Default
                    '
            End Select
            '
        End If

    End Sub
    '************************************************************
    '　 関数名 ： KOM_GET
    '　 機能   ： 共通マスターファイル索引処理
    '************************************************************
    Private Function KOM_GET(SW As Integer, HosyuCD As String, KeyCode As String) As Integer
        '
        Dim pSQL As String = ""
        ' The return code is 0 when a matching row was read and 1 when no row matched or any
        ' exception occurred.
        Dim IRSts As Integer = 0
        '
        Try
            '
            Using pADOC As New SQLite.SQLiteConnection(ZALBEFENStart.GetConnectionString)
                ' The connection is opened per call, so KOM_GET can run on its own, apart from
                ' DAT_PUT.
                pADOC.Open()
                Using pADOM As SQLite.SQLiteCommand = pADOC.CreateCommand         ' コマンドオブジェクト
                    '
                    pSQL = ""
                    pSQL = pSQL & vbCrLf & "Select "                                                                                             '
                    ' IFNULL turns nulls into '', and each alias repeats the column name, so the
                    ' reader lookup by FILITM name below finds the column.
                    pSQL = pSQL & vbCrLf & "   " & "IFNULL(" & BSCSHR.FILITM(BSCSHR.MKOM, 0) & "," & "''" & ")" & " AS " & "'" & BSCSHR.FILITM(BSCSHR.MKOM, 0) & "'" '
                    pSQL = pSQL & vbCrLf & "  ," & "IFNULL(" & BSCSHR.FILITM(BSCSHR.MKOM, 1) & "," & "''" & ")" & " AS " & "'" & BSCSHR.FILITM(BSCSHR.MKOM, 1) & "'" '
                    pSQL = pSQL & vbCrLf & "  ," & "IFNULL(" & BSCSHR.FILITM(BSCSHR.MKOM, 2) & "," & "''" & ")" & " AS " & "'" & BSCSHR.FILITM(BSCSHR.MKOM, 2) & "'" '
                    pSQL = pSQL & vbCrLf & "  ," & "IFNULL(" & BSCSHR.FILITM(BSCSHR.MKOM, 3) & "," & "''" & ")" & " AS " & "'" & BSCSHR.FILITM(BSCSHR.MKOM, 3) & "'" '
                    pSQL = pSQL & vbCrLf & "  FROM " & BSCSHR.FILTBL(BSCSHR.MKOM)                                                                 '共通マスター
                    pSQL = pSQL & vbCrLf & "  WHERE " & BSCSHR.FILITM(BSCSHR.MKOM, 0) & " = @SW"                                             '補修区分
                    pSQL = pSQL & vbCrLf & "    AND " & BSCSHR.FILITM(BSCSHR.MKOM, 1) & " = @HOSYUCD"                                    '補修コード
                    pSQL = pSQL & vbCrLf & "    AND " & BSCSHR.FILITM(BSCSHR.MKOM, 2) & " = @KEYCODE"                                    'キーコード
                    '
                    pADOM.CommandText = pSQL
                    ' SW is sent as text, so it has to match the stored classification value as a
                    ' string.
                    pADOM.Parameters.AddWithValue("@SW", CStr(SW))
                    pADOM.Parameters.AddWithValue("@HOSYUCD", If(HosyuCD, ""))
                    pADOM.Parameters.AddWithValue("@KEYCODE", If(KeyCode, ""))
                    ' When more than one row matches, only the first row read is used.
                    Using pADOR As SQLite.SQLiteDataReader = pADOM.ExecuteReader
                        If pADOR.HasRows Then
                            '
                            IRSts = 0
                            pADOR.Read()

                            ' With SW 0 the value goes into WrkKey(4), which DAT_PUT saves into
                            ' JB01 position 23 when WrkKey(3) is "90" or higher. Any other SW
                            ' shows it in LblDsp(0) instead.
                            If SW = 0 Then
                                WrkKey(4) = Trim(pADOR(BSCSHR.FILITM(BSCSHR.MKOM, 3)))
                            Else
                                ' Trim removes surrounding spaces from the value before it is
                                ' shown.
                                LblDsp(0).Text = Trim(pADOR(BSCSHR.FILITM(BSCSHR.MKOM, 3)))
                            End If
                            '
                        Else
                            '
                            IRSts = 1
                            '
                        End If
                        '
                    End Using
                    '
                End Using
            End Using
            '
        Catch ex As Exception
            '
            IRSts = 1
        End Try
        '
        Return (IRSts)
        '
    End Function
End Class
