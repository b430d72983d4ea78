''' <summary>
''' Checks the paced AI scan window: the board and channel lists at start, the Y limits taken from
''' the range table, a three-channel scan, the error from a board without AI, and closing. The click
''' that starts a scan blocks until the scan ends, so ClickLater queues the STOP before that click
''' is made.
''' </summary>
Public Class AIPacerScanTests
    <Fact>
    Public Sub Start_ListsBoardsAndChannelsOfBoard0()
        Using f As AIPacerScan.Form1 = Open(Of AIPacerScan.Form1)()
            Dim boards As ComboBox = Ctl(Of ComboBox)(f, "cbxSelBoard")
            ' Each entry is the board number with a leading space, followed by the model name that
            ' Ixud_GetCardInfo returns.
            Assert.Equal(New Object() {" 0 MF-8AI2AO Multi-function", " 1 DIO-CT Digital I/O Counter"}, boards.Items.Cast(Of Object)().ToArray())
            Assert.Equal(0, boards.SelectedIndex)
            Assert.Equal(8, Ctl(Of ComboBox)(f, "cbxChannel2").Items.Count)
            Assert.Equal("5", Ctl(Of TextBox)(f, "tbxYup").Text)
            Assert.Equal("-5", Ctl(Of TextBox)(f, "tbxYdown").Text)
        End Using
    End Sub

    <Fact>
    Public Sub Range_SetsTheYLimitsFromTheTable()
        Using f As AIPacerScan.Form1 = Open(Of AIPacerScan.Form1)()
            Dim ranges As ComboBox = Ctl(Of ComboBox)(f, "cbxConfig")
            ' Each row is a range index followed by the upper and lower Y limits expected as text;
            ' the rows cover bipolar, very small and unipolar ranges across the table.
            For Each row As String() In {New String() {"0", "10", "-10"}, New String() {"8", "0.005", "-0.005"}, New String() {"13", "20", "0"}, New String() {"22", "0.001", "0"}, New String() {"23", "20", "-20"}}
                ranges.SelectedIndex = CInt(row(0))
                Assert.Equal(row(1), Ctl(Of TextBox)(f, "tbxYup").Text)
                Assert.Equal(row(2), Ctl(Of TextBox)(f, "tbxYdown").Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Active_ScansThreeChannelsUntilStop()
        Using f As AIPacerScan.Form1 = Open(Of AIPacerScan.Form1)()
            Ctl(Of ComboBox)(f, "cbxChannel1").SelectedIndex = 1
            Ctl(Of ComboBox)(f, "cbxChannel2").SelectedIndex = 2
            Dim exitWhileScanning As Boolean = True
            ' The action passed with the queued click records EXIT's state while the scan is still
            ' running; it starts as True, so the assertion fails if the action never runs.
            ClickLater(f, "btnActive", Sub() exitWhileScanning = Ctl(Of Button)(f, "btnExit").Enabled)
            Click(f, "btnActive")
            Dim buf() As Single = Field(Of Single())(f, "fBuf")
            Assert.False(exitWhileScanning)
            Assert.Equal("&ACTIVE", Ctl(Of Button)(f, "btnActive").Text)
            Assert.True(Ctl(Of Button)(f, "btnExit").Enabled)
            ' Scan 10 of channels 0, 1 and 2 at indices 30 to 32: three different curves.
            Assert.NotEqual(0, buf(30))
            Assert.NotEqual(buf(30), buf(31))
            Assert.NotEqual(buf(31), buf(32))
        End Using
    End Sub

    <Fact>
    Public Sub Active_OnABoardWithoutAI_SaysAIConfigError()
        Using f As AIPacerScan.Form1 = Open(Of AIPacerScan.Form1)()
            Ctl(Of ComboBox)(f, "cbxSelBoard").SelectedIndex = 1
            ' Board 1 reports zero AI channels, so Ixud_ConfigAI refuses with its error code 1
            ' before any scan starts.
            Assert.Equal({"AI Config Error!!Error Code:1"}, Messages(Sub() Click(f, "btnActive")))
            Assert.Equal("&ACTIVE", Ctl(Of Button)(f, "btnActive").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ClosingTheWindowDuringAScan_EndsTheScan()
        Dim f As Form = Open(Of AIPacerScan.Form1)()
        ' Closing the form mid-scan must end the scan and also dispose the form.
        Assert.True(ScanEnds(f, AddressOf f.Close))
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub Exit_ClosesTheWindow()
        Dim f As AIPacerScan.Form1 = Open(Of AIPacerScan.Form1)()
        Click(f, "btnExit")
        Assert.True(f.IsDisposed)
    End Sub
End Class
