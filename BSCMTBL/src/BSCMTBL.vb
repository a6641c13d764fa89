''' <summary>
''' メニュー定義: the pages of the main menu (WELDETIA) and of the rights screen (BRATATRO.BSCACCF).
''' Each page has 12 slots, F1 to F12. EXENAM is the program started (blank: shown gray), PRGNAM its
''' PgName, PGTYPE 1 a window (○×△), 2 an access-only program (○×), 9 the exit entry, and ACCKEY the
''' ACCESS column 1 value that holds a user's right to the slot.
''' </summary>
Public Class BSCMTBL

    Public Shared Function MENU_SET(ByRef maxMnu As Integer) As Integer
        Dim pages() As String = {"業務メニュー", "管理表印刷メニュー", "設定メニュー"}
        ' page, slot, FNCNA1, FNCNA2, FNCIMG, EXENAM, PRGNAM, PGTYPE, ACCKEY
        Dim items(,) As Object = {
            {0, 0, "事件簿入力", "事件の登録・報酬額の計算", "", "TOTJB01", "TOTJB01", 1, "TOTJB01"},
            {0, 1, "事件簿照会", "事件の検索・請求一覧", "", "TOTDZKM", "TOTDZKM", 2, "TOTDZKM"},
            {0, 2, "報酬額計算書・請求書印刷", "見積書・領収書", "", "TOTPSEI", "TOTPSEI", 2, "TOTPSEI"},
            {0, 11, "処理終了", "", "MnuEnd", "", "", 9, "END"},
            {1, 0, "事件簿", "管理表印刷", "", "TOTPPRT", "TOTPPRT1", 2, "TOTPPRT1"},
            {1, 1, "報酬額集計表", "管理表印刷", "", "TOTPPRT", "TOTPPRT2", 2, "TOTPPRT2"},
            {1, 2, "年間集計表", "管理表印刷", "", "TOTPPRT", "TOTPPRT3", 2, "TOTPPRT3"},
            {1, 3, "紹介者別集計表", "管理表印刷", "", "TOTPPRT", "TOTPPRT4", 2, "TOTPPRT4"},
            {1, 4, "代金受領日一覧表", "管理表印刷", "", "TOTPPRT", "TOTPPRT5", 2, "TOTPPRT5"},
            {2, 0, "基本情報設定", "会社情報・消費税", "", "TOTKKAI", "TOTKKAI", 1, "TOTKKAI"},
            {2, 1, "各種単価設定", "報酬額の単価", "", "TOTMTAN", "TOTMTAN", 1, "TOTMTAN"}}

        maxMnu = pages.Length - 1
        ReDim MENUTBL(maxMnu)
        For p As Integer = 0 To maxMnu
            With MENUTBL(p)
                .PAGENAM = pages(p)
                .FNCNA1 = Enumerable.Repeat("", 12).ToArray()
                .FNCNA2 = Enumerable.Repeat("", 12).ToArray()
                .FNCIMG = Enumerable.Repeat("", 12).ToArray()
                .EXENAM = Enumerable.Repeat("", 12).ToArray()
                .PRGNAM = Enumerable.Repeat("", 12).ToArray()
                .ACCKEY = Enumerable.Repeat("", 12).ToArray()
                .PGTYPE = New Integer(11) {}
                .KENGEN = New Integer(11) {}
            End With
        Next
        For i As Integer = 0 To items.GetUpperBound(0)
            With MENUTBL(items(i, 0))
                .FNCNA1(items(i, 1)) = items(i, 2)
                .FNCNA2(items(i, 1)) = items(i, 3)
                .FNCIMG(items(i, 1)) = items(i, 4)
                .EXENAM(items(i, 1)) = items(i, 5)
                .PRGNAM(items(i, 1)) = items(i, 6)
                .PGTYPE(items(i, 1)) = items(i, 7)
                .ACCKEY(items(i, 1)) = items(i, 8)
            End With
        Next
        Return maxMnu
    End Function

End Class
