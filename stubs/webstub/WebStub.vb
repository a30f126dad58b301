' 网络替身: a stand-in for the result sites (KFUN.F_upDataUrl / F_timeUpUrl) and the vendor's site
' (Fm_start.S_upSoft / S_regSoft), which can't be had here. It is an HTTP server on 127.0.0.1 that is
' given to the program as its http_proxy, so it receives every request with its full URL and answers
' each address the program asks with a page in the shape the program's patterns read:
'   - result pages are built from a draws file (one "period number" a line, the period as the program
'     shows it in Dgw_d), read again on every request so draws can be added while it runs;
'   - the version page lists the version given on the command line;
'   - the blacklist page lists only the codes given to it (it can only revoke, never unlock).
' Anything else gets 404. Nothing here is a fixed page.

Public Class WebStub
    Private ReadOnly drawsFile As String
    Private ReadOnly version As String
    Private ReadOnly blackCodes As List(Of String)
    Private listener As TcpListener
    Public Log As TextWriter = Nothing

    ' Names the vendor's version page gives its products under (KFUN.F_softVesionUpName).
    Private Shared ReadOnly products() As String = {"klot", "k3d", "kp3", "kline", "kdp", "calrofen", "kssc", "kssccq", "kssctj", "kssclm", "ksscxj"}

    Public Sub New(ByVal drawsFile As String, ByVal version As String, ByVal blackCodes As IEnumerable(Of String))
        Me.drawsFile = drawsFile
        Me.version = version
        Me.blackCodes = New List(Of String)(If(blackCodes, New String() {}))
    End Sub

    ''' <summary>The port listened on (the one asked for, or the one given when 0 was asked).</summary>
    Public ReadOnly Property Port As Integer
        Get
            Return CType(listener.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    ''' <summary>Starts listening on 127.0.0.1:port (0 = any free port) and serves on a background thread.</summary>
    Public Sub Start(ByVal port As Integer)
        listener = New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Dim t As New Thread(AddressOf AcceptLoop)
        t.IsBackground = True
        t.Start()
    End Sub

    Public Sub [Stop]()
        listener.Stop()
    End Sub

    Private Sub AcceptLoop()
        Do
            Dim c As TcpClient
            Try
                c = listener.AcceptTcpClient()
            Catch ex As Exception
                Exit Do                            ' listener stopped
            End Try
            ThreadPool.QueueUserWorkItem(AddressOf Serve, c)
        Loop
    End Sub

    Private Sub Serve(ByVal state As Object)
        Dim c As TcpClient = CType(state, TcpClient)
        Try
            Using ns As NetworkStream = c.GetStream()
                Dim rd As New StreamReader(ns, Encoding.ASCII)
                Dim first As String = rd.ReadLine()
                Dim host As String = ""
                Dim h As String = rd.ReadLine()
                Do While h IsNot Nothing AndAlso h <> ""
                    If h.StartsWith("Host:", StringComparison.OrdinalIgnoreCase) Then host = h.Substring(5).Trim()
                    h = rd.ReadLine()
                Loop
                If first Is Nothing Then Exit Sub
                Dim parts() As String = first.Split(" "c)
                ' Through a proxy the request line holds the full URL; asked directly, the Host header gives the site.
                Dim url As String = If(parts.Length > 1, parts(1), "/")
                If Not url.StartsWith("http://", StringComparison.OrdinalIgnoreCase) Then url = "http://" & host & url
                Dim body As String = Nothing
                If parts(0) = "GET" Then body = Page(New Uri(url))
                Dim status As String = If(body Is Nothing, "404 Not Found", "200 OK")
                If body Is Nothing Then body = "<html><body>404</body></html>"
                If Log IsNot Nothing Then Log.WriteLine("{0} {1} -> {2}", parts(0), url, status)
                Dim b() As Byte = Encoding.UTF8.GetBytes(body)
                Dim head() As Byte = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Type: text/html; charset=utf-8" & vbCrLf & _
                    "Content-Length: " & b.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                ns.Write(head, 0, head.Length)
                ns.Write(b, 0, b.Length)
                ns.Flush()
            End Using
        Catch ex As Exception
            If Log IsNot Nothing Then Log.WriteLine("error: " & ex.Message)
        Finally
            c.Close()
        End Try
    End Sub

    ''' <summary>The page for a URL, or Nothing when the stand-in has none (404).</summary>
    Public Function Page(ByVal u As Uri) As String
        Dim host As String = u.Host.ToLowerInvariant()
        Dim path As String = u.AbsolutePath.ToLowerInvariant()
        Dim q As String = u.Query
        If host = "trend.caipiao.163.com" And path = "/x3d/" Then
            Return Page163(Draws(7, 3), q, 7)
        ElseIf host = "trend.caipiao.163.com" And path = "/pl5/sum.html" Then
            ' The site numbers 排列五 periods yyNNN; the program adds "20" in front.
            Return Page163(Draws(7, 5).Select(Function(d) New String() {d(0).Substring(2), d(1)}).ToList(), q, 5)
        ElseIf host = "www.ffcp.cn" And path = "/zs/scw98/shsslhez.html" Then
            Return PageFfcp(Draws(8, 3))
        ElseIf host = "ssc.icaile.com" And (path = "/cqssc.php" Or path = "/tjssc.php" Or path = "/nmgssc.php" Or path = "/xjssc.php") Then
            Return PageIcaile(Draws(9, 5), Arg(q, "num"))
        ElseIf u.Authority = "203.0.113.10:8011" And path = "/softupdate/sfvsion.htm" Then
            If version = Nothing Then Return Nothing
            Dim sb As New StringBuilder("<html><body><table>" & vbLf)
            For Each p As String In products
                sb.Append("<tr><td>" & p & " v" & version & "</td></tr>" & vbLf)
            Next
            Return sb.Append("</table></body></html>" & vbLf).ToString()
        ElseIf u.Authority = "203.0.113.10:8011" And path = "/softupdate/regblack.htm" Then
            Dim sb As New StringBuilder("<html><body><table>" & vbLf)
            For Each k As String In blackCodes
                sb.Append("<tr><td>" & k & "</td></tr>" & vbLf)
            Next
            Return sb.Append("</table></body></html>" & vbLf).ToString()
        End If
        Return Nothing
    End Function

    ' Draws of the draws file whose period and number have the given lengths, oldest first
    ' (the program takes the last entry of a page as the newest draw).
    Private Function Draws(ByVal qLen As Integer, ByVal nLen As Integer) As List(Of String())
        Dim r As New List(Of String())
        If drawsFile = Nothing OrElse Not File.Exists(drawsFile) Then Return r
        For Each ln As String In File.ReadAllLines(drawsFile)
            Dim f() As String = ln.Split(New Char() {" "c, vbTab, ","c}, StringSplitOptions.RemoveEmptyEntries)
            If f.Length >= 2 AndAlso f(0).Length = qLen AndAlso f(1).Length = nLen AndAlso IsDigits(f(0)) AndAlso IsDigits(f(1)) Then
                r.Add(New String() {f(0), f(1)})
            End If
        Next
        Return r.OrderBy(Function(d) d(0), StringComparer.Ordinal).ToList()
    End Function

    Private Shared Function IsDigits(ByVal s As String) As Boolean
        Return s.All(Function(ch) ch >= "0"c And ch <= "9"c)
    End Function

    Private Shared Function Arg(ByVal query As String, ByVal name As String) As String
        For Each kv As String In query.TrimStart("?"c).Split("&"c)
            Dim i As Integer = kv.IndexOf("="c)
            If i > 0 AndAlso kv.Substring(0, i) = name Then Return kv.Substring(i + 1)
        Next
        Return ""
    End Function

    ' The patterns (KFUN.F_matchReguler) skip fixed character counts around the digit runs, so the
    ' markup before and between them is padded to exactly those counts, with no digits in it.
    Private Shared Function Pad(ByVal markup As String, ByVal width As Integer) As String
        Return markup.PadRight(width)
    End Function

    ' "123" -> "1 2 3" (sep " ") or "1,2,3" (sep ",").
    Private Shared Function Spread(ByVal digits As String, ByVal sep As String) As String
        Return String.Join(sep, digits.Select(Function(ch) ch.ToString()))
    End Function

    ' 福彩3D / 排列: one row a line: 17 chars, period, 14 chars, the digits spaced ("1 2 3"), then at
    ' least 2 chars. beginPeriod/endPeriod pick the periods shown.
    Private Function Page163(ByVal d As List(Of String()), ByVal q As String, ByVal qLen As Integer) As String
        Dim b As String = Arg(q, "beginPeriod"), e As String = Arg(q, "endPeriod")
        Dim sb As New StringBuilder("<html><body><table>" & vbLf)
        For Each x As String() In d
            If (b.Length <> qLen OrElse String.CompareOrdinal(x(0), b) >= 0) AndAlso (e.Length <> qLen OrElse String.CompareOrdinal(x(0), e) <= 0) Then
                sb.Append(Pad("<tr><td>", 17) & x(0) & Pad("</td><td>", 14) & Spread(x(1), " ") & "</td></tr>" & vbLf)
            End If
        Next
        Return sb.Append("</table></body></html>" & vbLf).ToString()
    End Function

    ' 时时乐: the program slides a 58-char window over the whole page: 17 chars, "20" & period (10
    ' digits), 23 chars, the 3 digits, 5 chars. One draw a line, so no window spans two draws.
    Private Function PageFfcp(ByVal d As List(Of String())) As String
        Dim sb As New StringBuilder("<html><body><table>" & vbLf)
        For Each x As String() In d
            sb.Append(Pad("<tr><td>", 17) & "20" & x(0) & Pad("</td><td>", 23) & x(1) & "</td></tr>" & vbLf)
        Next
        Return sb.Append("</table></body></html>" & vbLf).ToString()
    End Function

    ' 时时彩: a line with 24 chars, "20" & period (11 digits), 5 chars; then a line with the result
    ' as "<td>1,2,3,4,5</td>". num=N shows the last N draws.
    Private Function PageIcaile(ByVal d As List(Of String()), ByVal num As String) As String
        If num <> "" AndAlso IsDigits(num) AndAlso d.Count > CInt(num) Then d = d.Skip(d.Count - CInt(num)).ToList()
        Dim sb As New StringBuilder("<html><body><table>" & vbLf)
        For Each x As String() In d
            sb.Append(Pad("<tr><td>", 24) & "20" & x(0) & "</td>" & vbLf)
            sb.Append("<td>" & Spread(x(1), ",") & "</td></tr>" & vbLf)
        Next
        Return sb.Append("</table></body></html>" & vbLf).ToString()
    End Function
End Class
