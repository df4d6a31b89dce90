''' <summary>
''' Pairs a flag for whether a timeout is active with an integer of remaining time; the two are
''' independent, so setting one never updates the other.
''' </summary>
Public Class clsTimeOut
    Private _TimeOutActive As Boolean
    Private _TimeRemaining As Integer

    Public Property TimeOutActive() As Boolean
        Get
            Return Me._TimeOutActive
        End Get
        Set(ByVal Value As Boolean)
            Me._TimeOutActive = Value
        End Set
    End Property

    Public Property TimeRemaining() As Integer
        Get
            Return Me._TimeRemaining
        End Get
        Set(ByVal Value As Integer)
            Me._TimeRemaining = Value
        End Set
    End Property
End Class
