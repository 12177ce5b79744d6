' Stand-in for Crystal Reports, which can't be had here: it keeps what the program sets and shows the rows; it renders no report layout.
' Only the members the program calls.

Imports CrystalDecisions.CrystalReports.Engine

Namespace CrystalDecisions.Windows.Forms

    Public Class ViewerEventArgs
        Inherits EventArgs

        Private m_Handled As Boolean

        Public Property Handled() As Boolean
            Get
                Return m_Handled
            End Get
            Set(ByVal value As Boolean)
                m_Handled = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Shows the report's formula values in a strip and its rows in a grid, under a toolbar whose
    ''' Refresh button raises ReportRefresh.
    ''' </summary>
    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly m_Grid As New DataGridView
        Private ReadOnly m_Formulas As New Label
        Private ReadOnly m_Tools As New ToolStrip
        Private m_ReportSource As Object
        Private m_ActiveViewIndex As Integer
        Private m_SelectionFormula As String = String.Empty
        Private m_ViewTimeSelectionFormula As String = String.Empty
        Private m_ShowExportButton As Boolean = True

        Public Event ReportRefresh(ByVal source As Object, ByVal e As ViewerEventArgs)

        Public Sub New()
            m_Grid.Dock = DockStyle.Fill
            m_Grid.ReadOnly = True
            m_Grid.AllowUserToAddRows = False
            m_Grid.AllowUserToDeleteRows = False
            m_Formulas.Dock = DockStyle.Top
            m_Formulas.AutoSize = True
            m_Tools.Items.Add("Refresh", Nothing, AddressOf RefreshClicked)
            Controls.Add(m_Grid)
            Controls.Add(m_Formulas)
            Controls.Add(m_Tools)
        End Sub

        Public Property ActiveViewIndex() As Integer
            Get
                Return m_ActiveViewIndex
            End Get
            Set(ByVal value As Integer)
                m_ActiveViewIndex = value
            End Set
        End Property

        ''' <summary>
        ''' Kept only; the rows shown are the data source as set.
        ''' </summary>
        Public Property SelectionFormula() As String
            Get
                Return m_SelectionFormula
            End Get
            Set(ByVal value As String)
                m_SelectionFormula = value
            End Set
        End Property

        ''' <summary>
        ''' Kept only, as SelectionFormula is: the real viewer filters the records it shows by this
        ''' formula, but the grid here ignores it.
        ''' </summary>
        Public Property ViewTimeSelectionFormula() As String
            Get
                Return m_ViewTimeSelectionFormula
            End Get
            Set(ByVal value As String)
                m_ViewTimeSelectionFormula = value
            End Set
        End Property

        ''' <summary>
        ''' Kept only; there is no export here.
        ''' </summary>
        Public Property ShowExportButton() As Boolean
            Get
                Return m_ShowExportButton
            End Get
            Set(ByVal value As Boolean)
                m_ShowExportButton = value
            End Set
        End Property

        Public Property ReportSource() As Object
            Get
                Return m_ReportSource
            End Get
            Set(ByVal value As Object)
                Dim oldReport As ReportDocument = TryCast(m_ReportSource, ReportDocument)
                If oldReport IsNot Nothing Then RemoveHandler oldReport.Changed, AddressOf ReportChanged
                m_ReportSource = value
                Dim newReport As ReportDocument = TryCast(value, ReportDocument)
                If newReport IsNot Nothing Then AddHandler newReport.Changed, AddressOf ReportChanged
                ShowReport()
            End Set
        End Property

        ''' <summary>
        ''' Raises ReportRefresh, then shows the report again unless a handler set Handled.
        ''' </summary>
        Public Sub RefreshReport()
            Dim e As New ViewerEventArgs
            RaiseEvent ReportRefresh(Me, e)
            If Not e.Handled Then ShowReport()
        End Sub

        Private Sub RefreshClicked(ByVal sender As Object, ByVal e As EventArgs)
            RefreshReport()
        End Sub

        Private Sub ReportChanged(ByVal sender As Object, ByVal e As EventArgs)
            ShowReport()
        End Sub

        ''' <summary>
        ''' The real viewer renders the report layout. This stub instead shows the data source rows
        ''' in a read-only grid, and each formula field as its name and its unevaluated text.
        ''' </summary>
        Private Sub ShowReport()
            Dim report As ReportDocument = TryCast(m_ReportSource, ReportDocument)
            Dim table As DataTable = Nothing
            Dim lines As New List(Of String)
            If report IsNot Nothing Then
                table = report.Table
                For Each f As FormulaFieldDefinition In report.DataDefinition.FormulaFields.List
                    lines.Add(f.Name & ": " & f.Text)
                Next
            End If
            If m_Grid.DataSource IsNot table Then m_Grid.DataSource = table
            m_Formulas.Text = String.Join(Environment.NewLine, lines.ToArray())
            m_Formulas.Visible = lines.Count > 0
        End Sub
    End Class

End Namespace
