' Opens the UniDAQ driver on load, reads card information for each board found and lets the user
' write a current to an analog output channel, either as a decimal value or as a raw hex code.
' Load fills the board list and selects its first entry, which triggers the board handler to list
' that board's AO channels and enable the output buttons. Both output handlers share the board
' number, card info and selected channel. Exit closes the driver before ending the program.
Option Strict Off
Option Explicit On
Public Class frm_AO
    Inherits System.Windows.Forms.Form
    Dim wRtn As UShort
    Public wTotalBoards As UShort
    ''' <summary>
    ''' Indexed by board number and filled in Load; (32) gives 33 slots, 0 through 32.
    ''' </summary>
    Dim sCardInfo(32) As UniDAQ.IXUD_CARD_INFO
    Dim sDevInfo(32) As UniDAQ.IXUD_DEVICE_INFO
    Dim wBoardNo As UShort
    Public sModelName As New String(" "c, 20) ' allocate string space


    Private Sub cbxBoardNo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbxBoardNo.SelectedIndexChanged
        Dim i As Short
        ' The list index equals the board number because Load adds boards in order from 0.
        wBoardNo = cbxBoardNo.SelectedIndex
        cbxAOCh.Items.Clear()
        Me.Text = cbxBoardNo.Text + " Analog Output"

        If sCardInfo(wBoardNo).wAOChannels > 0 Then
            For i = 0 To sCardInfo(wBoardNo).wAOChannels - 1
                cbxAOCh.Items.Add("Channel " + Str(i))
            Next
            cbxAOCh.SelectedIndex = 0
            Me.Text = cbxBoardNo.Text + " Analog Output Demo"
        Else
            MsgBox("None AO Channel")
        End If
        ' The outputs need a channel; the driver stays open, so that another board can be picked.
        cmdActive.Enabled = cbxAOCh.Items.Count > 0
        OutputHex.Enabled = cmdActive.Enabled

    End Sub

    Private Sub cmdActive_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdActive.Click
        If Not IsNumeric(tbxAOVal.Text) Then
            MsgBox("Please Input a Number!!!")
            Exit Sub
        End If
        wBoardNo = cbxBoardNo.SelectedIndex
        ' Initialize Argunment
        wRtn = UniDAQ.Ixud_ConfigAO(wBoardNo, cbxAOCh.SelectedIndex, cbxAOCfg.SelectedIndex + 16)
        wRtn = UniDAQ.Ixud_WriteAOCurrent(wBoardNo, cbxAOCh.SelectedIndex, CSng(tbxAOVal.Text))
    End Sub

    Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click

        UniDAQ.Ixud_DriverClose()

        End

    End Sub

    Private Sub frm_AO_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim iCount As Short

        wRtn = UniDAQ.Ixud_DriverInit(wTotalBoards)
        If wRtn <> 0 Then
            MsgBox("Driver Initial Error!!Error Code:" & Str(wRtn))
            End
        End If
        ' With no board there is nothing to output to.
        If wTotalBoards = 0 Then
            cmdActive.Enabled = False
            OutputHex.Enabled = False
            Exit Sub
        End If
        For iCount = 0 To wTotalBoards - 1

            ' A failed read only shows a message; the board is still listed.
            wRtn = UniDAQ.Ixud_GetCardInfo(iCount, sDevInfo(iCount), sCardInfo(iCount), sModelName)

            If wRtn <> 0 Then
                MsgBox("Get Card Information Err")
            End If
            cbxBoardNo.Items.Add(Str(iCount) & " " & sModelName)
        Next
        ' Setting SelectedIndex fires cbxBoardNo_SelectedIndexChanged, which fills the channel
        ' list.
        cbxBoardNo.SelectedIndex = 0
    End Sub
    Private Sub OutputHex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutputHex.Click
        ' The "&h" prefix makes IsNumeric and CLng read the text as hex, so "FF" becomes 255.
        If Not IsNumeric("&h" & tbxAOValH.Text) Then
            MsgBox("Please Input a Hex Number!!!")
            Exit Sub
        End If
        ' Uses wBoardNo from the last board selection.
        wRtn = UniDAQ.Ixud_WriteAOCurrentH(wBoardNo, cbxAOCh.SelectedIndex, CLng("&h" & tbxAOValH.Text))
    End Sub
End Class
