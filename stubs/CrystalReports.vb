' STAND-IN for Crystal Reports (a report renderer, not rebuilt here). A report keeps the table
' handed to it and its text objects by name; the viewer shows the text objects and every row of
' that table, so a user sees what the program computed. No .rpt layout is read.
Imports System.ComponentModel
Imports System.Drawing

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits Component

        Private ReadOnly m_pDefinition As New ReportDefinition
        Private m_pTable As DataTable

        Public Overridable Property ResourceName As String
        Public Overridable Property NewGenerator As Boolean
        Public Overridable Property FullResourceName As String

        Public ReadOnly Property ReportDefinition As ReportDefinition
            Get
                Return m_pDefinition
            End Get
        End Property

        Public Sub SetDataSource(ByVal dataTable As DataTable)
            m_pTable = dataTable
        End Sub

        Friend ReadOnly Property DataTable As DataTable
            Get
                Return m_pTable
            End Get
        End Property
    End Class

    Public Class ReportClass
        Inherits ReportDocument
    End Class

    Public Class ReportDefinition
        Private ReadOnly m_pSections As New Sections

        Public ReadOnly Property Sections As Sections
            Get
                Return m_pSections
            End Get
        End Property
    End Class

    Public Class Sections
        Inherits List(Of Section)

        Friend Sub New()
            ' Every report here gets the same five empty sections, whatever its layout; in Crystal
            ' Reports the sections come from the loaded .rpt.
            For i As Integer = 1 To 5
                Add(New Section)
            Next
        End Sub
    End Class

    Public Class Section
        Private ReadOnly m_pObjects As New ReportObjects

        Public ReadOnly Property ReportObjects As ReportObjects
            Get
                Return m_pObjects
            End Get
        End Property
    End Class

    ''' <summary>The layout's objects; a name asked for is kept as a text object.</summary>
    Public Class ReportObjects
        Inherits Dictionary(Of String, ReportObject)

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As ReportObject
            Get
                If Not ContainsKey(name) Then MyBase.Add(name, New TextObject With {.Name = name})
                Return MyBase.Item(name)
            End Get
        End Property
    End Class

    Public Class ReportObject
        Public Property Name As String
    End Class

    Public Class TextObject
        Inherits ReportObject

        Public Property Text As String = ""
    End Class

End Namespace

Namespace CrystalDecisions.ReportSource

    Public Interface ICachedReport
        Property IsCacheable As Boolean
        Property ShareDBLogonInfo As Boolean
        Property CacheTimeOut As TimeSpan
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String
    End Interface

    Public NotInheritable Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromHours(6)
    End Class

End Namespace

Namespace CrystalDecisions.Shared

    Public Class RequestContext
    End Class

    Public Class ExportOptions
    End Class

End Namespace

Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly m_pHeader As New Label With {.Dock = DockStyle.Top, .AutoSize = True, .Padding = New Padding(4)}
        Private ReadOnly m_pRows As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
                                                           .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells}
        Private m_pSource As Object

        Public Sub New()
            BackColor = Color.White
            Controls.Add(m_pRows)
            Controls.Add(m_pHeader)
        End Sub

        Public Property ActiveViewIndex As Integer
        Public Property DisplayGroupTree As Boolean
        Public Property SelectionFormula As String
        Public Property ViewTimeSelectionFormula As String

        Public Property ReportSource As Object
            Get
                Return m_pSource
            End Get
            Set(ByVal value As Object)
                m_pSource = value
                ' A ReportSource that is not a ReportDocument, such as a file path, shows nothing
                ' here, whereas the real viewer also loads a report from a path.
                Dim pReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = TryCast(value, CrystalDecisions.CrystalReports.Engine.ReportDocument)
                Dim pLines As New List(Of String)
                If pReport IsNot Nothing Then
                    For Each pSection As CrystalDecisions.CrystalReports.Engine.Section In pReport.ReportDefinition.Sections
                        For Each pObject As CrystalDecisions.CrystalReports.Engine.ReportObject In pSection.ReportObjects.Values
                            Dim pText As CrystalDecisions.CrystalReports.Engine.TextObject = TryCast(pObject, CrystalDecisions.CrystalReports.Engine.TextObject)
                            If pText IsNot Nothing Then pLines.Add(pText.Text)
                        Next
                    Next
                    m_pRows.DataSource = pReport.DataTable
                Else
                    m_pRows.DataSource = Nothing
                End If
                m_pHeader.Text = String.Join(Environment.NewLine, pLines)
            End Set
        End Property
    End Class

End Namespace
