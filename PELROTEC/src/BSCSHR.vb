' Holds program-wide constants and Shared state: menu tables, table-name lists and the index
' fields resolved from them, print parameters, and fixed name arrays used for lookup by code. It
' also has a few Shared helpers. FILLB0_SET turns the loaded FILTBL names into the table index
' fields, so FILTBL and FILMAX must be filled before it runs. SedKeyInput builds user32 INPUT
' records from keyEvents and sends them as synthetic keystrokes. Sel_Set and Focus_Set work on any
' control through late binding. Round_fnc truncates, rounds up or rounds half away from zero to a
' digit position given by a signed exponent.
Imports System.Runtime.InteropServices

Public Class BSCSHR

 '**************************************************************
 'システム定数
 Public Const FUL_PASS As String = "BSCKANRI"
 Public Const errDBConncrt As Integer = 1
 Public Const errPathExists As Integer = 2
 Public Const errTsffile As Integer = 3
 Public Const errKaiget As Integer = 4
 Public Const errKanget As Integer = 5
 Public Const errLocget As Integer = 6

 '**************************************************************
 'メニュー情報
 Public Structure MENU00

    ''' <summary>
    ''' Each array field below holds one entry per menu function. They are parallel, so an index
    ''' into one refers to the same function in all of them.
    ''' </summary>
    Public PAGENAM As String
    Public FNCNA1 As String()      'ファンクション名１
    Public FNCNA2 As String()      'ファンクション名２
    Public FNCIMG As String()      'ファンクション画像
    Public EXENAM As String()      '実行番号
    Public PRGNAM As String()      'プログラムＩＤ
    Public PGTYPE As Integer()     'プログラムタイプ(1:Window 2:Access)
    Public ACCKEY As String()      'アクセスキー(アクセス用)
    Public KENGEN As Integer()

 End Structure
 ''' <summary>
 ''' Holds one MENU00 per menu page. The arrays inside each element are not sized here.
 ''' </summary>
 Public Shared MENUTBL() As MENU00

 Public Shared FILITM(,) As String
 ''' <summary>
 ''' Table names that FILLB0_SET matches after trimming. It reads indexes 0 through FILMAX, so the
 ''' array needs at least FILMAX + 1 elements.
 ''' </summary>
 Public Shared FILTBL() As String
 Public Shared TMPTBL() As String
 Public Shared ADOSTR() As String
 Public Shared ADOFLG() As Integer
 ''' <summary>
 ''' Highest index read from FILTBL, inclusive, not a count.
 ''' </summary>
 Public Shared FILMAX As Integer

 '**************************************************************
 '初期処理
 Public Const ITMMAX As Integer = 256
 Public Shared DEFTBL(,) As String
 Public Shared DEFITM(,,) As String

 Public Structure SetDef
    Public Set01 As Integer
    Public Set02 As Integer
    Public Set03 As Decimal
    Public Set04 As Decimal
    Public Set05 As Integer
    Public Set06 As Integer
    Public Set07 As Integer
    Public Set08 As String
 End Structure
 'SetDef.Set01 の入力区分（ChkKpsSub）: 0 = 文字
 Public Enum SetKbn
    set_chr = 0
 End Enum

 <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Auto)> Public Structure keyEvents              'キーイベント定義
    Dim kCode As Integer
    Dim kFrg As Short                    '0:down 1:up
 End Structure
 Public Shared KillKaiFlg As Integer

 '**************************************************************
 'ファイル設定
 Public Shared mFileName As String
 Public Shared mFileName2 As String
 Public Shared mFileName3 As String
 Public Shared mFileName4 As String
 Public Shared mFileName5 As String
 Public Shared uFileName As String
 Public Shared sFileName As String
 Public Shared sFileName2 As String

 '****************************************
 'コンスタント関連
 Public Const G_KAI_TTL As String = "会社マスタ一覧表"
 Public Shared mFileNameH() As String

 '****************************************
 'ログイン
 Public Const V_EMPTY As Integer = 0
 Public Const V_NULL As Integer = 1
 Public Const V_INTEGER As Integer = 2
 Public Const V_LONG As Integer = 3
 Public Const V_SINGLE As Integer = 4
 Public Const V_DOUBLE As Integer = 5
 Public Const V_CURRENCY As Integer = 6
 Public Const V_DATE As Integer = 7
 Public Const V_STRING As Integer = 8
 Public Const Bfr As Integer = 0
 Public Const Aft As Integer = 1
 Public Const Buf As Integer = 2
 Public Const rDown As Integer = 0
 Public Const rUp As Integer = 1
 Public Const rOff As Integer = 2
 Public Const rHknHsu As Integer = 3

 ''' <summary>
 ''' Each field is the position of its table's name in FILTBL. FILLB0_SET assigns them. Until then,
 ''' or if the name is absent, the field keeps its previous value, which starts at 0 and is itself a
 ''' valid index.
 ''' </summary>
 Public Shared MACC As Integer           'アクセステーブル
 Public Shared KKAN As Integer           '管理情報
 Public Shared KKAI As Integer           '会社情報
 Public Shared MTNT As Integer           'ユーザー情報
 Public Shared MGIN As Integer           '銀行情報
 Public Shared MKOM As Integer           '項目
 Public Shared MTNK As Integer           '単価
 Public Shared MSTK As Integer           '標準価格
 Public Shared MTTK As Integer           '建替単価
 Public Shared MITD As Integer           '移動
 Public Shared JB00 As Integer           '事件簿１表紙
 Public Shared JB01 As Integer           '事件簿１家屋
 Public Shared JB02 As Integer           '事件簿２内容１
 Public Shared JB03 As Integer           '事件簿２内容２
 Public Shared JB04 As Integer           '事件簿２内容３
 Public Shared JB05 As Integer           '事件簿２内容４
 Public Shared JB06 As Integer           '事件簿２内容５６
 Public Shared JB07 As Integer           '事件簿２内容７
 Public Shared JB08 As Integer           '事件簿２内容８
 Public Shared JB09 As Integer           '事件簿２内容９
 Public Shared JB10 As Integer           '事件簿３内容10
 Public Shared JB11 As Integer           '事件簿３内容11
 Public Shared JGIN As Integer           '銀行情報
 Public Shared HKOU As Integer           'イベントテーブル
 Public Shared HIRI As Integer           'イベントテーブル

 '****************************************
 '銀行情報
 Public Const MAXBNK As Integer = 5      '銀行情報


 '****************************************
 '見積書，請求書、納品書、領収書，購入申込書印刷
 Public Const TblCnt As Integer = 33     '（リスト定義数）
 Public Const TblCnt2 As Integer = 8     '（リスト定義数）
 Public Shared PrtSeiGinkou As List(Of List(Of String))
 Public Structure IRAI00
    Public SyrNendo As String
    Public No As String
    Public NAME1 As String
    Public KEISYO1 As String
    Public AlgKbn1 As Integer
    Public NAME2 As String
    Public KEISYO2 As String
    Public AlgKbn2 As Integer
    Public BunRitu As Integer
 End Structure
 Public Shared PrtIrai As List(Of List(Of IRAI00))
 Public Shared PrtToPage As Long
 Public Shared PrtFromPage As Long
 Public Shared PrtSwitch(10) As Integer      'トップシート表示項目選択用（未使用）
 Public Shared PrtOutFlg As Integer
 Public Shared PrtType As Integer
 Public Shared PrtPrg As String
 Public Shared PrtMode As Integer
 Public Shared PrtStp As Integer
 Public Shared PrtKbn As Integer
 Public Shared PrtKbn1 As Integer
 Public Shared PrtKbn2 As Integer
 Public Shared PrtKbn3 As Integer
 Public Shared PrtKbn4 As Integer
 Public Shared PrtKbn5 As Integer
 Public Shared PrtKbn6 As Integer
 Public Shared PrtKbn7 As Integer
 Public Shared PrtKbn8 As Integer
 Public Shared PrtCod As String
 Public Shared PrtCod1 As String
 Public Shared PrtCod2 As String
 Public Shared PrtCod3 As String
 Public Shared PrtCod4 As String
 Public Shared PrtCod5 As String
 Public Shared PrtCod6 As String
 Public Shared PrtCod7 As String
 Public Shared PrtCod8 As String
 Public Shared PrtCod9 As String
 Public Shared PrtScd As String
 Public Shared PrtEcd As String
 Public Shared PrtScd1 As String
 Public Shared PrtEcd1 As String
 Public Shared PrtScd2 As String
 Public Shared PrtEcd2 As String
 Public Shared PrtScd3 As String
 Public Shared PrtEcd3 As String
 Public Shared PrtScd4 As String
 Public Shared PrtEcd4 As String
 Public Shared PrtScd5 As String
 Public Shared PrtEcd5 As String
Public Shared PrtScd6 As String
Public Shared PrtEcd6 As String
Public Shared PrtScd7 As String
Public Shared PrtEcd7 As String
Public Shared PrtScd8 As String
Public Shared PrtEcd8 As String
Public Shared PrtYmd As String
Public Shared PrtYmd1 As String
Public Shared PrtYmd2 As String
Public Shared PrtYmd3 As String
Public Shared PrtSymd As String
Public Shared PrtEymd As String
Public Shared PrtSymd1 As String
Public Shared PrtEymd1 As String
Public Shared PrtSymd2 As String
Public Shared PrtEymd2 As String
Public Shared PrtSymd3 As String
Public Shared PrtEymd3 As String
Public Shared PrtShms As String
Public Shared PrtEhms As String
Public Shared PrtBusu As Long
Public Shared PrtKin As Decimal
Public Shared PrtDan As Long
Public Shared PrtRetu As Long
Public Shared PrtCdList As List(Of String)
Public Shared PrtDateList As List(Of String)
Public Shared CnvFile As String
Public Shared OutKbn As Integer

 '****************************************
 '表紙印刷
 Public Shared FormHandle As Long
 Public Shared G_RPT_TTL As String
 Public Shared G_FIL_NAM As String
 ''' <summary>
 ''' Message suffixes for printing, preview and CSV output, in that order at indexes 0 to 2.
 ''' </summary>
 Public Shared PrtModeMsg() As String = {"を印刷中です。", "をﾌﾟﾚﾋﾞｭｰ中です。", "をCSV出力中です。"}

 '****************************************
 '物件種別
 Public Shared HousyuNam() As String = {"土地", "建物"}
 ''' <summary>
 ''' Indexed directly by area code. Codes 0 and 6 to 8 give an empty string, and code 9 is the last
 ''' entry.
 ''' </summary>
 Public Shared TiikiNam() As String = {"", "耕地", "村落地(原野)", "準市街地", "市街地", "過疎市街地", "", "", "", "その他"}
 Public Shared HoujinNam() As String = {"", "法人", "個人"}

 '//////////////////////////////////
 '和暦関連
 Public Const cstEraName As String = "(0:西暦、S:昭和、H:平成、R:令和)"
 Public Shared PrtNonScale As Integer = 0

 '****************************************************************************
 ' ファイル番号設定[FILLB0_SET]
 ' 機能説明: ファイル名からテーブル番号を設定
 '****************************************************************************
 Public Shared Sub FILLB0_SET()
    Dim i As Integer

    ' The loop bound is inclusive, so FILTBL(FILMAX) is also checked.
    For i = 0 To FILMAX
        ' The match is case-sensitive and ignores surrounding spaces. Unknown names are skipped.
        ' If a name occurs twice, the later index wins.
        Select Case Trim(FILTBL(i))
            Case "ACCESS"
                MACC = i
            Case "KANRI"
                KKAN = i
            Case "KAISYA"
                KKAI = i
            Case "TANTO"
                MTNT = i
            Case "GINKOU"
                MGIN = i
            Case "KOUMOKU"
                MKOM = i
            Case "TANKA"
                MTNK = i
            Case "STANKA"
                MSTK = i
            Case "TATEKAE"
                MTTK = i
            Case "INTRODU"
                MITD = i
            Case "JIKENBO00"
                JB00 = i
            Case "JIKENBO01"
                JB01 = i
            Case "JIKENBO02"
                JB02 = i
            Case "JIKENBO03"
                JB03 = i
            Case "JIKENBO04"
                JB04 = i
            Case "JIKENBO05"
                JB05 = i
            Case "JIKENBO06"
                JB06 = i
            Case "JIKENBO07"
                JB07 = i
            Case "JIKENBO08"
                JB08 = i
            Case "JIKENBO09"
                JB09 = i
            Case "JIKENBO10"
                JB10 = i
            Case "JIKENBO11"
                JB11 = i
            Case "HsuKou"
                HKOU = i
            Case "HsuIrai"
                HIRI = i
        End Select
    Next

 End Sub

 '****************************************************************************
 ' キーイベント処理[SetkeyInput]
 ' 機能   :
 ' 返り値 : 完了状況
 ' 機能説明: key event処理
 ' 備考   :
 '****************************************************************************
 Public Shared Sub SedKeyInput(ByVal wkey() As keyEvents)
    Dim i As Integer
    ' A single-element array gives 0 here, so exactly one INPUT is built.
    Dim wKeyMax As Integer = wkey.GetUpperBound(0)
    Dim wInput As INPUT() = New INPUT(wKeyMax) {}

    For i = 0 To wKeyMax
        ' A type of 1 marks each record as keyboard input, so the union is read as KEYBDINPUT.
        wInput(i).type = 1
        wInput(i).ki.wVk = wkey(i).kCode
        ' Mapping type 0 converts the virtual-key code to its hardware scan code, which is sent
        ' along with the virtual key.
        wInput(i).ki.wScan = MapVirtualKey(wkey(i).kCode, 0)
        ' Flag 1 is the extended-key flag, and 3 adds key-up to it. Any kFrg other than 0 or 1
        ' leaves dwFlags at 0, which means a plain key-down. For example, passing {Shift down, A
        ' down, A up, Shift up} produces four records in that order.
        Select Case wkey(i).kFrg                                '0:down 1:up
            Case rDown
                wInput(i).ki.dwFlags = 1
            Case rUp
                wInput(i).ki.dwFlags = 3
        End Select
    Next

    ' All records go in one call, so the events are injected in array order. The marshalled struct
    ' size is passed as cbsize and must equal the INPUT size user32 expects.
    SendInput(wInput.Length(), wInput, Marshal.SizeOf(GetType(INPUT)))

 End Sub
    <DllImport("user32.dll", CharSet:=CharSet.Auto)> Private Shared Function SendInput(
        ByVal nInputs As Integer,
        ByVal pInputs As INPUT(),
        ByVal cbsize As Integer) As Integer
    End Function

 <DllImport("user32.dll", CharSet:=CharSet.Auto)> Private Shared Function MapVirtualKey(
        ByVal wCode As Integer,
        ByVal wMapType As Integer) As Integer
    End Function

 ''' <summary>
 ''' Size is fixed at 28 bytes, so Marshal.SizeOf reports that value for cbsize, not just the sum of
 ''' the declared fields.
 ''' </summary>
 <StructLayout(LayoutKind.Sequential, Size:=28)> Private Structure INPUT
    Dim type As Int32
    Dim ki As KEYBDINPUT
 End Structure

 <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Auto)> Private Structure KEYBDINPUT
    Dim wVk As Int16
    Dim wScan As Int16
    Dim dwFlags As Int32
    Dim time As Int32
    Dim dwExtraInfo As IntPtr
 End Structure

 ''' <summary>
 ''' Late-bound on Object, so this works for any control with SelectionStart, SelectionLength and
 ''' Text. It selects the whole text.
 ''' </summary>
 Public Shared Sub Sel_Set(ByVal objRcv As Object)
    With objRcv
        .SelectionStart = 0
        .SelectionLength = Len(.Text)
    End With
 End Sub

 ''' <summary>
 ''' The control is enabled first, because focus cannot move to a disabled control. Focus and select
 ''' then follow, in that order.
 ''' </summary>
 Public Shared Sub Focus_Set(ByVal objRcv As Object)
    With objRcv
        .Enabled = True
        .Focus()
        .select
    End With
 End Sub

 ''' <summary>
 ''' SW chooses the mode (rDown, rUp, rOff, rHknHsu), and intKETA is a power of ten where negative
 ''' means decimal places. For example, -2 keeps hundredths and 1 works in tens. Any other SW
 ''' returns 0.
 ''' </summary>
 Public Shared Function Round_fnc(ByVal SW As Long, ByVal decVALUE As Decimal, ByVal intKETA As Integer) As Decimal

    Dim decRtnVALUE As Decimal                      '戻り値
    ' The sign is flipped, so 10 ^ intKETA_w scales the kept digits up to whole numbers.
    Dim intKETA_w As Integer = intKETA * -1         '有効桁数
    Dim intREVKETA_w As Integer                     '有効桁数のマイナス値（切上げ時に使用）
    Dim decSGN_w As Decimal                         '符号
    Dim calc_w As Double                            '計算用(切上げ時)
    Dim dblCNVKETA_w As Double                      '編集用変数(四捨五入時)

    Select Case SW
        Case rDown          '01:切り捨てる
            ' With intKETA = -2, 1.239 becomes 123.9, is truncated to 123 and divided back to
            ' 1.23. Negatives truncate toward zero, so -1.239 gives -1.23.
            decRtnVALUE = Math.Truncate(CDbl(decVALUE) * (10 ^ intKETA_w)) / (10 ^ intKETA_w)

        Case rUp          '02:切り上げる
            ' 符号を補完
            If decVALUE < 0 Then
                decSGN_w = -1
            Else
                decSGN_w = 1
            End If


            ' For decimal places, the value is first truncated one digit past the target, then
            ' rounded up. With intKETA = -1, 1.23 gives 123, then 12.3, then 13, so 1.3. Likewise
            ' 1.201 gives 120, then 12, so 1.2, because only the next digit is looked at.
            If intKETA_w > 0 Then
                '１０　１．１　を　２　になおす

                decRtnVALUE = Math.Ceiling((Math.Truncate(CDbl(Math.Abs(decVALUE)) * (10 ^ (intKETA_w + 1)))) / 10) / (10 ^ intKETA_w) * CDbl(decSGN_w)
            Else
                ' For whole-number positions, the value rounds up directly. With intKETA = 1, 1231
                ' gives 123.1, then 124, so 1240. The magnitude is rounded and the sign reapplied,
                ' so -1231 gives -1240.
                decRtnVALUE = Math.Ceiling(CDbl(Math.Abs(decVALUE)) * 10 ^ (intKETA_w)) / 10 ^ (intKETA_w) * CDbl(decSGN_w)
            End If


        Case rOff          '03:四捨五入する
            ' This uses intKETA with its own sign, so the value is divided, not multiplied, by the
            ' same power.
            dblCNVKETA_w = 10 ^ intKETA
            decRtnVALUE = decVALUE / (dblCNVKETA_w)
            ' Adding half with the value's sign and then truncating rounds halves away from zero.
            ' With intKETA = -2, 1.235 gives 123.5, then 124, so 1.24, and -1.235 gives -1.24.
            decRtnVALUE = Math.Truncate(decRtnVALUE + 0.5 * Math.Sign(decRtnVALUE))
            decRtnVALUE = decRtnVALUE * (dblCNVKETA_w)

        Case rHknHsu          '04:端数保険料用 少数点は一律　四捨五入

            ' intKETA is not used in this mode. Adding 0.49 and truncating moves a value up only
            ' from a fraction of .51. For example, 2.51 gives 3 and 2.50 gives 2. Negative values
            ' truncate toward zero, so -2.6 gives -2.
            decRtnVALUE = Math.Truncate(CDbl(decVALUE + 0.49))

    End Select

    ' Every branch assigns into a Decimal, so Double results are converted back to Decimal on
    ' return.
    Return decRtnVALUE

 End Function

End Class
