' Describes an application user: an id, a name prefix id, first and last name, a login user name,
' a password and an id card number. It is either populated from a DataRow or assembled through its
' properties after an empty construction. No validation or transformation is applied to any field
' in this class.
Imports System
Imports System.Data
Imports System.Data.SqlClient


Public Class User

#Region "Property"

    Private m_nPrefixId As Integer
    Public Property PrefixId() As Integer
        Get
            Return m_nPrefixId
        End Get
        Set(ByVal value As Integer)
            m_nPrefixId = value
        End Set
    End Property
    Private m_sFirstName As String
    Public Property FirstName() As String
        Get
            Return m_sFirstName
        End Get
        Set(ByVal value As String)
            m_sFirstName = value
        End Set
    End Property
    Private m_sLastName As String
    Public Property LastName() As String
        Get
            Return m_sLastName
        End Get
        Set(ByVal value As String)
            m_sLastName = value
        End Set
    End Property
    Private m_sUserName As String
    Public Property UserName() As String
        Get
            Return m_sUserName
        End Get
        Set(ByVal value As String)
            m_sUserName = value
        End Set
    End Property
    ''' <summary>
    ''' Holds whatever the Password column contains, copied as a string with no hashing, comparison
    ''' or other processing in this class.
    ''' </summary>
    Private m_sPassWord As String
    Public Property Password() As String
        Get
            Return m_sPassWord
        End Get
        Set(ByVal value As String)
            m_sPassWord = value
        End Set
    End Property
    ''' <summary>
    ''' IdCard is a string, so leading zeros and any separators in the stored value are preserved.
    ''' </summary>
    Private m_sIdCard As String
    Public Property IdCard() As String
        Get
            Return m_sIdCard
        End Get
        Set(ByVal value As String)
            m_sIdCard = value
        End Set
    End Property
    Private m_nUserId As Integer
    Public Property UserId() As Integer
        Get
            Return m_nUserId
        End Get
        Set(ByVal value As Integer)
            m_nUserId = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Used when a caller assembles a new user field by field; UserId then stays 0 until it is set.
    ''' </summary>
    Public Sub New()

    End Sub
    ''' <summary>
    ''' UserId and PrefixId must be non-null and convertible to Int32, or Convert.ToInt32 throws.
    ''' The five string columns go through Convert.ToString and do not throw on DBNull. Every column
    ''' name must exist in the row, or the DataRow indexer throws ArgumentException.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        m_nUserId = Convert.ToInt32(dr("UserId"))
        m_nPrefixId = Convert.ToInt32(dr("PrefixId"))
        m_sFirstName = Convert.ToString(dr("FirstName"))
        m_sLastName = Convert.ToString(dr("LastName"))
        m_sUserName = Convert.ToString(dr("UserName"))
        m_sPassWord = Convert.ToString(dr("Password"))
        m_sIdCard = Convert.ToString(dr("IdCard"))
    End Sub
End Class
