Module Start

    'with no argument the program dialog opens, with "port" the port dialog
    Sub Main(ByVal args() As String)
        If args.Length > 0 AndAlso args(0) = "port" Then
            Application.Run(New port)
        Else
            Application.Run(New program)
        End If
    End Sub

End Module
