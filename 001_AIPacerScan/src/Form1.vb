''' <summary>
''' Initializes the UniDAQ driver, lists the boards it finds, and repeatedly runs a pacer-triggered
''' analog input scan of three channels, plotting each pass in a picture box. Form1_Load fills the
''' board list, and selecting a board fills the channel lists and picks an input range; the range
''' handler writes the plot's Y bounds. The ACTIVE/STOP button caption is the shared run state. The
''' click handler loops through start, read, stop and plot while the caption is not "&amp;ACTIVE",
''' and any re-entrant call flips the caption back to end the loop.
''' </summary>
Public Class Form1
    Dim wRtn As UInt16
    Public wTotalBoards As UInt16
    ''' <summary>
    ''' Both arrays have 33 slots and are indexed by board number, which is also the board list
    ''' index. Form1_Load fills them.
    ''' </summary>
    Friend sCardInfo() As UniDAQ.IXUD_CARD_INFO = New UniDAQ.IXUD_CARD_INFO(0 To 32) {}
    Friend sDevInfo() As UniDAQ.IXUD_DEVICE_INFO = New UniDAQ.IXUD_DEVICE_INFO(0 To 32) {}
    Dim wBoardNo As UInt16
    Dim bCloseAfterScan As Boolean
    ''' <summary>
    ''' A single buffer is reused for every board, so each list entry shows whatever the last
    ''' Ixud_GetCardInfo call left in it.
    ''' </summary>
    Public sModelName As String = New String(" ", 20)
#Region "Demo Setting!!"
    Dim dwDataNum As UInt32 = 100
    Dim wChannels As UInt16 = 3
    ''' <summary>
    ''' Field initializers run in textual order, so dwDataNum and wChannels must stay above this
    ''' line. With the demo values the buffer holds 100 × 3 = 300 interleaved samples.
    ''' </summary>
    Dim fBuf((dwDataNum * wChannels) - 1) As Single
    ''' <summary>
    ''' These arrays have wChannels + 1 = 4 elements (0 To 3), but the scan loop fills only indices
    ''' 0 to 2.
    ''' </summary>
    Dim wChannelList(0 To wChannels) As UInt16
    Dim wConfigList(0 To wChannels) As UInt16
#End Region
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        wRtn = UniDAQ.Ixud_DriverInit(wTotalBoards)
        If wRtn <> 0 Then
            ' End terminates at once without raising FormClosing, so no driver close is attempted
            ' after a failed init.
            MsgBox("Driver Initial Error!!Error Code:" & Str(wRtn))
            End
        End If
        ' With no board there is nothing to list or scan.
        If wTotalBoards = 0 Then
            btnActive.Enabled = False
            Exit Sub
        End If

        ' The zero check above also keeps SelectedIndex = 0 below from being set on an empty list.
        For i As UInt16 = 0 To wTotalBoards - 1
            wRtn = UniDAQ.Ixud_GetCardInfo(i, sDevInfo(i), sCardInfo(i), sModelName)
            ' A failed query is reported, but the board is still listed.
            If wRtn <> 0 Then
                MsgBox("Get Card Information Err")
            End If

            ' Str gives a leading space for non-negative numbers, so board 0 appears as " 0 "
            ' followed by the model name.
            cbxSelBoard.Items.Add(Str(i) & " " & sModelName)
        Next i
        ' This raises SelectedIndexChanged, which fills the channel lists and sets the window
        ' title.
        cbxSelBoard.SelectedIndex = 0
    End Sub

    Private Sub cbxSelBoard_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxSelBoard.SelectedIndexChanged
        wBoardNo = cbxSelBoard.SelectedIndex
        cbxChannel0.Items.Clear()
        cbxChannel1.Items.Clear()
        cbxChannel2.Items.Clear()
        ' Each list index equals the channel number, and that index is copied straight into
        ' wChannelList during a scan.
        If sCardInfo(wBoardNo).wAIChannels > 0 Then
            For Ch As UInt16 = 0 To sCardInfo(wBoardNo).wAIChannels - 1
                cbxChannel0.Items.Add("Channel " & Ch.ToString)
                cbxChannel1.Items.Add("Channel " & Ch.ToString)
                cbxChannel2.Items.Add("Channel " & Ch.ToString)
            Next Ch
            cbxChannel0.SelectedIndex = 0
            cbxChannel1.SelectedIndex = 0
            cbxChannel2.SelectedIndex = 0

            cbxCardType.SelectedIndex = 0
            ' This raises cbxConfig_SelectedIndexChanged, which sets the Y bounds to ±5 from its
            ' table.
            cbxConfig.SelectedIndex = 1
        End If
        Me.Text = cbxSelBoard.Text & " Analog Input Pacer Scan Demo"
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Only reachable when idle, because Exit is disabled during a scan. Form1_FormClosing closes
        ' the driver.
        Me.Close()
    End Sub
    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing the window during a scan stops it as STOP does, and the window closes once the
        ' loop has ended; otherwise the driver is closed with the window.
        If btnActive.Text <> "&ACTIVE" Then
            btnActive_Click(sender, e)
            bCloseAfterScan = True
            e.Cancel = True
        Else
            UniDAQ.Ixud_DriverClose()
        End If
    End Sub
    Private Sub btnActive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActive.Click
        Dim g As Graphics

        wBoardNo = cbxSelBoard.SelectedIndex
        If btnActive.Text = "&ACTIVE" Then

            'Configure AI card , Trigger Mode = Pacer scan
            wRtn = UniDAQ.Ixud_ConfigAI(wBoardNo, 2, 2048, cbxCardType.SelectedIndex, 0)
            ' The caption becomes STOP before the config result is checked. On error, the
            ' recursive call then takes the Else branch and restores "&ACTIVE", so the loop below
            ' never runs.
            btnActive.Text = "&STOP"
            btnExit.Enabled = False
            If wRtn > 0 Then
                MsgBox("AI Config Error!!Error Code:" & wRtn.ToString)
                btnActive_Click(sender, e)
            End If

            ' One Graphics object serves every pass and is disposed once the loop ends.
            g = pbxDisplay.CreateGraphics()
            'Scan to get AI data and draw them on screen
            While btnActive.Text <> "&ACTIVE"
                ' The channel and range selections are read on every pass, so changes take effect
                ' on the next scan.
                wChannelList(0) = cbxChannel0.SelectedIndex
                wChannelList(1) = cbxChannel1.SelectedIndex
                wChannelList(2) = cbxChannel2.SelectedIndex
                wConfigList(0) = cbxConfig.SelectedIndex
                wConfigList(1) = cbxConfig.SelectedIndex
                wConfigList(2) = cbxConfig.SelectedIndex
                ' The sample rate text is parsed with CSng on each pass. Non-numeric text throws
                ' InvalidCastException.
                wRtn = UniDAQ.Ixud_StartAIScan(wBoardNo, wChannels, wChannelList, wConfigList, CSng(tbxSRate.Text), dwDataNum)
                If wRtn <> 0 Then
                    MsgBox("Start AI Error!!Error Code:" & wRtn.ToString)
                    ' This sets the text to "&ACTIVE", so the loop ends without reading a scan that
                    ' never started.
                    btnActive_Click(sender, e)
                    Continue While
                End If

                'To get all AI data
                wRtn = UniDAQ.Ixud_GetAIBuffer(wBoardNo, dwDataNum * wChannels, fBuf)
                ' After a read error the pass still goes on to StopAI and plotting, and the loop
                ' ends at the next check.
                If wRtn <> 0 Then
                    MsgBox("Get AI Buffer Error!!Error Code:" & wRtn.ToString)
                    ' Only a running scan is stopped, so a second error in the pass starts none.
                    If btnActive.Text <> "&ACTIVE" Then btnActive_Click(sender, e)
                End If

                'Stop Subsystem
                wRtn = UniDAQ.Ixud_StopAI(wBoardNo)
                If wRtn <> 0 Then
                    MsgBox("Stop AI Error!!Error Code:" & wRtn.ToString)
                    If btnActive.Text <> "&ACTIVE" Then btnActive_Click(sender, e)
                End If

                'Plot Data
                PlotData(g)
                ' DoEvents lets a STOP click or a window close run re-entrantly. Either one
                ' changes the caption, which ends the loop at the next test.
                System.Windows.Forms.Application.DoEvents()

            End While
            g.Dispose()
            ' FormClosing set this flag. This second Close finds the caption at "&ACTIVE" and
            ' closes the driver.
            If bCloseAfterScan Then Me.Close()
        Else
            btnActive.Text = "&ACTIVE"
            btnExit.Enabled = True
        End If
    End Sub
    Private Sub PlotData(ByVal g As Drawing.Graphics)
        Dim aPen As Pen = New Pen(Drawing.Color.Red)
        Dim bPen As Pen = New Pen(Drawing.Color.Black)
        Dim cPen As Pen = New Pen(Drawing.Color.Blue)
        Dim fDataPerDivideX, fDataPerDivideY As Single
        Dim i As UInt16
        Dim sDspBuf As PointF()
        ' Each point's X is its position in the interleaved buffer (0 to 299), so all three
        ' channels share one X scale.
        Dim sDataBuf((dwDataNum * wChannels) - 1) As PointF
        '===============================================================
        'Get the demo's data set
        For i = sDataBuf.GetLowerBound(0) To sDataBuf.GetUpperBound(0)
            sDataBuf(i).X = i
            sDataBuf(i).Y = fBuf(i)
        Next i
        '===============================================================

        '===============================================================
        ReDim sDspBuf(sDataBuf.GetUpperBound(0) / wChannels - 1)
        ' The ReDim above sizes sDspBuf from 299 / 3 - 1 ≈ 98.67, which rounds to 99, giving 100
        ' points per channel. X is scaled by width / 300.
        fDataPerDivideX = pbxDisplay.Width / sDataBuf.Length

        ' 97% of the height is spread over the Y range. For example, a height of 300 with ±5 gives
        ' 291 / 10 = 29.1 pixels per unit. The Y axis is flipped, so tbxYup sits at the top.
        fDataPerDivideY = CSng(pbxDisplay.Height * 0.97) / (CSng(tbxYup.Text) - CSng(tbxYdown.Text))
        ' The Double bound 98.67 converts to UInt16 99, so i runs 0 to 99 and every sDspBuf slot
        ' is filled.
        For i = sDataBuf.GetLowerBound(0) To sDataBuf.GetUpperBound(0) / wChannels - 1
            ' Channel k's samples sit at i × 3 + k in the interleaved buffer.
            sDspBuf(i).X = sDataBuf(i * wChannels + 0).X * fDataPerDivideX
            sDspBuf(i).Y = (Convert.ToSingle(tbxYup.Text) - sDataBuf(i * wChannels + 0).Y) * fDataPerDivideY
        Next i

        ' Refresh repaints the picture box, clearing the previous pass before the new lines are
        ' drawn.
        pbxDisplay.Refresh()
        g.DrawLines(aPen, sDspBuf)

        '===============================================================================
        'To draw the 2nd channel's data
        For i = sDataBuf.GetLowerBound(0) To sDataBuf.GetUpperBound(0) / wChannels - 1
            sDspBuf(i).X = sDataBuf(i * wChannels + 1).X * fDataPerDivideX
            sDspBuf(i).Y = (Convert.ToSingle(tbxYup.Text) - sDataBuf(i * wChannels + 1).Y) * fDataPerDivideY
        Next i
        g.DrawLines(bPen, sDspBuf)
        '===============================================================================

        '===============================================================================
        'To draw the 3rd channel's data
        For i = sDataBuf.GetLowerBound(0) To sDataBuf.GetUpperBound(0) / wChannels - 1
            sDspBuf(i).X = sDataBuf(i * wChannels + 2).X * fDataPerDivideX
            sDspBuf(i).Y = (Convert.ToSingle(tbxYup.Text) - sDataBuf(i * wChannels + 2).Y) * fDataPerDivideY
        Next i
        g.DrawLines(cPen, sDspBuf)
        '===============================================================================
        aPen.Dispose()
        bPen.Dispose()
        cPen.Dispose()
    End Sub

    ''' <summary>
    ''' Maps the range index to plot bounds. Index 23 is ±20, and any index not listed leaves both
    ''' bounds at 0.
    ''' </summary>
    Private Sub cbxConfig_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxConfig.SelectedIndexChanged
        Dim fUpper, fLower As Single

        fUpper = 0.0 : fLower = 0.0
        Select Case cbxConfig.SelectedIndex
            Case 23
                fUpper = 20.0 : fLower = -20.0
            Case 0
                fUpper = 10.0 : fLower = -10.0
            Case 1
                fUpper = 5.0 : fLower = -5.0
            Case 2
                fUpper = 2.5 : fLower = -2.5
            Case 3
                fUpper = 1.25 : fLower = -1.25
            Case 4
                fUpper = 0.625 : fLower = -0.625
            Case 5
                fUpper = 0.3125 : fLower = -0.3125
            Case 6
                fUpper = 0.5 : fLower = -0.5
            Case 7
                fUpper = 0.05 : fLower = -0.05
            Case 8
                fUpper = 0.005 : fLower = -0.005
            Case 9
                fUpper = 1.0 : fLower = -1.0
            Case 10
                fUpper = 0.1 : fLower = -0.1
            Case 11
                fUpper = 0.01 : fLower = -0.01
            Case 12
                fUpper = 0.001 : fLower = -0.001
            Case 13
                fUpper = 20.0 : fLower = 0
            Case 14
                fUpper = 10.0 : fLower = 0
            Case 15
                fUpper = 5.0 : fLower = 0
            Case 16
                fUpper = 2.5 : fLower = 0
            Case 17
                fUpper = 1.25 : fLower = 0
            Case 18
                fUpper = 0.625 : fLower = 0
            Case 19
                fUpper = 1 : fLower = 0
            Case 20
                fUpper = 0.1 : fLower = 0
            Case 21
                fUpper = 0.01 : fLower = 0
            Case 22
                fUpper = 0.001 : fLower = 0
        End Select

        ' PlotData reads these text boxes as the top and bottom of the plot on every pass.
        tbxYup.Text = Convert.ToString(fUpper)
        tbxYdown.Text = Convert.ToString(fLower)

    End Sub

End Class
