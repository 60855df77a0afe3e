''' <summary>
''' Drives FeedbackForm through its Send and Cancel buttons and checks what reaches a server, which
''' error is shown, and which validation stops a send. The send test starts FeedbackServer as a
''' child process on a free loopback port and routes the form's requests to it through the default
''' web proxy. It then reads the server's standard output line by line: a first line, the request
''' URL, and nine form fields. The other tests point the proxy at a freed port with no server behind
''' it, so sending fails. Message boxes there are answered by RunSoon, because PerformClick blocks
''' while a box is open.
''' </summary>
Public Class FeedbackFormTests
    Private Shared Function FreePort() As Integer
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        ' Binding to port 0 lets the system pick an unused port; the number is read and the
        ' listener stopped, so the port is free for the server.
        FreePort = DirectCast(listener.LocalEndpoint, Net.IPEndPoint).Port
        listener.Stop()
    End Function

    ''' <summary>
    ''' Sends the form's requests through a proxy at port, as http_proxy does, so they reach this machine.
    ''' </summary>
    Private Shared Function OpenFeedback(proxyPort As Integer) As FeedbackForm
        ' DefaultWebProxy is process-wide, so each call replaces the proxy for every later request
        ' in the run.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & proxyPort)
        Dim form As New FeedbackForm
        form.Show()
        Return form
    End Function

    Private Shared Sub FillIn(form As FeedbackForm)
        form.FeatureReqRB.Checked = True
        form.FBSummaryTxBx.Text = "Footprints"
        form.FBCommentTx.Text = "Draw them" & vbCrLf & "faster"
        form.FBEmailTx.Text = "user@example.com"
        form.FBExcellentRB.Checked = True
    End Sub

    <Fact>
    Public Sub SendPostsTheFeedbackToTheServerAndCloses()
        Dim port As Integer = FreePort()
        Dim server As Process = Process.Start(New ProcessStartInfo(GetType(FeedbackServer.Program).Assembly.Location, port.ToString()) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Try
            ' Blocks until the server writes its first line, so the form does not send before the
            ' server is ready.
            server.StandardOutput.ReadLine()
            Dim form As FeedbackForm = OpenFeedback(port)
            FillIn(form)
            ' The &, + and = characters check that field values arrive whole, without splitting
            ' into extra form fields.
            form.FBSummaryTxBx.Text = "Footprints & C++ = faster"
            form.FBEmailTx.Text = "user+gis@example.com"

            form.FBSendBn.PerformClick()

            Assert.True(form.IsDisposed)
            Assert.Equal("Feedback to http://pol.jallenex.example:" & port & "/pishared/feedback/feedback.php", server.StandardOutput.ReadLine())
            Dim fields As String() = Enumerable.Range(0, 9).Select(Function(i) server.StandardOutput.ReadLine()).ToArray()
            ' The CR LF typed in the comment is expected as two spaces. FeatureReqRB gives type=20
            ' and FBExcellentRB gives feedback=5-Excellent.
            Assert.Equal({"project=10243", "type=20", "summary=Footprints & C++ = faster", "description=Draw them  faster", "feedback=5-Excellent"}, fields.Take(5))
            Assert.StartsWith("sysInfo=", fields(5))
            Assert.Equal({"organization=", "version=" & GetType(FeedbackForm).Assembly.GetName().Version.ToString(), "user=user+gis@example.com"}, fields.Skip(6))
        Finally
            ' Killing the server in Finally keeps a failed assertion from leaving the child
            ' process running.
            server.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub AFailedSendShowsTheErrorAndKeepsWhatWasTyped()
        Using form As FeedbackForm = OpenFeedback(FreePort())
            FillIn(form)
            Dim message As String = Nothing
            ' The close is queued before the click because the error box blocks PerformClick; the
            ' timer then fires inside the box's modal loop.
            RunSoon(Sub() message = CloseMessageBox())

            form.FBSendBn.PerformClick()

            Assert.StartsWith("We have experienced an error and your comments were not received.", message)
            Assert.True(form.Visible)
            ' Send text and the typed summary are back after the failure, so the form is left
            ' ready to retry.
            Assert.Equal("Send", form.FBSendBn.Text)
            Assert.Equal("Footprints", form.FBSummaryTxBx.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EachMissingChoiceOrFieldShowsItsMessageAndSendsNothing()
        Dim form As FeedbackForm = OpenFeedback(FreePort())
        Dim fillNext As Action() = {
            Sub() form.BugReportRB.Checked = True,
            Sub() form.FBSummaryTxBx.Text = "Footprints",
            Sub() form.FBCommentTx.Text = "Draw them faster",
            Sub() form.FBEmailTx.Text = "user@example.com"}
        ' Worked through the loop: with nothing filled, the type message shows. Once the type is
        ' set, the summary message shows. With the summary filled but the comment empty, the
        ' summary message shows again. Then the e-mail message, and with everything typed, the
        ' overall experience message.
        Dim expected As String() = {" Please select a Feedback Type ", " Please enter the Summary information ", " Please enter the Summary information ", " Please enter Your E-mail address ", " Please select an Overall Experience Type "}
        For index As Integer = 0 To 4
            Dim message As String = Nothing
            RunSoon(Sub() message = CloseMessageBox())
            form.FBSendBn.PerformClick()
            Assert.Equal(expected(index), message)
            Assert.Equal("Send", form.FBSendBn.Text)
            ' The fifth message comes with nothing left to fill, so index 4 only checks the
            ' message.
            If index < 4 Then fillNext(index)()
        Next

        form.BFCancelBn.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub
End Class
