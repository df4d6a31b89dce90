' Shows a scrolling overview of up to ten court rows, each made of a fight panel of the kind
' picked by DisplayType, a court-number label and a next-match panel. Load builds the rows, reads
' the stored scroll mode, then starts the clock and window-watch timers and sets Started last. In
' scroll mode 1 a rotate timer switches the view between the first and last shown court, while
' modes 2 and 3 scroll once to the fifth or tenth row. Size changes, caught by ResizeEnd or by
' polling in Timer2_Tick, relayout the panel and scale all controls, and LayoutSize records the
' size last fitted so the same layout is not redone.
Imports Telerik.WinControls.UI

Public Class TKW_MultipleMatches_scroll
    ''' <summary>
    ''' Only the list matching DisplayType is filled at load, with ten panels where index i-1 is
    ''' court row i, so indices 0 to 9 are valid after load.
    ''' </summary>
    Public Fight As New List(Of pnlCourtFightRegular)
    Public FightBO3 As New List(Of pnlCourtFightBO3)
    Public FightPARA As New List(Of pnlCourtFightPara)

    Public NextMatch As New List(Of pnlNextMatch)
    ''' <summary>
    ''' Holds one label per shown court, in row order.
    ''' </summary>
    Public courtnumber As New List(Of Telerik.WinControls.UI.RadLabel)
    ''' <summary>
    ''' Read from the saved setting each time the form loads; if no setting exists it defaults to 2.
    ''' </summary>
    Dim Scrollmode As Integer
    ''' <summary>
    ''' FindAllControls is called on it once at the end of load, before any ResizeAllControls call
    ''' from Shown, ResizeEnd or Timer2_Tick.
    ''' </summary>
    Private Formresizer1 As New FormResizer

    ''' <summary>
    ''' Main event for loading form and creating panels to show
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub TKW_MultipleMatches_scroll_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Emptying the lists first makes index 0 the first row built by this load.
        Fight.Clear()
        FightBO3.Clear()
        FightPARA.Clear()

        NextMatch.Clear()
        courtnumber.Clear()

        ' Each branch builds ten panels stacked 195 pixels apart, so i = 1 sits at y = 0 and i = 3
        ' at y = 390. Rows past Courts - CourtOffset are still created, only with PanelImage
        ' cleared; for example with Courts 6 and CourtOffset 0, rows 7 to 10 have no image.
        ' Keeping all ten means the fixed indices 4 and 9 used below always exist for the chosen
        ' type. A DisplayType other than 0, 1 or 2 builds no fight panels.
        If DisplayType = 0 Then
            For i = 1 To 10
                Dim Courtfight As New pnlCourtFightRegular

                If i <= Courts - CourtOffset Then
                    Courtfight.Location = New Point(12, 195 * i - 195)
                    Courtfight.Name = "CourtFight" + i.ToString
                    pnlOverview.PanelContainer.Controls.Add(Courtfight)
                    Fight.Add(Courtfight)

                Else
                    Courtfight.PanelImage = Nothing
                    Courtfight.Location = New Point(12, 195 * i - 195)
                    Courtfight.Name = "CourtFight" + i.ToString
                    pnlOverview.PanelContainer.Controls.Add(Courtfight)
                    Fight.Add(Courtfight)
                End If
            Next

        ElseIf DisplayType = 1 Then
            For i = 1 To 10
                Dim Courtfight As New pnlCourtFightBO3

                If i <= Courts - CourtOffset Then
                    Courtfight.Location = New Point(12, 195 * i - 195)
                    Courtfight.Name = "CourtFight" + i.ToString

                    pnlOverview.PanelContainer.Controls.Add(Courtfight)
                    FightBO3.Add(Courtfight)

                Else
                    Courtfight.PanelImage = Nothing
                    Courtfight.Location = New Point(12, 195 * i - 195)
                    Courtfight.Name = "CourtFight" + i.ToString
                    pnlOverview.PanelContainer.Controls.Add(Courtfight)
                    FightBO3.Add(Courtfight)
                End If
            Next
        ElseIf DisplayType = 2 Then
            For i = 1 To 10
                Dim Courtfight As New pnlCourtFightPara

                If i <= Courts - CourtOffset Then
                    Courtfight.Location = New Point(12, 195 * i - 195)
                    Courtfight.Name = "CourtFight" + i.ToString
                    pnlOverview.PanelContainer.Controls.Add(Courtfight)
                    FightPARA.Add(Courtfight)

                Else
                    Courtfight.PanelImage = Nothing
                    Courtfight.Location = New Point(12, 195 * i - 195)
                    Courtfight.Name = "CourtFight" + i.ToString
                    pnlOverview.PanelContainer.Controls.Add(Courtfight)
                    FightPARA.Add(Courtfight)

                End If

            Next
        End If

        ' Next-match panels are made only for shown courts and sit at x = 1008 on the same row as
        ' their fight panel.
        For i = 1 To Courts - CourtOffset
            Dim NextFight As New pnlNextMatch
            NextFight.Location = New Point(1008, 195 * i - 195)
            NextFight.Name = "NextMatch" + i.ToString
            pnlOverview.PanelContainer.Controls.Add(NextFight)

            NextMatch.Add(NextFight)

            If i <= Courts - CourtOffset Then
                NextFight.Visible = True
            Else
                NextFight.Visible = False
            End If

        Next

        ' Labels sit at x = 893, between the fight panel and the next-match panel of the same row.
        For i = 1 To Courts - CourtOffset
            Dim lbl As New Telerik.WinControls.UI.RadLabel

            lbl.Location = New Point(893, 195 * i - 195)
            lbl.Name = "CourtID" + i.ToString
            lbl.AutoSize = False
            lbl.Size = New Size(120, 150)
            lbl.Font = CreateFont("Verdana", 36, True, True, False, False) 'bold, italic
            lbl.ForeColor = Color.White
            lbl.BackColor = Color.Transparent
            lbl.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter

            ' The label shows the real court number, not the row: with CourtOffset 4, row 1 reads
            ' "5".
            lbl.Text = (i + CourtOffset).ToString

            pnlOverview.PanelContainer.Controls.Add(lbl)
            courtnumber.Add(lbl)

            If i <= Courts Then
                lbl.Visible = True
            Else
                lbl.Visible = False
            End If
        Next

        ' Reads the stored setting through the VB settings store; when nothing was saved the value
        ' 2 is used.
        Scrollmode = GetSetting("TELVERIX", "Common", "Scrollmode", 2)
        If Scrollmode = 1 Then
            ' Only mode 1 rotates; every other mode stops the rotate timer and at most scrolls
            ' once here.
            tmrRotate.Enabled = True
        Else
            tmrRotate.Enabled = False
            If Scrollmode = 2 Then
                If DisplayType = 0 Then
                    ' Mode 2 brings the fifth row into view, mode 3 the tenth.
                    pnlOverview.PanelContainer.ScrollControlIntoView(Fight(4))
                ElseIf DisplayType = 1 Then
                    pnlOverview.PanelContainer.ScrollControlIntoView(FightBO3(4))
                ElseIf DisplayType = 2 Then
                    pnlOverview.PanelContainer.ScrollControlIntoView(FightPARA(4))
                End If
            ElseIf Scrollmode = 3 Then
                If DisplayType = 0 Then
                    pnlOverview.PanelContainer.ScrollControlIntoView(Fight(9))
                ElseIf DisplayType = 1 Then
                    pnlOverview.PanelContainer.ScrollControlIntoView(FightBO3(9))
                ElseIf DisplayType = 2 Then
                    pnlOverview.PanelContainer.ScrollControlIntoView(FightPARA(9))
                End If
        End If
        End If

        Me.Show()
        Formresizer1.FindAllControls(Me)   'resizing
        Timer1.Enabled = True    'clock
        Timer2.Enabled = True
        ' Set after the lists, labels and timers are ready, so data loading never finds empty
        ' lists.
        Started = True           'enable loading of data

    End Sub

    ''' <summary>
    ''' Style flags are combined with Or, so isBold and isItalic both True give Bold Or Italic; with
    ''' every flag False the font stays Regular. fontSize is used as the font's em size.
    ''' </summary>
    Function CreateFont(fontName As String, fontSize As Integer, isBold As Boolean, Optional isItalic As Boolean = False, Optional isStrikeout As Boolean = False, Optional isUnderlined As Boolean = False) As Font

        Dim style As FontStyle = FontStyle.Regular

        If isBold = True Then
            style = style Or FontStyle.Bold
        End If

        If isItalic = True Then
            style = style Or FontStyle.Italic
        End If

        If isStrikeout = True Then
            style = style Or FontStyle.Strikeout
        End If

        If isUnderlined = True Then
            style = style Or FontStyle.Underline
        End If
        Return New Font(fontName, fontSize, style)
    End Function

    ''' <summary>
    ''' Works only in mode 1, and only while courtselection holds 15 or 610; any other value leaves
    ''' the view where it is.
    ''' </summary>
    Private Sub TmrRotate_Tick(sender As Object, e As EventArgs) Handles tmrRotate.Tick

        If Scrollmode = 1 Then
            ' Each tick switches courtselection between 15 and 610 and scrolls to the matching end
            ' of the shown rows. For example with Courts 8 and CourtOffset 2 the last index is 5,
            ' the sixth row.
            If courtselection = 15 Then
                courtselection = 610
                If DisplayType = 0 Then
                    ' The last shown court sits at Courts - 1 - CourtOffset of the ten-panel lists.
                    pnlOverview.PanelContainer.ScrollControlIntoView(Fight(Courts - 1 - CourtOffset))
                ElseIf DisplayType = 1 Then
                    pnlOverview.PanelContainer.ScrollControlIntoView(FightBO3(Courts - 1 - CourtOffset))
                ElseIf DisplayType = 2 Then
                    pnlOverview.PanelContainer.ScrollControlIntoView(FightPARA(Courts - 1 - CourtOffset))
                End If
            ElseIf courtselection = 610 Then
                courtselection = 15
                If DisplayType = 0 Then
                    pnlOverview.PanelContainer.ScrollControlIntoView(Fight(0))
                ElseIf DisplayType = 1 Then
                    pnlOverview.PanelContainer.ScrollControlIntoView(FightBO3(0))
                ElseIf DisplayType = 2 Then
                    pnlOverview.PanelContainer.ScrollControlIntoView(FightPARA(0))
                End If
            End If
        End If

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Adding 100 before taking two characters pads to two digits: 9 hours gives "109", then
        ' "09", so 9:05 shows as "09h05".
        Dim clock As String = (Now.Hour + 100).ToString.Substring(1, 2) + "h" + (Now.Minute + 100).ToString.Substring(1, 2)
        ' The day comes from the DayOfWeek enum name, such as "Monday", whatever the culture.
        Dim dayName As String = DateTime.Today.DayOfWeek.ToString
        Dim dateText As String = Format(Today, "MM-dd-yyyy")

        lblDateTime.Text = clock + Space(1) + dayName + Space(1) + dateText
    End Sub

    Private Sub TKW_MultipleMatches_scroll_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Recording LayoutSize here stops Timer2_Tick from redoing the same layout on its next
        ' tick.
        Formresizer1.ResizeAllControls(Me, Me.Width, Me.Height)
        LayoutSize = Me.Size
    End Sub

    Private Sub TKW_MultipleMatches_scroll_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
        ' Same steps as the relayout in Timer2_Tick: the panel spans the form width and leaves 100
        ' pixels above and 40 below within the form's outer height.
        Me.pnlOverview.SuspendUpdate()
        pnlOverview.Width = Me.Width
        pnlOverview.Height = Me.Height - 140
        pnlOverview.Top = 100
        pnlOverview.Left = 0
        Me.pnlOverview.RootElement.BorderThickness = New System.Windows.Forms.Padding(0, 0, 0, 0)
        pnlOverview.PanelContainer.AutoScrollPosition = Point.Empty   ' as in Timer2_Tick
        Formresizer1.ResizeAllControls(Me, Me.Width, Me.Height)
        ' Recorded so the polling timer treats this size as already laid out.
        LayoutSize = Me.Size
        Application.DoEvents()  'wait until finished
        Me.pnlOverview.ResumeUpdate()
        pnlOverview.Show()
        Application.DoEvents()  'wait until finished


    End Sub

    Private Sub TKW_MultipleMatches_scroll_ResizeBegin(sender As Object, e As EventArgs) Handles Me.ResizeBegin
        ' The panel stays hidden while the user drags and is shown again at the end of ResizeEnd.
        pnlOverview.Hide()
        Application.DoEvents()  'wait until finished
    End Sub

    Dim Windowstatus As FormWindowState  ' the state seen at the last tick
    Dim LayoutSize As Size       ' the window size the layout was last fitted to
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' Application.DoEvents below lets further ticks be handled mid-layout, which disabling the
        ' timer here prevents until it is enabled again at the end.
        Timer2.Enabled = False   ' block re-entrancy

        ' The layout is redone when the window enters Maximized or Normal from a different
        ' state, or when its size has changed since the last layout (under Mono the new size can
        ' arrive after the new state, and a resize raises no ResizeEnd). Coming back from
        ' Minimized counts as a change, while staying minimised never triggers it.
        If (Me.WindowState = FormWindowState.Maximized And Windowstatus <> FormWindowState.Maximized) Or (Me.WindowState = FormWindowState.Normal And Windowstatus <> FormWindowState.Normal) Or (Me.WindowState <> FormWindowState.Minimized And Me.Size <> LayoutSize) Then

            ' Hiding before the layout stops the panels from being drawn half-scaled.
            pnlOverview.Hide()
            Application.DoEvents()  'wait until finished

            Me.pnlOverview.SuspendUpdate()

            pnlOverview.Width = Me.Width
            ' Same 100-pixel top and 40-pixel bottom margins as in ResizeEnd.
            pnlOverview.Height = Me.Height - 140
            pnlOverview.Top = 100
            pnlOverview.Left = 0
            Me.pnlOverview.RootElement.BorderThickness = New System.Windows.Forms.Padding(0, 0, 0, 0)
            ' The hidden panel drops its scroll offset at its next layout, and would then move the
            ' panels placed before that; dropping it first keeps every court in its own row.
            pnlOverview.PanelContainer.AutoScrollPosition = Point.Empty
            Formresizer1.ResizeAllControls(Me, Me.Width, Me.Height)
            ' Windowstatus starts as Normal, the enum's zero value, so a form that opens maximised
            ' is laid out on the first tick.
            LayoutSize = Me.Size

            Application.DoEvents()  'wait until finished
            Me.pnlOverview.ResumeUpdate()

            pnlOverview.Show()
            Application.DoEvents()  'wait until finished
        End If


        'check Status of form
        ' The state is recorded after any relayout so that the next tick acts only on a
        ' further change.
        Windowstatus = Me.WindowState

        ' Re-enabled only after the layout and state update are done, so the next tick compares
        ' against the values just stored.
        Timer2.Enabled = True
    End Sub
End Class
