' Holds one award tier: an id, a name and a score range given by AwardScoreFrom and AwardScoreTo.
' It is filled through its properties or loaded from a DataRow.
Imports System
Public Class Award
    Private m_nAwardId As Integer
    Public Property AwardId() As Integer
        Get
            Return m_nAwardId
        End Get
        Set(ByVal Value As Integer)
            m_nAwardId = Value
        End Set
    End Property
    Private m_sAwardName As String
    Public Property AwardName() As String
        Get
            Return m_sAwardName
        End Get
        Set(ByVal Value As String)
            m_sAwardName = Value
        End Set
    End Property
    ''' <summary>
    ''' Nothing here checks that From is at most To, or says whether the range ends are inclusive.
    ''' Matching a score to a tier is left to callers.
    ''' </summary>
    Private m_nAwardScoreFrom As Integer
    Public Property AwardScoreFrom() As Integer
        Get
            Return m_nAwardScoreFrom
        End Get
        Set(ByVal Value As Integer)
            m_nAwardScoreFrom = Value
        End Set
    End Property
    Private m_nAwardScoreTo As Integer
    Public Property AwardScoreTo() As Integer
        Get
            Return m_nAwardScoreTo
        End Get
        Set(ByVal Value As Integer)
            m_nAwardScoreTo = Value
        End Set
    End Property

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Convert.ToInt32 throws on DBNull, so AwardId and both score columns must hold values. A
    ''' DBNull AwardName becomes an empty string.
    ''' </summary>
    Public Sub New(ByVal dr As System.Data.DataRow)
        m_nAwardId = Convert.ToInt32(dr("AwardId"))
        m_sAwardName = Convert.ToString(dr("AwardName"))
        m_nAwardScoreFrom = Convert.ToInt32(dr("AwardScoreFrom"))
        m_nAwardScoreTo = Convert.ToInt32(dr("AwardScoreTo"))
    End Sub
End Class
