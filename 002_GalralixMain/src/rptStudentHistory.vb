' Wraps a Crystal report definition as a strongly typed class. ResourceName and FullResourceName
' name the embedded .rpt that ReportClass loads, and Section1 to Section5 expose indexes 0 to 4 of
' its section collection. Getters return constants and setters drop their arguments, so no
' instance can be pointed at another report by assignment. CachedrptStudentHistory is the factory
' that builds these for the cache.
Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine

Public Class rptStudentHistory
    Inherits ReportClass

    ''' <summary>
    ''' The unqualified report file name; the setter is a no-op.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "rptStudentHistory.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Always True; assignments have no effect.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' The qualified resource name ReportClass searches for in the assembly; if the embedded file
    ''' or namespace is renamed, this string must follow or the lookup fails.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "Galralix.Main.rptStudentHistory.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Browsable(False) hides the property from the property grid, and Hidden keeps the designer
    ''' from serializing it; it maps to ReportDefinition.Sections index 0.
    ''' </summary>
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return ReportDefinition.Sections(0)
        End Get
    End Property

    ''' <summary>
    ''' SectionN reads index N - 1, so this reads index 1 and needs two or more sections.
    ''' </summary>
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return ReportDefinition.Sections(1)
        End Get
    End Property

    ''' <summary>
    ''' Index 2; needs three or more sections.
    ''' </summary>
    <Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return ReportDefinition.Sections(2)
        End Get
    End Property

    ''' <summary>
    ''' Index 3; needs four or more sections.
    ''' </summary>
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return ReportDefinition.Sections(3)
        End Get
    End Property

    ''' <summary>
    ''' Index 4, the last exposed; sections past it can be reached only via
    ''' ReportDefinition.Sections.
    ''' </summary>
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return ReportDefinition.Sections(4)
        End Get
    End Property
End Class
