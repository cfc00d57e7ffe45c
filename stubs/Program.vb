''' <summary>
''' Starts the stand-ins for the outside services on 127.0.0.1; the port is the first argument.
''' </summary>
Public Module Program

    Public Const DefaultPort As Integer = 8181

    Public Sub Main(ByVal args() As String)
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), DefaultPort)
        Dim server As New StandInServer(port)
        Console.WriteLine("Stand-ins listening on http://127.0.0.1:{0}/ (Ctrl+C stops them)", port)
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

End Module
