''' <summary>
''' One misconduct entry recorded against a student. Year and Term are kept as text, while the
''' class, teacher and grade are kept as Integer ids.
''' </summary>
Public Class MisconductCategoryTransaction
    ''' <summary>
    ''' Key of the entry itself, separate from MisconductCategoryId, which names the category the
    ''' entry was recorded under.
    ''' </summary>
    Private m_nMisconductCategoryTransactionId As Integer
    Private m_nMisconductCategoryId As Integer
    ''' <summary>
    ''' Read from its own UserId column, apart from StudentId, so the two ids on one entry are
    ''' independent values.
    ''' </summary>
    Private m_nUserId As Integer
    Private m_dMisconductCategoryDate As DateTime
    ''' <summary>
    ''' Filled through Convert.ToString by the DataRow constructor, while New() leaves year and term
    ''' at Nothing, so callers that build an entry by hand must set them.
    ''' </summary>
    Private m_sMisconductCategoryYear As String
    Private m_sMisconductCategoryTerm As String
    Private m_nMisconductCategoryClassId As Integer
    Private m_nMisconductCategoryTeacherId As Integer
    Private m_nMisconductCategoryPoint As Integer
    Private m_nStudentId As Integer
    Private m_nMisconductCategoryGrade As Integer
    Public Property MisconductCategoryTransactionId() As Integer
        Get
            Return m_nMisconductCategoryTransactionId
        End Get
        Set(ByVal value As Integer)
            m_nMisconductCategoryTransactionId = value
        End Set
    End Property
    Public Property MisconductCategoryId() As Integer
        Get
            Return m_nMisconductCategoryId
        End Get
        Set(ByVal value As Integer)
            m_nMisconductCategoryId = value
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
    Public Property MisconductCategoryDate() As DateTime
        Get
            Return m_dMisconductCategoryDate
        End Get
        Set(ByVal value As DateTime)
            m_dMisconductCategoryDate = value
        End Set
    End Property
    Public Property MisconductCategoryYear() As String
        Get
            Return m_sMisconductCategoryYear
        End Get
        Set(ByVal value As String)
            m_sMisconductCategoryYear = value
        End Set
    End Property
    Public Property MisconductCategoryTerm() As String
        Get
            Return m_sMisconductCategoryTerm
        End Get
        Set(ByVal value As String)
            m_sMisconductCategoryTerm = value
        End Set
    End Property
    Public Property MisconductCategoryClassId() As Integer
        Get
            Return m_nMisconductCategoryClassId
        End Get
        Set(ByVal value As Integer)
            m_nMisconductCategoryClassId = value
        End Set
    End Property
    Public Property MisconductCategoryTeacherId() As Integer
        Get
            Return m_nMisconductCategoryTeacherId
        End Get
        Set(ByVal value As Integer)
            m_nMisconductCategoryTeacherId = value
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
    Public Property MisconductCategoryGrade() As Integer
        Get
            Return m_nMisconductCategoryGrade
        End Get
        Set(ByVal value As Integer)
            m_nMisconductCategoryGrade = value
        End Set
    End Property
    ''' <summary>
    ''' Ids and grade start at 0, the date at DateTime.MinValue, and the year and term strings at
    ''' Nothing.
    ''' </summary>
    Public Sub New()

    End Sub
    ''' <summary>
    ''' The transaction id, category id, user id, date and student id go through Convert.ToInt32 or
    ''' Convert.ToDateTime, which throw on DBNull. Those columns must be non-null. Year and Term
    ''' become "" when null.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        With Me
            ' If any listed column is missing or fails to convert, the exception leaves the
            ' constructor, so a half-filled entry is never handed back to the caller.
            .MisconductCategoryTransactionId = Convert.ToInt32(dr("MisconductCategoryTransactionId"))
            .MisconductCategoryId = Convert.ToInt32(dr("MisconductCategoryId"))
            .UserId = Convert.ToInt32(dr("UserId"))
            ' When the column arrives as a string, Convert.ToDateTime parses it with the current
            ' culture, while a DateTime value is taken as it is.
            .MisconductCategoryDate = Convert.ToDateTime(dr("MisconductCategoryDate"))
            ' StudentId is read before year and term. The order has no effect, because each
            ' assignment reads only its own column.
            .StudentId = Convert.ToInt32(dr("StudentId"))
            .MisconductCategoryYear = Convert.ToString(dr("MisconductCategoryYear"))
            .MisconductCategoryTerm = Convert.ToString(dr("MisconductCategoryTerm"))
            ' Class, teacher and grade also pass through Convert.ToInt32, so a null in any of
            ' these three columns throws just as the ids above do.
            .MisconductCategoryClassId = Convert.ToInt32(dr("MisconductCategoryClassId"))
            .MisconductCategoryTeacherId = Convert.ToInt32(dr("MisconductCategoryTeacherId"))
            .MisconductCategoryGrade = Convert.ToInt32(dr("MisconductCategoryGrade"))
        End With
    End Sub
End Class
