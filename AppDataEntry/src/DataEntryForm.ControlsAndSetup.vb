' Sets up and resets a data-entry form whose numeric text boxes are split between two panels. The
' Dat and DtA to DtC rows sit on Panel2, the DtD to DtH rows on Panel3, and JikenKey2 decides
' which panel is shown. Form_Load parses the launch arguments into the JikenKey fields and
' NENJI_KEY, then calls IntSetSub to build the per-field Set arrays, value arrays, prompt table,
' button captions and tab order. It then loads RyoukinControl1, and finally CLR_SUB and DAT_GET
' fill the visible panel. Controls are found by composing names such as "TxtDtB05", and the focus
' handlers recover FocusName and FocusIndex by cutting those names apart, so renaming a control in
' the designer breaks both directions.
Option Strict Off
Option Explicit On

Imports System
Imports PELROTEC.BSCSHR
Imports PELROTEC.BSCSHR.StrConvNum
Imports PELROTEC.BSCSHR.BSCIniFile
Imports PELROTEC.OraDB.OraDB
Imports PELROTEC.ValueData
Imports PELROTEC.ZalbefenToti
Imports PELROTEC.BSCSub
Imports PELROTEC.ZALBEFENStart
Imports PELROTEC.ZALBEFENStart.AppSettings
Imports PELROTEC.ZALBEFENStart.ExecArgment
Partial Public Class DataEntryForm
    Inherits Form

    '----< ｺﾝｽﾄﾗｸﾀ >-------------------------------------------------------------------------------*
    Public Sub New()
        ' Value slots per field group: ten (0 to 9) for each group except DtD, which has four (0
        ' to 3), matching the number of text boxes the accessors below reach. IntSetSub replaces
        ' these arrays with fresh ones of the same sizes, and the Set arrays are created only
        ' there.
        DatValues = New Object(9) {}
        DtAValues = New Object(9) {}
        DtBValues = New Object(9) {}
        DtCValues = New Object(9) {}
        DtDValues = New Object(3) {}
        DtEValues = New Object(9) {}
        DtFValues = New Object(9) {}
        DtGValues = New Object(9) {}
        DtHValues = New Object(9) {}
        ' The parent-width adjustment in VBar_VisibleChanged stays off until some other code sets
        ' this flag.
        GridBarSw = False
        InitializeComponent()
    End Sub
    '----------------------------------------------------------------------------------------------*

    '----< ﾃｷｽﾄﾎﾞｯｸｽｴﾝﾀｰ >-------------------------------------------------------------------------*
    Private Sub CtrlEnterEvent(ByVal sender As Object, ByVal e As System.EventArgs)
        If TypeOf sender Is Windows.Forms.TextBox Then
            Dim tbx As Windows.Forms.TextBox = DirectCast(sender, Windows.Forms.TextBox)

            ' Control names follow "Txt", a three-letter group and a two-digit index, so
            ' "TxtDtB05" gives FocusName "DtB" and FocusIndex 5. A name with a non-numeric tail
            ' makes Integer.Parse throw.
            FocusName = sender.name.ToString.Substring(3, 3)
            FocusIndex = Integer.Parse(sender.name.ToString.Substring(6))
            sender.BackColor = Color.FromArgb(255, 255, 144)
            ' The prompt for the focused box comes from ctlInpMsg, keyed by the full control name.
            ' A name missing from the table yields Nothing, which leaves the message label empty,
            ' and IntSetSub must have run first or the table does not exist.
            LblMsg(0).Text = ctlInpMsg(sender.name)
            ' TxtSetSub is called with mode 0 here on entry and with mode 1 on leave and in
            ' CLR_SUB, so the two calls for a field stay paired.
            TxtSetSub(FocusName, FocusIndex, 0)
            DirectCast(sender, Windows.Forms.TextBox).SelectAll()
            ' Marks that focus has just arrived, so CtrlTextMouseDownEvent can repeat the
            ' select-all on the click that gave the focus.
            tbx.Tag = True
            FNC_SET()
        End If
    End Sub
    '----------------------------------------------------------------------------------------------*

    '----< ﾃｷｽﾄﾎﾞｯｸｽﾏｳｽﾀﾞｳﾝ >----------------------------------------------------------------------*
    Private Sub CtrlTextMouseDownEvent(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If TypeOf sender Is Windows.Forms.TextBox Then
            Dim tbx As Windows.Forms.TextBox = DirectCast(sender, Windows.Forms.TextBox)
            ' Tag is Nothing for a box that was never entered, and CBool(Nothing) is False, so
            ' nothing happens then. Clearing the flag after the first mouse-down lets later clicks
            ' place the caret normally.
            If CBool(tbx.Tag) Then
                DirectCast(sender, Windows.Forms.TextBox).SelectAll()
                tbx.Tag = False
            End If
        End If
    End Sub
    '----------------------------------------------------------------------------------------------*

    Private Sub CtrlTextLeaveEvent(ByVal sender As Object, ByVal e As System.EventArgs)
        If TypeOf sender Is Windows.Forms.TextBox Then

            FocusName = sender.name.ToString.Substring(3, 3)
            FocusIndex = Integer.Parse(sender.name.ToString.Substring(6))
            ' Restores the white background that CtrlEnterEvent replaced with yellow, using the
            ' same name split into FocusName and FocusIndex before mode 1 is applied.
            sender.BackColor = Color.White
            TxtSetSub(FocusName, FocusIndex, 1)
        End If
    End Sub

    '----< VScrollBarのVisibleChangedイベント >----------------------------------------------------*
    Private Sub VBar_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' While the flag is on, the parent is exactly GridWidth wide with no bar and 17 pixels
        ' wider while the bar is visible.
        If GridBarSw Then
            If DirectCast(sender, VScrollBar).Visible = True Then
                DirectCast(sender, VScrollBar).Parent.Width = GridWidth + 17            '###061221 ADD
            Else
                DirectCast(sender, VScrollBar).Parent.Width = GridWidth                 '###061221 ADD
            End If
        End If
    End Sub
    '----------------------------------------------------------------------------------------------*

    Private Sub LblBak_Click(sender As Object, e As EventArgs)
        ' Example: "LblBak04" gives sInd "04", iInd 4 and, after removing "04" and "Lbl", sNam
        ' "Bak", which maps to the "Dat" group. "LblBkA02" gives "BkA", rewritten to "DtA". Only
        ' the last two characters are taken as the index.
        Dim sInd As String = Strings.Right(sender.name, 2)
        Dim iInd As Integer = Val(sInd)
        Dim sNam As String = sender.name.ToString.Replace(sInd, "").Replace("Lbl", "")

        If sNam = "Bak" Then
            sNam = "Dat"
        Else
            sNam = sNam.Replace("Bk", "Dt")
        End If

        ' The click moves focus only when the matching text box is enabled. CLR_SUB disables every
        ' box, so clicks do nothing until a box is enabled again. CursorControl is reset to 0
        ' before SET_CSR is called.
        If TxtTbCast(sNam, iInd).Enabled Then
            FocusName = sNam
            FocusIndex = iInd
            CursorControl = 0
            SET_CSR()
        End If
    End Sub

    '----< TextBoxコントロール変数定義 >----------------------------------------------------------*
    Private Function TxtDat(ByVal index As Int32) As TextBox
        ' Lookup by composed name: index 5 gives "TxtDat05". The Controls string indexer returns
        ' Nothing when no control has that name, so a bad index shows up later as a null reference
        ' at the caller.
        Return CType(Panel2.Controls("TxtDat" & Format(index, "00")), TextBox)
    End Function

    Private Function TxtDtA(ByVal index As Int32) As TextBox
        Return CType(Panel2.Controls("TxtDtA" & Format(index, "00")), TextBox)
    End Function

    Private Function TxtDtB(ByVal index As Int32) As TextBox
        Return CType(Panel2.Controls("TxtDtB" & Format(index, "00")), TextBox)
    End Function

    Private Function TxtDtC(ByVal index As Int32) As TextBox
        Return CType(Panel2.Controls("TxtDtC" & Format(index, "00")), TextBox)
    End Function

    Private Function TxtDtD(ByVal index As Int32) As TextBox
        ' The DtD to DtH boxes are looked up only on Panel3 and the Dat and DtA to DtC boxes only
        ' on Panel2. A box moved to another container in the designer would no longer be found.
        Return CType(Panel3.Controls("TxtDtD" & Format(index, "00")), TextBox)
    End Function

    Private Function TxtDtE(ByVal index As Int32) As TextBox
        Return CType(Panel3.Controls("TxtDtE" & Format(index, "00")), TextBox)
    End Function

    Private Function TxtDtF(ByVal index As Int32) As TextBox
        Return CType(Panel3.Controls("TxtDtF" & Format(index, "00")), TextBox)
    End Function

    Private Function TxtDtG(ByVal index As Int32) As TextBox
        Return CType(Panel3.Controls("TxtDtG" & Format(index, "00")), TextBox)
    End Function

    Private Function TxtDtH(ByVal index As Int32) As TextBox
        Return CType(Panel3.Controls("TxtDtH" & Format(index, "00")), TextBox)
    End Function
    '----------------------------------------------------------------------------------------------*

    '----< Labelコントロール変数定義 >------------------------------------------------------------*
    Private Function LblDsp(ByVal index As Int32) As Label
        ' The LblDsp labels sit on PnlTop. CLR_SUB fills indexes 0 to 2 with the key pair and the
        ' names from RyoukinControl1.
        Return CType(PnlTop.Controls("LblDsp" & Format(index, "00")), Label)
    End Function

    Private Function LblDpA(ByVal index As Int32) As Label
        Return CType(Panel2.Controls("LblDpA" & Format(index, "00")), Label)
    End Function

    Private Function LblDpB(ByVal index As Int32) As Label
        Return CType(Panel3.Controls("LblDpB" & Format(index, "00")), Label)
    End Function

    Private Function LblDtA(ByVal index As Int32) As Label
        Return CType(Panel2.Controls("LblDtA" & Format(index, "00")), Label)
    End Function

    Private Function LblDtB(ByVal index As Int32) As Label
        Return CType(Panel3.Controls("LblDtB" & Format(index, "00")), Label)
    End Function

    Private Function LblDtC(ByVal index As Int32) As Label
        Return CType(Panel3.Controls("LblDtC" & Format(index, "00")), Label)
    End Function
    '----------------------------------------------------------------------------------------------*

    '----< Commandボタンコントロール変数定義 >----------------------------------------------------*
    Private Function CmdFky(ByVal index As Int32) As Button
        ' Unlike the text boxes, button and label names carry no zero padding: index 3 looks up
        ' "CmdFky3" and index 10 looks up "CmdFky10".
        Return CType(Panel1.Controls("CmdFky" & index.ToString), Button)
    End Function
    '----------------------------------------------------------------------------------------------*

    '----< Labelコントロール変数定義 >------------------------------------------------------------*
    Private Function LblFky(ByVal index As Int32) As Label
        Return CType(Panel1.Controls("LblFky" & index.ToString), Label)
    End Function

    Private Function LblMsg(ByVal index As Int32) As Label
        Return CType(Panel1.Controls("LblMsg" & index.ToString), Label)
    End Function
    '----------------------------------------------------------------------------------------------*

    '----< TextBoxコントロール判定用変数定義 >----------------------------------------------------*
    Private Function TxtTbCast(ByVal name As String, ByVal index As Int32) As TextBox
        ' The panel is chosen by the last letter of the group name. Groups ending in d, e, f, g or
        ' h are on Panel3, and everything else, including "Dat" (ending in t) and "DtA" to "DtC",
        ' is on Panel2. Example: ("DtE", 7) looks up "TxtDtE07" on Panel3.
        Dim s As String = Strings.Right(name, 1).ToLower
        Dim o As Object
        If s = "d" OrElse s = "e" OrElse s = "f" OrElse s = "g" OrElse s = "h" Then
            o = Panel3.Controls(String.Format("Txt{0}{1}", name, Format(index, "00")))
        Else
            o = Panel2.Controls(String.Format("Txt{0}{1}", name, Format(index, "00")))
        End If
        Return CType(o, TextBox)
    End Function
    '----------------------------------------------------------------------------------------------*

    '----< Labelコントロール判定用変数定義 >------------------------------------------------------*
    Private Function LblTbCast(ByVal name As String, ByVal index As Int32) As Label
        Dim o As Object
        ' Labels use a different split: "Bak" and groups ending in a, b or c are looked up on
        ' Panel2, and all others on Panel3.
        If name.Equals("Bak") Then
            o = Panel2.Controls(String.Format("Lbl{0}{1}", name, Format(index, "00")))
        Else
            Dim s As String = Strings.Right(name, 1).ToLower
            If s = "a" OrElse s = "b" OrElse s = "c" Then
                o = Panel2.Controls(String.Format("Lbl{0}{1}", name, Format(index, "00")))
            Else
                o = Panel3.Controls(String.Format("Lbl{0}{1}", name, Format(index, "00")))
            End If
        End If
        Return CType(o, Label)
    End Function
    '----------------------------------------------------------------------------------------------*

    '----< ﾌｫｰﾑﾛｰﾄﾞ >------------------------------------------------------------------------------*
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The command line must be parsed first, because PG_StartUp and every ExeArgument value
        ' read below depend on it.
        PELROTEC.ZALBEFENStart.ArgsGenerate(Environment.CommandLine)
        SetEvent(Me)
        ' A nonzero startup result closes the form, and End then stops the whole process at once,
        ' so nothing after this point runs.
        If PELROTEC.ZALBEFENStart.PG_StartUp(0) <> 0 Then
            End_Sub()
            End
        End If

        ' An empty executable name is accepted only in debug mode, a name starting with "TOTJB"
        ' sets RUNEXENM, and any other name is rejected outside debug mode with a message that the
        ' program was not started correctly. RUNEXENM is later passed to FormClosingFunc when the
        ' form closes.
        Dim sExe As String = PELROTEC.ZALBEFENStart.ExeArgument.ExeName.Trim()
        If PELROTEC.ZALBEFENStart.ExeArgument.ExeName.Trim().Equals("") Then
            If Not PELROTEC.ZALBEFENStart.appSettings.DebugMode Then
                MsgBox("このプログラムは正しく起動されていません。", MsgBoxStyle.Critical)
                End_Sub()
                End
            Else
                RUNEXENM = "TOTJB01.EXE"
            End If
        ElseIf sExe.StartsWith("TOTJB") Then
            RUNEXENM = "TOTJB01"
        ElseIf Not PELROTEC.ZALBEFENStart.appSettings.DebugMode Then
            MsgBox("このプログラムは正しく起動されていません。", MsgBoxStyle.OkOnly)
            End_Sub()
            End
        Else
            PELROTEC.ZALBEFENStart.ExeArgument.PgName = "TOTJB07"
        End If

        ' In debug mode with an empty SendCode1, the keys take fixed values instead of being read
        ' from the arguments.
        If PELROTEC.ZALBEFENStart.appSettings.DebugMode And PELROTEC.ZALBEFENStart.ExeArgument.SendCode1 = "" Then
            JikenKey0 = "2019"
            JikenKey1 = "01112"
            JikenKey2 = "0"
            JikenKey3 = "08"
            NENJI_KEY = 0
        Else
            ' SendCode1 positions are 1-based: 1-4 go to JikenKey0, 5-9 to JikenKey1, 10 to
            ' JikenKey2, and two characters from 11 to JikenKey3. A short string
            ' gives short or empty keys.
            JikenKey0 = Mid(PELROTEC.ZALBEFENStart.ExeArgument.SendCode1, 1, 4)
            JikenKey1 = Mid(PELROTEC.ZALBEFENStart.ExeArgument.SendCode1, 5, 5)
            JikenKey2 = Mid(PELROTEC.ZALBEFENStart.ExeArgument.SendCode1, 10, 1)
            JikenKey3 = Mid(PELROTEC.ZALBEFENStart.ExeArgument.SendCode1, 11, 2)
            If PELROTEC.ZALBEFENStart.ExeArgument.SendCode2 <> "" Then
                ' When SendCode2 is present it must be an integer string, because Integer.Parse
                ' throws on anything else, including stray spaces or letters.
                NENJI_KEY = Integer.Parse(PELROTEC.ZALBEFENStart.ExeArgument.SendCode2)
            Else
                NENJI_KEY = 0
            End If
        End If

        ' A NENJI_KEY of 0 hides the NendoBak and NendoLbl pair, and any other value, negative
        ' included, shows them.
        If NENJI_KEY = 0 Then
            NendoBak.Visible = False
            NendoLbl.Visible = False
        Else
            NendoBak.Visible = True
            NendoLbl.Visible = True
        End If

        ' The keys must be set before this point, because the tab pages, the tooltips chosen in
        ' IntSetSub, RyoukinControl1 and the panel choice all read them.
        PELROTEC.ZalbefenToti.JikenTabPage_Create(TabControl2, JikenKey0, JikenKey1, JikenKey2, JikenKey3, 9)
        _processingKind = 0
        ' IntSetSub has to run before CLR_SUB and before any text box gets focus, since it creates
        ' the Set arrays, the value arrays and the ctlInpMsg table they use.
        IntSetSub()

        ' RyoukinControl1 is loaded before CLR_SUB(0) because CLR_SUB copies its IraiName and
        ' TiikiName into the header labels.
        RyoukinControl1.PageNo = 7
        RyoukinControl1.ReadCode = JikenKey2 & JikenKey3
        RyoukinControl1.KeyNendo = JikenKey0
        RyoukinControl1.KeyNumber = JikenKey1
        RyoukinControl1.Dat_Get(0)

        ' JikenKey2 "0" shows the Panel2 layout and "1" the Panel3 layout. Any other value changes
        ' neither panel's visibility, and CLR_SUB then resets no field either.
        Select Case JikenKey2
            Case "0"
                Panel2.Visible = True
                Panel3.Visible = False
            Case "1"
                Panel2.Visible = False
                Panel3.Visible = True
        End Select

        CLR_SUB(0)
        DAT_GET(JikenKey2, JikenKey3)
        ' Initial focus follows the same choice, but any value other than "1" falls to TxtDat(0).
        Me.ActiveControl = If(JikenKey2 = "1", TxtDtD(0), TxtDat(0))
    End Sub
    '----------------------------------------------------------------------------------------------*

    '----< ﾌｫｰﾑｸﾛｰｽﾞ >-----------------------------------------------------------------------------*
    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' FormClosingFunc receives the RUNEXENM chosen in Form_Load, and the arrays are released
        ' only after it returns.
        PELROTEC.ZALBEFENStart.FormClosingFunc(Me, RUNEXENM)
        SetDat = Nothing
        DatValues = Nothing
        SetDtA = Nothing
        DtAValues = Nothing
        SetDtB = Nothing
        DtBValues = Nothing
        SetDtC = Nothing
        DtCValues = Nothing
        SetDtD = Nothing
        DtDValues = Nothing
        SetDtE = Nothing
        DtEValues = Nothing
        SetDtF = Nothing
        DtFValues = Nothing
        SetDtG = Nothing
        DtGValues = Nothing
        SetDtH = Nothing
        DtHValues = Nothing
    End Sub
    '----------------------------------------------------------------------------------------------*

    Private Sub End_Sub()
        ' Close raises FormClosing, so the cleanup there also runs on the startup failure paths
        ' before End.
        Me.Close()
    End Sub

    '----< 初期設定 >------------------------------------------------------------------------------*
    Private Sub IntSetSub()
        ' Clearing and then re-creating gives fresh arrays on every call, with no contents carried
        ' over from a previous call.
        SetDat = Nothing
        DatValues = Nothing
        SetDtA = Nothing
        DtAValues = Nothing
        SetDtB = Nothing
        DtBValues = Nothing
        SetDtC = Nothing
        DtCValues = Nothing
        SetDtD = Nothing
        DtDValues = Nothing
        SetDtE = Nothing
        DtEValues = Nothing
        SetDtF = Nothing
        DtFValues = Nothing
        SetDtG = Nothing
        DtGValues = Nothing
        SetDtH = Nothing
        DtHValues = Nothing

        ' Index ranges mirror the text boxes: ten entries for each group and four for DtD.
        ReDim SetDat(9)
        ReDim SetDtA(9)
        ReDim SetDtB(9)
        ReDim SetDtC(9)
        ReDim SetDtD(3)
        ReDim SetDtE(9)
        ReDim SetDtF(9)
        ReDim SetDtG(9)
        ReDim SetDtH(9)

        ReDim DatValues(9)
        ReDim DtAValues(9)
        ReDim DtBValues(9)
        ReDim DtCValues(9)
        ReDim DtDValues(3)
        ReDim DtEValues(9)
        ReDim DtFValues(9)
        ReDim DtGValues(9)
        ReDim DtHValues(9)

        ' Each Panel2 row has four settings in column order Dat, DtA, DtB and DtC. Only Set03,
        ' Set04, Set06 and Set08 differ between the columns.
        Dim i As Integer
        For i = 0 To 9
            With SetDat(i)
                .Set01 = 1
                .Set02 = 11
                .Set03 = 0D
                .Set04 = 999999.99D
                .Set05 = 0
                .Set06 = 0
                .Set07 = 6
                .Set08 = "9082,."
            End With
            With SetDtA(i)
                .Set01 = 1
                .Set02 = 11
                .Set03 = -999D
                .Set04 = 999D
                .Set05 = 0
                .Set06 = 1
                .Set07 = 6
                .Set08 = "911 , "
            End With
            With SetDtB(i)
                .Set01 = 1
                .Set02 = 11
                .Set03 = 0D
                .Set04 = 999D
                .Set05 = 0
                .Set06 = 1
                .Set07 = 6
                .Set08 = "911 , "
            End With
            With SetDtC(i)
                .Set01 = 1
                .Set02 = 11
                .Set03 = -99999999D
                .Set04 = 99999999D
                .Set05 = 0
                .Set06 = 1
                .Set07 = 6
                .Set08 = "911 , "
            End With
        Next

        Dim sNo As String
        Dim iTab As Integer
        ' The single DtD row repeats the four Panel2 column settings in order: index 0 matches
        ' SetDat, 1 matches SetDtA, 2 matches SetDtB and 3 matches SetDtC.
        For i = 0 To 3
            With SetDtD(i)
                Select Case i
                    Case 0
                        .Set01 = 1
                        .Set02 = 11
                        .Set03 = 0D
                        .Set04 = 999999.99D
                        .Set05 = 0
                        .Set06 = 0
                        .Set07 = 6
                        .Set08 = "9082,."
                    Case 1
                        .Set01 = 1
                        .Set02 = 11
                        .Set03 = -999D
                        .Set04 = 999D
                        .Set05 = 0
                        .Set06 = 1
                        .Set07 = 6
                        .Set08 = "911 , "
                    Case 2
                        .Set01 = 1
                        .Set02 = 11
                        .Set03 = 0D
                        .Set04 = 999D
                        .Set05 = 0
                        .Set06 = 1
                        .Set07 = 6
                        .Set08 = "911 , "
                    Case 3
                        .Set01 = 1
                        .Set02 = 11
                        .Set03 = -99999999D
                        .Set04 = 99999999D
                        .Set05 = 0
                        .Set06 = 1
                        .Set07 = 6
                        .Set08 = "911 , "
                End Select
            End With
        Next

        ' The Panel3 rows E, F, G and H copy the Dat, DtA, DtB and DtC settings value for value. A
        ' change to one column's settings has to be repeated in all three places to keep the two
        ' layouts alike.
        For i = 0 To 9
            With SetDtE(i)
                .Set01 = 1
                .Set02 = 11
                .Set03 = 0D
                .Set04 = 999999.99D
                .Set05 = 0
                .Set06 = 0
                .Set07 = 6
                .Set08 = "9082,."
            End With
            With SetDtF(i)
                .Set01 = 1
                .Set02 = 11
                .Set03 = -999D
                .Set04 = 999D
                .Set05 = 0
                .Set06 = 1
                .Set07 = 6
                .Set08 = "911 , "
            End With
            With SetDtG(i)
                .Set01 = 1
                .Set02 = 11
                .Set03 = 0D
                .Set04 = 999D
                .Set05 = 0
                .Set06 = 1
                .Set07 = 6
                .Set08 = "911 , "
            End With
            With SetDtH(i)
                .Set01 = 1
                .Set02 = 11
                .Set03 = -99999999D
                .Set04 = 99999999D
                .Set05 = 0
                .Set06 = 1
                .Set07 = 6
                .Set08 = "911 , "
            End With
        Next

        ' This prompt table is keyed by exact control name and read by CtrlEnterEvent.
        ' Hashtable.Add throws on a duplicate key, so each name appears once, and the table is
        ' rebuilt from scratch on each call. The prompts ask for land area, quantity, adjustment
        ' rate and unit price on Panel2, with floor area in place of land area on Panel3.
        ctlInpMsg = New Hashtable
        sNo = ""
        For i = 0 To 9
            sNo = i.ToString("D2")
            ctlInpMsg.Add(String.Format("TxtDat{0}", sNo), "地積を入力して下さい。")
            ctlInpMsg.Add(String.Format("TxtDtA{0}", sNo), "数量を入力して下さい。")
            ctlInpMsg.Add(String.Format("TxtDtB{0}", sNo), "加減率を入力して下さい。")
            ctlInpMsg.Add(String.Format("TxtDtC{0}", sNo), "単価を入力して下さい。")
        Next
        ctlInpMsg.Add("TxtDtD00", "床面積を入力して下さい。")
        ctlInpMsg.Add("TxtDtD01", "数量を入力して下さい。")
        ctlInpMsg.Add("TxtDtD02", "加減率を入力して下さい。")
        ctlInpMsg.Add("TxtDtD03", "単価を入力して下さい。")
        For i = 0 To 9
            sNo = i.ToString("D2")
            ctlInpMsg.Add(String.Format("TxtDtE{0}", sNo), "床面積を入力して下さい。")
            ctlInpMsg.Add(String.Format("TxtDtF{0}", sNo), "数量を入力して下さい。")
            ctlInpMsg.Add(String.Format("TxtDtG{0}", sNo), "加減率を入力して下さい。")
            ctlInpMsg.Add(String.Format("TxtDtH{0}", sNo), "単価を入力して下さい。")
        Next

        ' Every caption starts with a line break, which puts the text on a second line of the
        ' button. Buttons 0 and 2 get captions only when AccKbn is 0, though their tooltips below
        ' are set either way.
        If PELROTEC.ZALBEFENStart.ExeArgument.AccKbn = 0 Then
            CmdFky(0).Text = vbCrLf & "更新･基本"
            CmdFky(1).Text = vbCrLf
            CmdFky(2).Text = vbCrLf & "更　新"
        Else
            CmdFky(0).Text = vbCrLf
            CmdFky(1).Text = vbCrLf
            CmdFky(2).Text = vbCrLf
        End If
        CmdFky(3).Text = vbCrLf
        CmdFky(4).Text = vbCrLf
        CmdFky(5).Text = vbCrLf
        CmdFky(6).Text = vbCrLf & "前画面"
        CmdFky(7).Text = vbCrLf & "次画面"
        CmdFky(8).Text = vbCrLf & "取　消"
        CmdFky(9).Text = vbCrLf
        CmdFky(10).Text = vbCrLf
        ' EscapeButtonIndex is also the upper bound of the tab loop below, so every button up to
        ' it gets a tab slot and the 10-point font.
        CmdFky(EscapeButtonIndex).Text = vbCrLf & "基本へ"

        ToolTip1.IsBalloon = False
        ToolTip1.SetToolTip(CmdFky(0), "更新して基本事項画面に戻ります")
        ToolTip1.SetToolTip(CmdFky(2), "更新します")
        ' The tooltips on buttons 6 and 7 name the previous and next screens, which differ between
        ' the two layouts selected by JikenKey2.
        Select Case JikenKey2
            Case "0"
                ToolTip1.SetToolTip(CmdFky(6), "更新して公有地境界画面に戻ります")
                ToolTip1.SetToolTip(CmdFky(7), "更新して境界点関係画面に進みます")
            Case "1"
                ToolTip1.SetToolTip(CmdFky(6), "更新して境界調査画面に戻ります")
                ToolTip1.SetToolTip(CmdFky(7), "更新して申請手続画面に進みます")
        End Select
        ToolTip1.SetToolTip(CmdFky(8), "編集した内容を取り消します")
        ToolTip1.SetToolTip(CmdFky(EscapeButtonIndex), "更新せず基本事項画面に戻ります")

        ' Tab indexes are handed out in a fixed sequence. The Panel2 boxes, row by row, take 0 to
        ' 39, DtD takes 40 to 43 and the Panel3 rows take 44 to 83. TxtPre gets 84, the buttons
        ' get 85 up to 85 + EscapeButtonIndex, and NextTextBox and InputTextBox follow. TabStop is
        ' cleared on all of these except InputTextBox, so the Tab key skips them.
        iTab = 0
        For i = 0 To 9
            TxtDat(i).TabIndex = iTab
            iTab += 1
            TxtDat(i).TabStop = False
            TxtDtA(i).TabIndex = iTab
            iTab += 1
            TxtDtA(i).TabStop = False
            TxtDtB(i).TabIndex = iTab
            iTab += 1
            TxtDtB(i).TabStop = False
            TxtDtC(i).TabIndex = iTab
            iTab += 1
            TxtDtC(i).TabStop = False
        Next
        For i = 0 To 3
            TxtDtD(i).TabIndex = iTab
            iTab += 1
            TxtDtD(i).TabStop = False
        Next
        For i = 0 To 9
            TxtDtE(i).TabIndex = iTab
            iTab += 1
            TxtDtE(i).TabStop = False
            TxtDtF(i).TabIndex = iTab
            iTab += 1
            TxtDtF(i).TabStop = False
            TxtDtG(i).TabIndex = iTab
            iTab += 1
            TxtDtG(i).TabStop = False
            TxtDtH(i).TabIndex = iTab
            iTab += 1
            TxtDtH(i).TabStop = False
        Next
        TxtPre.TabIndex = iTab
        iTab += 1
        TxtPre.TabStop = False
        For i = 0 To EscapeButtonIndex
            CmdFky(i).TabIndex = iTab
            iTab += 1
            CmdFky(i).TabStop = False
            ' Each button keeps its font family but is forced to 10 points.
            CmdFky(i).Font = New Font(CmdFky(i).Font.FontFamily, 10)
        Next
        NextTextBox.TabIndex = iTab
        iTab += 1
        NextTextBox.TabStop = False
        InputTextBox.TabIndex = iTab
        iTab += 1
    End Sub
    '----------------------------------------------------------------------------------------------*

    '----< 画面クリア >----------------------------------------------------------------------------*
    Private Sub CLR_SUB(ByVal SW As Integer)
        ' An SW of 0 or below also resets the header labels and helper boxes, while a positive SW
        ' clears only the field values and messages. Only the panel selected by JikenKey2 is
        ' reset, and the hidden panel's arrays keep whatever they held.
        Dim i As Integer
        Select Case JikenKey2
            Case "0"
                For i = 0 To 9
                    DatValues(i) = 0
                    TxtDat(i).Text = "0"
                    TxtDat(i).Enabled = False
                    DtAValues(i) = 0
                    TxtDtA(i).Text = "0"
                    TxtDtA(i).Enabled = False
                    ' The DtB column starts at KAGEN rather than 0, and its text comes from
                    ' TxtSetSub mode 1 instead of being written directly. The other columns are
                    ' set to the literal "0".
                    DtBValues(i) = KAGEN
                    TxtSetSub("DtB", i, 1)
                    TxtDtB(i).Enabled = False
                    DtCValues(i) = 0
                    TxtDtC(i).Text = "0"
                    TxtDtC(i).Enabled = False
                    LblDtA(i).Text = "0"
                Next
            Case "1"
                For i = 0 To 3
                    Select Case i
                        ' Index 2 of DtD is the adjustment-rate box, so it gets KAGEN like the DtB
                        ' and DtG columns, while the other three start at 0.
                        Case 0, 1, 3
                            DtDValues(i) = 0
                            TxtDtD(i).Text = "0"
                        Case 2
                            DtDValues(i) = KAGEN
                            TxtSetSub("DtD", i, 1)
                    End Select
                    ' Every box is left disabled. Until a box is enabled again it cannot be
                    ' focused, either directly or through LblBak_Click.
                    TxtDtD(i).Enabled = False
                Next
                For i = 0 To 9
                    DtEValues(i) = 0
                    TxtDtE(i).Text = "0"
                    TxtDtE(i).Enabled = False
                    DtFValues(i) = 0
                    TxtDtF(i).Text = "0"
                    TxtDtF(i).Enabled = False
                    DtGValues(i) = KAGEN
                    TxtSetSub("DtG", i, 1)
                    TxtDtG(i).Enabled = False
                    DtHValues(i) = 0
                    TxtDtH(i).Text = "0"
                    TxtDtH(i).Enabled = False
                    LblDtC(i).Text = "0"
                Next
                LblDtB(0).Text = "0"
        End Select

        LblMsg(0).Text = ""
        LblMsg(1).Text = ""

        ' Form_Load passes 0, so the first clear also writes the key pair to the header. For
        ' example, JikenKey0 "ABCD" and JikenKey1 "12345" show as "ABCD-12345".
        If SW <= 0 Then
            For i = 0 To 2
                LblDsp(i).Text = ""
            Next
            LblDsp(0).Text = JikenKey0 & "-" & JikenKey1
            LblDsp(1).Text = RyoukinControl1.IraiName
            LblDsp(2).Text = RyoukinControl1.TiikiName
            TxtPre.Enabled = False
            NextTextBox.Enabled = False
            InputTextBox.Enabled = False
            _processingKind = 0
        End If
    End Sub
    '----------------------------------------------------------------------------------------------*
End Class
