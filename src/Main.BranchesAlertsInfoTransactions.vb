' Handles the main form's save, cancel and preview events for branch records, alerts, company
' details and transactions. Save handlers copy form fields into the shared DataTable or a freshly
' read settings table, push it with Update, and show message 106 on any error. They then restore
' panel, grid and link states and clear the mode set with SetMode. Selecting a transaction fills
' the purchase, sale or transfer tab from the grid row, resolving branch names through a lookup
' table, and records that tab in ActiveTab. A double-click then reads ActiveTab to pick the
' permission check before entering edit mode.
Imports System.IO

Partial Public Class Main
    Inherits Form


#Region "Branches, alerts and company info"

#Region "Save branch"

    ''' <summary>
    ''' Saves the branch form into the shared DataTable. The add or edit path is chosen by the
    ''' string GetMode returns. A mode matching neither case skips the save but still refreshes the
    ''' table and resets the controls.
    ''' </summary>
    Private Sub SaveBranch(ByVal sender As Object, ByVal e As EventArgs) Handles SaveBranchButton.Click

        Dim mode As String = GetMode()

        ' Both the id and the name are required; an empty value in either shows message 328 and
        ' leaves the form untouched. Or evaluates both sides, which is harmless here since both
        ' are plain property reads.
        If IdBranchTextBox.Text = String.Empty Or NameBranchTextBox.Text = String.Empty Then
            LicenseManager.ShowXmlMessage(328, MsgBoxStyle.Information)
            Exit Sub
        End If

        Select Case mode

            ' Add path: a new row is built from the text boxes and appended to DataTable before
            ' anything is written.
            Case StringResources.GetString(1040303391)
                Try
                    Dim newRow As DataRow
                    newRow = DataTable.NewRow
                    ' The key column gets a fresh Guid, so two adds with the same id text still
                    ' produce distinct keys.
                    newRow.Item(StringResources.GetString(1040318219)) = System.Guid.NewGuid
                    newRow.Item(StringResources.GetString(1040316930)) = IdBranchTextBox.Text
                    newRow.Item(StringResources.GetString(1040315198)) = NameBranchTextBox.Text
                    newRow.Item(StringResources.GetString(1040316991)) = LocationBranchTextBox.Text

                    DataTable.Rows.Add(newRow)

                    ' Checked before Update, so an error state already present on DataStore stops
                    ' the save before anything is written. Exit Select only leaves the Select
                    ' block, so the refresh below still runs.
                    If DataStore.Errors.HasErrors Then
                        LicenseManager.ShowXmlMessage(106, MsgBoxStyle.Exclamation)
                        Exit Select
                    End If

                    ' Update writes the pending rows. The second HasErrors check reports failures
                    ' of the write itself.
                    DataStore.Update(DataTable)

                    If DataStore.Errors.HasErrors Then
                        LicenseManager.ShowXmlMessage(106, MsgBoxStyle.Exclamation)
                        Exit Select
                    End If

                Catch ex As Exception
                    ' Any exception in this path, such as a column missing from DataTable, is
                    ' reported with the same message 106 as a store error.
                    LicenseManager.ShowXmlMessage(106, MsgBoxStyle.Exclamation)
                End Try

            ' Edit path: the row to change is found through the id shown in the grid's selected
            ' row, not through the id text box. This lets the user change the id itself.
            Case StringResources.GetString(1040303396)
                Try

                    Dim rowNumbers As List(Of Integer)

                    ' FindSingle searches DataTable on the id column for the selected row's id,
                    ' and the first row number returned is used. With no selected grid row,
                    ' SelectedRows(0) throws and the catch shows message 106.
                    rowNumbers = DataStore.FindSingle(DataTable, StringResources.GetString(1040316930), StringResources.GetString(1040316930), CType(BranchesGrid.SelectedRows(0).Cells(StringResources.GetString(1040316930)).Value, String)).RowNumbers

                    Dim editedRow As DataRow
                    editedRow = DataTable.Rows.Item(rowNumbers(0))

                    ' The edit path also writes a new Guid into the key column, the same as the
                    ' add path.
                    editedRow.Item(StringResources.GetString(1040318219)) = System.Guid.NewGuid
                    editedRow.Item(StringResources.GetString(1040316930)) = IdBranchTextBox.Text
                    editedRow.Item(StringResources.GetString(1040315198)) = NameBranchTextBox.Text
                    editedRow.Item(StringResources.GetString(1040316991)) = LocationBranchTextBox.Text

                    If DataStore.Errors.HasErrors Then
                        LicenseManager.ShowXmlMessage(106, MsgBoxStyle.Exclamation)
                        Exit Select
                    End If

                    DataStore.Update(DataTable)

                    If DataStore.Errors.HasErrors Then
                        LicenseManager.ShowXmlMessage(106, MsgBoxStyle.Exclamation)
                        Exit Select
                    End If

                Catch ex As Exception
                    LicenseManager.ShowXmlMessage(106, MsgBoxStyle.Exclamation)
                End Try

        End Select

        ' Reached on every path, including after an error message, so the grid is rebound to the
        ' requeried table. The id and name boxes are re-enabled and the branch panel is closed
        ' whether or not the save succeeded.
        DataTable = DataStore.Requery(DataTable)
        RecordView.Table = DataTable
        IdBranchTextBox.Enabled = True
        NameBranchTextBox.Enabled = True
        TaskPanel.Enabled = True
        BranchesPanel.Enabled = False
        BranchesGrid.Enabled = True

        ' Navigation links are recomputed for the branches view, and the mode is cleared last so
        ' the next button press starts from no mode.
        LicenseManager.UpdateNavigationLinks(StringResources.GetString(1040305809))

        SetMode(String.Empty)

    End Sub

#End Region

#Region "Alert preview"

    ''' <summary>
    ''' Opens a modal window listing the database record that matches the alert double-clicked in
    ''' the grid. It shows message 203 instead when the query returns no rows.
    ''' </summary>
    Private Sub ShowRecordPreview(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles AlertsGrid.CellDoubleClick

        ' Uses the grid's selected row rather than the clicked cell's row index; with full-row
        ' selection the two are the same row.
        Dim selectedRow As DataGridViewRow = AlertsGrid.SelectedRows(0)

        ' A new data object is opened on the database file, with the blank database file as its
        ' second argument, for this single query.
        Dim dataCompact As New TordeVio.SSDataCompact(GetDatabaseFile(), GetBlankDatabaseFile())
        Dim limitValues As TordeVio.SSResultLimitValues
        Dim parameter As SqlServerCe.SqlCeParameter
        Dim resultTable As New DataTable()

        ' The limit values here (50 rows from row 0) are only set on this object; the shown code
        ' does not pass it to dataCompact.
        limitValues = New TordeVio.SSResultLimitValues()
        limitValues.RecordSize = 50
        limitValues.SourceTable = StringResources.GetString(1040305621)
        limitValues.StartRow = 0

        ' The alert's key cell value is passed as a query parameter rather than concatenated into
        ' the SQL, so no quote escaping is needed here.
        parameter = New SqlServerCe.SqlCeParameter()
        parameter.ParameterName = StringResources.GetString(1040317006)
        parameter.Value = selectedRow.Cells(StringResources.GetString(1040318208)).Value
        dataCompact.Parameters.Add(parameter)
        dataCompact.SelectCommand = StringResources.GetString(1040317022)
        resultTable = dataCompact.GetData(resultTable, False)

        If resultTable.Rows.Count > 0 Then

            ' The preview form and grid are built in code for this one display and are not kept as
            ' fields.
            Dim previewForm As New Form()
            Dim previewGrid As New DataGridView()

            With previewForm
                .Text = StringResources.GetString(1040317319)
            End With

            With previewGrid
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                ' The grid is read-only in practice: no added or deleted rows, and edits only from
                ' code, which this method never makes.
                .EditMode = DataGridViewEditMode.EditProgrammatically
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
                .MultiSelect = False
                .DataSource = resultTable
                .Dock = DockStyle.Fill
            End With

            ' The columns are removed after binding. The grid follows the table's column list, so
            ' it drops them as well. The second column is the one PreviewSelectedTransaction reads as a
            ' picture.
            With resultTable.Columns
                .Remove(StringResources.GetString(1040318219))
                .Remove(StringResources.GetString(1040318303))
            End With

            ' A fixed 640 by 100 window fits a header and about one data row, matching a lookup by
            ' a single key.
            With previewForm
                .Controls.Add(previewGrid)
                .Height = 100
                .Width = 640
            End With

            ' ShowDialog blocks until the user closes the window, and then Dispose releases the
            ' form and its grid.
            With previewForm
                .Icon = Me.Icon
                .ShowInTaskbar = False
                .ShowDialog()
                .Dispose()
            End With

        Else
            LicenseManager.ShowXmlMessage(203, MsgBoxStyle.Information)
        End If

    End Sub

#End Region


#Region "Alerts grid column removal"

    ''' <summary>
    ''' Hides the key column each time the alerts grid finishes binding.
    ''' </summary>
    Private Sub RemoveIdColumn(ByVal sender As Object, ByVal e As EventArgs) Handles AlertsGrid.DataBindingComplete
        ' DataGridViewColumnCollection.Remove throws ArgumentException when no column has that
        ' name, for example on a later binding where it is already gone, so the exception is
        ' ignored.
        Try
            AlertsGrid.Columns.Remove(StringResources.GetString(1040318219))
        Catch ex As Exception

        End Try
    End Sub

#End Region


#Region "Cancel alert edit"
    ''' <summary>
    ''' Closes the alert panel without saving and hands control back to the grid and task panel. The
    ''' owner combo box keeps whatever the user picked until the panel is filled again.
    ''' </summary>
    Private Sub CancelAlertEdit(ByVal sender As Object, ByVal e As EventArgs) Handles CancelAlertButton.Click

        AlertPanel.Enabled = False
        AlertsGrid.Enabled = True
        TaskPanel.Enabled = True

    End Sub

#End Region

#Region "Save alert"
    ''' <summary>
    ''' Stores the owner chosen in AlertComboBox both in the database settings row and in the
    ''' AppSettings object returned by GetSettings.
    ''' </summary>
    Private Sub SaveAlert(ByVal sender As Object, ByVal e As EventArgs) Handles SaveAlertButton.Click

        Dim dataCompact As New TordeVio.SSDataCompact(GetDatabaseFile(), GetBlankDatabaseFile())
        Dim settingsTable As New DataTable()

        ' The settings query is expected to return at least one row, because row 0 is written
        ' without a count check.
        dataCompact.SelectCommand = StringResources.GetString(1040315362)
        settingsTable = dataCompact.GetData(settingsTable, False)
        settingsTable.Rows(0).Item(StringResources.GetString(1040317329)) = AlertComboBox.Text

        Dim settings As AppSettings = GetSettings()

        ' The in-memory selection takes the new owner only once Update has stored it.
        settings.Owner = AlertComboBox.Text

        ' Only the settings table read above is written here, not the shared DataTable.
        dataCompact.Update(settingsTable)

        If dataCompact.Errors.HasErrors = True Then
            LicenseManager.ShowXmlMessage(106, MsgBoxStyle.Exclamation)
            ' On failure the panel stays enabled so the user can try again, and SetSettings is
            ' skipped.
            Exit Sub
        End If
        SetSettings(settings)

        AlertPanel.Enabled = False
        AlertsGrid.Enabled = True
        TaskPanel.Enabled = True

    End Sub

#End Region

#Region "Cancel company info edit"
    ''' <summary>
    ''' Leaves the company info panel without saving. The text boxes keep their edits and are not
    ''' reloaded here.
    ''' </summary>
    Private Sub CancelInfoEdit(ByVal sender As Object, ByVal e As EventArgs) Handles CancelInfoButton.Click

        InfoPanel.Enabled = False
        EditLink.Enabled = True

        SetMode(String.Empty)

    End Sub

#End Region

#Region "Save company info"
    ''' <summary>
    ''' Writes the company details into the single row of the shared DataTable, creating that row
    ''' when the table is empty.
    ''' </summary>
    Private Sub SaveInfo(ByVal sender As Object, ByVal e As EventArgs) Handles SaveInfoButton.Click

        Dim targetTable As DataTable

        ' targetTable is the same object as DataTable, not a copy. A row added through DataTable
        ' is therefore row 0 of targetTable in the empty-table branch.
        targetTable = DataTable
        Dim newRow As DataRow
        ' One row holds the company details. With an existing row, its five fields are overwritten
        ' in place; no second row is ever added.
        If targetTable.Rows.Count <> 0 Then
            targetTable.Rows.Item(0).Item(StringResources.GetString(1040315198)) = NameInfoTextBox.Text
            targetTable.Rows.Item(0).Item(StringResources.GetString(1040317349)) = TelephoneInfoTextBox.Text
            targetTable.Rows.Item(0).Item(StringResources.GetString(1040317367)) = AddressInfoTextBox.Text
            targetTable.Rows.Item(0).Item(StringResources.GetString(1040317389)) = FaxInfoTextBox.Text
            targetTable.Rows.Item(0).Item(StringResources.GetString(1040317379)) = EmailTextBox.Text

        Else
            ' Empty table: NewRow plus Rows.Add makes row 0 exist. The same five assignments then
            ' fill it; for example, a count of 0 becomes 1 before the writes.
            newRow = DataTable.NewRow
            DataTable.Rows.Add(newRow)
            targetTable.Rows.Item(0).Item(StringResources.GetString(1040315198)) = NameInfoTextBox.Text
            targetTable.Rows.Item(0).Item(StringResources.GetString(1040317349)) = TelephoneInfoTextBox.Text
            targetTable.Rows.Item(0).Item(StringResources.GetString(1040317367)) = AddressInfoTextBox.Text
            targetTable.Rows.Item(0).Item(StringResources.GetString(1040317389)) = FaxInfoTextBox.Text
            targetTable.Rows.Item(0).Item(StringResources.GetString(1040317379)) = EmailTextBox.Text
        End If

        ' Update persists either the edited row or the new one. On error the method exits before
        ' Requery, leaving the panel open with the user's input.
        DataStore.Update(DataTable)

        If DataStore.Errors.HasErrors = True Then
            LicenseManager.ShowXmlMessage(106, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' After a successful save, the table is reloaded from the store before the panel is closed
        ' and the mode cleared.
        DataTable = DataStore.Requery(DataTable)

        InfoPanel.Enabled = False
        EditLink.Enabled = True

        SetMode(String.Empty)

    End Sub

#End Region

#End Region


#Region "Transactions"
#Region "Edit transaction"
    ''' <summary>
    ''' Switches the transaction tabs into edit mode for the double-clicked row, after permission
    ''' checks. It then refills the tab fields the same way PreviewSelectedTransaction does. Any
    ''' failure restores the grid-browsing state and shows message 109.
    ''' </summary>
    Private Sub EditSelectedTransaction(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TransactionGrid.CellDoubleClick

        Try

            Dim dataCompact As TordeVio.SSDataCompact
            Dim lookupTable As DataTable
            Dim firstFilter, secondFilter As String
            Dim secondRows As DataRow()
            Dim selectedRow As DataGridViewRow
            Dim firstRows As DataRow()

            Dim settings As AppSettings = GetSettings()
            Dim permissions As LicenseManager.UserPermissions

            ' Permission checks apply only when the settings filter equals one specific value; any
            ' other value skips every check. CanReverse is required first for every tab.
            If settings.Filter = StringResources.GetString(1040318345) Then
                permissions = GetPermissions()

                If permissions.CanReverse = False Then
                    LicenseManager.ShowXmlMessage(108, MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

            End If

            ' ActiveTab is set by PreviewSelectedTransaction. If it is still Nothing, this throws and the
            ' outer catch shows message 109.
            Select Case ActiveTab.Name

                ' The second check depends on the tab shown: CanAdd, CanEdit or CanDelete. Each
                ' failure shows message 108 and leaves before any control is changed.
                Case StringResources.GetString(1040309944)

                    settings = GetSettings()

                    If settings.Filter = StringResources.GetString(1040318345) Then
                        permissions = GetPermissions()

                        If permissions.CanAdd = False Then
                            LicenseManager.ShowXmlMessage(108, MsgBoxStyle.Exclamation)
                            Exit Sub
                        End If
                    End If

                Case StringResources.GetString(1040303072)

                    settings = GetSettings()

                    If settings.Filter = StringResources.GetString(1040318345) Then
                        permissions = GetPermissions()

                        If permissions.CanEdit = False Then
                            LicenseManager.ShowXmlMessage(108, MsgBoxStyle.Exclamation)
                            Exit Sub
                        End If
                    End If

                Case StringResources.GetString(1040308532)

                    settings = GetSettings()

                    If settings.Filter = StringResources.GetString(1040318345) Then
                        permissions = GetPermissions()

                        If permissions.CanDelete = False Then
                            LicenseManager.ShowXmlMessage(108, MsgBoxStyle.Exclamation)
                            Exit Sub
                        End If
                    End If

            End Select

            ' The UI is locked and the mode is set before the row is read. Set here, the mode
            ' string is the same value that SaveBranch treats as its edit path.
            TransactionGrid.Enabled = False
            TransactionTabControl.Enabled = True
            SetMode(StringResources.GetString(1040303396))

            LastLink.Enabled = False
            FirstLink.Enabled = False
            PreviousLink.Enabled = False
            NextLink.Enabled = False
            TaskPanel.Enabled = False

            ' With no selected row, the locked state set above is undone and message 308 is shown,
            ' with navigation links recomputed for the transactions view.
            Try
                selectedRow = TransactionGrid.SelectedRows(0)
            Catch
                LicenseManager.ShowXmlMessage(308, MsgBoxStyle.Exclamation)
                TransactionGrid.Enabled = True
                TransactionTabControl.Enabled = False
                LicenseManager.UpdateNavigationLinks(StringResources.GetString(1040317399))
                SetMode(String.Empty)
                TaskPanel.Enabled = True
                Exit Sub
            End Try


            ' The lookup table is read once per call and searched twice in memory with
            ' DataTable.Select.
            dataCompact = New TordeVio.SSDataCompact(GetDatabaseFile(), GetBlankDatabaseFile())
            lookupTable = New DataTable()
            dataCompact.SelectCommand = StringResources.GetString(1040317409)
            lookupTable = dataCompact.GetData(lookupTable, False)

            ' Each filter wraps a cell value between two resource strings. Appending String.Empty
            ' turns the cell's Object value into a String, and doubling single quotes keeps a
            ' value such as O'Neil inside the filter's string literal.
            firstFilter = StringResources.GetString(1040317204) & Replace(selectedRow.Cells.Item(StringResources.GetString(1040317170)).Value & String.Empty, "'", "''") & StringResources.GetString(1040316661)
            secondFilter = StringResources.GetString(1040317204) & Replace(selectedRow.Cells.Item(StringResources.GetString(1040316946)).Value & String.Empty, "'", "''") & StringResources.GetString(1040316661)

            ' firstRows is used only for a transfer's origin. secondRows gives the branch for
            ' purchases and sales and the destination for transfers. An empty match makes the (0)
            ' index below throw into the outer catch.
            firstRows = lookupTable.Select(firstFilter)
            secondRows = lookupTable.Select(secondFilter)

            ' The row's type cell picks which tab is shown and filled. A type matching no case
            ' leaves the tabs as they were, while edit mode stays on.
            Select Case selectedRow.Cells.Item(StringResources.GetString(1040317218)).Value

                Case StringResources.GetString(1040317261)

                    TransactionTabControl.SelectedTab = PurchaseTab
                    BranchPurchaseComboBox.Text = secondRows(0).Item(StringResources.GetString(1040315198))
                    IdPurchaseTextBox.Text = selectedRow.Cells.Item(StringResources.GetString(1040318208)).Value
                    DescPurchaseTextBox.Text = selectedRow.Cells.Item(StringResources.GetString(1040317276)).Value
                    PurchaseDatePicker.Value = selectedRow.Cells.Item(StringResources.GetString(1040317282)).Value
                    UnitsPurchaseTextBox.Text = selectedRow.Cells.Item(StringResources.GetString(1040317305)).Value
                    NamePurchaseComboBox.Text = selectedRow.Cells.Item(StringResources.GetString(1040311437)).Value

                Case StringResources.GetString(1040311448)

                    TransactionTabControl.SelectedTab = SaleTab
                    BranchSaleComboBox.Text = secondRows(0).Item(StringResources.GetString(1040315198))
                    IdSaleTextBox.Text = selectedRow.Cells.Item(StringResources.GetString(1040318208)).Value
                    DescSaleTextBox.Text = selectedRow.Cells.Item(StringResources.GetString(1040317276)).Value
                    ' The sale price and value cells get their own handler. A failure here shows
                    ' message 342 instead of 109 and restores the browsing state with the links
                    ' recomputed for a different view.
                    Try
                        SalePriceBox.Text = selectedRow.Cells.Item(StringResources.GetString(1040318283)).Value
                        SaleValueLabel.Text = selectedRow.Cells.Item(StringResources.GetString(1040311467)).Value
                    Catch
                        LicenseManager.ShowXmlMessage(342, MsgBoxStyle.Exclamation)
                        TaskPanel.Enabled = True
                        TransactionTabControl.Enabled = False
                        TransactionGrid.Enabled = True
                        LicenseManager.UpdateNavigationLinks(StringResources.GetString(1040303063))
                        SetMode(String.Empty)
                        TaskPanel.Enabled = True
                        Exit Sub
                    End Try
                    SaleDatePicker.Value = selectedRow.Cells.Item(StringResources.GetString(1040317282)).Value
                    UnitsSaleTextBox.Text = selectedRow.Cells.Item(StringResources.GetString(1040317305)).Value
                    NameSaleComboBox.Text = selectedRow.Cells.Item(StringResources.GetString(1040311437)).Value

                Case StringResources.GetString(1040308546)

                    TransactionTabControl.SelectedTab = TransferTab
                    OriginTranComboBox.Text = firstRows(0).Item(StringResources.GetString(1040315198))
                    DestTranComboBox.Text = secondRows(0).Item(StringResources.GetString(1040315198))
                    IdTranTextBox.Text = selectedRow.Cells.Item(StringResources.GetString(1040318208)).Value
                    DescTranTextBox.Text = selectedRow.Cells.Item(StringResources.GetString(1040317276)).Value
                    TransferDatePicker.Value = selectedRow.Cells.Item(StringResources.GetString(1040317282)).Value
                    UnitsTranTextBox.Text = selectedRow.Cells.Item(StringResources.GetString(1040317305)).Value
                    NameTranComboBox.Text = selectedRow.Cells.Item(StringResources.GetString(1040311437)).Value

            End Select

        Catch
            ' Catches every earlier failure, including a missing ActiveTab, an empty lookup match
            ' or a failed date conversion, and returns the form to grid browsing.
            LicenseManager.ShowXmlMessage(109, MsgBoxStyle.Exclamation)
            TransactionGrid.Enabled = True
            TransactionTabControl.Enabled = False
            LicenseManager.UpdateNavigationLinks(StringResources.GetString(1040317399))
            SetMode(String.Empty)
            TaskPanel.Enabled = True
        End Try

    End Sub
#End Region

#Region "Transaction preview"
    ''' <summary>
    ''' This fills the same tabs as EditSelectedTransaction. It does no permission checks and no mode
    ''' change, then loads the record's picture.
    ''' </summary>
    Private Sub PreviewSelectedTransaction(ByVal sender As Object, ByVal e As EventArgs) Handles TransactionGrid.SelectionChanged

        ' Exceptions are swallowed with no message. This includes the one from SelectedRows(0)
        ' when the selection becomes empty, so the tabs simply keep their previous contents.
        Try

            Dim dataCompact As TordeVio.SSDataCompact
            Dim lookupTable As DataTable
            Dim firstFilter, secondFilter As String
            Dim secondRows As DataRow()
            Dim selectedRow As DataGridViewRow = TransactionGrid.SelectedRows(0)

            dataCompact = New TordeVio.SSDataCompact(GetDatabaseFile(), GetBlankDatabaseFile())
            lookupTable = New DataTable()
            dataCompact.SelectCommand = StringResources.GetString(1040317409)
            lookupTable = dataCompact.GetData(lookupTable, False)

            firstFilter = StringResources.GetString(1040317204) & Replace(selectedRow.Cells.Item(StringResources.GetString(1040317170)).Value & String.Empty, "'", "''") & StringResources.GetString(1040316661)
            secondFilter = StringResources.GetString(1040317204) & Replace(selectedRow.Cells.Item(StringResources.GetString(1040316946)).Value & String.Empty, "'", "''") & StringResources.GetString(1040316661)

            ' Filters are built exactly as in EditSelectedTransaction, so both handlers resolve
            ' the same branch rows for the same grid row.
            Dim firstRows As DataRow() = lookupTable.Select(firstFilter)
            secondRows = lookupTable.Select(secondFilter)

            Dim imageTable As DataTable
            Dim imageStream As MemoryStream

            Select Case selectedRow.Cells.Item(StringResources.GetString(1040317218)).Value

                Case StringResources.GetString(1040317261)

                    TransactionTabControl.SelectedTab = PurchaseTab
                    BranchPurchaseComboBox.Text = secondRows(0).Item(StringResources.GetString(1040315198))
                    IdPurchaseTextBox.Text = selectedRow.Cells.Item(StringResources.GetString(1040318208)).Value
                    DescPurchaseTextBox.Text = selectedRow.Cells.Item(StringResources.GetString(1040317276)).Value
                    PurchaseDatePicker.Value = selectedRow.Cells.Item(StringResources.GetString(1040317282)).Value
                    UnitsPurchaseTextBox.Text = selectedRow.Cells.Item(StringResources.GetString(1040317305)).Value
                    NamePurchaseComboBox.Text = selectedRow.Cells.Item(StringResources.GetString(1040311437)).Value

                Case StringResources.GetString(1040311448)

                    TransactionTabControl.SelectedTab = SaleTab
                    BranchSaleComboBox.Text = secondRows(0).Item(StringResources.GetString(1040315198))
                    IdSaleTextBox.Text = selectedRow.Cells.Item(StringResources.GetString(1040318208)).Value
                    DescSaleTextBox.Text = selectedRow.Cells.Item(StringResources.GetString(1040317276)).Value
                    SaleDatePicker.Value = selectedRow.Cells.Item(StringResources.GetString(1040317282)).Value
                    UnitsSaleTextBox.Text = selectedRow.Cells.Item(StringResources.GetString(1040317305)).Value
                    NameSaleComboBox.Text = selectedRow.Cells.Item(StringResources.GetString(1040311437)).Value

                Case StringResources.GetString(1040308546)

                    TransactionTabControl.SelectedTab = TransferTab
                    OriginTranComboBox.Text = firstRows(0).Item(StringResources.GetString(1040315198))
                    DestTranComboBox.Text = secondRows(0).Item(StringResources.GetString(1040315198))
                    IdTranTextBox.Text = selectedRow.Cells.Item(StringResources.GetString(1040318208)).Value
                    DescTranTextBox.Text = selectedRow.Cells.Item(StringResources.GetString(1040317276)).Value
                    TransferDatePicker.Value = selectedRow.Cells.Item(StringResources.GetString(1040317282)).Value
                    UnitsTranTextBox.Text = selectedRow.Cells.Item(StringResources.GetString(1040317305)).Value
                    NameTranComboBox.Text = selectedRow.Cells.Item(StringResources.GetString(1040311437)).Value

            End Select

            ' The shown tab is stored so EditSelectedTransaction can choose which permission to check.
            ActiveTab = TransactionTabControl.SelectedTab

            ' The picture is queried by the record key, with single quotes doubled as in the
            ' filters above. The same dataCompact instance is reused with a new SelectCommand.
            imageTable = New DataTable()
            Dim recordKey As String = selectedRow.Cells.Item(StringResources.GetString(1040318208)).Value & String.Empty
            dataCompact.SelectCommand = StringResources.GetString(1040311480) & recordKey.Replace("'", "''") & StringResources.GetString(1040316661)
            imageTable = dataCompact.GetData(imageTable, False)

            ' A failed picture read, including an empty imageTable where Rows(0) throws, is
            ' ignored. The tab fields filled above stay in place.
            Try
                imageStream = New MemoryStream()

                ' ReadBLOB copies the picture column of the first result row into the memory
                ' stream.
                DataStore.ReadBLOB(imageTable.Rows(0), StringResources.GetString(1040318303), imageStream)

                ' The stored image is shown only when the read reported no error and produced
                ' bytes. Otherwise the picture box loads a template file from the templates
                ' folder.
                If (DataStore.Errors.HasErrors = False And imageStream.Length <> 0) Then
                    ' The stream is left open here, which Image.FromStream requires for as long as
                    ' the image is in use.
                    CompanyPictureBox.Image = Image.FromStream(imageStream)
                Else
                    CompanyPictureBox.ImageLocation = GetTemplatesFolder() & StringResources.GetString(1040315323)
                End If

            Catch
            End Try

        Catch
        End Try

    End Sub
#End Region

#End Region


End Class
