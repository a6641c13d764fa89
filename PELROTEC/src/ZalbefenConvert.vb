Imports System.Data.Common
Imports System.Data.SQLite
Imports PELROTEC.BSCSHR
Imports PELROTEC.ZalbefenFunctions
Imports System.Security.Cryptography.SHA256


Public Class ZalbefenConvert

    Public Shared Sub AddNewColumn()
        Using sqlite_cn As New SQLiteConnection(ZALBEFENStart.GetConnectionString)
            sqlite_cn.Open()

            Using sLiteCmd As SQLiteCommand = sqlite_cn.CreateCommand
                '請求Ｔ
                Call ChkAndAddColumn(sLiteCmd, MTNT, 7, "TEXT", "''")
                '会社M
                Call ChkAndAddColumn(sLiteCmd, KKAI, 41, "INTEGER", "0")
                Call ChkAndAddColumn(sLiteCmd, KKAI, 42, "INTEGER", "0")
            End Using
        End Using
    End Sub

    Private Shared Sub ChkAndAddColumn(sLiteCmd As SQLiteCommand, tblNo As Integer, colNo As Integer, dataFormat As String, defaultValue As String)
        Dim sql = ""

        ' テーブルのプロパティ情報取得
        sql = ""
        sql &= vbNewLine & $"PRAGMA table_info('{FILTBL(tblNo)}')"
        sLiteCmd.CommandText = sql

        Dim addFlag As Boolean

        Using strRows As SQLiteDataReader = sLiteCmd.ExecuteReader()
            addFlag = True
            If strRows.HasRows Then
                Do While strRows.Read

                    ' One matching name is enough to leave the table unchanged.
                    If strRows("name").ToString.Trim = FILITM(tblNo, colNo) Then
                        addFlag = False
                    End If
                Loop
            End If
        End Using

        If addFlag Then
            ' カラム追加SQL
            ' "ALTER TABLE テーブル名 ADD COLUMN カラム定義"の書式で追記する
            sql = ""
            sql &= vbNewLine & $"ALTER TABLE {FILTBL(tblNo)}"
            ' The type follows the name in square brackets: a column X with INTEGER becomes ADD
            ' COLUMN X[INTEGER].
            sql &= vbNewLine & $"  ADD COLUMN {FILITM(tblNo, colNo)}[{dataFormat}]"
            sLiteCmd.CommandText = sql
            sLiteCmd.ExecuteNonQuery()

            ' カラムデフォルト値設定
            sql = ""
            sql &= vbNewLine & $"UPDATE {FILTBL(tblNo)}"
            ' defaultValue is inserted as literal SQL text, so callers pass a quoted string such
            ' as '' for TEXT or a number such as 0.
            sql &= vbNewLine & $"   SET {FILITM(tblNo, colNo)} = {defaultValue}"
            sLiteCmd.CommandText = sql
            sLiteCmd.ExecuteNonQuery()
        End If
    End Sub

End Class
