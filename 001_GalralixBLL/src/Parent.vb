''' <summary>
''' Parent record. Prefix and the province, amphur and district ids are stored as plain Integer ids.
''' Only the id is kept, not the related records.
''' </summary>
Public Class Parent
    ''' <summary>
    ''' Key of the parent record, filled from the ParentId column.
    ''' </summary>
    Private m_nParentId As Integer
    ''' <summary>
    ''' Kept as text, so leading zeros and any separators in the card number stay exactly as given,
    ''' and no format check is made.
    ''' </summary>
    Private m_sIdCard As String
    Private m_nPrefixId As Integer
    Private m_sFirstName As String
    Private m_sLastName As String
    ''' <summary>
    ''' Free text. This class enforces no set of allowed values.
    ''' </summary>
    Private m_sSex As String
    Private m_sAddress As String
    ''' <summary>
    ''' Zipcode and Phone are strings, not numbers, so leading zeros survive and no numeric or
    ''' length check is applied.
    ''' </summary>
    Private m_sZipcode As String
    Private m_sPhone As String
    Private m_sJob As String
    Private m_sLocation As String
    ''' <summary>
    ''' Province, amphur and district are three independent Integers. Nothing here checks that the
    ''' district lies within the amphur or the amphur within the province.
    ''' </summary>
    Private m_nProvinceId As Integer
    Private m_nAmphurId As Integer
    Private m_nDistrictId As Integer

    Public Property ParentId() As Integer
        Get
            Return m_nParentId
        End Get
        Set(ByVal value As Integer)
            m_nParentId = value
        End Set
    End Property

    Public Property IdCard() As String
        Get
            Return m_sIdCard
        End Get
        Set(ByVal value As String)
            m_sIdCard = value
        End Set
    End Property

    Public Property PrefixId() As Integer
        Get
            Return m_nPrefixId
        End Get
        Set(ByVal value As Integer)
            m_nPrefixId = value
        End Set
    End Property

    Public Property FirstName() As String
        Get
            Return m_sFirstName
        End Get
        Set(ByVal value As String)
            m_sFirstName = value
        End Set
    End Property

    Public Property LastName() As String
        Get
            Return m_sLastName
        End Get
        Set(ByVal value As String)
            m_sLastName = value
        End Set
    End Property

    Public Property Sex() As String
        Get
            Return m_sSex
        End Get
        Set(ByVal value As String)
            m_sSex = value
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

    Public Property Zipcode() As String
        Get
            Return m_sZipcode
        End Get
        Set(ByVal value As String)
            m_sZipcode = value
        End Set
    End Property

    Public Property Phone() As String
        Get
            Return m_sPhone
        End Get
        Set(ByVal value As String)
            m_sPhone = value
        End Set
    End Property

    Public Property Job() As String
        Get
            Return m_sJob
        End Get
        Set(ByVal value As String)
            m_sJob = value
        End Set
    End Property

    Public Property Location() As String
        Get
            Return m_sLocation
        End Get
        Set(ByVal value As String)
            m_sLocation = value
        End Set
    End Property

    Public Property ProvinceId() As Integer
        Get
            Return m_nProvinceId
        End Get
        Set(ByVal value As Integer)
            m_nProvinceId = value
        End Set
    End Property

    Public Property AmphurId() As Integer
        Get
            Return m_nAmphurId
        End Get
        Set(ByVal value As Integer)
            m_nAmphurId = value
        End Set
    End Property

    Public Property DistrictId() As Integer
        Get
            Return m_nDistrictId
        End Get
        Set(ByVal value As Integer)
            m_nDistrictId = value
        End Set
    End Property

    ''' <summary>
    ''' Leaves every id at 0 and every text property at Nothing, so code that reads a hand-built
    ''' Parent must allow for Nothing, which a row-loaded one never holds.
    ''' </summary>
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Every named column must exist in the row, or the indexer throws. Convert.ToInt32 throws on
    ''' DBNull, so ParentId and PrefixId must not be null. Convert.ToString turns DBNull into "", so
    ''' the text properties are never Nothing after loading from a row.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        With Me
            .ParentId = Convert.ToInt32(dr("ParentId"))
            .IdCard = Convert.ToString(dr("IdCard"))
            ' PrefixId is read as an Integer, so a text prefix in that column must parse as a
            ' number or Convert.ToInt32 throws.
            .PrefixId = Convert.ToInt32(dr("PrefixId"))
            .FirstName = Convert.ToString(dr("FirstName"))
            .LastName = Convert.ToString(dr("LastName"))
            .Sex = Convert.ToString(dr("Sex"))
            .Address = Convert.ToString(dr("Address"))
            .Zipcode = Convert.ToString(dr("Zipcode"))
            .Phone = Convert.ToString(dr("Phone"))
            .Job = Convert.ToString(dr("Job"))
            ' Location is a separate free-text field, filled independently of Address and the
            ' province, amphur and district ids.
            .Location = Convert.ToString(dr("Location"))
            ' Province, amphur and district also go through Convert.ToInt32, so a null in any of
            ' these three columns throws just as ParentId and PrefixId do.
            .ProvinceId = Convert.ToInt32(dr("ProvinceId"))
            .AmphurId = Convert.ToInt32(dr("AmphurId"))
            .DistrictId = Convert.ToInt32(dr("DistrictId"))
        End With
    End Sub
End Class
