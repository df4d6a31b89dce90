' Shows a best-of-three court fight by exposing its labels and flag pictures as plain properties.
' Each getter reads, and each setter writes, a control's Text or Image directly. There is no field
' or other state beyond the controls themselves. Callers fill in names, round scores and totals in
' any order. Setting PanelImage switches the panel to an image-only look.
Imports Telerik.WinControls.UI

Public Class pnlCourtFightBO3

    ''' <summary>
    ''' Each text property forwards straight to its label, so getters return whatever was last set,
    ''' or the designer text if nothing was set.
    ''' </summary>
    Public Property NameBlue As String
        Get
            Return lblNameBlue.Text
        End Get
        Set(value As String)
            lblNameBlue.Text = value
        End Set
    End Property

    Public Property NameRed As String
        Get
            Return lblNameRed.Text
        End Get
        Set(value As String)
            lblNameRed.Text = value
        End Set
    End Property

    Public Property isoBlue As String
        Get
            Return lblIsoBlue.Text
        End Get
        Set(value As String)
            lblIsoBlue.Text = value
        End Set
    End Property

    Public Property Info As String
        Get
            Return lblInfo.Text
        End Get
        Set(value As String)
            lblInfo.Text = value
        End Set
    End Property

    Public Property Roundtime As String
        Get
            Return lblRoundtime.Text
        End Get
        Set(value As String)
            lblRoundtime.Text = value
        End Set
    End Property

    Public Property MatchID As String
        Get
            Return lblMatchIDCourt.Text
        End Get
        Set(value As String)
            lblMatchIDCourt.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Scores are stored as text with no numeric check, so any string, including an empty one, is
    ''' shown as given.
    ''' </summary>
    Public Property ScoreBlue_R1 As String
        Get
            Return lblScoreBlue_R1.Text
        End Get
        Set(value As String)
            lblScoreBlue_R1.Text = value
        End Set
    End Property

    Public Property ScoreBlue_R2 As String
        Get
            Return lblScoreBlue_R2.Text
        End Get
        Set(value As String)
            lblScoreBlue_R2.Text = value
        End Set
    End Property

    Public Property ScoreBlue_R3 As String
        Get
            Return lblScoreBlue_R3.Text
        End Get
        Set(value As String)
            lblScoreBlue_R3.Text = value
        End Set
    End Property

    ''' <summary>
    ''' The total is not derived from the three round scores. A caller that sets R1=2 and R2=1 must
    ''' still set ScoreBlue_Total itself, or the old total stays on screen.
    ''' </summary>
    Public Property ScoreBlue_Total As String
        Get
            Return lblScoreBlue_Total.Text
        End Get
        Set(value As String)
            lblScoreBlue_Total.Text = value
        End Set
    End Property

    Public Property ScoreRed_R1 As String
        Get
            Return lblScoreRed_R1.Text
        End Get
        Set(value As String)
            lblScoreRed_R1.Text = value
        End Set
    End Property

    Public Property ScoreRed_R2 As String
        Get
            Return lblScoreRed_R2.Text
        End Get
        Set(value As String)
            lblScoreRed_R2.Text = value
        End Set
    End Property

    Public Property ScoreRed_R3 As String
        Get
            Return lblScoreRed_R3.Text
        End Get
        Set(value As String)
            lblScoreRed_R3.Text = value
        End Set
    End Property

    Public Property ScoreRed_Total As String
        Get
            Return lblScoreRed_Total.Text
        End Get
        Set(value As String)
            lblScoreRed_Total.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning Nothing clears the picture shown in FlagBlue.
    ''' </summary>
    Public Property imgFlagBlue As Image
        Get
            Return FlagBlue.Image
        End Get
        Set(value As Image)
            FlagBlue.Image = value
        End Set
    End Property

    Public Property imgFlagRed As Image
        Get
            Return FlagRed.Image
        End Get
        Set(value As Image)
            FlagRed.Image = value
        End Set
    End Property

    ''' <summary>
    ''' Setting this property hides every RadLabel that is a direct child of RadPanel1, and it does
    ''' so for any value, Nothing included.
    ''' </summary>
    Public Property PanelImage As Image
        Get
            Return RadPanel1.BackgroundImage
        End Get
        Set(value As Image)
            RadPanel1.BackgroundImage = value
            ' Only RadPanel1's own Controls collection is scanned. Labels nested inside child
            ' containers, and controls that are not RadLabels, keep their visibility.
            For Each c As Control In RadPanel1.Controls
                If TypeOf c Is RadLabel Then
                    ' Nothing here sets these labels visible again, so later text setters update
                    ' labels that stay hidden.
                    c.Visible = False
                End If
            Next
        End Set
    End Property

End Class
