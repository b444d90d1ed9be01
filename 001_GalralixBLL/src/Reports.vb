' Wraps a report's id and name, read from a DataRow.
Imports System
Imports System.Data
Imports System.Data.SqlClient



Public Class Reports

#Region "Property"

    Private m_nReportId As Integer
    Public Property ReportId() As Integer
        Get
            Return m_nReportId
        End Get
        Set(ByVal value As Integer)
            m_nReportId = value
        End Set
    End Property
    Private m_sReportName As String
    Public Property ReportName() As String
        Get
            Return m_sReportName
        End Get
        Set(ByVal value As String)
            m_sReportName = value
        End Set
    End Property

#End Region
    ''' <summary>
    ''' This is the only constructor, so New Reports() with no row does not compile. A DBNull
    ''' ReportId makes Convert.ToInt32 throw InvalidCastException.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        m_nReportId = Convert.ToInt32(dr("ReportId"))
        m_sReportName = Convert.ToString(dr("ReportName"))
    End Sub
End Class
