' 网络替身: stand-in for the result sites and the vendor's site (see WebStub.vb).
' usage: mono webstub.exe PORT [--draws FILE] [--version V] [--black CODE]...
'   start the program with http_proxy=http://127.0.0.1:PORT so its requests come here.
Module Program
    Function Main(ByVal args() As String) As Integer
        Dim port As Integer
        If args.Length < 1 OrElse Not Integer.TryParse(args(0), port) Then
            Console.Error.WriteLine("usage: webstub PORT [--draws FILE] [--version V] [--black CODE]...")
            Return 2
        End If
        Dim draws As String = Nothing, version As String = Nothing
        Dim black As New List(Of String)
        Dim i As Integer = 1
        While i < args.Length - 1
            Select Case args(i)
                Case "--draws" : draws = args(i + 1)
                Case "--version" : version = args(i + 1)
                Case "--black" : black.Add(args(i + 1))
                Case Else
                    Console.Error.WriteLine("unknown option " & args(i))
                    Return 2
            End Select
            i += 2
        End While
        If i < args.Length Then
            Console.Error.WriteLine("missing value for " & args(i))
            Return 2
        End If
        Dim s As New WebStub(draws, version, black)
        s.Log = Console.Out
        s.Start(port)
        Console.WriteLine("webstub: listening on 127.0.0.1:" & s.Port & " (Ctrl+C to stop)")
        System.Threading.Thread.Sleep(System.Threading.Timeout.Infinite)
        Return 0
    End Function
End Module
