''' <summary>
''' Holds one misconduct category with an id, a name and an integer point value. It is built either
''' empty, with properties set afterwards, or from a DataRow whose column names match the property
''' names.
''' </summary>
Public Class MisconductCategory
    Private m_nMisconductCategoryId As Integer
    Private m_sMisconductCategoryName As String
    Private m_nMisconductCategoryPoint As Integer
    Public Property MisconductCategoryId() As Integer
        Get
            Return m_nMisconductCategoryId
        End Get
        Set(ByVal value As Integer)
            m_nMisconductCategoryId = value
        End Set
    End Property
    Public Property MisconductCategoryName() As String
        Get
            Return m_sMisconductCategoryName
        End Get
        Set(ByVal value As String)
            m_sMisconductCategoryName = value
        End Set
    End Property
    Public Property MisconductCategoryPoint() As Integer
        Get
            Return m_nMisconductCategoryPoint
        End Get
        Set(ByVal value As Integer)
            m_nMisconductCategoryPoint = value
        End Set
    End Property
    Public Sub New()

    End Sub
    Public Sub New(ByVal dr As DataRow)
        With Me
            ' A DBNull in either integer column throws InvalidCastException here, unlike the
            ' DataManager helpers, which return a default.
            .MisconductCategoryId = Convert.ToInt32(dr("MisconductCategoryId"))
            .MisconductCategoryName = Convert.ToString(dr("MisconductCategoryName"))
            .MisconductCategoryPoint = Convert.ToInt32(dr("MisconductCategoryPoint"))
        End With
    End Sub
End Class
