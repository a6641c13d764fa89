<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BSCDIRF
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    'ディレクトリ設定: 各行は LblDir(n) と TxtDir(n)、並びは DIR_CHK と同じ
    Private Sub InitializeComponent()
        Dim Captions() As String = {"SQL定義ﾃﾞｨﾚｸﾘ", "ﾌﾟﾘﾝﾀ設定ﾃﾞｨﾚｸﾘ", "ﾚﾎﾟｰﾄﾌｧｲﾙﾃﾞｨﾚｸﾘ", "印刷ﾃﾞｰﾀ出力先",
                                    "CSVﾃﾞｰﾀ出力先", "ﾊﾞｯｸｱｯﾌﾟ先", "ﾃﾞｰﾀﾍﾞｰｽﾃﾞｨﾚｸﾘ", "ﾃﾞｰﾀﾍﾞｰｽ名"}
        Me.CmdOk = New System.Windows.Forms.Button
        Me.CmdCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        For i As Integer = 0 To 7
            LblDir(i) = New System.Windows.Forms.Label
            LblDir(i).Name = "LblDir" & i
            LblDir(i).Text = Captions(i)
            LblDir(i).Location = New System.Drawing.Point(12, 15 + i * 32)
            LblDir(i).Size = New System.Drawing.Size(180, 23)
            LblDir(i).TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            TxtDir(i) = New System.Windows.Forms.TextBox
            TxtDir(i).Name = "TxtDir" & i
            TxtDir(i).Location = New System.Drawing.Point(196, 15 + i * 32)
            TxtDir(i).Size = New System.Drawing.Size(420, 23)
            TxtDir(i).TabIndex = i
            Me.Controls.Add(LblDir(i))
            Me.Controls.Add(TxtDir(i))
        Next
        '
        'CmdOk
        '
        Me.CmdOk.Location = New System.Drawing.Point(404, 276)
        Me.CmdOk.Name = "CmdOk"
        Me.CmdOk.Size = New System.Drawing.Size(100, 30)
        Me.CmdOk.TabIndex = 8
        Me.CmdOk.Text = "設定(&S)"
        '
        'CmdCancel
        '
        Me.CmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdCancel.Location = New System.Drawing.Point(516, 276)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.Size = New System.Drawing.Size(100, 30)
        Me.CmdCancel.TabIndex = 9
        Me.CmdCancel.Text = "取消(&C)"
        '
        'BSCDIRF
        '
        Me.AcceptButton = Me.CmdOk
        Me.CancelButton = Me.CmdCancel
        Me.ClientSize = New System.Drawing.Size(632, 320)
        Me.Controls.Add(Me.CmdOk)
        Me.Controls.Add(Me.CmdCancel)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BSCDIRF"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ディレクトリ設定"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend LblDir(7) As System.Windows.Forms.Label
    Friend TxtDir(7) As System.Windows.Forms.TextBox
    Friend WithEvents CmdOk As System.Windows.Forms.Button
    Friend WithEvents CmdCancel As System.Windows.Forms.Button
End Class
