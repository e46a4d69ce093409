' A window that listens on a typed IPv4 address and TCP port, accepts one client, and shows the
' UTF-16 text it sends; it can also send typed text or a fixed reply back. A click on btnListen
' starts two background threads: StartListen binds and listens, then sets fListen, and
' AcceptConnection waits for that flag before it accepts and receives. The worker threads and the
' send methods only append to the MsgBuf and DataBuf strings. Timer1, on the UI thread, copies
' those strings into text boxes and shuts the program down once fEnd is set. The rest switches
' panels and drags the borderless window.
Imports System.Threading
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Public Class Form1
    Dim intPort As Integer
    Dim ListenThread As New Thread(AddressOf StartListen)
    Dim AcceptThread As New Thread(AddressOf AcceptConnection)
    Dim mySocket, myAcceptSocket As Socket
    ''' <summary>
    ''' MsgBuf holds the status log and DataBuf the received text; both are shown by Timer1, not by
    ''' the code that writes them.
    ''' </summary>
    Dim MsgBuf, DataBuf As String
    ''' <summary>
    ''' fListen becomes True only after a successful Listen, and AcceptConnection polls it; fEnd is
    ''' set by btnQuit and read by Timer1 and CloseConnection.
    ''' </summary>
    Dim fListen, fAccept, fEnd As Boolean
    Dim drag As Boolean
    ''' <summary>
    ''' Cursor offset from the window's top-left corner at mouse-down, so the window keeps the same
    ''' grip point while dragged.
    ''' </summary>
    Dim mousex, mousey As Integer
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fListen = False
        fAccept = False
        fEnd = False
        DataBuf = " "
    End Sub

    Private Sub StartListen()
        Try
            ' CInt throws on a non-numeric port, which lands in the Catch below.
            intPort = CInt(txtPortNo.Text)
            mySocket = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
            mySocket.Bind(New IPEndPoint(Net.IPAddress.Parse(ipBox.Text), intPort))
            mySocket.Listen(15)
            MsgBuf = "等待Socket用户端连线中....." & ControlChars.CrLf
            ' Set last, so AcceptConnection never calls Accept before Bind and Listen have both
            ' succeeded.
            fListen = True
        Catch ex As Exception
            ' A bad port or address, or a failed Bind: stop the waiting accept thread so that 监听
            ' can be tried again.
            AcceptThread.Abort()
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
    End Sub
    Private Sub AcceptConnection()
        ' A VB upper bound of 1024 gives 1025 bytes; with an odd byte kept from the last Receive
        ' that makes at most 513 UTF-16 characters, which Chars(512) holds.
        Dim myByte(1024) As Byte
        Dim Dataread As Integer
        Dim Utf16 As Decoder = Encoding.Unicode.GetDecoder()
        Dim Chars(512) As Char

        Try

            ' Polls every 300 ms; if StartListen fails, it aborts this thread instead of setting
            ' the flag.
            While Not fListen
                MsgBuf &= "等待建立监测程序…" & ControlChars.CrLf
                TimeDelay(300)
            End While

            ' Blocks until a client connects.
            myAcceptSocket = mySocket.Accept()
            MsgBuf &= "远端: " & myAcceptSocket.RemoteEndPoint.ToString & ControlChars.CrLf
            ' Only one client is accepted; this loop keeps receiving from it until it closes its
            ' sending side (Receive returns 0) or a SocketException ends it.
            While True
                MsgBuf &= "开始接受用户端连线，收受连线资料...." & ControlChars.CrLf
                Dataread = myAcceptSocket.Receive(myByte)
                If Dataread = 0 Then Exit While
                ' Example: a read of 5 bytes gives 2 characters and keeps 1 byte; a following read
                ' of 3 bytes adds to it for 4 bytes, giving 2 more characters.
                MsgBuf &= "接收了 " & Dataread.ToString & " 个位组的资料 !!" & ControlChars.CrLf
                ' Only the Dataread bytes received are decoded; an odd last byte stays in the
                ' decoder and joins the next Receive, so a character split across reads stays whole.
                DataBuf &= New String(Chars, 0, Utf16.GetChars(myByte, 0, Dataread, Chars, 0))
                Array.Clear(myByte, 0, myByte.Length)
            End While
        Catch ex As SocketException
            MsgBuf &= ex.Message
            ' fListen stays True after this, so Timer1 does not enable btnListen again.
            myAcceptSocket.Close()
            Exit Sub
        End Try
    End Sub

    Private Sub btnListen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnListen.Click
        ' Each Thread object can be started only once, so each click makes new ones. They run in
        ' the background, so they end with the window however it is closed.
        ListenThread = New Thread(AddressOf StartListen) With {.IsBackground = True}
        AcceptThread = New Thread(AddressOf AcceptConnection) With {.IsBackground = True}
        ListenThread.Start()
        AcceptThread.Start()
        ' The button stays disabled while listening; Timer1 enables it again after a failed listen.
        btnListen.Enabled = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If fEnd Then
            ' End stops the process at once, after the worker threads are aborted.
            AcceptThread.Abort()
            ListenThread.Abort()
            End
        End If
        txtMessage.Text = MsgBuf
        txtContent.Text = DataBuf
        ' Example: after a failed Bind, fListen is False and ListenThread has finished, so the
        ' button comes back.
        If Not fListen AndAlso Not ListenThread.IsAlive Then btnListen.Enabled = True
    End Sub
    Private Sub SendData()
        Dim DataWrite As Long

        Try
            ' Encoding.Unicode matches the receiving decoder, at 2 bytes per character: "abc"
            ' sends 6 bytes. Any failure, including having no client yet, is shown in a message
            ' box.
            DataWrite = myAcceptSocket.Send(Encoding.Unicode.GetBytes(txtSend.Text))
            MsgBuf &= "传送了 " & DataWrite.ToString & " 个位组的资料 !!" & ControlChars.CrLf
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
    End Sub
    Private Sub SendConfirm()
        ' The fixed reply replaces whatever the user had typed in txtSend before it is sent.
        txtSend.Text = "收到订单"
        Dim DataWrite As Long

        Try
            DataWrite = myAcceptSocket.Send(Encoding.Unicode.GetBytes(txtSend.Text))
            MsgBuf &= "传送了 " & DataWrite.ToString & " 个位组的资料 !!" & ControlChars.CrLf
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
    End Sub

    Private Sub btnCart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCart.Click
        ' pnlSelect moves over the clicked side button to mark which panel is shown.
        pnlSelect.Height = btnCart.Height
        pnlSelect.Top = btnCart.Top
        pnlFood.Visible = True
        pnlSignal.Visible = False
    End Sub

    Private Sub btnLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLink.Click
        pnlSelect.Height = btnLink.Height
        pnlSelect.Top = btnLink.Top
        pnlFood.Visible = False
        pnlSignal.Visible = True
    End Sub

    Private Sub btnConfirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirm.Click
        SendConfirm()
        ' Both buffers are emptied, and the next Timer1 tick shows the boxes blank.
        MsgBuf = ""
        DataBuf = ""
    End Sub

    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        SendData()
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' Appends the box's current text, so two clicks without new data append the same text
        ' twice.
        foodReceive.Text += txtContent.Text
    End Sub

    Private Sub btnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuit.Click
        ' Only sets the flag; Timer1 performs the shutdown on its next tick.
        fEnd = True
    End Sub

    Private Sub btnMaximize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMaximize.Click
        ' A minimized window is left unchanged.
        If WindowState = FormWindowState.Normal Then
            WindowState = FormWindowState.Maximized
        ElseIf WindowState = FormWindowState.Maximized Then
            WindowState = FormWindowState.Normal
        End If
    End Sub

    Private Sub btnMinimize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMinimize.Click
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub pnlTopSide_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTopside.MouseDown
        drag = True
        ' Example: with the cursor at X 500 and the window's Left at 300, mousex is 200, so moving
        ' the cursor to 600 puts Left at 400.
        mousex = Windows.Forms.Cursor.Position.X - Me.Left
        mousey = Windows.Forms.Cursor.Position.Y - Me.Top
    End Sub

    Private Sub ipBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ipBox.TextChanged

    End Sub

    Private Sub pnlTopSide_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTopside.MouseMove
        If drag Then
            Me.Top = Windows.Forms.Cursor.Position.Y - mousey
            Me.Left = Windows.Forms.Cursor.Position.X - mousex
        End If
    End Sub

    Private Sub pnlTopSide_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTopside.MouseUp
        drag = False
    End Sub
    Public Sub CloseConnection()
        ' Acts only after btnQuit has set fEnd; Shutdown stops both directions before Close
        ' releases the socket.
        If fEnd Then
            Try
                myAcceptSocket.Shutdown(SocketShutdown.Both)
                myAcceptSocket.Close()
            Catch ex As SocketException
                MessageBox.Show(ex.Message)
                Exit Sub
            End Try
        End If
    End Sub

    Private Sub TimeDelay(ByVal DT As Integer)
        Dim StartTime As Integer

        StartTime = Environment.TickCount
        ' Spins for DT milliseconds and calls DoEvents on each pass instead of sleeping.
        While Environment.TickCount - StartTime < DT
            Application.DoEvents()
        End While
    End Sub
End Class
