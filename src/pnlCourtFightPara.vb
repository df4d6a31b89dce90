''' <summary>
''' Exposes the court fight panel's labels, flag pictures and panel background as plain properties,
''' so callers can fill the display without reaching into its controls. Each accessor reads or
''' writes its control directly and keeps no copy, so a getter returns whatever that control shows
''' at that moment. Setting PanelImage also hides every RadLabel directly inside RadPanel1, so text
''' set afterwards still reaches those labels but stays unseen.
''' </summary>
Public Class pnlCourtFightPara

#Region "PropertiesFightPara"

    ' --------------------------------PROPERTIES-----------------------------------

    Public Property NameBlue As String
        Set(ByVal value As String)
            ' The value lives only in the label's Text, so this setter and the getter below always
            ' agree with what is on screen.
            Me.lblNameBlue.Text = value
        End Set
        Get
            Return lblNameBlue.Text
        End Get
    End Property

    Public Property NameRed As String
        Set(ByVal value As String)
            Me.lblNameRed.Text = value
        End Set
        Get
            Return lblNameRed.Text
        End Get
    End Property

    Public Property isoBlue As String
        Set(ByVal value As String)
            ' The text is shown exactly as passed; no formatting or check is applied.
            Me.lblIsoBlue.Text = value
        End Set
        Get
            Return lblIsoBlue.Text
        End Get
    End Property

    Public Property Info As String
        Set(ByVal value As String)
            Me.lblInfo.Text = value
        End Set
        Get
            Return lblInfo.Text
        End Get
    End Property

    Public Property Roundtime As String
        Set(ByVal value As String)
            Me.lblRoundtime.Text = value
        End Set
        Get
            Return lblRoundtime.Text
        End Get
    End Property

    Public Property MatchID As String
        Set(ByVal value As String)
            Me.lblMatchIDCourt.Text = value
        End Set
        Get
            Return lblMatchIDCourt.Text
        End Get
    End Property

    ''' <summary>
    ''' Scores are held as strings, so callers must format numbers before setting and parse the
    ''' getter's result themselves; setting "7" reads back as "7".
    ''' </summary>
    Public Property ScoreBlue_R1 As String
        Set(ByVal value As String)
            Me.lblScoreBlue_R1.Text = value
        End Set
        Get
            Return lblScoreBlue_R1.Text
        End Get
    End Property

    Public Property ScoreBlue_GR As String
        Set(ByVal value As String)
            Me.lblScoreBlue_GR.Text = value
        End Set
        Get
            Return lblScoreBlue_GR.Text
        End Get
    End Property

    Public Property ScoreBlue_Total As String
        Set(ByVal value As String)
            Me.lblScoreBlue_Total.Text = value
        End Set
        Get
            Return lblScoreBlue_Total.Text
        End Get
    End Property

    Public Property ScoreBlue_GJ As String
        Set(ByVal value As String)
            Me.lblScoreBlue_GJ.Text = value
        End Set
        Get
            Return lblScoreBlue_GJ.Text
        End Get
    End Property

    Public Property ScoreRed_R1 As String
        Set(ByVal value As String)
            Me.lblScoreRed_R1.Text = value
        End Set
        Get
            Return lblScoreRed_R1.Text
        End Get
    End Property

    Public Property ScoreRed_GR As String
        Set(ByVal value As String)
            Me.lblScoreRed_GR.Text = value
        End Set
        Get
            Return lblScoreRed_GR.Text
        End Get
    End Property

    Public Property ScoreRed_Total As String
        Set(ByVal value As String)
            Me.lblScoreRed_Total.Text = value
        End Set
        Get
            Return lblScoreRed_Total.Text
        End Get
    End Property

    Public Property ScoreRed_GJ As String
        Set(ByVal value As String)
            Me.lblScoreRed_GJ.Text = value
        End Set
        Get
            Return lblScoreRed_GJ.Text
        End Get
    End Property

    Public Property imgFlagBlue As Image
        Set(ByVal value As Image)
            Me.FlagBlue.Image = value
        End Set
        Get
            ' Returns the control's current image, which is Nothing until one has been assigned.
            Return FlagBlue.Image
        End Get
    End Property

    Public Property imgFlagRed As Image
        Set(ByVal value As Image)
            Me.FlagRed.Image = value
        End Set
        Get
            Return FlagRed.Image
        End Get
    End Property

    Public Property PanelImage As Image
        Set(ByVal value As Image)
            ' Setting the background leaves the labels' text unchanged; only their visibility is
            ' changed by the loop below.
            Me.RadPanel1.BackgroundImage = value
            ' Only direct children of RadPanel1 are examined, so any RadLabel nested inside
            ' another container stays visible.
            For Each objCtr As Control In RadPanel1.Controls
                ' Labels are hidden on every set, even when value is Nothing, and nothing in this
                ' class makes them visible again.
                If TypeOf (objCtr) Is Telerik.WinControls.UI.RadLabel Then objCtr.Visible = False
            Next
        End Set
        Get
            Return RadPanel1.BackgroundImage
        End Get
    End Property

#End Region

End Class
