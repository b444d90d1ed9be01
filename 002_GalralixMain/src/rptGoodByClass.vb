Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Typed wrapper over the rptGoodByClass.rpt layout, in the pattern of rptReportStats.
''' </summary>
Public Class rptGoodByClass
    Inherits ReportClass

    ''' <summary>
    ''' Assigning a value has no effect, so every instance keeps this layout name.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "rptGoodByClass.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' The qualified form of ResourceName under the Galralix.Main prefix; its setter likewise drops
    ''' the value, so the two stay in step.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "Galralix.Main.rptGoodByClass.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Returns section 0 of the definition; the attributes hide it from the property grid and from
    ''' designer serialization.
    ''' </summary>
    <Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return ReportDefinition.Sections(0)
        End Get
    End Property
End Class
