' Runs the control window for a live taekwondo match display. Load restores every option from the
' user's saved settings and fills the combo boxes. Their change handlers write each choice back at
' once and copy it into shared module globals such as Courts, CourtOffset, Scrolling and Rotate.
' Start saves everything, opens the display form on the chosen screen, starts the RTDS, link and
' NDI threads and calls WTConnectionDetail. Stop and form closing close the listener, abort those
' threads and pump messages until each has ended. A timer counts down per-court timeouts and
' clears a court when its count reaches zero.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports NewTek
Imports NewTek.NDI
Imports System.Threading
Imports Newtonsoft.Json
Imports System.Runtime.InteropServices
Imports TELVERIX.WorldTaekwondoWebserver
Imports System.Math
Imports System.ComponentModel

Public Class TKW_Webserver
   Inherits Telerik.WinControls.UI.RadForm
   ''' <summary>
   ''' Chosen in cmdStart_Click: the second screen when more than one exists, otherwise the primary
   ''' one.
   ''' </summary>
   Dim targetScreen As Screen
   Dim client As New TcpClient
   Dim host As String = Dns.GetHostName()
   Dim LocalHostaddress As String = GetLocalIP()
   Dim Formload As Boolean = True


#Region " SYSTEM AND THREADS"

   ''' <summary>
   ''' Teardown for the whole window, including a close from the tray menu; it works even when Start
   ''' was never pressed, because every thread and the listener are null-checked.
   ''' </summary>
   Private Sub TKW_Webserver_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
      ' Set before any abort so that shared code reading ThreadAbort sees shutdown while the
      ' threads are still being stopped.
      ThreadAbort = True

      ' The listener is closed before its connection thread is aborted. Any exception from Close
      ' or Abort is swallowed so the rest of the teardown still runs.
      If Not IsNothing(listener) Then
         Try
            listener.Close()
         Catch ex As Exception

         End Try
      End If

      If Not IsNothing(ConnThread) Then
         Try

            ConnThread.Abort()
         Catch ex As Exception

         End Try
      End If

      ' Waits with DoEvents rather than Join so the UI thread keeps handling messages while the
      ' aborted thread unwinds.
      If Not IsNothing(ConnThread) Then
         While ConnThread.IsAlive
            Application.DoEvents()
         End While
      End If


      If Not IsNothing(NDIThread) Then
         Try
            NDIThread.Abort()

         Catch ex As Exception

         End Try
      End If


      If Not IsNothing(RTDSThread) Then
         Try
            RTDSThread.Abort()
         Catch ex As Exception

         End Try
      End If

      If Not IsNothing(RTDSThread) Then
         While RTDSThread.IsAlive
            Application.DoEvents()
         End While
      End If
      If Not IsNothing(RTDSThread_Link) Then
         Try
            RTDSThread_Link.Abort()
         Catch ex As Exception

         End Try
      End If

      If Not IsNothing(RTDSThread_Link) Then
         While RTDSThread_Link.IsAlive
            Application.DoEvents()
         End While

      End If
      ' Closing the display form disposes it; cmdStart_Click checks IsDisposed and builds a new
      ' one.
      TKW_MultipleMatches_scroll_public.Close()

   End Sub

   Sub New()

      ' This call is required by the designer.
      InitializeComponent()

      ' Add any initialization after the InitializeComponent() call.

   End Sub
#End Region

#Region "SYSTEMMESSEGES"

   ''' <summary>
   ''' Restores the UI from saved settings. The order matters: each combo is filled before its
   ''' SelectedIndex is set, and setting it fires the handler that stores the value again.
   ''' </summary>
   Private Sub TKW_Webserver_Load(sender As Object, e As EventArgs) Handles Me.Load
      Telerik.WinControls.WindowsSettings.EnableRoundedCornersDefaultValue = True

#Region "Initialize RTDS"
      ' Empties the shared queues so the worker threads started later begin with no stale data.
      RTDSData1.Clear()
      RTDSData2.Clear()
      RTDSData_Link.Clear()
#End Region
      Me.Text = "WT Real-time Display " & softwareversie


      FillIP()
      Try
         Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\Logging")
      Catch ex As Exception
         'fout is er is al
      End Try

      With cmbCourts
         .Items.Clear()
         ' Items 0 to 10 make the index equal to the court count, so SelectedIndex is stored and
         ' used directly as the number of courts.
         For i As Integer = 0 To 10
            .Items.Add(i.ToString)
         Next
      End With
      With cmbCourtOffset
         .Items.Clear()
         ' Offsets 0 to 4 are saved and restored by text, which here matches the index.
         For i As Integer = 0 To 4
            .Items.Add(i.ToString)
         Next
      End With
      With cmbScrolling
         .Items.Clear()
         .Items.Add("Block")
         .Items.Add("Smooth")
         .Items.Add("Court 1-5")
         .Items.Add("Court 6-10")
      End With

      With cmbDisplayType
         .Items.Clear()
         .Items.Add("Conventional")
         .Items.Add("Best of Three")
         .Items.Add("Para")
      End With

      With cmbNDI
         .Items.Clear()
         .Items.Add("No")
         .Items.Add("Yes")
      End With
      With cmbScalable
         .Items.Clear()
         .Items.Add("Fullscreen second monitor, any displaysize")
         .Items.Add("Yes, windowed (default monitor)")
      End With

      cmbCourts.SelectedIndex = GetSetting("TELVERIX", "MultipleMatchesDisplay", "Courts", 3)
      cmbCourtOffset.SelectedIndex = cmbCourtOffset.FindStringExact(GetSetting("TELVERIX", "MultipleMatchesDisplay", "CourtOffset", "0"))
      cmbScrolling.SelectedIndex = GetSetting("TELVERIX", "Common", "Scrollmode", 1)
      cmbDisplayType.SelectedIndex = GetSetting("TELVERIX", "Common", "DisplayType", 0)
      cmbNDI.SelectedIndex = GetSetting("TELVERIX", "Common", "useNDI", 0)
      cmbScalable.SelectedIndex = GetSetting("TELVERIX", "Common", "Scalable", 0)
      ' Setting SelectedIndex above fires the change handlers. Those handlers save the value and
      ' set Courts, Scrolling and DisplayType; the globals are copied here as well.
      Scrolling = cmbScrolling.SelectedIndex
      DisplayType = cmbDisplayType.SelectedIndex

      With ScoreCourts
         ' Adds one entry per item of the Courts list (0 to 10), so every court count that can be
         ' chosen later has its entries. ScoreCourts is read by court number, TimeOutCourt by
         ' court number - 1.
         For lstl As Integer = 0 To cmbCourts.Items.Count - 1
            .Add(New clsRoundScores)
         Next
      End With

      With TimeOutCourt
         For lstl As Integer = 0 To cmbCourts.Items.Count - 1
            .Add(New clsTimeOut)
         Next
      End With

      ' Timeout choices are multiples of 250, from 0 to 2500; index 4 is "1000".
      With cmbTimeout
         .Items.Clear()
         For i As Integer = 0 To 10
            .Items.Add((i * 250).ToString)
         Next
      End With

      ' Starts the per-court timeout countdown; it reads TimeOutCourt, so it is enabled only after
      ' that list is filled.
      tmrCleanCourt.Enabled = True

      txtPort.Text = GetSetting("TELVERIX", "Common", "Port", "9000")

      'ipadres
      cmbIP.Text = GetSetting("TELVERIX", "Common", "IPAddress", "")
      'Link-screen

      txtRTDSURL1.Text = GetSetting("TELVERIX", "Common", "RTDS_URL_Link", "")
      txtRTDSPort1.Text = GetSetting("TELVERIX", "Common", "RTDS_PORT_Link", "")
      ' FindStringExact gives -1 when the saved text is not one of the listed values, for example
      ' "300". The next line then falls back to index 4, which is the same "1000" used as the
      ' default.
      cmbTimeout.SelectedIndex = cmbTimeout.FindStringExact(GetSetting("TELVERIX", "Common", "RTDS_TimeOut", "1000"))
      If cmbTimeout.SelectedIndex = -1 Then cmbTimeout.SelectedIndex = 4
      Me.Show()

   End Sub


   ''' <summary>
   ''' Updates the netsh to allow listening on port
   ''' </summary>
   ''' <param name="port"></param>
   Private Sub UpdateNetSh(port As String)
      Dim portNumber As Integer
      If Not Integer.TryParse(port, portNumber) Then Exit Sub

      Dim proc1 = New Process
      With proc1
         .StartInfo.FileName = "netsh "
         .StartInfo.Arguments = " http add urlacl url=http://+:" & portNumber & "/ user=everyone"
         .StartInfo.WindowStyle = ProcessWindowStyle.Hidden
         .StartInfo.UseShellExecute = False
         .StartInfo.RedirectStandardOutput = False
         .StartInfo.RedirectStandardError = False
         .StartInfo.ErrorDialog = False
         .StartInfo.CreateNoWindow = True
         .StartInfo.RedirectStandardInput = True
         .StartInfo.Verb = "runas "
         .Start()
      End With

   End Sub

#End Region

#Region "SYSTEM MESSEGES"

   Private Sub tmrText_Tick(sender As Object, e As EventArgs) Handles tmrText.Tick

      ' Writes the banner only when the log box is empty, so after Clear it comes back on the next
      ' tick.
      If txtCommunication.Text = "" Then txtCommunication.Text &= "ValreNia Webserver for communication with World Taekwondo Protocol detailed data running..." & vbCrLf & vbCrLf
   End Sub

   Private Sub cmdClear_Click(sender As Object, e As EventArgs) Handles cmdClear.Click
      txtCommunication.Text = ""
   End Sub


   ''' <summary>
   ''' The port is also saved on every keystroke by txtPort_TextChanged.
   ''' </summary>
   Private Sub txtPort_LostFocus(sender As Object, e As EventArgs) Handles txtPort.LostFocus
      SaveSetting("TELVERIX", "Common", "Port", txtPort.Text)
   End Sub


   ''' <summary>
   ''' Saves all options first, so the worker threads and the display form read the current values.
   ''' It then sets the globals that are applied only here (Scalable, NumberOfCourts, useNDI):
   ''' changing those combos later has no effect until the next Start.
   ''' </summary>
   Private Sub cmdStart_Click(sender As Object, e As EventArgs) Handles cmdStart.Click
      'Loading screen RTDS
      lblClosing.Text = "STARTING..."
      lblClosing.Visible = True

      SaveSetting("TELVERIX", "Common", "IPAddress", cmbIP.Text)
      SaveSetting("TELVERIX", "Common", "Port", txtPort.Text)
      SaveSetting("TELVERIX", "MultipleMatchesDisplay", "Courts", cmbCourts.SelectedIndex)
      SaveSetting("TELVERIX", "MultipleMatchesDisplay", "CourtOffset", cmbCourtOffset.Text)
      SaveSetting("TELVERIX", "Common", "Scrollmode", cmbScrolling.SelectedIndex)
      SaveSetting("TELVERIX", "Common", "DisplayType", cmbDisplayType.SelectedIndex)
      SaveSetting("TELVERIX", "Common", "RTDS_URL_Link", txtRTDSURL1.Text)
      SaveSetting("TELVERIX", "Common", "RTDS_PORT_Link", txtRTDSPort1.Text)
      SaveSetting("TELVERIX", "Common", "RTDS_TimeOut", cmbTimeout.Text)
      SaveSetting("TELVERIX", "Common", "useNDI", cmbNDI.SelectedIndex)
      If Screen.AllScreens.Count > 1 Then
         targetScreen = Screen.AllScreens(1)
      Else
         targetScreen = Screen.AllScreens(0)
      End If


      Scalable = cmbScalable.SelectedIndex
      NumberOfCourts = cmbCourts.SelectedIndex

      useNDI = cmbNDI.SelectedIndex
      ' After Stop or a previous close the display form is disposed and must be recreated before
      ' Show.
      If TKW_MultipleMatches_scroll_public.IsDisposed Then TKW_MultipleMatches_scroll_public = New TKW_MultipleMatches_scroll
      TKW_MultipleMatches_scroll_public.FormBorderStyle = FormBorderStyle.Sizable
      TKW_MultipleMatches_scroll_public.Show()
      TKW_MultipleMatches_scroll_public.StartPosition = FormStartPosition.Manual
      ' Mode 0 places the borderless form at the target screen's origin and maximizes it there.
      ' Mode 1 opens a normal sizable tool window at (0,0).
      If Scalable = 0 Then
         TKW_MultipleMatches_scroll_public.Location = targetScreen.Bounds.Location
         TKW_MultipleMatches_scroll_public.FormBorderStyle = Windows.Forms.FormBorderStyle.None

         TKW_MultipleMatches_scroll_public.WindowState = FormWindowState.Maximized
      ElseIf Scalable = 1 Then
         TKW_MultipleMatches_scroll_public.Location = New Point(0, 0)
         TKW_MultipleMatches_scroll_public.FormBorderStyle = Windows.Forms.FormBorderStyle.SizableToolWindow
         TKW_MultipleMatches_scroll_public.WindowState = FormWindowState.Normal
      End If

      ' The same port is also stored under a second settings section read elsewhere.
      SaveSetting("TELVERIX", "WebserverDaedoDetailRTDS", "Port", txtPort.Text)
      RTDSThread = New Thread(AddressOf CreateRTDSOutput)
      RTDSThread.Start()

      RTDSThread_Link = New Thread(AddressOf CreateRTDSOutput_Link)
      RTDSThread_Link.Start()

      NDIThread = New Thread(AddressOf CreateNDI)
      NDIThread.Start()
      ' Called on the UI thread after the three worker threads are running.
      WTConnectionDetail()

      cmdStart.Enabled = False
      cmdStop.Enabled = True
      cmdHide.Enabled = True
      lblClosing.Visible = False

   End Sub
   ''' <summary>
   ''' Sets thr port in the software
   ''' </summary>
   ''' <param name="sender"></param>
   ''' <param name="e"></param>
   Private Sub txtPort_TextChanged(sender As Object, e As EventArgs) Handles txtPort.TextChanged
      SaveSetting("TELVERIX", "Common", "Port", txtPort.Text)
   End Sub

   Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
      Try
         ' Mirrors the event name from the display form. Any exception, for example while that
         ' form is closed, is ignored until the next tick.
         With TKW_MultipleMatches_scroll_public

            If .lblEvent.Text <> lblEventname.Text Then
               lblEventname.Text = .lblEvent.Text
            End If

         End With
      Catch ex As Exception

      End Try

      ' Shows only the length of RTDSData1, not the other two queues.
      lblQueue.Text = "Queue: " & RTDSData1.Count

      ' The scroll options matter only when more than five courts remain after the offset.
      ' Example: 8 courts with offset 2 leaves 6, so they are shown; 7 with offset 2 leaves 5, so
      ' they are hidden.
      cmbScrolling.Visible = (Courts - CourtOffset) > 5
      RadLabel3.Visible = (Courts - CourtOffset) > 5

   End Sub


   ''' <summary>
   ''' NUmber of courts to show in the RTDS
   ''' </summary>
   ''' <param name="sender"></param>
   ''' <param name="e"></param>
   Private Sub cmbCourts_SelectedIndexChanged(sender As Object, e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles cmbCourts.SelectedIndexChanged

      SaveSetting("TELVERIX", "MultipleMatchesDisplay", "Courts", cmbCourts.SelectedIndex)
      modGlobal.Courts = cmbCourts.SelectedIndex

      ' Rotate is recomputed when the court count or the scroll mode changes.
      ' Example: 8 courts with offset 2 leaves 6 shown, so Block or Smooth sets Rotate and the
      ' fixed "Court 1-5" or "Court 6-10" modes clear it.
      Select Case (Courts - CourtOffset) > 5
         Case = True
            ' When cmbScrolling has no selection (-1), as during form load, neither branch runs
            ' and Rotate keeps its previous value.
            If cmbScrolling.SelectedIndex = 0 Or cmbScrolling.SelectedIndex = 1 Then
               modGlobal.Rotate = True
               Exit Sub
            End If
            If cmbScrolling.SelectedIndex = 2 Or cmbScrolling.SelectedIndex = 3 Then
               modGlobal.Rotate = False
               Exit Sub
            End If
         Case = False
            modGlobal.Rotate = False
      End Select

   End Sub

   ''' <summary>
   ''' Close down al the webservers
   ''' </summary>
   ''' <param name="sender"></param>
   ''' <param name="e"></param>
   Private Sub cmdStop_Click(sender As Object, e As EventArgs) Handles cmdStop.Click
      lblClosing.Text = "CLOSING DOWN..."
      lblClosing.Visible = True
      ' cmdStop stays disabled until Start enables it. The listener and its thread are missing
      ' when the webserver did not start (port 0, or the port in use).
      If Not IsNothing(listener) Then listener.Close()
      If Not IsNothing(ConnThread) Then ConnThread.Abort()
      ' Each wait pumps messages with DoEvents, so the form keeps repainting until the thread
      ' has ended.
      While Not IsNothing(ConnThread) AndAlso ConnThread.IsAlive
         Application.DoEvents()
      End While

      ' The connection, RTDS, link and NDI threads are stopped in that order, each waited on
      ' before the next. The display form is closed only after all of them have ended.
      RTDSThread.Abort()
      While RTDSThread.IsAlive
         Application.DoEvents()
      End While
      RTDSThread_Link.Abort()

      While RTDSThread_Link.IsAlive
         Application.DoEvents()
      End While
      NDIThread.Abort()
      While NDIThread.IsAlive
         Application.DoEvents()
      End While
      TKW_MultipleMatches_scroll_public.Close()
      cmdStart.Enabled = True
      cmdStop.Enabled = False
      cmdHide.Enabled = False
      lblClosing.Visible = False

   End Sub

   Private Sub CmbScrolling_SelectedIndexChanged(sender As Object, e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles cmbScrolling.SelectedIndexChanged

      SaveSetting("TELVERIX", "Common", "Scrollmode", cmbScrolling.SelectedIndex)
      Scrolling = cmbScrolling.SelectedIndex
      ' Re-runs the court handler to recompute Rotate for the new mode; that handler ignores its
      ' event arguments, so passing Nothing works.
      cmbCourts_SelectedIndexChanged(cmbCourts, Nothing)
   End Sub

   Private Sub cmbDisplayType_SelectedIndexChanged(sender As Object, e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles cmbDisplayType.SelectedIndexChanged
      SaveSetting("TELVERIX", "Common", "DisplayType", cmbDisplayType.SelectedIndex)
      DisplayType = cmbDisplayType.SelectedIndex
   End Sub
   ''' <summary>
   ''' Toggle button to hide the form.
   ''' </summary>
   ''' <param name="sender"></param>
   ''' <param name="e"></param>
   Private Sub cmdHide_Click(sender As Object, e As EventArgs) Handles cmdHide.Click
      ' The button caption is also the toggle state, so changing either caption string breaks the
      ' toggle.
      If cmdHide.Text = "Hide RTDS" Then
         TKW_MultipleMatches_scroll_public.Hide()
         cmdHide.Text = "Unhide RTDS"
      Else
         TKW_MultipleMatches_scroll_public.Show()
         cmdHide.Text = "Hide RTDS"

      End If
   End Sub
   ''' <summary>
   ''' Timer for halthing the timeout display
   ''' </summary>
   ''' <param name="sender"></param>
   ''' <param name="e"></param>
   Private Sub TmrCleanCourt_Tick(sender As Object, e As EventArgs) Handles tmrCleanCourt.Tick

      ' Visits courts 1 to Courts, and TimeOutCourt is read at court minus 1. With at most 10
      ' courts this stays within the 11 entries added at load. Each tick takes one from an active
      ' court's TimeRemaining; a value of 3 clears the court and its scores on the third tick.
      ' Only an exact zero ends the timeout.
      For lstl As Integer = 1 To Courts
         If TimeOutCourt(lstl - 1).TimeOutActive Then
            TimeOutCourt(lstl - 1).TimeRemaining -= 1
            If TimeOutCourt(lstl - 1).TimeRemaining = 0 Then
               TimeOutCourt(lstl - 1).TimeOutActive = False
               cleancourt(lstl)
               Clear_scores(lstl)
            End If
         End If
      Next
   End Sub
   ''' <summary>
   ''' Create minimize to system tray
   ''' </summary>
   ''' <param name="sender"></param>
   ''' <param name="e"></param>
   Private Sub TKW_Webserver_Resize(sender As Object, e As EventArgs) Handles Me.Resize
      ' Minimizing hides the window and shows the tray icon. The icon's double-click and the Open
      ' menu item restore the window and hide the icon again.
      If Me.WindowState = FormWindowState.Minimized Then
         NotifyIcon1.Visible = True

         NotifyIcon1.Icon = My.Resources.TELVERIX32
         NotifyIcon1.Text = "WT Realtime Display for ValreNia"
         Me.Hide()
         NotifyIcon1.BalloonTipText = "World Taekwondo Realtime Display available in the system tray"
         NotifyIcon1.ShowBalloonTip(500)


      End If

   End Sub


   Private Sub NotifyIcon1_DoubleClick(sender As Object, e As EventArgs) Handles NotifyIcon1.DoubleClick
      Me.Show()
      Me.WindowState = FormWindowState.Normal
      NotifyIcon1.Visible = False
   End Sub

  ''' <summary>
  ''' Fill the combobox with the IP addresses, only show the ones with the correct IPaddesses
  ''' </summary>
  ''' <returns></returns>
private Function FillIP() As Boolean
        FillIP = True
        Dim strHostName = Dns.GetHostName()
        cmbIP.Items.Clear()
        For i As Integer = 0 To UBound(Dns.GetHostEntry(strHostName).AddressList)
            If Dns.GetHostEntry(strHostName).AddressList(i).ToString.StartsWith("192.168") Or Dns.GetHostEntry(strHostName).AddressList(i).ToString.StartsWith("10.") Or Dns.GetHostEntry(strHostName).AddressList(i).ToString.StartsWith("172.") Then
                cmbIP.Items.Add(Dns.GetHostEntry(strHostName).AddressList(i).ToString)
            End If
        Next
        If cmbIP.Items.Count = 1 Then cmbIP.SelectedIndex = 0

    End Function

   ''' <summary>
   ''' Also fires when FillIP selects its single address, which overwrites the saved address.
   ''' </summary>
   Private Sub CmbIP_SelectedIndexChanged(sender As Object, e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles cmbIP.SelectedIndexChanged
      SaveSetting("TELVERIX", "Common", "IPAddress", cmbIP.Text)
   End Sub

   Private Sub ToggleData_ValueChanged(sender As Object, e As EventArgs) Handles ToggleData.ValueChanged
      ' The shared ShowDataWT flag follows the toggle immediately, without saving.
      ShowDataWT = ToggleData.Value

   End Sub


   Private Sub CntOpen_click(sender As Object, e As EventArgs) Handles cntOpen.Click
      Me.Show()
      Me.WindowState = FormWindowState.Normal
      NotifyIcon1.Visible = False
   End Sub

   Private Sub CntClose_click(sender As Object, e As EventArgs) Handles cntClose.Click
      NotifyIcon1.Visible = False
      ' Closing here runs TKW_Webserver_FormClosing, which stops the threads and closes the
      ' display form.
      Me.Close()
   End Sub
#End Region

   Private Sub RadButton4_Click(sender As Object, e As EventArgs) Handles RadButton4.Click
      ' Saves the link URL and port without starting anything; cmdStart_Click saves them again.
      SaveSetting("TELVERIX", "Common", "RTDS_URL_Link", txtRTDSURL1.Text)
      SaveSetting("TELVERIX", "Common", "RTDS_PORT_Link", txtRTDSPort1.Text)
   End Sub

   Private Sub CmbTimeout_SelectedIndexChanged(sender As Object, e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles cmbTimeout.SelectedIndexChanged
      SaveSetting("TELVERIX", "Common", "RTDS_TimeOut", cmbTimeout.Text)
   End Sub


   Private Sub TKW_Webserver_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
   End Sub

   Private Sub CmbNDI_SelectedIndexChanged(sender As Object, e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles cmbNDI.SelectedIndexChanged
      SaveSetting("TELVERIX", "Common", "useNDI", cmbNDI.SelectedIndex)
   End Sub

   Private Sub cmbScalable_SelectedIndexChanged(sender As Object, e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles cmbScalable.SelectedIndexChanged
      SaveSetting("TELVERIX", "Common", "Scalable", cmbScalable.SelectedIndex)

   End Sub

   Private Sub cmbCourtOffset_SelectedIndexChanged(sender As Object, e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles cmbCourtOffset.SelectedIndexChanged
      SaveSetting("TELVERIX", "MultipleMatchesDisplay", "CourtOffset", cmbCourtOffset.Text)
      ' The combo text ("0" to "4") is converted to the numeric offset. The tooltip uses the
      ' current Courts: offset 2 with 8 courts reads "show courts 3 upto 8".
      CourtOffset = cmbCourtOffset.Text
      If CourtOffset = 0 Then
            ToolTip1.SetToolTip(cmbCourtOffset, "All courts are shown")
      Else
            ToolTip1.SetToolTip(cmbCourtOffset, "Skip the first " & cmbCourtOffset.Text & " courts, so show courts " & (CourtOffset + 1) & " upto " & Courts)
        End If

    End Sub

   
End Class
