''' <summary>
''' Holds one prefix record with an id, its text and an OnlyStudent flag. It is built empty or from
''' a DataRow with the columns PrefixId, PrefixName and OnlyStudent.
''' </summary>
Public Class Prefix
    Private m_nPrefixId As Integer
    Private m_sPrefixName As String
    Private m_bOnlyStudent As Boolean

    Public Property PrefixId() As Integer
        Get
            Return m_nPrefixId
        End Get
        Set(ByVal value As Integer)
            m_nPrefixId = value
        End Set
    End Property

    Public Property PrefixName() As String
        Get
            Return m_sPrefixName
        End Get
        Set(ByVal value As String)
            m_sPrefixName = value
        End Set
    End Property

    Public Property OnlyStudent() As Boolean
        Get
            Return m_bOnlyStudent
        End Get
        Set(ByVal value As Boolean)
            m_bOnlyStudent = value
        End Set
    End Property

    Public Sub New()

    End Sub
    Public Sub New(ByVal dr As DataRow)
        With Me
            .PrefixId = Convert.ToInt32(dr("PrefixId"))
            .PrefixName = Convert.ToString(dr("PrefixName"))
            ' Convert.ToBoolean accepts a Boolean or numeric column, where nonzero means True, and
            ' throws on DBNull.
            .OnlyStudent = Convert.ToBoolean(dr("OnlyStudent"))
        End With
    End Sub
End Class
