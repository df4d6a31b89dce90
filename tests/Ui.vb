Imports System.Net
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on one UI thread with its own message loop, as the program does,
''' so that the worker threads' Invoke calls are served while a test waits.
''' </summary>
Module Ui
    ''' <summary>
    ''' Created on the UI thread; its window handle is what BeginInvoke uses to run calls there.
    ''' Nothing until EnsureStarted has run.
    ''' </summary>
    Private host As Control
    ''' <summary>
    ''' Filled by the ThreadException handler, so an exception on the UI thread is stored rather
    ''' than ending the loop.
    ''' </summary>
    Public UiError As Exception

    Private Sub EnsureStarted()
        If host IsNot Nothing Then Exit Sub
        Dim ready As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                ' Reading a member of modGlobal here makes the module initialize
                                ' on the UI thread rather than on a test thread.
                                Dim unused = modGlobal.Courts
                                AddHandler Application.ThreadException, Sub(s, e) UiError = e.Exception
                                Dim h As New Control
                                ' Reading Handle forces the window to be created, which
                                ' BeginInvoke needs.
                                Dim created = h.Handle
                                host = h
                                ' Signalled only after host is assigned, so the waiting caller
                                ' never sees a Nothing host.
                                ready.Set()
                                ' Runs a message loop with no form; the thread is a background
                                ' thread, so it does not keep the process alive.
                                Application.Run()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        ready.WaitOne()
    End Sub

    Public Function Run(Of T)(f As Func(Of T)) As T
        EnsureStarted()
        ' Queues f on the UI thread and waits at most 30 seconds for it to finish before returning
        ' its result.
        Dim call1 As IAsyncResult = host.BeginInvoke(f)
        If Not call1.AsyncWaitHandle.WaitOne(30000) Then Throw New TimeoutException("The UI thread is stuck.")
        Return CType(host.EndInvoke(call1), T)
    End Function

    Public Sub Run(a As Action)
        ' Wraps the action in a function returning a dummy value, so both overloads share one
        ' path.
        Run(Function()
                a()
                Return True
            End Function)
    End Sub

    ''' <summary>
    ''' Evaluates the condition on the UI thread every 50 ms; with the default of 10 seconds, that
    ''' is about 200 checks before it returns False.
    ''' </summary>
    Public Function WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 10) As Boolean
        Dim deadline As DateTime = Now.AddSeconds(seconds)
        Do Until Run(condition)
            If Now > deadline Then Return False
            Thread.Sleep(50)
        Loop
        Return True
    End Function

    Public Function ShowPanel() As TKW_Webserver
        Run(Sub() If Not tkw_webserver_public.Visible Then tkw_webserver_public.Show())
        Return tkw_webserver_public
    End Function

    ''' <summary>Opens a fresh display window, as Start RTDS does, for the given settings.</summary>
    Public Function OpenDisplay(type As Integer, courts As Integer, offset As Integer, Optional scrollmode As Integer = 0) As TKW_MultipleMatches_scroll
        ShowPanel()
        Return Run(Function()
                       DisplayType = type
                       modGlobal.Courts = courts
                       CourtOffset = offset
                       ' The old display is disposed and replaced, so each call starts from a
                       ' newly created form with the settings just set.
                       TKW_MultipleMatches_scroll_public.Dispose()
                       TKW_MultipleMatches_scroll_public = New TKW_MultipleMatches_scroll
                       ' The scroll mode may be chosen after the display was created, as at the first start.
                       SaveSetting("TELVERIX", "Common", "Scrollmode", scrollmode)
                       TKW_MultipleMatches_scroll_public.Show()
                       TKW_MultipleMatches_scroll_public.FormBorderStyle = FormBorderStyle.SizableToolWindow
                       Return TKW_MultipleMatches_scroll_public
                   End Function)
    End Function

    Public Sub StopThread(t As Thread)
        If t IsNot Nothing AndAlso t.IsAlive Then
            ' Join after Abort makes sure the thread has ended before the caller touches the
            ' shared queues.
            t.Abort()
            t.Join()
        End If
    End Sub

    ''' <summary>Queues messages as the listener does and waits until the processing thread has taken them.</summary>
    Public Sub Post(ParamArray messages As String())
        ThreadAbort = False
        If RTDSThread Is Nothing OrElse Not RTDSThread.IsAlive Then
            RTDSThread = New Thread(AddressOf CreateRTDSOutput)
            RTDSThread.Start()
        End If
        For Each m As String In messages
            ' Each message gets an empty entry in RTDSData2, added first, so that entry already
            ' exists by the time the message appears in RTDSData1.
            RTDSData2.Add("")
            RTDSData1.Add(m)
        Next
        ' Returns only once the processing thread has emptied RTDSData1.
        Assert.True(WaitFor(Function() RTDSData1.Count = 0))
    End Sub

    ''' <summary>
    ''' Builds a JSON message keyed by kind. Round is inserted unquoted, so "1" becomes the number
    ''' 1, and extra goes inside attributes, so it must start with a comma.
    ''' </summary>
    Public Function Match(kind As String, court As Integer, round As String, home As Integer, away As Integer, Optional rules As Integer = 0, Optional extra As String = "") As String
        Return "{""" & kind & """:{""attributes"":{""courtNo"":" & court & ",""matchId"":""101"",""round"":" & round & ",""rules"":" & rules &
            ",""eventName"":""Open 2026"",""competitorBlue"":""KIM A"",""competitorRed"":""LEE B"",""countryBlue"":""KOR"",""countryRed"":""JPN""," &
            """flagBlue"":""kor"",""flagRed"":""jpn"",""roundName"":""Final"",""wtfName"":""M-58kg"",""roundTime"":""1:23""," &
            """score"":{""home"":" & home & ",""away"":" & away & "},""penalties"":{""home"":1,""away"":2}" & extra & "}}}"
    End Function

    ''' <summary>
    ''' UploadString sends body as a POST and returns the response text, which the tests compare
    ''' with "Ok".
    ''' </summary>
    Public Function Upload(url As String, body As String) As String
        Using client As New WebClient
            Return client.UploadString(url, body)
        End Using
    End Function
End Module
