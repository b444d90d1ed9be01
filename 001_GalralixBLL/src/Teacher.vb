' Holds a teacher's id, name prefix id, first and last name, address, contact number and province,
' amphur and district ids. It is filled from a DataRow or set through its properties after an
' empty construction. The constructor expects teacher-prefixed column names for the name and
' address fields, which lets a row that joins teacher data with other tables keep those columns
' distinct.
Imports System
Imports System.Data
Imports System.Data.SqlClient

Public Class Teacher

#Region "Property"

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
    ''' FirstName, LastName and Address map to the columns TeacherFirstName, TeacherLastName and
    ''' TeacherAddress, not to columns that share the property names.
    ''' </summary>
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
    ''' <summary>
    ''' This field is declared next to m_sLastName but backs the Address property below.
    ''' </summary>
    Private m_sAddress As String
    Public Property LastName() As String
        Get
            Return m_sLastName
        End Get
        Set(ByVal value As String)
            m_sLastName = value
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
    ''' Kept as a string, so formatting characters and leading zeros stay as stored.
    ''' </summary>
    Private m_sContactNumber As String
    Public Property ContactNumber() As String
        Get
            Return m_sContactNumber
        End Get
        Set(ByVal value As String)
            m_sContactNumber = value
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
    ''' All ids start at 0 and all strings at Nothing until they are set.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' The row must contain TeacherFirstName, TeacherLastName and TeacherAddress rather than
    ''' FirstName, LastName and Address; a missing name throws ArgumentException. The integer
    ''' columns throw InvalidCastException on DBNull. The string columns do not throw on DBNull.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        m_nTeacherId = Convert.ToInt32(dr("TeacherId"))
        ' PrefixId is read before the names, but the order of reads has no effect, since each
        ' field is assigned independently.
        m_nPrefixId = Convert.ToInt32(dr("PrefixId"))
        m_sFirstName = Convert.ToString(dr("TeacherFirstName"))
        m_sLastName = Convert.ToString(dr("TeacherLastName"))
        m_sAddress = Convert.ToString(dr("TeacherAddress"))
        m_sContactNumber = Convert.ToString(dr("ContactNumber"))
        m_nProvinceId = Convert.ToInt32(dr("ProvinceId"))
        m_nAmphurId = Convert.ToInt32(dr("AmphurId"))
        m_nDistrictId = Convert.ToInt32(dr("DistrictId"))
    End Sub
End Class
