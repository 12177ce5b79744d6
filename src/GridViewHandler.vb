Partial Friend NotInheritable Class GridViewHandler

    Private _isLoaded As Boolean
    Private _columnNames As New List(Of String)
    Private _columnTitles As New List(Of String)
    ''' <summary>
    ''' Declared WithEvents so Handles clauses can bind to this form's events.
    ''' </summary>
    Friend WithEvents MyForm As New Form
    Friend _gridView As New DataGridView
    Private _currentValue As String
    Private _hasChanges As Boolean

End Class
