''' <summary>
''' Checks the PWM form by picking a board, setting frequency and duty, and clicking its buttons,
''' then comparing the counter settings printed to the console and the window title. Starting PWM
''' sets counter 0 with a period count and counter 1 with a duty count taken from it, and btnExit
''' disables both. Failed starts are checked through their message boxes and by nothing being
''' printed.
''' </summary>
Public Class TMC12PWMTests
    <Fact>
    Public Sub PickingABoard_SetsTheTitle()
        Using f As TMC12PWM.Form1 = Open(Of TMC12PWM.Form1)()
            Dim boards As ComboBox = Ctl(Of ComboBox)(f, "cbxBoardNo")
            Assert.Equal(2, boards.Items.Count)
            ' Selecting a board puts its list text, followed by the program name, into the title.
            boards.SelectedIndex = 1
            Assert.Equal(" 1: DIO-CT Digital I/O Counter PWM Output Sample Program", f.Text)
        End Using
        Using f As TMC12PWM.Form1 = OpenWithNoBoard(Of TMC12PWM.Form1)()
            Assert.Equal(0, Ctl(Of ComboBox)(f, "cbxBoardNo").Items.Count)
            Assert.False(Ctl(Of Button)(f, "btnActive").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub StartPWM_SetsBothCountersFromFrequencyAndDuty()
        Using f As TMC12PWM.Form1 = Open(Of TMC12PWM.Form1)()
            Ctl(Of ComboBox)(f, "cbxBoardNo").SelectedIndex = 0
            ' With the default 1000 Hz and 10 %, 80000 / 1000 gives the period count 80, and 10 %
            ' of it gives the duty count 8.
            Assert.Equal("Board 0 counter 0 mode 3 count 80" & vbLf & "Board 0 counter 1 mode 1 count 8" & vbLf, Printed(Sub() Click(f, "btnActive")))
            Assert.Equal("PWM Enable [1000 Hz,10 %]", f.Text)
            ' 80000 / 3000 Hz rounds to 27 counts and 27 * 25 % to 7, so the title tells the rate they give.
            Ctl(Of TextBox)(f, "tbxFrequency").Text = "3000"
            Ctl(Of TextBox)(f, "tbxDuty").Text = "25"
            Assert.Equal("Board 0 counter 0 mode 3 count 27" & vbLf & "Board 0 counter 1 mode 1 count 7" & vbLf, Printed(Sub() Click(f, "btnActive")))
            ' The title is worked back from the counts: 80000 / 27 = 2962.963 Hz and 7 / 27 =
            ' 25.92593 %.
            Assert.Equal("PWM Enable [2962.963 Hz,25.92593 %]", f.Text)
        End Using
    End Sub

    <Fact>
    Public Sub StartPWM_WithNoBoardOrABadFrequency_SaysSoAndSetsNoCounter()
        Using f As TMC12PWM.Form1 = Open(Of TMC12PWM.Form1)()
            Dim shown As New List(Of String)
            Dim frequency As TextBox = Ctl(Of TextBox)(f, "tbxFrequency")
            ' Printed wraps every click, so an empty result shows that no refused start set a
            ' counter.
            Assert.Equal("", Printed(Sub()
                                         shown.AddRange(Messages(Sub() Click(f, "btnActive")))
                                         Ctl(Of ComboBox)(f, "cbxBoardNo").SelectedIndex = 0
                                         ' Both an empty and a zero frequency are refused with the
                                         ' same message.
                                         For Each text As String In {"", "0"}
                                             frequency.Text = text
                                             shown.AddRange(Messages(Sub() Click(f, "btnActive")))
                                         Next
                                     End Sub))
            Assert.Equal({"Please Selected a Board!!!", "Frequency or Duty Error!!", "Frequency or Duty Error!!"}, shown)
            Assert.Equal(" 0: MF-8AI2AO Multi-function PWM Output Sample Program", f.Text)
        End Using
    End Sub

    <Fact>
    Public Sub StopPWM_DisablesBothCounters()
        Using f As TMC12PWM.Form1 = Open(Of TMC12PWM.Form1)()
            Ctl(Of ComboBox)(f, "cbxBoardNo").SelectedIndex = 1
            ' A disabled line is printed for each counter, in counter order.
            Assert.Equal("Board 1 counter 0 disabled" & vbLf & "Board 1 counter 1 disabled" & vbLf, Printed(Sub() Click(f, "btnExit")))
            Assert.Equal("PWM Disable", f.Text)
        End Using
    End Sub
End Class
