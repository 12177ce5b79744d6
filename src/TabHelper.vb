' Helpers for the main form's tab pages. ApplyStyle walks all of a page's nested controls and
' recolours each SSPanel from the current settings. SetupComboBoxes chooses the main form's combo
' boxes that belong to the page, by the page's name, and binds them to tables read from the
' program's database through BindChoices. NewForm replaces MyForm and _gridView with new
' instances, discarding the previous ones, and returns the new form.
Partial Friend NotInheritable Class TabHelper

    Private _isLoaded As Boolean
    Private _columnNames As New List(Of String)
    Private _columnTitles As New List(Of String)
    Friend WithEvents MyForm As New Form
    Friend _gridView As New DataGridView
    Private _currentValue As String
    Private _hasChanges As Boolean

    ''' <summary>
    ''' A new pop-up window with a new grid in _gridView, for the caller to fill and show.
    ''' </summary>
    Friend Function NewForm() As Form
        MyForm = New Form
        _gridView = New DataGridView
        Return MyForm
    End Function

    ''' <summary>
    ''' Paints the screen's panels with the colours of the current settings, as Settings does for
    ''' the main panels.
    ''' </summary>
    Friend Sub ApplyStyle(ByVal page As TabPage)
        Dim settings As Main.AppSettings = My.Forms.Main.GetSettings()
        ' FindControls searches recursively, so panels inside other containers are also found.
        For Each panel As TordeVio.SSPanel In FindControls(Of TordeVio.SSPanel)(page)
            Try
                ' The settings text is converted with CInt and read as an ARGB value. An empty
                ' string keeps the panel's current colour. A value that fails to convert jumps to
                ' the Catch and leaves the rest of that panel unstyled.
                If settings.SourcePath <> String.Empty Then panel.StartColor = Color.FromArgb(CInt(settings.SourcePath))
                If settings.TargetPath <> String.Empty Then panel.EndColor = Color.FromArgb(CInt(settings.TargetPath))
                panel.Refresh()
            Catch
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Fills the branch and product choices of the screen: each shows the name and gives the code
    ''' as its SelectedValue.
    ''' </summary>
    Friend Sub SetupComboBoxes(ByVal page As TabPage)
        Dim combos As New List(Of ComboBox), products As New List(Of ComboBox)
        With My.Forms.Main
            If page.Name = StringResources.GetString(1040305607) Then
                combos.Add(.BranchComboBox)
            ElseIf page.Name = StringResources.GetString(1040305697) Then
                combos.AddRange(New ComboBox() {.BranchPurchaseComboBox, .BranchSaleComboBox, .OriginTranComboBox, .DestTranComboBox})
                products.AddRange(New ComboBox() {.NamePurchaseComboBox, .NameSaleComboBox, .NameTranComboBox})
            End If
        End With
        BindChoices(combos, StringResources.GetString(1040305855), StringResources.GetString(1040316930))
        BindChoices(products, StringResources.GetString(1040305621), StringResources.GetString(1040318208))
    End Sub

    Private Sub BindChoices(ByVal combos As List(Of ComboBox), ByVal table As String, ByVal valueColumn As String)
        ' A page whose name matches neither entry leaves both lists empty and returns here, so no
        ' query is run.
        If combos.Count = 0 Then Exit Sub
        Dim data As New TordeVio.SSDataCompact(My.Forms.Main.GetDatabaseFile(), My.Forms.Main.GetBlankDatabaseFile())
        data.SelectCommand = "SELECT * FROM " & table
        Dim choices As DataTable = data.GetData(New DataTable, False)
        For Each combo As ComboBox In combos
            Try
                ' Each combo gets its own copy of the table. Within one BindingContext, controls
                ' bound to the same table would otherwise share one current position, so choosing
                ' in one box would move the others.
                combo.DataSource = choices.Copy
                combo.DisplayMember = StringResources.GetString(1040315198)
                combo.ValueMember = valueColumn
            Catch
            End Try
        Next
    End Sub

    ''' <summary>
    ''' The search is depth-first: each child is added before its own descendants. The parent itself
    ''' is never included in the result.
    ''' </summary>
    Private Shared Function FindControls(Of T As Control)(ByVal parent As Control) As List(Of T)
        Dim found As New List(Of T)
        For Each child As Control In parent.Controls
            If TypeOf child Is T Then found.Add(CType(child, T))
            found.AddRange(FindControls(Of T)(child))
        Next
        Return found
    End Function

End Class
