Module Program

    ' Runs the screen named by the first argument: add (also with none), cus or del.
    Sub Main(ByVal args() As String)
        Select Case If(args.Length > 0, args(0), "add")
            Case "cus" : Application.Run(New staffCus)
            Case "del" : Application.Run(New staffDel)
            Case Else : Application.Run(New staffAdd)
        End Select
    End Sub

End Module
