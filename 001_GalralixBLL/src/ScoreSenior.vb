' Has the same shape as ScoreJunior, with a grade, a student id and bad and good point totals;
' only its id column, ScoreSeniorId, differs. It is filled from a DataRow or through its
' properties. Neither total is combined with the other or checked against it.
Imports System
Imports System.Data
Imports System.Data.SqlClient



Public Class ScoreSenior

#Region "Property"

    Private m_nScoreSeniorId As Integer
    Public Property ScoreSeniorId() As Integer
        Get
            Return m_nScoreSeniorId
        End Get
        Set(ByVal value As Integer)
            m_nScoreSeniorId = value
        End Set
    End Property
    Private m_nGrade As Integer
    Public Property Grade() As Integer
        Get
            Return m_nGrade
        End Get
        Set(ByVal value As Integer)
            m_nGrade = value
        End Set
    End Property
    Private m_nStudentId As Integer
    Public Property StudentId() As Integer
        Get
            Return m_nStudentId
        End Get
        Set(ByVal value As Integer)
            m_nStudentId = value
        End Set
    End Property
    Private m_nTotalBadPoint As Integer
    Public Property TotalBadPoint() As Integer
        Get
            Return m_nTotalBadPoint
        End Get
        Set(ByVal value As Integer)
            m_nTotalBadPoint = value
        End Set
    End Property
    Private m_nTotalGoodPoint As Integer
    Public Property TotalGoodPoint() As Integer
        Get
            Return m_nTotalGoodPoint
        End Get
        Set(ByVal value As Integer)
            m_nTotalGoodPoint = value
        End Set
    End Property

#End Region

    Public Sub New()

    End Sub
    ''' <summary>
    ''' All five columns must be present and non-null. Convert.ToInt32 throws InvalidCastException
    ''' on DBNull, and OverflowException when a wider number such as a 64-bit total goes past
    ''' 2147483647.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        m_nScoreSeniorId = Convert.ToInt32(dr("ScoreSeniorId"))
        m_nGrade = Convert.ToInt32(dr("Grade"))
        m_nStudentId = Convert.ToInt32(dr("StudentId"))
        m_nTotalBadPoint = Convert.ToInt32(dr("TotalBadPoint"))
        m_nTotalGoodPoint = Convert.ToInt32(dr("TotalGoodPoint"))
    End Sub
End Class
