Imports System.Configuration

''' <summary>
''' Values shared by every screen: the database connection string and the logged-in user.
''' </summary>
Public Class GlobalData

    Private Shared m_sConnectionString As String
    ''' <summary>
    ''' Read from the connection string "Galralix" of the program's configuration on first use.
    ''' </summary>
    Public Shared Property ConnectionString() As String
        Get
            If IsNothing(m_sConnectionString) Then
                m_sConnectionString = ConfigurationManager.ConnectionStrings("Galralix").ConnectionString
            End If
            Return m_sConnectionString
        End Get
        Set(ByVal value As String)
            m_sConnectionString = value
        End Set
    End Property

    Private Shared m_nCurrentUserId As Integer
    Public Shared Property nCurrentUserId() As Integer
        Get
            Return m_nCurrentUserId
        End Get
        Set(ByVal value As Integer)
            m_nCurrentUserId = value
        End Set
    End Property

    Public Shared sCurrentUserName As String
    Public Shared bRoleId As Boolean

End Class
