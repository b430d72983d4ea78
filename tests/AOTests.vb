''' <summary>
''' Exercises the analog output window against the UniDAQ module, where each output call prints one
''' line: Printed captures what reached the board, and Messages captures the dialogs shown. Covers
''' the channel list and title at start, a board without AO, current and hex-code writes with bad
''' input refused, and EXIT, which ends the whole process.
''' </summary>
Public Class AOTests
    <Fact>
    Public Sub Start_ListsTheAOChannelsOfBoard0()
        Using f As AO.frm_AO = Open(Of AO.frm_AO)()
            Assert.Equal(0, Ctl(Of ComboBox)(f, "cbxBoardNo").SelectedIndex)
            Assert.Equal(New Object() {"Channel  0", "Channel  1"}, Ctl(Of ComboBox)(f, "cbxAOCh").Items.Cast(Of Object)().ToArray())
            ' The title is the board number and model name as they appear in the board list,
            ' followed by the demo's name.
            Assert.Equal(" 0 MF-8AI2AO Multi-function Analog Output Demo", f.Text)
        End Using
        ' With no board, both output buttons are disabled, so neither write can be attempted.
        Using f As AO.frm_AO = OpenWithNoBoard(Of AO.frm_AO)()
            Assert.Equal(0, Ctl(Of ComboBox)(f, "cbxBoardNo").Items.Count)
            Assert.False(Ctl(Of Button)(f, "cmdActive").Enabled)
            Assert.False(Ctl(Of Button)(f, "OutputHex").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub PickingABoardWithoutAO_SaysNoneAOChannel()
        Using f As AO.frm_AO = Open(Of AO.frm_AO)()
            ' Board 1 has zero AO channels; selecting it shows one message, empties the channel
            ' list and disables the hex output.
            Assert.Equal({"None AO Channel"}, Messages(Sub() Ctl(Of ComboBox)(f, "cbxBoardNo").SelectedIndex = 1))
            Assert.Equal(0, Ctl(Of ComboBox)(f, "cbxAOCh").Items.Count)
            Assert.False(Ctl(Of Button)(f, "OutputHex").Enabled)
            ' The driver stays open: back on board 0 the output works.
            Ctl(Of ComboBox)(f, "cbxBoardNo").SelectedIndex = 0
            Ctl(Of TextBox)(f, "tbxAOValH").Text = "800"
            ' The text 800 is written as code 0x800 to channel 0, the first entry in the refilled
            ' list.
            Assert.Equal("Board 0 AO channel 0 = code 0x800" & vbLf, Printed(Sub() Click(f, "OutputHex")))
        End Using
    End Sub

    <Fact>
    Public Sub OutputFloat_WritesTheCurrentToTheChannel()
        Using f As AO.frm_AO = Open(Of AO.frm_AO)()
            Ctl(Of ComboBox)(f, "cbxAOCfg").SelectedIndex = 1
            Ctl(Of ComboBox)(f, "cbxAOCh").SelectedIndex = 1
            Ctl(Of TextBox)(f, "tbxAOVal").Text = "12.5"
            Assert.Equal("Board 0 AO channel 1 = 12.5 mA" & vbLf, Printed(Sub() Click(f, "cmdActive")))
            ' An empty field and text with no leading number are both refused before any driver
            ' call, so nothing is printed.
            For Each text As String In {"", "mA"}
                Ctl(Of TextBox)(f, "tbxAOVal").Text = text
                Assert.Equal({"Please Input a Number!!!"}, Messages(Sub() Assert.Equal("", Printed(Sub() Click(f, "cmdActive")))))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub OutputHex_WritesTheCodeToTheChannel()
        Using f As AO.frm_AO = Open(Of AO.frm_AO)()
            Ctl(Of TextBox)(f, "tbxAOValH").Text = "FFF"
            Assert.Equal("Board 0 AO channel 0 = code 0xFFF" & vbLf, Printed(Sub() Click(f, "OutputHex")))
            ' Neither an empty field nor XYZ holds a hex digit; each gives one message and no
            ' write.
            For Each text As String In {"", "XYZ"}
                Ctl(Of TextBox)(f, "tbxAOValH").Text = text
                Assert.Equal({"Please Input a Hex Number!!!"}, Messages(Sub() Assert.Equal("", Printed(Sub() Click(f, "OutputHex")))))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Exit_EndsTheProgram()
        ' EXIT ends the whole process, so it runs in a process of its own: Program.Main.
        Dim start As New ProcessStartInfo(Process.GetCurrentProcess().MainModule.FileName, """" & New Uri(GetType(AOTests).Assembly.CodeBase).LocalPath & """") With {.UseShellExecute = False}
        ' The child process runs this test assembly's path through Program.Main, and EXIT must end
        ' it with code 0 within 30 s.
        Using p As Process = Process.Start(start)
            Assert.True(p.WaitForExit(30000))
            Assert.Equal(0, p.ExitCode)
        End Using
    End Sub
End Class
