''' <summary>
''' One good-behaviour entry recorded against a student. The point value is stored on the entry
''' itself.
''' </summary>
Public Class GoodBehavedCategoryTransaction
    ''' <summary>
    ''' Key of the entry itself, separate from GoodBehavedCategoryId, which names the category the
    ''' entry was recorded under.
    ''' </summary>
    Private m_nGoodBehavedCategoryTransactionId As Integer
    Private m_nGoodBehavedCategoryId As Integer
    ''' <summary>
    ''' Read from its own UserId column, apart from StudentId, so the two ids on one entry are
    ''' independent values.
    ''' </summary>
    Private m_nUserId As Integer
    Private m_dGoodBehavedCategoryDate As DateTime
    ''' <summary>
    ''' The entry holds its own Integer, read from the row's own column rather than looked up from a
    ''' GoodBehavedCategory, so a category's point is not seen here unless this field is set again.
    ''' </summary>
    Private m_nGoodBehavedCategoryPoint As Integer
    ''' <summary>
    ''' Year and term are strings, so any comparison or grouping by period compares text rather than
    ''' numbers.
    ''' </summary>
    Private m_sGoodBehavedCategoryYear As String
    Private m_sGoodBehavedCategoryTerm As String
    Private m_nGoodBehavedCategoryClassId As Integer
    Private m_nGoodBehavedCategoryTeacherId As Integer
    Private m_nGoodBehavedCategoryGrade As Integer
    Private m_nStudentId As Integer
    Public Property GoodBehavedCategoryTransactionId() As Integer
        Get
            Return m_nGoodBehavedCategoryTransactionId
        End Get
        Set(ByVal value As Integer)
            m_nGoodBehavedCategoryTransactionId = value
        End Set
    End Property
    Public Property GoodBehavedCategoryId() As Integer
        Get
            Return m_nGoodBehavedCategoryId
        End Get
        Set(ByVal value As Integer)
            m_nGoodBehavedCategoryId = value
        End Set
    End Property
    Public Property UserId() As Integer
        Get
            Return m_nUserId
        End Get
        Set(ByVal value As Integer)
            m_nUserId = value
        End Set
    End Property
    Public Property GoodBehavedCategoryDate() As DateTime
        Get
            Return m_dGoodBehavedCategoryDate
        End Get
        Set(ByVal value As DateTime)
            m_dGoodBehavedCategoryDate = value
        End Set
    End Property
    Public Property GoodBehavedCategoryYear() As String
        Get
            Return m_sGoodBehavedCategoryYear
        End Get
        Set(ByVal value As String)
            m_sGoodBehavedCategoryYear = value
        End Set
    End Property
    Public Property GoodBehavedCategoryPoint() As Integer
        Get
            Return m_nGoodBehavedCategoryPoint
        End Get
        Set(ByVal value As Integer)
            m_nGoodBehavedCategoryPoint = value
        End Set
    End Property
    Public Property GoodBehavedCategoryTerm() As String
        Get
            Return m_sGoodBehavedCategoryTerm
        End Get
        Set(ByVal value As String)
            m_sGoodBehavedCategoryTerm = value
        End Set
    End Property
    Public Property GoodBehavedCategoryClassId() As Integer
        Get
            Return m_nGoodBehavedCategoryClassId
        End Get
        Set(ByVal value As Integer)
            m_nGoodBehavedCategoryClassId = value
        End Set
    End Property
    Public Property GoodBehavedCategoryTeacherId() As Integer
        Get
            Return m_nGoodBehavedCategoryTeacherId
        End Get
        Set(ByVal value As Integer)
            m_nGoodBehavedCategoryTeacherId = value
        End Set
    End Property
    Public Property GoodBehavedCategoryGrade() As Integer
        Get
            Return m_nGoodBehavedCategoryGrade
        End Get
        Set(ByVal value As Integer)
            m_nGoodBehavedCategoryGrade = value
        End Set
    End Property
    Public Property StudentId() As Integer
        Get
            Return m_nStudentId
        End Get
        Set(ByVal value As Integer)
            m_nStudentId = value
        End Set
    End Property
    ''' <summary>
    ''' Ids, point and grade start at 0, the date at DateTime.MinValue, and Year and Term at
    ''' Nothing, so Nothing checks behave differently here than after the DataRow constructor.
    ''' </summary>
    Public Sub New()

    End Sub
    ''' <summary>
    ''' The transaction id, category id, date, point and student id use Convert.ToInt32 or
    ''' Convert.ToDateTime, which throw on DBNull, so those columns must be non-null. Year and Term
    ''' become "" when null.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        With Me
            .GoodBehavedCategoryTransactionId = Convert.ToInt32(dr("GoodBehavedCategoryTransactionId"))
            .GoodBehavedCategoryId = Convert.ToInt32(dr("GoodBehavedCategoryId"))
            ' UserId also goes through Convert.ToInt32, so a null UserId column throws like the
            ' ids named above.
            .UserId = Convert.ToInt32(dr("UserId"))
            ' When the column arrives as a string, Convert.ToDateTime parses it with the current
            ' culture, while a DateTime value is taken as it is.
            .GoodBehavedCategoryDate = Convert.ToDateTime(dr("GoodBehavedCategoryDate"))
            .GoodBehavedCategoryYear = Convert.ToString(dr("GoodBehavedCategoryYear"))
            .GoodBehavedCategoryPoint = Convert.ToInt32(dr("GoodBehavedCategoryPoint"))
            .GoodBehavedCategoryTerm = Convert.ToString(dr("GoodBehavedCategoryTerm"))
            ' Class, teacher and grade also use Convert.ToInt32, so a null in any of these three
            ' columns throws too. Any listed column missing from the row makes the indexer throw.
            .GoodBehavedCategoryClassId = Convert.ToInt32(dr("GoodBehavedCategoryClassId"))
            .GoodBehavedCategoryTeacherId = Convert.ToInt32(dr("GoodBehavedCategoryTeacherId"))
            .GoodBehavedCategoryGrade = Convert.ToInt32(dr("GoodBehavedCategoryGrade"))
            .StudentId = Convert.ToInt32(dr("StudentId"))
        End With
    End Sub
End Class
