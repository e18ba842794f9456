Module Module1
    ''' <summary>
    ''' Single shared instances; disp_print draws and prints from printForm.
    ''' </summary>
    Public printForm As New Form1

    Public mainForm As New Form2

End Module
