<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pbxDisplay = New System.Windows.Forms.PictureBox
        Me.cbxCardType = New System.Windows.Forms.ComboBox
        Me.cbxConfig = New System.Windows.Forms.ComboBox
        Me.tbxYdown = New System.Windows.Forms.TextBox
        Me.label4 = New System.Windows.Forms.Label
        Me.tbxYup = New System.Windows.Forms.TextBox
        Me.groupBox2 = New System.Windows.Forms.GroupBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.lDataNo = New System.Windows.Forms.Label
        Me.cbxChannel1 = New System.Windows.Forms.ComboBox
        Me.label1 = New System.Windows.Forms.Label
        Me.groupBox1 = New System.Windows.Forms.GroupBox
        Me.tbxScanNum = New System.Windows.Forms.ComboBox
        Me.tbxDataNum = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.cbxChannel6 = New System.Windows.Forms.ComboBox
        Me.cbxChannel5 = New System.Windows.Forms.ComboBox
        Me.cbxChannel4 = New System.Windows.Forms.ComboBox
        Me.Clabel6 = New System.Windows.Forms.Label
        Me.Clabel5 = New System.Windows.Forms.Label
        Me.Clabel4 = New System.Windows.Forms.Label
        Me.label3 = New System.Windows.Forms.Label
        Me.cbxSelBoard = New System.Windows.Forms.ComboBox
        Me.Clabel3 = New System.Windows.Forms.Label
        Me.Clabel2 = New System.Windows.Forms.Label
        Me.Clabel1 = New System.Windows.Forms.Label
        Me.cbxChannel3 = New System.Windows.Forms.ComboBox
        Me.cbxChannel2 = New System.Windows.Forms.ComboBox
        Me.btnActive = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        CType(Me.pbxDisplay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBox2.SuspendLayout()
        Me.groupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pbxDisplay
        '
        Me.pbxDisplay.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pbxDisplay.Location = New System.Drawing.Point(71, 20)
        Me.pbxDisplay.Name = "pbxDisplay"
        Me.pbxDisplay.Size = New System.Drawing.Size(739, 175)
        Me.pbxDisplay.TabIndex = 317
        Me.pbxDisplay.TabStop = False
        '
        'cbxCardType
        '
        Me.cbxCardType.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cbxCardType.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxCardType.FormattingEnabled = True
        Me.cbxCardType.Items.AddRange(New Object() {"0:Low(" & Global.Microsoft.VisualBasic.ChrW(9) & "/JPx=20V)Gain", "1:High(Fast/JPx=10V) Gain"})
        Me.cbxCardType.Location = New System.Drawing.Point(111, 68)
        Me.cbxCardType.Name = "cbxCardType"
        Me.cbxCardType.Size = New System.Drawing.Size(179, 24)
        Me.cbxCardType.TabIndex = 315
        '
        'cbxConfig
        '
        Me.cbxConfig.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cbxConfig.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxConfig.FormattingEnabled = True
        Me.cbxConfig.Items.AddRange(New Object() {"00:Bipolar +/-   10.0000(V)", "01:Bipolar +/-     5.0000(V)", "02:Bipolar +/-     2.5000(V)", "03:Bipolar +/-     1.2500(V)", "04:Bipolar +/-     0.6250(V)", "05:Bipolar +/-     0.3125(V)", "06:Bipolar +/-     0.5000(V)", "07:Bipolar +/-     0.0500(V)", "08:Bipolar +/-     0.0050(V)", "09:Bipolar +/-     1.0000(V)", "10:Bipolar +/-     0.1000(V)", "11:Bipolar +/-     0.0100(V)", "12:Bipolar +/-     0.0010(V)", "13:Unipolar 0 ~20.0000(V)", "14:Unipolar 0 ~10.0000(V)", "15:Unipolar 0 ~  5.0000(V)", "16:Unipolar 0 ~  2.5000(V)", "17:Unipolar 0 ~  1.2500(V)", "18:Unipolar 0 ~  0.6250(V)", "19:Unipolar 0 ~  1.0000(V)", "20:Unipolar 0 ~  0.1000(V)", "21:Unipolar 0 ~  0.0100(V)", "22:Unipolar 0 ~  0.0010(V)", "23:Bipolar +/- 20.0000(V)"})
        Me.cbxConfig.Location = New System.Drawing.Point(111, 43)
        Me.cbxConfig.Name = "cbxConfig"
        Me.cbxConfig.Size = New System.Drawing.Size(179, 26)
        Me.cbxConfig.TabIndex = 307
        Me.cbxConfig.Text = "---- Select Range-----"
        '
        'tbxYdown
        '
        Me.tbxYdown.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbxYdown.Location = New System.Drawing.Point(9, 169)
        Me.tbxYdown.Name = "tbxYdown"
        Me.tbxYdown.Size = New System.Drawing.Size(56, 26)
        Me.tbxYdown.TabIndex = 317
        Me.tbxYdown.Text = "-5"
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.ForeColor = System.Drawing.Color.White
        Me.label4.Location = New System.Drawing.Point(7, 73)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(81, 18)
        Me.label4.TabIndex = 314
        Me.label4.Text = "Card Type"
        '
        'tbxYup
        '
        Me.tbxYup.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbxYup.Location = New System.Drawing.Point(10, 20)
        Me.tbxYup.Name = "tbxYup"
        Me.tbxYup.Size = New System.Drawing.Size(55, 26)
        Me.tbxYup.TabIndex = 317
        Me.tbxYup.Text = "5"
        '
        'groupBox2
        '
        Me.groupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.groupBox2.Controls.Add(Me.Label15)
        Me.groupBox2.Controls.Add(Me.lDataNo)
        Me.groupBox2.Controls.Add(Me.pbxDisplay)
        Me.groupBox2.Controls.Add(Me.tbxYdown)
        Me.groupBox2.Controls.Add(Me.tbxYup)
        Me.groupBox2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupBox2.ForeColor = System.Drawing.Color.Black
        Me.groupBox2.Location = New System.Drawing.Point(12, 132)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Size = New System.Drawing.Size(833, 201)
        Me.groupBox2.TabIndex = 320
        Me.groupBox2.TabStop = False
        Me.groupBox2.Text = "Analog to Digital Display"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Cyan
        Me.Label15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(7, 106)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(52, 18)
        Me.Label15.TabIndex = 331
        Me.Label15.Text = "Points"
        '
        'lDataNo
        '
        Me.lDataNo.AutoSize = True
        Me.lDataNo.BackColor = System.Drawing.Color.Cyan
        Me.lDataNo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lDataNo.Location = New System.Drawing.Point(7, 88)
        Me.lDataNo.Name = "lDataNo"
        Me.lDataNo.Size = New System.Drawing.Size(51, 18)
        Me.lDataNo.TabIndex = 330
        Me.lDataNo.Text = "Label "
        '
        'cbxChannel1
        '
        Me.cbxChannel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cbxChannel1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxChannel1.FormattingEnabled = True
        Me.cbxChannel1.Location = New System.Drawing.Point(417, 16)
        Me.cbxChannel1.Name = "cbxChannel1"
        Me.cbxChannel1.Size = New System.Drawing.Size(138, 26)
        Me.cbxChannel1.TabIndex = 307
        Me.cbxChannel1.Text = "Select Channel"
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.ForeColor = System.Drawing.Color.White
        Me.label1.Location = New System.Drawing.Point(7, 22)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(99, 18)
        Me.label1.TabIndex = 313
        Me.label1.Text = "Select Board"
        '
        'groupBox1
        '
        Me.groupBox1.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.groupBox1.Controls.Add(Me.tbxScanNum)
        Me.groupBox1.Controls.Add(Me.tbxDataNum)
        Me.groupBox1.Controls.Add(Me.Label13)
        Me.groupBox1.Controls.Add(Me.Label12)
        Me.groupBox1.Controls.Add(Me.cbxChannel6)
        Me.groupBox1.Controls.Add(Me.cbxChannel5)
        Me.groupBox1.Controls.Add(Me.cbxChannel4)
        Me.groupBox1.Controls.Add(Me.Clabel6)
        Me.groupBox1.Controls.Add(Me.Clabel5)
        Me.groupBox1.Controls.Add(Me.Clabel4)
        Me.groupBox1.Controls.Add(Me.cbxCardType)
        Me.groupBox1.Controls.Add(Me.label4)
        Me.groupBox1.Controls.Add(Me.label1)
        Me.groupBox1.Controls.Add(Me.label3)
        Me.groupBox1.Controls.Add(Me.cbxSelBoard)
        Me.groupBox1.Controls.Add(Me.Clabel3)
        Me.groupBox1.Controls.Add(Me.Clabel2)
        Me.groupBox1.Controls.Add(Me.Clabel1)
        Me.groupBox1.Controls.Add(Me.cbxChannel3)
        Me.groupBox1.Controls.Add(Me.cbxChannel2)
        Me.groupBox1.Controls.Add(Me.cbxChannel1)
        Me.groupBox1.Controls.Add(Me.cbxConfig)
        Me.groupBox1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupBox1.ForeColor = System.Drawing.Color.Black
        Me.groupBox1.Location = New System.Drawing.Point(12, 3)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(833, 127)
        Me.groupBox1.TabIndex = 319
        Me.groupBox1.TabStop = False
        Me.groupBox1.Text = "Configuration Setting"
        '
        'tbxScanNum
        '
        Me.tbxScanNum.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbxScanNum.FormattingEnabled = True
        Me.tbxScanNum.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6"})
        Me.tbxScanNum.Location = New System.Drawing.Point(111, 94)
        Me.tbxScanNum.Name = "tbxScanNum"
        Me.tbxScanNum.Size = New System.Drawing.Size(83, 26)
        Me.tbxScanNum.TabIndex = 330
        '
        'tbxDataNum
        '
        Me.tbxDataNum.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbxDataNum.Location = New System.Drawing.Point(308, 97)
        Me.tbxDataNum.Name = "tbxDataNum"
        Me.tbxDataNum.Size = New System.Drawing.Size(66, 26)
        Me.tbxDataNum.TabIndex = 329
        Me.tbxDataNum.Text = "300"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(200, 100)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(102, 18)
        Me.Label13.TabIndex = 328
        Me.Label13.Text = "Data Num/Ch"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(7, 97)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(104, 18)
        Me.Label12.TabIndex = 326
        Me.Label12.Text = "Scan Ch Num"
        '
        'cbxChannel6
        '
        Me.cbxChannel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cbxChannel6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxChannel6.FormattingEnabled = True
        Me.cbxChannel6.Location = New System.Drawing.Point(678, 63)
        Me.cbxChannel6.Name = "cbxChannel6"
        Me.cbxChannel6.Size = New System.Drawing.Size(132, 26)
        Me.cbxChannel6.TabIndex = 325
        Me.cbxChannel6.Text = "Select Channel"
        '
        'cbxChannel5
        '
        Me.cbxChannel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cbxChannel5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxChannel5.FormattingEnabled = True
        Me.cbxChannel5.Location = New System.Drawing.Point(678, 40)
        Me.cbxChannel5.Name = "cbxChannel5"
        Me.cbxChannel5.Size = New System.Drawing.Size(132, 26)
        Me.cbxChannel5.TabIndex = 324
        Me.cbxChannel5.Text = "Select Channel"
        '
        'cbxChannel4
        '
        Me.cbxChannel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cbxChannel4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxChannel4.FormattingEnabled = True
        Me.cbxChannel4.Location = New System.Drawing.Point(678, 14)
        Me.cbxChannel4.Name = "cbxChannel4"
        Me.cbxChannel4.Size = New System.Drawing.Size(132, 26)
        Me.cbxChannel4.TabIndex = 323
        Me.cbxChannel4.Text = "Select Channel"
        '
        'Clabel6
        '
        Me.Clabel6.AutoEllipsis = True
        Me.Clabel6.AutoSize = True
        Me.Clabel6.BackColor = System.Drawing.Color.LimeGreen
        Me.Clabel6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Clabel6.ForeColor = System.Drawing.Color.White
        Me.Clabel6.Location = New System.Drawing.Point(561, 73)
        Me.Clabel6.Name = "Clabel6"
        Me.Clabel6.Size = New System.Drawing.Size(111, 16)
        Me.Clabel6.TabIndex = 322
        Me.Clabel6.Text = "6st Scan Channel"
        '
        'Clabel5
        '
        Me.Clabel5.AutoSize = True
        Me.Clabel5.BackColor = System.Drawing.Color.Fuchsia
        Me.Clabel5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Clabel5.ForeColor = System.Drawing.Color.White
        Me.Clabel5.Location = New System.Drawing.Point(561, 48)
        Me.Clabel5.Name = "Clabel5"
        Me.Clabel5.Size = New System.Drawing.Size(111, 16)
        Me.Clabel5.TabIndex = 321
        Me.Clabel5.Text = "5st Scan Channel"
        '
        'Clabel4
        '
        Me.Clabel4.AutoSize = True
        Me.Clabel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Clabel4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Clabel4.ForeColor = System.Drawing.Color.White
        Me.Clabel4.Location = New System.Drawing.Point(561, 19)
        Me.Clabel4.Name = "Clabel4"
        Me.Clabel4.Size = New System.Drawing.Size(111, 16)
        Me.Clabel4.TabIndex = 320
        Me.Clabel4.Text = "4st Scan Channel"
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.ForeColor = System.Drawing.Color.White
        Me.label3.Location = New System.Drawing.Point(6, 48)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(72, 18)
        Me.label3.TabIndex = 313
        Me.label3.Text = "AI Range"
        '
        'cbxSelBoard
        '
        Me.cbxSelBoard.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cbxSelBoard.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxSelBoard.FormattingEnabled = True
        Me.cbxSelBoard.Location = New System.Drawing.Point(111, 19)
        Me.cbxSelBoard.Name = "cbxSelBoard"
        Me.cbxSelBoard.Size = New System.Drawing.Size(179, 26)
        Me.cbxSelBoard.TabIndex = 307
        Me.cbxSelBoard.Text = "-----Select Board-----"
        '
        'Clabel3
        '
        Me.Clabel3.AutoSize = True
        Me.Clabel3.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Clabel3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Clabel3.ForeColor = System.Drawing.Color.White
        Me.Clabel3.Location = New System.Drawing.Point(296, 73)
        Me.Clabel3.Name = "Clabel3"
        Me.Clabel3.Size = New System.Drawing.Size(111, 16)
        Me.Clabel3.TabIndex = 313
        Me.Clabel3.Text = "3rd Scan Channel"
        '
        'Clabel2
        '
        Me.Clabel2.AutoSize = True
        Me.Clabel2.BackColor = System.Drawing.Color.Black
        Me.Clabel2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Clabel2.ForeColor = System.Drawing.Color.White
        Me.Clabel2.Location = New System.Drawing.Point(296, 45)
        Me.Clabel2.Name = "Clabel2"
        Me.Clabel2.Size = New System.Drawing.Size(114, 16)
        Me.Clabel2.TabIndex = 313
        Me.Clabel2.Text = "2nd Scan Channel"
        '
        'Clabel1
        '
        Me.Clabel1.AutoSize = True
        Me.Clabel1.BackColor = System.Drawing.Color.Red
        Me.Clabel1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Clabel1.ForeColor = System.Drawing.Color.White
        Me.Clabel1.Location = New System.Drawing.Point(296, 19)
        Me.Clabel1.Name = "Clabel1"
        Me.Clabel1.Size = New System.Drawing.Size(111, 16)
        Me.Clabel1.TabIndex = 313
        Me.Clabel1.Text = "1st Scan Channel"
        '
        'cbxChannel3
        '
        Me.cbxChannel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cbxChannel3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxChannel3.FormattingEnabled = True
        Me.cbxChannel3.Location = New System.Drawing.Point(417, 63)
        Me.cbxChannel3.Name = "cbxChannel3"
        Me.cbxChannel3.Size = New System.Drawing.Size(138, 26)
        Me.cbxChannel3.TabIndex = 307
        Me.cbxChannel3.Text = "Select Channel"
        '
        'cbxChannel2
        '
        Me.cbxChannel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cbxChannel2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxChannel2.FormattingEnabled = True
        Me.cbxChannel2.Location = New System.Drawing.Point(417, 40)
        Me.cbxChannel2.Name = "cbxChannel2"
        Me.cbxChannel2.Size = New System.Drawing.Size(138, 26)
        Me.cbxChannel2.TabIndex = 307
        Me.cbxChannel2.Text = "Select Channel"
        '
        'btnActive
        '
        Me.btnActive.Location = New System.Drawing.Point(561, 339)
        Me.btnActive.Name = "btnActive"
        Me.btnActive.Size = New System.Drawing.Size(123, 38)
        Me.btnActive.TabIndex = 317
        Me.btnActive.Text = "&ACTIVE"
        Me.btnActive.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(699, 339)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(123, 38)
        Me.btnExit.TabIndex = 318
        Me.btnExit.Text = "&EXIT"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(859, 385)
        Me.Controls.Add(Me.groupBox2)
        Me.Controls.Add(Me.groupBox1)
        Me.Controls.Add(Me.btnActive)
        Me.Controls.Add(Me.btnExit)
        Me.Name = "Form1"
        Me.Text = "UniDAQ Analog Input Polling Scan Demo"
        CType(Me.pbxDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox2.ResumeLayout(False)
        Me.groupBox2.PerformLayout()
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents pbxDisplay As System.Windows.Forms.PictureBox
    Private WithEvents cbxCardType As System.Windows.Forms.ComboBox
    Private WithEvents cbxConfig As System.Windows.Forms.ComboBox
    Private WithEvents tbxYdown As System.Windows.Forms.TextBox
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents tbxYup As System.Windows.Forms.TextBox
    Private WithEvents groupBox2 As System.Windows.Forms.GroupBox
    Private WithEvents cbxChannel1 As System.Windows.Forms.ComboBox
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents cbxSelBoard As System.Windows.Forms.ComboBox
    Private WithEvents Clabel1 As System.Windows.Forms.Label
    Friend WithEvents btnActive As System.Windows.Forms.Button
    Private WithEvents btnExit As System.Windows.Forms.Button
    Private WithEvents Clabel3 As System.Windows.Forms.Label
    Private WithEvents Clabel2 As System.Windows.Forms.Label
    Private WithEvents cbxChannel3 As System.Windows.Forms.ComboBox
    Private WithEvents cbxChannel2 As System.Windows.Forms.ComboBox
    Private WithEvents Clabel4 As System.Windows.Forms.Label
    Private WithEvents cbxChannel6 As System.Windows.Forms.ComboBox
    Private WithEvents cbxChannel5 As System.Windows.Forms.ComboBox
    Private WithEvents cbxChannel4 As System.Windows.Forms.ComboBox
    Private WithEvents Clabel6 As System.Windows.Forms.Label
    Private WithEvents Clabel5 As System.Windows.Forms.Label
    Private WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents tbxDataNum As System.Windows.Forms.TextBox
    Private WithEvents Label13 As System.Windows.Forms.Label
    Private WithEvents Label15 As System.Windows.Forms.Label
    Private WithEvents lDataNo As System.Windows.Forms.Label
    Private WithEvents tbxScanNum As System.Windows.Forms.ComboBox
End Class
