<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_AO
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cbxAOCfg As System.Windows.Forms.ComboBox
    Public WithEvents cbxAOCh As System.Windows.Forms.ComboBox
    Public WithEvents tbxAOVal As System.Windows.Forms.TextBox
    Public WithEvents cmdExit As System.Windows.Forms.Button
    Public WithEvents cbxBoardNo As System.Windows.Forms.ComboBox
    Public WithEvents cmdActive As System.Windows.Forms.Button
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.cbxAOCfg = New System.Windows.Forms.ComboBox
        Me.cbxAOCh = New System.Windows.Forms.ComboBox
        Me.tbxAOVal = New System.Windows.Forms.TextBox
        Me.cmdExit = New System.Windows.Forms.Button
        Me.cbxBoardNo = New System.Windows.Forms.ComboBox
        Me.cmdActive = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.OutputHex = New System.Windows.Forms.Button
        Me.tbxAOValH = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'cbxAOCfg
        '
        Me.cbxAOCfg.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cbxAOCfg.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbxAOCfg.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbxAOCfg.Items.AddRange(New Object() {"16: 0 ~ 20 mA", "17: 4 ~ 20 mA"})
        Me.cbxAOCfg.Location = New System.Drawing.Point(64, 64)
        Me.cbxAOCfg.Name = "cbxAOCfg"
        Me.cbxAOCfg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbxAOCfg.Size = New System.Drawing.Size(121, 20)
        Me.cbxAOCfg.TabIndex = 9
        Me.cbxAOCfg.Text = "--Select Range--"
        '
        'cbxAOCh
        '
        Me.cbxAOCh.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cbxAOCh.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbxAOCh.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbxAOCh.Location = New System.Drawing.Point(64, 40)
        Me.cbxAOCh.Name = "cbxAOCh"
        Me.cbxAOCh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbxAOCh.Size = New System.Drawing.Size(121, 20)
        Me.cbxAOCh.TabIndex = 4
        Me.cbxAOCh.Text = "--Select  Channel--"
        '
        'tbxAOVal
        '
        Me.tbxAOVal.AcceptsReturn = True
        Me.tbxAOVal.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.tbxAOVal.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbxAOVal.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbxAOVal.Location = New System.Drawing.Point(77, 105)
        Me.tbxAOVal.MaxLength = 0
        Me.tbxAOVal.Name = "tbxAOVal"
        Me.tbxAOVal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbxAOVal.Size = New System.Drawing.Size(83, 22)
        Me.tbxAOVal.TabIndex = 3
        Me.tbxAOVal.Text = "0.00"
        Me.tbxAOVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(212, 22)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(102, 49)
        Me.cmdExit.TabIndex = 2
        Me.cmdExit.Text = "&EXIT"
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'cbxBoardNo
        '
        Me.cbxBoardNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cbxBoardNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbxBoardNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbxBoardNo.Location = New System.Drawing.Point(64, 16)
        Me.cbxBoardNo.Name = "cbxBoardNo"
        Me.cbxBoardNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbxBoardNo.Size = New System.Drawing.Size(121, 20)
        Me.cbxBoardNo.TabIndex = 1
        Me.cbxBoardNo.Text = "-----Select Board-----"
        '
        'cmdActive
        '
        Me.cmdActive.BackColor = System.Drawing.SystemColors.Control
        Me.cmdActive.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdActive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdActive.Location = New System.Drawing.Point(212, 98)
        Me.cmdActive.Name = "cmdActive"
        Me.cmdActive.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdActive.Size = New System.Drawing.Size(102, 33)
        Me.cmdActive.TabIndex = 0
        Me.cmdActive.Text = "Output(Float)"
        Me.cmdActive.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(57, 17)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "AO Range"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(49, 17)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Board"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(49, 25)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Channel"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(4, 108)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(63, 17)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Value(Float)"
        '
        'OutputHex
        '
        Me.OutputHex.Location = New System.Drawing.Point(212, 144)
        Me.OutputHex.Name = "OutputHex"
        Me.OutputHex.Size = New System.Drawing.Size(102, 31)
        Me.OutputHex.TabIndex = 11
        Me.OutputHex.Text = "Output(Hex)"
        Me.OutputHex.UseVisualStyleBackColor = True
        '
        'tbxAOValH
        '
        Me.tbxAOValH.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.tbxAOValH.Location = New System.Drawing.Point(73, 153)
        Me.tbxAOValH.Name = "tbxAOValH"
        Me.tbxAOValH.Size = New System.Drawing.Size(108, 22)
        Me.tbxAOValH.TabIndex = 12
        Me.tbxAOValH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 156)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 12)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Value(Hex)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(166, 108)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(22, 12)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "mA"
        '
        'frm_AO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(332, 191)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.tbxAOValH)
        Me.Controls.Add(Me.OutputHex)
        Me.Controls.Add(Me.cbxAOCfg)
        Me.Controls.Add(Me.cbxAOCh)
        Me.Controls.Add(Me.tbxAOVal)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cbxBoardNo)
        Me.Controls.Add(Me.cmdActive)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(4, 31)
        Me.Name = "frm_AO"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Analog Output"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OutputHex As System.Windows.Forms.Button
    Friend WithEvents tbxAOValH As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
