' Defines a Crystal report class with fixed resource names and seven accessors that return
' sections of its report definition by position. The resource and generator properties ignore
' assignments, so the engine always reads the same values back.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Public NotInheritable Class SectionedReport
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The setter discards the value, so the name always comes from the StringResources lookup.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return StringResources.GetString(1040297436)
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Always true; assignments are discarded.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return true
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return StringResources.GetString(1040297467)
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Sections are indexed from zero, so the first section is index 0. Each accessor assumes the
    ''' definition holds at least that many sections.
    ''' </summary>
    Public Function GetFirstSection() As CrystalDecisions.CrystalReports.Engine.Section
        Return Me.ReportDefinition.Sections(0)
    End Function

    Public Function GetSecondSection() As CrystalDecisions.CrystalReports.Engine.Section
        Return Me.ReportDefinition.Sections(1)
    End Function

    Public Function GetThirdSection() As CrystalDecisions.CrystalReports.Engine.Section
        Return Me.ReportDefinition.Sections(2)
    End Function

    Public Function GetFourthSection() As CrystalDecisions.CrystalReports.Engine.Section
        Return Me.ReportDefinition.Sections(3)
    End Function

    Public Function GetFifthSection() As CrystalDecisions.CrystalReports.Engine.Section
        Return Me.ReportDefinition.Sections(4)
    End Function

    Public Function GetSixthSection() As CrystalDecisions.CrystalReports.Engine.Section
        Return Me.ReportDefinition.Sections(5)
    End Function

    Public Function GetSeventhSection() As CrystalDecisions.CrystalReports.Engine.Section
        ' Index 6 is the seventh zero-based position, the highest these accessors reach.
        Return Me.ReportDefinition.Sections(6)
    End Function
End Class
