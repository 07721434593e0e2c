Module Program

    ''' <summary>
    ''' Shows the form named by the first command-line argument (Form1 when none is given), through
    ''' My.Forms so that the form on screen is the one other forms refer to by name.
    ''' </summary>
    Sub Main(ByVal args() As String)
        Application.Run(CallByName(My.Forms, If(args.Length > 0, args(0), "Form1"), CallType.Get))
    End Sub
End Module
