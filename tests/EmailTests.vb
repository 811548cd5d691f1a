''' <summary>
''' Email sends the grid through the SMTP server that App.config names: Debian's aiosmtpd on
''' 127.0.0.1:2525, which keeps each message in a Maildir and takes only the account that App.config names.
''' </summary>
Public Class EmailTests

    ''' <summary>
    ''' Each test here sees a machine whose only WMI instance is one Win32_Processor named CPU A,
    ''' which is what the e-mailed processor rows later show.
    ''' </summary>
    Public Sub New()
        UseMachine("[Win32_Processor]" & vbLf & "Name=CPU A")
    End Sub

    <Fact>
    Public Sub EmailSendsTheGridAsAnHtmlTable()
        Dim sMaildir As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        Dim sServer As String = "import sys, time; from aiosmtpd.controller import Controller; from aiosmtpd.handlers import Mailbox; " & _
            "from aiosmtpd.smtp import AuthResult; Controller(Mailbox(sys.argv[1]), hostname='127.0.0.1', port=2525, " & _
            "auth_required=True, auth_require_tls=False, authenticator=lambda server, session, envelope, mechanism, data: " & _
            "AuthResult(success=(data.login, data.password) == (b'mailtest', b'mailtest-password'))).start(); time.sleep(600)"
        ' The script sleeps for 600 seconds, so the server only ends when the Finally block kills
        ' it.
        Dim Server = Process.Start(New ProcessStartInfo("/usr/bin/python3", "-W ignore -c """ & sServer & """ " & sMaildir) _
                                   With {.UseShellExecute = False})
        Try
            ' A click made before the port accepts connections would make the send fail and show
            ' the NIET text instead.
            WaitUntilListening(2525)
            Using frm = ShowForm1()
                Assert.Equal("Fabrikam Support|Email is success verzonden", ClickAndAnswer(frm, "cmdEmail", "OK"))
            End Using
        Finally
            Server.Kill()
            ' Waiting for the exit lets the server finish writing before the Maildir is read.
            Server.WaitForExit()
        End Try
        ' Single throws unless exactly one message arrived. CR characters are stripped so that
        ' header and table lines can be matched with vbLf alone.
        Dim sMessage As String = IO.File.ReadAllText(IO.Directory.GetFiles(IO.Path.Combine(sMaildir, "new")).Single()).Replace(vbCr, "")
        IO.Directory.Delete(sMaildir, True)
        Assert.Contains("From: ""Fabrikam Support"" <info@fabrikam.example>" & vbLf, sMessage)
        Assert.Contains("To: ""Fabrikam Support"" <support@fabrikam.example>" & vbLf, sMessage)
        Assert.Contains("Subject: Computer gegevens" & vbLf, sMessage)
        Assert.Contains("Content-Type: text/html", sMessage)
        ' A section header row has the green background, its text in the first cell and an empty
        ' second cell. The property row after it is white, with an empty first cell.
        Assert.Contains("<tr valign='top' style='background-color:#87E187;'>" & vbLf & "<td >Processor status</td>" & vbLf & _
                        "<td ></td>", sMessage)
        Assert.Contains("<tr valign='top' style='background-color:white;'>" & vbLf & "<td ></td>" & vbLf & _
                        "<td >Processor Family</td>" & vbLf & "<td >CPU A</td>", sMessage)
    End Sub

    <Fact>
    Public Sub EmailWithNoServerListeningSaysNiet()
        Using frm = ShowForm1()
            ' Nothing listens on port 2525 in this test, so the send fails and the box reports
            ' that the mail was not sent.
            Assert.Equal("Fabrikam Support|Email is NIET success verzonden", ClickAndAnswer(frm, "cmdEmail", "OK"))
        End Using
    End Sub

    ''' <summary>
    ''' The port is polled up to 100 times, 100 ms apart (about 10 seconds), returning at the first
    ''' accepted connection. After the last try it returns without an error.
    ''' </summary>
    Private Sub WaitUntilListening(ByVal iPort As Integer)
        For iTry As Integer = 1 To 100
            Try
                Using New Net.Sockets.TcpClient("127.0.0.1", iPort)
                End Using
                Return
            Catch ex As Net.Sockets.SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Sub

End Class
