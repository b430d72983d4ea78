''' <summary>
''' Checks the paced DI capture window against the UniDAQ module, which returns each sample as the
''' port number in the top byte over a 1 MHz counter in the lower bits. The tests read the capture
''' back as listed text lines, check the error for a rate of 0, and close the window mid-capture.
''' </summary>
Public Class DIPacerTests
    <Fact>
    Public Sub Start_ListsTheDIOAndDIPortsOfBoard0()
        Using f As DIPacer.Form1 = Open(Of DIPacer.Form1)()
            Assert.Equal(0, Ctl(Of ComboBox)(f, "cbxSelBoard").SelectedIndex)
            ' Board 0 has two DIO ports and one DI port, listed as ports 0 to 2.
            Assert.Equal(New Object() {"Port 0", "Port 1", "Port 2"}, Ctl(Of ComboBox)(f, "cbxPort").Items.Cast(Of Object)().ToArray())
        End Using
        Using f As DIPacer.Form1 = OpenWithNoBoard(Of DIPacer.Form1)()
            Assert.Equal(0, Ctl(Of ComboBox)(f, "cbxSelBoard").Items.Count)
            Assert.False(Ctl(Of Button)(f, "btnActive").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Active_ListsA32SampleCaptureOfThePort()
        Using f As DIPacer.Form1 = Open(Of DIPacer.Form1)()
            Ctl(Of ComboBox)(f, "cbxPort").SelectedIndex = 1
            ' At a rate of 1, the 1 MHz counter steps 1000 per sample, which shows that the rate
            ' box is in kHz.
            Ctl(Of TextBox)(f, "tbxSRate").Text = "1"
            ClickLater(f, "btnActive")
            Click(f, "btnActive")
            Dim lines As ListBox.ObjectCollection = Ctl(Of ListBox)(f, "lstDIData").Items
            ' At 1 kHz the 1 MHz input counter moves 1000 (0x3e8) a sample; port 1 is in the top byte.
            Assert.StartsWith("[0000]0x01000000  [0001]0x010003e8  [0002]0x010007d0", CStr(lines(0)))
            Assert.StartsWith("[0024]0x01005dc0", CStr(lines(3)))
            Assert.Equal(4, lines.Count)
            Assert.Equal("&ACTIVE", Ctl(Of Button)(f, "btnActive").Text)
        End Using
        ' The default rate, 10 kHz: the counter moves 100 (0x64) a sample.
        Using f As DIPacer.Form1 = Open(Of DIPacer.Form1)()
            ClickLater(f, "btnActive")
            Click(f, "btnActive")
            ' Port 0 leaves the top byte at 0, so only the counter step of 0x64 shows.
            Assert.StartsWith("[0000]0x00000000  [0001]0x00000064", CStr(Ctl(Of ListBox)(f, "lstDIData").Items(0)))
        End Using
    End Sub

    <Fact>
    Public Sub Active_AtARateOf0_ShowsTheDriversError()
        Using f As DIPacer.Form1 = Open(Of DIPacer.Form1)()
            ClickLater(f, "btnActive")
            ' A first capture runs so that there is an earlier result for the refused capture to
            ' clear.
            Click(f, "btnActive")
            Ctl(Of TextBox)(f, "tbxSRate").Text = "0"
            ' Ixud_StartDI refuses any rate of 0 or less with error code 2, which the form shows
            ' in this message.
            Assert.Equal({"Start AI Error!!Error Code:2"}, Messages(Sub() Click(f, "btnActive")))
            Assert.Equal("&ACTIVE", Ctl(Of Button)(f, "btnActive").Text)
            ' No capture is shown, not even the last one.
            Assert.Equal(0, Ctl(Of ListBox)(f, "lstDIData").Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ClosingTheWindowDuringACapture_EndsIt()
        Dim f As Form = Open(Of DIPacer.Form1)()
        ' Closing the form mid-capture must end the capture and also dispose the form.
        Assert.True(ScanEnds(f, AddressOf f.Close))
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub Exit_ClosesTheWindow()
        Dim f As DIPacer.Form1 = Open(Of DIPacer.Form1)()
        Click(f, "btnExit")
        Assert.True(f.IsDisposed)
    End Sub
End Class
