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
        Me.cbxSelectBoard = New System.Windows.Forms.ComboBox
        Me.btnWrite = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.lblWrite = New System.Windows.Forms.Label
        Me.lblRead = New System.Windows.Forms.Label
        Me.tbxWrite = New System.Windows.Forms.TextBox
        Me.tbxRead = New System.Windows.Forms.TextBox
        Me.cbxSize = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnRead = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbxOffset = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'cbxSelectBoard
        '
        Me.cbxSelectBoard.FormattingEnabled = True
        Me.cbxSelectBoard.Location = New System.Drawing.Point(93, 10)
        Me.cbxSelectBoard.Name = "cbxSelectBoard"
        Me.cbxSelectBoard.Size = New System.Drawing.Size(222, 20)
        Me.cbxSelectBoard.TabIndex = 268
        '
        'btnWrite
        '
        Me.btnWrite.Location = New System.Drawing.Point(217, 64)
        Me.btnWrite.Name = "btnWrite"
        Me.btnWrite.Size = New System.Drawing.Size(98, 28)
        Me.btnWrite.TabIndex = 269
        Me.btnWrite.Text = "&Write"
        Me.btnWrite.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(12, 127)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(303, 46)
        Me.btnExit.TabIndex = 270
        Me.btnExit.Text = "&Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'lblWrite
        '
        Me.lblWrite.AutoSize = True
        Me.lblWrite.Location = New System.Drawing.Point(24, 68)
        Me.lblWrite.Name = "lblWrite"
        Me.lblWrite.Size = New System.Drawing.Size(105, 12)
        Me.lblWrite.TabIndex = 271
        Me.lblWrite.Text = "Write Memory(HEX)"
        '
        'lblRead
        '
        Me.lblRead.AutoSize = True
        Me.lblRead.Location = New System.Drawing.Point(24, 96)
        Me.lblRead.Name = "lblRead"
        Me.lblRead.Size = New System.Drawing.Size(103, 12)
        Me.lblRead.TabIndex = 271
        Me.lblRead.Text = "Read Memory(HEX)"
        '
        'tbxWrite
        '
        Me.tbxWrite.Location = New System.Drawing.Point(125, 65)
        Me.tbxWrite.Name = "tbxWrite"
        Me.tbxWrite.Size = New System.Drawing.Size(79, 22)
        Me.tbxWrite.TabIndex = 272
        '
        'tbxRead
        '
        Me.tbxRead.Location = New System.Drawing.Point(125, 93)
        Me.tbxRead.Name = "tbxRead"
        Me.tbxRead.Size = New System.Drawing.Size(79, 22)
        Me.tbxRead.TabIndex = 272
        '
        'cbxSize
        '
        Me.cbxSize.FormattingEnabled = True
        Me.cbxSize.Items.AddRange(New Object() {"08", "16", "32"})
        Me.cbxSize.Location = New System.Drawing.Point(59, 38)
        Me.cbxSize.Name = "cbxSize"
        Me.cbxSize.Size = New System.Drawing.Size(79, 20)
        Me.cbxSize.TabIndex = 273
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 274
        Me.Label1.Text = "SIZE"
        '
        'btnRead
        '
        Me.btnRead.Location = New System.Drawing.Point(216, 93)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(99, 28)
        Me.btnRead.TabIndex = 269
        Me.btnRead.Text = "&Read"
        Me.btnRead.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(171, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 12)
        Me.Label2.TabIndex = 275
        Me.Label2.Text = "Offset"
        '
        'tbxOffset
        '
        Me.tbxOffset.Location = New System.Drawing.Point(236, 36)
        Me.tbxOffset.Name = "tbxOffset"
        Me.tbxOffset.Size = New System.Drawing.Size(79, 22)
        Me.tbxOffset.TabIndex = 272
        Me.tbxOffset.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(22, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 276
        Me.Label3.Text = "Model Name"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(322, 178)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbxSize)
        Me.Controls.Add(Me.tbxOffset)
        Me.Controls.Add(Me.tbxRead)
        Me.Controls.Add(Me.tbxWrite)
        Me.Controls.Add(Me.lblRead)
        Me.Controls.Add(Me.lblWrite)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnRead)
        Me.Controls.Add(Me.btnWrite)
        Me.Controls.Add(Me.cbxSelectBoard)
        Me.Name = "Form1"
        Me.Text = "UniDAQ Digital I/O Demo"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cbxSelectBoard As System.Windows.Forms.ComboBox
    Friend WithEvents btnWrite As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents lblWrite As System.Windows.Forms.Label
    Friend WithEvents lblRead As System.Windows.Forms.Label
    Friend WithEvents tbxWrite As System.Windows.Forms.TextBox
    Friend WithEvents tbxRead As System.Windows.Forms.TextBox
    Friend WithEvents cbxSize As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnRead As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbxOffset As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label

End Class
