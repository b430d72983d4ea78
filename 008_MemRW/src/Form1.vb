Public Class Form1


    '-------------------------------------------------------
    'Variables
    '-------------------------------------------------------
    Dim wRtn As UShort
    Public wTotalBoards As UShort              'store numbers of DAQ card
    Dim sGetCardInfo As IXUD_CARD_INFO      'for polling card's information
    Dim sGetDevInfo As IXUD_DEVICE_INFO     'for polling card's information
    Friend sCardInfo() As IXUD_CARD_INFO     'array for motherboard devices
    Friend sDevInfo() As IXUD_DEVICE_INFO   'array for motherboard devices
    Dim wBoardNo As UShort                  'for board selected
    Public sModelName As String = New String(" "c, 20)

    'Variables for Digital I/O
    Dim mpbo() As PictureBox
    Dim mpbof(31) As Boolean
    Dim mpbi() As PictureBox
    Dim mrbSetDio() As RadioButton
    'Variables for Digital I/O Setting
    Dim wSetDioMode As UShort               'for setting mode of DIO
    Dim wDirectorDioMode As UInteger        'for direction of DIO

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        wRtn = Ixud_DriverInit(wTotalBoards)
        Dim wIndex As Integer

        ReDim sCardInfo(0 To wTotalBoards - 1)
        ReDim sDevInfo(0 To wTotalBoards - 1)

        'Load board list
        For wIndex = 0 To wTotalBoards - 1
            wRtn = Ixud_GetCardInfo(wIndex, sGetDevInfo, sGetCardInfo, sModelName)
            If sModelName <> "0" Then
                cbxSelectBoard.Items.Add(Str(wIndex) + ": " + sModelName)
            Else
                ' Still added when the name reads "0", so list positions keep matching board
                ' numbers.
                cbxSelectBoard.Items.Add(Str(wIndex) + ": " + "Err Device")
            End If
            'Card Name Information
            sDevInfo(wIndex) = sGetDevInfo
            sCardInfo(wIndex) = sGetCardInfo
        Next

        'Combo Box Default Selection
        cbxSize.SelectedIndex = 0
    End Sub

    Private Sub cbxSelectBoard_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxSelectBoard.SelectedIndexChanged
        ' The list was filled in board order from 0, so the selected index is the board number.
        wBoardNo = cbxSelectBoard.SelectedIndex
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Form1_FormClosed closes the driver.
        Me.Close()
    End Sub

    Private Sub Form1_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' However the window is closed, the driver is closed with it.
        wRtn = Ixud_DriverClose()
    End Sub

    Private Sub btnWrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWrite.Click

        ' wBoardNo is 0 until a board is picked, so the index is checked instead.
        If cbxSelectBoard.SelectedIndex = -1 Then
            MsgBox("Please Selected a Board!!!")
        ElseIf Not IsNumeric(tbxOffset.Text) OrElse Not IsNumeric("&h" + tbxWrite.Text) Then
            MsgBox("Please Input an Offset and a Hex Value!!!")
        Else
            ' The "&h" prefix makes the typed text read as hexadecimal, so "1F" writes 31.
            wRtn = Ixud_WriteMemory(wBoardNo, tbxOffset.Text, cbxSize.Text, "&h" + tbxWrite.Text)
            If wRtn <> 0 Then
                MsgBox("Error " + Str(wRtn))
                Return
            End If
        End If
    End Sub

    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        Dim dwValue As UInteger

        If cbxSelectBoard.SelectedIndex = -1 Then
            MsgBox("Please Selected a Board!!!")
            Return
        ElseIf Not IsNumeric(tbxOffset.Text) Then
            MsgBox("Please Input an Offset!!!")
            Return
        Else
            wRtn = Ixud_ReadMemory(wBoardNo, tbxOffset.Text, cbxSize.Text, dwValue)
            If wRtn <> 0 Then
                MsgBox("Error " + Str(wRtn))
                Return
            End If
        End If

        ' Hex adds no leading zeros, so 10 shows as "0xA".
        tbxRead.Text = "0x" + Hex(dwValue)
    End Sub
End Class
