''' <summary>
''' Good-behaviour category with its point value.
''' </summary>
Public Class GoodBehavedCategory
    ''' <summary>
    ''' Key of the category. The DataRow constructor fills it from the GoodBehavedCategoryId column,
    ''' whose name differs from this field's.
    ''' </summary>
    Private m_nGoodBehaveId As Integer
    Private m_sGoodBehaveName As String
    ''' <summary>
    ''' Holds the point value as a plain Integer with no range or sign check, so any Integer the row
    ''' or a caller supplies is kept.
    ''' </summary>
    Private m_nGoodBehavePoint As Integer
    Public Property GoodBehavedCategoryId() As Integer
        Get
            Return m_nGoodBehaveId
        End Get
        Set(ByVal value As Integer)
            m_nGoodBehaveId = value
        End Set
    End Property
    Public Property GoodBehavedCategoryName() As String
        Get
            Return m_sGoodBehaveName
        End Get
        Set(ByVal value As String)
            m_sGoodBehaveName = value
        End Set
    End Property
    Public Property GoodBehavedCategoryPoint() As Integer
        Get
            Return m_nGoodBehavePoint
        End Get
        Set(ByVal value As Integer)
            m_nGoodBehavePoint = value
        End Set
    End Property
    ''' <summary>
    ''' Leaves the id and point at 0 and the name at Nothing until the properties are set.
    ''' </summary>
    Public Sub New()

    End Sub
    ''' <summary>
    ''' The id must be non-null, because Convert.ToInt32 throws on DBNull.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        With Me
            .GoodBehavedCategoryId = Convert.ToInt32(dr("GoodBehavedCategoryId"))
            .GoodBehavedCategoryName = Convert.ToString(dr("GoodBehavedCategoryName"))
            ' The point, like the id, goes through Convert.ToInt32, so a null point column throws
            ' as well.
            .GoodBehavedCategoryPoint = Convert.ToInt32(dr("GoodBehavedCategoryPoint"))
        End With
    End Sub
End Class
