Imports System
Imports System.Data
Imports System.Data.SqlClient



Public Class StudentStatus

#Region "Property"

    Private m_nStudentStatusId As Integer
    Public Property StudentStatusId() As Integer
        Get
            Return m_nStudentStatusId
        End Get
        Set(ByVal value As Integer)
            m_nStudentStatusId = value
        End Set
    End Property
    Private m_sStudentStatusName As String
    Public Property StudentStatusName() As String
        Get
            Return m_sStudentStatusName
        End Get
        Set(ByVal value As String)
            m_sStudentStatusName = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Leaves StudentStatusId at 0 and StudentStatusName at Nothing until the properties are set.
    ''' </summary>
    Public Sub New()

    End Sub
    ''' <summary>
    ''' The row must have StudentStatusId and StudentStatusName columns, or the indexer throws.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        ' Convert.ToInt32 throws InvalidCastException on DBNull, so a null id fails construction.
        m_nStudentStatusId = Convert.ToInt32(dr("StudentStatusId"))
        ' A DBNull name becomes an empty string here rather than Nothing.
        m_sStudentStatusName = Convert.ToString(dr("StudentStatusName"))
    End Sub
End Class
