' Holds one class's id, name and grade level, filled through its properties or copied from a
' DataRow's ClassId, ClassName and Grade columns.
Imports System
Public Class ClassStudent
    Private m_nClassId As Integer
    Public Property ClassId() As Integer
        Get
            Return m_nClassId
        End Get
        Set(ByVal Value As Integer)
            m_nClassId = Value
        End Set
    End Property
    Private m_sClassName As String
    Public Property ClassName() As String
        Get
            Return m_sClassName
        End Get
        Set(ByVal Value As String)
            m_sClassName = Value
        End Set
    End Property
    Private m_nGrade As Integer
    Public Property Grade() As Integer
        Get
            Return m_nGrade
        End Get
        Set(ByVal Value As Integer)
            m_nGrade = Value
        End Set
    End Property

    Public Sub New()

    End Sub
    ''' <summary>
    ''' A DBNull in ClassId or Grade makes Convert.ToInt32 throw, while a DBNull ClassName becomes
    ''' an empty string.
    ''' </summary>
    Public Sub New(ByVal dr As System.Data.DataRow)
        m_nClassId = Convert.ToInt32(dr("ClassId"))
        m_sClassName = Convert.ToString(dr("ClassName"))
        m_nGrade = Convert.ToInt32(dr("Grade"))
    End Sub
End Class
