' Holds one prescription line as five integers: its own id, the treatment it belongs to, a lot
' item, an item and a quantity. An instance is either built empty and then filled through the
' properties, or built from a DataRow whose column names match the property names. Every column
' here is read through DataManager.ConvertToInteger, while the other classes in this library read
' integers with Convert.ToInt32.
Imports System.Data
Imports System.Data.SqlClient



Public Class PreScriptionDesc

#Region "Property"

	Private m_nPreScriptionDescId As Integer
       Public Property PreScriptionDescId() As Integer
           Get
               Return m_nPreScriptionDescId
           End Get
           Set(ByVal value As Integer)
               m_nPreScriptionDescId = value
           End Set
       End Property
	Private m_nTreatmentId As Integer
       Public Property TreatmentId() As Integer
           Get
               Return m_nTreatmentId
           End Get
           Set(ByVal value As Integer)
               m_nTreatmentId = value
           End Set
       End Property
	Private m_nLotItemId As Integer
       Public Property LotItemId() As Integer
           Get
               Return m_nLotItemId
           End Get
           Set(ByVal value As Integer)
               m_nLotItemId = value
           End Set
       End Property
	Private m_nItemId As Integer
       Public Property ItemId() As Integer
           Get
               Return m_nItemId
           End Get
           Set(ByVal value As Integer)
               m_nItemId = value
           End Set
       End Property
	Private m_nQty As Integer
       Public Property Qty() As Integer
           Get
               Return m_nQty
           End Get
           Set(ByVal value As Integer)
               m_nQty = value
           End Set
       End Property

#End Region

       ''' <summary>
       ''' Leaves all five fields at 0 until the caller sets the properties.
       ''' </summary>
       Public Sub New()

       End Sub
       ''' <summary>
       ''' The row must carry all five named columns, because the DataRow indexer throws
       ''' ArgumentException for a column name it does not have. The row must therefore come from a
       ''' query that selects each of them.
       ''' </summary>
       Public Sub New(ByVal dr As DataRow)
           m_nPreScriptionDescId = DataManager.ConvertToInteger(dr("PreScriptionDescId"))
           m_nTreatmentId = DataManager.ConvertToInteger(dr("TreatmentId"))
           m_nLotItemId = DataManager.ConvertToInteger(dr("LotItemId"))
           m_nItemId = DataManager.ConvertToInteger(dr("ItemId"))
           m_nQty = DataManager.ConvertToInteger(dr("Qty"))
          
       End Sub
   End Class
