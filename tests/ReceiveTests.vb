Imports System.IO
Imports System.Net

Public Class ReceiveTests
    <Fact>
    Public Sub PostIsAnsweredOkLoggedAndQueued()
        ' The processing thread is stopped first so that nothing takes the queued messages out of
        ' RTDSData1 before the check below, which expects all three to still be there.
        StopThread(RTDSThread)
        ' The listener's port comes from this saved setting, so it must match the 9311 used in
        ' every Upload URL below.
        SaveSetting("TELVERIX", "Common", "Port", "9311")
        Dim panel As TKW_Webserver = ShowPanel()
        ' The queues, the log and ToggleData are reset on the UI thread so the later assertions
        ' only see what this test sends.
        Run(Sub()
                RTDSData1.Clear()
                RTDSData2.Clear()
                panel.txtCommunication.Text = ""
                panel.ToggleData.Value = False
                WTConnectionDetail()
            End Sub)
        Try
            Dim message As String = Match("MATCH_LOADED", 1, "1", 0, 0)
            Assert.Equal("Ok", Upload("http://127.0.0.1:9311/", message))
            ' A body longer than one read arrives whole.
            Dim longMessage As String = Match("MATCH_UPDATE", 1, "1", 0, 0, extra:=",""note"":""" & New String("x"c, 3000) & """")
            ' The 3000-character note field makes this body longer than one read, so an "Ok" here
            ' plus the equality check below show it was joined, not cut.
            Assert.Equal("Ok", Upload("http://127.0.0.1:9311/", longMessage))
            ' With ToggleData on, the body is written into the log; the checks below expect
            ' "second" to appear there while neither earlier JSON body, both starting with "{",
            ' does.
            Run(Sub() panel.ToggleData.Value = True)
            Assert.Equal("Ok", Upload("http://127.0.0.1:9311/", "second"))

            ' Each body is queued unchanged and in the order it was posted.
            Assert.Equal({message, longMessage, "second"}, RTDSData1)
            Dim log As String = Run(Function() panel.txtCommunication.Text)
            Assert.Contains("Received data from TP4webserver", log)
            Assert.Contains("Received data: second", log)
            Assert.DoesNotContain("Received data: {", log)
        Finally
            ' Closing listener and stopping ConnThread frees port 9311 and the connection thread
            ' for the next test.
            listener.Close()
            StopThread(ConnThread)
            Run(Sub() panel.ToggleData.Value = False)
        End Try
    End Sub

    <Fact>
    Public Sub EveryMessageIsForwardedToTheLinkInOrder()
        ' These settings point the link output at the local listener opened below, with a 1000
        ' timeout.
        SaveSetting("TELVERIX", "Common", "RTDS_URL_Link", "http://127.0.0.1")
        SaveSetting("TELVERIX", "Common", "RTDS_PORT_Link", "9312")
        SaveSetting("TELVERIX", "Common", "RTDS_TimeOut", "1000")
        Dim panel As TKW_Webserver = ShowPanel()
        Dim received As New List(Of String)
        Using second As New HttpListener
            second.Prefixes.Add("http://127.0.0.1:9312/")
            second.Start()
            ' The loop ends only when GetContext throws after second.Stop(); the empty Catch lets
            ' this thread finish quietly.
            Dim display As New Thread(Sub()
                                          Try
                                              Do
                                                  Dim context As HttpListenerContext = second.GetContext()
                                                  Using reader As New StreamReader(context.Request.InputStream)
                                                      ' The list is locked because this thread adds to it
                                                      ' while the test thread is running.
                                                      SyncLock received
                                                          received.Add(reader.ReadToEnd())
                                                      End SyncLock
                                                  End Using
                                                  ' Closing the response completes the request, so the
                                                  ' sender gets its reply before the next message
                                                  ' arrives.
                                                  context.Response.Close()
                                              Loop
                                          Catch ex As Exception
                                          End Try
                                      End Sub)
            display.Start()
            ' Cleared as Post does before starting a processing thread.
            ThreadAbort = False
            RTDSData_Link.Clear()
            For i As Integer = 1 To 5
                RTDSData_Link.Add("message " & i)
            Next
            Dim link As New Thread(AddressOf CreateRTDSOutput_Link)
            link.Start()
            ' An empty queue means the link thread has taken all five messages; a timeout is not
            ' asserted here, but the ordered equality below would then fail.
            WaitFor(Function() RTDSData_Link.Count = 0, 20)
            StopThread(link)
            second.Stop()
        End Using
        Assert.Equal({"message 1", "message 2", "message 3", "message 4", "message 5"}, received)
        Assert.Contains("RTDS LINK Data sent", Run(Function() panel.txtCommunication.Text))
    End Sub
End Class
