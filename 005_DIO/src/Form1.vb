Public Class Form1

    Dim wRtn As UShort
    Public wTotalBoards As UShort       ''Total installed boards in the system

    Dim sGetCardInfo As IXUD_CARD_INFO      ''structure that stores the card information.
    Dim sGetDevInfo As IXUD_DEVICE_INFO     ''structure that store device information retrun from register card function
    Friend sCardInfo() As IXUD_CARD_INFO    ''Array of structure for device card information.
    Friend sDevInfo() As IXUD_DEVICE_INFO   ''Array of structure for device information.

    Dim wBoardNo As UShort                  ''Board number for select board.

    Public sModelName As New String(" "c, 20)

    Dim mpbo() As PictureBox        ''output bit PictureBox image
    Dim mpbof(31) As Boolean        ''output bit on/off flag
    Dim mpbi() As PictureBox        ''input bit PictureBox image in Bit Wise 

    Dim mrbSetDio() As RadioButton     ''Radion Button for selected Digital out input mode
    Dim wSetDioMode As UShort       ''wSetDioMode = 0 : 32 channel mode , wSetDioMode = 1 : 4 x 8 channels mode
    Dim wDirectorDioMode As UInteger   ''wDirectorDioMode = 0 : OUTPUT , wDirectorDioMode = 1 : INPUT


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As UShort
        Dim s As Int16

        ''Register all card(Driver) in the system
        wRtn = Ixud_DriverInit(wTotalBoards)

        ''Declare arrray by total installed board number
        ReDim sCardInfo(wTotalBoards - 1)
        ReDim sDevInfo(wTotalBoards - 1)

        ''Get all board information and show board type for the select board.
        For i = 0 To wTotalBoards - 1
            wRtn = Ixud_GetCardInfo(i, sGetDevInfo, sGetCardInfo, sModelName)
            If sModelName <> "0" Then
                ' The list index must equal the board number, since SelectedIndex is later passed
                ' to the driver as the board number. So every board gets an entry, even an error
                ' device.
                cbxSelectBoard.Items.Add(Str(i) & ": " & sModelName)
            Else
                cbxSelectBoard.Items.Add(Str(i) & ": Err Device")
            End If
            sDevInfo(i) = sGetDevInfo
            sCardInfo(i) = sGetCardInfo
        Next

        ''Get Picture Box pbOut() and pbIn() of array image by Group
        mpbo = getControlArray(gbxOutput, "pbOut", "")
        mpbi = getControlArray(gbxInput, "pbIn", "")

        For s = 1 To 32
            mpbo(s).Image = My.Resources.gray
            mpbi(s).Image = My.Resources.gray
            ' Disabled boxes raise no Click, so outputs can only change after Active has checked
            ' that a board is selected.
            mpbo(s).Enabled = False
            mpbof(s - 1) = False
            mpbi(s).Enabled = False
            mpbo(s).SizeMode = PictureBoxSizeMode.StretchImage
            mpbi(s).SizeMode = PictureBoxSizeMode.StretchImage

            ''Click Output Picture Box Image for High/Low
            AddHandler mpbo(s).Click, AddressOf Me.SignalOutput

        Next

    End Sub

    Private Sub SignalOutput(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim out_dat As UInt32           '' Out put bit result
        Dim twbitn As Int16
        Dim i As UShort
        ' Remove(0, 5) strips the "pbOut" prefix and leaves the bit number 1 to 32. This handler
        ' is only attached to output boxes, so the prefix is always five characters.
        twbitn = CShort(CType(sender, PictureBox).Name.Remove(0, 5))

        '' Set Output Image and On/Off Flag by current status
        mpbof(twbitn - 1) = Not (mpbof(twbitn - 1))
        If mpbof(twbitn - 1) = False Then
            mpbo(twbitn).Image = My.Resources.gray
        Else
            mpbo(twbitn).Image = My.Resources.red
        End If

        ''Calculate the output bit result
        out_dat = 0
        ' Flag i becomes bit i of the output word. For example, lighting pbOut1 and pbOut3 gives 1
        ' + 4 = 5.
        For i = 0 To sCardInfo(cbxSelectBoard.SelectedIndex).wDIOPortWidth - 1

            If mpbof(i) Then
                out_dat = out_dat Or Math.Pow(2, i)
            End If

        Next i

        ''Make sure the user select DIO port #
        If (cbxOutput.SelectedIndex >= 0) Then
            ' With no output port selected, the image and flag still toggle, but nothing is
            ' written.
            Ixud_WriteDO(cbxSelectBoard.SelectedIndex, cbxOutput.SelectedIndex, out_dat)
        End If

        Exit Sub

    End Sub

    Private Sub cbxSelectBoard_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxSelectBoard.SelectedIndexChanged
        Dim i As UShort             ''Loop counter
        Dim maxplen As UShort

        ''Get the select board number and remove all DIO port item
        cbxOutput.Items.Clear()
        cbxInput.Items.Clear()
        wBoardNo = cbxSelectBoard.SelectedIndex

        ''Get Max DIO port number from input and output port
        If sCardInfo(wBoardNo).wDIPorts > sCardInfo(wBoardNo).wDOPorts Then
            maxplen = sCardInfo(wBoardNo).wDIPorts
        Else
            maxplen = sCardInfo(wBoardNo).wDOPorts
        End If

        ''Add out port by select board
        If (sCardInfo(wBoardNo).wDIOPorts + sCardInfo(wBoardNo).wDOPorts) > 0 Then
            ' Output ports are numbered from 0 across DIO and DO ports. The guard skips boards
            ' with none.
            For i = 0 To (sCardInfo(wBoardNo).wDIOPorts + sCardInfo(wBoardNo).wDOPorts - 1)
                cbxOutput.Items.Add("Port " & Str(i))
            Next

            cbxOutput.SelectedIndex = 0
        End If

        ''Add Input port by select board
        If (sCardInfo(wBoardNo).wDIOPorts + sCardInfo(wBoardNo).wDIPorts) > 0 Then
            For i = 0 To (sCardInfo(wBoardNo).wDIOPorts + sCardInfo(wBoardNo).wDIPorts - 1)
                cbxInput.Items.Add("Port " & Str(i))
            Next
        End If

        If cbxOutput.Items.Count > 0 Then cbxOutput.SelectedIndex = 0
        If cbxInput.Items.Count > 0 Then cbxInput.SelectedIndex = 0

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        '' Release Drive and close program
        wRtn = Ixud_DriverClose()
        Me.Close()


    End Sub

    Private Sub btnActive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActive.Click
        Dim i As UShort

        ''Must be Selected a Board
        If cbxSelectBoard.SelectedIndex = -1 Then
            MsgBox("Please Selected a Board!!!")
            Exit Sub
        End If

        ''Active and stop signal input port data
        If btnActive.Text = "&Stop" Then
            Timer1.Enabled = False
            ' Exit is disabled while polling so the driver cannot be closed while the timer still
            ' reads from it.
            btnExit.Enabled = True
            btnActive.Text = "&Active"
            ' This assumes the port width is at most 32, the number of indicator boxes.
            For i = 1 To sCardInfo(wBoardNo).wDIOPortWidth
                mpbo(i).Enabled = False
                mpbi(i).Enabled = False

            Next
        Else
            btnActive.Text = "&Stop"
            For i = 1 To sCardInfo(wBoardNo).wDIOPortWidth
                mpbo(i).Enabled = True
                mpbi(i).Enabled = True
            Next

            If sCardInfo(wBoardNo).wDIOPorts + sCardInfo(wBoardNo).wDIPorts > 0 Then
                Timer1.Enabled = True
            End If

            btnExit.Enabled = False

            If sCardInfo(wBoardNo).wDIOPorts > 1 Then

                ''Set DIO port by 8 bit or 32 bit mode
                wRtn = Ixud_SetDIOModes32(wBoardNo, 1 << cbxOutput.SelectedIndex)
            End If


        End If
        Exit Sub

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Dim in_dat As UInt32
        Dim i As UShort

        ''read the input bit source data and output bit
        If cbxInput.SelectedIndex >= 0 Then
            wRtn = Ixud_ReadDI(wBoardNo, cbxInput.SelectedIndex, in_dat)


            For i = 1 To sCardInfo(wBoardNo).wDIOPortWidth
                ' Bit i - 1 of the input word lights box i. For example, reading 5 lights pbIn1
                ' and pbIn3.
                If in_dat And 2 ^ (i - 1) Then
                    mpbi(i).Image = My.Resources.red
                Else
                    mpbi(i).Image = My.Resources.gray
                End If
            Next
            System.Windows.Forms.Application.DoEvents()
        End If

        Exit Sub

    End Sub


End Class
