' Initializes the UniDAQ driver, lists the boards and their ports, and runs a repeated pacer
' capture of 32 digital input samples on the chosen port, showing them in hex. Load fills the
' board list, and choosing a board fills its port list. The ACTIVE button's text is the capture
' state: its handler loops while the text is not "&ACTIVE", and DoEvents lets STOP or a window
' close re-enter the handler and flip that text. A close during capture sets bCloseAfterScan, so
' the loop's end closes the form and then the driver.
Option Strict Off
Option Explicit On

Public Class Form1
    '------------------------------------------------------------------------
    Dim wRtn As UInt16
    Public wTotalBoards As UInt16
    ''' <summary>
    ''' Board tables have 33 slots (0 to 32), indexed by board number; Load fills them and port
    ''' selection reads them.
    ''' </summary>
    Friend sCardInfo(32) As UniDAQ.IXUD_CARD_INFO
    Friend sDevInfo(32) As UniDAQ.IXUD_DEVICE_INFO

    Dim wBoardNo As UInt16
    ''' <summary>
    ''' Reused for each board; its value after each Ixud_GetCardInfo call becomes that board's list
    ''' text.
    ''' </summary>
    Public sModelName As String = New String(" "c, 20)
    Dim MAX_DATA_NUM As UInt32 = 512
    ''' <summary>
    ''' Holds 512 entries, of which each pass reads and shows only the first 32.
    ''' </summary>
    Dim dwDIBuf(MAX_DATA_NUM - 1) As UInt32
    ''' <summary>
    ''' Set only by Form1_FormClosing, and read once the capture loop ends.
    ''' </summary>
    Dim bCloseAfterScan As Boolean

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Initial Driver
        wRtn = UniDAQ.Ixud_DriverInit(wTotalBoards)
        ' Any nonzero code is failure, and End stops the application at once.
        If wRtn <> 0 Then
            MsgBox("Driver Initial Error!!Error Code:" + Str(wRtn))
            End
        End If
        ' With no board there is nothing to list or capture.
        If wTotalBoards = 0 Then
            btnActive.Enabled = False
            Exit Sub
        End If
        'Get Card information
        For i As UInt16 = 0 To wTotalBoards - 1
            wRtn = UniDAQ.Ixud_GetCardInfo(i, sDevInfo(i), sCardInfo(i), sModelName)
            If wRtn <> 0 Then MsgBox("Get Card Information Err")

            ' Boards are added in number order, so a list index equals its board number.
            cbxSelBoard.Items.Add(Str(i) + " " + sModelName)
        Next i
        'select the firsy board
        cbxSelBoard.SelectedIndex = 0

    End Sub
    
    Private Sub cbxSelBoard_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxSelBoard.SelectedIndexChanged
        Dim wTotalPorts As UInt16
        wBoardNo = cbxSelBoard.SelectedIndex
        cbxPort.Items.Clear()
        ' Zero ports leaves the port list empty with no selection.
        wTotalPorts = sCardInfo(wBoardNo).wDIOPorts + sCardInfo(wBoardNo).wDIPorts
        If wTotalPorts > 0 Then
            For i As UInt16 = 0 To wTotalPorts - 1
                cbxPort.Items.Add("Port " + i.ToString)
            Next i
            cbxPort.SelectedIndex = 0
        End If
        Me.Text = cbxSelBoard.Text + " Digital Input Pacer Program"
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        ' Form1_FormClosing closes the driver.
        Me.Close()

    End Sub

    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing the window during a capture stops it as STOP does, and the window closes once the
        ' loop has ended; otherwise the driver is closed with the window.
        If btnActive.Text <> "&ACTIVE" Then
            ' The button reads "&STOP" here, so this call only restores it to "&ACTIVE";
            ' cancelling keeps the window open until the running pass finishes.
            btnActive_Click(sender, e)
            bCloseAfterScan = True
            e.Cancel = True
        Else
            UniDAQ.Ixud_DriverClose()
        End If
    End Sub

    Private Sub btnActive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActive.Click
        Dim dwItemsPerLine As UInt32 = 8
        Dim dwLoop As UInt32
        wBoardNo = cbxSelBoard.SelectedIndex
        If btnActive.Text = "&ACTIVE" Then
            btnActive.Text = "&STOP"
            ' Exit stays disabled while capturing; 0 converts to False under Option Strict Off.
            btnExit.Enabled = 0
            ' The text is checked once per pass, so a STOP ends the loop only after the current
            ' pass.
            While btnActive.Text <> "&ACTIVE"
                lstDIData.Items.Clear()
                ' The rate box is multiplied by 1000, so "10" asks for 10000; the 32 matches the
                ' count read below.
                wRtn = UniDAQ.Ixud_StartDI(wBoardNo, cbxPort.SelectedIndex, 0, CSng(tbxSRate.Text) * 1000.0, 32)
                If wRtn <> 0 Then
                    MsgBox("Start AI Error!!Error Code:" + wRtn.ToString)
                    ' The button reads "&STOP" here, so this call takes the Else branch and the
                    ' loop ends without reading a capture that never started.
                    btnActive_Click(sender, e)
                    Continue While
                End If
                wRtn = UniDAQ.Ixud_GetDIBufferH(wBoardNo, cbxPort.SelectedIndex, 32, dwDIBuf)
                If wRtn <> 0 Then
                    MsgBox("Get DI Buffer Error!!Error Code:" + wRtn.ToString)
                    ' Only a running capture is stopped, so a second error in the pass starts none.
                    If btnActive.Text <> "&ACTIVE" Then btnActive_Click(sender, e)
                End If
                ' Stop runs even after a read error, so each started capture is stopped.
                wRtn = UniDAQ.Ixud_StopDI(wBoardNo, cbxPort.SelectedIndex)
                If wRtn <> 0 Then
                    MsgBox("Stop DI Error!!Error Code:" + wRtn.ToString)
                    If btnActive.Text <> "&ACTIVE" Then btnActive_Click(sender, e)
                End If

                ' 32 / 8 - 1 = 3, so the 32 samples read are shown as 4 lines of 8.
                For dwLoop = 0 To 32 / dwItemsPerLine - 1
                    'display data
                    With lstDIData.Items

                        ' Each entry shows its index in 4 digits and its value in 8 lowercase hex
                        ' digits, so sample 9 holding 255 appears as "[0009]0x000000ff"; line
                        ' dwLoop = 1 covers samples 8 to 15.
                        .Add("[" + CStr(dwLoop * dwItemsPerLine + 0).PadLeft(4, "0"c) + "]0x" + Convert.ToString(dwDIBuf(dwLoop * dwItemsPerLine + 0), 16).PadLeft(8, "0"c) + "  [" + CStr(dwLoop * dwItemsPerLine + 1).PadLeft(4, "0"c) + "]0x" + Convert.ToString(dwDIBuf(dwLoop * dwItemsPerLine + 1), 16).PadLeft(8, "0"c) + "  [" + CStr(dwLoop * dwItemsPerLine + 2).PadLeft(4, "0"c) + "]0x" + Convert.ToString(dwDIBuf(dwLoop * dwItemsPerLine + 2), 16).PadLeft(8, "0"c) + "  [" + CStr(dwLoop * dwItemsPerLine + 3).PadLeft(4, "0"c) + "]0x" + Convert.ToString(dwDIBuf(dwLoop * dwItemsPerLine + 3), 16).PadLeft(8, "0"c) + "  [" + CStr(dwLoop * dwItemsPerLine + 4).PadLeft(4, "0"c) + "]0x" + Convert.ToString(dwDIBuf(dwLoop * dwItemsPerLine + 4), 16).PadLeft(8, "0"c) + "  [" + CStr(dwLoop * dwItemsPerLine + 5).PadLeft(4, "0"c) + "]0x" + Convert.ToString(dwDIBuf(dwLoop * dwItemsPerLine + 5), 16).PadLeft(8, "0"c) + "  [" + CStr(dwLoop * dwItemsPerLine + 6).PadLeft(4, "0"c) + "]0x" + Convert.ToString(dwDIBuf(dwLoop * dwItemsPerLine + 6), 16).PadLeft(8, "0"c) + "  [" + CStr(dwLoop * dwItemsPerLine + 7).PadLeft(4, "0"c) + "]0x" + Convert.ToString(dwDIBuf(dwLoop * dwItemsPerLine + 7), 16).PadLeft(8, "0"c))
                    End With
                    ' Handles pending clicks and closes, the only way the loop ends without an
                    ' error.
                    Application.DoEvents()

                Next dwLoop
            End While
            ' The button now reads "&ACTIVE", so this close reaches the driver-closing branch.
            If bCloseAfterScan Then Me.Close()
        Else
            ' Restoring the text is what ends a loop still running in an outer call of this
            ' handler.
            btnActive.Text = "&ACTIVE"
            btnExit.Enabled = True
        End If

    End Sub
End Class
