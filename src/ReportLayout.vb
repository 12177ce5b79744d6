''' <summary>
''' Wraps a Crystal Reports layout as a typed ReportClass, giving the base class its resource names
''' through StringResources lookups by numeric key and exposing sections by position. Every property
''' setter discards its value, so these names and the generator flag cannot be changed at run time.
''' </summary>
Public NotInheritable Class ReportLayout
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
    End Sub

    Public Overrides Property ResourceName() As String
        Get
            ' The name comes from a numeric-key lookup, not a literal; the setter below ignores
            ' assignments.
            Return StringResources.GetString(1040294652)
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            'do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            ' Looked up the same way as ResourceName, under a different key.
            Return StringResources.GetString(1040294429)
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    Public Function GetSection0() As CrystalDecisions.CrystalReports.Engine.Section
        ' Sections are taken by position, so reordering sections in the layout changes what each
        ' accessor returns.
        Return Me.ReportDefinition.Sections(0)
    End Function

    Public Function GetSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Return Me.ReportDefinition.Sections(1)
    End Function

    Public Function GetSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Return Me.ReportDefinition.Sections(2)
    End Function

    Public Function GetSection3() As CrystalDecisions.CrystalReports.Engine.Section
        Return Me.ReportDefinition.Sections(3)
    End Function

    Public Function GetSection4() As CrystalDecisions.CrystalReports.Engine.Section
        Return Me.ReportDefinition.Sections(4)
    End Function

    Public Function GetSection5() As CrystalDecisions.CrystalReports.Engine.Section
        Return Me.ReportDefinition.Sections(5)
    End Function

    Public Function GetSection6() As CrystalDecisions.CrystalReports.Engine.Section
        ' Index 6 is the highest position any accessor here reads.
        Return Me.ReportDefinition.Sections(6)
    End Function
End Class
