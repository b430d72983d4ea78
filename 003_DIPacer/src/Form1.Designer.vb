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
        Me.cbxPort = New System.Windows.Forms.ComboBox
        Me.label1 = New System.Windows.Forms.Label
        Me.groupBox1 = New System.Windows.Forms.GroupBox
        Me.tbxSRate = New System.Windows.Forms.TextBox
        Me.label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.cbxSelBoard = New System.Windows.Forms.ComboBox
        Me.label2 = New System.Windows.Forms.Label
        Me.btnActive = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.lstDIData = New System.Windows.Forms.ListBox
        Me.groupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cbxPort
        '
        Me.cbxPort.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cbxPort.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxPort.FormattingEnabled = True
        Me.cbxPort.Location = New System.Drawing.Point(282, 19)
        Me.cbxPort.Name = "cbxPort"
        Me.cbxPort.Size = New System.Drawing.Size(122, 26)
        Me.cbxPort.TabIndex = 307
        Me.cbxPort.Text = "-- Select Channel --"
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
        Me.groupBox1.Controls.Add(Me.tbxSRate)
        Me.groupBox1.Controls.Add(Me.label5)
        Me.groupBox1.Controls.Add(Me.Label6)
        Me.groupBox1.Controls.Add(Me.label1)
        Me.groupBox1.Controls.Add(Me.cbxSelBoard)
        Me.groupBox1.Controls.Add(Me.label2)
        Me.groupBox1.Controls.Add(Me.cbxPort)
        Me.groupBox1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupBox1.Location = New System.Drawing.Point(12, 3)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(624, 55)
        Me.groupBox1.TabIndex = 319
        Me.groupBox1.TabStop = False
        Me.groupBox1.Text = "Configuration Setting"
        '
        'tbxSRate
        '
        Me.tbxSRate.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbxSRate.Location = New System.Drawing.Point(517, 18)
        Me.tbxSRate.Name = "tbxSRate"
        Me.tbxSRate.Size = New System.Drawing.Size(61, 26)
        Me.tbxSRate.TabIndex = 319
        Me.tbxSRate.Text = "10"
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label5.Location = New System.Drawing.Point(401, 21)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(111, 18)
        Me.label5.TabIndex = 318
        Me.label5.Text = "Sampling Rate"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(584, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 18)
        Me.Label6.TabIndex = 317
        Me.Label6.Text = "kHz"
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
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.Location = New System.Drawing.Point(239, 22)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(37, 18)
        Me.label2.TabIndex = 313
        Me.label2.Text = "Port"
        '
        'btnActive
        '
        Me.btnActive.Location = New System.Drawing.Point(642, 12)
        Me.btnActive.Name = "btnActive"
        Me.btnActive.Size = New System.Drawing.Size(117, 46)
        Me.btnActive.TabIndex = 317
        Me.btnActive.Text = "&ACTIVE"
        Me.btnActive.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(765, 12)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(118, 43)
        Me.btnExit.TabIndex = 318
        Me.btnExit.Text = "&EXIT"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'lstDIData
        '
        Me.lstDIData.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lstDIData.FormattingEnabled = True
        Me.lstDIData.ItemHeight = 12
        Me.lstDIData.Location = New System.Drawing.Point(12, 64)
        Me.lstDIData.Name = "lstDIData"
        Me.lstDIData.Size = New System.Drawing.Size(871, 244)
        Me.lstDIData.TabIndex = 320
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(895, 311)
        Me.Controls.Add(Me.lstDIData)
        Me.Controls.Add(Me.groupBox1)
        Me.Controls.Add(Me.btnActive)
        Me.Controls.Add(Me.btnExit)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents cbxPort As System.Windows.Forms.ComboBox
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents cbxSelBoard As System.Windows.Forms.ComboBox
    Private WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents btnActive As System.Windows.Forms.Button
    Private WithEvents btnExit As System.Windows.Forms.Button
    Private WithEvents tbxSRate As System.Windows.Forms.TextBox
    Private WithEvents label5 As System.Windows.Forms.Label
    Private WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lstDIData As System.Windows.Forms.ListBox

End Class
