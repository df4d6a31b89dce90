' Splash form that ends other running processes named TELVERIX, shows the assembly version and
' animates a progress bar. Load starts Timer1, which sweeps the bar repeatedly, and Timer2, whose
' first tick opens tkw_webserver_public and closes the splash.
Imports System.Reflection.Assembly
Imports Telerik.WinControls
Imports Telerik.WinControls.Themes

Friend Class TKW_splash
    Private tijdteller As Integer
    Private counter As Integer
    Private expired As Boolean
    Private Sub TKW_splash_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        WindowsSettings.EnableRoundedCornersDefaultValue = True
        On Error GoTo LoadError
        Dim objProcess As Process = Process.GetCurrentProcess
        Dim MyId As Integer = objProcess.Id

        Dim p() As Process
        p = Process.GetProcessesByName("TELVERIX") 'This application name is whatever the name is

        ' More than one match means an earlier instance exists; the current process is skipped by
        ' comparing Ids.
        If p.Length > 1 Then
            For Each i As Process In p
                If MyId <> i.Id Then
                    i.Kill()
                End If
            Next
            MsgBox("A currently (earlier started) running TELVERIX process has been stopped.")
        End If


        RadProgressBar1.Minimum = 0
        RadProgressBar1.Maximum = 10

        softwareversie = Trim(Str(My.Application.Info.Version.Major)) + "." + Trim(Str(My.Application.Info.Version.Minor)) + "." + Trim(Str(My.Application.Info.Version.Build)) + "." + Trim(Str(My.Application.Info.Version.Revision))
        RadLabel1.Text = "v" + softwareversie
        System.Windows.Forms.Application.DoEvents()
        Me.Show()
        Timer1.Interval = 50
        Timer1.Enabled = True
        SaveSetting("TELVERIX", "Applicatie", "Pad", My.Application.Info.DirectoryPath)

        Timer2.Enabled = True
        Exit Sub
LoadError:
        MsgBox(Str(Err.Number) + vbCrLf + Err.Description)
        ' Resume Next continues after the failing line, so one error does not stop the splash.
        Resume Next
    End Sub

    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        On Error Resume Next

        counter = counter + 1
        tijdteller = tijdteller + 1
        ' At 50 ms per tick, values 0 to 10 give one sweep every 11 ticks, about 550 ms; counter
        ' is never reset.
        If tijdteller > 10 Then tijdteller = 0

        RadProgressBar1.Value1 = tijdteller
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' Disabling first keeps the handoff from running twice.
        Timer2.Enabled = False
        tkw_webserver_public.Show()
        Me.Close()
    End Sub
End Class
