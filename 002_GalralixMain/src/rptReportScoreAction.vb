Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Typed wrapper over the rptReportScoreAction.rpt layout, in the pattern of rptReportStats.
''' </summary>
Public Class rptReportScoreAction
    Inherits ReportClass

    ''' <summary>
    ''' Writes are ignored, so this name is fixed for every instance of the report.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "rptReportScoreAction.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Pairs with ResourceName by naming the same file under the Galralix.Main prefix; assignments
    ''' are ignored, so the two cannot disagree.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "Galralix.Main.rptReportScoreAction.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Gives section 0 of the definition; the attributes hide it from the property grid and from
    ''' designer code serialization.
    ''' </summary>
    <Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return ReportDefinition.Sections(0)
        End Get
    End Property
End Class
