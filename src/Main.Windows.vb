Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the window of the chosen menu item.
    ''' </summary>
    Private Sub OpenWindow(ByVal sender As Object, ByVal e As EventArgs) Handles SettingsMenuItem.Click, ProductSearchMenu.Click, EnterMultipleSaleItemsMenu.Click, ReturnsMenu.Click, SalesReportMenu.Click, StockListReportMenu.Click, TransactionReportMenu.Click, LicenseMenu.Click
        ' Menu items are told apart by comparing sender by reference; LicenseMenu, and any sender
        ' not matched above, falls through to the Terms form.
        Dim window As Form
        If sender Is SettingsMenuItem Then
            window = My.Forms.Settings
        ElseIf sender Is ProductSearchMenu Then
            window = My.Forms.Search
        ElseIf sender Is EnterMultipleSaleItemsMenu Then
            window = My.Forms.MultiSale
        ElseIf sender Is ReturnsMenu Then
            window = My.Forms.Returns
        ElseIf sender Is SalesReportMenu Then
            window = My.Forms.Sales_Report
        ElseIf sender Is StockListReportMenu Then
            window = My.Forms.View_Stock_List
        ElseIf sender Is TransactionReportMenu Then
            window = My.Forms.View_Transactions
        Else
            window = My.Forms.Terms
        End If
        ' ShowDialog is modal, so this handler returns only once the window closes; My.Forms
        ' supplies the form's default instance, so a window reopened later keeps the state it had.
        window.ShowDialog()
    End Sub

    ''' <summary>
    ''' Starts a new record on the current screen: sets the insert mode that the screen's save
    ''' handler reads and opens its details panel empty, as an edit opens it for the selected row.
    ''' </summary>
    Private Sub AddRecord(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles AddLink.LinkClicked
        Dim panel As Control
        Dim grid As DataGridView
        ' Any tab whose name matches none of these resource strings leaves the sub before anything
        ' is cleared or disabled.
        Select Case CurrentTab.Name
            Case StringResources.GetString(1040305607)
                panel = DetailsPanel : grid = ProductsGrid
                ' ClearBoxes empties only text boxes, so the Products tab resets its logo picture
                ' and enables its branch list here directly.
                LogoPictureBox.Enabled = True : LogoPictureBox.ImageLocation = String.Empty : BranchComboBox.Enabled = True
            Case StringResources.GetString(1040306075)
                panel = UsersPanel : grid = UsersGrid
            Case StringResources.GetString(1040305809)
                panel = BranchesPanel : grid = BranchesGrid
            Case StringResources.GetString(1040305697)
                ' Here the panel is a tab control; ClearBoxes recurses into it, so the text boxes
                ' on all of its pages are emptied.
                panel = TransactionTabControl : grid = TransactionGrid
            Case Else
                Exit Sub
        End Select
        ClearBoxes(panel)
        ' With the grid, task panel and the four navigation links disabled, no other row can be
        ' chosen while the new record is entered.
        panel.Enabled = True : grid.Enabled = False : TaskPanel.Enabled = False
        FirstLink.Enabled = False : PreviousLink.Enabled = False : NextLink.Enabled = False : LastLink.Enabled = False
        SetMode(StringResources.GetString(1040303391))
    End Sub

    ''' <summary>
    ''' Opens the company's details for editing; Save or Cancel closes them again.
    ''' </summary>
    Private Sub EditCompanyInfo(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles EditLink.LinkClicked
        InfoPanel.Enabled = True
        EditLink.Enabled = False
        SetMode(StringResources.GetString(1040303396))
    End Sub

    ''' <summary>
    ''' Walks the whole control tree depth first, emptying and enabling every TextBox at any depth;
    ''' other controls keep their values and enabled state.
    ''' </summary>
    Private Shared Sub ClearBoxes(ByVal parent As Control)
        For Each child As Control In parent.Controls
            If TypeOf child Is TextBox Then
                child.Text = String.Empty
                child.Enabled = True
            End If
            ClearBoxes(child)
        Next
    End Sub

End Class
