''' <summary>
''' Penalty that applies to a score band running from PenaltyScoreFrom to PenaltyScoreTo.
''' </summary>
Public Class Penalty
    Private m_nPenaltyId As Integer
    Private m_sPenaltyName As String
    ''' <summary>
    ''' The band bounds are stored as given. Neither the setters nor the constructor check that
    ''' PenaltyScoreFrom is at most PenaltyScoreTo, and this class never compares a score against
    ''' the band.
    ''' </summary>
    Private m_nPenaltyScoreFrom As Integer
    Private m_nPenaltyScoreTo As Integer

    ''' <summary>
    ''' Leaves the id and both bounds at 0 and the name at Nothing.
    ''' </summary>
    Public Sub New()
        
    End Sub
    ''' <summary>
    ''' The id and both score bounds go through Convert.ToInt32 and throw on a null column, while a
    ''' null name becomes the empty string. A missing column makes the indexer throw.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        With Me
            .PenaltyId = Convert.ToInt32(dr("PenaltyId"))
            .PenaltyName = Convert.ToString(dr("PenaltyName"))
            .PenaltyScoreFrom = Convert.ToInt32(dr("PenaltyScoreFrom"))
            .PenaltyScoreTo = Convert.ToInt32(dr("PenaltyScoreTo"))
        End With
    End Sub

    Public Property PenaltyId() As Integer
        Get
            Return m_nPenaltyId
        End Get
        Set(ByVal value As Integer)
            m_nPenaltyId = value
        End Set
    End Property

    Public Property PenaltyName() As String
        Get
            Return m_sPenaltyName
        End Get
        Set(ByVal value As String)
            m_sPenaltyName = value
        End Set
    End Property

    Public Property PenaltyScoreFrom() As Integer
        Get
            Return m_nPenaltyScoreFrom
        End Get
        Set(ByVal value As Integer)
            m_nPenaltyScoreFrom = value
        End Set
    End Property

    Public Property PenaltyScoreTo() As Integer
        Get
            Return m_nPenaltyScoreTo
        End Get
        Set(ByVal value As Integer)
            m_nPenaltyScoreTo = value
        End Set
    End Property

End Class
