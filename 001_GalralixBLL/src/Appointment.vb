' Holds one appointment: its id, student, date, time text, status, type, year, grade and remark.
' The DataRow constructor is the load path. Unlike the other row-based classes here, it reads each
' column through DataManager helpers, passing 0 or an empty string as the fallback value.
Imports System.Data
Imports System.Data.SqlClient

Public Class Appointment

    ' Private Variables

    Private m_nAppointmentId As Integer
    Private m_tAppointmentDate As Date
    Private m_sAppointmentTime As String
    Private m_nAppStatus As Integer
    Private m_nAppType As Integer
    Private m_nYear As Integer
    Private m_nGrade As Integer

#Region "Properties"
    Public Property AppointmentId() As Integer
        Get
            Return m_nAppointmentId
        End Get
        Set(ByVal Value As Integer)
            m_nAppointmentId = Value
        End Set
    End Property

    ''' <summary>
    ''' Loaded from the PatientId column, not a StudentId column.
    ''' </summary>
    Private m_nStudentId As Integer
    Public Property StudentId() As Integer
        Get
            Return m_nStudentId
        End Get
        Set(ByVal Value As Integer)
            m_nStudentId = Value
        End Set
    End Property

    Private m_sRemark As String
    Public Property Remark() As String
        Get
            Return m_sRemark
        End Get
        Set(ByVal Value As String)
            m_sRemark = Value
        End Set
    End Property

    Public Property AppointmentDate() As Date
        Get
            Return m_tAppointmentDate
        End Get
        Set(ByVal Value As Date)
            m_tAppointmentDate = Value
        End Set
    End Property

    ''' <summary>
    ''' The time is kept as text, separate from AppointmentDate. Combining the two into one moment
    ''' is left to callers.
    ''' </summary>
    Public Property AppointmentTime() As String
        Get
            Return m_sAppointmentTime
        End Get
        Set(ByVal Value As String)
            m_sAppointmentTime = Value
        End Set
    End Property

    Public Property AppStatus() As Integer
        Get
            Return m_nAppStatus
        End Get
        Set(ByVal Value As Integer)
            m_nAppStatus = Value
        End Set
    End Property

    Public Property AppType() As Integer
        Get
            Return m_nAppType
        End Get
        Set(ByVal Value As Integer)
            m_nAppType = Value
        End Set
    End Property

    Public Property Year() As Integer
        Get
            Return m_nYear
        End Get
        Set(ByVal Value As Integer)
            m_nYear = Value
        End Set
    End Property

    Public Property Grade() As Integer
        Get
            Return m_nGrade
        End Get
        Set(ByVal Value As Integer)
            m_nGrade = Value
        End Set
    End Property


#End Region


    ' Public Constructors

    Public Sub New()
    End Sub

    ''' <summary>
    ''' The column names differ from the property names: AppId feeds AppointmentId, PatientId feeds
    ''' StudentId, AppDate feeds AppointmentDate and AppTime feeds AppointmentTime. Every listed
    ''' column must exist in the row's table, or the DataRow indexer throws ArgumentException before
    ''' any conversion runs.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)

        m_nAppointmentId = DataManager.ConvertToInteger(dr("AppId"), 0)
        m_nStudentId = DataManager.ConvertToInteger(dr("PatientId"), 0)
        m_sRemark = DataManager.ConvertToString(dr("Remark"), "")

        ' A null date gives the default date, Date.MinValue.
        m_tAppointmentDate = DataManager.ConvertToDateTime(dr("AppDate"))
        ' Left as raw text, so its format depends entirely on how the AppTime column stores it.
        m_sAppointmentTime = DataManager.ConvertToString(dr("AppTime"), "")
        m_nAppStatus = DataManager.ConvertToInteger(dr("AppStatus"), 0)
        m_nAppType = DataManager.ConvertToInteger(dr("AppType"), 0)
        ' Year and Grade use the same fallback of 0, so a loaded 0 cannot tell an absent value
        ' from a stored zero.
        m_nYear = DataManager.ConvertToInteger(dr("Year"), 0)
        m_nGrade = DataManager.ConvertToInteger(dr("Grade"), 0)
    End Sub

End Class
