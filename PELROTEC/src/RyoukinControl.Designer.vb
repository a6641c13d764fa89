<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RyoukinControl
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.LblKnA11 = New System.Windows.Forms.Label()
        Me.LblBtA03 = New System.Windows.Forms.Label()
        Me.LblTlA00 = New System.Windows.Forms.Label()
        Me.LblSmA04 = New System.Windows.Forms.Label()
        Me.LblBtC04 = New System.Windows.Forms.Label()
        Me.LblSmA05 = New System.Windows.Forms.Label()
        Me.LblKnA13 = New System.Windows.Forms.Label()
        Me.LblSmA03 = New System.Windows.Forms.Label()
        Me.LblBtC05 = New System.Windows.Forms.Label()
        Me.LblBtA13 = New System.Windows.Forms.Label()
        Me.LblBtC03 = New System.Windows.Forms.Label()
        Me.LblSmA02 = New System.Windows.Forms.Label()
        Me.LblSmA01 = New System.Windows.Forms.Label()
        Me.LblSmA00 = New System.Windows.Forms.Label()
        Me.LblKnA12 = New System.Windows.Forms.Label()
        Me.LblKnA10 = New System.Windows.Forms.Label()
        Me.LblKnA09 = New System.Windows.Forms.Label()
        Me.LblKnA08 = New System.Windows.Forms.Label()
        Me.LblKnA07 = New System.Windows.Forms.Label()
        Me.LblKnA06 = New System.Windows.Forms.Label()
        Me.LblKnA05 = New System.Windows.Forms.Label()
        Me.LblKnA04 = New System.Windows.Forms.Label()
        Me.LblKnA03 = New System.Windows.Forms.Label()
        Me.LblKnA02 = New System.Windows.Forms.Label()
        Me.LblKnA01 = New System.Windows.Forms.Label()
        Me.LblBtC02 = New System.Windows.Forms.Label()
        Me.LblBtC01 = New System.Windows.Forms.Label()
        Me.LblBtC00 = New System.Windows.Forms.Label()
        Me.LblBtA12 = New System.Windows.Forms.Label()
        Me.LblBtA11 = New System.Windows.Forms.Label()
        Me.LblBtA10 = New System.Windows.Forms.Label()
        Me.LblBtA09 = New System.Windows.Forms.Label()
        Me.LblBtA08 = New System.Windows.Forms.Label()
        Me.LblBtA07 = New System.Windows.Forms.Label()
        Me.LblBtA06 = New System.Windows.Forms.Label()
        Me.LblBtA05 = New System.Windows.Forms.Label()
        Me.LblBtA04 = New System.Windows.Forms.Label()
        Me.LblBtA02 = New System.Windows.Forms.Label()
        Me.LblBtA01 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.LblKnB03 = New System.Windows.Forms.Label()
        Me.LblBtB03 = New System.Windows.Forms.Label()
        Me.LblSmB04 = New System.Windows.Forms.Label()
        Me.LblBtD04 = New System.Windows.Forms.Label()
        Me.LblSmB05 = New System.Windows.Forms.Label()
        Me.LblKnB13 = New System.Windows.Forms.Label()
        Me.LblSmB03 = New System.Windows.Forms.Label()
        Me.LblBtD05 = New System.Windows.Forms.Label()
        Me.LblBtB13 = New System.Windows.Forms.Label()
        Me.LblBtD03 = New System.Windows.Forms.Label()
        Me.LblSmB02 = New System.Windows.Forms.Label()
        Me.LblSmB01 = New System.Windows.Forms.Label()
        Me.LblSmB00 = New System.Windows.Forms.Label()
        Me.LblKnB12 = New System.Windows.Forms.Label()
        Me.LblKnB11 = New System.Windows.Forms.Label()
        Me.LblKnB10 = New System.Windows.Forms.Label()
        Me.LblKnB09 = New System.Windows.Forms.Label()
        Me.LblKnB08 = New System.Windows.Forms.Label()
        Me.LblKnB07 = New System.Windows.Forms.Label()
        Me.LblKnB06 = New System.Windows.Forms.Label()
        Me.LblKnB05 = New System.Windows.Forms.Label()
        Me.LblKnB04 = New System.Windows.Forms.Label()
        Me.LblKnB02 = New System.Windows.Forms.Label()
        Me.LblKnB01 = New System.Windows.Forms.Label()
        Me.LblBtD02 = New System.Windows.Forms.Label()
        Me.LblBtD01 = New System.Windows.Forms.Label()
        Me.LblBtD00 = New System.Windows.Forms.Label()
        Me.LblBtB12 = New System.Windows.Forms.Label()
        Me.LblBtB11 = New System.Windows.Forms.Label()
        Me.LblBtB10 = New System.Windows.Forms.Label()
        Me.LblBtB09 = New System.Windows.Forms.Label()
        Me.LblBtB08 = New System.Windows.Forms.Label()
        Me.LblBtB07 = New System.Windows.Forms.Label()
        Me.LblBtB06 = New System.Windows.Forms.Label()
        Me.LblBtB05 = New System.Windows.Forms.Label()
        Me.LblBtB04 = New System.Windows.Forms.Label()
        Me.LblBtB02 = New System.Windows.Forms.Label()
        Me.LblBtB01 = New System.Windows.Forms.Label()
        Me.LblTlB00 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(0, 0)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(265, 491)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.TabPage1.Controls.Add(Me.LblKnA11)
        Me.TabPage1.Controls.Add(Me.LblBtA03)
        Me.TabPage1.Controls.Add(Me.LblTlA00)
        Me.TabPage1.Controls.Add(Me.LblSmA04)
        Me.TabPage1.Controls.Add(Me.LblBtC04)
        Me.TabPage1.Controls.Add(Me.LblSmA05)
        Me.TabPage1.Controls.Add(Me.LblKnA13)
        Me.TabPage1.Controls.Add(Me.LblSmA03)
        Me.TabPage1.Controls.Add(Me.LblBtC05)
        Me.TabPage1.Controls.Add(Me.LblBtA13)
        Me.TabPage1.Controls.Add(Me.LblBtC03)
        Me.TabPage1.Controls.Add(Me.LblSmA02)
        Me.TabPage1.Controls.Add(Me.LblSmA01)
        Me.TabPage1.Controls.Add(Me.LblSmA00)
        Me.TabPage1.Controls.Add(Me.LblKnA12)
        Me.TabPage1.Controls.Add(Me.LblKnA10)
        Me.TabPage1.Controls.Add(Me.LblKnA09)
        Me.TabPage1.Controls.Add(Me.LblKnA08)
        Me.TabPage1.Controls.Add(Me.LblKnA07)
        Me.TabPage1.Controls.Add(Me.LblKnA06)
        Me.TabPage1.Controls.Add(Me.LblKnA05)
        Me.TabPage1.Controls.Add(Me.LblKnA04)
        Me.TabPage1.Controls.Add(Me.LblKnA03)
        Me.TabPage1.Controls.Add(Me.LblKnA02)
        Me.TabPage1.Controls.Add(Me.LblKnA01)
        Me.TabPage1.Controls.Add(Me.LblBtC02)
        Me.TabPage1.Controls.Add(Me.LblBtC01)
        Me.TabPage1.Controls.Add(Me.LblBtC00)
        Me.TabPage1.Controls.Add(Me.LblBtA12)
        Me.TabPage1.Controls.Add(Me.LblBtA11)
        Me.TabPage1.Controls.Add(Me.LblBtA10)
        Me.TabPage1.Controls.Add(Me.LblBtA09)
        Me.TabPage1.Controls.Add(Me.LblBtA08)
        Me.TabPage1.Controls.Add(Me.LblBtA07)
        Me.TabPage1.Controls.Add(Me.LblBtA06)
        Me.TabPage1.Controls.Add(Me.LblBtA05)
        Me.TabPage1.Controls.Add(Me.LblBtA04)
        Me.TabPage1.Controls.Add(Me.LblBtA02)
        Me.TabPage1.Controls.Add(Me.LblBtA01)
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(257, 464)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = " 全　体 "
        '
        'LblKnA11
        '
        Me.LblKnA11.BackColor = System.Drawing.Color.White
        Me.LblKnA11.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblKnA11.ForeColor = System.Drawing.Color.Green
        Me.LblKnA11.Location = New System.Drawing.Point(138, 256)
        Me.LblKnA11.Name = "LblKnA11"
        Me.LblKnA11.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblKnA11.Size = New System.Drawing.Size(116, 21)
        Me.LblKnA11.TabIndex = 41
        Me.LblKnA11.Text = "0"
        Me.LblKnA11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblBtA03
        '
        Me.LblBtA03.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBtA03.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtA03.ForeColor = System.Drawing.Color.Blue
        Me.LblBtA03.Location = New System.Drawing.Point(3, 72)
        Me.LblBtA03.Name = "LblBtA03"
        Me.LblBtA03.Size = New System.Drawing.Size(133, 21)
        Me.LblBtA03.TabIndex = 40
        Me.LblBtA03.Text = " 境界調査"
        Me.LblBtA03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTlA00
        '
        Me.LblTlA00.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblTlA00.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTlA00.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblTlA00.ForeColor = System.Drawing.Color.Blue
        Me.LblTlA00.Location = New System.Drawing.Point(3, 3)
        Me.LblTlA00.Name = "LblTlA00"
        Me.LblTlA00.Size = New System.Drawing.Size(251, 21)
        Me.LblTlA00.TabIndex = 39
        Me.LblTlA00.Text = "基　本　事　項"
        Me.LblTlA00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSmA04
        '
        Me.LblSmA04.BackColor = System.Drawing.Color.White
        Me.LblSmA04.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblSmA04.ForeColor = System.Drawing.Color.Red
        Me.LblSmA04.Location = New System.Drawing.Point(138, 417)
        Me.LblSmA04.Name = "LblSmA04"
        Me.LblSmA04.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblSmA04.Size = New System.Drawing.Size(116, 21)
        Me.LblSmA04.TabIndex = 38
        Me.LblSmA04.Text = "0"
        Me.LblSmA04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblBtC04
        '
        Me.LblBtC04.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBtC04.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtC04.ForeColor = System.Drawing.Color.Red
        Me.LblBtC04.Location = New System.Drawing.Point(3, 417)
        Me.LblBtC04.Name = "LblBtC04"
        Me.LblBtC04.Size = New System.Drawing.Size(133, 21)
        Me.LblBtC04.TabIndex = 37
        Me.LblBtC04.Text = " 預り金　　　△"
        Me.LblBtC04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSmA05
        '
        Me.LblSmA05.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblSmA05.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblSmA05.ForeColor = System.Drawing.Color.Blue
        Me.LblSmA05.Location = New System.Drawing.Point(138, 440)
        Me.LblSmA05.Name = "LblSmA05"
        Me.LblSmA05.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblSmA05.Size = New System.Drawing.Size(116, 21)
        Me.LblSmA05.TabIndex = 36
        Me.LblSmA05.Text = "0"
        Me.LblSmA05.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblKnA13
        '
        Me.LblKnA13.BackColor = System.Drawing.Color.White
        Me.LblKnA13.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblKnA13.ForeColor = System.Drawing.Color.Green
        Me.LblKnA13.Location = New System.Drawing.Point(138, 394)
        Me.LblKnA13.Name = "LblKnA13"
        Me.LblKnA13.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblKnA13.Size = New System.Drawing.Size(116, 21)
        Me.LblKnA13.TabIndex = 35
        Me.LblKnA13.Text = "0"
        Me.LblKnA13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSmA03
        '
        Me.LblSmA03.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblSmA03.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblSmA03.ForeColor = System.Drawing.Color.Blue
        Me.LblSmA03.Location = New System.Drawing.Point(138, 371)
        Me.LblSmA03.Name = "LblSmA03"
        Me.LblSmA03.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblSmA03.Size = New System.Drawing.Size(116, 21)
        Me.LblSmA03.TabIndex = 34
        Me.LblSmA03.Text = "0"
        Me.LblSmA03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblBtC05
        '
        Me.LblBtC05.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblBtC05.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtC05.ForeColor = System.Drawing.Color.Blue
        Me.LblBtC05.Location = New System.Drawing.Point(3, 440)
        Me.LblBtC05.Name = "LblBtC05"
        Me.LblBtC05.Size = New System.Drawing.Size(133, 21)
        Me.LblBtC05.TabIndex = 33
        Me.LblBtC05.Text = "総　合　計"
        Me.LblBtC05.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblBtA13
        '
        Me.LblBtA13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBtA13.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtA13.ForeColor = System.Drawing.Color.Blue
        Me.LblBtA13.Location = New System.Drawing.Point(3, 394)
        Me.LblBtA13.Name = "LblBtA13"
        Me.LblBtA13.Size = New System.Drawing.Size(133, 21)
        Me.LblBtA13.TabIndex = 32
        Me.LblBtA13.Text = " 立替金等"
        Me.LblBtA13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBtC03
        '
        Me.LblBtC03.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblBtC03.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtC03.ForeColor = System.Drawing.Color.Blue
        Me.LblBtC03.Location = New System.Drawing.Point(3, 371)
        Me.LblBtC03.Name = "LblBtC03"
        Me.LblBtC03.Size = New System.Drawing.Size(133, 21)
        Me.LblBtC03.TabIndex = 31
        Me.LblBtC03.Text = "差引金額"
        Me.LblBtC03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSmA02
        '
        Me.LblSmA02.BackColor = System.Drawing.Color.White
        Me.LblSmA02.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblSmA02.ForeColor = System.Drawing.Color.Red
        Me.LblSmA02.Location = New System.Drawing.Point(138, 348)
        Me.LblSmA02.Name = "LblSmA02"
        Me.LblSmA02.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblSmA02.Size = New System.Drawing.Size(116, 21)
        Me.LblSmA02.TabIndex = 30
        Me.LblSmA02.Text = "0"
        Me.LblSmA02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSmA01
        '
        Me.LblSmA01.BackColor = System.Drawing.Color.White
        Me.LblSmA01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblSmA01.ForeColor = System.Drawing.Color.Green
        Me.LblSmA01.Location = New System.Drawing.Point(138, 325)
        Me.LblSmA01.Name = "LblSmA01"
        Me.LblSmA01.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblSmA01.Size = New System.Drawing.Size(116, 21)
        Me.LblSmA01.TabIndex = 29
        Me.LblSmA01.Text = "0"
        Me.LblSmA01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSmA00
        '
        Me.LblSmA00.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblSmA00.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblSmA00.ForeColor = System.Drawing.Color.Blue
        Me.LblSmA00.Location = New System.Drawing.Point(138, 302)
        Me.LblSmA00.Name = "LblSmA00"
        Me.LblSmA00.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblSmA00.Size = New System.Drawing.Size(116, 21)
        Me.LblSmA00.TabIndex = 28
        Me.LblSmA00.Text = "0"
        Me.LblSmA00.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblKnA12
        '
        Me.LblKnA12.BackColor = System.Drawing.Color.White
        Me.LblKnA12.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblKnA12.ForeColor = System.Drawing.Color.Red
        Me.LblKnA12.Location = New System.Drawing.Point(138, 279)
        Me.LblKnA12.Name = "LblKnA12"
        Me.LblKnA12.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblKnA12.Size = New System.Drawing.Size(116, 21)
        Me.LblKnA12.TabIndex = 27
        Me.LblKnA12.Text = "0"
        Me.LblKnA12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblKnA10
        '
        Me.LblKnA10.BackColor = System.Drawing.Color.White
        Me.LblKnA10.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblKnA10.ForeColor = System.Drawing.Color.Green
        Me.LblKnA10.Location = New System.Drawing.Point(138, 233)
        Me.LblKnA10.Name = "LblKnA10"
        Me.LblKnA10.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblKnA10.Size = New System.Drawing.Size(116, 21)
        Me.LblKnA10.TabIndex = 26
        Me.LblKnA10.Text = "0"
        Me.LblKnA10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblKnA09
        '
        Me.LblKnA09.BackColor = System.Drawing.Color.White
        Me.LblKnA09.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblKnA09.ForeColor = System.Drawing.Color.Green
        Me.LblKnA09.Location = New System.Drawing.Point(138, 210)
        Me.LblKnA09.Name = "LblKnA09"
        Me.LblKnA09.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblKnA09.Size = New System.Drawing.Size(116, 21)
        Me.LblKnA09.TabIndex = 25
        Me.LblKnA09.Text = "0"
        Me.LblKnA09.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblKnA08
        '
        Me.LblKnA08.BackColor = System.Drawing.Color.White
        Me.LblKnA08.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblKnA08.ForeColor = System.Drawing.Color.Green
        Me.LblKnA08.Location = New System.Drawing.Point(138, 187)
        Me.LblKnA08.Name = "LblKnA08"
        Me.LblKnA08.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblKnA08.Size = New System.Drawing.Size(116, 21)
        Me.LblKnA08.TabIndex = 24
        Me.LblKnA08.Text = "0"
        Me.LblKnA08.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblKnA07
        '
        Me.LblKnA07.BackColor = System.Drawing.Color.White
        Me.LblKnA07.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblKnA07.ForeColor = System.Drawing.Color.Green
        Me.LblKnA07.Location = New System.Drawing.Point(138, 164)
        Me.LblKnA07.Name = "LblKnA07"
        Me.LblKnA07.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblKnA07.Size = New System.Drawing.Size(116, 21)
        Me.LblKnA07.TabIndex = 23
        Me.LblKnA07.Text = "0"
        Me.LblKnA07.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblKnA06
        '
        Me.LblKnA06.BackColor = System.Drawing.Color.White
        Me.LblKnA06.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblKnA06.ForeColor = System.Drawing.Color.Green
        Me.LblKnA06.Location = New System.Drawing.Point(138, 141)
        Me.LblKnA06.Name = "LblKnA06"
        Me.LblKnA06.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblKnA06.Size = New System.Drawing.Size(116, 21)
        Me.LblKnA06.TabIndex = 22
        Me.LblKnA06.Text = "0"
        Me.LblKnA06.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblKnA05
        '
        Me.LblKnA05.BackColor = System.Drawing.Color.White
        Me.LblKnA05.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblKnA05.ForeColor = System.Drawing.Color.Green
        Me.LblKnA05.Location = New System.Drawing.Point(138, 118)
        Me.LblKnA05.Name = "LblKnA05"
        Me.LblKnA05.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblKnA05.Size = New System.Drawing.Size(116, 21)
        Me.LblKnA05.TabIndex = 21
        Me.LblKnA05.Text = "0"
        Me.LblKnA05.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblKnA04
        '
        Me.LblKnA04.BackColor = System.Drawing.Color.White
        Me.LblKnA04.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblKnA04.ForeColor = System.Drawing.Color.Green
        Me.LblKnA04.Location = New System.Drawing.Point(138, 95)
        Me.LblKnA04.Name = "LblKnA04"
        Me.LblKnA04.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblKnA04.Size = New System.Drawing.Size(116, 21)
        Me.LblKnA04.TabIndex = 20
        Me.LblKnA04.Text = "0"
        Me.LblKnA04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblKnA03
        '
        Me.LblKnA03.BackColor = System.Drawing.Color.White
        Me.LblKnA03.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblKnA03.ForeColor = System.Drawing.Color.Green
        Me.LblKnA03.Location = New System.Drawing.Point(138, 72)
        Me.LblKnA03.Name = "LblKnA03"
        Me.LblKnA03.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblKnA03.Size = New System.Drawing.Size(116, 21)
        Me.LblKnA03.TabIndex = 18
        Me.LblKnA03.Text = "0"
        Me.LblKnA03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblKnA02
        '
        Me.LblKnA02.BackColor = System.Drawing.Color.White
        Me.LblKnA02.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblKnA02.ForeColor = System.Drawing.Color.Green
        Me.LblKnA02.Location = New System.Drawing.Point(138, 49)
        Me.LblKnA02.Name = "LblKnA02"
        Me.LblKnA02.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblKnA02.Size = New System.Drawing.Size(116, 21)
        Me.LblKnA02.TabIndex = 17
        Me.LblKnA02.Text = "0"
        Me.LblKnA02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblKnA01
        '
        Me.LblKnA01.BackColor = System.Drawing.Color.White
        Me.LblKnA01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblKnA01.ForeColor = System.Drawing.Color.Green
        Me.LblKnA01.Location = New System.Drawing.Point(138, 26)
        Me.LblKnA01.Name = "LblKnA01"
        Me.LblKnA01.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblKnA01.Size = New System.Drawing.Size(116, 21)
        Me.LblKnA01.TabIndex = 16
        Me.LblKnA01.Text = "0"
        Me.LblKnA01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblBtC02
        '
        Me.LblBtC02.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBtC02.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtC02.ForeColor = System.Drawing.Color.Red
        Me.LblBtC02.Location = New System.Drawing.Point(3, 348)
        Me.LblBtC02.Name = "LblBtC02"
        Me.LblBtC02.Size = New System.Drawing.Size(133, 21)
        Me.LblBtC02.TabIndex = 15
        Me.LblBtC02.Text = " 源泉所得税　△"
        Me.LblBtC02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBtC01
        '
        Me.LblBtC01.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBtC01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtC01.ForeColor = System.Drawing.Color.Blue
        Me.LblBtC01.Location = New System.Drawing.Point(3, 325)
        Me.LblBtC01.Name = "LblBtC01"
        Me.LblBtC01.Size = New System.Drawing.Size(133, 21)
        Me.LblBtC01.TabIndex = 14
        Me.LblBtC01.Text = " 消費税額"
        Me.LblBtC01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBtC00
        '
        Me.LblBtC00.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblBtC00.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtC00.ForeColor = System.Drawing.Color.Blue
        Me.LblBtC00.Location = New System.Drawing.Point(3, 302)
        Me.LblBtC00.Name = "LblBtC00"
        Me.LblBtC00.Size = New System.Drawing.Size(133, 21)
        Me.LblBtC00.TabIndex = 13
        Me.LblBtC00.Text = "合計報酬額"
        Me.LblBtC00.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblBtA12
        '
        Me.LblBtA12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBtA12.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtA12.ForeColor = System.Drawing.Color.Red
        Me.LblBtA12.Location = New System.Drawing.Point(3, 279)
        Me.LblBtA12.Name = "LblBtA12"
        Me.LblBtA12.Size = New System.Drawing.Size(133, 21)
        Me.LblBtA12.TabIndex = 12
        Me.LblBtA12.Text = " 値引額　　　△"
        Me.LblBtA12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBtA11
        '
        Me.LblBtA11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBtA11.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtA11.ForeColor = System.Drawing.Color.Blue
        Me.LblBtA11.Location = New System.Drawing.Point(3, 256)
        Me.LblBtA11.Name = "LblBtA11"
        Me.LblBtA11.Size = New System.Drawing.Size(133, 21)
        Me.LblBtA11.TabIndex = 11
        Me.LblBtA11.Text = " 附則"
        Me.LblBtA11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBtA10
        '
        Me.LblBtA10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBtA10.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtA10.ForeColor = System.Drawing.Color.Blue
        Me.LblBtA10.Location = New System.Drawing.Point(3, 233)
        Me.LblBtA10.Name = "LblBtA10"
        Me.LblBtA10.Size = New System.Drawing.Size(133, 21)
        Me.LblBtA10.TabIndex = 10
        Me.LblBtA10.Text = " 書類作成等"
        Me.LblBtA10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBtA09
        '
        Me.LblBtA09.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBtA09.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtA09.ForeColor = System.Drawing.Color.Blue
        Me.LblBtA09.Location = New System.Drawing.Point(3, 210)
        Me.LblBtA09.Name = "LblBtA09"
        Me.LblBtA09.Size = New System.Drawing.Size(133, 21)
        Me.LblBtA09.TabIndex = 9
        Me.LblBtA09.Text = " 申請手続"
        Me.LblBtA09.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBtA08
        '
        Me.LblBtA08.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBtA08.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtA08.ForeColor = System.Drawing.Color.Blue
        Me.LblBtA08.Location = New System.Drawing.Point(3, 187)
        Me.LblBtA08.Name = "LblBtA08"
        Me.LblBtA08.Size = New System.Drawing.Size(133, 21)
        Me.LblBtA08.TabIndex = 8
        Me.LblBtA08.Text = " 境界点関係"
        Me.LblBtA08.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBtA07
        '
        Me.LblBtA07.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBtA07.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtA07.ForeColor = System.Drawing.Color.Blue
        Me.LblBtA07.Location = New System.Drawing.Point(3, 164)
        Me.LblBtA07.Name = "LblBtA07"
        Me.LblBtA07.Size = New System.Drawing.Size(133, 21)
        Me.LblBtA07.TabIndex = 7
        Me.LblBtA07.Text = " 面積測量"
        Me.LblBtA07.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBtA06
        '
        Me.LblBtA06.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBtA06.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtA06.ForeColor = System.Drawing.Color.Blue
        Me.LblBtA06.Location = New System.Drawing.Point(3, 141)
        Me.LblBtA06.Name = "LblBtA06"
        Me.LblBtA06.Size = New System.Drawing.Size(133, 21)
        Me.LblBtA06.TabIndex = 6
        Me.LblBtA06.Text = " 公有地境界"
        Me.LblBtA06.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBtA05
        '
        Me.LblBtA05.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBtA05.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtA05.ForeColor = System.Drawing.Color.Blue
        Me.LblBtA05.Location = New System.Drawing.Point(3, 118)
        Me.LblBtA05.Name = "LblBtA05"
        Me.LblBtA05.Size = New System.Drawing.Size(133, 21)
        Me.LblBtA05.TabIndex = 5
        Me.LblBtA05.Text = " 民有地境界"
        Me.LblBtA05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBtA04
        '
        Me.LblBtA04.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBtA04.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtA04.ForeColor = System.Drawing.Color.Blue
        Me.LblBtA04.Location = New System.Drawing.Point(3, 95)
        Me.LblBtA04.Name = "LblBtA04"
        Me.LblBtA04.Size = New System.Drawing.Size(133, 21)
        Me.LblBtA04.TabIndex = 3
        Me.LblBtA04.Text = " 基礎測量"
        Me.LblBtA04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBtA02
        '
        Me.LblBtA02.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBtA02.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtA02.ForeColor = System.Drawing.Color.Blue
        Me.LblBtA02.Location = New System.Drawing.Point(3, 49)
        Me.LblBtA02.Name = "LblBtA02"
        Me.LblBtA02.Size = New System.Drawing.Size(133, 21)
        Me.LblBtA02.TabIndex = 2
        Me.LblBtA02.Text = " 画地調整"
        Me.LblBtA02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBtA01
        '
        Me.LblBtA01.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBtA01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtA01.ForeColor = System.Drawing.Color.Blue
        Me.LblBtA01.Location = New System.Drawing.Point(3, 26)
        Me.LblBtA01.Name = "LblBtA01"
        Me.LblBtA01.Size = New System.Drawing.Size(133, 21)
        Me.LblBtA01.TabIndex = 1
        Me.LblBtA01.Text = " 資料調査等"
        Me.LblBtA01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.TabPage2.Controls.Add(Me.LblKnB03)
        Me.TabPage2.Controls.Add(Me.LblBtB03)
        Me.TabPage2.Controls.Add(Me.LblSmB04)
        Me.TabPage2.Controls.Add(Me.LblBtD04)
        Me.TabPage2.Controls.Add(Me.LblSmB05)
        Me.TabPage2.Controls.Add(Me.LblKnB13)
        Me.TabPage2.Controls.Add(Me.LblSmB03)
        Me.TabPage2.Controls.Add(Me.LblBtD05)
        Me.TabPage2.Controls.Add(Me.LblBtB13)
        Me.TabPage2.Controls.Add(Me.LblBtD03)
        Me.TabPage2.Controls.Add(Me.LblSmB02)
        Me.TabPage2.Controls.Add(Me.LblSmB01)
        Me.TabPage2.Controls.Add(Me.LblSmB00)
        Me.TabPage2.Controls.Add(Me.LblKnB12)
        Me.TabPage2.Controls.Add(Me.LblKnB11)
        Me.TabPage2.Controls.Add(Me.LblKnB10)
        Me.TabPage2.Controls.Add(Me.LblKnB09)
        Me.TabPage2.Controls.Add(Me.LblKnB08)
        Me.TabPage2.Controls.Add(Me.LblKnB07)
        Me.TabPage2.Controls.Add(Me.LblKnB06)
        Me.TabPage2.Controls.Add(Me.LblKnB05)
        Me.TabPage2.Controls.Add(Me.LblKnB04)
        Me.TabPage2.Controls.Add(Me.LblKnB02)
        Me.TabPage2.Controls.Add(Me.LblKnB01)
        Me.TabPage2.Controls.Add(Me.LblBtD02)
        Me.TabPage2.Controls.Add(Me.LblBtD01)
        Me.TabPage2.Controls.Add(Me.LblBtD00)
        Me.TabPage2.Controls.Add(Me.LblBtB12)
        Me.TabPage2.Controls.Add(Me.LblBtB11)
        Me.TabPage2.Controls.Add(Me.LblBtB10)
        Me.TabPage2.Controls.Add(Me.LblBtB09)
        Me.TabPage2.Controls.Add(Me.LblBtB08)
        Me.TabPage2.Controls.Add(Me.LblBtB07)
        Me.TabPage2.Controls.Add(Me.LblBtB06)
        Me.TabPage2.Controls.Add(Me.LblBtB05)
        Me.TabPage2.Controls.Add(Me.LblBtB04)
        Me.TabPage2.Controls.Add(Me.LblBtB02)
        Me.TabPage2.Controls.Add(Me.LblBtB01)
        Me.TabPage2.Controls.Add(Me.LblTlB00)
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(257, 464)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "登記別"
        '
        'LblKnB03
        '
        Me.LblKnB03.BackColor = System.Drawing.Color.White
        Me.LblKnB03.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblKnB03.ForeColor = System.Drawing.Color.Green
        Me.LblKnB03.Location = New System.Drawing.Point(138, 72)
        Me.LblKnB03.Name = "LblKnB03"
        Me.LblKnB03.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblKnB03.Size = New System.Drawing.Size(116, 21)
        Me.LblKnB03.TabIndex = 78
        Me.LblKnB03.Text = "0"
        Me.LblKnB03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblBtB03
        '
        Me.LblBtB03.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBtB03.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtB03.ForeColor = System.Drawing.Color.Blue
        Me.LblBtB03.Location = New System.Drawing.Point(3, 72)
        Me.LblBtB03.Name = "LblBtB03"
        Me.LblBtB03.Size = New System.Drawing.Size(133, 21)
        Me.LblBtB03.TabIndex = 77
        Me.LblBtB03.Text = " 境界調査"
        Me.LblBtB03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSmB04
        '
        Me.LblSmB04.BackColor = System.Drawing.Color.White
        Me.LblSmB04.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblSmB04.ForeColor = System.Drawing.Color.Red
        Me.LblSmB04.Location = New System.Drawing.Point(138, 417)
        Me.LblSmB04.Name = "LblSmB04"
        Me.LblSmB04.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblSmB04.Size = New System.Drawing.Size(116, 21)
        Me.LblSmB04.TabIndex = 76
        Me.LblSmB04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblBtD04
        '
        Me.LblBtD04.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBtD04.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtD04.ForeColor = System.Drawing.Color.Red
        Me.LblBtD04.Location = New System.Drawing.Point(3, 417)
        Me.LblBtD04.Name = "LblBtD04"
        Me.LblBtD04.Size = New System.Drawing.Size(133, 21)
        Me.LblBtD04.TabIndex = 75
        Me.LblBtD04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSmB05
        '
        Me.LblSmB05.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblSmB05.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblSmB05.ForeColor = System.Drawing.Color.Blue
        Me.LblSmB05.Location = New System.Drawing.Point(138, 440)
        Me.LblSmB05.Name = "LblSmB05"
        Me.LblSmB05.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblSmB05.Size = New System.Drawing.Size(116, 21)
        Me.LblSmB05.TabIndex = 74
        Me.LblSmB05.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblKnB13
        '
        Me.LblKnB13.BackColor = System.Drawing.Color.White
        Me.LblKnB13.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblKnB13.ForeColor = System.Drawing.Color.Green
        Me.LblKnB13.Location = New System.Drawing.Point(138, 394)
        Me.LblKnB13.Name = "LblKnB13"
        Me.LblKnB13.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblKnB13.Size = New System.Drawing.Size(116, 21)
        Me.LblKnB13.TabIndex = 73
        Me.LblKnB13.Text = "0"
        Me.LblKnB13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSmB03
        '
        Me.LblSmB03.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblSmB03.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblSmB03.ForeColor = System.Drawing.Color.Blue
        Me.LblSmB03.Location = New System.Drawing.Point(138, 371)
        Me.LblSmB03.Name = "LblSmB03"
        Me.LblSmB03.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblSmB03.Size = New System.Drawing.Size(116, 21)
        Me.LblSmB03.TabIndex = 72
        Me.LblSmB03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblBtD05
        '
        Me.LblBtD05.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblBtD05.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtD05.ForeColor = System.Drawing.Color.Blue
        Me.LblBtD05.Location = New System.Drawing.Point(3, 440)
        Me.LblBtD05.Name = "LblBtD05"
        Me.LblBtD05.Size = New System.Drawing.Size(133, 21)
        Me.LblBtD05.TabIndex = 71
        Me.LblBtD05.Text = "合計金額"
        Me.LblBtD05.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblBtB13
        '
        Me.LblBtB13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBtB13.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtB13.ForeColor = System.Drawing.Color.Blue
        Me.LblBtB13.Location = New System.Drawing.Point(3, 394)
        Me.LblBtB13.Name = "LblBtB13"
        Me.LblBtB13.Size = New System.Drawing.Size(133, 21)
        Me.LblBtB13.TabIndex = 70
        Me.LblBtB13.Text = " 立替金等"
        Me.LblBtB13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBtD03
        '
        Me.LblBtD03.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblBtD03.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtD03.ForeColor = System.Drawing.Color.Blue
        Me.LblBtD03.Location = New System.Drawing.Point(3, 371)
        Me.LblBtD03.Name = "LblBtD03"
        Me.LblBtD03.Size = New System.Drawing.Size(133, 21)
        Me.LblBtD03.TabIndex = 69
        Me.LblBtD03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSmB02
        '
        Me.LblSmB02.BackColor = System.Drawing.Color.White
        Me.LblSmB02.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblSmB02.ForeColor = System.Drawing.Color.Red
        Me.LblSmB02.Location = New System.Drawing.Point(138, 348)
        Me.LblSmB02.Name = "LblSmB02"
        Me.LblSmB02.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblSmB02.Size = New System.Drawing.Size(116, 21)
        Me.LblSmB02.TabIndex = 68
        Me.LblSmB02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSmB01
        '
        Me.LblSmB01.BackColor = System.Drawing.Color.White
        Me.LblSmB01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblSmB01.ForeColor = System.Drawing.Color.Green
        Me.LblSmB01.Location = New System.Drawing.Point(138, 325)
        Me.LblSmB01.Name = "LblSmB01"
        Me.LblSmB01.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblSmB01.Size = New System.Drawing.Size(116, 21)
        Me.LblSmB01.TabIndex = 67
        Me.LblSmB01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSmB00
        '
        Me.LblSmB00.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblSmB00.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblSmB00.ForeColor = System.Drawing.Color.Blue
        Me.LblSmB00.Location = New System.Drawing.Point(138, 302)
        Me.LblSmB00.Name = "LblSmB00"
        Me.LblSmB00.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblSmB00.Size = New System.Drawing.Size(116, 21)
        Me.LblSmB00.TabIndex = 66
        Me.LblSmB00.Text = "0"
        Me.LblSmB00.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblKnB12
        '
        Me.LblKnB12.BackColor = System.Drawing.Color.White
        Me.LblKnB12.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblKnB12.ForeColor = System.Drawing.Color.Red
        Me.LblKnB12.Location = New System.Drawing.Point(138, 279)
        Me.LblKnB12.Name = "LblKnB12"
        Me.LblKnB12.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblKnB12.Size = New System.Drawing.Size(116, 21)
        Me.LblKnB12.TabIndex = 65
        Me.LblKnB12.Text = "0"
        Me.LblKnB12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblKnB11
        '
        Me.LblKnB11.BackColor = System.Drawing.Color.White
        Me.LblKnB11.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblKnB11.ForeColor = System.Drawing.Color.Green
        Me.LblKnB11.Location = New System.Drawing.Point(138, 256)
        Me.LblKnB11.Name = "LblKnB11"
        Me.LblKnB11.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblKnB11.Size = New System.Drawing.Size(116, 21)
        Me.LblKnB11.TabIndex = 64
        Me.LblKnB11.Text = "0"
        Me.LblKnB11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblKnB10
        '
        Me.LblKnB10.BackColor = System.Drawing.Color.White
        Me.LblKnB10.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblKnB10.ForeColor = System.Drawing.Color.Green
        Me.LblKnB10.Location = New System.Drawing.Point(138, 233)
        Me.LblKnB10.Name = "LblKnB10"
        Me.LblKnB10.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblKnB10.Size = New System.Drawing.Size(116, 21)
        Me.LblKnB10.TabIndex = 63
        Me.LblKnB10.Text = "0"
        Me.LblKnB10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblKnB09
        '
        Me.LblKnB09.BackColor = System.Drawing.Color.White
        Me.LblKnB09.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblKnB09.ForeColor = System.Drawing.Color.Green
        Me.LblKnB09.Location = New System.Drawing.Point(138, 210)
        Me.LblKnB09.Name = "LblKnB09"
        Me.LblKnB09.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblKnB09.Size = New System.Drawing.Size(116, 21)
        Me.LblKnB09.TabIndex = 62
        Me.LblKnB09.Text = "0"
        Me.LblKnB09.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblKnB08
        '
        Me.LblKnB08.BackColor = System.Drawing.Color.White
        Me.LblKnB08.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblKnB08.ForeColor = System.Drawing.Color.Green
        Me.LblKnB08.Location = New System.Drawing.Point(138, 187)
        Me.LblKnB08.Name = "LblKnB08"
        Me.LblKnB08.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblKnB08.Size = New System.Drawing.Size(116, 21)
        Me.LblKnB08.TabIndex = 61
        Me.LblKnB08.Text = "0"
        Me.LblKnB08.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblKnB07
        '
        Me.LblKnB07.BackColor = System.Drawing.Color.White
        Me.LblKnB07.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblKnB07.ForeColor = System.Drawing.Color.Green
        Me.LblKnB07.Location = New System.Drawing.Point(138, 164)
        Me.LblKnB07.Name = "LblKnB07"
        Me.LblKnB07.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblKnB07.Size = New System.Drawing.Size(116, 21)
        Me.LblKnB07.TabIndex = 60
        Me.LblKnB07.Text = "0"
        Me.LblKnB07.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblKnB06
        '
        Me.LblKnB06.BackColor = System.Drawing.Color.White
        Me.LblKnB06.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblKnB06.ForeColor = System.Drawing.Color.Green
        Me.LblKnB06.Location = New System.Drawing.Point(138, 141)
        Me.LblKnB06.Name = "LblKnB06"
        Me.LblKnB06.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblKnB06.Size = New System.Drawing.Size(116, 21)
        Me.LblKnB06.TabIndex = 59
        Me.LblKnB06.Text = "0"
        Me.LblKnB06.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblKnB05
        '
        Me.LblKnB05.BackColor = System.Drawing.Color.White
        Me.LblKnB05.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblKnB05.ForeColor = System.Drawing.Color.Green
        Me.LblKnB05.Location = New System.Drawing.Point(138, 118)
        Me.LblKnB05.Name = "LblKnB05"
        Me.LblKnB05.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblKnB05.Size = New System.Drawing.Size(116, 21)
        Me.LblKnB05.TabIndex = 58
        Me.LblKnB05.Text = "0"
        Me.LblKnB05.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblKnB04
        '
        Me.LblKnB04.BackColor = System.Drawing.Color.White
        Me.LblKnB04.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblKnB04.ForeColor = System.Drawing.Color.Green
        Me.LblKnB04.Location = New System.Drawing.Point(138, 95)
        Me.LblKnB04.Name = "LblKnB04"
        Me.LblKnB04.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblKnB04.Size = New System.Drawing.Size(116, 21)
        Me.LblKnB04.TabIndex = 56
        Me.LblKnB04.Text = "0"
        Me.LblKnB04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblKnB02
        '
        Me.LblKnB02.BackColor = System.Drawing.Color.White
        Me.LblKnB02.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblKnB02.ForeColor = System.Drawing.Color.Green
        Me.LblKnB02.Location = New System.Drawing.Point(138, 49)
        Me.LblKnB02.Name = "LblKnB02"
        Me.LblKnB02.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblKnB02.Size = New System.Drawing.Size(116, 21)
        Me.LblKnB02.TabIndex = 55
        Me.LblKnB02.Text = "0"
        Me.LblKnB02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblKnB01
        '
        Me.LblKnB01.BackColor = System.Drawing.Color.White
        Me.LblKnB01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblKnB01.ForeColor = System.Drawing.Color.Green
        Me.LblKnB01.Location = New System.Drawing.Point(138, 26)
        Me.LblKnB01.Name = "LblKnB01"
        Me.LblKnB01.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LblKnB01.Size = New System.Drawing.Size(116, 21)
        Me.LblKnB01.TabIndex = 54
        Me.LblKnB01.Text = "0"
        Me.LblKnB01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblBtD02
        '
        Me.LblBtD02.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBtD02.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtD02.ForeColor = System.Drawing.Color.Red
        Me.LblBtD02.Location = New System.Drawing.Point(3, 348)
        Me.LblBtD02.Name = "LblBtD02"
        Me.LblBtD02.Size = New System.Drawing.Size(133, 21)
        Me.LblBtD02.TabIndex = 53
        Me.LblBtD02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBtD01
        '
        Me.LblBtD01.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBtD01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtD01.ForeColor = System.Drawing.Color.Blue
        Me.LblBtD01.Location = New System.Drawing.Point(3, 325)
        Me.LblBtD01.Name = "LblBtD01"
        Me.LblBtD01.Size = New System.Drawing.Size(133, 21)
        Me.LblBtD01.TabIndex = 52
        Me.LblBtD01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBtD00
        '
        Me.LblBtD00.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblBtD00.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtD00.ForeColor = System.Drawing.Color.Blue
        Me.LblBtD00.Location = New System.Drawing.Point(3, 302)
        Me.LblBtD00.Name = "LblBtD00"
        Me.LblBtD00.Size = New System.Drawing.Size(133, 21)
        Me.LblBtD00.TabIndex = 51
        Me.LblBtD00.Text = "合計報酬額"
        Me.LblBtD00.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblBtB12
        '
        Me.LblBtB12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBtB12.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtB12.ForeColor = System.Drawing.Color.Red
        Me.LblBtB12.Location = New System.Drawing.Point(3, 279)
        Me.LblBtB12.Name = "LblBtB12"
        Me.LblBtB12.Size = New System.Drawing.Size(133, 21)
        Me.LblBtB12.TabIndex = 50
        Me.LblBtB12.Text = " 値引額　　　△"
        Me.LblBtB12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBtB11
        '
        Me.LblBtB11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBtB11.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtB11.ForeColor = System.Drawing.Color.Blue
        Me.LblBtB11.Location = New System.Drawing.Point(3, 256)
        Me.LblBtB11.Name = "LblBtB11"
        Me.LblBtB11.Size = New System.Drawing.Size(133, 21)
        Me.LblBtB11.TabIndex = 49
        Me.LblBtB11.Text = " 附則"
        Me.LblBtB11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBtB10
        '
        Me.LblBtB10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBtB10.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtB10.ForeColor = System.Drawing.Color.Blue
        Me.LblBtB10.Location = New System.Drawing.Point(3, 233)
        Me.LblBtB10.Name = "LblBtB10"
        Me.LblBtB10.Size = New System.Drawing.Size(133, 21)
        Me.LblBtB10.TabIndex = 48
        Me.LblBtB10.Text = " 書類作成等"
        Me.LblBtB10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBtB09
        '
        Me.LblBtB09.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBtB09.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtB09.ForeColor = System.Drawing.Color.Blue
        Me.LblBtB09.Location = New System.Drawing.Point(3, 210)
        Me.LblBtB09.Name = "LblBtB09"
        Me.LblBtB09.Size = New System.Drawing.Size(133, 21)
        Me.LblBtB09.TabIndex = 47
        Me.LblBtB09.Text = " 申請手続"
        Me.LblBtB09.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBtB08
        '
        Me.LblBtB08.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBtB08.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtB08.ForeColor = System.Drawing.Color.Blue
        Me.LblBtB08.Location = New System.Drawing.Point(3, 187)
        Me.LblBtB08.Name = "LblBtB08"
        Me.LblBtB08.Size = New System.Drawing.Size(133, 21)
        Me.LblBtB08.TabIndex = 46
        Me.LblBtB08.Text = " 境界点関係"
        Me.LblBtB08.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBtB07
        '
        Me.LblBtB07.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBtB07.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtB07.ForeColor = System.Drawing.Color.Blue
        Me.LblBtB07.Location = New System.Drawing.Point(3, 164)
        Me.LblBtB07.Name = "LblBtB07"
        Me.LblBtB07.Size = New System.Drawing.Size(133, 21)
        Me.LblBtB07.TabIndex = 45
        Me.LblBtB07.Text = " 面積測量"
        Me.LblBtB07.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBtB06
        '
        Me.LblBtB06.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBtB06.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtB06.ForeColor = System.Drawing.Color.Blue
        Me.LblBtB06.Location = New System.Drawing.Point(3, 141)
        Me.LblBtB06.Name = "LblBtB06"
        Me.LblBtB06.Size = New System.Drawing.Size(133, 21)
        Me.LblBtB06.TabIndex = 44
        Me.LblBtB06.Text = " 公有地境界"
        Me.LblBtB06.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBtB05
        '
        Me.LblBtB05.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBtB05.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtB05.ForeColor = System.Drawing.Color.Blue
        Me.LblBtB05.Location = New System.Drawing.Point(3, 118)
        Me.LblBtB05.Name = "LblBtB05"
        Me.LblBtB05.Size = New System.Drawing.Size(133, 21)
        Me.LblBtB05.TabIndex = 43
        Me.LblBtB05.Text = " 民有地境界"
        Me.LblBtB05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBtB04
        '
        Me.LblBtB04.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBtB04.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtB04.ForeColor = System.Drawing.Color.Blue
        Me.LblBtB04.Location = New System.Drawing.Point(3, 95)
        Me.LblBtB04.Name = "LblBtB04"
        Me.LblBtB04.Size = New System.Drawing.Size(133, 21)
        Me.LblBtB04.TabIndex = 41
        Me.LblBtB04.Text = " 基礎測量"
        Me.LblBtB04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBtB02
        '
        Me.LblBtB02.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBtB02.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtB02.ForeColor = System.Drawing.Color.Blue
        Me.LblBtB02.Location = New System.Drawing.Point(3, 49)
        Me.LblBtB02.Name = "LblBtB02"
        Me.LblBtB02.Size = New System.Drawing.Size(133, 21)
        Me.LblBtB02.TabIndex = 40
        Me.LblBtB02.Text = " 画地調整"
        Me.LblBtB02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBtB01
        '
        Me.LblBtB01.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBtB01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBtB01.ForeColor = System.Drawing.Color.Blue
        Me.LblBtB01.Location = New System.Drawing.Point(3, 26)
        Me.LblBtB01.Name = "LblBtB01"
        Me.LblBtB01.Size = New System.Drawing.Size(133, 21)
        Me.LblBtB01.TabIndex = 39
        Me.LblBtB01.Text = " 資料調査等"
        Me.LblBtB01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTlB00
        '
        Me.LblTlB00.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblTlB00.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTlB00.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblTlB00.ForeColor = System.Drawing.Color.Blue
        Me.LblTlB00.Location = New System.Drawing.Point(3, 3)
        Me.LblTlB00.Name = "LblTlB00"
        Me.LblTlB00.Size = New System.Drawing.Size(251, 21)
        Me.LblTlB00.TabIndex = 31
        Me.LblTlB00.Text = "基　本　事　項"
        Me.LblTlB00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RyoukinControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.DimGray
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "RyoukinControl"
        Me.Size = New System.Drawing.Size(266, 492)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents LblBtA01 As Label
    Friend WithEvents LblBtC02 As Label
    Friend WithEvents LblBtC01 As Label
    Friend WithEvents LblBtC00 As Label
    Friend WithEvents LblBtA12 As Label
    Friend WithEvents LblBtA11 As Label
    Friend WithEvents LblBtA10 As Label
    Friend WithEvents LblBtA09 As Label
    Friend WithEvents LblBtA08 As Label
    Friend WithEvents LblBtA07 As Label
    Friend WithEvents LblBtA06 As Label
    Friend WithEvents LblBtA05 As Label
    Friend WithEvents LblBtA04 As Label
    Friend WithEvents LblBtA02 As Label
    Friend WithEvents LblSmA02 As Label
    Friend WithEvents LblSmA01 As Label
    Friend WithEvents LblSmA00 As Label
    Friend WithEvents LblKnA12 As Label
    Friend WithEvents LblKnA10 As Label
    Friend WithEvents LblKnA09 As Label
    Friend WithEvents LblKnA08 As Label
    Friend WithEvents LblKnA07 As Label
    Friend WithEvents LblKnA06 As Label
    Friend WithEvents LblKnA05 As Label
    Friend WithEvents LblKnA04 As Label
    Friend WithEvents LblKnA03 As Label
    Friend WithEvents LblKnA02 As Label
    Friend WithEvents LblKnA01 As Label
    Friend WithEvents LblTlB00 As Label
    Friend WithEvents LblSmA05 As Label
    Friend WithEvents LblKnA13 As Label
    Friend WithEvents LblSmA03 As Label
    Friend WithEvents LblBtC05 As Label
    Friend WithEvents LblBtA13 As Label
    Friend WithEvents LblBtC03 As Label
    Friend WithEvents LblSmA04 As Label
    Friend WithEvents LblBtC04 As Label
    Friend WithEvents LblSmB04 As Label
    Friend WithEvents LblBtD04 As Label
    Friend WithEvents LblSmB05 As Label
    Friend WithEvents LblKnB13 As Label
    Friend WithEvents LblSmB03 As Label
    Friend WithEvents LblBtD05 As Label
    Friend WithEvents LblBtB13 As Label
    Friend WithEvents LblBtD03 As Label
    Friend WithEvents LblSmB02 As Label
    Friend WithEvents LblSmB01 As Label
    Friend WithEvents LblSmB00 As Label
    Friend WithEvents LblKnB12 As Label
    Friend WithEvents LblKnB11 As Label
    Friend WithEvents LblKnB10 As Label
    Friend WithEvents LblKnB09 As Label
    Friend WithEvents LblKnB08 As Label
    Friend WithEvents LblKnB07 As Label
    Friend WithEvents LblKnB06 As Label
    Friend WithEvents LblKnB05 As Label
    Friend WithEvents LblKnB04 As Label
    Friend WithEvents LblKnB02 As Label
    Friend WithEvents LblKnB01 As Label
    Friend WithEvents LblBtD02 As Label
    Friend WithEvents LblBtD01 As Label
    Friend WithEvents LblBtD00 As Label
    Friend WithEvents LblBtB12 As Label
    Friend WithEvents LblBtB11 As Label
    Friend WithEvents LblBtB10 As Label
    Friend WithEvents LblBtB09 As Label
    Friend WithEvents LblBtB08 As Label
    Friend WithEvents LblBtB07 As Label
    Friend WithEvents LblBtB06 As Label
    Friend WithEvents LblBtB05 As Label
    Friend WithEvents LblBtB04 As Label
    Friend WithEvents LblBtB02 As Label
    Friend WithEvents LblBtB01 As Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents LblTlA00 As Label
    Friend WithEvents LblBtA03 As Label
    Friend WithEvents LblKnA11 As Label
    Friend WithEvents LblKnB03 As Label
    Friend WithEvents LblBtB03 As Label
End Class
