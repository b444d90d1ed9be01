''' <summary>
''' Holds one district record: an AmphurId, the district's own id and its name. It can be filled
''' from a DataRow with the columns amphur_ID, DISTRICT_ID and DISTRICT_NAME, or built empty with
''' ids at 0 and a Nothing name.
''' </summary>
Public Class District
    Private m_nAmphurId As Integer
    Private m_nDistrictId As Integer
    Private m_sDistrictName As String

    Public Property AmphurId() As Integer
        Get
            Return m_nAmphurId
        End Get
        Set(ByVal value As Integer)
            m_nAmphurId = value
        End Set
    End Property

    Public Property DistrictId() As Integer
        Get
            Return m_nDistrictId
        End Get
        Set(ByVal value As Integer)
            m_nDistrictId = value
        End Set
    End Property

    Public Property DistrictName() As String
        Get
            Return m_sDistrictName
        End Get
        Set(ByVal value As String)
            m_sDistrictName = value
        End Set
    End Property

    Public Sub New()

    End Sub
    Public Sub New(ByVal dr As DataRow)
        With Me
            ' Convert.ToInt32 throws on a DBNull id, while Convert.ToString below turns a DBNull
            ' name into an empty string.
            .AmphurId = Convert.ToInt32(dr("amphur_ID"))
            .DistrictId = Convert.ToInt32(dr("DISTRICT_ID"))
            .DistrictName = Convert.ToString(dr("DISTRICT_NAME"))
        End With
    End Sub
End Class
