Public Class Form1

    Public wTotalBoards As UShort
    Friend sCardInfo(32) As UniDAQ.IXUD_CARD_INFO
    Friend sDevInfo(32) As UniDAQ.IXUD_DEVICE_INFO
    Public sModelName As String = New String(" "c, 20)
    Private hEvent As Integer
    Private MyFuncAddr As UniDAQ.CallBackFun
    Private dwApcCount As UInteger
    Private bProcessing As Boolean
    Private bCloseAfterScan As Boolean
    Private dwDataNum As UInteger = 1000
    Private wRtn As UShort
    Private wBoardNo As UShort
    Private wChannels As UShort = 3
    ''' <summary>
    ''' Interleaved block of dwDataNum scans across wChannels: 1000 * 3 = 3000 samples, where sample
    ''' k of channel c sits at index k*3+c.
    ''' </summary>
    Private fRecoderBuf(dwDataNum * wChannels - 1) As Single
    Private fRecoderBufFlag As Object
    Private wFrontFlag As Integer = -1
    Private wRearFlag As Integer = -1
    ''' <summary>
    ''' The upper bound is wChannels, so 4 elements exist, but only indices 0 to 2 are filled and
    ''' StartAIScan is told to read wChannels of them.
    ''' </summary>
    Private wChannelList(wChannels) As UShort
    Private wConfigList(wChannels) As UShort

    Private Sub Form1_Load(ByVal sender As System.Object, _
                           ByVal e As System.EventArgs) _
                           Handles MyBase.Load
        '--- Global Variable Define -----------------
        Dim i As UShort
        ' Kept in a field so the delegate stays referenced while the driver can still call it.
        MyFuncAddr = New UniDAQ.CallBackFun(AddressOf MyApcFunction)

        '--- Initial UniDAQ Driver ------------------
        wRtn = UniDAQ.Ixud_DriverInit(wTotalBoards)
        If wRtn <> 0 Then
            MsgBox("Driver Initial Error!!Error Code:" & Str(wRtn))
            End
        End If
        ' With no board there is nothing to list or scan.
        If wTotalBoards = 0 Then
            btnActive.Enabled = False
            Exit Sub
        End If

        For i = 0 To wTotalBoards - 1
            '--- Get Card Informations --------------
            wRtn = UniDAQ.Ixud_GetCardInfo(i, sDevInfo(i), sCardInfo(i), sModelName)
            If wRtn <> 0 Then
                MsgBox("Get Card Information Err")
            End If
            '--- Add Card Module Name To CobBox -----
            cbxSelBoard.Items.Add(Str(i) & " " & sModelName)
        Next

        '--- Set Default Display --------------------
        cbxSelBoard.SelectedIndex = 0
    End Sub

    Private Sub cbxSelBoard_SelectedIndexChanged(ByVal sender As System.Object, _
                                                 ByVal e As System.EventArgs) _
                                                 Handles cbxSelBoard.SelectedIndexChanged
        '--- Global Variable Define -----------------
        Dim i As UShort

        '--- Update Existing Channels ---------------
        wBoardNo = cbxSelBoard.SelectedIndex
        cbxChannel0.Items.Clear()
        cbxChannel1.Items.Clear()
        cbxChannel2.Items.Clear()

        If sCardInfo(wBoardNo).wAIChannels > 0 Then
            For i = 0 To sCardInfo(wBoardNo).wAIChannels - 1
                cbxChannel0.Items.Add("Channel " & i.ToString)
                cbxChannel1.Items.Add("Channel " & i.ToString)
                cbxChannel2.Items.Add("Channel " & i.ToString)
            Next i
            cbxChannel0.SelectedIndex = 0
            cbxChannel1.SelectedIndex = 0
            cbxChannel2.SelectedIndex = 0
            cbxCardType.SelectedIndex = 0
            ' Index 1 is ±5 V. Setting it raises cbxConfig_SelectedIndexChanged, which fills
            ' tbxYup and tbxYdown for PlotData.
            cbxConfig.SelectedIndex = 1
        End If
        Me.Text = cbxSelBoard.Text & " Analog Input Pacer Scan Continuous Callback Demo"

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) _
                              Handles btnExit.Click
        ' Form1_FormClosing releases the driver.
        Me.Close()
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As System.Object, _
                                  ByVal e As System.Windows.Forms.FormClosingEventArgs) _
                                  Handles Me.FormClosing
        ' Closing the window during a scan stops it as STOP does, and the window closes once the
        ' loop has ended.
        If btnActive.Text <> "&ACTIVE" Then
            btnActive_Click(sender, e)
            bCloseAfterScan = True
            e.Cancel = True
        Else
            '--- Release UniDAQ Driver ------------------
            wRtn = UniDAQ.Ixud_DriverClose()
        End If
    End Sub

    Public Sub btnActive_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) _
                               Handles btnActive.Click

        '--- Global Variable Define -----------------
        Dim gr As Graphics
        Dim dwApcTemp As UInteger = 0

        '----------------------------------------
        wBoardNo = cbxSelBoard.SelectedIndex    'Get Active Board No
        ' The button caption is the run state. The polling loop below and the recursive calls on
        ' error both depend on it.
        If btnActive.Text = "&ACTIVE" Then      'ACTIVE Analog Input

            '--- Configuration For Analog Input ----
            wRtn = UniDAQ.Ixud_ConfigAI(wBoardNo, 2, CUInt(tbxBufSizeK.Text), cbxCardType.SelectedIndex, 0)
            ' The caption changes before any error check, so a recursive call on failure takes the
            ' STOP branch and undoes the start, and Exit Sub then ends this call.
            btnActive.Text = "&STOP"
            ' Keeps btnExit from closing the driver while a scan runs.
            btnExit.Enabled = False
            If wRtn > 0 Then
                MsgBox("AI Config Error!!Error Code:" & wRtn.ToString)
                btnActive_Click(sender, e)
                Exit Sub
            End If

            '--- Set a Event to do some Job at a certain interval ----------------------
            hEvent = 0
            ' Asks for a callback per 1000 * 3 = 3000 samples, matching the size of fRecoderBuf.
            wRtn = UniDAQ.Ixud_SetEventCallback(wBoardNo, 3, 1, hEvent, MyFuncAddr, (dwDataNum * wChannels))
            If wRtn <> 0 Then
                MsgBox("SetEventCallback Error" & wRtn.ToString)
                btnActive_Click(sender, e)
                Exit Sub
            End If

            '--- Initial AI Parameters -------------
            wFrontFlag = -1         ' wFrontFlag - Buffer last element.
            wRearFlag = -1          ' wRearFlag  - Buffer first element.
            wChannelList(0) = cbxChannel0.SelectedIndex
            wChannelList(1) = cbxChannel1.SelectedIndex
            wChannelList(2) = cbxChannel2.SelectedIndex
            wConfigList(0) = cbxConfig.SelectedIndex
            wConfigList(1) = cbxConfig.SelectedIndex
            wConfigList(2) = cbxConfig.SelectedIndex
            lblPoint.Text = dwDataNum & " Point"

            '--- Start Analog Input ----------------
            wRtn = UniDAQ.Ixud_StartAIScan(wBoardNo, wChannels, wChannelList, wConfigList, CSng(tbxSRate.Text), 0)
            If wRtn <> 0 Then
                MsgBox("Start AI Error!!Error Code:" & wRtn.ToString)
                btnActive_Click(sender, e)
            End If
        Else                                        'STOP button has been pressed
            btnActive.Text = "&ACTIVE"              'Change Button Text.
            btnExit.Enabled = True
            'Stop AI
            wRtn = UniDAQ.Ixud_StopAI(wBoardNo)
            If wRtn <> 0 Then
                MsgBox("Stop AI Error!!Error Code:" & wRtn.ToString)
            End If
            'Remove Event Callback Function
            wRtn = UniDAQ.Ixud_RemoveEventCallback(wBoardNo, 1)
        End If
        gr = pbxDisplay.CreateGraphics              'Create pbxDisplay Graphics

        '--- Monitor the Buffer Status, Keep the Program still Running ------------------
        While btnActive.Text <> "&ACTIVE"
            ' Several callbacks between polls give only one plot, of the latest buffer.
            If dwApcCount > dwApcTemp Then      'If APC Buffer - Count not same
                tbxAPC.Text = dwApcCount        'Update APC buffer
                PlotData(gr)                    'Plot data to ADI Display.
                dwApcTemp = dwApcCount          'Update Temp APC Monitor.
            End If
            ' Lets the STOP click and repaints be processed while this loop runs.
            Application.DoEvents()
        End While

        '--- If Application terminated ---------------------------
        '"&ACTIVE" button has been pressed - Stop AI
        gr.Dispose()
        If bCloseAfterScan Then Me.Close()
    End Sub

    ''' <summary>
    ''' Case numbers equal the item positions in cbxConfig, so reordering that list breaks this
    ''' mapping.
    ''' </summary>
    Private Sub cbxConfig_SelectedIndexChanged(ByVal sender As System.Object, _
                                               ByVal e As System.EventArgs) _
                                               Handles cbxConfig.SelectedIndexChanged
        '--- Global Variable Define -----------------
        Dim sYup As Single, sYdown As Single

        '--- Based on Config Assign Yup/Ydown -------
        sYup = 0    'Initial Value
        sYdown = 0  'Initial Value

        '--- Selected Unipolar and Bipolar Value. ---
        Select Case cbxConfig.SelectedIndex
            Case 23 'Bipolar +/- 20.0000(V)
                sYup = 20 : sYdown = -20
            Case 0 'Bipolar +/- 10.0000(V)
                sYup = 10 : sYdown = -10
            Case 1 'Bipolar +/-  5.0000(V)
                sYup = 5 : sYdown = -5
            Case 2 'Bipolar +/-  2.5000(V)
                sYup = 2.5 : sYdown = -2.5
            Case 3 'Bipolar +/-  1.2500(V)
                sYup = 1.25 : sYdown = -1.25
            Case 4 'Bipolar +/-  0.6250(V)
                sYup = 0.625 : sYdown = -0.625
            Case 5 'Bipolar +/-  0.3125(V)
                sYup = 0.3125 : sYdown = -0.3125
            Case 6 'Bipolar +/-  0.5000(V)
                sYup = 0.5 : sYdown = -0.5
            Case 7 'Bipolar +/-  0.0500(V)
                sYup = 0.05 : sYdown = -0.05
            Case 8 'Bipolar +/-  0.0050(V)
                sYup = 0.005 : sYdown = -0.005
            Case 9 'Bipolar +/-  1.0000(V)
                sYup = 1 : sYdown = -1
            Case 10 'Bipolar +/-  0.1000(V)
                sYup = 0.1 : sYdown = -0.1
            Case 11 'Bipolar +/-  0.0100(V)
                sYup = 0.01 : sYdown = -0.01
            Case 12 'Bipolar +/-  0.0010(V)
                sYup = 0.001 : sYdown = -0.001
            Case 13 'Unipolar 0 ~20.0000(V)
                sYup = 20 : sYdown = 0
            Case 14 'Unipolar 0 ~10.0000(V)
                sYup = 10 : sYdown = 0
            Case 15 'Unipolar 0 ~ 5.0000(V)
                sYup = 5 : sYdown = 0
            Case 16 'Unipolar 0 ~ 2.5000(V)
                sYup = 2.5 : sYdown = 0
            Case 17 'Unipolar 0 ~ 1.2500(V)
                sYup = 1.25 : sYdown = 0
            Case 18 'Unipolar 0 ~ 0.6250(V)
                sYup = 0.625 : sYdown = 0
            Case 19 'Unipolar 0 ~ 1.0000(V)
                sYup = 1 : sYdown = 0
            Case 20 'Unipolar 0 ~ 0.1000(V)
                sYup = 0.1 : sYdown = 0
            Case 21 'Unipolar 0 ~ 0.0100(V)
                sYup = 0.01 : sYdown = 0
            Case 22 'Unipolar 0 ~ 0.0010(V)
                sYup = 0.001 : sYdown = 0
        End Select

        tbxYup.Text = Convert.ToString(sYup)
        tbxYdown.Text = Convert.ToString(sYdown)
    End Sub

    ''' <summary>
    ''' Draws the three channels from the interleaved fRecoderBuf. X is the raw sample index, so
    ''' each channel spans the full width using every third x.
    ''' </summary>
    Private Sub PlotData(ByVal g As Graphics)
        '--- Global Variable Define -----------------
        Dim Pen1 As New Pen(Color.Red)
        Dim Pen2 As New Pen(Color.Black)
        Dim Pen3 As New Pen(Color.Blue)
        Dim Pendata(dwDataNum * wChannels - 1) As PointF
        ' (2999 / 3) - 1 = 998.67, which VB rounds to an upper bound of 999: 1000 points, one per
        ' scan.
        Dim Pendis1(((Pendata.GetUpperBound(0) / wChannels) - 1)) As PointF
        Dim spot As UShort
        Dim fX As Single
        Dim sY As Single

        For spot = Pendata.GetLowerBound(0) To Pendata.GetUpperBound(0)
            Pendata(spot).X = spot
            Pendata(spot).Y = fRecoderBuf(spot)
        Next

        ' 725 px / 3000 samples gives about 0.2417 px per sample.
        fX = pbxDisplay.Width / Pendata.Length
        ' Pixels per volt over 97% of the height. For ±5 V: 175 * 0.97 / 10 = 16.975.
        sY = CSng(pbxDisplay.Height * 0.97) / (CSng(tbxYup.Text) - CSng(tbxYdown.Text))

        For spot = 0 To Pendis1.Length - 1
            Pendis1(spot).X = Pendata(spot * wChannels + 0).X * fX
            ' Yup maps to y = 0 (top) and Ydown to 97% of the height.
            Pendis1(spot).Y = (Convert.ToSingle(tbxYup.Text) - Pendata(spot * wChannels + 0).Y) * sY
        Next
        ' Repaints the box to erase the previous traces. It must come before the first DrawLines,
        ' or the new red trace is wiped.
        pbxDisplay.Refresh()
        g.DrawLines(Pen1, Pendis1)


        For spot = 0 To Pendis1.Length - 1
            Pendis1(spot).X = Pendata(spot * wChannels + 1).X * fX
            Pendis1(spot).Y = (Convert.ToSingle(tbxYup.Text) - Pendata(spot * wChannels + 1).Y) * sY
        Next
        g.DrawLines(Pen2, Pendis1)

        For spot = 0 To Pendis1.Length - 1
            Pendis1(spot).X = Pendata(spot * wChannels + 2).X * fX
            Pendis1(spot).Y = (Convert.ToSingle(tbxYup.Text) - Pendata(spot * wChannels + 2).Y) * sY
        Next
        g.DrawLines(Pen3, Pendis1)

        Pen1.Dispose()
        Pen2.Dispose()
        Pen3.Dispose()
    End Sub

    ''' <summary>
    ''' Driver callback. bProcessing makes calls that arrive while a block is still being read do
    ''' nothing.
    ''' </summary>
    Public Sub MyApcFunction(ByVal Param As UInteger)
        If bProcessing = False Then
            bProcessing = True                                                          'Start APC
            '--- Get Analog Input Buffer From Pacer Scan mode ---------------------------
            wRtn = UniDAQ.Ixud_GetAIBuffer(wBoardNo, (dwDataNum * wChannels), fRecoderBuf)
            If wRtn <> 0 Then
                MsgBox("Get AI Buffer Error!!Error Code:" & wRtn.ToString)
            End If
            '--- Get Buffer Status ------------------------------------------------------
            wRtn = UniDAQ.Ixud_GetBufferStatus(wBoardNo, wBufStatus, dwBufDataNum)
            If wRtn <> 0 Then
                MsgBox("Get AI Buffer Error!!Error Code:" & wRtn.ToString)
            End If
            ' Status 1 is the only state treated as normal. Any other value stops the scan, on the
            ' form's thread as a STOP click does, and leaves later callbacks free to read.
            If wBufStatus <> 1 Then                                                     'Buffer Status not Normal
                MsgBox("Buffer have error!!!")
                btnActive.BeginInvoke(New MethodInvoker(Sub() If btnActive.Text <> "&ACTIVE" Then btnActive.PerformClick()))
                bProcessing = False
                Exit Sub
            End If
            ' The polling loop in btnActive_Click plots only when this count rises.
            dwApcCount = dwApcCount + 1                                                 'Increase APC Count
            bProcessing = False                                                         'Finish APC
        End If
    End Sub

    ''' <summary>
    ''' Filled by Ixud_GetBufferStatus in MyApcFunction.
    ''' </summary>
    Private dwBufDataNum As UInteger
    Private wBufStatus As UShort

End Class
