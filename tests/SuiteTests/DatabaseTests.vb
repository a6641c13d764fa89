Imports System.IO
Imports PELROTEC
Imports Xunit

''' <summary>The shipped settings, definitions and database, and the database rules the programs share.</summary>
<Collection("PELROTEC shared state")>
Public Class DatabaseTests

    ''' <summary>
    ''' The start-up check runs with the shipped data folder as the current directory; the Finally
    ''' restores the directory and puts a fresh BscSettings in appSettings, so later tests in the
    ''' shared collection see neither the changed directory nor the settings the check loaded.
    ''' </summary>
    <Fact>
    Public Sub StartUpCheckPassesOnTheShippedFiles()
        Dim keep As String = Environment.CurrentDirectory
        Try
            Environment.CurrentDirectory = Path.Combine(TestDatabase.Root, "data")
            ZALBEFENStart.appSettings = New BscSettings
            Assert.Equal(0, ZALBEFENStart.PG_StartUp(1))
            Assert.Equal(0, ZALBEFENStart.MSTKAI.OpnSts)
        Finally
            Environment.CurrentDirectory = keep
            ZALBEFENStart.appSettings = New BscSettings
        End Try
    End Sub

    <Fact>
    Public Sub AdoUpdateInsertsANewRowThenUpdatesOnlyTheFlaggedColumns()
        Using db As New TestDatabase
            ' ReDim to DEFTBL(2, t) gives DEFTBL(2, t) + 1 slots in each array, and the two arrays
            ' must match in length because ADO_Update reads them side by side.
            Dim t As Integer = BSCSHR.MTNT
            ReDim BSCSHR.ADOSTR(CInt(BSCSHR.DEFTBL(2, t)))
            ReDim BSCSHR.ADOFLG(CInt(BSCSHR.DEFTBL(2, t)))
            ' Column 0 is flagged -1 and column 1 is flagged 1. Column 2 is not flagged, and the
            ' second half of the test checks that its value survives an update.
            BSCSHR.ADOSTR(0) = "T9" : BSCSHR.ADOFLG(0) = -1
            BSCSHR.ADOSTR(1) = "山田　一郎" : BSCSHR.ADOFLG(1) = 1
            Dim err As String = ""
            Assert.Equal(0, ZALBEFENStart.SqlObj.ADO_Update(t, BSCSHR.ADOSTR, BSCSHR.ADOFLG, BSCSHR.DEFTBL, BSCSHR.DEFITM, err))
            ' db.Sql binds its extra arguments to @p0, @p1 and so on, so "T9" is the key that this
            ' query and the later ones look up.
            Dim q As String = String.Format("SELECT {0}, {1} FROM {2} WHERE {3} = @p0", BSCSHR.FILITM(t, 1), BSCSHR.FILITM(t, 2), BSCSHR.FILTBL(t), BSCSHR.FILITM(t, 0))
            Assert.Equal("山田　一郎", db.Sql(q, "T9")(0)(0).ToString)

            db.Sql(String.Format("UPDATE {0} SET {1} = 'kept' WHERE {2} = 'T9'", BSCSHR.FILTBL(t), BSCSHR.FILITM(t, 2), BSCSHR.FILITM(t, 0)))
            BSCSHR.ADOSTR(1) = "山田　二郎"
            ' This second call finds the T9 row that already exists. Assert.Single shows that it
            ' updated that row rather than adding another, and the "kept" value shows that the
            ' unflagged column 2 was left alone.
            Assert.Equal(0, ZALBEFENStart.SqlObj.ADO_Update(t, BSCSHR.ADOSTR, BSCSHR.ADOFLG, BSCSHR.DEFTBL, BSCSHR.DEFITM, err))
            Dim rows = db.Sql(q, "T9")
            Assert.Single(rows)
            Assert.Equal("山田　二郎", rows(0)(0).ToString)
            Assert.Equal("kept", rows(0)(1).ToString)
        End Using
    End Sub

    <Fact>
    Public Sub CaseTotalsAddTaxAndTakeWithholdingAdvancesAndDeposit()
        Using db As New TestDatabase
            ' Corporate requester, tax added on top at 10 %, rounding down; deposit 5,000.
            db.Sql("INSERT INTO JIKENBO00 (JB00_000, JB00_001, JB00_002, JB00_006, JB00_007, JB00_008, JB00_015, JB00_016, JB00_030) VALUES ('2024', '0001', '測量　花子', 4, 1, 5000, 1, 10, 0)")
            ' Land, 土地分筆登記: 30,000 + 20,000 less a 5,000 discount, 3,000 advanced.
            db.Sql("INSERT INTO JIKENBO01 (JB01_000, JB01_001, JB01_002, JB01_003, JB01_010, JB01_014, JB01_021, JB01_022) VALUES ('2024', '0001', '0', '02', 30000, 20000, 5000, 3000)")
            ' Read picks the case by KeyNendo and KeyNumber, which are the first two key columns
            ' of both inserted rows.
            Dim jk As New clsJiken With {.KeyNendo = "2024", .KeyNumber = "0001"}
            jk.Read()
            Assert.Equal("測量　花子", jk.IraiName)
            Assert.Equal("市街地", jk.TiikiName)
            Assert.Equal("土地分筆登記", jk.ToukiNM(0))
            ' 30,000 + 20,000 − 5,000 discount = 45,000 for this single 登記 line, and it is also
            ' the case subtotal.
            Assert.Equal(45000L, jk.ToukiKingaku(0).SYOKEI)
            With jk.JikenGoukei
                Assert.Equal(45000L, .SYOKEI)
                Assert.Equal(4500L, .SYOTAX)
                ' (45,000 - 10,000) × 10 % × 102.1 % = 3,573.5, rounded down
                Assert.Equal(3573L, .STKTAX)
                ' CHUKEI is the subtotal plus tax less the withholding: 45,000 + 4,500 − 3,573 =
                ' 45,927.
                Assert.Equal(45927L, .CHUKEI)
                ' GOUKEI adds the 3,000 advanced and takes off the 5,000 deposit: 45,927 + 3,000 −
                ' 5,000 = 43,927.
                Assert.Equal(43927L, .GOUKEI)
            End With
        End Using
    End Sub
End Class
