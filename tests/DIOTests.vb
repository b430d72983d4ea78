''' <summary>
''' Checks the digital I/O window, whose 32 output and 32 input indicators are PictureBoxes drawn
''' gray while inactive and red while a bit is on. A word written to output port 0 comes back on
''' input port 0 through the UniDAQ module's loopback, so a test can drive the inputs with
''' Ixud_WriteDO and wait for the window's 500 ms reads to show them. Helpers read an indicator's
''' pixel colour and click an indicator through Control.OnClick.
''' </summary>
Public Class DIOTests
    Private Shared Function Box(ByVal f As Form, ByVal name As String) As PictureBox
        Return Ctl(Of PictureBox)(f, name)
    End Function

    Private Shared Function IsRed(ByVal f As Form, ByVal name As String) As Boolean
        ' The corner pixel gives the colour of the indicator's image; red means the bit is on.
        Return CType(Box(f, name).Image, Bitmap).GetPixel(0, 0).ToArgb() = Color.Red.ToArgb()
    End Function

    ''' <summary>A person's click on an indicator: PictureBox has no PerformClick.</summary>
    Private Shared Sub ClickBox(ByVal f As Form, ByVal name As String)
        ' OnClick is protected, so it is reached by reflection on Control and invoked with empty
        ' event args, raising the same Click event a mouse click would.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Box(f, name), {EventArgs.Empty})
    End Sub

    Private Shared Function OpenActive() As DIO.Form1
        Dim f As DIO.Form1 = Open(Of DIO.Form1)()
        ' Index 0 is board 0, which has two 32-bit DIO ports.
        Ctl(Of ComboBox)(f, "cbxSelectBoard").SelectedIndex = 0
        Click(f, "btnActive")
        Return f
    End Function

    <Fact>
    Public Sub Start_ShowsAllIndicatorsGray()
        Using f As DIO.Form1 = Open(Of DIO.Form1)()
            Assert.Equal(2, Ctl(Of ComboBox)(f, "cbxSelectBoard").Items.Count)
            For n As Integer = 1 To 32
                For Each name As String In {"pbOut" & n, "pbIn" & n}
                    ' The centre pixel (8, 8) must be gray, and every indicator must stay disabled
                    ' until a board is active.
                    Assert.Equal(Color.Gray.ToArgb(), CType(Box(f, name).Image, Bitmap).GetPixel(8, 8).ToArgb())
                    Assert.False(Box(f, name).Enabled)
                Next
            Next
        End Using
    End Sub

    <Fact>
    Public Sub PickingABoard_ListsItsOutputAndInputPorts()
        Using f As DIO.Form1 = Open(Of DIO.Form1)()
            Ctl(Of ComboBox)(f, "cbxSelectBoard").SelectedIndex = 1
            ' Board 1 has four DIO ports, and all of them are listed as output ports.
            Assert.Equal(4, Ctl(Of ComboBox)(f, "cbxOutput").Items.Count)
            Ctl(Of ComboBox)(f, "cbxSelectBoard").SelectedIndex = 0
            ' Board 0 lists its two DIO ports plus its one DO port as outputs, and its two DIO
            ' ports plus its one DI port as inputs, giving three of each.
            Assert.Equal(New Object() {"Port  0", "Port  1", "Port  2"}, Ctl(Of ComboBox)(f, "cbxOutput").Items.Cast(Of Object)().ToArray())
            Assert.Equal(3, Ctl(Of ComboBox)(f, "cbxInput").Items.Count)
            Assert.Equal(0, Ctl(Of ComboBox)(f, "cbxInput").SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub ActiveAndStop_ReadTheInputPortEvery500ms()
        Using f As DIO.Form1 = OpenActive()
            Assert.True(Box(f, "pbOut32").Enabled)
            Assert.False(Ctl(Of Button)(f, "btnExit").Enabled)
            ' Another device drives input port 0 through the stand-in's loopback.
            UniDAQ.Ixud_WriteDO(0, 0, &H80000001UI)
            Assert.True(WaitFor(Function() IsRed(f, "pbIn1") AndAlso IsRed(f, "pbIn32")))
            Assert.False(IsRed(f, "pbIn2"))
            Click(f, "btnActive")
            Assert.Equal("&Active", Ctl(Of Button)(f, "btnActive").Text)
            Assert.False(Box(f, "pbOut1").Enabled)
            UniDAQ.Ixud_WriteDO(0, 0, 0)
            ' After STOP no read runs, so clearing port 0 must not turn pbIn1 away from red;
            ' WaitFor is expected to give up and return False.
            Assert.False(WaitFor(Function() Not IsRed(f, "pbIn1")))
        End Using
    End Sub

    <Fact>
    Public Sub Active_WithNoBoard_AsksForOne()
        Using f As DIO.Form1 = Open(Of DIO.Form1)()
            ' No board has been picked yet, so ACTIVE refuses with one message.
            Assert.Equal({"Please Selected a Board!!!"}, Messages(Sub() Click(f, "btnActive")))
            Assert.Equal("&Active", Ctl(Of Button)(f, "btnActive").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ClickingOutputs_TogglesThemAndWritesTheWord()
        Using f As DIO.Form1 = OpenActive()
            ClickBox(f, "pbOut1")
            ' pbOut1 set bit 0, and pbOut3 adds bit 2, so the word written is 1 Or 4 = 5.
            Assert.Equal("Board 0 DO port 0 = 0x00000005" & vbLf, Printed(Sub() ClickBox(f, "pbOut3")))
            Assert.True(IsRed(f, "pbOut1") AndAlso IsRed(f, "pbOut3"))
            ' The loopback returns the written word on input port 0, so the matching inputs turn
            ' red at the next read.
            Assert.True(WaitFor(Function() IsRed(f, "pbIn1") AndAlso IsRed(f, "pbIn3")))
            ' Clicking pbOut1 again clears bit 0, leaving 4.
            Assert.Equal("Board 0 DO port 0 = 0x00000004" & vbLf, Printed(Sub() ClickBox(f, "pbOut1")))
            Assert.False(IsRed(f, "pbOut1"))
        End Using
    End Sub

    <Fact>
    Public Sub Exit_ClosesTheWindow()
        Dim f As DIO.Form1 = Open(Of DIO.Form1)()
        Click(f, "btnExit")
        Assert.True(f.IsDisposed)
    End Sub
End Class
