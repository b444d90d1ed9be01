' Holds one amphur record (its province id, amphur id and name), filled either through its
' properties or in one step from a DataRow.
Imports System
Imports System.Data

Public Class Amphur
    Private m_nProvinceId As Integer
    Public Property ProvinceId() As Integer
        Get
            Return m_nProvinceId
        End Get
        Set(ByVal Value As Integer)
            m_nProvinceId = Value
        End Set
    End Property
    Private m_nAmphurId As Integer
    Public Property AmphurId() As Integer
        Get
            Return m_nAmphurId
        End Get
        Set(ByVal Value As Integer)
            m_nAmphurId = Value
        End Set
    End Property
    Private m_sAmphurName As String
    Public Property AmphurName() As String
        Get
            Return m_sAmphurName
        End Get
        Set(ByVal Value As String)
            m_sAmphurName = Value
        End Set
    End Property

    Public Sub New()

    End Sub
    ''' <summary>
    ''' The columns mix naming styles (ProvinceId beside AMPHUR_ID and AMPHUR_NAME), so the row must
    ''' come from a query with exactly these names, or the DataRow indexer throws. A DBNull id makes
    ''' Convert.ToInt32 throw, while a DBNull name becomes an empty string.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        m_nProvinceId = Convert.ToInt32(dr("ProvinceId"))
        m_nAmphurId = Convert.ToInt32(dr("AMPHUR_ID"))
        m_sAmphurName = Convert.ToString(dr("AMPHUR_NAME"))
    End Sub
End Class
