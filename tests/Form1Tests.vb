Imports System.Drawing
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Text
Imports System.Threading
Imports Xunit

'Drives Form1 as the program does: shown, typed into, clicked, with Timer1 ticking in the pumped
'message loop, and a real ordering client on 127.0.0.1.
Public Class Form1Tests

    ''' <summary>
    ''' Runs the message loop in 10 ms steps until done is true or ms milliseconds pass, so Timer1
    ''' and cross-thread updates reach the form; the final call to done decides the result, letting
    ''' callers assert on it.
    ''' </summary>
    Private Shared Function Pump(ByVal done As Func(Of Boolean), Optional ByVal ms As Integer = 5000) As Boolean
        Dim start As Integer = Environment.TickCount
        While Not done() AndAlso Environment.TickCount - start < ms
            Application.DoEvents()
            Thread.Sleep(10)
        End While
        Return done()
    End Function

    'Runs check on a shown Form1 listening on a free port of 127.0.0.1, with a client it has accepted;
    'the client closes afterwards, which ends the receive loop. prepare, if given, runs before 监听.
    Private Shared Sub WithClient(ByVal check As Action(Of Form1, TcpClient), Optional ByVal prepare As Action(Of Form1) = Nothing)
        ' Binding to port 0 makes the system pick a free port; the probe is stopped at once so
        ' Form1 can listen on that number.
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Using form As New Form1()
            form.Show()
            If prepare IsNot Nothing Then prepare(form)
            form.txtPortNo.Text = port.ToString()
            form.ipBox.Text = "127.0.0.1"
            form.btnListen.PerformClick()
            ' Connecting before the form reports it is waiting could be refused, so the test waits
            ' for that text first.
            Assert.True(Pump(Function() form.txtMessage.Text.Contains("等待Socket用户端连线中")))
            Using client As New TcpClient("127.0.0.1", port)
                ' The remote-endpoint line shows that the form has accepted this client.
                Assert.True(Pump(Function() form.txtMessage.Text.Contains("远端: 127.0.0.1")))
                check(form, client)
            End Using
        End Using
    End Sub

    Private Shared Function Order(ByVal form As Form1, ByVal client As TcpClient, ByVal text As String) As Boolean
        ' Encoding.Unicode uses two bytes for each of these characters, so the byte count is
        ' text.Length * 2; "宫保鸡丁 x1" has 7 characters, giving 14 bytes.
        client.GetStream().Write(Encoding.Unicode.GetBytes(text), 0, text.Length * 2)
        Return Pump(Function() form.txtContent.Text.Contains(text))
    End Function

    Private Shared Function Answer(ByVal client As TcpClient, ByVal length As Integer) As String
        ' Reads until length bytes arrive, since one Read may return fewer. A zero read means the
        ' form closed the connection. The timeout turns a missing answer into an exception instead
        ' of a hang.
        Dim buffer(length - 1) As Byte
        Dim count As Integer = 0
        client.ReceiveTimeout = 5000
        While count < length
            Dim read As Integer = client.GetStream().Read(buffer, count, length - count)
            If read = 0 Then Exit While
            count += read
        End While
        Return Encoding.Unicode.GetString(buffer, 0, count)
    End Function

    <Fact>
    Public Sub TheProgramStartsTheBorderlessWindowOnTheConnectionPanel()
        ' Invoking the protected OnCreateMainForm builds the main form the way startup does,
        ' without starting the application's message loop.
        Dim app As New My.MyApplication()
        Dim flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        GetType(My.MyApplication).GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Using form As Form1 = GetType(My.MyApplication).GetProperty("MainForm", flags).GetValue(app)
            form.Show()
            Assert.Equal("出餐端", form.Text)
            Assert.Equal(FormBorderStyle.None, form.FormBorderStyle)
            ' The child one pixel inside pnlSignal's corner is pnlSignal itself, so the connection
            ' panel is the one on top at start.
            Assert.Same(form.pnlSignal, form.GetChildAtPoint(form.pnlSignal.Location + New Size(1, 1)))
        End Using
    End Sub

    <Fact>
    Public Sub LeftBarButtonsSwitchPanelsAndMoveTheMarker()
        Using form As New Form1()
            form.Show()
            form.btnCart.PerformClick()
            Assert.True(form.pnlFood.Visible)
            Assert.False(form.pnlSignal.Visible)
            ' The pnlSelect marker is expected to line up with the top of the button that was
            ' clicked.
            Assert.Equal(form.btnCart.Top, form.pnlSelect.Top)
            form.btnLink.PerformClick()
            Assert.False(form.pnlFood.Visible)
            Assert.True(form.pnlSignal.Visible)
            Assert.Equal(form.btnLink.Top, form.pnlSelect.Top)
        End Using
    End Sub

    'Raises a protected On... event method, as the mouse does on the top bar.
    Private Shared Sub Raise(ByVal control As Control, ByVal name As String, ByVal e As EventArgs)
        ' The On... methods are protected members of Control, so they are looked up as non-public
        ' instance methods and invoked to raise the event.
        GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {e})
    End Sub

    <Fact>
    Public Sub DraggingTheTopBarMovesTheWindow()
        Using form As New Form1()
            form.Show()
            ' The same event arguments are used for down, move and up, yet the window moves by the
            ' cursor's change of (40, 20). The drag therefore follows Cursor.Position, not the
            ' event coordinates.
            Dim grab As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
            Dim start As Point = form.Location
            Cursor.Position = start + New Size(300, 10)
            Raise(form.pnlTopside, "OnMouseDown", grab)
            Cursor.Position = start + New Size(340, 30)
            Raise(form.pnlTopside, "OnMouseMove", grab)
            Raise(form.pnlTopside, "OnMouseUp", grab)
            Assert.Equal(start + New Size(40, 20), form.Location)
        End Using
    End Sub

    <Fact>
    Public Sub ListenAcceptsOneClientAndShowsItsUtf16Order()
        WithClient(Sub(form, client)
                       Assert.True(Order(form, client, "宫保鸡丁 x1"))
                       ' 14 is the byte count of the 7-character order sent in UTF-16.
                       Assert.True(Pump(Function() form.txtMessage.Text.Contains("接收了 14 个位组的资料")))
                   End Sub)
    End Sub

    'Clicks button and closes the message box that the click brings up, on whichever thread shows it.
    Private Shared Function ClickThroughMessage(ByVal button As Button) As Boolean
        Dim shown As Boolean = False
        ' The WinForms timer ticks on this thread, including inside a modal loop that the click
        ' may start. Any open form other than Form1 is taken as the message box and closed through
        ' BeginInvoke on that form's own thread.
        Dim closer As New System.Windows.Forms.Timer() With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) Not TypeOf f Is Form1).ToList()
                                        shown = True
                                        box.BeginInvoke(New MethodInvoker(AddressOf box.Close))
                                    Next
                                End Sub
        closer.Start()
        button.PerformClick()
        Pump(Function() shown)
        closer.Dispose()
        Return shown
    End Function

    <Fact>
    Public Sub ABadPortOrAddressIsShownAndListenCanBeTriedAgain()
        WithClient(Sub(form, client)
                   End Sub,
                   Sub(form)
                       ' Each pair is a port and an address: an empty port, then an address that
                       ' is not an IP. After each one, the listen button must become enabled
                       ' again. The listen that WithClient then starts shows a later try still
                       ' works.
                       For Each entry As String() In {New String() {"", "127.0.0.1"}, New String() {"4000", "本机"}}
                           form.txtPortNo.Text = entry(0)
                           form.ipBox.Text = entry(1)
                           Assert.True(ClickThroughMessage(form.btnListen))
                           Assert.True(Pump(Function() form.btnListen.Enabled))
                       Next
                   End Sub)
    End Sub

    <Fact>
    Public Sub RefreshAppendsTheReceivedOrderToTheOrderList()
        WithClient(Sub(form, client)
                       Assert.True(Order(form, client, "鱼香肉丝 x2"))
                       form.btnRefresh.PerformClick()
                       Assert.Contains("鱼香肉丝 x2", form.foodReceive.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ConfirmAnswersTheClientAndEmptiesBothBoxes()
        WithClient(Sub(form, client)
                       Assert.True(Order(form, client, "麻婆豆腐 x1"))
                       form.btnConfirm.PerformClick()
                       Assert.Equal("收到订单", Answer(client, 8))
                       ' Confirming clears both the message log and the received order.
                       Assert.True(Pump(Function() form.txtMessage.Text = "" AndAlso form.txtContent.Text = ""))
                   End Sub)
    End Sub

    <Fact>
    Public Sub ConfirmOrSendWithoutAClientShowsAMessage()
        Using form As New Form1()
            form.Show()
            ' With no client accepted, both buttons report the problem in a message box.
            Assert.True(ClickThroughMessage(form.btnConfirm))
            Assert.True(ClickThroughMessage(form.btnSend))
        End Using
    End Sub

    <Fact>
    Public Sub SendDeliversTheTypedTextToTheClient()
        WithClient(Sub(form, client)
                       form.txtSend.Text = "请稍等"
                       form.btnSend.PerformClick()
                       Assert.Equal("请稍等", Answer(client, 6))
                   End Sub)
    End Sub

    <Fact>
    Public Sub ClientThatClosesItsSendingSideStillGetsTheConfirmation()
        WithClient(Sub(form, client)
                       Assert.True(Order(form, client, "回锅肉 x1"))
                       ' After the client shuts down its sending side, the form's receives return
                       ' nothing. Comparing txtMessage over two idle half-seconds shows the form
                       ' does not keep appending to the log, and the socket can still carry the
                       ' confirmation back.
                       client.Client.Shutdown(SocketShutdown.Send)
                       ' Pumping with a condition that is never true simply runs the message loop
                       ' for 500 ms.
                       Pump(Function() False, 500)
                       Dim length As Integer = form.txtMessage.Text.Length
                       Pump(Function() False, 500)
                       Assert.Equal(length, form.txtMessage.Text.Length)
                       form.btnConfirm.PerformClick()
                       Assert.Equal("收到订单", Answer(client, 8))
                   End Sub)
    End Sub
End Class
