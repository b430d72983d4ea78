''' <summary>
''' Runs a repeating analog-input polling scan on a UniDAQ board and plots each scan in a picture
''' box. Loading initialises the driver and lists every board. Choosing a board fills six channel
''' selectors, and the chosen input range sets the Y limits the plot uses. ACTIVE configures AI and
''' then loops, reading the channels into the shared fBuf and drawing them. Application.DoEvents
''' lets STOP or closing the window change the button caption, and that caption ends the loop. The
''' driver is closed only when the window closes with no scan running.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Return code of the latest UniDAQ call; the code treats any nonzero value as an error.
    ''' </summary>
    Dim wRtn As UShort
    ''' <summary>
    ''' Set by Ixud_DriverInit to the number of boards found, which bounds the board list.
    ''' </summary>
    Public wTotalBoards As UShort
    ''' <summary>
    ''' One entry per board index, filled by Ixud_GetCardInfo in Form1_Load; wAIChannels of the
    ''' selected board sizes the channel lists.
    ''' </summary>
    Friend sCardInfo(32) As UniDAQ.IXUD_CARD_INFO
    Friend sDevInfo(32) As UniDAQ.IXUD_DEVICE_INFO
    Dim wBoardNo As UShort
    ''' <summary>
    ''' Passed to Ixud_GetCardInfo for each board and then read as the model name shown in the board
    ''' list.
    ''' </summary>
    Public sModelName As String = New String(" "c, 20)
    '----- Scan Setting Parameter ------------
    Private dwDataNum As Long = 300
    ''' <summary>
    ''' Number of channel rows; PlotData has a pen for only six channels.
    ''' </summary>
    Private wChannels As UShort = 6
    ''' <summary>
    ''' tbxDataNum_TextChanged keeps dwDataNum * wChannels within these 10000 values, for example
    ''' 300 * 6 = 1800.
    ''' </summary>
    Dim fBuf(9999) As Single
    ''' <summary>
    ''' Both lists have upper bound wChannels, and btnActive_Click refills entries 0 to wChannels -
    ''' 1 before each scan, giving every channel the one cbxConfig range.
    ''' </summary>
    Dim wChannelList(wChannels) As UShort
    Dim wConfigList(wChannels) As UShort
    Dim Clabel() As Label
    Dim cbxChannel() As ComboBox
    Dim before_select_board As UShort
    ''' <summary>
    ''' Set when the window is closed during a scan, so btnActive_Click closes it after its loop
    ''' ends.
    ''' </summary>
    Dim bCloseAfterScan As Boolean


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer   'for loop
        wRtn = UniDAQ.Ixud_DriverInit(wTotalBoards)
        If wRtn Then
            MsgBox("Driver Initial Error!!Error Code:" & Str(wRtn))
            End
        End If

        For i = 0 To wTotalBoards - 1
            wRtn = UniDAQ.Ixud_GetCardInfo(i, sDevInfo(i), sCardInfo(i), sModelName)
            If wRtn Then
                MsgBox("Get Card Information Err")
            End If
            cbxSelBoard.Items.Add(Str(i) & " " & sModelName)
        Next
        ' The code that follows indexes these controls from 1 to wChannels.
        Clabel = ControlArrayUtils.getControlArray(groupBox1, "Clabel", "")
        cbxChannel = ControlArrayUtils.getControlArray(groupBox1, "cbxChannel", "")
        ' With no board there is nothing to scan.
        If wTotalBoards = 0 Then
            btnActive.Enabled = False
            Exit Sub
        End If
        ' Selecting board 0 raises cbxSelBoard_SelectedIndexChanged, which fills the channel
        ' selectors.
        cbxSelBoard.SelectedIndex = 0
    End Sub

    Private Sub cbxSelBoard_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxSelBoard.SelectedIndexChanged
        Dim i As UShort   'for loop
        Dim j As Integer

        For j = 1 To wChannels
            cbxChannel(j).Items.Clear()
        Next
        wBoardNo = cbxSelBoard.SelectedIndex
        ' A board with no AI channels leaves the selectors empty and the other choices unchanged.
        If sCardInfo(wBoardNo).wAIChannels > 0 Then
            For i = 0 To sCardInfo(wBoardNo).wAIChannels - 1
                For j = 1 To wChannels
                    cbxChannel(j).Items.Add("Channel " & (i).ToString)
                Next
            Next i
            For j = 1 To wChannels
                ' Channel j is preset to index j - 1, starting again from 0 on a board with fewer
                ' than six channels.
                cbxChannel(j).SelectedIndex = (j - 1) Mod sCardInfo(wBoardNo).wAIChannels
            Next
            cbxCardType.SelectedIndex = 0
            cbxConfig.SelectedIndex = 0
            ' Index 6 shows all six channel rows through tbxScanNum_SelectedIndexChanged and lets
            ' PlotData draw six curves.
            tbxScanNum.SelectedIndex = wChannels
        End If
        Me.Text = cbxSelBoard.Text + " Analog Input Polling Scan Demo"
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Form1_FormClosing closes the driver.
        Me.Close()
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing the window during a scan stops it as STOP does, and the window closes once the
        ' loop has ended; otherwise the driver is closed with the window.
        If btnActive.Text <> "&ACTIVE" Then
            Call btnActive_Click(sender, e)
            bCloseAfterScan = True
            e.Cancel = True
        Else
            UniDAQ.Ixud_DriverClose()
        End If
    End Sub

    ''' <summary>
    ''' Toggles between starting and stopping: the ACTIVE branch runs the whole scan loop inside
    ''' this call, while the STOP branch only resets the caption and re-enables Exit, which the loop
    ''' notices on its next check.
    ''' </summary>
    Private Sub btnActive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActive.Click
        Dim i As Integer
        Dim g As Graphics

        wBoardNo = cbxSelBoard.SelectedIndex
        If btnActive.Text = "&ACTIVE" Then
            wRtn = UniDAQ.Ixud_ConfigAI(wBoardNo, 2, 2048, cbxCardType.SelectedIndex, 0)
            btnActive.Text = "&STOP"
            btnExit.Enabled = 0
            If wRtn > 0 Then
                MsgBox("AI Config Error!!Error Code:" & wRtn.ToString)
                ' On a config failure this call takes the STOP branch, so the caption is back to
                ' "&ACTIVE" and the loop below runs no scan.
                Call btnActive_Click(sender, e)
            End If
            g = pbxDisplay.CreateGraphics
            Do While (Not btnActive.Text = "&ACTIVE")
                For i = 1 To wChannels
                    ' Read on each pass, so a selection changed during the scan applies to the
                    ' next poll.
                    wChannelList(i - 1) = cbxChannel(i).SelectedIndex
                    wConfigList(i - 1) = cbxConfig.SelectedIndex
                Next
                ' fBuf receives dwDataNum scans of wChannels values each, interleaved by channel,
                ' for example 300 * 6 = 1800 values.
                wRtn = UniDAQ.Ixud_PollingAIScan(wBoardNo, wChannels, wChannelList, wConfigList, dwDataNum, fBuf)
                If wRtn Then
                    MsgBox("Start AI Error!!Error Code:" & wRtn.ToString)
                    ' This sets the caption to "&ACTIVE", so the loop ends without plotting a scan
                    ' that failed.
                    Call btnActive_Click(sender, e)
                    Continue Do
                End If
                lDataNo.Text = Str(dwDataNum)
                Call PlotData(g)
                ' Lets clicks and window closing run while this loop holds the UI thread.
                Application.DoEvents()
            Loop
            g.Dispose()
            ' The caption is now "&ACTIVE", so this Close reaches the driver close in
            ' Form1_FormClosing.
            If bCloseAfterScan Then Me.Close()
        Else
            btnActive.Text = "&ACTIVE"
            btnExit.Enabled = 1
        End If
    End Sub

    ''' <summary>
    ''' Draws one curve per visible channel, taking channel j's sample i from fBuf index i *
    ''' wChannels + j.
    ''' </summary>
    Private Sub PlotData(ByVal g As Graphics)
        Dim LinePen1 As New Pen(Color.Red)
        Dim LinePen2 As New Pen(Color.Black)
        Dim LinePen3 As New Pen(Color.Blue)
        Dim LinePen4 As New Pen(Color.Orange)
        Dim LinePen5 As New Pen(Color.Fuchsia)
        Dim LinePen6 As New Pen(Color.ForestGreen)
        Dim Pointxy(dwDataNum * wChannels - 1) As PointF
        Dim yScalingFactor, xScalingFactor As Single
        Dim i, j As UShort
        Dim tPointxy() As PointF

        For i = Pointxy.GetLowerBound(0) To Pointxy.GetUpperBound(0)
            Pointxy(i).X = i
            Pointxy(i).Y = fBuf(i)
        Next i
        ' With 300 scans of 6 channels, 1799 / 6 - 1 = 298.83 rounds to 299, giving 300 points per
        ' curve.
        ReDim tPointxy(Pointxy.GetUpperBound(0) / wChannels - 1)
        ' X comes from the index in fBuf, so the curves span the box width and channel j sits j
        ' steps to the right.
        xScalingFactor = pbxDisplay.Width / Pointxy.Length
        ' Maps tbxYup to the top and tbxYdown to 97% of the height; for ±10 and a height of 300
        ' the factor is 291 / 20 = 14.55, so 0 V lands at y = 145.5.
        yScalingFactor = CSng(pbxDisplay.Height * 0.97) / (CSng(tbxYup.Text) - CSng(tbxYdown.Text))

        ' Repaints the box to erase the previous scan's curves before drawing.
        pbxDisplay.Refresh()
        For j = 0 To wChannels - 1
            ' Only channels below the tbxScanNum index are drawn, matching the rows left visible.
            If tbxScanNum.SelectedIndex <= j Then Exit For
            For i = Pointxy.GetLowerBound(0) To Pointxy.GetUpperBound(0) / wChannels - 1
                tPointxy(i).X = Pointxy(i * wChannels + j).X * xScalingFactor
                tPointxy(i).Y = (Convert.ToSingle(tbxYup.Text) - Pointxy(i * wChannels + j).Y) * yScalingFactor
            Next i
            Select Case j
                Case 0
                    g.DrawLines(LinePen1, tPointxy)
                Case 1
                    g.DrawLines(LinePen2, tPointxy)
                Case 2
                    g.DrawLines(LinePen3, tPointxy)
                Case 3
                    g.DrawLines(LinePen4, tPointxy)
                Case 4
                    g.DrawLines(LinePen5, tPointxy)
                Case 5
                    g.DrawLines(LinePen6, tPointxy)
            End Select
        Next j
        LinePen1.Dispose()
        LinePen2.Dispose()
        LinePen3.Dispose()
        LinePen4.Dispose()
        LinePen5.Dispose()
        LinePen6.Dispose()
    End Sub

    ''' <summary>
    ''' Each index picks a symmetric or zero-based range, and the values written to tbxYup and
    ''' tbxYdown set the plot scale in PlotData.
    ''' </summary>
    Private Sub cbxConfig_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxConfig.SelectedIndexChanged
        Dim tUpperLimit As Single = 0
        Dim tLowerLimit As Single = 0

        Select Case cbxConfig.SelectedIndex
            Case 23
                tUpperLimit = 20 : tLowerLimit = -20
            Case 0
                tUpperLimit = 10 : tLowerLimit = -10
            Case 1
                tUpperLimit = 5 : tLowerLimit = -5
            Case 2
                tUpperLimit = 2.5 : tLowerLimit = -2.5
            Case 3
                tUpperLimit = 1.25 : tLowerLimit = -1.25
            Case 4
                tUpperLimit = 0.625 : tLowerLimit = -0.625
            Case 5
                tUpperLimit = 0.3125 : tLowerLimit = -0.3125
            Case 6
                tUpperLimit = 0.5 : tLowerLimit = -0.5
            Case 7
                tUpperLimit = 0.05 : tLowerLimit = -0.05
            Case 8
                tUpperLimit = 0.005 : tLowerLimit = -0.005
            Case 9
                tUpperLimit = 1 : tLowerLimit = -1
            Case 10
                tUpperLimit = 0.1 : tLowerLimit = -0.1
            Case 11
                tUpperLimit = 0.01 : tLowerLimit = -0.01
            Case 12
                tUpperLimit = 0.001 : tLowerLimit = -0.001
            Case 13
                tUpperLimit = 20 : tLowerLimit = 0
            Case 14
                tUpperLimit = 10 : tLowerLimit = 0
            Case 15
                tUpperLimit = 5 : tLowerLimit = 0
            Case 16
                tUpperLimit = 2.5 : tLowerLimit = 0
            Case 17
                tUpperLimit = 1.25 : tLowerLimit = 0
            Case 18
                tUpperLimit = 0.625 : tLowerLimit = 0
            Case 19
                tUpperLimit = 1 : tLowerLimit = 0
            Case 20
                tUpperLimit = 0.1 : tLowerLimit = 0
            Case 21
                tUpperLimit = 0.01 : tLowerLimit = 0
            Case 22
                tUpperLimit = 0.001 : tLowerLimit = 0
        End Select
        tbxYup.Text = Convert.ToString(tUpperLimit)
        tbxYdown.Text = Convert.ToString(tLowerLimit)
    End Sub

    ''' <summary>
    ''' Val takes the leading number, so empty or non-numeric text gives 0 and thus 2 scans, while
    ''' 5000 becomes 1666.
    ''' </summary>
    Private Sub tbxDataNum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxDataNum.TextChanged
        ' At least 2 scans, so that each curve is a line, and at most the 1666 that fBuf holds.
        dwDataNum = Math.Max(2, Math.Min(Val(tbxDataNum.Text), fBuf.Length \ wChannels))
    End Sub

    ''' <summary>
    ''' Index n shows rows 1 to n, so index 6 shows all six rows and index 0 hides them all.
    ''' </summary>
    Private Sub tbxScanNum_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxScanNum.SelectedIndexChanged
        Dim i As Integer

        For i = 1 To wChannels
            If i <= tbxScanNum.SelectedIndex Then
                Clabel(i).Visible = True
                cbxChannel(i).Visible = True
            Else
                Clabel(i).Visible = False
                cbxChannel(i).Visible = False
            End If
        Next i
    End Sub
End Class
