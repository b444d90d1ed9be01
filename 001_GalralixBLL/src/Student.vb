' Gathers one student's personal, health, location and enrolment data into a single object. That
' covers identity and name fields, birthday, contact text, blood group, medical and learning
' notes, pocket money, school and parent ids, province, amphur and district ids, and year, class,
' term, teacher and status. An instance is built empty for callers to fill, or from a DataRow in
' one pass. Integers and strings are read with Convert, and the birthday is read through
' DataManager. Several properties read columns with different names, so the source query must
' supply those column names rather than the property names.
Imports System
Imports System.Data
Imports System.Data.SqlClient



Public Class Student

#Region "Property"

    Private m_nStudentId As Integer
    Public Property StudentId() As Integer
        Get
            Return m_nStudentId
        End Get
        Set(ByVal value As Integer)
            m_nStudentId = value
        End Set
    End Property
    Private m_sStudentCode As String
    Public Property StudentCode() As String
        Get
            Return m_sStudentCode
        End Get
        Set(ByVal value As String)
            m_sStudentCode = value
        End Set
    End Property
    Private m_sIdCard As String
    Public Property IdCard() As String
        Get
            Return m_sIdCard
        End Get
        Set(ByVal value As String)
            m_sIdCard = value
        End Set
    End Property
    Private m_nPrefixId As Integer
    Public Property PrefixId() As Integer
        Get
            Return m_nPrefixId
        End Get
        Set(ByVal value As Integer)
            m_nPrefixId = value
        End Set
    End Property
    Private m_sFirstName As String
    Public Property FirstName() As String
        Get
            Return m_sFirstName
        End Get
        Set(ByVal value As String)
            m_sFirstName = value
        End Set
    End Property
    Private m_sLastName As String
    Public Property LastName() As String
        Get
            Return m_sLastName
        End Get
        Set(ByVal value As String)
            m_sLastName = value
        End Set
    End Property
    Private m_sSex As String
    Public Property Sex() As String
        Get
            Return m_sSex
        End Get
        Set(ByVal value As String)
            m_sSex = value
        End Set
    End Property
    ''' <summary>
    ''' A Date is a value type, so on an instance built empty this holds Date.MinValue until
    ''' Birthday is set.
    ''' </summary>
    Private m_dBirthday As Date
    Public Property Birthday() As Date
        Get
            Return m_dBirthday
        End Get
        Set(ByVal value As Date)
            m_dBirthday = value
        End Set
    End Property
    ''' <summary>
    ''' This field backs the Address property, which is declared further down, after DistrictId, and
    ''' not beside this field.
    ''' </summary>
    Private m_sAddress As String
    Private m_sZipcode As String
    Public Property Zipcode() As String
        Get
            Return m_sZipcode
        End Get
        Set(ByVal value As String)
            m_sZipcode = value
        End Set
    End Property
    ''' <summary>
    ''' Kept as text, so a leading zero stays.
    ''' </summary>
    Private m_sPhoneNumber As String
    Public Property PhoneNumber() As String
        Get
            Return m_sPhoneNumber
        End Get
        Set(ByVal value As String)
            m_sPhoneNumber = value
        End Set
    End Property
    Private m_sBlood As String
    Public Property Blood() As String
        Get
            Return m_sBlood
        End Get
        Set(ByVal value As String)
            m_sBlood = value
        End Set
    End Property
    Private m_sMedicalProblem As String
    Public Property MedicalProblem() As String
        Get
            Return m_sMedicalProblem
        End Get
        Set(ByVal value As String)
            m_sMedicalProblem = value
        End Set
    End Property
    ''' <summary>
    ''' Kept as text, so no arithmetic or currency rules are applied to the amount in this class.
    ''' </summary>
    Private m_sDoilyPocketMoney As String
    Public Property DoilyPocketMoney() As String
        Get
            Return m_sDoilyPocketMoney
        End Get
        Set(ByVal value As String)
            m_sDoilyPocketMoney = value
        End Set
    End Property
    Private m_sLearningProblem As String
    Public Property LearningProblem() As String
        Get
            Return m_sLearningProblem
        End Get
        Set(ByVal value As String)
            m_sLearningProblem = value
        End Set
    End Property
    ''' <summary>
    ''' SchoolId and ParentId are stored as bare integers; this class never loads the linked school
    ''' or parent records.
    ''' </summary>
    Private m_nSchoolId As Integer
    Public Property SchoolId() As Integer
        Get
            Return m_nSchoolId
        End Get
        Set(ByVal value As Integer)
            m_nSchoolId = value
        End Set
    End Property
    Private m_nParentId As Integer
    Public Property ParentId() As Integer
        Get
            Return m_nParentId
        End Get
        Set(ByVal value As Integer)
            m_nParentId = value
        End Set
    End Property
    Private m_nProvinceId As Integer
    Public Property ProvinceId() As Integer
        Get
            Return m_nProvinceId
        End Get
        Set(ByVal value As Integer)
            m_nProvinceId = value
        End Set
    End Property
    Private m_nAmphurId As Integer
    Public Property AmphurId() As Integer
        Get
            Return m_nAmphurId
        End Get
        Set(ByVal value As Integer)
            m_nAmphurId = value
        End Set
    End Property
    Private m_nDistrictId As Integer
    Public Property DistrictId() As Integer
        Get
            Return m_nDistrictId
        End Get
        Set(ByVal value As Integer)
            m_nDistrictId = value
        End Set
    End Property

    Public Property Address() As String
        Get
            Return m_sAddress
        End Get
        Set(ByVal value As String)
            m_sAddress = value
        End Set
    End Property
    ''' <summary>
    ''' Year, ClassId, Term, TeacherId and Status describe the student's placement. Each is read as
    ''' a required integer column, so a row without enrolment data cannot build a Student.
    ''' </summary>
    Private m_nYear As Integer
    Public Property Year() As Integer
        Get
            Return m_nYear
        End Get
        Set(ByVal value As Integer)
            m_nYear = value
        End Set
    End Property
    Private m_nClassId As Integer
    Public Property ClassId() As Integer
        Get
            Return m_nClassId
        End Get
        Set(ByVal value As Integer)
            m_nClassId = value
        End Set
    End Property
    Private m_nTerm As Integer
    Public Property Term() As Integer
        Get
            Return m_nTerm
        End Get
        Set(ByVal value As Integer)
            m_nTerm = value
        End Set
    End Property
    Private m_nTeacherId As Integer
    Public Property TeacherId() As Integer
        Get
            Return m_nTeacherId
        End Get
        Set(ByVal value As Integer)
            m_nTeacherId = value
        End Set
    End Property
    ''' <summary>
    ''' Status is an integer with no meaning defined in this class; any mapping of its values lives
    ''' with the callers.
    ''' </summary>
    Private m_nStatus As Integer
    Public Property Status() As Integer
        Get
            Return m_nStatus
        End Get
        Set(ByVal value As Integer)
            m_nStatus = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' String fields start as Nothing and integers at 0, so code that reads an empty Student must
    ''' handle both.
    ''' </summary>
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Reads 25 columns. A missing column name throws ArgumentException from the DataRow indexer,
    ''' and a DBNull in any integer column throws InvalidCastException from Convert.ToInt32. The
    ''' string columns go through Convert.ToString, which does not throw on DBNull, so optional text
    ''' such as MedicalProblem may be null in the database.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        m_nStudentId = Convert.ToInt32(dr("StudentId"))
        m_sStudentCode = Convert.ToString(dr("StudentCode"))
        m_sIdCard = Convert.ToString(dr("IdCard"))
        m_nPrefixId = Convert.ToInt32(dr("PrefixId"))
        m_sFirstName = Convert.ToString(dr("FirstName"))
        m_sLastName = Convert.ToString(dr("LastName"))
        m_sSex = Convert.ToString(dr("Sex"))
        ' Unlike every other column here, the date goes through DataManager.ConvertToDateTime.
        ' DateTime.Now is evaluated at construction and passed as the second argument, so two rows
        ' built moments apart pass different values.
        m_dBirthday = DataManager.ConvertToDateTime(dr("Birthday"), DateTime.Now)
        m_sZipcode = Convert.ToString(dr("Zipcode"))
        ' The column is named Phone while the property is PhoneNumber, so a query that aliases it
        ' as PhoneNumber would fail here.
        m_sPhoneNumber = Convert.ToString(dr("Phone"))
        ' The column is named BloodGroup while the property is Blood.
        m_sBlood = Convert.ToString(dr("BloodGroup"))
        m_sMedicalProblem = Convert.ToString(dr("MedicalProblem"))
        m_sDoilyPocketMoney = Convert.ToString(dr("DoilyPocketMoney"))
        m_sLearningProblem = Convert.ToString(dr("LearningProblem"))
        m_nSchoolId = Convert.ToInt32(dr("SchoolId"))
        m_nParentId = Convert.ToInt32(dr("ParentId"))
        m_nProvinceId = Convert.ToInt32(dr("ProvinceId"))
        m_nAmphurId = Convert.ToInt32(dr("AmphurId"))
        m_nDistrictId = Convert.ToInt32(dr("DistrictId"))
        ' Address is read near the end, after the location ids, but it is still required as a
        ' column in the row.
        m_sAddress = Convert.ToString(dr("Address"))
        m_nYear = Convert.ToInt32(dr("Year"))
        m_nClassId = Convert.ToInt32(dr("ClassId"))
        m_nTerm = Convert.ToInt32(dr("Term"))
        m_nTeacherId = Convert.ToInt32(dr("TeacherId"))
        m_nStatus = Convert.ToInt32(dr("Status"))
    End Sub
End Class
