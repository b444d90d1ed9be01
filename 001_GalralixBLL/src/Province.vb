' Maps a row of PROVINCE_ID and PROVINCE_NAME onto a simple id and name pair, or starts empty for
' callers to fill.
Imports System
Imports System.Data
Imports System.Data.SqlClient



Public Class Province

#Region "Property"

    Private m_nProvinceId As Integer
    Public Property ProvinceId() As Integer
        Get
            Return m_nProvinceId
        End Get
        Set(ByVal value As Integer)
            m_nProvinceId = value
        End Set
    End Property
    Private m_sProvinceName As String
    Public Property ProvinceName() As String
        Get
            Return m_sProvinceName
        End Get
        Set(ByVal value As String)
            m_sProvinceName = value
        End Set
    End Property


#End Region

    Public Sub New()

    End Sub
    ''' <summary>
    ''' These column names are upper case with underscores, unlike the other row constructors.
    ''' Convert.ToInt32 throws InvalidCastException if PROVINCE_ID is DBNull.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        m_nProvinceId = Convert.ToInt32(dr("PROVINCE_ID"))
        m_sProvinceName = Convert.ToString(dr("PROVINCE_NAME"))
    End Sub
End Class
