' Stand-in for Crystal Reports, which can't be had here: it keeps what the program sets and shows the rows; it renders no report layout.
' Only the members the program calls.

Namespace CrystalDecisions.CrystalReports.Engine

    ''' <summary>
    ''' Keeps the data source, the formula fields and the sections. Sections, report objects and
    ''' formula fields come into being the first time they are asked for, since there is no layout
    ''' file to load them from.
    ''' </summary>
    Public Class ReportDocument
        Inherits System.ComponentModel.Component

        Private ReadOnly m_DataDefinition As DataDefinition
        Private ReadOnly m_ReportDefinition As New ReportDefinition
        Private m_Table As DataTable

        ''' <summary>
        ''' Raised when the rows, a formula or Refresh change what a viewer shows.
        ''' </summary>
        Friend Event Changed As EventHandler

        Public Sub New()
            m_DataDefinition = New DataDefinition(Me)
        End Sub

        Public ReadOnly Property DataDefinition() As DataDefinition
            Get
                Return m_DataDefinition
            End Get
        End Property

        Public ReadOnly Property ReportDefinition() As ReportDefinition
            Get
                Return m_ReportDefinition
            End Get
        End Property

        Public Sub SetDataSource(ByVal dataTable As DataTable)
            m_Table = dataTable
            OnChanged()
        End Sub

        Public Sub Refresh()
            OnChanged()
        End Sub

        Friend ReadOnly Property Table() As DataTable
            Get
                Return m_Table
            End Get
        End Property

        Friend Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>
    ''' Base of the program's report classes, which override the three resource properties.
    ''' </summary>
    Public Class ReportClass
        Inherits ReportDocument

        Private m_ResourceName As String
        Private m_NewGenerator As Boolean
        Private m_FullResourceName As String

        Public Overridable Property ResourceName() As String
            Get
                Return m_ResourceName
            End Get
            Set(ByVal value As String)
                m_ResourceName = value
            End Set
        End Property

        Public Overridable Property NewGenerator() As Boolean
            Get
                Return m_NewGenerator
            End Get
            Set(ByVal value As Boolean)
                m_NewGenerator = value
            End Set
        End Property

        Public Overridable Property FullResourceName() As String
            Get
                Return m_FullResourceName
            End Get
            Set(ByVal value As String)
                m_FullResourceName = value
            End Set
        End Property
    End Class

    Public Class DataDefinition
        Private ReadOnly m_FormulaFields As FormulaFieldDefinitions

        Friend Sub New(ByVal owner As ReportDocument)
            m_FormulaFields = New FormulaFieldDefinitions(owner)
        End Sub

        Public ReadOnly Property FormulaFields() As FormulaFieldDefinitions
            Get
                Return m_FormulaFields
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Formula fields by name, in the order they were first asked for.
    ''' </summary>
    Public Class FormulaFieldDefinitions
        Private ReadOnly m_Owner As ReportDocument
        Friend ReadOnly List As New List(Of FormulaFieldDefinition)

        Friend Sub New(ByVal owner As ReportDocument)
            m_Owner = owner
        End Sub

        Default Public ReadOnly Property Item(ByVal name As String) As FormulaFieldDefinition
            Get
                For Each f As FormulaFieldDefinition In List
                    If String.Equals(f.Name, name, StringComparison.OrdinalIgnoreCase) Then Return f
                Next
                Dim field As New FormulaFieldDefinition(m_Owner, name)
                List.Add(field)
                Return field
            End Get
        End Property
    End Class

    Public Class FormulaFieldDefinition
        Private ReadOnly m_Owner As ReportDocument
        Private ReadOnly m_Name As String
        Private m_Text As String = String.Empty

        Friend Sub New(ByVal owner As ReportDocument, ByVal name As String)
            m_Owner = owner
            m_Name = name
        End Sub

        Friend ReadOnly Property Name() As String
            Get
                Return m_Name
            End Get
        End Property

        ''' <summary>
        ''' The formula as the program writes it (a quoted string literal); it is kept, not evaluated.
        ''' </summary>
        Public Property Text() As String
            Get
                Return m_Text
            End Get
            Set(ByVal value As String)
                m_Text = value
                m_Owner.OnChanged()
            End Set
        End Property
    End Class

    Public Class ReportDefinition
        Private ReadOnly m_Sections As New Sections

        Public ReadOnly Property Sections() As Sections
            Get
                Return m_Sections
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Sections by position; asking for position N makes sections 0 to N if they are not there yet.
    ''' </summary>
    Public Class Sections
        Private ReadOnly m_List As New List(Of Section)

        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                If index < 0 Then Throw New ArgumentOutOfRangeException("index")
                While m_List.Count <= index
                    m_List.Add(New Section)
                End While
                Return m_List(index)
            End Get
        End Property
    End Class

    Public Class Section
        Private ReadOnly m_ReportObjects As New ReportObjects

        Public ReadOnly Property ReportObjects() As ReportObjects
            Get
                Return m_ReportObjects
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Report objects of a section by name, made on first use.
    ''' </summary>
    Public Class ReportObjects
        Private ReadOnly m_List As New List(Of ReportObject)

        Default Public ReadOnly Property Item(ByVal name As String) As ReportObject
            Get
                For Each o As ReportObject In m_List
                    If String.Equals(o.Name, name, StringComparison.OrdinalIgnoreCase) Then Return o
                Next
                Dim obj As New ReportObject(name)
                m_List.Add(obj)
                Return obj
            End Get
        End Property
    End Class

    Public Class ReportObject
        Private ReadOnly m_Name As String
        Private ReadOnly m_ObjectFormat As New ObjectFormat

        Friend Sub New(ByVal name As String)
            m_Name = name
        End Sub

        Friend ReadOnly Property Name() As String
            Get
                Return m_Name
            End Get
        End Property

        Public ReadOnly Property ObjectFormat() As ObjectFormat
            Get
                Return m_ObjectFormat
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Suppression is kept only; with no layout drawn there is nothing for it to hide.
    ''' </summary>
    Public Class ObjectFormat
        Private m_EnableSuppress As Boolean

        Public Property EnableSuppress() As Boolean
            Get
                Return m_EnableSuppress
            End Get
            Set(ByVal value As Boolean)
                m_EnableSuppress = value
            End Set
        End Property
    End Class

End Namespace
