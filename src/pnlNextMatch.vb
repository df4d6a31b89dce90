''' <summary>
''' Exposes the images and texts of the panel's controls as properties, so other code can fill the
''' panel without reaching into its controls. Each getter reads one control and each setter writes
''' that same control, with no backing field, validation or change event in between. The values come
''' in three numbered slots: flag images, player texts and ISO texts for a blue side and a red side,
''' plus round, weight class and match ID texts.
''' </summary>
Public Class pnlNextMatch
    ''' <summary>
    ''' The blue flag image properties pass straight through to BlueFlag1 to BlueFlag3. The control
    ''' is the only storage, so a read returns whatever that control shows, including an image set
    ''' on it directly rather than through this property.
    ''' </summary>
    Property imgFlagBlue1 As Image
        Get
            Return Me.BlueFlag1.Image
        End Get
        Set(value As Image)
            Me.BlueFlag1.Image = value
        End Set
    End Property
    Property imgFlagBlue2 As Image
        Get
            Return Me.BlueFlag2.Image
        End Get
        Set(value As Image)
            Me.BlueFlag2.Image = value
        End Set
    End Property
    Property imgFlagBlue3 As Image
        Get
            Return Me.BlueFlag3.Image
        End Get
        Set(value As Image)
            Me.BlueFlag3.Image = value
        End Set
    End Property

    ''' <summary>
    ''' The red flag image properties mirror the blue ones against RedFlag1 to RedFlag3. Nothing
    ''' checks that a blue slot and a red slot with the same number are both filled, so a caller
    ''' that updates one side must update the other as well.
    ''' </summary>
    Property imgFlagRed1 As Image
        Get
            Return Me.RedFlag1.Image
        End Get
        Set(value As Image)
            Me.RedFlag1.Image = value
        End Set
    End Property
    Property imgFlagRed2 As Image
        Get
            Return Me.RedFlag2.Image
        End Get
        Set(value As Image)
            Me.RedFlag2.Image = value
        End Set
    End Property
    Property imgFlagRed3 As Image
        Get
            Return Me.RedFlag3.Image
        End Get
        Set(value As Image)
            Me.RedFlag3.Image = value
        End Set
    End Property
    ''' <summary>
    ''' The player name properties write to the labels unchanged. No trimming or length limit is
    ''' applied here, so a long name shows as the label's own settings allow.
    ''' </summary>
    Property BluePlayer1 As String
        Get
            Return Me.lblBluePlayer1.Text
        End Get
        Set(value As String)
            Me.lblBluePlayer1.Text = value
        End Set
    End Property
    Property BluePlayer2 As String
        Get
            Return Me.lblBluePlayer2.Text
        End Get
        Set(value As String)
            Me.lblBluePlayer2.Text = value
        End Set
    End Property
    Property BluePlayer3 As String
        Get
            Return Me.lblBluePlayer3.Text
        End Get
        Set(value As String)
            Me.lblBluePlayer3.Text = value
        End Set
    End Property
    Property RedPlayer1 As String
        Get
            Return Me.lblRedPlayer1.Text
        End Get
        Set(value As String)
            Me.lblRedPlayer1.Text = value
        End Set
    End Property
    Property RedPlayer2 As String
        Get
            Return Me.lblRedPlayer2.Text
        End Get
        Set(value As String)
            Me.lblRedPlayer2.Text = value
        End Set
    End Property
    Property RedPlayer3 As String
        Get
            Return Me.lblRedPlayer3.Text
        End Get
        Set(value As String)
            Me.lblRedPlayer3.Text = value
        End Set
    End Property
    ''' <summary>
    ''' The ISO properties also pass text through unchanged. Nothing in this class checks their
    ''' format or links them to the flag images, so a caller must set an ISO value and its flag
    ''' together to keep them consistent.
    ''' </summary>
    Property BlueISO1 As String
        Get
            Return Me.lblBlueISO1.Text
        End Get
        Set(value As String)
            Me.lblBlueISO1.Text = value
        End Set
    End Property
    Property BlueISO2 As String
        Get
            Return Me.lblBlueISO2.Text
        End Get
        Set(value As String)
            Me.lblBlueISO2.Text = value
        End Set
    End Property
    Property BlueISO3 As String
        Get
            Return Me.lblBlueISO3.Text
        End Get
        Set(value As String)
            Me.lblBlueISO3.Text = value
        End Set
    End Property
    Property RedISO1 As String
        Get
            Return Me.lblRedISO1.Text
        End Get
        Set(value As String)
            Me.lblRedISO1.Text = value
        End Set
    End Property
    Property RedISO2 As String
        Get
            Return Me.lblRedISO2.Text
        End Get
        Set(value As String)
            Me.lblRedISO2.Text = value
        End Set
    End Property
    Property RedISO3 As String
        Get
            Return Me.lblRedISO3.Text
        End Get
        Set(value As String)
            Me.lblRedISO3.Text = value
        End Set
    End Property
    ''' <summary>
    ''' The round, weight class and match ID properties are plain strings rather than numbers.
    ''' Callers therefore convert any values to text before assigning them, and read them back as
    ''' the text last shown.
    ''' </summary>
    Property Round1 As String
        Get
            Return Me.lblRound1.Text
        End Get
        Set(value As String)
            Me.lblRound1.Text = value
        End Set
    End Property
    Property Round2 As String
        Get
            Return Me.lblRound2.Text
        End Get
        Set(value As String)
            Me.lblRound2.Text = value
        End Set
    End Property
    Property Round3 As String
        Get
            Return Me.lblRound3.Text
        End Get
        Set(value As String)
            Me.lblRound3.Text = value
        End Set
    End Property
    Property Weightclass1 As String
        Get
            Return Me.lblWeightclass1.Text
        End Get
        Set(value As String)
            Me.lblWeightclass1.Text = value
        End Set
    End Property
    Property Weightclass2 As String
        Get
            Return Me.lblWeightclass2.Text
        End Get
        Set(value As String)
            Me.lblWeightclass2.Text = value
        End Set
    End Property
    Property Weightclass3 As String
        Get
            Return Me.lblWeightclass3.Text
        End Get
        Set(value As String)
            Me.lblWeightclass3.Text = value
        End Set
    End Property
    ''' <summary>
    ''' The MatchID properties are the last slot-numbered group. Reading MatchID1 to MatchID3 gives
    ''' only the label text, so a caller that needs a match key must parse it itself.
    ''' </summary>
    Property MatchID1 As String
        Get
            Return Me.lblMatchID1.Text
        End Get
        Set(value As String)
            Me.lblMatchID1.Text = value
        End Set
    End Property
    Property MatchID2 As String
        Get
            Return Me.lblMatchID2.Text
        End Get
        Set(value As String)
            Me.lblMatchID2.Text = value
        End Set
    End Property
    Property MatchID3 As String
        Get
            Return Me.lblMatchID3.Text
        End Get
        Set(value As String)
            Me.lblMatchID3.Text = value
        End Set
    End Property
End Class
