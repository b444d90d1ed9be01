' Represents a title entry with an id, a name and an Active flag, read from a DataRow or filled
' through properties.
Imports System
Imports System.Data
Imports System.Data.SqlClient



Public Class Titles

#Region "Property"

    Private m_nTitleId As Integer
    Public Property TitleId() As Integer
        Get
            Return m_nTitleId
        End Get
        Set(ByVal value As Integer)
            m_nTitleId = value
        End Set
    End Property
    Private m_sTitleName As String
    Public Property TitleName() As String
        Get
            Return m_sTitleName
        End Get
        Set(ByVal value As String)
            m_sTitleName = value
        End Set
    End Property
    ''' <summary>
    ''' A Boolean defaults to False, so an empty-constructed Titles reads as inactive until Active
    ''' is set.
    ''' </summary>
    Private m_bActive As Boolean
    Public Property Active() As Boolean
        Get
            Return m_bActive
        End Get
        Set(ByVal value As Boolean)
            m_bActive = value
        End Set
    End Property

#End Region

    Public Sub New()

    End Sub
    Public Sub New(ByVal dr As DataRow)
        m_nTitleId = Convert.ToInt32(dr("TitleId"))
        m_sTitleName = Convert.ToString(dr("TitleName"))
        ' Convert.ToBoolean accepts a bit or Boolean column, and any nonzero number gives True. It
        ' also parses the strings "True" and "False" without regard to case, but a string such as
        ' "1" throws FormatException, and DBNull throws InvalidCastException.
        m_bActive = Convert.ToBoolean(dr("Active"))
    End Sub
End Class
