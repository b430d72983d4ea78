''' <summary>
''' Covers the polling AI scan window: the presets of its six channel selectors, how the scan-count
''' selector shows only the first N of them, how the count of scans per pass is kept within limits,
''' and a poll stopped by a queued click. Each pass is checked through the private buffer fBuf and
''' the lDataNo label.
''' </summary>
Public Class AIPollingScanTests
    <Fact>
    Public Sub Start_PresetsSixSelectorsToChannels0To5()
        Using f As AIPollingScan.Form1 = Open(Of AIPollingScan.Form1)()
            Assert.Equal(2, Ctl(Of ComboBox)(f, "cbxSelBoard").Items.Count)
            For j As Integer = 1 To 6
                ' Selector j starts on channel j - 1, so the six selectors cover channels 0 to 5.
                Assert.Equal(j - 1, Ctl(Of ComboBox)(f, "cbxChannel" & j).SelectedIndex)
                Assert.True(Ctl(Of ComboBox)(f, "cbxChannel" & j).Visible)
            Next
            Assert.Equal("10", Ctl(Of TextBox)(f, "tbxYup").Text)
            Assert.Equal("-10", Ctl(Of TextBox)(f, "tbxYdown").Text)
        End Using
        Using f As AIPollingScan.Form1 = OpenWithNoBoard(Of AIPollingScan.Form1)()
            Assert.Equal(0, Ctl(Of ComboBox)(f, "cbxSelBoard").Items.Count)
            Assert.False(Ctl(Of Button)(f, "btnActive").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ScanNumAndDataNum_ShowTheFirstNSelectorsAndSetTheScansPerPass()
        Using f As AIPollingScan.Form1 = Open(Of AIPollingScan.Form1)()
            ' Index 2 leaves two selectors shown, as the loop below expects; the others are hidden
            ' together with their labels.
            Ctl(Of ComboBox)(f, "tbxScanNum").SelectedIndex = 2
            For j As Integer = 1 To 6
                Assert.Equal(j <= 2, Ctl(Of Label)(f, "Clabel" & j).Visible)
                Assert.Equal(j <= 2, Ctl(Of ComboBox)(f, "cbxChannel" & j).Visible)
            Next
            Ctl(Of TextBox)(f, "tbxDataNum").Text = "50"
            ClickLater(f, "btnActive")
            Click(f, "btnActive")
            Assert.Equal(" 50", Ctl(Of Label)(f, "lDataNo").Text)
            Dim buf() As Single = Field(Of Single())(f, "fBuf")
            ' With 50 scans of 6 values, index 299 is the last sample written; index 360 lies ten
            ' scans beyond it and must still be 0.
            Assert.NotEqual(0, buf(50 * 6 - 1))
            Assert.Equal(0, buf(50 * 6 + 6 * 10))
            ' Counts that fBuf can't hold, or that make no line, are kept to 1666 and 2 scans.
            For Each row As String() In {New String() {"5000", " 1666"}, New String() {"0", " 2"}}
                Ctl(Of TextBox)(f, "tbxDataNum").Text = row(0)
                ClickLater(f, "btnActive")
                Click(f, "btnActive")
                Assert.Equal(row(1), Ctl(Of Label)(f, "lDataNo").Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Active_PollsSixChannelsUntilStop()
        Using f As AIPollingScan.Form1 = Open(Of AIPollingScan.Form1)()
            ClickLater(f, "btnActive")
            Click(f, "btnActive")
            Assert.Equal("&ACTIVE", Ctl(Of Button)(f, "btnActive").Text)
            ' lDataNo shows the default pass of 300 scans.
            Assert.Equal(" 300", Ctl(Of Label)(f, "lDataNo").Text)
            ' Scan 299 of channels 0 to 5 ends the buffer at index 1799, each channel its own curve.
            Dim buf() As Single = Field(Of Single())(f, "fBuf")
            ' Scan 299 starts at 299 * 6 = 1794; six distinct values there show that each selector
            ' read its own channel, since channel c in the driver module is a sine of (c + 1) *
            ' 100 Hz.
            Assert.Equal(6, Enumerable.Range(1794, 6).Select(Function(i) buf(i)).Distinct().Count())
        End Using
    End Sub

    <Fact>
    Public Sub ClosingTheWindowDuringAScan_EndsTheScan()
        Dim f As Form = Open(Of AIPollingScan.Form1)()
        ' Closing the form mid-scan must end the scan and also dispose the form.
        Assert.True(ScanEnds(f, AddressOf f.Close))
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub Exit_ClosesTheWindow()
        Dim f As AIPollingScan.Form1 = Open(Of AIPollingScan.Form1)()
        Click(f, "btnExit")
        Assert.True(f.IsDisposed)
    End Sub
End Class
