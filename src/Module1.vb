Module Module1
    ''' <summary>
    ''' Single shared instances; disp_print draws and prints from F2.
    ''' </summary>
    Public F2 As New Form1

    Public f3 As New Form2

End Module
