''' <summary>
''' Shows one regular court fight as a panel of labels and picture boxes. Each property reads or
''' writes straight through to one control, so the controls hold all the state and no fields cache
''' it. Callers fill in names, match id, round time, per-round scores and flags by assigning
''' properties in any order. PanelImage is the exception: its setter also hides the text labels on
''' the panel.
''' </summary>
Public Class pnlCourtFightRegular
    '-------------------------------------
    ' propertys for design matters
    Public Property NameBlue As String
        Get
            ' The getter reads the label live, so it returns whatever text was last put there,
            ' whether through this property or the designer.
            Return lblNameBlue.Text
        End Get
        Set(ByVal Value As String)
            lblNameBlue.Text = Value
        End Set
    End Property
    Public Property NameRed As String
        Get
            Return lblNameRed.Text
        End Get
        Set(ByVal Value As String)
            lblNameRed.Text = Value
        End Set
    End Property
    ''' <summary>
    ''' Only the blue side has this pass-through here, and it follows the same read-write pattern as
    ''' the names.
    ''' </summary>
    Public Property isoBlue As String
        Get
            Return lblIsoBlue.Text
        End Get
        Set(ByVal Value As String)
            lblIsoBlue.Text = Value
        End Set
    End Property
    ''' <summary>
    ''' The Info label is used in the PlayOffs
    ''' </summary>
    Public Property Info As String
        Get
            Return lblInfo.Text
        End Get
        Set(ByVal Value As String)
            lblInfo.Text = Value
        End Set
    End Property
    ' Referring to lblRoundTime.Text
    Public Property Roundtime As String
        Get
            Return lblRoundtime.Text
        End Get
        Set(ByVal Value As String)
            lblRoundtime.Text = Value
        End Set
    End Property
    Public Property MatchID As String
        Get
            Return lblMatchIDCourt.Text
        End Get
        Set(ByVal Value As String)
            lblMatchIDCourt.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Scores travel as plain strings with no parsing or range check, so any text, including an
    ''' empty one, is shown as given.
    ''' </summary>
    Public Property ScoreBlue_R1 As String
        Get
            Return lblScoreBlue_R1.Text
        End Get
        Set(ByVal Value As String)
            lblScoreBlue_R1.Text = Value
        End Set
    End Property


    '-------------------------------------
    ' propertys for design matters
    Public Property ScoreBlue_R2 As String
        Get
            Return lblScoreBlue_R2.Text
        End Get
        Set(ByVal Value As String)
            lblScoreBlue_R2.Text = Value
        End Set
    End Property

    Public Property ScoreBlue_R3 As String
        Get
            Return lblScoreBlue_R3.Text
        End Get
        Set(ByVal Value As String)
            lblScoreBlue_R3.Text = Value
        End Set
    End Property

    Public Property ScoreBlue_GR As String
        Get
            Return lblScoreBlue_GR.Text
        End Get
        Set(ByVal Value As String)
            lblScoreBlue_GR.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' The total is its own label and is not derived from the round or GR labels. After R1 is set
    ''' to 3 and R2 to 2, it still shows its old text until it is assigned 5.
    ''' </summary>
    Public Property ScoreBlue_Total As String
        Get
            Return lblScoreBlue_Total.Text
        End Get
        Set(ByVal Value As String)
            lblScoreBlue_Total.Text = Value
        End Set
    End Property

    Public Property ScoreBlue_GJ As String
        Get
            Return lblScoreBlue_GJ.Text
        End Get
        Set(ByVal Value As String)
            lblScoreBlue_GJ.Text = Value
        End Set
    End Property
    '-------------------------------------
    ' propertys for design matters
    Public Property ScoreRed_R1 As String
        Get
            Return lblScoreRed_R1.Text
        End Get
        Set(ByVal Value As String)
            lblScoreRed_R1.Text = Value
        End Set
    End Property
    Public Property ScoreRed_R2 As String
        Get
            Return lblScoreRed_R2.Text
        End Get
        Set(ByVal Value As String)
            lblScoreRed_R2.Text = Value
        End Set
    End Property

    Public Property ScoreRed_R3 As String
        Get
            Return lblScoreRed_R3.Text
        End Get
        Set(ByVal Value As String)
            lblScoreRed_R3.Text = Value
        End Set
    End Property

    Public Property ScoreRed_GR As String
        Get
            Return lblScoreRed_GR.Text
        End Get
        Set(ByVal Value As String)
            lblScoreRed_GR.Text = Value
        End Set
    End Property


    ''' <summary>
    ''' Like the blue total, this is set independently of the red round labels.
    ''' </summary>
    Public Property ScoreRed_Total As String
        Get
            Return lblScoreRed_Total.Text
        End Get
        Set(ByVal Value As String)
            lblScoreRed_Total.Text = Value
        End Set
    End Property

    Public Property ScoreRed_GJ As String
        Get
            Return lblScoreRed_GJ.Text
        End Get
        Set(ByVal Value As String)
            lblScoreRed_GJ.Text = Value
        End Set
    End Property
    ''' <summary>
    ''' The image is handed to the picture box as is, and the class does not dispose the image it
    ''' replaces.
    ''' </summary>
    Public Property imgFlagBlue() As Image
        Get
            Return FlagBlue.Image
        End Get
        Set(ByVal value As Image)
            FlagBlue.Image = value
        End Set
    End Property
    Public Property imgFlagRed() As Image
        Get
            Return FlagRed.Image
        End Get
        Set(ByVal value As Image)
            FlagRed.Image = value
        End Set
    End Property
    Public Property PanelImage As Image
        Get
            Return Me.RadPanel1.BackgroundImage
        End Get
        Set(value As Image)
            Dim ctrl As Control

            Me.RadPanel1.BackgroundImage = value

            ' Controls holds only direct children, so labels nested inside other containers on the
            ' panel keep their visibility.
            For Each ctrl In Me.RadPanel1.Controls
                ' This runs on every assignment, including Nothing, and nothing in this class
                ' makes the labels visible again. After any PanelImage set, the score properties
                ' still update text that stays hidden.
                If TypeOf ctrl Is Telerik.WinControls.UI.RadLabel Then ctrl.Visible = False
            Next
        End Set

    End Property

End Class
