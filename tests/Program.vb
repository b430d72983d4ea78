''' <summary>
''' Started by AOTests as a program of its own: opens 006's form and clicks EXIT, which must end the
''' program with code 0. Getting back here means it did not.
''' </summary>
Module Program
    Function Main(ByVal args() As String) As Integer
        Dim f As AO.frm_AO = Open(Of AO.frm_AO)()
        Click(f, "cmdExit")
        Return 1
    End Function
End Module
