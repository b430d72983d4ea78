Public Class Form1

    ''' <summary>
    ''' Last driver return code; only the two Ixud_SetCounter calls check it before going on.
    ''' </summary>
    Dim wRtn As UShort
    Public wTotalBoards As UShort
    Dim sGetCardInfo As UniDAQ.IXUD_CARD_INFO
    Dim sGetDevInfo As UniDAQ.IXUD_DEVICE_INFO
    Friend sCardInfo() As UniDAQ.IXUD_CARD_INFO
    Friend sDevInfo() As UniDAQ.IXUD_DEVICE_INFO
    Dim sSelDevInfo As UniDAQ.IXUD_DEVICE_INFO
    Dim sSelCardInfo As UniDAQ.IXUD_CARD_INFO
    Dim wBoardNo As UShort
    Public szModelName As String = New String(" "c, 20)

    Dim wSetDioMode As UShort
    Dim wDirectorDioMode As UInteger
    Dim wCounter, wMode As Integer


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' wTotalBoards is read right after this call as the number of boards found, so the driver
        ' fills it in.
        wRtn = UniDAQ.Ixud_DriverInit(wTotalBoards)
        ' With no board there is no counter to drive.
        If wTotalBoards = 0 Then
            btnActive.Enabled = False
            btnExit.Enabled = False
            Exit Sub
        End If

        ' Both arrays are indexed by board number, and the combo box items are added in the same
        ' order, so a combo index can be used directly as a board number.
        ReDim sCardInfo(wTotalBoards - 1)
        ReDim sDevInfo(wTotalBoards - 1)
        For i As UShort = 0 To wTotalBoards - 1
            wRtn = UniDAQ.Ixud_GetCardInfo(i, sGetDevInfo, sGetCardInfo, szModelName)
            ' A model name of "0" is treated as a failed read, but the board still gets an entry
            ' so that indexes stay aligned.
            If szModelName <> "0" Then
                cbxBoardNo.Items.Add(Str(i) & ": " & szModelName)
            Else
                cbxBoardNo.Items.Add(Str(i) & ": Err Device")
            End If

            sDevInfo(i) = sGetDevInfo
            sCardInfo(i) = sGetCardInfo
        Next

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        ' Stops both counters used for PWM; wBoardNo stays 0 until a board is selected.
        wRtn = UniDAQ.Ixud_DisableCounter(wBoardNo, 0)
        wRtn = UniDAQ.Ixud_DisableCounter(wBoardNo, 1)
        Me.Text = "PWM Disable"
    End Sub

    Private Sub btnActive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActive.Click

        Dim Ncount1, Ncount2 As Long
        Dim fOsc As Single

        If cbxBoardNo.SelectedIndex = -1 Then
            MsgBox("Please Selected a Board!!!")
            Exit Sub
        End If
        ' Also set on selection change; re-read here so the board in use matches the box.
        wBoardNo = CUShort(cbxBoardNo.SelectedIndex)

        fOsc = 80000.0F     '80 kHz
        ' Both boxes must hold numbers, and the frequency at most fOsc, so that a period is at
        ' least one count.
        If Not IsNumeric(tbxFrequency.Text) OrElse Not IsNumeric(tbxDuty.Text) OrElse CSng(tbxFrequency.Text) <= 0 OrElse CSng(tbxFrequency.Text) > fOsc Then
            MsgBox("Frequency or Duty Error!!")
            Exit Sub
        End If

        'Get No. Count
        wCounter = 0
        wMode = 3
        ' Counter 0 in mode 3 sets the period in ticks of fOsc, for example 80000 / 1000 Hz = 80
        ' counts, or 80000 / 3000 = 26.67, which CInt rounds to 27.
        Ncount1 = CInt(fOsc / CSng(tbxFrequency.Text))
        wRtn = UniDAQ.Ixud_SetCounter(wBoardNo, CUShort(wCounter), CUShort(wMode), CUInt(Ncount1))
        If wRtn <> 0 Then
            MsgBox("Set Counter Error!!Error Code:" & wRtn.ToString)
            Exit Sub
        End If

        wCounter = 1
        wMode = 1

        ' Counter 1 in mode 1 sets the high time as a share of the period, for example 25 % of 80
        ' = 20 counts.
        Ncount2 = CType(Ncount1 * (CSng(tbxDuty.Text) * 0.01), Long)
        wRtn = UniDAQ.Ixud_SetCounter(wBoardNo, CUShort(wCounter), CUShort(wMode), CUInt(Ncount2))
        If wRtn <> 0 Then
            MsgBox("Set Counter Error!!Error Code:" & wRtn.ToString)
            Exit Sub
        End If

        ' Shows the values after rounding: 27 counts gives 80000 / 27 ≈ 2962.96 Hz instead of
        ' 3000.
        Me.Text = "PWM Enable [" & fOsc / Ncount1 & " Hz," & (CSng(Ncount2) / CSng(Ncount1)) * 100.0F & " %]"

    End Sub

    Private Sub cbxBoardNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxBoardNo.SelectedIndexChanged
        wBoardNo = CUShort(cbxBoardNo.SelectedIndex)
        ' Copies the chosen board's device and card info from the arrays filled at load.
        sSelDevInfo = sDevInfo(wBoardNo)
        sSelCardInfo = sCardInfo(wBoardNo)
        Me.Text = cbxBoardNo.Text + " PWM Output Sample Program"
    End Sub

End Class
