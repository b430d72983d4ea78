<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pbxDisplay = New System.Windows.Forms.PictureBox
        Me.cbxCardType = New System.Windows.Forms.ComboBox
        Me.cbxConfig = New System.Windows.Forms.ComboBox
        Me.tbxYdown = New System.Windows.Forms.TextBox
        Me.label4 = New System.Windows.Forms.Label
        Me.tbxYup = New System.Windows.Forms.TextBox
        Me.groupBox2 = New System.Windows.Forms.GroupBox
        Me.lblPoint = New System.Windows.Forms.Label
        Me.cbxChannel0 = New System.Windows.Forms.ComboBox
        Me.label1 = New System.Windows.Forms.Label
        Me.groupBox1 = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.cbxChannel2 = New System.Windows.Forms.ComboBox
        Me.cbxChannel1 = New System.Windows.Forms.ComboBox
        Me.tbxAPC = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.tbxSRate = New System.Windows.Forms.TextBox
        Me.tbxBufSizeK = New System.Windows.Forms.TextBox
        Me.label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.label3 = New System.Windows.Forms.Label
        Me.cbxSelBoard = New System.Windows.Forms.ComboBox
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
        Me.pbxDisplay.Location = New System.Drawing.Point(96, 20)
        Me.pbxDisplay.Name = "pbxDisplay"
        Me.pbxDisplay.Size = New System.Drawing.Size(725, 175)
        Me.pbxDisplay.TabIndex = 317
        Me.pbxDisplay.TabStop = False
        '
        'cbxCardType
        '
        Me.cbxCardType.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cbxCardType.FormattingEnabled = True
        Me.cbxCardType.Items.AddRange(New Object() {"0:Low(" & Global.Microsoft.VisualBasic.ChrW(9) & "/JPx=20V)Gain", "1:High(Fast/JPx=10V) Gain"})
        Me.cbxCardType.Location = New System.Drawing.Point(83, 83)
        Me.cbxCardType.Name = "cbxCardType"
        Me.cbxCardType.Size = New System.Drawing.Size(150, 26)
        Me.cbxCardType.TabIndex = 315
        '
        'cbxConfig
        '
        Me.cbxConfig.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cbxConfig.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxConfig.FormattingEnabled = True
        Me.cbxConfig.Items.AddRange(New Object() {"00:Bipolar +/-   10.0000(V)", "01:Bipolar +/-     5.0000(V)", "02:Bipolar +/-     2.5000(V)", "03:Bipolar +/-     1.2500(V)", "04:Bipolar +/-     0.6250(V)", "05:Bipolar +/-     0.3125(V)", "06:Bipolar +/-     0.5000(V)", "07:Bipolar +/-     0.0500(V)", "08:Bipolar +/-     0.0050(V)", "09:Bipolar +/-     1.0000(V)", "10:Bipolar +/-     0.1000(V)", "11:Bipolar +/-     0.0100(V)", "12:Bipolar +/-     0.0010(V)", "13:Unipolar 0 ~20.0000(V)", "14:Unipolar 0 ~10.0000(V)", "15:Unipolar 0 ~  5.0000(V)", "16:Unipolar 0 ~  2.5000(V)", "17:Unipolar 0 ~  1.2500(V)", "1" & _
                    "8:Unipolar 0 ~  0.6250(V)", "19:Unipolar 0 ~  1.0000(V)", "20:Unipolar 0 ~  0.1000(V)", "21:Unipolar 0 ~  0.0100(V)", "22:Unipolar 0 ~  0.0010(V)", "23:Bipolar +/- 20.0000(V)"})
        Me.cbxConfig.Location = New System.Drawing.Point(83, 51)
        Me.cbxConfig.Name = "cbxConfig"
        Me.cbxConfig.Size = New System.Drawing.Size(150, 26)
        Me.cbxConfig.TabIndex = 307
        Me.cbxConfig.Text = "-- Select Board---"
        '
        'tbxYdown
        '
        Me.tbxYdown.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbxYdown.Location = New System.Drawing.Point(32, 169)
        Me.tbxYdown.Name = "tbxYdown"
        Me.tbxYdown.Size = New System.Drawing.Size(56, 26)
        Me.tbxYdown.TabIndex = 317
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Location = New System.Drawing.Point(7, 86)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(81, 18)
        Me.label4.TabIndex = 314
        Me.label4.Text = "Card Type"
        '
        'tbxYup
        '
        Me.tbxYup.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbxYup.Location = New System.Drawing.Point(33, 20)
        Me.tbxYup.Name = "tbxYup"
        Me.tbxYup.Size = New System.Drawing.Size(55, 26)
        Me.tbxYup.TabIndex = 317
        '
        'groupBox2
        '
        Me.groupBox2.Controls.Add(Me.lblPoint)
        Me.groupBox2.Controls.Add(Me.pbxDisplay)
        Me.groupBox2.Controls.Add(Me.tbxYdown)
        Me.groupBox2.Controls.Add(Me.tbxYup)
        Me.groupBox2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupBox2.Location = New System.Drawing.Point(12, 128)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Size = New System.Drawing.Size(827, 201)
        Me.groupBox2.TabIndex = 320
        Me.groupBox2.TabStop = False
        Me.groupBox2.Text = "Analog to Digital Display"
        '
        'lblPoint
        '
        Me.lblPoint.AutoSize = True
        Me.lblPoint.Location = New System.Drawing.Point(6, 92)
        Me.lblPoint.Name = "lblPoint"
        Me.lblPoint.Size = New System.Drawing.Size(84, 18)
        Me.lblPoint.TabIndex = 318
        Me.lblPoint.Text = "2000 Point"
        '
        'cbxChannel0
        '
        Me.cbxChannel0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cbxChannel0.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxChannel0.FormattingEnabled = True
        Me.cbxChannel0.Location = New System.Drawing.Point(335, 19)
        Me.cbxChannel0.Name = "cbxChannel0"
        Me.cbxChannel0.Size = New System.Drawing.Size(156, 26)
        Me.cbxChannel0.TabIndex = 307
        Me.cbxChannel0.Text = "-- Select Channel --"
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.Location = New System.Drawing.Point(6, 22)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(51, 18)
        Me.label1.TabIndex = 313
        Me.label1.Text = "Board"
        '
        'groupBox1
        '
        Me.groupBox1.Controls.Add(Me.Label9)
        Me.groupBox1.Controls.Add(Me.Label10)
        Me.groupBox1.Controls.Add(Me.Label11)
        Me.groupBox1.Controls.Add(Me.cbxChannel2)
        Me.groupBox1.Controls.Add(Me.cbxChannel1)
        Me.groupBox1.Controls.Add(Me.tbxAPC)
        Me.groupBox1.Controls.Add(Me.Label7)
        Me.groupBox1.Controls.Add(Me.Label8)
        Me.groupBox1.Controls.Add(Me.tbxSRate)
        Me.groupBox1.Controls.Add(Me.tbxBufSizeK)
        Me.groupBox1.Controls.Add(Me.label5)
        Me.groupBox1.Controls.Add(Me.Label6)
        Me.groupBox1.Controls.Add(Me.cbxCardType)
        Me.groupBox1.Controls.Add(Me.label4)
        Me.groupBox1.Controls.Add(Me.label1)
        Me.groupBox1.Controls.Add(Me.label3)
        Me.groupBox1.Controls.Add(Me.cbxSelBoard)
        Me.groupBox1.Controls.Add(Me.cbxChannel0)
        Me.groupBox1.Controls.Add(Me.cbxConfig)
        Me.groupBox1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupBox1.Location = New System.Drawing.Point(12, 3)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(703, 117)
        Me.groupBox1.TabIndex = 319
        Me.groupBox1.TabStop = False
        Me.groupBox1.Text = "Configuration Setting"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(239, 80)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 18)
        Me.Label9.TabIndex = 329
        Me.Label9.Text = "3rd Channel"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(239, 54)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(95, 18)
        Me.Label10.TabIndex = 330
        Me.Label10.Text = "2nd Channel"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(239, 25)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(90, 18)
        Me.Label11.TabIndex = 331
        Me.Label11.Text = "1st Channel"
        '
        'cbxChannel2
        '
        Me.cbxChannel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cbxChannel2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxChannel2.FormattingEnabled = True
        Me.cbxChannel2.Location = New System.Drawing.Point(335, 77)
        Me.cbxChannel2.Name = "cbxChannel2"
        Me.cbxChannel2.Size = New System.Drawing.Size(156, 26)
        Me.cbxChannel2.TabIndex = 327
        Me.cbxChannel2.Text = "-- Select Channel --"
        '
        'cbxChannel1
        '
        Me.cbxChannel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cbxChannel1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxChannel1.FormattingEnabled = True
        Me.cbxChannel1.Location = New System.Drawing.Point(335, 47)
        Me.cbxChannel1.Name = "cbxChannel1"
        Me.cbxChannel1.Size = New System.Drawing.Size(156, 26)
        Me.cbxChannel1.TabIndex = 328
        Me.cbxChannel1.Text = "-- Select Channel --"
        '
        'tbxAPC
        '
        Me.tbxAPC.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbxAPC.Location = New System.Drawing.Point(616, 78)
        Me.tbxAPC.Name = "tbxAPC"
        Me.tbxAPC.Size = New System.Drawing.Size(81, 26)
        Me.tbxAPC.TabIndex = 320
        Me.tbxAPC.Text = "0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(498, 80)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 18)
        Me.Label7.TabIndex = 325
        Me.Label7.Text = "Callback Count"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label8.Location = New System.Drawing.Point(497, 49)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(119, 20)
        Me.Label8.TabIndex = 326
        Me.Label8.Text = "Buffer Size(KB)"
        '
        'tbxSRate
        '
        Me.tbxSRate.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbxSRate.Location = New System.Drawing.Point(603, 19)
        Me.tbxSRate.Name = "tbxSRate"
        Me.tbxSRate.Size = New System.Drawing.Size(62, 26)
        Me.tbxSRate.TabIndex = 319
        Me.tbxSRate.Text = "10000"
        '
        'tbxBufSizeK
        '
        Me.tbxBufSizeK.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbxBufSizeK.Location = New System.Drawing.Point(616, 49)
        Me.tbxBufSizeK.Name = "tbxBufSizeK"
        Me.tbxBufSizeK.Size = New System.Drawing.Size(81, 26)
        Me.tbxBufSizeK.TabIndex = 324
        Me.tbxBufSizeK.Text = "2048"
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label5.Location = New System.Drawing.Point(497, 22)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(111, 18)
        Me.label5.TabIndex = 318
        Me.label5.Text = "Sampling Rate"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(671, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(26, 18)
        Me.Label6.TabIndex = 317
        Me.Label6.Text = "Hz"
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.Location = New System.Drawing.Point(7, 54)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(54, 18)
        Me.label3.TabIndex = 313
        Me.label3.Text = "Range"
        '
        'cbxSelBoard
        '
        Me.cbxSelBoard.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cbxSelBoard.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxSelBoard.FormattingEnabled = True
        Me.cbxSelBoard.Location = New System.Drawing.Point(83, 19)
        Me.cbxSelBoard.Name = "cbxSelBoard"
        Me.cbxSelBoard.Size = New System.Drawing.Size(150, 26)
        Me.cbxSelBoard.TabIndex = 307
        Me.cbxSelBoard.Text = "-- Select Board---"
        '
        'btnActive
        '
        Me.btnActive.Location = New System.Drawing.Point(722, 12)
        Me.btnActive.Name = "btnActive"
        Me.btnActive.Size = New System.Drawing.Size(117, 63)
        Me.btnActive.TabIndex = 317
        Me.btnActive.Text = "&ACTIVE"
        Me.btnActive.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(722, 79)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(118, 43)
        Me.btnExit.TabIndex = 318
        Me.btnExit.Text = "&EXIT"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(844, 333)
        Me.Controls.Add(Me.groupBox2)
        Me.Controls.Add(Me.groupBox1)
        Me.Controls.Add(Me.btnActive)
        Me.Controls.Add(Me.btnExit)
        Me.Name = "Form1"
        Me.Text = "UniDAQ Analog Input Pacer Scan Continuous Callback Demo"
        CType(Me.pbxDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox2.ResumeLayout(False)
        Me.groupBox2.PerformLayout()
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents cbxCardType As System.Windows.Forms.ComboBox
    Private WithEvents cbxConfig As System.Windows.Forms.ComboBox
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents tbxYup As System.Windows.Forms.TextBox
    Private WithEvents cbxChannel0 As System.Windows.Forms.ComboBox
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents cbxSelBoard As System.Windows.Forms.ComboBox
    Friend WithEvents btnActive As System.Windows.Forms.Button
    Private WithEvents btnExit As System.Windows.Forms.Button
    Private WithEvents tbxSRate As System.Windows.Forms.TextBox
    Private WithEvents label5 As System.Windows.Forms.Label
    Private WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents pbxDisplay As System.Windows.Forms.PictureBox
    Public WithEvents tbxAPC As System.Windows.Forms.TextBox
    Public WithEvents tbxYdown As System.Windows.Forms.TextBox
    Public WithEvents groupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents tbxBufSizeK As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents Label9 As System.Windows.Forms.Label
    Private WithEvents Label10 As System.Windows.Forms.Label
    Private WithEvents Label11 As System.Windows.Forms.Label
    Private WithEvents cbxChannel2 As System.Windows.Forms.ComboBox
    Private WithEvents cbxChannel1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblPoint As System.Windows.Forms.Label
End Class
