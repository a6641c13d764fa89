Partial Class DataEntryForm
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataEntryForm))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LblFky11 = New System.Windows.Forms.Label
        Me.LblFky10 = New System.Windows.Forms.Label
        Me.LblFky9 = New System.Windows.Forms.Label
        Me.LblFky8 = New System.Windows.Forms.Label
        Me.LblFky7 = New System.Windows.Forms.Label
        Me.LblFky6 = New System.Windows.Forms.Label
        Me.LblFky5 = New System.Windows.Forms.Label
        Me.LblFky4 = New System.Windows.Forms.Label
        Me.LblFky3 = New System.Windows.Forms.Label
        Me.LblFky2 = New System.Windows.Forms.Label
        Me.LblFky1 = New System.Windows.Forms.Label
        Me.LblFky0 = New System.Windows.Forms.Label
        Me.CmdFky0 = New System.Windows.Forms.Button
        Me.CmdFky1 = New System.Windows.Forms.Button
        Me.CmdFky2 = New System.Windows.Forms.Button
        Me.LblMsg0 = New System.Windows.Forms.Label
        Me.CmdFky11 = New System.Windows.Forms.Button
        Me.LblMsg1 = New System.Windows.Forms.Label
        Me.TxtPre = New System.Windows.Forms.TextBox
        Me.CmdFky3 = New System.Windows.Forms.Button
        Me.NextTextBox = New System.Windows.Forms.TextBox
        Me.CmdFky10 = New System.Windows.Forms.Button
        Me.CmdFky4 = New System.Windows.Forms.Button
        Me.CmdFky9 = New System.Windows.Forms.Button
        Me.CmdFky5 = New System.Windows.Forms.Button
        Me.CmdFky8 = New System.Windows.Forms.Button
        Me.CmdFky6 = New System.Windows.Forms.Button
        Me.CmdFky7 = New System.Windows.Forms.Button
        Me.InputTextBox = New System.Windows.Forms.TextBox
        Me.HeaderControl1 = New PELROTEC.HeaderControl
        Me.DisplayLabel2 = New System.Windows.Forms.Label
        Me.DisplayLabel0 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.DisplayLabel1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.DisplayAreaLabel0 = New System.Windows.Forms.Label
        Me.DisplayAreaLabel2 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.DisplayAreaLabel1 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.DataTextBox9 = New System.Windows.Forms.TextBox
        Me.DataTextBox8 = New System.Windows.Forms.TextBox
        Me.DataTextBox7 = New System.Windows.Forms.TextBox
        Me.DataTextBox6 = New System.Windows.Forms.TextBox
        Me.DataTextBox5 = New System.Windows.Forms.TextBox
        Me.DataTextBox4 = New System.Windows.Forms.TextBox
        Me.DataTextBox3 = New System.Windows.Forms.TextBox
        Me.DataTextBox2 = New System.Windows.Forms.TextBox
        Me.DateFieldC01 = New System.Windows.Forms.TextBox
        Me.DateFieldC00 = New System.Windows.Forms.TextBox
        Me.BookLabelC09 = New System.Windows.Forms.Label
        Me.BookLabelC08 = New System.Windows.Forms.Label
        Me.BookLabelC07 = New System.Windows.Forms.Label
        Me.BookLabelC06 = New System.Windows.Forms.Label
        Me.BookLabelC05 = New System.Windows.Forms.Label
        Me.BookLabelC04 = New System.Windows.Forms.Label
        Me.BookLabelC03 = New System.Windows.Forms.Label
        Me.BookLabelC02 = New System.Windows.Forms.Label
        Me.BookLabelC01 = New System.Windows.Forms.Label
        Me.BookLabelC00 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.DateFieldB09 = New System.Windows.Forms.TextBox
        Me.DateFieldA09 = New System.Windows.Forms.TextBox
        Me.TxtDat09 = New System.Windows.Forms.TextBox
        Me.DateFieldB08 = New System.Windows.Forms.TextBox
        Me.DateFieldA08 = New System.Windows.Forms.TextBox
        Me.TxtDat08 = New System.Windows.Forms.TextBox
        Me.DateFieldB07 = New System.Windows.Forms.TextBox
        Me.DateFieldA07 = New System.Windows.Forms.TextBox
        Me.TxtDat07 = New System.Windows.Forms.TextBox
        Me.DateFieldB06 = New System.Windows.Forms.TextBox
        Me.DateFieldA06 = New System.Windows.Forms.TextBox
        Me.TxtDat06 = New System.Windows.Forms.TextBox
        Me.DateFieldB05 = New System.Windows.Forms.TextBox
        Me.DateFieldA05 = New System.Windows.Forms.TextBox
        Me.TxtDat05 = New System.Windows.Forms.TextBox
        Me.DateFieldB04 = New System.Windows.Forms.TextBox
        Me.DateFieldA04 = New System.Windows.Forms.TextBox
        Me.TxtDat04 = New System.Windows.Forms.TextBox
        Me.DateFieldB03 = New System.Windows.Forms.TextBox
        Me.DateFieldA03 = New System.Windows.Forms.TextBox
        Me.TxtDat03 = New System.Windows.Forms.TextBox
        Me.DateFieldB02 = New System.Windows.Forms.TextBox
        Me.DateFieldA02 = New System.Windows.Forms.TextBox
        Me.TxtDat02 = New System.Windows.Forms.TextBox
        Me.DateFieldB01 = New System.Windows.Forms.TextBox
        Me.DateFieldA01 = New System.Windows.Forms.TextBox
        Me.TxtDat01 = New System.Windows.Forms.TextBox
        Me.DateFieldB00 = New System.Windows.Forms.TextBox
        Me.DateFieldA00 = New System.Windows.Forms.TextBox
        Me.TxtDat00 = New System.Windows.Forms.TextBox
        Me.BookLabelB09 = New System.Windows.Forms.Label
        Me.BookLabelB08 = New System.Windows.Forms.Label
        Me.BookLabelB07 = New System.Windows.Forms.Label
        Me.BookLabelB06 = New System.Windows.Forms.Label
        Me.BookLabelB05 = New System.Windows.Forms.Label
        Me.BookLabelB04 = New System.Windows.Forms.Label
        Me.BookLabelB03 = New System.Windows.Forms.Label
        Me.BookLabelB02 = New System.Windows.Forms.Label
        Me.BookLabelB01 = New System.Windows.Forms.Label
        Me.BookLabelB00 = New System.Windows.Forms.Label
        Me.BookLabelA09 = New System.Windows.Forms.Label
        Me.BookLabelA08 = New System.Windows.Forms.Label
        Me.BookLabelA07 = New System.Windows.Forms.Label
        Me.BookLabelA06 = New System.Windows.Forms.Label
        Me.BookLabelA05 = New System.Windows.Forms.Label
        Me.BookLabelA04 = New System.Windows.Forms.Label
        Me.BookLabelA03 = New System.Windows.Forms.Label
        Me.BookLabelA02 = New System.Windows.Forms.Label
        Me.BookLabelA01 = New System.Windows.Forms.Label
        Me.BookLabelA00 = New System.Windows.Forms.Label
        Me.BackLabel09 = New System.Windows.Forms.Label
        Me.BackLabel08 = New System.Windows.Forms.Label
        Me.BackLabel07 = New System.Windows.Forms.Label
        Me.BackLabel06 = New System.Windows.Forms.Label
        Me.BackLabel05 = New System.Windows.Forms.Label
        Me.BackLabel04 = New System.Windows.Forms.Label
        Me.BackLabel03 = New System.Windows.Forms.Label
        Me.BackLabel02 = New System.Windows.Forms.Label
        Me.BackLabel01 = New System.Windows.Forms.Label
        Me.BackLabel00 = New System.Windows.Forms.Label
        Me.DateLabelA09 = New System.Windows.Forms.Label
        Me.DateLabelA08 = New System.Windows.Forms.Label
        Me.DataLabelA07 = New System.Windows.Forms.Label
        Me.DataLabelA06 = New System.Windows.Forms.Label
        Me.DataLabelA05 = New System.Windows.Forms.Label
        Me.DataLabelA04 = New System.Windows.Forms.Label
        Me.DataLabelA03 = New System.Windows.Forms.Label
        Me.DataLabelA02 = New System.Windows.Forms.Label
        Me.DataLabelA01 = New System.Windows.Forms.Label
        Me.DataLabelA00 = New System.Windows.Forms.Label
        Me.BtnSansyo1 = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip()
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.PnlTop = New System.Windows.Forms.Panel
        Me.NendoLbl = New System.Windows.Forms.Label
        Me.NendoBak = New System.Windows.Forms.Label
        Me.PnlBody = New System.Windows.Forms.Panel
        Me.RyoukinControl1 = New PELROTEC.RyoukinControl
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.DisplayLabelB00 = New System.Windows.Forms.Label
        Me.DisplayLabelB02 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.DisplayLabelB01 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.DataTextD03 = New System.Windows.Forms.TextBox
        Me.BankLabelD03 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.DataTextD02 = New System.Windows.Forms.TextBox
        Me.DataTextD01 = New System.Windows.Forms.TextBox
        Me.DataTextD00 = New System.Windows.Forms.TextBox
        Me.BankLabelD02 = New System.Windows.Forms.Label
        Me.BankLabelD01 = New System.Windows.Forms.Label
        Me.BankLabelD00 = New System.Windows.Forms.Label
        Me.DataLabelB00 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.DataTextH09 = New System.Windows.Forms.TextBox
        Me.DataTextH08 = New System.Windows.Forms.TextBox
        Me.DataTextH07 = New System.Windows.Forms.TextBox
        Me.DataTextH06 = New System.Windows.Forms.TextBox
        Me.DataTextH05 = New System.Windows.Forms.TextBox
        Me.DataTextH04 = New System.Windows.Forms.TextBox
        Me.DataTextH03 = New System.Windows.Forms.TextBox
        Me.DataTextH02 = New System.Windows.Forms.TextBox
        Me.DataTextH01 = New System.Windows.Forms.TextBox
        Me.DataTextH00 = New System.Windows.Forms.TextBox
        Me.BankLabelH09 = New System.Windows.Forms.Label
        Me.BankLabelH08 = New System.Windows.Forms.Label
        Me.BankLabelH07 = New System.Windows.Forms.Label
        Me.BankLabelH06 = New System.Windows.Forms.Label
        Me.BankLabelH05 = New System.Windows.Forms.Label
        Me.BankLabelH04 = New System.Windows.Forms.Label
        Me.BankLabelH03 = New System.Windows.Forms.Label
        Me.BankLabelH02 = New System.Windows.Forms.Label
        Me.BankLabelH01 = New System.Windows.Forms.Label
        Me.BankLabelH00 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.DataTextG09 = New System.Windows.Forms.TextBox
        Me.DataTextF09 = New System.Windows.Forms.TextBox
        Me.TxtDtE09 = New System.Windows.Forms.TextBox
        Me.DataTextG08 = New System.Windows.Forms.TextBox
        Me.DataTextF08 = New System.Windows.Forms.TextBox
        Me.TxtDtE08 = New System.Windows.Forms.TextBox
        Me.DataTextG07 = New System.Windows.Forms.TextBox
        Me.DataTextF07 = New System.Windows.Forms.TextBox
        Me.TxtDtE07 = New System.Windows.Forms.TextBox
        Me.DataTextG06 = New System.Windows.Forms.TextBox
        Me.DataTextF06 = New System.Windows.Forms.TextBox
        Me.TxtDtE06 = New System.Windows.Forms.TextBox
        Me.DataTextG05 = New System.Windows.Forms.TextBox
        Me.DataBoxF05 = New System.Windows.Forms.TextBox
        Me.TxtDtE05 = New System.Windows.Forms.TextBox
        Me.DataBoxG04 = New System.Windows.Forms.TextBox
        Me.DataBoxF04 = New System.Windows.Forms.TextBox
        Me.TxtDtE04 = New System.Windows.Forms.TextBox
        Me.DataBoxG03 = New System.Windows.Forms.TextBox
        Me.DataBoxF03 = New System.Windows.Forms.TextBox
        Me.TxtDtE03 = New System.Windows.Forms.TextBox
        Me.DataBoxG02 = New System.Windows.Forms.TextBox
        Me.DataBoxF02 = New System.Windows.Forms.TextBox
        Me.TxtDtE02 = New System.Windows.Forms.TextBox
        Me.DataBoxG01 = New System.Windows.Forms.TextBox
        Me.DataBoxF01 = New System.Windows.Forms.TextBox
        Me.TxtDtE01 = New System.Windows.Forms.TextBox
        Me.DataBoxG00 = New System.Windows.Forms.TextBox
        Me.DataBoxF00 = New System.Windows.Forms.TextBox
        Me.TxtDtE00 = New System.Windows.Forms.TextBox
        Me.CellLabelG09 = New System.Windows.Forms.Label
        Me.CellLabelG08 = New System.Windows.Forms.Label
        Me.CellLabelG07 = New System.Windows.Forms.Label
        Me.CellLabelG06 = New System.Windows.Forms.Label
        Me.CellLabelG05 = New System.Windows.Forms.Label
        Me.CellLabelG04 = New System.Windows.Forms.Label
        Me.CellLabelG03 = New System.Windows.Forms.Label
        Me.CellLabelG02 = New System.Windows.Forms.Label
        Me.CellLabelG01 = New System.Windows.Forms.Label
        Me.CellLabelG00 = New System.Windows.Forms.Label
        Me.CellLabelF09 = New System.Windows.Forms.Label
        Me.CellLabelF08 = New System.Windows.Forms.Label
        Me.CellLabelF07 = New System.Windows.Forms.Label
        Me.CellLabelF06 = New System.Windows.Forms.Label
        Me.CellLabelF05 = New System.Windows.Forms.Label
        Me.CellLabelF04 = New System.Windows.Forms.Label
        Me.CellLabelF03 = New System.Windows.Forms.Label
        Me.CellLabelF02 = New System.Windows.Forms.Label
        Me.CellLabelF01 = New System.Windows.Forms.Label
        Me.CellLabelF00 = New System.Windows.Forms.Label
        Me.CellLabelE09 = New System.Windows.Forms.Label
        Me.CellLabelE08 = New System.Windows.Forms.Label
        Me.CellLabelE07 = New System.Windows.Forms.Label
        Me.CellLabelE06 = New System.Windows.Forms.Label
        Me.CellLabelE05 = New System.Windows.Forms.Label
        Me.CellLabelE04 = New System.Windows.Forms.Label
        Me.CellLabelE03 = New System.Windows.Forms.Label
        Me.CellLabelE02 = New System.Windows.Forms.Label
        Me.CellLabelE01 = New System.Windows.Forms.Label
        Me.CellLabelE00 = New System.Windows.Forms.Label
        Me.DataLabelC09 = New System.Windows.Forms.Label
        Me.DataLabelC08 = New System.Windows.Forms.Label
        Me.DataLabelC07 = New System.Windows.Forms.Label
        Me.DataLabelC06 = New System.Windows.Forms.Label
        Me.DataLabelC05 = New System.Windows.Forms.Label
        Me.DataLabelC04 = New System.Windows.Forms.Label
        Me.DataLabelC03 = New System.Windows.Forms.Label
        Me.DataLabelC02 = New System.Windows.Forms.Label
        Me.DataLabelC01 = New System.Windows.Forms.Label
        Me.DataLabelC00 = New System.Windows.Forms.Label
        Me.BtnSansyo2 = New System.Windows.Forms.Button
        Me.Label108 = New System.Windows.Forms.Label
        Me.Label109 = New System.Windows.Forms.Label
        Me.Label110 = New System.Windows.Forms.Label
        Me.Label111 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PnlTop.SuspendLayout()
        Me.PnlBody.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.LblFky11)
        Me.Panel1.Controls.Add(Me.LblFky10)
        Me.Panel1.Controls.Add(Me.LblFky9)
        Me.Panel1.Controls.Add(Me.LblFky8)
        Me.Panel1.Controls.Add(Me.LblFky7)
        Me.Panel1.Controls.Add(Me.LblFky6)
        Me.Panel1.Controls.Add(Me.LblFky5)
        Me.Panel1.Controls.Add(Me.LblFky4)
        Me.Panel1.Controls.Add(Me.LblFky3)
        Me.Panel1.Controls.Add(Me.LblFky2)
        Me.Panel1.Controls.Add(Me.LblFky1)
        Me.Panel1.Controls.Add(Me.LblFky0)
        Me.Panel1.Controls.Add(Me.CmdFky0)
        Me.Panel1.Controls.Add(Me.CmdFky1)
        Me.Panel1.Controls.Add(Me.CmdFky2)
        Me.Panel1.Controls.Add(Me.LblMsg0)
        Me.Panel1.Controls.Add(Me.CmdFky11)
        Me.Panel1.Controls.Add(Me.LblMsg1)
        Me.Panel1.Controls.Add(Me.TxtPre)
        Me.Panel1.Controls.Add(Me.CmdFky3)
        Me.Panel1.Controls.Add(Me.NextTextBox)
        Me.Panel1.Controls.Add(Me.CmdFky10)
        Me.Panel1.Controls.Add(Me.CmdFky4)
        Me.Panel1.Controls.Add(Me.CmdFky9)
        Me.Panel1.Controls.Add(Me.CmdFky5)
        Me.Panel1.Controls.Add(Me.CmdFky8)
        Me.Panel1.Controls.Add(Me.CmdFky6)
        Me.Panel1.Controls.Add(Me.CmdFky7)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 590)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1008, 99)
        Me.Panel1.TabIndex = 1135
        '
        'LblFky11
        '
        Me.LblFky11.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky11.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblFky11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky11.Location = New System.Drawing.Point(921, 54)
        Me.LblFky11.Name = "LblFky11"
        Me.LblFky11.Size = New System.Drawing.Size(70, 13)
        Me.LblFky11.TabIndex = 1119
        Me.LblFky11.Text = "F12"
        Me.LblFky11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky10
        '
        Me.LblFky10.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky10.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblFky10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky10.Location = New System.Drawing.Point(841, 54)
        Me.LblFky10.Name = "LblFky10"
        Me.LblFky10.Size = New System.Drawing.Size(70, 13)
        Me.LblFky10.TabIndex = 1118
        Me.LblFky10.Text = "F11"
        Me.LblFky10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky9
        '
        Me.LblFky9.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky9.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblFky9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky9.Location = New System.Drawing.Point(761, 54)
        Me.LblFky9.Name = "LblFky9"
        Me.LblFky9.Size = New System.Drawing.Size(70, 13)
        Me.LblFky9.TabIndex = 1117
        Me.LblFky9.Text = "F10"
        Me.LblFky9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky8
        '
        Me.LblFky8.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky8.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblFky8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky8.Location = New System.Drawing.Point(681, 54)
        Me.LblFky8.Name = "LblFky8"
        Me.LblFky8.Size = New System.Drawing.Size(70, 13)
        Me.LblFky8.TabIndex = 1116
        Me.LblFky8.Text = "F9"
        Me.LblFky8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky7
        '
        Me.LblFky7.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky7.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblFky7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky7.Location = New System.Drawing.Point(588, 54)
        Me.LblFky7.Name = "LblFky7"
        Me.LblFky7.Size = New System.Drawing.Size(70, 13)
        Me.LblFky7.TabIndex = 1115
        Me.LblFky7.Text = "F8"
        Me.LblFky7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky6
        '
        Me.LblFky6.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky6.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblFky6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky6.Location = New System.Drawing.Point(508, 54)
        Me.LblFky6.Name = "LblFky6"
        Me.LblFky6.Size = New System.Drawing.Size(70, 13)
        Me.LblFky6.TabIndex = 1114
        Me.LblFky6.Text = "F7"
        Me.LblFky6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky5
        '
        Me.LblFky5.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky5.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblFky5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky5.Location = New System.Drawing.Point(428, 54)
        Me.LblFky5.Name = "LblFky5"
        Me.LblFky5.Size = New System.Drawing.Size(70, 13)
        Me.LblFky5.TabIndex = 1113
        Me.LblFky5.Text = "F6"
        Me.LblFky5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky4
        '
        Me.LblFky4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky4.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblFky4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky4.Location = New System.Drawing.Point(348, 54)
        Me.LblFky4.Name = "LblFky4"
        Me.LblFky4.Size = New System.Drawing.Size(70, 13)
        Me.LblFky4.TabIndex = 1112
        Me.LblFky4.Text = "F5"
        Me.LblFky4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky3
        '
        Me.LblFky3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky3.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblFky3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky3.Location = New System.Drawing.Point(255, 54)
        Me.LblFky3.Name = "LblFky3"
        Me.LblFky3.Size = New System.Drawing.Size(70, 13)
        Me.LblFky3.TabIndex = 1111
        Me.LblFky3.Text = "F4"
        Me.LblFky3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky2
        '
        Me.LblFky2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky2.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblFky2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky2.Location = New System.Drawing.Point(175, 54)
        Me.LblFky2.Name = "LblFky2"
        Me.LblFky2.Size = New System.Drawing.Size(70, 13)
        Me.LblFky2.TabIndex = 1110
        Me.LblFky2.Text = "F3"
        Me.LblFky2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky1
        '
        Me.LblFky1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky1.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblFky1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky1.Location = New System.Drawing.Point(95, 54)
        Me.LblFky1.Name = "LblFky1"
        Me.LblFky1.Size = New System.Drawing.Size(70, 13)
        Me.LblFky1.TabIndex = 1109
        Me.LblFky1.Text = "F2"
        Me.LblFky1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky0
        '
        Me.LblFky0.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky0.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblFky0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky0.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.LblFky0.Location = New System.Drawing.Point(15, 54)
        Me.LblFky0.Name = "LblFky0"
        Me.LblFky0.Size = New System.Drawing.Size(70, 13)
        Me.LblFky0.TabIndex = 1108
        Me.LblFky0.Text = "F1"
        Me.LblFky0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmdFky0
        '
        Me.CmdFky0.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdFky0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky0.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdFky0.ImageKey = "(なし)"
        Me.CmdFky0.Location = New System.Drawing.Point(10, 50)
        Me.CmdFky0.Name = "CmdFky0"
        Me.CmdFky0.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky0.TabIndex = 1096
        Me.CmdFky0.TabStop = False
        Me.CmdFky0.UseVisualStyleBackColor = True
        '
        'CmdFky1
        '
        Me.CmdFky1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdFky1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky1.Location = New System.Drawing.Point(90, 50)
        Me.CmdFky1.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdFky1.Name = "CmdFky1"
        Me.CmdFky1.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky1.TabIndex = 1097
        Me.CmdFky1.TabStop = False
        Me.CmdFky1.UseVisualStyleBackColor = True
        '
        'CmdFky2
        '
        Me.CmdFky2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdFky2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky2.Location = New System.Drawing.Point(170, 50)
        Me.CmdFky2.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdFky2.Name = "CmdFky2"
        Me.CmdFky2.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky2.TabIndex = 1098
        Me.CmdFky2.TabStop = False
        Me.CmdFky2.UseVisualStyleBackColor = True
        '
        'LblMsg0
        '
        Me.LblMsg0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMsg0.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblMsg0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMsg0.Location = New System.Drawing.Point(10, 25)
        Me.LblMsg0.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblMsg0.Name = "LblMsg0"
        Me.LblMsg0.Size = New System.Drawing.Size(988, 20)
        Me.LblMsg0.TabIndex = 1095
        Me.LblMsg0.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblMsg0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdFky11
        '
        Me.CmdFky11.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky11.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdFky11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky11.Location = New System.Drawing.Point(916, 50)
        Me.CmdFky11.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdFky11.Name = "CmdFky11"
        Me.CmdFky11.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky11.TabIndex = 1107
        Me.CmdFky11.TabStop = False
        Me.CmdFky11.UseVisualStyleBackColor = True
        '
        'LblMsg1
        '
        Me.LblMsg1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMsg1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblMsg1.ForeColor = System.Drawing.Color.Red
        Me.LblMsg1.Location = New System.Drawing.Point(10, 5)
        Me.LblMsg1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblMsg1.Name = "LblMsg1"
        Me.LblMsg1.Size = New System.Drawing.Size(988, 20)
        Me.LblMsg1.TabIndex = 1094
        Me.LblMsg1.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblMsg1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtPre
        '
        Me.TxtPre.Location = New System.Drawing.Point(984, 120)
        Me.TxtPre.Name = "TxtPre"
        Me.TxtPre.Size = New System.Drawing.Size(20, 23)
        Me.TxtPre.TabIndex = 1082
        '
        'CmdFky3
        '
        Me.CmdFky3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdFky3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky3.Location = New System.Drawing.Point(250, 50)
        Me.CmdFky3.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdFky3.Name = "CmdFky3"
        Me.CmdFky3.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky3.TabIndex = 1099
        Me.CmdFky3.TabStop = False
        Me.CmdFky3.UseVisualStyleBackColor = True
        '
        'NextTextBox
        '
        Me.NextTextBox.Location = New System.Drawing.Point(3, 120)
        Me.NextTextBox.Name = "TxtNxt"
        Me.NextTextBox.Size = New System.Drawing.Size(20, 23)
        Me.NextTextBox.TabIndex = 1081
        '
        'CmdFky10
        '
        Me.CmdFky10.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdFky10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky10.Location = New System.Drawing.Point(836, 50)
        Me.CmdFky10.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdFky10.Name = "CmdFky10"
        Me.CmdFky10.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky10.TabIndex = 1106
        Me.CmdFky10.TabStop = False
        Me.CmdFky10.UseVisualStyleBackColor = True
        '
        'CmdFky4
        '
        Me.CmdFky4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdFky4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky4.Location = New System.Drawing.Point(343, 50)
        Me.CmdFky4.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdFky4.Name = "CmdFky4"
        Me.CmdFky4.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky4.TabIndex = 1100
        Me.CmdFky4.TabStop = False
        Me.CmdFky4.UseVisualStyleBackColor = True
        '
        'CmdFky9
        '
        Me.CmdFky9.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdFky9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky9.Location = New System.Drawing.Point(756, 50)
        Me.CmdFky9.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdFky9.Name = "CmdFky9"
        Me.CmdFky9.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky9.TabIndex = 1105
        Me.CmdFky9.TabStop = False
        Me.CmdFky9.UseVisualStyleBackColor = True
        '
        'CmdFky5
        '
        Me.CmdFky5.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdFky5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky5.Location = New System.Drawing.Point(423, 50)
        Me.CmdFky5.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdFky5.Name = "CmdFky5"
        Me.CmdFky5.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky5.TabIndex = 1101
        Me.CmdFky5.TabStop = False
        Me.CmdFky5.UseVisualStyleBackColor = True
        '
        'CmdFky8
        '
        Me.CmdFky8.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdFky8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky8.Location = New System.Drawing.Point(676, 50)
        Me.CmdFky8.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdFky8.Name = "CmdFky8"
        Me.CmdFky8.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky8.TabIndex = 1104
        Me.CmdFky8.TabStop = False
        Me.CmdFky8.UseVisualStyleBackColor = True
        '
        'CmdFky6
        '
        Me.CmdFky6.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdFky6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky6.Location = New System.Drawing.Point(503, 50)
        Me.CmdFky6.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdFky6.Name = "CmdFky6"
        Me.CmdFky6.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky6.TabIndex = 1102
        Me.CmdFky6.TabStop = False
        Me.CmdFky6.UseVisualStyleBackColor = True
        '
        'CmdFky7
        '
        Me.CmdFky7.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdFky7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky7.Location = New System.Drawing.Point(583, 50)
        Me.CmdFky7.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdFky7.Name = "CmdFky7"
        Me.CmdFky7.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky7.TabIndex = 1103
        Me.CmdFky7.TabStop = False
        Me.CmdFky7.UseVisualStyleBackColor = True
        '
        'InputTextBox
        '
        Me.InputTextBox.Location = New System.Drawing.Point(984, 718)
        Me.InputTextBox.Name = "TxtKak"
        Me.InputTextBox.Size = New System.Drawing.Size(20, 23)
        Me.InputTextBox.TabIndex = 1158
        '
        'HeaderControl1
        '
        Me.HeaderControl1.BackColor = System.Drawing.Color.White
        Me.HeaderControl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.HeaderControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderControl1.FormTitle = "事件簿入力（面積測量）"
        Me.HeaderControl1.IsVisibleAccountBtn = False
        Me.HeaderControl1.Location = New System.Drawing.Point(0, 0)
        Me.HeaderControl1.Name = "HeaderControl1"
        Me.HeaderControl1.PictureVisible = False
        Me.HeaderControl1.Size = New System.Drawing.Size(1008, 58)
        Me.HeaderControl1.TabIndex = 1261
        Me.HeaderControl1.TabStop = False
        '
        'DisplayLabel2
        '
        Me.DisplayLabel2.BackColor = System.Drawing.Color.White
        Me.DisplayLabel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DisplayLabel2.Location = New System.Drawing.Point(759, 6)
        Me.DisplayLabel2.Name = "LblDsp02"
        Me.DisplayLabel2.Size = New System.Drawing.Size(119, 23)
        Me.DisplayLabel2.TabIndex = 3044
        Me.DisplayLabel2.Text = "準市街地"
        Me.DisplayLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DisplayLabel0
        '
        Me.DisplayLabel0.BackColor = System.Drawing.Color.White
        Me.DisplayLabel0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DisplayLabel0.Location = New System.Drawing.Point(131, 6)
        Me.DisplayLabel0.Name = "LblDsp00"
        Me.DisplayLabel0.Size = New System.Drawing.Size(95, 23)
        Me.DisplayLabel0.TabIndex = 3042
        Me.DisplayLabel0.Text = "2013-0012"
        Me.DisplayLabel0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(12, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(118, 23)
        Me.Label6.TabIndex = 3041
        Me.Label6.Text = "受 付 番 号"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(640, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(118, 23)
        Me.Label8.TabIndex = 3043
        Me.Label8.Text = "地 域 区 分"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DisplayLabel1
        '
        Me.DisplayLabel1.BackColor = System.Drawing.Color.White
        Me.DisplayLabel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DisplayLabel1.Location = New System.Drawing.Point(356, 6)
        Me.DisplayLabel1.Name = "LblDsp01"
        Me.DisplayLabel1.Size = New System.Drawing.Size(272, 23)
        Me.DisplayLabel1.TabIndex = 3040
        Me.DisplayLabel1.Text = "山田　花子"
        Me.DisplayLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(237, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(118, 23)
        Me.Label4.TabIndex = 3039
        Me.Label4.Text = "依頼者氏名"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.DisplayAreaLabel0)
        Me.Panel2.Controls.Add(Me.DisplayAreaLabel2)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.DisplayAreaLabel1)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.DataTextBox9)
        Me.Panel2.Controls.Add(Me.DataTextBox8)
        Me.Panel2.Controls.Add(Me.DataTextBox7)
        Me.Panel2.Controls.Add(Me.DataTextBox6)
        Me.Panel2.Controls.Add(Me.DataTextBox5)
        Me.Panel2.Controls.Add(Me.DataTextBox4)
        Me.Panel2.Controls.Add(Me.DataTextBox3)
        Me.Panel2.Controls.Add(Me.DataTextBox2)
        Me.Panel2.Controls.Add(Me.DateFieldC01)
        Me.Panel2.Controls.Add(Me.DateFieldC00)
        Me.Panel2.Controls.Add(Me.BookLabelC09)
        Me.Panel2.Controls.Add(Me.BookLabelC08)
        Me.Panel2.Controls.Add(Me.BookLabelC07)
        Me.Panel2.Controls.Add(Me.BookLabelC06)
        Me.Panel2.Controls.Add(Me.BookLabelC05)
        Me.Panel2.Controls.Add(Me.BookLabelC04)
        Me.Panel2.Controls.Add(Me.BookLabelC03)
        Me.Panel2.Controls.Add(Me.BookLabelC02)
        Me.Panel2.Controls.Add(Me.BookLabelC01)
        Me.Panel2.Controls.Add(Me.BookLabelC00)
        Me.Panel2.Controls.Add(Me.Label30)
        Me.Panel2.Controls.Add(Me.DateFieldB09)
        Me.Panel2.Controls.Add(Me.DateFieldA09)
        Me.Panel2.Controls.Add(Me.TxtDat09)
        Me.Panel2.Controls.Add(Me.DateFieldB08)
        Me.Panel2.Controls.Add(Me.DateFieldA08)
        Me.Panel2.Controls.Add(Me.TxtDat08)
        Me.Panel2.Controls.Add(Me.DateFieldB07)
        Me.Panel2.Controls.Add(Me.DateFieldA07)
        Me.Panel2.Controls.Add(Me.TxtDat07)
        Me.Panel2.Controls.Add(Me.DateFieldB06)
        Me.Panel2.Controls.Add(Me.DateFieldA06)
        Me.Panel2.Controls.Add(Me.TxtDat06)
        Me.Panel2.Controls.Add(Me.DateFieldB05)
        Me.Panel2.Controls.Add(Me.DateFieldA05)
        Me.Panel2.Controls.Add(Me.TxtDat05)
        Me.Panel2.Controls.Add(Me.DateFieldB04)
        Me.Panel2.Controls.Add(Me.DateFieldA04)
        Me.Panel2.Controls.Add(Me.TxtDat04)
        Me.Panel2.Controls.Add(Me.DateFieldB03)
        Me.Panel2.Controls.Add(Me.DateFieldA03)
        Me.Panel2.Controls.Add(Me.TxtDat03)
        Me.Panel2.Controls.Add(Me.DateFieldB02)
        Me.Panel2.Controls.Add(Me.DateFieldA02)
        Me.Panel2.Controls.Add(Me.TxtDat02)
        Me.Panel2.Controls.Add(Me.DateFieldB01)
        Me.Panel2.Controls.Add(Me.DateFieldA01)
        Me.Panel2.Controls.Add(Me.TxtDat01)
        Me.Panel2.Controls.Add(Me.DateFieldB00)
        Me.Panel2.Controls.Add(Me.DateFieldA00)
        Me.Panel2.Controls.Add(Me.TxtDat00)
        Me.Panel2.Controls.Add(Me.BookLabelB09)
        Me.Panel2.Controls.Add(Me.BookLabelB08)
        Me.Panel2.Controls.Add(Me.BookLabelB07)
        Me.Panel2.Controls.Add(Me.BookLabelB06)
        Me.Panel2.Controls.Add(Me.BookLabelB05)
        Me.Panel2.Controls.Add(Me.BookLabelB04)
        Me.Panel2.Controls.Add(Me.BookLabelB03)
        Me.Panel2.Controls.Add(Me.BookLabelB02)
        Me.Panel2.Controls.Add(Me.BookLabelB01)
        Me.Panel2.Controls.Add(Me.BookLabelB00)
        Me.Panel2.Controls.Add(Me.BookLabelA09)
        Me.Panel2.Controls.Add(Me.BookLabelA08)
        Me.Panel2.Controls.Add(Me.BookLabelA07)
        Me.Panel2.Controls.Add(Me.BookLabelA06)
        Me.Panel2.Controls.Add(Me.BookLabelA05)
        Me.Panel2.Controls.Add(Me.BookLabelA04)
        Me.Panel2.Controls.Add(Me.BookLabelA03)
        Me.Panel2.Controls.Add(Me.BookLabelA02)
        Me.Panel2.Controls.Add(Me.BookLabelA01)
        Me.Panel2.Controls.Add(Me.BookLabelA00)
        Me.Panel2.Controls.Add(Me.BackLabel09)
        Me.Panel2.Controls.Add(Me.BackLabel08)
        Me.Panel2.Controls.Add(Me.BackLabel07)
        Me.Panel2.Controls.Add(Me.BackLabel06)
        Me.Panel2.Controls.Add(Me.BackLabel05)
        Me.Panel2.Controls.Add(Me.BackLabel04)
        Me.Panel2.Controls.Add(Me.BackLabel03)
        Me.Panel2.Controls.Add(Me.BackLabel02)
        Me.Panel2.Controls.Add(Me.BackLabel01)
        Me.Panel2.Controls.Add(Me.BackLabel00)
        Me.Panel2.Controls.Add(Me.DateLabelA09)
        Me.Panel2.Controls.Add(Me.DateLabelA08)
        Me.Panel2.Controls.Add(Me.DataLabelA07)
        Me.Panel2.Controls.Add(Me.DataLabelA06)
        Me.Panel2.Controls.Add(Me.DataLabelA05)
        Me.Panel2.Controls.Add(Me.DataLabelA04)
        Me.Panel2.Controls.Add(Me.DataLabelA03)
        Me.Panel2.Controls.Add(Me.DataLabelA02)
        Me.Panel2.Controls.Add(Me.DataLabelA01)
        Me.Panel2.Controls.Add(Me.DataLabelA00)
        Me.Panel2.Controls.Add(Me.BtnSansyo1)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(293, 26)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(670, 464)
        Me.Panel2.TabIndex = 3045
        '
        'DisplayAreaLabel0
        '
        Me.DisplayAreaLabel0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DisplayAreaLabel0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DisplayAreaLabel0.Location = New System.Drawing.Point(3, 3)
        Me.DisplayAreaLabel0.Name = "LblDpA00"
        Me.DisplayAreaLabel0.Size = New System.Drawing.Size(58, 26)
        Me.DisplayAreaLabel0.TabIndex = 3156
        Me.DisplayAreaLabel0.Text = "土地"
        Me.DisplayAreaLabel0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DisplayAreaLabel2
        '
        Me.DisplayAreaLabel2.BackColor = System.Drawing.Color.White
        Me.DisplayAreaLabel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DisplayAreaLabel2.ForeColor = System.Drawing.Color.Green
        Me.DisplayAreaLabel2.Location = New System.Drawing.Point(543, 5)
        Me.DisplayAreaLabel2.Name = "LblDpA02"
        Me.DisplayAreaLabel2.Size = New System.Drawing.Size(114, 22)
        Me.DisplayAreaLabel2.TabIndex = 3154
        Me.DisplayAreaLabel2.Text = "999,999"
        Me.DisplayAreaLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(433, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(108, 23)
        Me.Label10.TabIndex = 3153
        Me.Label10.Text = "小　　計"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DisplayAreaLabel1
        '
        Me.DisplayAreaLabel1.BackColor = System.Drawing.Color.White
        Me.DisplayAreaLabel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DisplayAreaLabel1.Location = New System.Drawing.Point(178, 5)
        Me.DisplayAreaLabel1.Name = "LblDpA01"
        Me.DisplayAreaLabel1.Size = New System.Drawing.Size(250, 22)
        Me.DisplayAreaLabel1.TabIndex = 3152
        Me.DisplayAreaLabel1.Text = "表　　示"
        Me.DisplayAreaLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Blue
        Me.Label20.Location = New System.Drawing.Point(73, 5)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(103, 23)
        Me.Label20.TabIndex = 3151
        Me.Label20.Text = "登 記 名"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataTextBox9
        '
        Me.DataTextBox9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataTextBox9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataTextBox9.Location = New System.Drawing.Point(438, 262)
        Me.DataTextBox9.MaxLength = 8
        Me.DataTextBox9.Name = "TxtDtC09"
        Me.DataTextBox9.Size = New System.Drawing.Size(88, 16)
        Me.DataTextBox9.TabIndex = 3121
        '
        'DataTextBox8
        '
        Me.DataTextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataTextBox8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataTextBox8.Location = New System.Drawing.Point(438, 240)
        Me.DataTextBox8.MaxLength = 8
        Me.DataTextBox8.Name = "TxtDtC08"
        Me.DataTextBox8.Size = New System.Drawing.Size(88, 16)
        Me.DataTextBox8.TabIndex = 3120
        '
        'DataTextBox7
        '
        Me.DataTextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataTextBox7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataTextBox7.Location = New System.Drawing.Point(438, 218)
        Me.DataTextBox7.MaxLength = 8
        Me.DataTextBox7.Name = "TxtDtC07"
        Me.DataTextBox7.Size = New System.Drawing.Size(88, 16)
        Me.DataTextBox7.TabIndex = 3119
        '
        'DataTextBox6
        '
        Me.DataTextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataTextBox6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataTextBox6.Location = New System.Drawing.Point(438, 196)
        Me.DataTextBox6.MaxLength = 8
        Me.DataTextBox6.Name = "TxtDtC06"
        Me.DataTextBox6.Size = New System.Drawing.Size(88, 16)
        Me.DataTextBox6.TabIndex = 3118
        '
        'DataTextBox5
        '
        Me.DataTextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataTextBox5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataTextBox5.Location = New System.Drawing.Point(438, 174)
        Me.DataTextBox5.MaxLength = 8
        Me.DataTextBox5.Name = "TxtDtC05"
        Me.DataTextBox5.Size = New System.Drawing.Size(88, 16)
        Me.DataTextBox5.TabIndex = 3117
        '
        'DataTextBox4
        '
        Me.DataTextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataTextBox4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataTextBox4.Location = New System.Drawing.Point(438, 152)
        Me.DataTextBox4.MaxLength = 8
        Me.DataTextBox4.Name = "TxtDtC04"
        Me.DataTextBox4.Size = New System.Drawing.Size(88, 16)
        Me.DataTextBox4.TabIndex = 3116
        '
        'DataTextBox3
        '
        Me.DataTextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataTextBox3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataTextBox3.Location = New System.Drawing.Point(438, 130)
        Me.DataTextBox3.MaxLength = 8
        Me.DataTextBox3.Name = "TxtDtC03"
        Me.DataTextBox3.Size = New System.Drawing.Size(88, 16)
        Me.DataTextBox3.TabIndex = 3115
        '
        'DataTextBox2
        '
        Me.DataTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataTextBox2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataTextBox2.Location = New System.Drawing.Point(438, 108)
        Me.DataTextBox2.MaxLength = 8
        Me.DataTextBox2.Name = "TxtDtC02"
        Me.DataTextBox2.Size = New System.Drawing.Size(88, 16)
        Me.DataTextBox2.TabIndex = 3114
        '
        'DateFieldC01
        '
        Me.DateFieldC01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DateFieldC01.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DateFieldC01.Location = New System.Drawing.Point(438, 86)
        Me.DateFieldC01.MaxLength = 8
        Me.DateFieldC01.Name = "TxtDtC01"
        Me.DateFieldC01.Size = New System.Drawing.Size(88, 16)
        Me.DateFieldC01.TabIndex = 3113
        '
        'DateFieldC00
        '
        Me.DateFieldC00.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DateFieldC00.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DateFieldC00.Location = New System.Drawing.Point(438, 64)
        Me.DateFieldC00.MaxLength = 8
        Me.DateFieldC00.Name = "TxtDtC00"
        Me.DateFieldC00.Size = New System.Drawing.Size(88, 16)
        Me.DateFieldC00.TabIndex = 3112
        '
        'BookLabelC09
        '
        Me.BookLabelC09.BackColor = System.Drawing.Color.White
        Me.BookLabelC09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BookLabelC09.Location = New System.Drawing.Point(415, 259)
        Me.BookLabelC09.Name = "LblBkC09"
        Me.BookLabelC09.Size = New System.Drawing.Size(115, 23)
        Me.BookLabelC09.TabIndex = 3131
        '
        'BookLabelC08
        '
        Me.BookLabelC08.BackColor = System.Drawing.Color.White
        Me.BookLabelC08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BookLabelC08.Location = New System.Drawing.Point(415, 237)
        Me.BookLabelC08.Name = "LblBkC08"
        Me.BookLabelC08.Size = New System.Drawing.Size(115, 23)
        Me.BookLabelC08.TabIndex = 3130
        '
        'BookLabelC07
        '
        Me.BookLabelC07.BackColor = System.Drawing.Color.White
        Me.BookLabelC07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BookLabelC07.Location = New System.Drawing.Point(415, 215)
        Me.BookLabelC07.Name = "LblBkC07"
        Me.BookLabelC07.Size = New System.Drawing.Size(115, 23)
        Me.BookLabelC07.TabIndex = 3129
        '
        'BookLabelC06
        '
        Me.BookLabelC06.BackColor = System.Drawing.Color.White
        Me.BookLabelC06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BookLabelC06.Location = New System.Drawing.Point(415, 193)
        Me.BookLabelC06.Name = "LblBkC06"
        Me.BookLabelC06.Size = New System.Drawing.Size(115, 23)
        Me.BookLabelC06.TabIndex = 3128
        '
        'BookLabelC05
        '
        Me.BookLabelC05.BackColor = System.Drawing.Color.White
        Me.BookLabelC05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BookLabelC05.Location = New System.Drawing.Point(415, 171)
        Me.BookLabelC05.Name = "LblBkC05"
        Me.BookLabelC05.Size = New System.Drawing.Size(115, 23)
        Me.BookLabelC05.TabIndex = 3127
        '
        'BookLabelC04
        '
        Me.BookLabelC04.BackColor = System.Drawing.Color.White
        Me.BookLabelC04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BookLabelC04.Location = New System.Drawing.Point(415, 149)
        Me.BookLabelC04.Name = "LblBkC04"
        Me.BookLabelC04.Size = New System.Drawing.Size(115, 23)
        Me.BookLabelC04.TabIndex = 3126
        '
        'BookLabelC03
        '
        Me.BookLabelC03.BackColor = System.Drawing.Color.White
        Me.BookLabelC03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BookLabelC03.Location = New System.Drawing.Point(415, 127)
        Me.BookLabelC03.Name = "LblBkC03"
        Me.BookLabelC03.Size = New System.Drawing.Size(115, 23)
        Me.BookLabelC03.TabIndex = 3125
        '
        'BookLabelC02
        '
        Me.BookLabelC02.BackColor = System.Drawing.Color.White
        Me.BookLabelC02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BookLabelC02.Location = New System.Drawing.Point(415, 105)
        Me.BookLabelC02.Name = "LblBkC02"
        Me.BookLabelC02.Size = New System.Drawing.Size(115, 23)
        Me.BookLabelC02.TabIndex = 3124
        '
        'BookLabelC01
        '
        Me.BookLabelC01.BackColor = System.Drawing.Color.White
        Me.BookLabelC01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BookLabelC01.Location = New System.Drawing.Point(415, 83)
        Me.BookLabelC01.Name = "LblBkC01"
        Me.BookLabelC01.Size = New System.Drawing.Size(115, 23)
        Me.BookLabelC01.TabIndex = 3123
        '
        'BookLabelC00
        '
        Me.BookLabelC00.BackColor = System.Drawing.Color.White
        Me.BookLabelC00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BookLabelC00.Location = New System.Drawing.Point(415, 61)
        Me.BookLabelC00.Name = "LblBkC00"
        Me.BookLabelC00.Size = New System.Drawing.Size(115, 23)
        Me.BookLabelC00.TabIndex = 3122
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Blue
        Me.Label30.Location = New System.Drawing.Point(415, 39)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(115, 23)
        Me.Label30.TabIndex = 3111
        Me.Label30.Text = "単　価"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DateFieldB09
        '
        Me.DateFieldB09.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DateFieldB09.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DateFieldB09.Location = New System.Drawing.Point(324, 262)
        Me.DateFieldB09.MaxLength = 3
        Me.DateFieldB09.Name = "TxtDtB09"
        Me.DateFieldB09.Size = New System.Drawing.Size(88, 16)
        Me.DateFieldB09.TabIndex = 3069
        '
        'DateFieldA09
        '
        Me.DateFieldA09.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DateFieldA09.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DateFieldA09.Location = New System.Drawing.Point(210, 262)
        Me.DateFieldA09.MaxLength = 3
        Me.DateFieldA09.Name = "TxtDtA09"
        Me.DateFieldA09.Size = New System.Drawing.Size(88, 16)
        Me.DateFieldA09.TabIndex = 3068
        '
        'TxtDat09
        '
        Me.TxtDat09.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat09.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat09.Location = New System.Drawing.Point(96, 262)
        Me.TxtDat09.MaxLength = 9
        Me.TxtDat09.Name = "TxtDat09"
        Me.TxtDat09.Size = New System.Drawing.Size(88, 16)
        Me.TxtDat09.TabIndex = 3067
        '
        'DateFieldB08
        '
        Me.DateFieldB08.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DateFieldB08.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DateFieldB08.Location = New System.Drawing.Point(324, 240)
        Me.DateFieldB08.MaxLength = 3
        Me.DateFieldB08.Name = "TxtDtB08"
        Me.DateFieldB08.Size = New System.Drawing.Size(88, 16)
        Me.DateFieldB08.TabIndex = 3066
        '
        'DateFieldA08
        '
        Me.DateFieldA08.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DateFieldA08.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DateFieldA08.Location = New System.Drawing.Point(210, 240)
        Me.DateFieldA08.MaxLength = 3
        Me.DateFieldA08.Name = "TxtDtA08"
        Me.DateFieldA08.Size = New System.Drawing.Size(88, 16)
        Me.DateFieldA08.TabIndex = 3065
        '
        'TxtDat08
        '
        Me.TxtDat08.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat08.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat08.Location = New System.Drawing.Point(96, 240)
        Me.TxtDat08.MaxLength = 9
        Me.TxtDat08.Name = "TxtDat08"
        Me.TxtDat08.Size = New System.Drawing.Size(88, 16)
        Me.TxtDat08.TabIndex = 3064
        '
        'DateFieldB07
        '
        Me.DateFieldB07.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DateFieldB07.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DateFieldB07.Location = New System.Drawing.Point(324, 218)
        Me.DateFieldB07.MaxLength = 3
        Me.DateFieldB07.Name = "TxtDtB07"
        Me.DateFieldB07.Size = New System.Drawing.Size(88, 16)
        Me.DateFieldB07.TabIndex = 3063
        '
        'DateFieldA07
        '
        Me.DateFieldA07.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DateFieldA07.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DateFieldA07.Location = New System.Drawing.Point(210, 218)
        Me.DateFieldA07.MaxLength = 3
        Me.DateFieldA07.Name = "TxtDtA07"
        Me.DateFieldA07.Size = New System.Drawing.Size(88, 16)
        Me.DateFieldA07.TabIndex = 3062
        '
        'TxtDat07
        '
        Me.TxtDat07.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat07.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat07.Location = New System.Drawing.Point(96, 218)
        Me.TxtDat07.MaxLength = 9
        Me.TxtDat07.Name = "TxtDat07"
        Me.TxtDat07.Size = New System.Drawing.Size(88, 16)
        Me.TxtDat07.TabIndex = 3061
        '
        'DateFieldB06
        '
        Me.DateFieldB06.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DateFieldB06.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DateFieldB06.Location = New System.Drawing.Point(324, 196)
        Me.DateFieldB06.MaxLength = 3
        Me.DateFieldB06.Name = "TxtDtB06"
        Me.DateFieldB06.Size = New System.Drawing.Size(88, 16)
        Me.DateFieldB06.TabIndex = 3060
        '
        'DateFieldA06
        '
        Me.DateFieldA06.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DateFieldA06.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DateFieldA06.Location = New System.Drawing.Point(210, 196)
        Me.DateFieldA06.MaxLength = 3
        Me.DateFieldA06.Name = "TxtDtA06"
        Me.DateFieldA06.Size = New System.Drawing.Size(88, 16)
        Me.DateFieldA06.TabIndex = 3059
        '
        'TxtDat06
        '
        Me.TxtDat06.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat06.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat06.Location = New System.Drawing.Point(96, 196)
        Me.TxtDat06.MaxLength = 9
        Me.TxtDat06.Name = "TxtDat06"
        Me.TxtDat06.Size = New System.Drawing.Size(88, 16)
        Me.TxtDat06.TabIndex = 3058
        '
        'DateFieldB05
        '
        Me.DateFieldB05.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DateFieldB05.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DateFieldB05.Location = New System.Drawing.Point(324, 174)
        Me.DateFieldB05.MaxLength = 3
        Me.DateFieldB05.Name = "TxtDtB05"
        Me.DateFieldB05.Size = New System.Drawing.Size(88, 16)
        Me.DateFieldB05.TabIndex = 3057
        '
        'DateFieldA05
        '
        Me.DateFieldA05.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DateFieldA05.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DateFieldA05.Location = New System.Drawing.Point(210, 174)
        Me.DateFieldA05.MaxLength = 3
        Me.DateFieldA05.Name = "TxtDtA05"
        Me.DateFieldA05.Size = New System.Drawing.Size(88, 16)
        Me.DateFieldA05.TabIndex = 3056
        '
        'TxtDat05
        '
        Me.TxtDat05.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat05.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat05.Location = New System.Drawing.Point(96, 174)
        Me.TxtDat05.MaxLength = 9
        Me.TxtDat05.Name = "TxtDat05"
        Me.TxtDat05.Size = New System.Drawing.Size(88, 16)
        Me.TxtDat05.TabIndex = 3055
        '
        'DateFieldB04
        '
        Me.DateFieldB04.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DateFieldB04.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DateFieldB04.Location = New System.Drawing.Point(324, 152)
        Me.DateFieldB04.MaxLength = 3
        Me.DateFieldB04.Name = "TxtDtB04"
        Me.DateFieldB04.Size = New System.Drawing.Size(88, 16)
        Me.DateFieldB04.TabIndex = 3054
        '
        'DateFieldA04
        '
        Me.DateFieldA04.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DateFieldA04.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DateFieldA04.Location = New System.Drawing.Point(210, 152)
        Me.DateFieldA04.MaxLength = 3
        Me.DateFieldA04.Name = "TxtDtA04"
        Me.DateFieldA04.Size = New System.Drawing.Size(88, 16)
        Me.DateFieldA04.TabIndex = 3053
        '
        'TxtDat04
        '
        Me.TxtDat04.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat04.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat04.Location = New System.Drawing.Point(96, 152)
        Me.TxtDat04.MaxLength = 9
        Me.TxtDat04.Name = "TxtDat04"
        Me.TxtDat04.Size = New System.Drawing.Size(88, 16)
        Me.TxtDat04.TabIndex = 3052
        '
        'DateFieldB03
        '
        Me.DateFieldB03.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DateFieldB03.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DateFieldB03.Location = New System.Drawing.Point(324, 130)
        Me.DateFieldB03.MaxLength = 3
        Me.DateFieldB03.Name = "TxtDtB03"
        Me.DateFieldB03.Size = New System.Drawing.Size(88, 16)
        Me.DateFieldB03.TabIndex = 3051
        '
        'DateFieldA03
        '
        Me.DateFieldA03.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DateFieldA03.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DateFieldA03.Location = New System.Drawing.Point(210, 130)
        Me.DateFieldA03.MaxLength = 3
        Me.DateFieldA03.Name = "TxtDtA03"
        Me.DateFieldA03.Size = New System.Drawing.Size(88, 16)
        Me.DateFieldA03.TabIndex = 3050
        '
        'TxtDat03
        '
        Me.TxtDat03.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat03.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat03.Location = New System.Drawing.Point(96, 130)
        Me.TxtDat03.MaxLength = 9
        Me.TxtDat03.Name = "TxtDat03"
        Me.TxtDat03.Size = New System.Drawing.Size(88, 16)
        Me.TxtDat03.TabIndex = 3049
        '
        'DateFieldB02
        '
        Me.DateFieldB02.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DateFieldB02.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DateFieldB02.Location = New System.Drawing.Point(324, 108)
        Me.DateFieldB02.MaxLength = 3
        Me.DateFieldB02.Name = "TxtDtB02"
        Me.DateFieldB02.Size = New System.Drawing.Size(88, 16)
        Me.DateFieldB02.TabIndex = 3048
        '
        'DateFieldA02
        '
        Me.DateFieldA02.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DateFieldA02.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DateFieldA02.Location = New System.Drawing.Point(210, 108)
        Me.DateFieldA02.MaxLength = 3
        Me.DateFieldA02.Name = "TxtDtA02"
        Me.DateFieldA02.Size = New System.Drawing.Size(88, 16)
        Me.DateFieldA02.TabIndex = 3047
        '
        'TxtDat02
        '
        Me.TxtDat02.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat02.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat02.Location = New System.Drawing.Point(96, 108)
        Me.TxtDat02.MaxLength = 9
        Me.TxtDat02.Name = "TxtDat02"
        Me.TxtDat02.Size = New System.Drawing.Size(88, 16)
        Me.TxtDat02.TabIndex = 3046
        '
        'DateFieldB01
        '
        Me.DateFieldB01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DateFieldB01.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DateFieldB01.Location = New System.Drawing.Point(324, 86)
        Me.DateFieldB01.MaxLength = 3
        Me.DateFieldB01.Name = "TxtDtB01"
        Me.DateFieldB01.Size = New System.Drawing.Size(88, 16)
        Me.DateFieldB01.TabIndex = 3045
        '
        'DateFieldA01
        '
        Me.DateFieldA01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DateFieldA01.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DateFieldA01.Location = New System.Drawing.Point(210, 86)
        Me.DateFieldA01.MaxLength = 3
        Me.DateFieldA01.Name = "TxtDtA01"
        Me.DateFieldA01.Size = New System.Drawing.Size(88, 16)
        Me.DateFieldA01.TabIndex = 3044
        '
        'TxtDat01
        '
        Me.TxtDat01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat01.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat01.Location = New System.Drawing.Point(96, 86)
        Me.TxtDat01.MaxLength = 9
        Me.TxtDat01.Name = "TxtDat01"
        Me.TxtDat01.Size = New System.Drawing.Size(88, 16)
        Me.TxtDat01.TabIndex = 3043
        '
        'DateFieldB00
        '
        Me.DateFieldB00.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DateFieldB00.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DateFieldB00.Location = New System.Drawing.Point(324, 64)
        Me.DateFieldB00.MaxLength = 3
        Me.DateFieldB00.Name = "TxtDtB00"
        Me.DateFieldB00.Size = New System.Drawing.Size(88, 16)
        Me.DateFieldB00.TabIndex = 3042
        '
        'DateFieldA00
        '
        Me.DateFieldA00.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DateFieldA00.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DateFieldA00.Location = New System.Drawing.Point(210, 64)
        Me.DateFieldA00.MaxLength = 3
        Me.DateFieldA00.Name = "TxtDtA00"
        Me.DateFieldA00.Size = New System.Drawing.Size(88, 16)
        Me.DateFieldA00.TabIndex = 3041
        '
        'TxtDat00
        '
        Me.TxtDat00.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat00.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat00.Location = New System.Drawing.Point(96, 64)
        Me.TxtDat00.MaxLength = 9
        Me.TxtDat00.Name = "TxtDat00"
        Me.TxtDat00.Size = New System.Drawing.Size(88, 16)
        Me.TxtDat00.TabIndex = 3040
        '
        'BookLabelB09
        '
        Me.BookLabelB09.BackColor = System.Drawing.Color.White
        Me.BookLabelB09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BookLabelB09.Location = New System.Drawing.Point(301, 259)
        Me.BookLabelB09.Name = "LblBkB09"
        Me.BookLabelB09.Size = New System.Drawing.Size(115, 23)
        Me.BookLabelB09.TabIndex = 3110
        '
        'BookLabelB08
        '
        Me.BookLabelB08.BackColor = System.Drawing.Color.White
        Me.BookLabelB08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BookLabelB08.Location = New System.Drawing.Point(301, 237)
        Me.BookLabelB08.Name = "LblBkB08"
        Me.BookLabelB08.Size = New System.Drawing.Size(115, 23)
        Me.BookLabelB08.TabIndex = 3109
        '
        'BookLabelB07
        '
        Me.BookLabelB07.BackColor = System.Drawing.Color.White
        Me.BookLabelB07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BookLabelB07.Location = New System.Drawing.Point(301, 215)
        Me.BookLabelB07.Name = "LblBkB07"
        Me.BookLabelB07.Size = New System.Drawing.Size(115, 23)
        Me.BookLabelB07.TabIndex = 3108
        '
        'BookLabelB06
        '
        Me.BookLabelB06.BackColor = System.Drawing.Color.White
        Me.BookLabelB06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BookLabelB06.Location = New System.Drawing.Point(301, 193)
        Me.BookLabelB06.Name = "LblBkB06"
        Me.BookLabelB06.Size = New System.Drawing.Size(115, 23)
        Me.BookLabelB06.TabIndex = 3107
        '
        'BookLabelB05
        '
        Me.BookLabelB05.BackColor = System.Drawing.Color.White
        Me.BookLabelB05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BookLabelB05.Location = New System.Drawing.Point(301, 171)
        Me.BookLabelB05.Name = "LblBkB05"
        Me.BookLabelB05.Size = New System.Drawing.Size(115, 23)
        Me.BookLabelB05.TabIndex = 3106
        '
        'BookLabelB04
        '
        Me.BookLabelB04.BackColor = System.Drawing.Color.White
        Me.BookLabelB04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BookLabelB04.Location = New System.Drawing.Point(301, 149)
        Me.BookLabelB04.Name = "LblBkB04"
        Me.BookLabelB04.Size = New System.Drawing.Size(115, 23)
        Me.BookLabelB04.TabIndex = 3105
        '
        'BookLabelB03
        '
        Me.BookLabelB03.BackColor = System.Drawing.Color.White
        Me.BookLabelB03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BookLabelB03.Location = New System.Drawing.Point(301, 127)
        Me.BookLabelB03.Name = "LblBkB03"
        Me.BookLabelB03.Size = New System.Drawing.Size(115, 23)
        Me.BookLabelB03.TabIndex = 3104
        '
        'BookLabelB02
        '
        Me.BookLabelB02.BackColor = System.Drawing.Color.White
        Me.BookLabelB02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BookLabelB02.Location = New System.Drawing.Point(301, 105)
        Me.BookLabelB02.Name = "LblBkB02"
        Me.BookLabelB02.Size = New System.Drawing.Size(115, 23)
        Me.BookLabelB02.TabIndex = 3103
        '
        'BookLabelB01
        '
        Me.BookLabelB01.BackColor = System.Drawing.Color.White
        Me.BookLabelB01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BookLabelB01.Location = New System.Drawing.Point(301, 83)
        Me.BookLabelB01.Name = "LblBkB01"
        Me.BookLabelB01.Size = New System.Drawing.Size(115, 23)
        Me.BookLabelB01.TabIndex = 3102
        '
        'BookLabelB00
        '
        Me.BookLabelB00.BackColor = System.Drawing.Color.White
        Me.BookLabelB00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BookLabelB00.Location = New System.Drawing.Point(301, 61)
        Me.BookLabelB00.Name = "LblBkB00"
        Me.BookLabelB00.Size = New System.Drawing.Size(115, 23)
        Me.BookLabelB00.TabIndex = 3101
        '
        'BookLabelA09
        '
        Me.BookLabelA09.BackColor = System.Drawing.Color.White
        Me.BookLabelA09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BookLabelA09.Location = New System.Drawing.Point(187, 259)
        Me.BookLabelA09.Name = "LblBkA09"
        Me.BookLabelA09.Size = New System.Drawing.Size(115, 23)
        Me.BookLabelA09.TabIndex = 3100
        '
        'BookLabelA08
        '
        Me.BookLabelA08.BackColor = System.Drawing.Color.White
        Me.BookLabelA08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BookLabelA08.Location = New System.Drawing.Point(187, 237)
        Me.BookLabelA08.Name = "LblBkA08"
        Me.BookLabelA08.Size = New System.Drawing.Size(115, 23)
        Me.BookLabelA08.TabIndex = 3099
        '
        'BookLabelA07
        '
        Me.BookLabelA07.BackColor = System.Drawing.Color.White
        Me.BookLabelA07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BookLabelA07.Location = New System.Drawing.Point(187, 215)
        Me.BookLabelA07.Name = "LblBkA07"
        Me.BookLabelA07.Size = New System.Drawing.Size(115, 23)
        Me.BookLabelA07.TabIndex = 3098
        '
        'BookLabelA06
        '
        Me.BookLabelA06.BackColor = System.Drawing.Color.White
        Me.BookLabelA06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BookLabelA06.Location = New System.Drawing.Point(187, 193)
        Me.BookLabelA06.Name = "LblBkA06"
        Me.BookLabelA06.Size = New System.Drawing.Size(115, 23)
        Me.BookLabelA06.TabIndex = 3097
        '
        'BookLabelA05
        '
        Me.BookLabelA05.BackColor = System.Drawing.Color.White
        Me.BookLabelA05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BookLabelA05.Location = New System.Drawing.Point(187, 171)
        Me.BookLabelA05.Name = "LblBkA05"
        Me.BookLabelA05.Size = New System.Drawing.Size(115, 23)
        Me.BookLabelA05.TabIndex = 3096
        '
        'BookLabelA04
        '
        Me.BookLabelA04.BackColor = System.Drawing.Color.White
        Me.BookLabelA04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BookLabelA04.Location = New System.Drawing.Point(187, 149)
        Me.BookLabelA04.Name = "LblBkA04"
        Me.BookLabelA04.Size = New System.Drawing.Size(115, 23)
        Me.BookLabelA04.TabIndex = 3095
        '
        'BookLabelA03
        '
        Me.BookLabelA03.BackColor = System.Drawing.Color.White
        Me.BookLabelA03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BookLabelA03.Location = New System.Drawing.Point(187, 127)
        Me.BookLabelA03.Name = "LblBkA03"
        Me.BookLabelA03.Size = New System.Drawing.Size(115, 23)
        Me.BookLabelA03.TabIndex = 3094
        '
        'BookLabelA02
        '
        Me.BookLabelA02.BackColor = System.Drawing.Color.White
        Me.BookLabelA02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BookLabelA02.Location = New System.Drawing.Point(187, 105)
        Me.BookLabelA02.Name = "LblBkA02"
        Me.BookLabelA02.Size = New System.Drawing.Size(115, 23)
        Me.BookLabelA02.TabIndex = 3093
        '
        'BookLabelA01
        '
        Me.BookLabelA01.BackColor = System.Drawing.Color.White
        Me.BookLabelA01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BookLabelA01.Location = New System.Drawing.Point(187, 83)
        Me.BookLabelA01.Name = "LblBkA01"
        Me.BookLabelA01.Size = New System.Drawing.Size(115, 23)
        Me.BookLabelA01.TabIndex = 3092
        '
        'BookLabelA00
        '
        Me.BookLabelA00.BackColor = System.Drawing.Color.White
        Me.BookLabelA00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BookLabelA00.Location = New System.Drawing.Point(187, 61)
        Me.BookLabelA00.Name = "LblBkA00"
        Me.BookLabelA00.Size = New System.Drawing.Size(115, 23)
        Me.BookLabelA00.TabIndex = 3091
        '
        'BackLabel09
        '
        Me.BackLabel09.BackColor = System.Drawing.Color.White
        Me.BackLabel09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BackLabel09.Location = New System.Drawing.Point(73, 259)
        Me.BackLabel09.Name = "LblBak09"
        Me.BackLabel09.Size = New System.Drawing.Size(115, 23)
        Me.BackLabel09.TabIndex = 3090
        '
        'BackLabel08
        '
        Me.BackLabel08.BackColor = System.Drawing.Color.White
        Me.BackLabel08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BackLabel08.Location = New System.Drawing.Point(73, 237)
        Me.BackLabel08.Name = "LblBak08"
        Me.BackLabel08.Size = New System.Drawing.Size(115, 23)
        Me.BackLabel08.TabIndex = 3089
        '
        'BackLabel07
        '
        Me.BackLabel07.BackColor = System.Drawing.Color.White
        Me.BackLabel07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BackLabel07.Location = New System.Drawing.Point(73, 215)
        Me.BackLabel07.Name = "LblBak07"
        Me.BackLabel07.Size = New System.Drawing.Size(115, 23)
        Me.BackLabel07.TabIndex = 3088
        '
        'BackLabel06
        '
        Me.BackLabel06.BackColor = System.Drawing.Color.White
        Me.BackLabel06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BackLabel06.Location = New System.Drawing.Point(73, 193)
        Me.BackLabel06.Name = "LblBak06"
        Me.BackLabel06.Size = New System.Drawing.Size(115, 23)
        Me.BackLabel06.TabIndex = 3087
        '
        'BackLabel05
        '
        Me.BackLabel05.BackColor = System.Drawing.Color.White
        Me.BackLabel05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BackLabel05.Location = New System.Drawing.Point(73, 171)
        Me.BackLabel05.Name = "LblBak05"
        Me.BackLabel05.Size = New System.Drawing.Size(115, 23)
        Me.BackLabel05.TabIndex = 3086
        '
        'BackLabel04
        '
        Me.BackLabel04.BackColor = System.Drawing.Color.White
        Me.BackLabel04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BackLabel04.Location = New System.Drawing.Point(73, 149)
        Me.BackLabel04.Name = "LblBak04"
        Me.BackLabel04.Size = New System.Drawing.Size(115, 23)
        Me.BackLabel04.TabIndex = 3085
        '
        'BackLabel03
        '
        Me.BackLabel03.BackColor = System.Drawing.Color.White
        Me.BackLabel03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BackLabel03.Location = New System.Drawing.Point(73, 127)
        Me.BackLabel03.Name = "LblBak03"
        Me.BackLabel03.Size = New System.Drawing.Size(115, 23)
        Me.BackLabel03.TabIndex = 3084
        '
        'BackLabel02
        '
        Me.BackLabel02.BackColor = System.Drawing.Color.White
        Me.BackLabel02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BackLabel02.Location = New System.Drawing.Point(73, 105)
        Me.BackLabel02.Name = "LblBak02"
        Me.BackLabel02.Size = New System.Drawing.Size(115, 23)
        Me.BackLabel02.TabIndex = 3083
        '
        'BackLabel01
        '
        Me.BackLabel01.BackColor = System.Drawing.Color.White
        Me.BackLabel01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BackLabel01.Location = New System.Drawing.Point(73, 83)
        Me.BackLabel01.Name = "LblBak01"
        Me.BackLabel01.Size = New System.Drawing.Size(115, 23)
        Me.BackLabel01.TabIndex = 3082
        '
        'BackLabel00
        '
        Me.BackLabel00.BackColor = System.Drawing.Color.White
        Me.BackLabel00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BackLabel00.Location = New System.Drawing.Point(73, 61)
        Me.BackLabel00.Name = "LblBak00"
        Me.BackLabel00.Size = New System.Drawing.Size(115, 23)
        Me.BackLabel00.TabIndex = 3081
        '
        'DateLabelA09
        '
        Me.DateLabelA09.BackColor = System.Drawing.Color.White
        Me.DateLabelA09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DateLabelA09.ForeColor = System.Drawing.Color.Green
        Me.DateLabelA09.Location = New System.Drawing.Point(529, 259)
        Me.DateLabelA09.Name = "LblDtA09"
        Me.DateLabelA09.Size = New System.Drawing.Size(115, 23)
        Me.DateLabelA09.TabIndex = 3080
        Me.DateLabelA09.Text = "0"
        Me.DateLabelA09.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DateLabelA08
        '
        Me.DateLabelA08.BackColor = System.Drawing.Color.White
        Me.DateLabelA08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DateLabelA08.ForeColor = System.Drawing.Color.Green
        Me.DateLabelA08.Location = New System.Drawing.Point(529, 237)
        Me.DateLabelA08.Name = "LblDtA08"
        Me.DateLabelA08.Size = New System.Drawing.Size(115, 23)
        Me.DateLabelA08.TabIndex = 3079
        Me.DateLabelA08.Text = "0"
        Me.DateLabelA08.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataLabelA07
        '
        Me.DataLabelA07.BackColor = System.Drawing.Color.White
        Me.DataLabelA07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DataLabelA07.ForeColor = System.Drawing.Color.Green
        Me.DataLabelA07.Location = New System.Drawing.Point(529, 215)
        Me.DataLabelA07.Name = "LblDtA07"
        Me.DataLabelA07.Size = New System.Drawing.Size(115, 23)
        Me.DataLabelA07.TabIndex = 3078
        Me.DataLabelA07.Text = "0"
        Me.DataLabelA07.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataLabelA06
        '
        Me.DataLabelA06.BackColor = System.Drawing.Color.White
        Me.DataLabelA06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DataLabelA06.ForeColor = System.Drawing.Color.Green
        Me.DataLabelA06.Location = New System.Drawing.Point(529, 193)
        Me.DataLabelA06.Name = "LblDtA06"
        Me.DataLabelA06.Size = New System.Drawing.Size(115, 23)
        Me.DataLabelA06.TabIndex = 3077
        Me.DataLabelA06.Text = "0"
        Me.DataLabelA06.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataLabelA05
        '
        Me.DataLabelA05.BackColor = System.Drawing.Color.White
        Me.DataLabelA05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DataLabelA05.ForeColor = System.Drawing.Color.Green
        Me.DataLabelA05.Location = New System.Drawing.Point(529, 171)
        Me.DataLabelA05.Name = "LblDtA05"
        Me.DataLabelA05.Size = New System.Drawing.Size(115, 23)
        Me.DataLabelA05.TabIndex = 3076
        Me.DataLabelA05.Text = "0"
        Me.DataLabelA05.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataLabelA04
        '
        Me.DataLabelA04.BackColor = System.Drawing.Color.White
        Me.DataLabelA04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DataLabelA04.ForeColor = System.Drawing.Color.Green
        Me.DataLabelA04.Location = New System.Drawing.Point(529, 149)
        Me.DataLabelA04.Name = "LblDtA04"
        Me.DataLabelA04.Size = New System.Drawing.Size(115, 23)
        Me.DataLabelA04.TabIndex = 3075
        Me.DataLabelA04.Text = "0"
        Me.DataLabelA04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataLabelA03
        '
        Me.DataLabelA03.BackColor = System.Drawing.Color.White
        Me.DataLabelA03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DataLabelA03.ForeColor = System.Drawing.Color.Green
        Me.DataLabelA03.Location = New System.Drawing.Point(529, 127)
        Me.DataLabelA03.Name = "LblDtA03"
        Me.DataLabelA03.Size = New System.Drawing.Size(115, 23)
        Me.DataLabelA03.TabIndex = 3074
        Me.DataLabelA03.Text = "0"
        Me.DataLabelA03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataLabelA02
        '
        Me.DataLabelA02.BackColor = System.Drawing.Color.White
        Me.DataLabelA02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DataLabelA02.ForeColor = System.Drawing.Color.Green
        Me.DataLabelA02.Location = New System.Drawing.Point(529, 105)
        Me.DataLabelA02.Name = "LblDtA02"
        Me.DataLabelA02.Size = New System.Drawing.Size(115, 23)
        Me.DataLabelA02.TabIndex = 3073
        Me.DataLabelA02.Text = "0"
        Me.DataLabelA02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataLabelA01
        '
        Me.DataLabelA01.BackColor = System.Drawing.Color.White
        Me.DataLabelA01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DataLabelA01.ForeColor = System.Drawing.Color.Green
        Me.DataLabelA01.Location = New System.Drawing.Point(529, 83)
        Me.DataLabelA01.Name = "LblDtA01"
        Me.DataLabelA01.Size = New System.Drawing.Size(115, 23)
        Me.DataLabelA01.TabIndex = 3072
        Me.DataLabelA01.Text = "0"
        Me.DataLabelA01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataLabelA00
        '
        Me.DataLabelA00.BackColor = System.Drawing.Color.White
        Me.DataLabelA00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DataLabelA00.ForeColor = System.Drawing.Color.Green
        Me.DataLabelA00.Location = New System.Drawing.Point(529, 61)
        Me.DataLabelA00.Name = "LblDtA00"
        Me.DataLabelA00.Size = New System.Drawing.Size(115, 23)
        Me.DataLabelA00.TabIndex = 3071
        Me.DataLabelA00.Text = "0"
        Me.DataLabelA00.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnSansyo1
        '
        Me.BtnSansyo1.Location = New System.Drawing.Point(592, 429)
        Me.BtnSansyo1.Name = "BtnSansyo1"
        Me.BtnSansyo1.Size = New System.Drawing.Size(72, 30)
        Me.BtnSansyo1.TabIndex = 3070
        Me.BtnSansyo1.TabStop = False
        Me.BtnSansyo1.Text = "参　照"
        Me.BtnSansyo1.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(529, 39)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(115, 23)
        Me.Label13.TabIndex = 3039
        Me.Label13.Text = "金　額"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(301, 39)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(115, 23)
        Me.Label12.TabIndex = 3038
        Me.Label12.Text = "加減率"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(187, 39)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(115, 23)
        Me.Label11.TabIndex = 3037
        Me.Label11.Text = "数　量"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(73, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 23)
        Me.Label1.TabIndex = 3036
        Me.Label1.Text = "地　積"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label39.Location = New System.Drawing.Point(282, 3)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(3, 493)
        Me.Label39.TabIndex = 3047
        '
        'TabControl2
        '
        Me.TabControl2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabControl2.Location = New System.Drawing.Point(290, 2)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(678, 492)
        Me.TabControl2.TabIndex = 3055
        Me.TabControl2.TabStop = False
        '
        'PnlTop
        '
        Me.PnlTop.Controls.Add(Me.NendoLbl)
        Me.PnlTop.Controls.Add(Me.NendoBak)
        Me.PnlTop.Controls.Add(Me.Label6)
        Me.PnlTop.Controls.Add(Me.Label4)
        Me.PnlTop.Controls.Add(Me.DisplayLabel1)
        Me.PnlTop.Controls.Add(Me.DisplayLabel2)
        Me.PnlTop.Controls.Add(Me.Label8)
        Me.PnlTop.Controls.Add(Me.DisplayLabel0)
        Me.PnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTop.Location = New System.Drawing.Point(0, 58)
        Me.PnlTop.Name = "PnlTop"
        Me.PnlTop.Size = New System.Drawing.Size(1008, 34)
        Me.PnlTop.TabIndex = 3057
        '
        'NendoLbl
        '
        Me.NendoLbl.BackColor = System.Drawing.Color.Red
        Me.NendoLbl.ForeColor = System.Drawing.Color.White
        Me.NendoLbl.Location = New System.Drawing.Point(903, 9)
        Me.NendoLbl.Name = "NendoLbl"
        Me.NendoLbl.Size = New System.Drawing.Size(93, 18)
        Me.NendoLbl.TabIndex = 3045
        Me.NendoLbl.Text = "年度更新済"
        Me.NendoLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NendoBak
        '
        Me.NendoBak.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.NendoBak.Location = New System.Drawing.Point(900, 6)
        Me.NendoBak.Name = "NendoBak"
        Me.NendoBak.Size = New System.Drawing.Size(101, 23)
        Me.NendoBak.TabIndex = 3046
        '
        'PnlBody
        '
        Me.PnlBody.AutoScroll = True
        Me.PnlBody.Controls.Add(Me.RyoukinControl1)
        Me.PnlBody.Controls.Add(Me.Label39)
        Me.PnlBody.Controls.Add(Me.Panel2)
        Me.PnlBody.Controls.Add(Me.Panel3)
        Me.PnlBody.Controls.Add(Me.TabControl2)
        Me.PnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBody.Location = New System.Drawing.Point(0, 92)
        Me.PnlBody.Name = "PnlBody"
        Me.PnlBody.Size = New System.Drawing.Size(1008, 498)
        Me.PnlBody.TabIndex = 3058
        '
        'RyoukinControl1
        '
        Me.RyoukinControl1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RyoukinControl1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RyoukinControl1.Location = New System.Drawing.Point(12, 2)
        Me.RyoukinControl1.Name = "RyoukinControl1"
        Me.RyoukinControl1.Size = New System.Drawing.Size(263, 492)
        Me.RyoukinControl1.TabIndex = 3056
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.DisplayLabelB00)
        Me.Panel3.Controls.Add(Me.DisplayLabelB02)
        Me.Panel3.Controls.Add(Me.Label32)
        Me.Panel3.Controls.Add(Me.DisplayLabelB01)
        Me.Panel3.Controls.Add(Me.Label33)
        Me.Panel3.Controls.Add(Me.Label34)
        Me.Panel3.Controls.Add(Me.DataTextD03)
        Me.Panel3.Controls.Add(Me.BankLabelD03)
        Me.Panel3.Controls.Add(Me.Label48)
        Me.Panel3.Controls.Add(Me.DataTextD02)
        Me.Panel3.Controls.Add(Me.DataTextD01)
        Me.Panel3.Controls.Add(Me.DataTextD00)
        Me.Panel3.Controls.Add(Me.BankLabelD02)
        Me.Panel3.Controls.Add(Me.BankLabelD01)
        Me.Panel3.Controls.Add(Me.BankLabelD00)
        Me.Panel3.Controls.Add(Me.DataLabelB00)
        Me.Panel3.Controls.Add(Me.Label52)
        Me.Panel3.Controls.Add(Me.Label53)
        Me.Panel3.Controls.Add(Me.Label54)
        Me.Panel3.Controls.Add(Me.Label55)
        Me.Panel3.Controls.Add(Me.Label66)
        Me.Panel3.Controls.Add(Me.DataTextH09)
        Me.Panel3.Controls.Add(Me.DataTextH08)
        Me.Panel3.Controls.Add(Me.DataTextH07)
        Me.Panel3.Controls.Add(Me.DataTextH06)
        Me.Panel3.Controls.Add(Me.DataTextH05)
        Me.Panel3.Controls.Add(Me.DataTextH04)
        Me.Panel3.Controls.Add(Me.DataTextH03)
        Me.Panel3.Controls.Add(Me.DataTextH02)
        Me.Panel3.Controls.Add(Me.DataTextH01)
        Me.Panel3.Controls.Add(Me.DataTextH00)
        Me.Panel3.Controls.Add(Me.BankLabelH09)
        Me.Panel3.Controls.Add(Me.BankLabelH08)
        Me.Panel3.Controls.Add(Me.BankLabelH07)
        Me.Panel3.Controls.Add(Me.BankLabelH06)
        Me.Panel3.Controls.Add(Me.BankLabelH05)
        Me.Panel3.Controls.Add(Me.BankLabelH04)
        Me.Panel3.Controls.Add(Me.BankLabelH03)
        Me.Panel3.Controls.Add(Me.BankLabelH02)
        Me.Panel3.Controls.Add(Me.BankLabelH01)
        Me.Panel3.Controls.Add(Me.BankLabelH00)
        Me.Panel3.Controls.Add(Me.Label77)
        Me.Panel3.Controls.Add(Me.DataTextG09)
        Me.Panel3.Controls.Add(Me.DataTextF09)
        Me.Panel3.Controls.Add(Me.TxtDtE09)
        Me.Panel3.Controls.Add(Me.DataTextG08)
        Me.Panel3.Controls.Add(Me.DataTextF08)
        Me.Panel3.Controls.Add(Me.TxtDtE08)
        Me.Panel3.Controls.Add(Me.DataTextG07)
        Me.Panel3.Controls.Add(Me.DataTextF07)
        Me.Panel3.Controls.Add(Me.TxtDtE07)
        Me.Panel3.Controls.Add(Me.DataTextG06)
        Me.Panel3.Controls.Add(Me.DataTextF06)
        Me.Panel3.Controls.Add(Me.TxtDtE06)
        Me.Panel3.Controls.Add(Me.DataTextG05)
        Me.Panel3.Controls.Add(Me.DataBoxF05)
        Me.Panel3.Controls.Add(Me.TxtDtE05)
        Me.Panel3.Controls.Add(Me.DataBoxG04)
        Me.Panel3.Controls.Add(Me.DataBoxF04)
        Me.Panel3.Controls.Add(Me.TxtDtE04)
        Me.Panel3.Controls.Add(Me.DataBoxG03)
        Me.Panel3.Controls.Add(Me.DataBoxF03)
        Me.Panel3.Controls.Add(Me.TxtDtE03)
        Me.Panel3.Controls.Add(Me.DataBoxG02)
        Me.Panel3.Controls.Add(Me.DataBoxF02)
        Me.Panel3.Controls.Add(Me.TxtDtE02)
        Me.Panel3.Controls.Add(Me.DataBoxG01)
        Me.Panel3.Controls.Add(Me.DataBoxF01)
        Me.Panel3.Controls.Add(Me.TxtDtE01)
        Me.Panel3.Controls.Add(Me.DataBoxG00)
        Me.Panel3.Controls.Add(Me.DataBoxF00)
        Me.Panel3.Controls.Add(Me.TxtDtE00)
        Me.Panel3.Controls.Add(Me.CellLabelG09)
        Me.Panel3.Controls.Add(Me.CellLabelG08)
        Me.Panel3.Controls.Add(Me.CellLabelG07)
        Me.Panel3.Controls.Add(Me.CellLabelG06)
        Me.Panel3.Controls.Add(Me.CellLabelG05)
        Me.Panel3.Controls.Add(Me.CellLabelG04)
        Me.Panel3.Controls.Add(Me.CellLabelG03)
        Me.Panel3.Controls.Add(Me.CellLabelG02)
        Me.Panel3.Controls.Add(Me.CellLabelG01)
        Me.Panel3.Controls.Add(Me.CellLabelG00)
        Me.Panel3.Controls.Add(Me.CellLabelF09)
        Me.Panel3.Controls.Add(Me.CellLabelF08)
        Me.Panel3.Controls.Add(Me.CellLabelF07)
        Me.Panel3.Controls.Add(Me.CellLabelF06)
        Me.Panel3.Controls.Add(Me.CellLabelF05)
        Me.Panel3.Controls.Add(Me.CellLabelF04)
        Me.Panel3.Controls.Add(Me.CellLabelF03)
        Me.Panel3.Controls.Add(Me.CellLabelF02)
        Me.Panel3.Controls.Add(Me.CellLabelF01)
        Me.Panel3.Controls.Add(Me.CellLabelF00)
        Me.Panel3.Controls.Add(Me.CellLabelE09)
        Me.Panel3.Controls.Add(Me.CellLabelE08)
        Me.Panel3.Controls.Add(Me.CellLabelE07)
        Me.Panel3.Controls.Add(Me.CellLabelE06)
        Me.Panel3.Controls.Add(Me.CellLabelE05)
        Me.Panel3.Controls.Add(Me.CellLabelE04)
        Me.Panel3.Controls.Add(Me.CellLabelE03)
        Me.Panel3.Controls.Add(Me.CellLabelE02)
        Me.Panel3.Controls.Add(Me.CellLabelE01)
        Me.Panel3.Controls.Add(Me.CellLabelE00)
        Me.Panel3.Controls.Add(Me.DataLabelC09)
        Me.Panel3.Controls.Add(Me.DataLabelC08)
        Me.Panel3.Controls.Add(Me.DataLabelC07)
        Me.Panel3.Controls.Add(Me.DataLabelC06)
        Me.Panel3.Controls.Add(Me.DataLabelC05)
        Me.Panel3.Controls.Add(Me.DataLabelC04)
        Me.Panel3.Controls.Add(Me.DataLabelC03)
        Me.Panel3.Controls.Add(Me.DataLabelC02)
        Me.Panel3.Controls.Add(Me.DataLabelC01)
        Me.Panel3.Controls.Add(Me.DataLabelC00)
        Me.Panel3.Controls.Add(Me.BtnSansyo2)
        Me.Panel3.Controls.Add(Me.Label108)
        Me.Panel3.Controls.Add(Me.Label109)
        Me.Panel3.Controls.Add(Me.Label110)
        Me.Panel3.Controls.Add(Me.Label111)
        Me.Panel3.Location = New System.Drawing.Point(293, 26)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(670, 467)
        Me.Panel3.TabIndex = 3054
        '
        'DisplayLabelB00
        '
        Me.DisplayLabelB00.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DisplayLabelB00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DisplayLabelB00.Location = New System.Drawing.Point(3, 3)
        Me.DisplayLabelB00.Name = "LblDpB00"
        Me.DisplayLabelB00.Size = New System.Drawing.Size(58, 26)
        Me.DisplayLabelB00.TabIndex = 3169
        Me.DisplayLabelB00.Text = "土地"
        Me.DisplayLabelB00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DisplayLabelB02
        '
        Me.DisplayLabelB02.BackColor = System.Drawing.Color.White
        Me.DisplayLabelB02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DisplayLabelB02.ForeColor = System.Drawing.Color.Green
        Me.DisplayLabelB02.Location = New System.Drawing.Point(551, 5)
        Me.DisplayLabelB02.Name = "LblDpB02"
        Me.DisplayLabelB02.Size = New System.Drawing.Size(111, 22)
        Me.DisplayLabelB02.TabIndex = 3167
        Me.DisplayLabelB02.Text = "999,999"
        Me.DisplayLabelB02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Blue
        Me.Label32.Location = New System.Drawing.Point(432, 5)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(118, 23)
        Me.Label32.TabIndex = 3166
        Me.Label32.Text = "小　　　計"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DisplayLabelB01
        '
        Me.DisplayLabelB01.BackColor = System.Drawing.Color.White
        Me.DisplayLabelB01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DisplayLabelB01.Location = New System.Drawing.Point(176, 5)
        Me.DisplayLabelB01.Name = "LblDpB01"
        Me.DisplayLabelB01.Size = New System.Drawing.Size(246, 22)
        Me.DisplayLabelB01.TabIndex = 3165
        Me.DisplayLabelB01.Text = "表　　示"
        Me.DisplayLabelB01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Blue
        Me.Label33.Location = New System.Drawing.Point(73, 5)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(102, 23)
        Me.Label33.TabIndex = 3164
        Me.Label33.Text = "登 記 名"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label34.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Blue
        Me.Label34.Location = New System.Drawing.Point(73, 39)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(571, 21)
        Me.Label34.TabIndex = 3163
        Me.Label34.Text = "○主たる建物と５０㎡以下の付属建物の合計"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DataTextD03
        '
        Me.DataTextD03.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataTextD03.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataTextD03.Location = New System.Drawing.Point(438, 86)
        Me.DataTextD03.MaxLength = 8
        Me.DataTextD03.Name = "TxtDtD03"
        Me.DataTextD03.Size = New System.Drawing.Size(88, 16)
        Me.DataTextD03.TabIndex = 3161
        '
        'BankLabelD03
        '
        Me.BankLabelD03.BackColor = System.Drawing.Color.White
        Me.BankLabelD03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BankLabelD03.Location = New System.Drawing.Point(415, 83)
        Me.BankLabelD03.Name = "LblBkD03"
        Me.BankLabelD03.Size = New System.Drawing.Size(115, 23)
        Me.BankLabelD03.TabIndex = 3162
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label48.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Blue
        Me.Label48.Location = New System.Drawing.Point(415, 61)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(115, 23)
        Me.Label48.TabIndex = 3160
        Me.Label48.Text = "単　価"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataTextD02
        '
        Me.DataTextD02.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataTextD02.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataTextD02.Location = New System.Drawing.Point(324, 86)
        Me.DataTextD02.MaxLength = 3
        Me.DataTextD02.Name = "TxtDtD02"
        Me.DataTextD02.Size = New System.Drawing.Size(88, 16)
        Me.DataTextD02.TabIndex = 3155
        '
        'DataTextD01
        '
        Me.DataTextD01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataTextD01.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataTextD01.Location = New System.Drawing.Point(210, 86)
        Me.DataTextD01.MaxLength = 3
        Me.DataTextD01.Name = "TxtDtD01"
        Me.DataTextD01.Size = New System.Drawing.Size(88, 16)
        Me.DataTextD01.TabIndex = 3154
        '
        'DataTextD00
        '
        Me.DataTextD00.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataTextD00.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataTextD00.Location = New System.Drawing.Point(96, 86)
        Me.DataTextD00.MaxLength = 9
        Me.DataTextD00.Name = "TxtDtD00"
        Me.DataTextD00.Size = New System.Drawing.Size(88, 16)
        Me.DataTextD00.TabIndex = 3153
        '
        'BankLabelD02
        '
        Me.BankLabelD02.BackColor = System.Drawing.Color.White
        Me.BankLabelD02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BankLabelD02.Location = New System.Drawing.Point(301, 83)
        Me.BankLabelD02.Name = "LblBkD02"
        Me.BankLabelD02.Size = New System.Drawing.Size(115, 23)
        Me.BankLabelD02.TabIndex = 3159
        '
        'BankLabelD01
        '
        Me.BankLabelD01.BackColor = System.Drawing.Color.White
        Me.BankLabelD01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BankLabelD01.Location = New System.Drawing.Point(187, 83)
        Me.BankLabelD01.Name = "LblBkD01"
        Me.BankLabelD01.Size = New System.Drawing.Size(115, 23)
        Me.BankLabelD01.TabIndex = 3158
        '
        'BankLabelD00
        '
        Me.BankLabelD00.BackColor = System.Drawing.Color.White
        Me.BankLabelD00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BankLabelD00.Location = New System.Drawing.Point(73, 83)
        Me.BankLabelD00.Name = "LblBkD00"
        Me.BankLabelD00.Size = New System.Drawing.Size(115, 23)
        Me.BankLabelD00.TabIndex = 3157
        '
        'DataLabelB00
        '
        Me.DataLabelB00.BackColor = System.Drawing.Color.White
        Me.DataLabelB00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DataLabelB00.ForeColor = System.Drawing.Color.Green
        Me.DataLabelB00.Location = New System.Drawing.Point(529, 83)
        Me.DataLabelB00.Name = "LblDtB00"
        Me.DataLabelB00.Size = New System.Drawing.Size(115, 23)
        Me.DataLabelB00.TabIndex = 3156
        Me.DataLabelB00.Text = "0"
        Me.DataLabelB00.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label52.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Blue
        Me.Label52.Location = New System.Drawing.Point(529, 61)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(115, 23)
        Me.Label52.TabIndex = 3152
        Me.Label52.Text = "金　額"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label53.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Blue
        Me.Label53.Location = New System.Drawing.Point(301, 61)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(115, 23)
        Me.Label53.TabIndex = 3151
        Me.Label53.Text = "加減率"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label54.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Blue
        Me.Label54.Location = New System.Drawing.Point(187, 61)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(115, 23)
        Me.Label54.TabIndex = 3150
        Me.Label54.Text = "数　量"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label55.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Blue
        Me.Label55.Location = New System.Drawing.Point(73, 61)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(115, 23)
        Me.Label55.TabIndex = 3149
        Me.Label55.Text = "床 面 積"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label66.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Blue
        Me.Label66.Location = New System.Drawing.Point(73, 112)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(571, 21)
        Me.Label66.TabIndex = 3148
        Me.Label66.Text = "○５０㎡以上の付属建物の合計"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DataTextH09
        '
        Me.DataTextH09.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataTextH09.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataTextH09.Location = New System.Drawing.Point(438, 357)
        Me.DataTextH09.MaxLength = 8
        Me.DataTextH09.Name = "TxtDtH09"
        Me.DataTextH09.Size = New System.Drawing.Size(88, 16)
        Me.DataTextH09.TabIndex = 3137
        '
        'DataTextH08
        '
        Me.DataTextH08.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataTextH08.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataTextH08.Location = New System.Drawing.Point(438, 335)
        Me.DataTextH08.MaxLength = 8
        Me.DataTextH08.Name = "TxtDtH08"
        Me.DataTextH08.Size = New System.Drawing.Size(88, 16)
        Me.DataTextH08.TabIndex = 3136
        '
        'DataTextH07
        '
        Me.DataTextH07.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataTextH07.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataTextH07.Location = New System.Drawing.Point(438, 313)
        Me.DataTextH07.MaxLength = 8
        Me.DataTextH07.Name = "TxtDtH07"
        Me.DataTextH07.Size = New System.Drawing.Size(88, 16)
        Me.DataTextH07.TabIndex = 3135
        '
        'DataTextH06
        '
        Me.DataTextH06.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataTextH06.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataTextH06.Location = New System.Drawing.Point(438, 291)
        Me.DataTextH06.MaxLength = 8
        Me.DataTextH06.Name = "TxtDtH06"
        Me.DataTextH06.Size = New System.Drawing.Size(88, 16)
        Me.DataTextH06.TabIndex = 3134
        '
        'DataTextH05
        '
        Me.DataTextH05.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataTextH05.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataTextH05.Location = New System.Drawing.Point(438, 269)
        Me.DataTextH05.MaxLength = 8
        Me.DataTextH05.Name = "TxtDtH05"
        Me.DataTextH05.Size = New System.Drawing.Size(88, 16)
        Me.DataTextH05.TabIndex = 3133
        '
        'DataTextH04
        '
        Me.DataTextH04.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataTextH04.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataTextH04.Location = New System.Drawing.Point(438, 247)
        Me.DataTextH04.MaxLength = 8
        Me.DataTextH04.Name = "TxtDtH04"
        Me.DataTextH04.Size = New System.Drawing.Size(88, 16)
        Me.DataTextH04.TabIndex = 3132
        '
        'DataTextH03
        '
        Me.DataTextH03.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataTextH03.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataTextH03.Location = New System.Drawing.Point(438, 225)
        Me.DataTextH03.MaxLength = 8
        Me.DataTextH03.Name = "TxtDtH03"
        Me.DataTextH03.Size = New System.Drawing.Size(88, 16)
        Me.DataTextH03.TabIndex = 3131
        '
        'DataTextH02
        '
        Me.DataTextH02.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataTextH02.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataTextH02.Location = New System.Drawing.Point(438, 203)
        Me.DataTextH02.MaxLength = 8
        Me.DataTextH02.Name = "TxtDtH02"
        Me.DataTextH02.Size = New System.Drawing.Size(88, 16)
        Me.DataTextH02.TabIndex = 3130
        '
        'DataTextH01
        '
        Me.DataTextH01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataTextH01.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataTextH01.Location = New System.Drawing.Point(438, 181)
        Me.DataTextH01.MaxLength = 8
        Me.DataTextH01.Name = "TxtDtH01"
        Me.DataTextH01.Size = New System.Drawing.Size(88, 16)
        Me.DataTextH01.TabIndex = 3129
        '
        'DataTextH00
        '
        Me.DataTextH00.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataTextH00.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataTextH00.Location = New System.Drawing.Point(438, 159)
        Me.DataTextH00.MaxLength = 8
        Me.DataTextH00.Name = "TxtDtH00"
        Me.DataTextH00.Size = New System.Drawing.Size(88, 16)
        Me.DataTextH00.TabIndex = 3128
        '
        'BankLabelH09
        '
        Me.BankLabelH09.BackColor = System.Drawing.Color.White
        Me.BankLabelH09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BankLabelH09.Location = New System.Drawing.Point(415, 354)
        Me.BankLabelH09.Name = "LblBkH09"
        Me.BankLabelH09.Size = New System.Drawing.Size(115, 23)
        Me.BankLabelH09.TabIndex = 3147
        '
        'BankLabelH08
        '
        Me.BankLabelH08.BackColor = System.Drawing.Color.White
        Me.BankLabelH08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BankLabelH08.Location = New System.Drawing.Point(415, 332)
        Me.BankLabelH08.Name = "LblBkH08"
        Me.BankLabelH08.Size = New System.Drawing.Size(115, 23)
        Me.BankLabelH08.TabIndex = 3146
        '
        'BankLabelH07
        '
        Me.BankLabelH07.BackColor = System.Drawing.Color.White
        Me.BankLabelH07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BankLabelH07.Location = New System.Drawing.Point(415, 310)
        Me.BankLabelH07.Name = "LblBkH07"
        Me.BankLabelH07.Size = New System.Drawing.Size(115, 23)
        Me.BankLabelH07.TabIndex = 3145
        '
        'BankLabelH06
        '
        Me.BankLabelH06.BackColor = System.Drawing.Color.White
        Me.BankLabelH06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BankLabelH06.Location = New System.Drawing.Point(415, 288)
        Me.BankLabelH06.Name = "LblBkH06"
        Me.BankLabelH06.Size = New System.Drawing.Size(115, 23)
        Me.BankLabelH06.TabIndex = 3144
        '
        'BankLabelH05
        '
        Me.BankLabelH05.BackColor = System.Drawing.Color.White
        Me.BankLabelH05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BankLabelH05.Location = New System.Drawing.Point(415, 266)
        Me.BankLabelH05.Name = "LblBkH05"
        Me.BankLabelH05.Size = New System.Drawing.Size(115, 23)
        Me.BankLabelH05.TabIndex = 3143
        '
        'BankLabelH04
        '
        Me.BankLabelH04.BackColor = System.Drawing.Color.White
        Me.BankLabelH04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BankLabelH04.Location = New System.Drawing.Point(415, 244)
        Me.BankLabelH04.Name = "LblBkH04"
        Me.BankLabelH04.Size = New System.Drawing.Size(115, 23)
        Me.BankLabelH04.TabIndex = 3142
        '
        'BankLabelH03
        '
        Me.BankLabelH03.BackColor = System.Drawing.Color.White
        Me.BankLabelH03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BankLabelH03.Location = New System.Drawing.Point(415, 222)
        Me.BankLabelH03.Name = "LblBkH03"
        Me.BankLabelH03.Size = New System.Drawing.Size(115, 23)
        Me.BankLabelH03.TabIndex = 3141
        '
        'BankLabelH02
        '
        Me.BankLabelH02.BackColor = System.Drawing.Color.White
        Me.BankLabelH02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BankLabelH02.Location = New System.Drawing.Point(415, 200)
        Me.BankLabelH02.Name = "LblBkH02"
        Me.BankLabelH02.Size = New System.Drawing.Size(115, 23)
        Me.BankLabelH02.TabIndex = 3140
        '
        'BankLabelH01
        '
        Me.BankLabelH01.BackColor = System.Drawing.Color.White
        Me.BankLabelH01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BankLabelH01.Location = New System.Drawing.Point(415, 178)
        Me.BankLabelH01.Name = "LblBkH01"
        Me.BankLabelH01.Size = New System.Drawing.Size(115, 23)
        Me.BankLabelH01.TabIndex = 3139
        '
        'BankLabelH00
        '
        Me.BankLabelH00.BackColor = System.Drawing.Color.White
        Me.BankLabelH00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BankLabelH00.Location = New System.Drawing.Point(415, 156)
        Me.BankLabelH00.Name = "LblBkH00"
        Me.BankLabelH00.Size = New System.Drawing.Size(115, 23)
        Me.BankLabelH00.TabIndex = 3138
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label77.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Blue
        Me.Label77.Location = New System.Drawing.Point(415, 134)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(115, 23)
        Me.Label77.TabIndex = 3127
        Me.Label77.Text = "単　価"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataTextG09
        '
        Me.DataTextG09.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataTextG09.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataTextG09.Location = New System.Drawing.Point(324, 357)
        Me.DataTextG09.MaxLength = 3
        Me.DataTextG09.Name = "TxtDtG09"
        Me.DataTextG09.Size = New System.Drawing.Size(88, 16)
        Me.DataTextG09.TabIndex = 3085
        '
        'DataTextF09
        '
        Me.DataTextF09.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataTextF09.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataTextF09.Location = New System.Drawing.Point(210, 357)
        Me.DataTextF09.MaxLength = 3
        Me.DataTextF09.Name = "TxtDtF09"
        Me.DataTextF09.Size = New System.Drawing.Size(88, 16)
        Me.DataTextF09.TabIndex = 3084
        '
        'TxtDtE09
        '
        Me.TxtDtE09.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtE09.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtE09.Location = New System.Drawing.Point(96, 357)
        Me.TxtDtE09.MaxLength = 9
        Me.TxtDtE09.Name = "TxtDtE09"
        Me.TxtDtE09.Size = New System.Drawing.Size(88, 16)
        Me.TxtDtE09.TabIndex = 3083
        '
        'DataTextG08
        '
        Me.DataTextG08.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataTextG08.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataTextG08.Location = New System.Drawing.Point(324, 335)
        Me.DataTextG08.MaxLength = 3
        Me.DataTextG08.Name = "TxtDtG08"
        Me.DataTextG08.Size = New System.Drawing.Size(88, 16)
        Me.DataTextG08.TabIndex = 3082
        '
        'DataTextF08
        '
        Me.DataTextF08.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataTextF08.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataTextF08.Location = New System.Drawing.Point(210, 335)
        Me.DataTextF08.MaxLength = 3
        Me.DataTextF08.Name = "TxtDtF08"
        Me.DataTextF08.Size = New System.Drawing.Size(88, 16)
        Me.DataTextF08.TabIndex = 3081
        '
        'TxtDtE08
        '
        Me.TxtDtE08.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtE08.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtE08.Location = New System.Drawing.Point(96, 335)
        Me.TxtDtE08.MaxLength = 9
        Me.TxtDtE08.Name = "TxtDtE08"
        Me.TxtDtE08.Size = New System.Drawing.Size(88, 16)
        Me.TxtDtE08.TabIndex = 3080
        '
        'DataTextG07
        '
        Me.DataTextG07.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataTextG07.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataTextG07.Location = New System.Drawing.Point(324, 313)
        Me.DataTextG07.MaxLength = 3
        Me.DataTextG07.Name = "TxtDtG07"
        Me.DataTextG07.Size = New System.Drawing.Size(88, 16)
        Me.DataTextG07.TabIndex = 3079
        '
        'DataTextF07
        '
        Me.DataTextF07.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataTextF07.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataTextF07.Location = New System.Drawing.Point(210, 313)
        Me.DataTextF07.MaxLength = 3
        Me.DataTextF07.Name = "TxtDtF07"
        Me.DataTextF07.Size = New System.Drawing.Size(88, 16)
        Me.DataTextF07.TabIndex = 3078
        '
        'TxtDtE07
        '
        Me.TxtDtE07.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtE07.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtE07.Location = New System.Drawing.Point(96, 313)
        Me.TxtDtE07.MaxLength = 9
        Me.TxtDtE07.Name = "TxtDtE07"
        Me.TxtDtE07.Size = New System.Drawing.Size(88, 16)
        Me.TxtDtE07.TabIndex = 3077
        '
        'DataTextG06
        '
        Me.DataTextG06.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataTextG06.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataTextG06.Location = New System.Drawing.Point(324, 291)
        Me.DataTextG06.MaxLength = 3
        Me.DataTextG06.Name = "TxtDtG06"
        Me.DataTextG06.Size = New System.Drawing.Size(88, 16)
        Me.DataTextG06.TabIndex = 3076
        '
        'DataTextF06
        '
        Me.DataTextF06.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataTextF06.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataTextF06.Location = New System.Drawing.Point(210, 291)
        Me.DataTextF06.MaxLength = 3
        Me.DataTextF06.Name = "TxtDtF06"
        Me.DataTextF06.Size = New System.Drawing.Size(88, 16)
        Me.DataTextF06.TabIndex = 3075
        '
        'TxtDtE06
        '
        Me.TxtDtE06.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtE06.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtE06.Location = New System.Drawing.Point(96, 291)
        Me.TxtDtE06.MaxLength = 9
        Me.TxtDtE06.Name = "TxtDtE06"
        Me.TxtDtE06.Size = New System.Drawing.Size(88, 16)
        Me.TxtDtE06.TabIndex = 3074
        '
        'DataTextG05
        '
        Me.DataTextG05.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataTextG05.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataTextG05.Location = New System.Drawing.Point(324, 269)
        Me.DataTextG05.MaxLength = 3
        Me.DataTextG05.Name = "TxtDtG05"
        Me.DataTextG05.Size = New System.Drawing.Size(88, 16)
        Me.DataTextG05.TabIndex = 3073
        '
        'DataBoxF05
        '
        Me.DataBoxF05.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataBoxF05.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataBoxF05.Location = New System.Drawing.Point(210, 269)
        Me.DataBoxF05.MaxLength = 3
        Me.DataBoxF05.Name = "TxtDtF05"
        Me.DataBoxF05.Size = New System.Drawing.Size(88, 16)
        Me.DataBoxF05.TabIndex = 3072
        '
        'TxtDtE05
        '
        Me.TxtDtE05.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtE05.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtE05.Location = New System.Drawing.Point(96, 269)
        Me.TxtDtE05.MaxLength = 9
        Me.TxtDtE05.Name = "TxtDtE05"
        Me.TxtDtE05.Size = New System.Drawing.Size(88, 16)
        Me.TxtDtE05.TabIndex = 3071
        '
        'DataBoxG04
        '
        Me.DataBoxG04.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataBoxG04.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataBoxG04.Location = New System.Drawing.Point(324, 247)
        Me.DataBoxG04.MaxLength = 3
        Me.DataBoxG04.Name = "TxtDtG04"
        Me.DataBoxG04.Size = New System.Drawing.Size(88, 16)
        Me.DataBoxG04.TabIndex = 3070
        '
        'DataBoxF04
        '
        Me.DataBoxF04.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataBoxF04.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataBoxF04.Location = New System.Drawing.Point(210, 247)
        Me.DataBoxF04.MaxLength = 3
        Me.DataBoxF04.Name = "TxtDtF04"
        Me.DataBoxF04.Size = New System.Drawing.Size(88, 16)
        Me.DataBoxF04.TabIndex = 3069
        '
        'TxtDtE04
        '
        Me.TxtDtE04.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtE04.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtE04.Location = New System.Drawing.Point(96, 247)
        Me.TxtDtE04.MaxLength = 9
        Me.TxtDtE04.Name = "TxtDtE04"
        Me.TxtDtE04.Size = New System.Drawing.Size(88, 16)
        Me.TxtDtE04.TabIndex = 3068
        '
        'DataBoxG03
        '
        Me.DataBoxG03.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataBoxG03.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataBoxG03.Location = New System.Drawing.Point(324, 225)
        Me.DataBoxG03.MaxLength = 3
        Me.DataBoxG03.Name = "TxtDtG03"
        Me.DataBoxG03.Size = New System.Drawing.Size(88, 16)
        Me.DataBoxG03.TabIndex = 3067
        '
        'DataBoxF03
        '
        Me.DataBoxF03.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataBoxF03.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataBoxF03.Location = New System.Drawing.Point(210, 225)
        Me.DataBoxF03.MaxLength = 3
        Me.DataBoxF03.Name = "TxtDtF03"
        Me.DataBoxF03.Size = New System.Drawing.Size(88, 16)
        Me.DataBoxF03.TabIndex = 3066
        '
        'TxtDtE03
        '
        Me.TxtDtE03.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtE03.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtE03.Location = New System.Drawing.Point(96, 225)
        Me.TxtDtE03.MaxLength = 9
        Me.TxtDtE03.Name = "TxtDtE03"
        Me.TxtDtE03.Size = New System.Drawing.Size(88, 16)
        Me.TxtDtE03.TabIndex = 3065
        '
        'DataBoxG02
        '
        Me.DataBoxG02.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataBoxG02.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataBoxG02.Location = New System.Drawing.Point(324, 203)
        Me.DataBoxG02.MaxLength = 3
        Me.DataBoxG02.Name = "TxtDtG02"
        Me.DataBoxG02.Size = New System.Drawing.Size(88, 16)
        Me.DataBoxG02.TabIndex = 3064
        '
        'DataBoxF02
        '
        Me.DataBoxF02.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataBoxF02.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataBoxF02.Location = New System.Drawing.Point(210, 203)
        Me.DataBoxF02.MaxLength = 3
        Me.DataBoxF02.Name = "TxtDtF02"
        Me.DataBoxF02.Size = New System.Drawing.Size(88, 16)
        Me.DataBoxF02.TabIndex = 3063
        '
        'TxtDtE02
        '
        Me.TxtDtE02.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtE02.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtE02.Location = New System.Drawing.Point(96, 203)
        Me.TxtDtE02.MaxLength = 9
        Me.TxtDtE02.Name = "TxtDtE02"
        Me.TxtDtE02.Size = New System.Drawing.Size(88, 16)
        Me.TxtDtE02.TabIndex = 3062
        '
        'DataBoxG01
        '
        Me.DataBoxG01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataBoxG01.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataBoxG01.Location = New System.Drawing.Point(324, 181)
        Me.DataBoxG01.MaxLength = 3
        Me.DataBoxG01.Name = "TxtDtG01"
        Me.DataBoxG01.Size = New System.Drawing.Size(88, 16)
        Me.DataBoxG01.TabIndex = 3061
        '
        'DataBoxF01
        '
        Me.DataBoxF01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataBoxF01.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataBoxF01.Location = New System.Drawing.Point(210, 181)
        Me.DataBoxF01.MaxLength = 3
        Me.DataBoxF01.Name = "TxtDtF01"
        Me.DataBoxF01.Size = New System.Drawing.Size(88, 16)
        Me.DataBoxF01.TabIndex = 3060
        '
        'TxtDtE01
        '
        Me.TxtDtE01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtE01.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtE01.Location = New System.Drawing.Point(96, 181)
        Me.TxtDtE01.MaxLength = 9
        Me.TxtDtE01.Name = "TxtDtE01"
        Me.TxtDtE01.Size = New System.Drawing.Size(88, 16)
        Me.TxtDtE01.TabIndex = 3059
        '
        'DataBoxG00
        '
        Me.DataBoxG00.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataBoxG00.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataBoxG00.Location = New System.Drawing.Point(324, 159)
        Me.DataBoxG00.MaxLength = 3
        Me.DataBoxG00.Name = "TxtDtG00"
        Me.DataBoxG00.Size = New System.Drawing.Size(88, 16)
        Me.DataBoxG00.TabIndex = 3058
        '
        'DataBoxF00
        '
        Me.DataBoxF00.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataBoxF00.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DataBoxF00.Location = New System.Drawing.Point(210, 159)
        Me.DataBoxF00.MaxLength = 3
        Me.DataBoxF00.Name = "TxtDtF00"
        Me.DataBoxF00.Size = New System.Drawing.Size(88, 16)
        Me.DataBoxF00.TabIndex = 3057
        '
        'TxtDtE00
        '
        Me.TxtDtE00.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtE00.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtE00.Location = New System.Drawing.Point(96, 159)
        Me.TxtDtE00.MaxLength = 9
        Me.TxtDtE00.Name = "TxtDtE00"
        Me.TxtDtE00.Size = New System.Drawing.Size(88, 16)
        Me.TxtDtE00.TabIndex = 3056
        '
        'CellLabelG09
        '
        Me.CellLabelG09.BackColor = System.Drawing.Color.White
        Me.CellLabelG09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CellLabelG09.Location = New System.Drawing.Point(301, 354)
        Me.CellLabelG09.Name = "LblBkG09"
        Me.CellLabelG09.Size = New System.Drawing.Size(115, 23)
        Me.CellLabelG09.TabIndex = 3126
        '
        'CellLabelG08
        '
        Me.CellLabelG08.BackColor = System.Drawing.Color.White
        Me.CellLabelG08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CellLabelG08.Location = New System.Drawing.Point(301, 332)
        Me.CellLabelG08.Name = "LblBkG08"
        Me.CellLabelG08.Size = New System.Drawing.Size(115, 23)
        Me.CellLabelG08.TabIndex = 3125
        '
        'CellLabelG07
        '
        Me.CellLabelG07.BackColor = System.Drawing.Color.White
        Me.CellLabelG07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CellLabelG07.Location = New System.Drawing.Point(301, 310)
        Me.CellLabelG07.Name = "LblBkG07"
        Me.CellLabelG07.Size = New System.Drawing.Size(115, 23)
        Me.CellLabelG07.TabIndex = 3124
        '
        'CellLabelG06
        '
        Me.CellLabelG06.BackColor = System.Drawing.Color.White
        Me.CellLabelG06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CellLabelG06.Location = New System.Drawing.Point(301, 288)
        Me.CellLabelG06.Name = "LblBkG06"
        Me.CellLabelG06.Size = New System.Drawing.Size(115, 23)
        Me.CellLabelG06.TabIndex = 3123
        '
        'CellLabelG05
        '
        Me.CellLabelG05.BackColor = System.Drawing.Color.White
        Me.CellLabelG05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CellLabelG05.Location = New System.Drawing.Point(301, 266)
        Me.CellLabelG05.Name = "LblBkG05"
        Me.CellLabelG05.Size = New System.Drawing.Size(115, 23)
        Me.CellLabelG05.TabIndex = 3122
        '
        'CellLabelG04
        '
        Me.CellLabelG04.BackColor = System.Drawing.Color.White
        Me.CellLabelG04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CellLabelG04.Location = New System.Drawing.Point(301, 244)
        Me.CellLabelG04.Name = "LblBkG04"
        Me.CellLabelG04.Size = New System.Drawing.Size(115, 23)
        Me.CellLabelG04.TabIndex = 3121
        '
        'CellLabelG03
        '
        Me.CellLabelG03.BackColor = System.Drawing.Color.White
        Me.CellLabelG03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CellLabelG03.Location = New System.Drawing.Point(301, 222)
        Me.CellLabelG03.Name = "LblBkG03"
        Me.CellLabelG03.Size = New System.Drawing.Size(115, 23)
        Me.CellLabelG03.TabIndex = 3120
        '
        'CellLabelG02
        '
        Me.CellLabelG02.BackColor = System.Drawing.Color.White
        Me.CellLabelG02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CellLabelG02.Location = New System.Drawing.Point(301, 200)
        Me.CellLabelG02.Name = "LblBkG02"
        Me.CellLabelG02.Size = New System.Drawing.Size(115, 23)
        Me.CellLabelG02.TabIndex = 3119
        '
        'CellLabelG01
        '
        Me.CellLabelG01.BackColor = System.Drawing.Color.White
        Me.CellLabelG01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CellLabelG01.Location = New System.Drawing.Point(301, 178)
        Me.CellLabelG01.Name = "LblBkG01"
        Me.CellLabelG01.Size = New System.Drawing.Size(115, 23)
        Me.CellLabelG01.TabIndex = 3118
        '
        'CellLabelG00
        '
        Me.CellLabelG00.BackColor = System.Drawing.Color.White
        Me.CellLabelG00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CellLabelG00.Location = New System.Drawing.Point(301, 156)
        Me.CellLabelG00.Name = "LblBkG00"
        Me.CellLabelG00.Size = New System.Drawing.Size(115, 23)
        Me.CellLabelG00.TabIndex = 3117
        '
        'CellLabelF09
        '
        Me.CellLabelF09.BackColor = System.Drawing.Color.White
        Me.CellLabelF09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CellLabelF09.Location = New System.Drawing.Point(187, 354)
        Me.CellLabelF09.Name = "LblBkF09"
        Me.CellLabelF09.Size = New System.Drawing.Size(115, 23)
        Me.CellLabelF09.TabIndex = 3116
        '
        'CellLabelF08
        '
        Me.CellLabelF08.BackColor = System.Drawing.Color.White
        Me.CellLabelF08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CellLabelF08.Location = New System.Drawing.Point(187, 332)
        Me.CellLabelF08.Name = "LblBkF08"
        Me.CellLabelF08.Size = New System.Drawing.Size(115, 23)
        Me.CellLabelF08.TabIndex = 3115
        '
        'CellLabelF07
        '
        Me.CellLabelF07.BackColor = System.Drawing.Color.White
        Me.CellLabelF07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CellLabelF07.Location = New System.Drawing.Point(187, 310)
        Me.CellLabelF07.Name = "LblBkF07"
        Me.CellLabelF07.Size = New System.Drawing.Size(115, 23)
        Me.CellLabelF07.TabIndex = 3114
        '
        'CellLabelF06
        '
        Me.CellLabelF06.BackColor = System.Drawing.Color.White
        Me.CellLabelF06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CellLabelF06.Location = New System.Drawing.Point(187, 288)
        Me.CellLabelF06.Name = "LblBkF06"
        Me.CellLabelF06.Size = New System.Drawing.Size(115, 23)
        Me.CellLabelF06.TabIndex = 3113
        '
        'CellLabelF05
        '
        Me.CellLabelF05.BackColor = System.Drawing.Color.White
        Me.CellLabelF05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CellLabelF05.Location = New System.Drawing.Point(187, 266)
        Me.CellLabelF05.Name = "LblBkF05"
        Me.CellLabelF05.Size = New System.Drawing.Size(115, 23)
        Me.CellLabelF05.TabIndex = 3112
        '
        'CellLabelF04
        '
        Me.CellLabelF04.BackColor = System.Drawing.Color.White
        Me.CellLabelF04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CellLabelF04.Location = New System.Drawing.Point(187, 244)
        Me.CellLabelF04.Name = "LblBkF04"
        Me.CellLabelF04.Size = New System.Drawing.Size(115, 23)
        Me.CellLabelF04.TabIndex = 3111
        '
        'CellLabelF03
        '
        Me.CellLabelF03.BackColor = System.Drawing.Color.White
        Me.CellLabelF03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CellLabelF03.Location = New System.Drawing.Point(187, 222)
        Me.CellLabelF03.Name = "LblBkF03"
        Me.CellLabelF03.Size = New System.Drawing.Size(115, 23)
        Me.CellLabelF03.TabIndex = 3110
        '
        'CellLabelF02
        '
        Me.CellLabelF02.BackColor = System.Drawing.Color.White
        Me.CellLabelF02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CellLabelF02.Location = New System.Drawing.Point(187, 200)
        Me.CellLabelF02.Name = "LblBkF02"
        Me.CellLabelF02.Size = New System.Drawing.Size(115, 23)
        Me.CellLabelF02.TabIndex = 3109
        '
        'CellLabelF01
        '
        Me.CellLabelF01.BackColor = System.Drawing.Color.White
        Me.CellLabelF01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CellLabelF01.Location = New System.Drawing.Point(187, 178)
        Me.CellLabelF01.Name = "LblBkF01"
        Me.CellLabelF01.Size = New System.Drawing.Size(115, 23)
        Me.CellLabelF01.TabIndex = 3108
        '
        'CellLabelF00
        '
        Me.CellLabelF00.BackColor = System.Drawing.Color.White
        Me.CellLabelF00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CellLabelF00.Location = New System.Drawing.Point(187, 156)
        Me.CellLabelF00.Name = "LblBkF00"
        Me.CellLabelF00.Size = New System.Drawing.Size(115, 23)
        Me.CellLabelF00.TabIndex = 3107
        '
        'CellLabelE09
        '
        Me.CellLabelE09.BackColor = System.Drawing.Color.White
        Me.CellLabelE09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CellLabelE09.Location = New System.Drawing.Point(73, 354)
        Me.CellLabelE09.Name = "LblBkE09"
        Me.CellLabelE09.Size = New System.Drawing.Size(115, 23)
        Me.CellLabelE09.TabIndex = 3106
        '
        'CellLabelE08
        '
        Me.CellLabelE08.BackColor = System.Drawing.Color.White
        Me.CellLabelE08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CellLabelE08.Location = New System.Drawing.Point(73, 332)
        Me.CellLabelE08.Name = "LblBkE08"
        Me.CellLabelE08.Size = New System.Drawing.Size(115, 23)
        Me.CellLabelE08.TabIndex = 3105
        '
        'CellLabelE07
        '
        Me.CellLabelE07.BackColor = System.Drawing.Color.White
        Me.CellLabelE07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CellLabelE07.Location = New System.Drawing.Point(73, 310)
        Me.CellLabelE07.Name = "LblBkE07"
        Me.CellLabelE07.Size = New System.Drawing.Size(115, 23)
        Me.CellLabelE07.TabIndex = 3104
        '
        'CellLabelE06
        '
        Me.CellLabelE06.BackColor = System.Drawing.Color.White
        Me.CellLabelE06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CellLabelE06.Location = New System.Drawing.Point(73, 288)
        Me.CellLabelE06.Name = "LblBkE06"
        Me.CellLabelE06.Size = New System.Drawing.Size(115, 23)
        Me.CellLabelE06.TabIndex = 3103
        '
        'CellLabelE05
        '
        Me.CellLabelE05.BackColor = System.Drawing.Color.White
        Me.CellLabelE05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CellLabelE05.Location = New System.Drawing.Point(73, 266)
        Me.CellLabelE05.Name = "LblBkE05"
        Me.CellLabelE05.Size = New System.Drawing.Size(115, 23)
        Me.CellLabelE05.TabIndex = 3102
        '
        'CellLabelE04
        '
        Me.CellLabelE04.BackColor = System.Drawing.Color.White
        Me.CellLabelE04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CellLabelE04.Location = New System.Drawing.Point(73, 244)
        Me.CellLabelE04.Name = "LblBkE04"
        Me.CellLabelE04.Size = New System.Drawing.Size(115, 23)
        Me.CellLabelE04.TabIndex = 3101
        '
        'CellLabelE03
        '
        Me.CellLabelE03.BackColor = System.Drawing.Color.White
        Me.CellLabelE03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CellLabelE03.Location = New System.Drawing.Point(73, 222)
        Me.CellLabelE03.Name = "LblBkE03"
        Me.CellLabelE03.Size = New System.Drawing.Size(115, 23)
        Me.CellLabelE03.TabIndex = 3100
        '
        'CellLabelE02
        '
        Me.CellLabelE02.BackColor = System.Drawing.Color.White
        Me.CellLabelE02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CellLabelE02.Location = New System.Drawing.Point(73, 200)
        Me.CellLabelE02.Name = "LblBkE02"
        Me.CellLabelE02.Size = New System.Drawing.Size(115, 23)
        Me.CellLabelE02.TabIndex = 3099
        '
        'CellLabelE01
        '
        Me.CellLabelE01.BackColor = System.Drawing.Color.White
        Me.CellLabelE01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CellLabelE01.Location = New System.Drawing.Point(73, 178)
        Me.CellLabelE01.Name = "LblBkE01"
        Me.CellLabelE01.Size = New System.Drawing.Size(115, 23)
        Me.CellLabelE01.TabIndex = 3098
        '
        'CellLabelE00
        '
        Me.CellLabelE00.BackColor = System.Drawing.Color.White
        Me.CellLabelE00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CellLabelE00.Location = New System.Drawing.Point(73, 156)
        Me.CellLabelE00.Name = "LblBkE00"
        Me.CellLabelE00.Size = New System.Drawing.Size(115, 23)
        Me.CellLabelE00.TabIndex = 3097
        '
        'DataLabelC09
        '
        Me.DataLabelC09.BackColor = System.Drawing.Color.White
        Me.DataLabelC09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DataLabelC09.ForeColor = System.Drawing.Color.Green
        Me.DataLabelC09.Location = New System.Drawing.Point(529, 354)
        Me.DataLabelC09.Name = "LblDtC09"
        Me.DataLabelC09.Size = New System.Drawing.Size(115, 23)
        Me.DataLabelC09.TabIndex = 3096
        Me.DataLabelC09.Text = "0"
        Me.DataLabelC09.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataLabelC08
        '
        Me.DataLabelC08.BackColor = System.Drawing.Color.White
        Me.DataLabelC08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DataLabelC08.ForeColor = System.Drawing.Color.Green
        Me.DataLabelC08.Location = New System.Drawing.Point(529, 332)
        Me.DataLabelC08.Name = "LblDtC08"
        Me.DataLabelC08.Size = New System.Drawing.Size(115, 23)
        Me.DataLabelC08.TabIndex = 3095
        Me.DataLabelC08.Text = "0"
        Me.DataLabelC08.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataLabelC07
        '
        Me.DataLabelC07.BackColor = System.Drawing.Color.White
        Me.DataLabelC07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DataLabelC07.ForeColor = System.Drawing.Color.Green
        Me.DataLabelC07.Location = New System.Drawing.Point(529, 310)
        Me.DataLabelC07.Name = "LblDtC07"
        Me.DataLabelC07.Size = New System.Drawing.Size(115, 23)
        Me.DataLabelC07.TabIndex = 3094
        Me.DataLabelC07.Text = "0"
        Me.DataLabelC07.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataLabelC06
        '
        Me.DataLabelC06.BackColor = System.Drawing.Color.White
        Me.DataLabelC06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DataLabelC06.ForeColor = System.Drawing.Color.Green
        Me.DataLabelC06.Location = New System.Drawing.Point(529, 288)
        Me.DataLabelC06.Name = "LblDtC06"
        Me.DataLabelC06.Size = New System.Drawing.Size(115, 23)
        Me.DataLabelC06.TabIndex = 3093
        Me.DataLabelC06.Text = "0"
        Me.DataLabelC06.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataLabelC05
        '
        Me.DataLabelC05.BackColor = System.Drawing.Color.White
        Me.DataLabelC05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DataLabelC05.ForeColor = System.Drawing.Color.Green
        Me.DataLabelC05.Location = New System.Drawing.Point(529, 266)
        Me.DataLabelC05.Name = "LblDtC05"
        Me.DataLabelC05.Size = New System.Drawing.Size(115, 23)
        Me.DataLabelC05.TabIndex = 3092
        Me.DataLabelC05.Text = "0"
        Me.DataLabelC05.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataLabelC04
        '
        Me.DataLabelC04.BackColor = System.Drawing.Color.White
        Me.DataLabelC04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DataLabelC04.ForeColor = System.Drawing.Color.Green
        Me.DataLabelC04.Location = New System.Drawing.Point(529, 244)
        Me.DataLabelC04.Name = "LblDtC04"
        Me.DataLabelC04.Size = New System.Drawing.Size(115, 23)
        Me.DataLabelC04.TabIndex = 3091
        Me.DataLabelC04.Text = "0"
        Me.DataLabelC04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataLabelC03
        '
        Me.DataLabelC03.BackColor = System.Drawing.Color.White
        Me.DataLabelC03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DataLabelC03.ForeColor = System.Drawing.Color.Green
        Me.DataLabelC03.Location = New System.Drawing.Point(529, 222)
        Me.DataLabelC03.Name = "LblDtC03"
        Me.DataLabelC03.Size = New System.Drawing.Size(115, 23)
        Me.DataLabelC03.TabIndex = 3090
        Me.DataLabelC03.Text = "0"
        Me.DataLabelC03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataLabelC02
        '
        Me.DataLabelC02.BackColor = System.Drawing.Color.White
        Me.DataLabelC02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DataLabelC02.ForeColor = System.Drawing.Color.Green
        Me.DataLabelC02.Location = New System.Drawing.Point(529, 200)
        Me.DataLabelC02.Name = "LblDtC02"
        Me.DataLabelC02.Size = New System.Drawing.Size(115, 23)
        Me.DataLabelC02.TabIndex = 3089
        Me.DataLabelC02.Text = "0"
        Me.DataLabelC02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataLabelC01
        '
        Me.DataLabelC01.BackColor = System.Drawing.Color.White
        Me.DataLabelC01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DataLabelC01.ForeColor = System.Drawing.Color.Green
        Me.DataLabelC01.Location = New System.Drawing.Point(529, 178)
        Me.DataLabelC01.Name = "LblDtC01"
        Me.DataLabelC01.Size = New System.Drawing.Size(115, 23)
        Me.DataLabelC01.TabIndex = 3088
        Me.DataLabelC01.Text = "0"
        Me.DataLabelC01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataLabelC00
        '
        Me.DataLabelC00.BackColor = System.Drawing.Color.White
        Me.DataLabelC00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DataLabelC00.ForeColor = System.Drawing.Color.Green
        Me.DataLabelC00.Location = New System.Drawing.Point(529, 156)
        Me.DataLabelC00.Name = "LblDtC00"
        Me.DataLabelC00.Size = New System.Drawing.Size(115, 23)
        Me.DataLabelC00.TabIndex = 3087
        Me.DataLabelC00.Text = "0"
        Me.DataLabelC00.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnSansyo2
        '
        Me.BtnSansyo2.Location = New System.Drawing.Point(592, 432)
        Me.BtnSansyo2.Name = "BtnSansyo2"
        Me.BtnSansyo2.Size = New System.Drawing.Size(72, 30)
        Me.BtnSansyo2.TabIndex = 3086
        Me.BtnSansyo2.TabStop = False
        Me.BtnSansyo2.Text = "参　照"
        Me.BtnSansyo2.UseVisualStyleBackColor = True
        '
        'Label108
        '
        Me.Label108.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label108.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label108.ForeColor = System.Drawing.Color.Blue
        Me.Label108.Location = New System.Drawing.Point(529, 134)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(115, 23)
        Me.Label108.TabIndex = 3055
        Me.Label108.Text = "金　額"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label109
        '
        Me.Label109.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label109.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label109.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label109.ForeColor = System.Drawing.Color.Blue
        Me.Label109.Location = New System.Drawing.Point(301, 134)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(115, 23)
        Me.Label109.TabIndex = 3054
        Me.Label109.Text = "加減率"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label110
        '
        Me.Label110.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label110.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label110.ForeColor = System.Drawing.Color.Blue
        Me.Label110.Location = New System.Drawing.Point(187, 134)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(115, 23)
        Me.Label110.TabIndex = 3053
        Me.Label110.Text = "数　量"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label111
        '
        Me.Label111.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label111.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label111.ForeColor = System.Drawing.Color.Blue
        Me.Label111.Location = New System.Drawing.Point(73, 134)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(115, 23)
        Me.Label111.TabIndex = 3052
        Me.Label111.Text = "床 面 積"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataEntryForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1008, 689)
        Me.Controls.Add(Me.PnlBody)
        Me.Controls.Add(Me.PnlTop)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.HeaderControl1)
        Me.Controls.Add(Me.InputTextBox)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Blue
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1024, 728)
        Me.MinimumSize = New System.Drawing.Size(1024, 300)
        Me.Name = "TOTJB07F"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "土地家屋調査士報酬額計算｢福太郎NEO｣"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PnlTop.ResumeLayout(False)
        Me.PnlBody.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
