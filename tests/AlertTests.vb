Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

''' <summary>
''' Alerts, e-mail and the BSR snapshot.
''' </summary>
Public Class AlertTests
    Implements IDisposable

    ''' <summary>
    ''' Closes whatever windows the test left open, so the next test starts without a board window
    ''' from this one.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseWindows()
    End Sub

    ''' <summary>
    ''' An SMTP server on 127.0.0.1 at the port of tests/App.config: answers each command and keeps
    ''' all it receives. Takes at most ten connections; stops when disposed.
    ''' </summary>
    Private Class SmtpSink
        Implements IDisposable
        ''' <summary>
        ''' Loopback only and a fixed port, so every test's sink binds the same port, one sink at a
        ''' time.
        ''' </summary>
        Private ReadOnly Listener As New TcpListener(IPAddress.Loopback, 25250)
        Private ReadOnly Received As New StringBuilder

        Public Sub New()
            ' ReuseAddress lets the next test's sink bind the port right after this one stops,
            ' while sockets of the old connections may still be closing.
            Listener.Server.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress, True)
            Listener.Start()
            ' A background thread, so a sink still blocked in AcceptTcpClient does not keep the
            ' test process alive.
            Dim Server As New Thread(AddressOf Serve) With {.IsBackground = True}
            Server.Start()
        End Sub

        Public ReadOnly Property Text As String
            Get
                SyncLock Received
                    Return Received.ToString
                End SyncLock
            End Get
        End Property

        Private Sub Serve()
            Try
                ' After the tenth session the thread returns, and no later client is greeted or
                ' answered.
                For Connection As Integer = 1 To 10
                    Using Client As TcpClient = Listener.AcceptTcpClient()
                        ' A client that sends nothing for ten seconds makes ReadLine throw, and
                        ' the catch below then ends the whole thread, not just this session.
                        Client.ReceiveTimeout = 10000
                        Dim Reader As New StreamReader(Client.GetStream)
                        Dim Writer As New StreamWriter(Client.GetStream) With {.AutoFlush = True, .NewLine = vbCrLf}
                        Writer.WriteLine("220 sink")
                        Dim InData As Boolean = False
                        Dim Line As String = Reader.ReadLine()
                        Do While Line IsNot Nothing
                            SyncLock Received
                                Received.AppendLine(Line)
                            End SyncLock
                            ' Inside DATA every line is kept as message text until a lone "." ends
                            ' the body and gets 250. Only then are lines read as commands again,
                            ' so a body line starting with DATA or QUIT is not taken as one.
                            If InData Then
                                InData = Line <> "."
                                If Not InData Then Writer.WriteLine("250 kept")
                            ElseIf Line.StartsWith("DATA") Then
                                InData = True
                                Writer.WriteLine("354 go on")
                            Else
                                ' QUIT gets 221, but the loop still reads until the client closes
                                ' and ReadLine gives Nothing. Every other command, such as EHLO,
                                ' MAIL or RCPT, gets 250.
                                Writer.WriteLine(If(Line.StartsWith("QUIT"), "221 bye", "250 ok"))
                            End If
                            Line = Reader.ReadLine()
                        Loop
                    End Using
                Next
            Catch ex As Exception
                ' stopped, or a client that went quiet
            End Try
        End Sub

        ''' <summary>
        ''' Stopping the listener makes a pending AcceptTcpClient throw, which the catch in Serve
        ''' swallows, so the thread ends.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            Listener.Stop()
        End Sub
    End Class

    <Fact>
    Public Sub AnAlertIsListedThenCleared()
        ' VBAT low (bit 11) enabled and set
        Dim Board As D4015 = OpenBoard(BoardFile("0D=0800", "36=0800"))
        ' The simulated board answers the read at address 19 with D0 whenever register 36, 37 or
        ' 38 shares a bit with 0D, 0E or 0F. Here 0800 And 0800 is nonzero, so the window should
        ' list one alert.
        Assert.True(WaitFor(Function() Board.SMBAlertListComboBox.Items.Count = 1))
        Assert.EndsWith("VBAT low", Eval(Function() CStr(Board.SMBAlertListComboBox.Items(0))))
        Raise(Board.SMBAlertClearButton, "Click", EventArgs.Empty)
        Assert.Equal(0, Eval(Function() Board.SMBAlertListComboBox.Items.Count))
        ' Clearing must also write zero back to register 36 through the board, not just empty the
        ' list.
        Assert.Equal(0US, Register(Board, "36"))
    End Sub

    <Fact>
    Public Sub ANewAlertIsEmailed()
        Using Sink As New SmtpSink
            ' Only the enable bit is set, so no alert exists until e-mail is on and the address is
            ' typed. The alert is therefore new when it arrives.
            Dim Board As D4015 = OpenBoard(BoardFile("0D=0800"))
            Run(Sub() Board.EnableemailCheckBox.Checked = True)
            Type(Board.emailAddressTextBox, "user@example.com")
            ' the chip raises VBAT low once e-mail is on
            Invoke(Board, "SetRegister", "36", &H800US)
            Assert.True(WaitFor(Function() Sink.Text.Contains("alert: VBAT low")))
            Assert.Contains("RCPT TO:<user@example.com>", Sink.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheTestButtonSendsAMessage()
        Using Sink As New SmtpSink
            Dim Board As D4015 = OpenBoard()
            Type(Board.emailAddressTextBox, "user@example.com")
            ' The click is posted rather than raised directly, and the sink's text, not the
            ' click's return, shows when the message has arrived.
            Post(Sub() Raise(Board.emailTestButton, "Click", EventArgs.Empty))
            Assert.True(WaitFor(Function() Sink.Text.Contains("test message")))
            Assert.Contains("RCPT TO:<user@example.com>", Sink.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ABsrSnapshotIsListed()
        Dim Board As D4015 = OpenBoard()
        Raise(Board.BSRSnapshotButton, "Click", EventArgs.Empty)
        Assert.True(WaitFor(Function() Board.BSRReadcomboBox.Items.Count = 1))
        ' BSR 0190 hex: 400 x 4 mOhm / 500 = 3.2 mOhm a cell, three cells
        Assert.EndsWith("3.2 mΩ/cell, 9.6 mΩ pack", Eval(Function() Board.BSRReadcomboBox.Text))
    End Sub

    <Fact>
    Public Sub AnInvalidAddressRevertsToTheLastValidOne()
        Dim Board As D4015 = OpenBoard()
        Type(Board.emailAddressTextBox, " user@example.com ")
        Assert.Equal("user@example.com", Eval(Function() Board.emailAddressTextBox.Text))
        Type(Board.emailAddressTextBox, "not an address")
        Assert.Equal("user@example.com", Eval(Function() Board.emailAddressTextBox.Text))
        ' Setting Text directly and then raising Leave checks that the check also runs when focus
        ' leaves the box. "user@" has no domain part.
        Run(Sub() Board.emailAddressTextBox.Text = "user@")
        Raise(Board.emailAddressTextBox, "Leave", EventArgs.Empty)
        Assert.Equal("user@example.com", Eval(Function() Board.emailAddressTextBox.Text))
    End Sub

End Class
