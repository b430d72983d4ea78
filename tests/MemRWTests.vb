''' <summary>
''' Checks the memory read/write form by setting its board, offset, size and value controls and
''' clicking its buttons, as a user would. Writes are checked through the lines printed to the
''' console, reads through the text the form shows, and refused input through its message boxes.
''' OpenOnBoard and Access hold the steps most tests repeat; Access sets offset and size before each
''' click.
''' </summary>
Public Class MemRWTests
    Private Shared Function OpenOnBoard(ByVal board As Integer) As MemRW.Form1
        Dim f As MemRW.Form1 = Open(Of MemRW.Form1)()
        Ctl(Of ComboBox)(f, "cbxSelectBoard").SelectedIndex = board
        Return f
    End Function

    Private Shared Sub Access(ByVal f As Form, ByVal button As String, ByVal offset As String, ByVal size As String)
        Ctl(Of TextBox)(f, "tbxOffset").Text = offset
        Ctl(Of ComboBox)(f, "cbxSize").Text = size
        Click(f, button)
    End Sub

    <Fact>
    Public Sub Start_ListsBoardsAndSelectsSize08()
        Using f As MemRW.Form1 = Open(Of MemRW.Form1)()
            Assert.Equal(New Object() {" 0: MF-8AI2AO Multi-function", " 1: DIO-CT Digital I/O Counter"}, Ctl(Of ComboBox)(f, "cbxSelectBoard").Items.Cast(Of Object)().ToArray())
            Assert.Equal("08", Ctl(Of ComboBox)(f, "cbxSize").Text)
        End Using
        ' With the board list reported empty, the form still opens, and its size still defaults to
        ' 08.
        Using f As MemRW.Form1 = OpenWithNoBoard(Of MemRW.Form1)()
            Assert.Equal(0, Ctl(Of ComboBox)(f, "cbxSelectBoard").Items.Count)
            Assert.Equal("08", Ctl(Of ComboBox)(f, "cbxSize").Text)
        End Using
    End Sub

    <Fact>
    Public Sub Write_PutsTheHexValueAtTheOffset()
        Using f As MemRW.Form1 = OpenOnBoard(0)
            Ctl(Of TextBox)(f, "tbxWrite").Text = "12345678"
            ' The hex text has no 0x prefix, while the printed line gives the offset and the size
            ' in decimal and ends with a bare line feed.
            Assert.Equal("Board 0 memory offset 4 (32 bits) = 0x12345678" & vbLf, Printed(Sub() Access(f, "btnWrite", "4", "32")))
        End Using
    End Sub

    <Fact>
    Public Sub Write_WithNoBoardOrADriverError_SaysSo()
        Using f As MemRW.Form1 = Open(Of MemRW.Form1)()
            Assert.Equal({"Please Selected a Board!!!"}, Messages(Sub() Click(f, "btnWrite")))
            Ctl(Of ComboBox)(f, "cbxSelectBoard").SelectedIndex = 0
            Ctl(Of TextBox)(f, "tbxWrite").Text = "1"
            ' Each Messages call here must see exactly one box; offset 255 at 16 bits makes the
            ' driver fail, and its code is shown after two spaces.
            Assert.Equal({"Error  3"}, Messages(Sub() Access(f, "btnWrite", "255", "16")))
            Assert.Equal({"Please Input an Offset and a Hex Value!!!"}, Messages(Sub() Access(f, "btnWrite", "", "08")))
            Ctl(Of TextBox)(f, "tbxWrite").Text = "G1"
            Assert.Equal({"Please Input an Offset and a Hex Value!!!"}, Messages(Sub() Access(f, "btnWrite", "0", "08")))
        End Using
    End Sub

    <Fact>
    Public Sub Read_ShowsTheValueBySizeAndOffset()
        Using f As MemRW.Form1 = OpenOnBoard(0)
            Ctl(Of TextBox)(f, "tbxWrite").Text = "A1B2C3D4"
            Access(f, "btnWrite", "8", "32")
            Dim read As TextBox = Ctl(Of TextBox)(f, "tbxRead")
            Access(f, "btnRead", "8", "32")
            Assert.Equal("0xA1B2C3D4", read.Text)
            ' Narrower reads at the same place return the low bytes first: the 16-bit read at 8
            ' gives C3D4, and the byte at 11 is the top byte A1.
            Access(f, "btnRead", "8", "16")
            Assert.Equal("0xC3D4", read.Text)
            Access(f, "btnRead", "11", "08")
            Assert.Equal("0xA1", read.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Exit_ClosesTheWindow()
        ' No Using here, since the click itself must dispose the form.
        Dim f As MemRW.Form1 = Open(Of MemRW.Form1)()
        Click(f, "btnExit")
        Assert.True(f.IsDisposed)
    End Sub
End Class
