''' <summary>
''' Gathers numbered controls into a control array. Also compiled into 005_DIO.
''' </summary>
Public Module ControlArrayUtils
    ''' <summary>
    ''' Element n is the child of container named prefix &amp; n &amp; suffix, for n from 1 up to
    ''' the first number that has no control; element 0 stays empty. The array is of the
    ''' controls' own type, so it can be assigned to a Label() or a PictureBox().
    ''' </summary>
    Public Function getControlArray(ByVal container As Control, ByVal prefix As String, ByVal suffix As String) As Control()
        Dim found As New List(Of Control)
        Do While container.Controls.ContainsKey(prefix & (found.Count + 1) & suffix)
            found.Add(container.Controls(prefix & (found.Count + 1) & suffix))
        Loop
        Dim result() As Control = CType(Array.CreateInstance(found(0).GetType(), found.Count + 1), Control())
        found.CopyTo(result, 1)
        Return result
    End Function
End Module
