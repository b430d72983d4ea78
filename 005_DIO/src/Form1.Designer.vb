<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.cbxInput = New System.Windows.Forms.ComboBox
        Me.cbxOutput = New System.Windows.Forms.ComboBox
        Me.gbxInput = New System.Windows.Forms.GroupBox
        Me.gbxOutput = New System.Windows.Forms.GroupBox
        Me.cbxSelectBoard = New System.Windows.Forms.ComboBox
        Me.btnActive = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.pbIn25 = New System.Windows.Forms.PictureBox
        Me.pbIn26 = New System.Windows.Forms.PictureBox
        Me.pbIn27 = New System.Windows.Forms.PictureBox
        Me.pbIn28 = New System.Windows.Forms.PictureBox
        Me.pbIn29 = New System.Windows.Forms.PictureBox
        Me.pbIn30 = New System.Windows.Forms.PictureBox
        Me.pbIn31 = New System.Windows.Forms.PictureBox
        Me.pbIn32 = New System.Windows.Forms.PictureBox
        Me.pbIn17 = New System.Windows.Forms.PictureBox
        Me.pbIn18 = New System.Windows.Forms.PictureBox
        Me.pbIn19 = New System.Windows.Forms.PictureBox
        Me.pbIn20 = New System.Windows.Forms.PictureBox
        Me.pbIn21 = New System.Windows.Forms.PictureBox
        Me.pbIn22 = New System.Windows.Forms.PictureBox
        Me.pbIn23 = New System.Windows.Forms.PictureBox
        Me.pbIn24 = New System.Windows.Forms.PictureBox
        Me.pbIn9 = New System.Windows.Forms.PictureBox
        Me.pbIn10 = New System.Windows.Forms.PictureBox
        Me.pbIn11 = New System.Windows.Forms.PictureBox
        Me.pbIn12 = New System.Windows.Forms.PictureBox
        Me.pbIn13 = New System.Windows.Forms.PictureBox
        Me.pbIn14 = New System.Windows.Forms.PictureBox
        Me.pbIn15 = New System.Windows.Forms.PictureBox
        Me.pbIn16 = New System.Windows.Forms.PictureBox
        Me.pbIn1 = New System.Windows.Forms.PictureBox
        Me.pbIn2 = New System.Windows.Forms.PictureBox
        Me.pbIn3 = New System.Windows.Forms.PictureBox
        Me.pbIn4 = New System.Windows.Forms.PictureBox
        Me.pbIn5 = New System.Windows.Forms.PictureBox
        Me.pbIn6 = New System.Windows.Forms.PictureBox
        Me.pbIn7 = New System.Windows.Forms.PictureBox
        Me.pbIn8 = New System.Windows.Forms.PictureBox
        Me.pbOut31 = New System.Windows.Forms.PictureBox
        Me.pbOut23 = New System.Windows.Forms.PictureBox
        Me.pbOut27 = New System.Windows.Forms.PictureBox
        Me.pbOut19 = New System.Windows.Forms.PictureBox
        Me.pbOut30 = New System.Windows.Forms.PictureBox
        Me.pbOut22 = New System.Windows.Forms.PictureBox
        Me.pbOut28 = New System.Windows.Forms.PictureBox
        Me.pbOut20 = New System.Windows.Forms.PictureBox
        Me.pbOut29 = New System.Windows.Forms.PictureBox
        Me.pbOut21 = New System.Windows.Forms.PictureBox
        Me.pbOut25 = New System.Windows.Forms.PictureBox
        Me.pbOut26 = New System.Windows.Forms.PictureBox
        Me.pbOut17 = New System.Windows.Forms.PictureBox
        Me.pbOut32 = New System.Windows.Forms.PictureBox
        Me.pbOut18 = New System.Windows.Forms.PictureBox
        Me.pbOut24 = New System.Windows.Forms.PictureBox
        Me.pbOut15 = New System.Windows.Forms.PictureBox
        Me.pbOut7 = New System.Windows.Forms.PictureBox
        Me.pbOut11 = New System.Windows.Forms.PictureBox
        Me.pbOut3 = New System.Windows.Forms.PictureBox
        Me.pbOut14 = New System.Windows.Forms.PictureBox
        Me.pbOut6 = New System.Windows.Forms.PictureBox
        Me.pbOut12 = New System.Windows.Forms.PictureBox
        Me.pbOut4 = New System.Windows.Forms.PictureBox
        Me.pbOut13 = New System.Windows.Forms.PictureBox
        Me.pbOut5 = New System.Windows.Forms.PictureBox
        Me.pbOut9 = New System.Windows.Forms.PictureBox
        Me.pbOut10 = New System.Windows.Forms.PictureBox
        Me.pbOut1 = New System.Windows.Forms.PictureBox
        Me.pbOut16 = New System.Windows.Forms.PictureBox
        Me.pbOut2 = New System.Windows.Forms.PictureBox
        Me.pbOut8 = New System.Windows.Forms.PictureBox
        Me.GroupBox3.SuspendLayout()
        Me.gbxInput.SuspendLayout()
        Me.gbxOutput.SuspendLayout()
        CType(Me.pbIn25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbIn26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbIn27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbIn28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbIn29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbIn30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbIn31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbIn32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbIn17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbIn18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbIn19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbIn20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbIn21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbIn22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbIn23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbIn24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbIn9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbIn10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbIn11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbIn12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbIn13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbIn14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbIn15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbIn16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbIn1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbIn2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbIn3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbIn4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbIn5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbIn6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbIn7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbIn8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOut31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOut23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOut27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOut19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOut30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOut22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOut28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOut20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOut29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOut21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOut25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOut26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOut17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOut32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOut18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOut24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOut15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOut7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOut11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOut3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOut14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOut6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOut12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOut4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOut13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOut5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOut9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOut10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOut1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOut16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOut2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOut8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.cbxInput)
        Me.GroupBox3.Controls.Add(Me.cbxOutput)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 41)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(225, 50)
        Me.GroupBox3.TabIndex = 267
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "I/O port Selection"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(115, 23)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(10, 13)
        Me.Label13.TabIndex = 258
        Me.Label13.Text = "I"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(8, 23)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(15, 13)
        Me.Label12.TabIndex = 257
        Me.Label12.Text = "O"
        '
        'cbxInput
        '
        Me.cbxInput.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cbxInput.FormattingEnabled = True
        Me.cbxInput.Location = New System.Drawing.Point(130, 20)
        Me.cbxInput.Name = "cbxInput"
        Me.cbxInput.Size = New System.Drawing.Size(71, 21)
        Me.cbxInput.TabIndex = 256
        '
        'cbxOutput
        '
        Me.cbxOutput.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cbxOutput.FormattingEnabled = True
        Me.cbxOutput.Location = New System.Drawing.Point(27, 20)
        Me.cbxOutput.Name = "cbxOutput"
        Me.cbxOutput.Size = New System.Drawing.Size(71, 21)
        Me.cbxOutput.TabIndex = 256
        '
        'gbxInput
        '
        Me.gbxInput.BackColor = System.Drawing.Color.Silver
        Me.gbxInput.Controls.Add(Me.pbIn25)
        Me.gbxInput.Controls.Add(Me.pbIn26)
        Me.gbxInput.Controls.Add(Me.pbIn27)
        Me.gbxInput.Controls.Add(Me.pbIn28)
        Me.gbxInput.Controls.Add(Me.pbIn29)
        Me.gbxInput.Controls.Add(Me.pbIn30)
        Me.gbxInput.Controls.Add(Me.pbIn31)
        Me.gbxInput.Controls.Add(Me.pbIn32)
        Me.gbxInput.Controls.Add(Me.pbIn17)
        Me.gbxInput.Controls.Add(Me.pbIn18)
        Me.gbxInput.Controls.Add(Me.pbIn19)
        Me.gbxInput.Controls.Add(Me.pbIn20)
        Me.gbxInput.Controls.Add(Me.pbIn21)
        Me.gbxInput.Controls.Add(Me.pbIn22)
        Me.gbxInput.Controls.Add(Me.pbIn23)
        Me.gbxInput.Controls.Add(Me.pbIn24)
        Me.gbxInput.Controls.Add(Me.pbIn9)
        Me.gbxInput.Controls.Add(Me.pbIn10)
        Me.gbxInput.Controls.Add(Me.pbIn11)
        Me.gbxInput.Controls.Add(Me.pbIn12)
        Me.gbxInput.Controls.Add(Me.pbIn13)
        Me.gbxInput.Controls.Add(Me.pbIn14)
        Me.gbxInput.Controls.Add(Me.pbIn15)
        Me.gbxInput.Controls.Add(Me.pbIn16)
        Me.gbxInput.Controls.Add(Me.pbIn1)
        Me.gbxInput.Controls.Add(Me.pbIn2)
        Me.gbxInput.Controls.Add(Me.pbIn3)
        Me.gbxInput.Controls.Add(Me.pbIn4)
        Me.gbxInput.Controls.Add(Me.pbIn5)
        Me.gbxInput.Controls.Add(Me.pbIn6)
        Me.gbxInput.Controls.Add(Me.pbIn7)
        Me.gbxInput.Controls.Add(Me.pbIn8)
        Me.gbxInput.Location = New System.Drawing.Point(12, 242)
        Me.gbxInput.Name = "gbxInput"
        Me.gbxInput.Size = New System.Drawing.Size(225, 138)
        Me.gbxInput.TabIndex = 266
        Me.gbxInput.TabStop = False
        Me.gbxInput.Text = "Input Bit"
        '
        'gbxOutput
        '
        Me.gbxOutput.BackColor = System.Drawing.Color.Silver
        Me.gbxOutput.Controls.Add(Me.pbOut31)
        Me.gbxOutput.Controls.Add(Me.pbOut23)
        Me.gbxOutput.Controls.Add(Me.pbOut27)
        Me.gbxOutput.Controls.Add(Me.pbOut19)
        Me.gbxOutput.Controls.Add(Me.pbOut30)
        Me.gbxOutput.Controls.Add(Me.pbOut22)
        Me.gbxOutput.Controls.Add(Me.pbOut28)
        Me.gbxOutput.Controls.Add(Me.pbOut20)
        Me.gbxOutput.Controls.Add(Me.pbOut29)
        Me.gbxOutput.Controls.Add(Me.pbOut21)
        Me.gbxOutput.Controls.Add(Me.pbOut25)
        Me.gbxOutput.Controls.Add(Me.pbOut26)
        Me.gbxOutput.Controls.Add(Me.pbOut17)
        Me.gbxOutput.Controls.Add(Me.pbOut32)
        Me.gbxOutput.Controls.Add(Me.pbOut18)
        Me.gbxOutput.Controls.Add(Me.pbOut24)
        Me.gbxOutput.Controls.Add(Me.pbOut15)
        Me.gbxOutput.Controls.Add(Me.pbOut7)
        Me.gbxOutput.Controls.Add(Me.pbOut11)
        Me.gbxOutput.Controls.Add(Me.pbOut3)
        Me.gbxOutput.Controls.Add(Me.pbOut14)
        Me.gbxOutput.Controls.Add(Me.pbOut6)
        Me.gbxOutput.Controls.Add(Me.pbOut12)
        Me.gbxOutput.Controls.Add(Me.pbOut4)
        Me.gbxOutput.Controls.Add(Me.pbOut13)
        Me.gbxOutput.Controls.Add(Me.pbOut5)
        Me.gbxOutput.Controls.Add(Me.pbOut9)
        Me.gbxOutput.Controls.Add(Me.pbOut10)
        Me.gbxOutput.Controls.Add(Me.pbOut1)
        Me.gbxOutput.Controls.Add(Me.pbOut16)
        Me.gbxOutput.Controls.Add(Me.pbOut2)
        Me.gbxOutput.Controls.Add(Me.pbOut8)
        Me.gbxOutput.Location = New System.Drawing.Point(12, 98)
        Me.gbxOutput.Name = "gbxOutput"
        Me.gbxOutput.Size = New System.Drawing.Size(225, 138)
        Me.gbxOutput.TabIndex = 265
        Me.gbxOutput.TabStop = False
        Me.gbxOutput.Text = "Output Bit"
        '
        'cbxSelectBoard
        '
        Me.cbxSelectBoard.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cbxSelectBoard.FormattingEnabled = True
        Me.cbxSelectBoard.Location = New System.Drawing.Point(12, 13)
        Me.cbxSelectBoard.Name = "cbxSelectBoard"
        Me.cbxSelectBoard.Size = New System.Drawing.Size(222, 21)
        Me.cbxSelectBoard.TabIndex = 268
        '
        'btnActive
        '
        Me.btnActive.Location = New System.Drawing.Point(12, 386)
        Me.btnActive.Name = "btnActive"
        Me.btnActive.Size = New System.Drawing.Size(133, 53)
        Me.btnActive.TabIndex = 269
        Me.btnActive.Text = "&Active"
        Me.btnActive.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(151, 389)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(85, 50)
        Me.btnExit.TabIndex = 270
        Me.btnExit.Text = "&Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'pbIn25
        '
        Me.pbIn25.Location = New System.Drawing.Point(191, 107)
        Me.pbIn25.Name = "pbIn25"
        Me.pbIn25.Size = New System.Drawing.Size(20, 22)
        Me.pbIn25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbIn25.TabIndex = 228
        Me.pbIn25.TabStop = False
        '
        'pbIn26
        '
        Me.pbIn26.Location = New System.Drawing.Point(165, 107)
        Me.pbIn26.Name = "pbIn26"
        Me.pbIn26.Size = New System.Drawing.Size(20, 22)
        Me.pbIn26.TabIndex = 227
        Me.pbIn26.TabStop = False
        '
        'pbIn27
        '
        Me.pbIn27.Location = New System.Drawing.Point(139, 107)
        Me.pbIn27.Name = "pbIn27"
        Me.pbIn27.Size = New System.Drawing.Size(20, 22)
        Me.pbIn27.TabIndex = 232
        Me.pbIn27.TabStop = False
        '
        'pbIn28
        '
        Me.pbIn28.Location = New System.Drawing.Point(113, 107)
        Me.pbIn28.Name = "pbIn28"
        Me.pbIn28.Size = New System.Drawing.Size(20, 22)
        Me.pbIn28.TabIndex = 234
        Me.pbIn28.TabStop = False
        '
        'pbIn29
        '
        Me.pbIn29.Location = New System.Drawing.Point(87, 107)
        Me.pbIn29.Name = "pbIn29"
        Me.pbIn29.Size = New System.Drawing.Size(20, 22)
        Me.pbIn29.TabIndex = 231
        Me.pbIn29.TabStop = False
        '
        'pbIn30
        '
        Me.pbIn30.Location = New System.Drawing.Point(61, 107)
        Me.pbIn30.Name = "pbIn30"
        Me.pbIn30.Size = New System.Drawing.Size(20, 22)
        Me.pbIn30.TabIndex = 233
        Me.pbIn30.TabStop = False
        '
        'pbIn31
        '
        Me.pbIn31.Location = New System.Drawing.Point(35, 107)
        Me.pbIn31.Name = "pbIn31"
        Me.pbIn31.Size = New System.Drawing.Size(20, 22)
        Me.pbIn31.TabIndex = 230
        Me.pbIn31.TabStop = False
        '
        'pbIn32
        '
        Me.pbIn32.Location = New System.Drawing.Point(9, 107)
        Me.pbIn32.Name = "pbIn32"
        Me.pbIn32.Size = New System.Drawing.Size(20, 22)
        Me.pbIn32.TabIndex = 229
        Me.pbIn32.TabStop = False
        '
        'pbIn17
        '
        Me.pbIn17.Location = New System.Drawing.Point(191, 79)
        Me.pbIn17.Name = "pbIn17"
        Me.pbIn17.Size = New System.Drawing.Size(20, 22)
        Me.pbIn17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbIn17.TabIndex = 220
        Me.pbIn17.TabStop = False
        '
        'pbIn18
        '
        Me.pbIn18.Location = New System.Drawing.Point(165, 79)
        Me.pbIn18.Name = "pbIn18"
        Me.pbIn18.Size = New System.Drawing.Size(20, 22)
        Me.pbIn18.TabIndex = 219
        Me.pbIn18.TabStop = False
        '
        'pbIn19
        '
        Me.pbIn19.Location = New System.Drawing.Point(139, 79)
        Me.pbIn19.Name = "pbIn19"
        Me.pbIn19.Size = New System.Drawing.Size(20, 22)
        Me.pbIn19.TabIndex = 224
        Me.pbIn19.TabStop = False
        '
        'pbIn20
        '
        Me.pbIn20.Location = New System.Drawing.Point(113, 79)
        Me.pbIn20.Name = "pbIn20"
        Me.pbIn20.Size = New System.Drawing.Size(20, 22)
        Me.pbIn20.TabIndex = 226
        Me.pbIn20.TabStop = False
        '
        'pbIn21
        '
        Me.pbIn21.Location = New System.Drawing.Point(87, 79)
        Me.pbIn21.Name = "pbIn21"
        Me.pbIn21.Size = New System.Drawing.Size(20, 22)
        Me.pbIn21.TabIndex = 223
        Me.pbIn21.TabStop = False
        '
        'pbIn22
        '
        Me.pbIn22.Location = New System.Drawing.Point(61, 79)
        Me.pbIn22.Name = "pbIn22"
        Me.pbIn22.Size = New System.Drawing.Size(20, 22)
        Me.pbIn22.TabIndex = 225
        Me.pbIn22.TabStop = False
        '
        'pbIn23
        '
        Me.pbIn23.Location = New System.Drawing.Point(35, 79)
        Me.pbIn23.Name = "pbIn23"
        Me.pbIn23.Size = New System.Drawing.Size(20, 22)
        Me.pbIn23.TabIndex = 222
        Me.pbIn23.TabStop = False
        '
        'pbIn24
        '
        Me.pbIn24.Location = New System.Drawing.Point(9, 79)
        Me.pbIn24.Name = "pbIn24"
        Me.pbIn24.Size = New System.Drawing.Size(20, 22)
        Me.pbIn24.TabIndex = 221
        Me.pbIn24.TabStop = False
        '
        'pbIn9
        '
        Me.pbIn9.Location = New System.Drawing.Point(191, 51)
        Me.pbIn9.Name = "pbIn9"
        Me.pbIn9.Size = New System.Drawing.Size(20, 22)
        Me.pbIn9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbIn9.TabIndex = 212
        Me.pbIn9.TabStop = False
        '
        'pbIn10
        '
        Me.pbIn10.Location = New System.Drawing.Point(165, 51)
        Me.pbIn10.Name = "pbIn10"
        Me.pbIn10.Size = New System.Drawing.Size(20, 22)
        Me.pbIn10.TabIndex = 211
        Me.pbIn10.TabStop = False
        '
        'pbIn11
        '
        Me.pbIn11.Location = New System.Drawing.Point(139, 51)
        Me.pbIn11.Name = "pbIn11"
        Me.pbIn11.Size = New System.Drawing.Size(20, 22)
        Me.pbIn11.TabIndex = 216
        Me.pbIn11.TabStop = False
        '
        'pbIn12
        '
        Me.pbIn12.Location = New System.Drawing.Point(113, 51)
        Me.pbIn12.Name = "pbIn12"
        Me.pbIn12.Size = New System.Drawing.Size(20, 22)
        Me.pbIn12.TabIndex = 218
        Me.pbIn12.TabStop = False
        '
        'pbIn13
        '
        Me.pbIn13.Location = New System.Drawing.Point(87, 51)
        Me.pbIn13.Name = "pbIn13"
        Me.pbIn13.Size = New System.Drawing.Size(20, 22)
        Me.pbIn13.TabIndex = 215
        Me.pbIn13.TabStop = False
        '
        'pbIn14
        '
        Me.pbIn14.Location = New System.Drawing.Point(61, 51)
        Me.pbIn14.Name = "pbIn14"
        Me.pbIn14.Size = New System.Drawing.Size(20, 22)
        Me.pbIn14.TabIndex = 217
        Me.pbIn14.TabStop = False
        '
        'pbIn15
        '
        Me.pbIn15.Location = New System.Drawing.Point(35, 51)
        Me.pbIn15.Name = "pbIn15"
        Me.pbIn15.Size = New System.Drawing.Size(20, 22)
        Me.pbIn15.TabIndex = 214
        Me.pbIn15.TabStop = False
        '
        'pbIn16
        '
        Me.pbIn16.Location = New System.Drawing.Point(9, 51)
        Me.pbIn16.Name = "pbIn16"
        Me.pbIn16.Size = New System.Drawing.Size(20, 22)
        Me.pbIn16.TabIndex = 213
        Me.pbIn16.TabStop = False
        '
        'pbIn1
        '
        Me.pbIn1.Location = New System.Drawing.Point(191, 23)
        Me.pbIn1.Name = "pbIn1"
        Me.pbIn1.Size = New System.Drawing.Size(20, 22)
        Me.pbIn1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbIn1.TabIndex = 196
        Me.pbIn1.TabStop = False
        '
        'pbIn2
        '
        Me.pbIn2.Location = New System.Drawing.Point(165, 23)
        Me.pbIn2.Name = "pbIn2"
        Me.pbIn2.Size = New System.Drawing.Size(20, 22)
        Me.pbIn2.TabIndex = 195
        Me.pbIn2.TabStop = False
        '
        'pbIn3
        '
        Me.pbIn3.Location = New System.Drawing.Point(139, 23)
        Me.pbIn3.Name = "pbIn3"
        Me.pbIn3.Size = New System.Drawing.Size(20, 22)
        Me.pbIn3.TabIndex = 205
        Me.pbIn3.TabStop = False
        '
        'pbIn4
        '
        Me.pbIn4.Location = New System.Drawing.Point(113, 23)
        Me.pbIn4.Name = "pbIn4"
        Me.pbIn4.Size = New System.Drawing.Size(20, 22)
        Me.pbIn4.TabIndex = 210
        Me.pbIn4.TabStop = False
        '
        'pbIn5
        '
        Me.pbIn5.Location = New System.Drawing.Point(87, 23)
        Me.pbIn5.Name = "pbIn5"
        Me.pbIn5.Size = New System.Drawing.Size(20, 22)
        Me.pbIn5.TabIndex = 204
        Me.pbIn5.TabStop = False
        '
        'pbIn6
        '
        Me.pbIn6.Location = New System.Drawing.Point(61, 23)
        Me.pbIn6.Name = "pbIn6"
        Me.pbIn6.Size = New System.Drawing.Size(20, 22)
        Me.pbIn6.TabIndex = 206
        Me.pbIn6.TabStop = False
        '
        'pbIn7
        '
        Me.pbIn7.Location = New System.Drawing.Point(35, 23)
        Me.pbIn7.Name = "pbIn7"
        Me.pbIn7.Size = New System.Drawing.Size(20, 22)
        Me.pbIn7.TabIndex = 203
        Me.pbIn7.TabStop = False
        '
        'pbIn8
        '
        Me.pbIn8.Location = New System.Drawing.Point(9, 23)
        Me.pbIn8.Name = "pbIn8"
        Me.pbIn8.Size = New System.Drawing.Size(20, 22)
        Me.pbIn8.TabIndex = 197
        Me.pbIn8.TabStop = False
        '
        'pbOut31
        '
        Me.pbOut31.Location = New System.Drawing.Point(37, 107)
        Me.pbOut31.Name = "pbOut31"
        Me.pbOut31.Size = New System.Drawing.Size(20, 22)
        Me.pbOut31.TabIndex = 181
        Me.pbOut31.TabStop = False
        '
        'pbOut23
        '
        Me.pbOut23.Location = New System.Drawing.Point(37, 79)
        Me.pbOut23.Name = "pbOut23"
        Me.pbOut23.Size = New System.Drawing.Size(20, 22)
        Me.pbOut23.TabIndex = 182
        Me.pbOut23.TabStop = False
        '
        'pbOut27
        '
        Me.pbOut27.Location = New System.Drawing.Point(141, 107)
        Me.pbOut27.Name = "pbOut27"
        Me.pbOut27.Size = New System.Drawing.Size(20, 22)
        Me.pbOut27.TabIndex = 173
        Me.pbOut27.TabStop = False
        '
        'pbOut19
        '
        Me.pbOut19.Location = New System.Drawing.Point(141, 79)
        Me.pbOut19.Name = "pbOut19"
        Me.pbOut19.Size = New System.Drawing.Size(20, 22)
        Me.pbOut19.TabIndex = 174
        Me.pbOut19.TabStop = False
        '
        'pbOut30
        '
        Me.pbOut30.Location = New System.Drawing.Point(63, 107)
        Me.pbOut30.Name = "pbOut30"
        Me.pbOut30.Size = New System.Drawing.Size(20, 22)
        Me.pbOut30.TabIndex = 179
        Me.pbOut30.TabStop = False
        '
        'pbOut22
        '
        Me.pbOut22.Location = New System.Drawing.Point(63, 79)
        Me.pbOut22.Name = "pbOut22"
        Me.pbOut22.Size = New System.Drawing.Size(20, 22)
        Me.pbOut22.TabIndex = 180
        Me.pbOut22.TabStop = False
        '
        'pbOut28
        '
        Me.pbOut28.Location = New System.Drawing.Point(115, 107)
        Me.pbOut28.Name = "pbOut28"
        Me.pbOut28.Size = New System.Drawing.Size(20, 22)
        Me.pbOut28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbOut28.TabIndex = 176
        Me.pbOut28.TabStop = False
        '
        'pbOut20
        '
        Me.pbOut20.Location = New System.Drawing.Point(115, 79)
        Me.pbOut20.Name = "pbOut20"
        Me.pbOut20.Size = New System.Drawing.Size(20, 22)
        Me.pbOut20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbOut20.TabIndex = 175
        Me.pbOut20.TabStop = False
        '
        'pbOut29
        '
        Me.pbOut29.Location = New System.Drawing.Point(89, 107)
        Me.pbOut29.Name = "pbOut29"
        Me.pbOut29.Size = New System.Drawing.Size(20, 22)
        Me.pbOut29.TabIndex = 178
        Me.pbOut29.TabStop = False
        '
        'pbOut21
        '
        Me.pbOut21.Location = New System.Drawing.Point(89, 79)
        Me.pbOut21.Name = "pbOut21"
        Me.pbOut21.Size = New System.Drawing.Size(20, 22)
        Me.pbOut21.TabIndex = 177
        Me.pbOut21.TabStop = False
        '
        'pbOut25
        '
        Me.pbOut25.Location = New System.Drawing.Point(193, 107)
        Me.pbOut25.Name = "pbOut25"
        Me.pbOut25.Size = New System.Drawing.Size(20, 22)
        Me.pbOut25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbOut25.TabIndex = 169
        Me.pbOut25.TabStop = False
        '
        'pbOut26
        '
        Me.pbOut26.Location = New System.Drawing.Point(167, 107)
        Me.pbOut26.Name = "pbOut26"
        Me.pbOut26.Size = New System.Drawing.Size(20, 22)
        Me.pbOut26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbOut26.TabIndex = 171
        Me.pbOut26.TabStop = False
        '
        'pbOut17
        '
        Me.pbOut17.Location = New System.Drawing.Point(193, 79)
        Me.pbOut17.Name = "pbOut17"
        Me.pbOut17.Size = New System.Drawing.Size(20, 22)
        Me.pbOut17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbOut17.TabIndex = 170
        Me.pbOut17.TabStop = False
        '
        'pbOut32
        '
        Me.pbOut32.Location = New System.Drawing.Point(11, 107)
        Me.pbOut32.Name = "pbOut32"
        Me.pbOut32.Size = New System.Drawing.Size(20, 22)
        Me.pbOut32.TabIndex = 184
        Me.pbOut32.TabStop = False
        '
        'pbOut18
        '
        Me.pbOut18.Location = New System.Drawing.Point(167, 79)
        Me.pbOut18.Name = "pbOut18"
        Me.pbOut18.Size = New System.Drawing.Size(20, 22)
        Me.pbOut18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbOut18.TabIndex = 172
        Me.pbOut18.TabStop = False
        '
        'pbOut24
        '
        Me.pbOut24.Location = New System.Drawing.Point(11, 79)
        Me.pbOut24.Name = "pbOut24"
        Me.pbOut24.Size = New System.Drawing.Size(20, 22)
        Me.pbOut24.TabIndex = 183
        Me.pbOut24.TabStop = False
        '
        'pbOut15
        '
        Me.pbOut15.Location = New System.Drawing.Point(37, 51)
        Me.pbOut15.Name = "pbOut15"
        Me.pbOut15.Size = New System.Drawing.Size(20, 22)
        Me.pbOut15.TabIndex = 167
        Me.pbOut15.TabStop = False
        '
        'pbOut7
        '
        Me.pbOut7.Location = New System.Drawing.Point(37, 23)
        Me.pbOut7.Name = "pbOut7"
        Me.pbOut7.Size = New System.Drawing.Size(20, 22)
        Me.pbOut7.TabIndex = 167
        Me.pbOut7.TabStop = False
        '
        'pbOut11
        '
        Me.pbOut11.Location = New System.Drawing.Point(141, 51)
        Me.pbOut11.Name = "pbOut11"
        Me.pbOut11.Size = New System.Drawing.Size(20, 22)
        Me.pbOut11.TabIndex = 163
        Me.pbOut11.TabStop = False
        '
        'pbOut3
        '
        Me.pbOut3.Location = New System.Drawing.Point(141, 23)
        Me.pbOut3.Name = "pbOut3"
        Me.pbOut3.Size = New System.Drawing.Size(20, 22)
        Me.pbOut3.TabIndex = 163
        Me.pbOut3.TabStop = False
        '
        'pbOut14
        '
        Me.pbOut14.Location = New System.Drawing.Point(63, 51)
        Me.pbOut14.Name = "pbOut14"
        Me.pbOut14.Size = New System.Drawing.Size(20, 22)
        Me.pbOut14.TabIndex = 166
        Me.pbOut14.TabStop = False
        '
        'pbOut6
        '
        Me.pbOut6.Location = New System.Drawing.Point(63, 23)
        Me.pbOut6.Name = "pbOut6"
        Me.pbOut6.Size = New System.Drawing.Size(20, 22)
        Me.pbOut6.TabIndex = 166
        Me.pbOut6.TabStop = False
        '
        'pbOut12
        '
        Me.pbOut12.Location = New System.Drawing.Point(115, 51)
        Me.pbOut12.Name = "pbOut12"
        Me.pbOut12.Size = New System.Drawing.Size(20, 22)
        Me.pbOut12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbOut12.TabIndex = 164
        Me.pbOut12.TabStop = False
        '
        'pbOut4
        '
        Me.pbOut4.Location = New System.Drawing.Point(115, 23)
        Me.pbOut4.Name = "pbOut4"
        Me.pbOut4.Size = New System.Drawing.Size(20, 22)
        Me.pbOut4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbOut4.TabIndex = 164
        Me.pbOut4.TabStop = False
        '
        'pbOut13
        '
        Me.pbOut13.Location = New System.Drawing.Point(89, 51)
        Me.pbOut13.Name = "pbOut13"
        Me.pbOut13.Size = New System.Drawing.Size(20, 22)
        Me.pbOut13.TabIndex = 165
        Me.pbOut13.TabStop = False
        '
        'pbOut5
        '
        Me.pbOut5.Location = New System.Drawing.Point(89, 23)
        Me.pbOut5.Name = "pbOut5"
        Me.pbOut5.Size = New System.Drawing.Size(20, 22)
        Me.pbOut5.TabIndex = 165
        Me.pbOut5.TabStop = False
        '
        'pbOut9
        '
        Me.pbOut9.Location = New System.Drawing.Point(193, 51)
        Me.pbOut9.Name = "pbOut9"
        Me.pbOut9.Size = New System.Drawing.Size(20, 22)
        Me.pbOut9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbOut9.TabIndex = 161
        Me.pbOut9.TabStop = False
        '
        'pbOut10
        '
        Me.pbOut10.Location = New System.Drawing.Point(167, 51)
        Me.pbOut10.Name = "pbOut10"
        Me.pbOut10.Size = New System.Drawing.Size(20, 22)
        Me.pbOut10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbOut10.TabIndex = 162
        Me.pbOut10.TabStop = False
        '
        'pbOut1
        '
        Me.pbOut1.Location = New System.Drawing.Point(193, 23)
        Me.pbOut1.Name = "pbOut1"
        Me.pbOut1.Size = New System.Drawing.Size(20, 22)
        Me.pbOut1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbOut1.TabIndex = 161
        Me.pbOut1.TabStop = False
        '
        'pbOut16
        '
        Me.pbOut16.Location = New System.Drawing.Point(11, 51)
        Me.pbOut16.Name = "pbOut16"
        Me.pbOut16.Size = New System.Drawing.Size(20, 22)
        Me.pbOut16.TabIndex = 168
        Me.pbOut16.TabStop = False
        '
        'pbOut2
        '
        Me.pbOut2.Location = New System.Drawing.Point(167, 23)
        Me.pbOut2.Name = "pbOut2"
        Me.pbOut2.Size = New System.Drawing.Size(20, 22)
        Me.pbOut2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbOut2.TabIndex = 162
        Me.pbOut2.TabStop = False
        '
        'pbOut8
        '
        Me.pbOut8.Location = New System.Drawing.Point(11, 23)
        Me.pbOut8.Name = "pbOut8"
        Me.pbOut8.Size = New System.Drawing.Size(20, 22)
        Me.pbOut8.TabIndex = 168
        Me.pbOut8.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(247, 446)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnActive)
        Me.Controls.Add(Me.cbxSelectBoard)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.gbxInput)
        Me.Controls.Add(Me.gbxOutput)
        Me.Name = "Form1"
        Me.Text = "UniDAQ Digital I/O Demo"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.gbxInput.ResumeLayout(False)
        Me.gbxOutput.ResumeLayout(False)
        CType(Me.pbIn25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbIn26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbIn27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbIn28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbIn29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbIn30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbIn31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbIn32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbIn17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbIn18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbIn19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbIn20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbIn21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbIn22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbIn23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbIn24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbIn9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbIn10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbIn11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbIn12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbIn13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbIn14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbIn15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbIn16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbIn1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbIn2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbIn3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbIn4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbIn5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbIn6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbIn7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbIn8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOut31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOut23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOut27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOut19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOut30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOut22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOut28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOut20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOut29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOut21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOut25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOut26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOut17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOut32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOut18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOut24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOut15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOut7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOut11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOut3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOut14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOut6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOut12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOut4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOut13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOut5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOut9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOut10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOut1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOut16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOut2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOut8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cbxInput As System.Windows.Forms.ComboBox
    Friend WithEvents cbxOutput As System.Windows.Forms.ComboBox
    Friend WithEvents gbxInput As System.Windows.Forms.GroupBox
    Friend WithEvents pbIn25 As System.Windows.Forms.PictureBox
    Friend WithEvents pbIn26 As System.Windows.Forms.PictureBox
    Friend WithEvents pbIn27 As System.Windows.Forms.PictureBox
    Friend WithEvents pbIn28 As System.Windows.Forms.PictureBox
    Friend WithEvents pbIn29 As System.Windows.Forms.PictureBox
    Friend WithEvents pbIn30 As System.Windows.Forms.PictureBox
    Friend WithEvents pbIn31 As System.Windows.Forms.PictureBox
    Friend WithEvents pbIn32 As System.Windows.Forms.PictureBox
    Friend WithEvents pbIn17 As System.Windows.Forms.PictureBox
    Friend WithEvents pbIn18 As System.Windows.Forms.PictureBox
    Friend WithEvents pbIn19 As System.Windows.Forms.PictureBox
    Friend WithEvents pbIn20 As System.Windows.Forms.PictureBox
    Friend WithEvents pbIn21 As System.Windows.Forms.PictureBox
    Friend WithEvents pbIn22 As System.Windows.Forms.PictureBox
    Friend WithEvents pbIn23 As System.Windows.Forms.PictureBox
    Friend WithEvents pbIn24 As System.Windows.Forms.PictureBox
    Friend WithEvents pbIn9 As System.Windows.Forms.PictureBox
    Friend WithEvents pbIn10 As System.Windows.Forms.PictureBox
    Friend WithEvents pbIn11 As System.Windows.Forms.PictureBox
    Friend WithEvents pbIn12 As System.Windows.Forms.PictureBox
    Friend WithEvents pbIn13 As System.Windows.Forms.PictureBox
    Friend WithEvents pbIn14 As System.Windows.Forms.PictureBox
    Friend WithEvents pbIn15 As System.Windows.Forms.PictureBox
    Friend WithEvents pbIn16 As System.Windows.Forms.PictureBox
    Friend WithEvents pbIn1 As System.Windows.Forms.PictureBox
    Friend WithEvents pbIn2 As System.Windows.Forms.PictureBox
    Friend WithEvents pbIn3 As System.Windows.Forms.PictureBox
    Friend WithEvents pbIn4 As System.Windows.Forms.PictureBox
    Friend WithEvents pbIn5 As System.Windows.Forms.PictureBox
    Friend WithEvents pbIn6 As System.Windows.Forms.PictureBox
    Friend WithEvents pbIn7 As System.Windows.Forms.PictureBox
    Friend WithEvents pbIn8 As System.Windows.Forms.PictureBox
    Friend WithEvents gbxOutput As System.Windows.Forms.GroupBox
    Friend WithEvents pbOut31 As System.Windows.Forms.PictureBox
    Friend WithEvents pbOut23 As System.Windows.Forms.PictureBox
    Friend WithEvents pbOut27 As System.Windows.Forms.PictureBox
    Friend WithEvents pbOut19 As System.Windows.Forms.PictureBox
    Friend WithEvents pbOut30 As System.Windows.Forms.PictureBox
    Friend WithEvents pbOut22 As System.Windows.Forms.PictureBox
    Friend WithEvents pbOut28 As System.Windows.Forms.PictureBox
    Friend WithEvents pbOut20 As System.Windows.Forms.PictureBox
    Friend WithEvents pbOut29 As System.Windows.Forms.PictureBox
    Friend WithEvents pbOut21 As System.Windows.Forms.PictureBox
    Friend WithEvents pbOut25 As System.Windows.Forms.PictureBox
    Friend WithEvents pbOut26 As System.Windows.Forms.PictureBox
    Friend WithEvents pbOut17 As System.Windows.Forms.PictureBox
    Friend WithEvents pbOut32 As System.Windows.Forms.PictureBox
    Friend WithEvents pbOut18 As System.Windows.Forms.PictureBox
    Friend WithEvents pbOut24 As System.Windows.Forms.PictureBox
    Friend WithEvents pbOut15 As System.Windows.Forms.PictureBox
    Friend WithEvents pbOut7 As System.Windows.Forms.PictureBox
    Friend WithEvents pbOut11 As System.Windows.Forms.PictureBox
    Friend WithEvents pbOut3 As System.Windows.Forms.PictureBox
    Friend WithEvents pbOut14 As System.Windows.Forms.PictureBox
    Friend WithEvents pbOut6 As System.Windows.Forms.PictureBox
    Friend WithEvents pbOut12 As System.Windows.Forms.PictureBox
    Friend WithEvents pbOut4 As System.Windows.Forms.PictureBox
    Friend WithEvents pbOut13 As System.Windows.Forms.PictureBox
    Friend WithEvents pbOut5 As System.Windows.Forms.PictureBox
    Friend WithEvents pbOut9 As System.Windows.Forms.PictureBox
    Friend WithEvents pbOut10 As System.Windows.Forms.PictureBox
    Friend WithEvents pbOut1 As System.Windows.Forms.PictureBox
    Friend WithEvents pbOut16 As System.Windows.Forms.PictureBox
    Friend WithEvents pbOut2 As System.Windows.Forms.PictureBox
    Friend WithEvents pbOut8 As System.Windows.Forms.PictureBox
    Friend WithEvents cbxSelectBoard As System.Windows.Forms.ComboBox
    Friend WithEvents btnActive As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

End Class
