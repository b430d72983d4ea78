''' <summary>
''' Drives the continuous, callback-fed AI scan window through the UniDAQ module: the start-up
''' lists, a scan plotted block by block until STOP, a driver refusal, a buffer overflow and
''' closing. A scan runs between two clicks of btnActive, and the first click returns only after the
''' second has stopped it, so each test that starts a scan arranges its end first: here a WinForms
''' timer clicks STOP from the message loop that the first click keeps running.
''' </summary>
Public Class AIPacerContCallTests
    <Fact>
    Public Sub Start_ListsBoardsAndChannelsOfBoard0()
        Using f As AIPacerContCall.Form1 = Open(Of AIPacerContCall.Form1)()
            Assert.Equal(2, Ctl(Of ComboBox)(f, "cbxSelBoard").Items.Count)
            Assert.Equal(0, Ctl(Of ComboBox)(f, "cbxSelBoard").SelectedIndex)
            ' Board 0 is the multi-function board with 8 AI channels, so each channel selector
            ' offers 8 entries.
            Assert.Equal(8, Ctl(Of ComboBox)(f, "cbxChannel0").Items.Count)
            Assert.Equal("5", Ctl(Of TextBox)(f, "tbxYup").Text)
            Assert.Equal("-5", Ctl(Of TextBox)(f, "tbxYdown").Text)
        End Using
        ' With no board installed the board list stays empty and ACTIVE is disabled, since there
        ' is nothing to scan.
        Using f As AIPacerContCall.Form1 = OpenWithNoBoard(Of AIPacerContCall.Form1)()
            Assert.Equal(0, Ctl(Of ComboBox)(f, "cbxSelBoard").Items.Count)
            Assert.False(Ctl(Of Button)(f, "btnActive").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Active_PlotsEachCallbacksBlockUntilStop()
        Using f As AIPacerContCall.Form1 = Open(Of AIPacerContCall.Form1)()
            Ctl(Of ComboBox)(f, "cbxChannel2").SelectedIndex = 2
            Dim apc As TextBox = Ctl(Of TextBox)(f, "tbxAPC")
            ' STOP once the loop has shown two callbacks, or after 5 s.
            Dim stopper As New Timer With {.Interval = 50}
            Dim watch As Stopwatch = Stopwatch.StartNew()
            AddHandler stopper.Tick, Sub()
                                         ' tbxAPC shows how many callbacks have been handled; the
                                         ' 5 s limit ends the scan even if no callback ever
                                         ' arrives, so the test fails on the assertion below
                                         ' instead of hanging.
                                         If Val(apc.Text) >= 2 OrElse watch.ElapsedMilliseconds > 5000 Then
                                             stopper.Stop()
                                             Click(f, "btnActive")
                                         End If
                                     End Sub
            stopper.Start()
            ' This click starts the scan and returns only after the stopper's click has stopped
            ' it, which is why the assertions that follow see a finished scan.
            Click(f, "btnActive")
            Assert.True(Val(apc.Text) >= 2)
            Assert.Equal("&ACTIVE", Ctl(Of Button)(f, "btnActive").Text)
            Dim buf() As Single = Field(Of Single())(f, "fRecoderBuf")
            ' Two values two places apart near the end of the recorder buffer must differ, which
            ' fails if that part was never written; in the driver module, channel c carries a sine
            ' of (c + 1) * 100 Hz.
            Assert.NotEqual(buf(2999 - 2), buf(2999))
            ' The scan and its callback are gone after STOP.
            Dim count As UInteger = Field(Of UInteger)(f, "dwApcCount")
            ' dwApcCount must stay unchanged for 400 ms after STOP; a scan still running would
            ' keep calling back at the timer period the driver derives from the callback's sample
            ' count.
            Threading.Thread.Sleep(400)
            Assert.Equal(count, Field(Of UInteger)(f, "dwApcCount"))
        End Using
    End Sub

    <Fact>
    Public Sub Active_OnABoardWithoutAI_SaysAIConfigErrorAndStartsNothing()
        Using f As AIPacerContCall.Form1 = Open(Of AIPacerContCall.Form1)()
            ' Board 1 has no AI channels, so Ixud_ConfigAI returns error 1, and ACTIVE and EXIT
            ' must be left as they were before the click.
            Ctl(Of ComboBox)(f, "cbxSelBoard").SelectedIndex = 1
            Assert.Equal({"AI Config Error!!Error Code:1"}, Messages(Sub() Click(f, "btnActive")))
            Assert.Equal("&ACTIVE", Ctl(Of Button)(f, "btnActive").Text)
            Assert.True(Ctl(Of Button)(f, "btnExit").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Active_WithABufferTooSmallForABlock_SaysSoAndStops()
        Using f As AIPacerContCall.Form1 = Open(Of AIPacerContCall.Form1)()
            ' A 1 KB driver buffer holds 512 two-byte samples; once more than that are unread,
            ' ScanTick sets the overflow flag and Ixud_GetBufferStatus reports status 2.
            Ctl(Of TextBox)(f, "tbxBufSizeK").Text = "1"
            Assert.Equal({"Buffer have error!!!"}, Messages(Sub() Assert.True(ScanEnds(f))))
            Assert.Equal("&ACTIVE", Ctl(Of Button)(f, "btnActive").Text)
            Assert.True(Ctl(Of Button)(f, "btnExit").Enabled)
            ' The callbacks of the next scan read again.
            Assert.False(Field(Of Boolean)(f, "bProcessing"))
        End Using
    End Sub

    <Fact>
    Public Sub ClosingTheWindowDuringAScan_EndsTheScan()
        Dim f As Form = Open(Of AIPacerContCall.Form1)()
        ' Closing the form mid-scan must end the scan and also dispose the form.
        Assert.True(ScanEnds(f, AddressOf f.Close))
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub Exit_ClosesTheWindow()
        Dim f As AIPacerContCall.Form1 = Open(Of AIPacerContCall.Form1)()
        Click(f, "btnExit")
        Assert.True(f.IsDisposed)
    End Sub
End Class
