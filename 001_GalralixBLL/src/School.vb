' Holds a school's id, name and address text, plus three location ids for province, amphur and
' district. It is filled either from a DataRow or property by property after an empty
' construction. The location ids are plain integers, and nothing in this class checks that they
' exist or agree with each other.
Imports System
Imports System.Data
Imports System.Data.SqlClient



Public Class School

#Region "Property"

    Private m_nSchoolId As Integer
    Public Property SchoolId() As Integer
        Get
            Return m_nSchoolId
        End Get
        Set(ByVal value As Integer)
            m_nSchoolId = value
        End Set
    End Property
    Private m_sSchoolName As String
    Public Property SchoolName() As String
        Get
            Return m_sSchoolName
        End Get
        Set(ByVal value As String)
            m_sSchoolName = value
        End Set
    End Property
    Private m_sAddressSchool As String
    Public Property AddressSchool() As String
        Get
            Return m_sAddressSchool
        End Get
        Set(ByVal value As String)
            m_sAddressSchool = value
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

#End Region

    ''' <summary>
    ''' Integer fields start at 0 and string fields at Nothing until they are set.
    ''' </summary>
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Each integer column must hold a value that converts to Int32. A DBNull throws
    ''' InvalidCastException, and a numeric string such as "12" is parsed to 12. The string columns
    ''' go through Convert.ToString, which does not throw on DBNull, so only the id columns can fail
    ''' here.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        m_nSchoolId = Convert.ToInt32(dr("SchoolId"))
        m_sSchoolName = Convert.ToString(dr("SchoolName"))
        m_sAddressSchool = Convert.ToString(dr("AddressSchool"))
        m_nProvinceId = Convert.ToInt32(dr("ProvinceId"))
        m_nAmphurId = Convert.ToInt32(dr("AmphurId"))
        m_nDistrictId = Convert.ToInt32(dr("DistrictId"))
    End Sub
End Class
