''' <summary>
''' A small DNS responder form. The start button checks the IPv4 address typed on Form2, saves the
''' thirteen host boxes to settings S1 to S13 and binds UDP port 53. A background thread then
''' answers each query through Answer and logs it to the list box. Listed names get the typed
''' address, other A queries go to this machine's resolver, and other query types get an empty
''' answer. The click handler writes hosts and ip before the thread starts.
''' </summary>
Public Class PS3DNS

    Private server As UdpClient
    Private hosts As String()
    Private ip As IPAddress

    ''' <summary>
    ''' The order matters: the box at index i is stored in setting S(i+1), so TextBox1 pairs with S1
    ''' and TextBox13 with S13.
    ''' </summary>
    Private Function HostBoxes() As TextBox()
        Return New TextBox() {TextBox1, TextBox2, TextBox3, TextBox4, TextBox5, TextBox6, TextBox7, _
                              TextBox8, TextBox9, TextBox10, TextBox11, TextBox12, TextBox13}
    End Function

    Private Sub PS3DNS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim boxes As TextBox() = HostBoxes()
        For i As Integer = 0 To boxes.Length - 1
            boxes(i).Text = My.Settings("S" & (i + 1))
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim userip As String = Form2.TextBox1.Text.Trim
        ' TryParse alone also accepts IPv6 text and short forms such as "127.1". Requiring four
        ' dot-separated parts keeps ip a dotted IPv4 address, so its four bytes fit the answer
        ' record.
        If Not IPAddress.TryParse(userip, ip) OrElse userip.Split("."c).Length <> 4 Then
            ListBox1.Items.Add(userip & " is not an IPv4 address: correct Your IP")
            Return
        End If
        Dim boxes As TextBox() = HostBoxes()
        Dim names As New List(Of String)
        For i As Integer = 0 To boxes.Length - 1
            My.Settings("S" & (i + 1)) = boxes(i).Text
            ' Blank boxes are still saved but left out of hosts. Names are lowercased because
            ' Answer lowercases the queried name before looking it up.
            If boxes(i).Text.Trim <> "" Then names.Add(boxes(i).Text.Trim.ToLowerInvariant)
        Next
        hosts = names.ToArray
        Try
            server = New UdpClient(AddressFamily.InterNetwork)
            ' This is set before Bind so no other socket can share port 53. A failed bind returns
            ' before Button1 is disabled, so the user can try again.
            server.ExclusiveAddressUse = True
            server.Client.Bind(New IPEndPoint(IPAddress.Any, 53))
        Catch ex As SocketException
            server.Close()
            ListBox1.Items.Add(ex.Message)
            Return
        End Try
        Button1.Enabled = False
        ListBox1.Items.Add("DNS server started, listed hosts -> " & ip.ToString)
        Dim worker As New Threading.Thread(AddressOf Serve)
        worker.IsBackground = True
        worker.Start()
    End Sub

    Private Sub Serve()
        Dim client As New IPEndPoint(IPAddress.Any, 0)
        Do
            Try
                Dim line As String = Nothing
                Dim reply As Byte() = Answer(server.Receive(client), line)
                If reply IsNot Nothing Then
                    server.Send(reply, reply.Length, client)
                    ' The list box belongs to the window's thread, so the log line is queued there
                    ' instead of being added from this worker.
                    ListBox1.BeginInvoke(New Action(Of Object)(AddressOf ListBox1.Items.Add), line)
                End If
            Catch ex As SocketException
                ' A client that went away; go on answering the others.
            Catch ex As InvalidOperationException
                Exit Do ' The port or the window was closed.
            End Try
        Loop
    End Sub

    ' Builds the reply to one DNS query, or Nothing for a datagram too short to hold a question.
    Private Function Answer(ByVal query As Byte(), ByRef line As String) As Byte()
        ' The question name starts after the 12-byte header as length-prefixed labels.
        ' "ps3.game.test" arrives as 3 p s 3 4 g a m e 4 t e s t 0 and is built up as
        ' "ps3.game.test." until the zero byte.
        Dim pos As Integer = 12
        Dim name As String = ""
        Do While pos < query.Length AndAlso query(pos) <> 0
            If pos + query(pos) >= query.Length Then Return Nothing
            name &= System.Text.Encoding.ASCII.GetString(query, pos + 1, query(pos)) & "."
            pos += query(pos) + 1
        Loop
        ' pos now sits on the zero terminator, which must be followed by two type bytes and two
        ' class bytes. For "ps3.game.test", pos is 26, qtype comes from bytes 27 and 28, and pos
        ' ends at 31.
        If pos + 5 > query.Length Then Return Nothing
        name = name.TrimEnd("."c)
        Dim qtype As Integer = query(pos + 1) * 256 + query(pos + 2)
        pos += 5
        Dim found As IPAddress = Nothing
        Dim rcode As Integer = 0
        If qtype <> 1 Then
            ' Only A records are answered; other types get none.
        ElseIf Array.IndexOf(hosts, name.ToLowerInvariant) >= 0 Then
            found = ip
        Else
            Try
                found = Array.Find(Dns.GetHostAddresses(name), Function(a) a.AddressFamily = AddressFamily.InterNetwork)
            Catch ex As Exception
                rcode = 3
            End Try
        End If
        ' The reply copies back the header and the question, plus 16 bytes when there is an
        ' address. Anything after the question is dropped, and its count is cleared below.
        Dim reply(pos + If(found Is Nothing, 0, 16) - 1) As Byte
        Array.Copy(query, reply, pos)
        ' This sets QR and keeps the query's opcode and RD bits while clearing AA and TC, so a
        ' flag byte of 1 becomes &H81. Byte 3 sets RA and carries rcode 0 or 3.
        reply(2) = CByte(&H80 Or (query(2) And &H79))
        reply(3) = CByte(&H80 Or rcode)
        Array.Clear(reply, 4, 8)
        reply(5) = 1
        If found IsNot Nothing Then
            reply(7) = 1
            ' &HC0, 12 points back to the name at offset 12. Then come type A, class IN, a TTL of
            ' 60 seconds and a data length of 4, followed by the address at pos + 12.
            Dim record As Byte() = {&HC0, 12, 0, 1, 0, 1, 0, 0, 0, 60, 0, 4}
            record.CopyTo(reply, pos)
            found.GetAddressBytes.CopyTo(reply, pos + 12)
        End If
        line = name & If(qtype = 1, "", " (type " & qtype & ")") & ": " & _
               If(rcode = 3, "NXDOMAIN", If(found Is Nothing, "no record", found.ToString))
        Return reply
    End Function

    Private Sub PS3DNS_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        If server IsNot Nothing Then server.Close()
        Form2.Close()
    End Sub
End Class
