' The program runs as it does when started, on a thread of its own; each test goes on from the windows
' that the one before it left, so they run in the order they are written.
<TestCaseOrderer("CODServer.Tests.InWrittenOrder", "CODServer.Tests")>
Public Class ProgramTests

    ''' <summary>
    ''' The program is started once, the first time a test touches App. Later tests reuse the
    ''' windows that earlier tests left behind.
    ''' </summary>
    Private Shared ReadOnly App As Form = StartProgram()

    Private Shared Function StartProgram() As Form
        Dim program As New Threading.Thread(Sub() CODServer.My.MyApplication.Main(New String() {}))
        program.IsBackground = True
        program.Start()
        ' This polls every 100 ms until the program's first window is shown, and that window
        ' becomes the handle for Invoke.
        Do Until Application.OpenForms.Count > 0 AndAlso Application.OpenForms(0).Visible
            Threading.Thread.Sleep(100)
        Loop
        Return Application.OpenForms(0)
    End Function

    ' Default instances belong to the program's thread: reach them there.
    Private Shared Function Ui(ByVal f As Func(Of Object)) As Object
        Return App.Invoke(f)
    End Function

    Private Shared Sub Act(ByVal action As MethodInvoker)
        App.Invoke(action)
    End Sub

    Private Shared Function Ask(ByVal name As String, ByVal qtype As Integer) As Byte()
        ' The header has ID 0, 42, a flag byte of 1 (RD), and one question. CByte(qtype) holds
        ' only type values below 256, which covers 1 and 28.
        Dim query As New List(Of Byte) From {0, 42, 1, 0, 0, 1, 0, 0, 0, 0, 0, 0}
        For Each label As String In name.Split("."c)
            query.Add(CByte(label.Length))
            query.AddRange(System.Text.Encoding.ASCII.GetBytes(label))
        Next
        query.AddRange(New Byte() {0, 0, CByte(qtype), 0, 1})
        Using client As New UdpClient()
            client.Client.ReceiveTimeout = 20000
            client.Send(query.ToArray, query.Count, "127.0.0.1", 53)
            ' If nothing comes back within 20 seconds, Receive fails and so does the test.
            Return client.Receive(Nothing)
        End Using
    End Function

    Private Shared Function Answered(ByVal reply As Byte()) As String
        ' The last four bytes are the address only when the reply ends with the A record that
        ' Answer appends.
        Return New IPAddress(reply.Skip(reply.Length - 4).ToArray).ToString
    End Function

    <Fact>
    Public Sub FirstWindowShowsThisMachinesAddress()
        Dim own As String() = Dns.GetHostAddresses(Dns.GetHostName).Select(Function(a) a.ToString).ToArray
        Assert.Contains(Ui(Function() CODServer.My.Forms.Form2.TextBox1.Text), own)
    End Sub

    <Fact>
    Public Sub OkHidesYourIpAndShowsPS3DNS()
        Act(Sub() CODServer.My.Forms.Form2.Button1.PerformClick())
        Assert.False(Ui(Function() CODServer.My.Forms.Form2.Visible))
        Assert.True(Ui(Function() CODServer.My.Forms.PS3DNS.Visible))
    End Sub

    <Fact>
    Public Sub StartRefusesAnIpThatIsNotIPv4()
        Act(Sub() CODServer.My.Forms.Form2.TextBox1.Text = "192.168.X.X")
        Act(Sub() CODServer.My.Forms.PS3DNS.Button1.PerformClick())
        ' "192.168.X.X" fails the parse, so the handler returns before binding. The button stays
        ' enabled, and the one-element list proves nothing else was logged.
        Assert.True(Ui(Function() CODServer.My.Forms.PS3DNS.Button1.Enabled))
        Assert.Equal(New Object() {"192.168.X.X is not an IPv4 address: correct Your IP"}, Ui(Function() CODServer.My.Forms.PS3DNS.ListBox1.Items.Cast(Of Object).ToArray))
    End Sub

    <Fact>
    Public Sub StartSendsTheListedHostsToTheTypedIp()
        Act(Sub()
                CODServer.My.Forms.Form2.TextBox1.Text = "127.0.0.9"
                CODServer.My.Forms.PS3DNS.TextBox1.Text = "ps3.game.test"
                CODServer.My.Forms.PS3DNS.TextBox2.Text = "stats.game.test"
                CODServer.My.Forms.PS3DNS.Button1.PerformClick()
            End Sub)
        Assert.False(Ui(Function() CODServer.My.Forms.PS3DNS.Button1.Enabled))
        Assert.Equal("stats.game.test", CODServer.My.Settings.S2)
        ' Mixed case shows that matching ignores case. The expected header is &H81 (QR with RD
        ' echoed), &H80 (RA, rcode 0), and question and answer counts of 1.
        Dim reply As Byte() = Ask("PS3.Game.Test", 1)
        Assert.Equal(New Byte() {0, 42, &H81, &H80, 0, 1, 0, 1, 0, 0, 0, 0}, reply.Take(12))
        Assert.Equal("127.0.0.9", Answered(reply))
        Dim shown As Func(Of Object) = Function() CODServer.My.Forms.PS3DNS.ListBox1.Items.Contains("PS3.Game.Test: 127.0.0.9")
        Dim waited As Integer = 0
        ' The log line is queued after the reply is sent, so the test waits up to about five
        ' seconds for it.
        Do Until Ui(shown) OrElse waited > 50
            Threading.Thread.Sleep(100)
            waited += 1
        Loop
        Assert.True(Ui(shown))
    End Sub

    <Theory>
    <InlineData("localhost", 1, 0, "127.0.0.1")>
    <InlineData("nothing.invalid", 1, 3, Nothing)>
    <InlineData("ps3.game.test", 28, 0, Nothing)>
    Public Sub OtherNamesGoToThisPCsResolverAndOtherTypesGetNoRecord(ByVal name As String, ByVal qtype As Integer, ByVal rcode As Integer, ByVal address As String)
        Dim reply As Byte() = Ask(name, qtype)
        ' And 15 strips the RA bit to leave rcode. Byte 7 is the low byte of the answer count.
        ' Type 28 gets no record even for a listed host.
        Assert.Equal(rcode, reply(3) And 15)
        Assert.Equal(If(address Is Nothing, 0, 1), CInt(reply(7)))
        If address IsNot Nothing Then Assert.Equal(address, Answered(reply))
    End Sub

    <Fact>
    Public Sub ShortDatagramIsDroppedAndTheServerGoesOn()
        Using client As New UdpClient()
            ' Five bytes cannot hold a header and question, so Answer returns Nothing and no reply
            ' is sent. The next query must still be answered from the hosts set earlier.
            client.Send(New Byte() {0, 42, 1, 0, 0}, 5, "127.0.0.1", 53)
        End Using
        Assert.Equal("127.0.0.9", Answered(Ask("stats.game.test", 1)))
    End Sub
End Class

Public Class InWrittenOrder
    Implements Xunit.Sdk.ITestCaseOrderer

    Public Function OrderTestCases(Of T As Xunit.Abstractions.ITestCase)(ByVal cases As IEnumerable(Of T)) As IEnumerable(Of T) Implements Xunit.Sdk.ITestCaseOrderer.OrderTestCases
        ' Metadata tokens follow the order the methods are written. The three Theory rows share
        ' one method, and OrderBy keeps them in their existing order.
        Return cases.OrderBy(Function(c) CType(c.TestMethod.Method, Xunit.Abstractions.IReflectionMethodInfo).MethodInfo.MetadataToken)
    End Function
End Class
