''' <summary>
''' Holds eight independent integer scores, rounds one to three plus a golden point for each of the
''' blue and red sides, each exposed through a property whose getter returns its backing field and
''' whose setter stores the value unchanged.
''' </summary>
Public Class clsRoundScores
    ''' <summary>
    ''' Every backing field starts at 0 on a new instance, so a round that was never set reads as a
    ''' zero score.
    ''' </summary>
    Private _ScoreRound1Blue As Integer
    Private _ScoreRound2Blue As Integer
    Private _ScoreRound3Blue As Integer
    ''' <summary>
    ''' The golden point is stored apart from the round fields; nothing here adds it to a round or
    ''' total, so any sum is left to the caller.
    ''' </summary>
    Private _ScoreGoldenPointBlue As Integer
    Private _ScoreRound1Red As Integer
    Private _ScoreRound2Red As Integer
    Private _ScoreRound3Red As Integer
    Private _ScoreGoldenPointRed As Integer

    ''' <summary>
    ''' Setters do no checks: negative or very large values are stored exactly as given, and a
    ''' repeat assignment simply overwrites the field.
    ''' </summary>
    Public Property ScoreRound1Blue() As Integer
        Get
            Return Me._ScoreRound1Blue
        End Get
        Set(ByVal Value As Integer)
            Me._ScoreRound1Blue = Value
        End Set
    End Property
    Public Property ScoreRound2Blue() As Integer
        Get
            Return Me._ScoreRound2Blue
        End Get
        Set(ByVal Value As Integer)
            Me._ScoreRound2Blue = Value
        End Set
    End Property
    Public Property ScoreRound3Blue() As Integer
        Get
            Return Me._ScoreRound3Blue
        End Get
        Set(ByVal Value As Integer)
            Me._ScoreRound3Blue = Value
        End Set
    End Property
    Public Property ScoreGoldenPointBlue() As Integer
        Get
            Return Me._ScoreGoldenPointBlue
        End Get
        Set(ByVal Value As Integer)
            Me._ScoreGoldenPointBlue = Value
        End Set
    End Property
    ''' <summary>
    ''' The red properties mirror the blue ones, so setting one side never changes the other side's
    ''' fields.
    ''' </summary>
    Public Property ScoreRound1Red() As Integer
        Get
            Return Me._ScoreRound1Red
        End Get
        Set(ByVal Value As Integer)
            Me._ScoreRound1Red = Value
        End Set
    End Property
    Public Property ScoreRound2Red() As Integer
        Get
            Return Me._ScoreRound2Red
        End Get
        Set(ByVal Value As Integer)
            Me._ScoreRound2Red = Value
        End Set
    End Property
    Public Property ScoreRound3Red() As Integer
        Get
            Return Me._ScoreRound3Red
        End Get
        Set(ByVal Value As Integer)
            Me._ScoreRound3Red = Value
        End Set
    End Property
    Public Property ScoreGoldenPointRed() As Integer
        Get
            Return Me._ScoreGoldenPointRed
        End Get
        Set(ByVal Value As Integer)
            Me._ScoreGoldenPointRed = Value
        End Set
    End Property
End Class
