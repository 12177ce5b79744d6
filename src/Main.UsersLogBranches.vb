' Handles grid and tab events for the users, log and branches pages of the main form.
' Double-clicking a user or branch row checks the current filter and permissions, copies the row
' into its edit panel, locks the task panel, grid and navigation links, and sets a non-empty mode.
' The error paths and the branch cancel button undo this: they re-enable those controls, refresh
' the navigation links and clear the mode. Selection changes only copy the selected row into the
' panel fields. While the mode is non-empty, ResetPanels cancels any attempt to leave the current
' tab, which keeps an open edit on screen. Double-clicking a log row queries the table named in
' that row and shows the matches in a modal grid window.
Imports System.Data.SqlServerCe
Imports TordeVio

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Private Sub EditSelectedUser(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles UsersGrid.CellDoubleClick
        Dim selectedRow As DataGridViewRow
        Dim rowNumbers As List(Of Integer)
        Dim recordRow As DataRow
        Dim disabledCombo As ComboBox
        Dim disabledControl As Control
        Dim enabledCombo As ComboBox
        Dim enabledControl As Control

        ' Two filter checks run before anything changes. One filter value requires the CanReverse
        ' permission, and another filter value always blocks editing. Both show a message and
        ' return with the panels untouched.
        If GetSettings().Filter = StringResources.GetString(1040318327) Then
            If Not GetPermissions().CanReverse Then
                LicenseManager.ShowXmlMessage(108, MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If

        If GetSettings().Filter = StringResources.GetString(1040316709) Then
            LicenseManager.ShowXmlMessage(314, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The placeholder row is replaced by the first selected row. With no selection,
        ' SelectedRows(0) throws, and the catch restores the browse state (panel off, task panel
        ' and grid on, mode cleared) so tabs can be switched again.
        selectedRow = New DataGridViewRow()
        Try
            selectedRow = UsersGrid.SelectedRows(0)
        Catch ex As Exception
            LicenseManager.ShowXmlMessage(308, MsgBoxStyle.Exclamation)
            UsersPanel.Enabled = False
            TaskPanel.Enabled = True
            UsersGrid.Enabled = True
            LicenseManager.UpdateNavigationLinks(StringResources.GetString(1040316724))
            SetMode(String.Empty)
            Exit Sub
        End Try

        ' Check on the authorization for the selected record
        If UCase(selectedRow.Cells(StringResources.GetString(1040316763)).Value) <> UCase(GetPermissions().UserName) And Not (UCase(GetPermissions().UserName) = StringResources.GetString(1040316689)) Then
            ' Reached when the row's owner cell, compared in upper case, differs from the current
            ' user name and the current user is not the one name allowed to edit any row.
            LicenseManager.ShowXmlMessage(108, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            ' The full record is looked up in DataTable by a cell value from the grid. Only
            ' rowNumbers(0) is used, so with several matches the first one wins. An empty result
            ' makes the index throw into the catch below. The password is read from this record
            ' rather than from the grid, because ShowSelectedUser removes that column from the
            ' grid.
            Dim findResult As SSFind = DataStore.FindSingle(DataTable, StringResources.GetString(1040316860), StringResources.GetString(1040316860), CStr(UsersGrid.SelectedRows(0).Cells(StringResources.GetString(1040316778)).Value))
            rowNumbers = findResult.RowNumbers
            recordRow = DataTable.Rows(rowNumbers(0))

            UserNameTextBox.Text = CStr(selectedRow.Cells(StringResources.GetString(1040316860)).Value)
            PasswordTextBox.Text = CStr(recordRow(StringResources.GetString(1040316479)))
            ' Both password boxes receive the same stored value.
            Password2TextBox.Text = CStr(recordRow(StringResources.GetString(1040316479)))
            FullNameTextBox.Text = CStr(selectedRow.Cells(StringResources.GetString(1040316867)).Value)
            PurchaseComboBox.Text = CStr(selectedRow.Cells(StringResources.GetString(1040303165)).Value)
            SalesComboBox.Text = CStr(selectedRow.Cells(StringResources.GetString(1040303199)).Value)
            TransfersComboBox.Text = CStr(selectedRow.Cells(StringResources.GetString(1040303205)).Value)
            ExportComboBox.Text = CStr(selectedRow.Cells(StringResources.GetString(1040303495)).Value)
            ImportComboBox.Text = CStr(selectedRow.Cells(StringResources.GetString(1040303530)).Value)
            BackupComboBox.Text = CStr(selectedRow.Cells(StringResources.GetString(1040316883)).Value)
            RestoreComboBox.Text = CStr(selectedRow.Cells(StringResources.GetString(1040316901)).Value)
            DeleteComboBox.Text = CStr(selectedRow.Cells(StringResources.GetString(1040316916)).Value)
            AddComboBox.Text = CStr(selectedRow.Cells(StringResources.GetString(1040316678)).Value)
            EditComboBox.Text = CStr(selectedRow.Cells(StringResources.GetString(1040316701)).Value)

            ' Entering edit mode opens the panel and locks the task panel, the grid and all four
            ' navigation links. The non-empty mode makes ResetPanels cancel tab changes until the
            ' mode is cleared.
            BranchComboBox.Enabled = True
            UsersPanel.Enabled = True
            TaskPanel.Enabled = False
            SetMode(StringResources.GetString(1040303396))

            LastLink.Enabled = False
            FirstLink.Enabled = False
            PreviousLink.Enabled = False
            NextLink.Enabled = False
            UsersGrid.Enabled = False

            ' Combo boxes stay locked when the current user is not the special name, or when the
            ' row being edited belongs to that name. Example: the special user editing another
            ' user's row skips this block and unlocks everything below. Any other user editing
            ' their own row gets every combo box and the full name box disabled.
            If UCase(GetPermissions().UserName) <> StringResources.GetString(1040316689) Or UCase(UsersGrid.SelectedRows(0).Cells(StringResources.GetString(1040316763)).Value) = StringResources.GetString(1040316689) Then
                ' Controls in the layout panel that are not combo boxes make the CType throw, and
                ' the empty catch skips them, so only combo boxes change state.
                For Each disabledControl In UsersLayoutPanel.Controls
                    Try
                        disabledCombo = CType(disabledControl, ComboBox)
                        disabledCombo.Enabled = False
                    Catch ex As Exception
                    End Try
                Next

                ' For the special user's own row, the user name is fixed while the full name stays
                ' editable.
                If UCase(UsersGrid.SelectedRows(0).Cells(StringResources.GetString(1040316763)).Value) = StringResources.GetString(1040316689) Then
                    UserNameTextBox.Enabled = False
                    FullNameTextBox.Enabled = True
                    Exit Sub
                End If

                If UCase(GetPermissions().UserName) = StringResources.GetString(1040316689) Then
                    UserNameTextBox.Enabled = True
                    FullNameTextBox.Enabled = True
                    Exit Sub
                End If

                ' In this case the user name box keeps whatever enabled state it already had, and
                ' the full name can no longer be edited.
                FullNameTextBox.Enabled = False
                Exit Sub
            End If

            ' Reached only when the special user edits another user's row: every combo box and
            ' both name boxes are unlocked.
            For Each enabledControl In UsersLayoutPanel.Controls
                Try
                    enabledCombo = CType(enabledControl, ComboBox)
                    enabledCombo.Enabled = True
                Catch ex As Exception
                End Try
            Next

            FullNameTextBox.Enabled = True
            UserNameTextBox.Enabled = True

        Catch ex As Exception
            ' Any failure while loading, such as no matching record, shows a message and restores
            ' the browse state in the same way as the empty-selection case.
            LicenseManager.ShowXmlMessage(109, MsgBoxStyle.Exclamation)
            UsersPanel.Enabled = False
            TaskPanel.Enabled = True
            UsersGrid.Enabled = True
            LicenseManager.UpdateNavigationLinks(StringResources.GetString(1040316724))
            SetMode(String.Empty)
        End Try
    End Sub

    Private Sub ShowSelectedUser(ByVal sender As Object, ByVal e As EventArgs) Handles UsersGrid.SelectionChanged
        Dim selectedRow As DataGridViewRow

        Try
            ' Two columns are removed on every selection change. Once they are gone, Remove throws
            ' and the empty catch absorbs it. If the first removal throws, the second is not
            ' attempted in that call.
            UsersGrid.Columns.Remove(StringResources.GetString(1040316479))
            UsersGrid.Columns.Remove(StringResources.GetString(1040318219))
        Catch ex As Exception
        End Try

        selectedRow = New DataGridViewRow()
        Try
            ' With no selection the handler returns and leaves the previous field values in place.
            selectedRow = UsersGrid.SelectedRows(0)
        Catch ex As Exception
            Exit Sub
        End Try

        Try
            ' Uses the same lookup and field copy as EditSelectedUser, but without permission
            ' checks or panel locking. A failure partway through leaves the fields partly updated.
            Dim rowNumbers As List(Of Integer) = DataStore.FindSingle(DataTable, StringResources.GetString(1040316860), StringResources.GetString(1040316860), CStr(UsersGrid.SelectedRows(0).Cells(StringResources.GetString(1040316778)).Value)).RowNumbers
            Dim recordRow As DataRow = DataTable.Rows(rowNumbers(0))

            UserNameTextBox.Text = CStr(selectedRow.Cells(StringResources.GetString(1040316860)).Value)
            PasswordTextBox.Text = CStr(recordRow(StringResources.GetString(1040316479)))
            Password2TextBox.Text = CStr(recordRow(StringResources.GetString(1040316479)))
            FullNameTextBox.Text = CStr(selectedRow.Cells(StringResources.GetString(1040316867)).Value)
            PurchaseComboBox.Text = CStr(selectedRow.Cells(StringResources.GetString(1040303165)).Value)
            SalesComboBox.Text = CStr(selectedRow.Cells(StringResources.GetString(1040303199)).Value)
            TransfersComboBox.Text = CStr(selectedRow.Cells(StringResources.GetString(1040303205)).Value)
            ExportComboBox.Text = CStr(selectedRow.Cells(StringResources.GetString(1040303495)).Value)
            ImportComboBox.Text = CStr(selectedRow.Cells(StringResources.GetString(1040303530)).Value)
            BackupComboBox.Text = CStr(selectedRow.Cells(StringResources.GetString(1040316883)).Value)
            RestoreComboBox.Text = CStr(selectedRow.Cells(StringResources.GetString(1040316901)).Value)
            DeleteComboBox.Text = CStr(selectedRow.Cells(StringResources.GetString(1040316916)).Value)
            AddComboBox.Text = CStr(selectedRow.Cells(StringResources.GetString(1040316678)).Value)
            EditComboBox.Text = CStr(selectedRow.Cells(StringResources.GetString(1040316701)).Value)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub RestartApp(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem2.Click
        Application.Restart()
    End Sub

    Private Sub ResetPanels(ByVal sender As Object, ByVal e As TabControlCancelEventArgs) Handles MainTabControl.Deselecting
        ' While a mode is set, for example by an edit started with a double-click, the current tab
        ' cannot be left.
        If GetMode() <> String.Empty Then
            e.Cancel = True
            Exit Sub
        End If

        ' Leaving a tab resets the logo image path and drops the data source of all six grids.
        LogoPictureBox.ImageLocation = GetTemplatesFolder() & StringResources.GetString(1040315323)
        ProductsGrid.DataSource = Nothing
        UsersGrid.DataSource = Nothing
        LogGrid.DataSource = Nothing
        BranchesGrid.DataSource = Nothing
        TransactionGrid.DataSource = Nothing
        AlertsGrid.DataSource = Nothing
    End Sub

    Private Sub OnTabChanged(ByVal sender As Object, ByVal e As TabControlCancelEventArgs) Handles MainTabControl.Selecting
        ' Runs before the new tab is shown; the style is applied and the tab is stored in
        ' CurrentTab.
        Session.ApplyStyle(e.TabPage)
        CurrentTab = e.TabPage

        ' On one named tab, the logo info button is enabled only while the register menu item is
        ' disabled.
        If e.TabPage.Name = StringResources.GetString(1040306021) Then
            If Not RegisterMenuItem.Enabled Then
                LogoInfoButton.Enabled = True
            Else
                LogoInfoButton.Enabled = False
            End If
        End If
    End Sub

    Private Sub ShowRelatedRecords(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles LogGrid.CellDoubleClick
        ' Double-clicking column index 3 shows the value of one named cell of the row in a message
        ' box. Any other column looks up related records instead.
        If e.ColumnIndex <> 3 Then
            Dim selectedRow As DataGridViewRow = LogGrid.SelectedRows(0)
            Dim parameter As SqlCeParameter
            Dim dataCompact As SSDataCompact
            Dim limitValues As SSResultLimitValues
            Dim resultTable As System.Data.DataTable
            ' The log row itself names the table to query.
            Dim tableName As String = CStr(selectedRow.Cells(StringResources.GetString(1040316797)).Value)

            dataCompact = New SSDataCompact(GetDatabaseFile(), GetBlankDatabaseFile())
            resultTable = New System.Data.DataTable()

            ' At most 50 rows are requested, starting from row 0 of that table.
            limitValues = New SSResultLimitValues
            limitValues.RecordSize = 50
            limitValues.SourceTable = tableName
            limitValues.StartRow = 0

            parameter = New SqlCeParameter()
            parameter.ParameterName = StringResources.GetString(1040317066)
            ' The parameter takes its value from the log cell with the same name as the parameter.
            parameter.Value = selectedRow.Cells(StringResources.GetString(1040317066)).Value
            dataCompact.Parameters.Add(parameter)

            ' The select text is built around the table name taken from the row, while the key
            ' value is passed through the parameter added above.
            dataCompact.SelectCommand = StringResources.GetString(1040317085) & selectedRow.Cells(StringResources.GetString(1040316797)).Value & StringResources.GetString(1040317094)
            resultTable = dataCompact.GetData(resultTable, False)

            ' An empty result shows an information message instead of opening a window.
            If resultTable.Rows.Count > 0 Then
                With Session.NewForm()
                    .Text = StringResources.GetString(1040317132)
                    With Session._gridView
                        .AllowUserToAddRows = False
                        .AllowUserToDeleteRows = False
                        .EditMode = DataGridViewEditMode.EditProgrammatically
                        .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                        .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
                        .MultiSelect = False
                        .DataSource = resultTable
                        .Dock = DockStyle.Fill
                        ' For one particular table, three columns are removed from the bound
                        ' result before the window is shown.
                        If selectedRow.Cells(StringResources.GetString(1040316797)).Value = StringResources.GetString(1040317164) Then
                            resultTable.Columns.Remove(StringResources.GetString(1040316479))
                            resultTable.Columns.Remove(StringResources.GetString(1040316763))
                            resultTable.Columns.Remove(StringResources.GetString(1040318219))
                        End If
                    End With
                    ' The grid fills a 640 by 100 window that is shown modally and kept out of the
                    ' taskbar.
                    .Controls.Add(Session._gridView)
                    .Height = 100
                    .Width = 640
                    .Icon = Me.Icon
                    .ShowInTaskbar = False
                    .ShowDialog()
                End With
            Else
                LicenseManager.ShowXmlMessage(203, MsgBoxStyle.Information)
            End If
        Else
            MsgBox(LogGrid.SelectedRows(0).Cells(StringResources.GetString(1040317152)).Value, MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub RemoveHiddenColumn(ByVal sender As Object, ByVal e As EventArgs) Handles LogGrid.DataBindingComplete
        Try
            ' Reading Rows(0) throws when DataTable is empty, which skips the column removal.
            ' Removing a column that is already absent also throws into the empty catch.
            Dim firstRow As DataRow = DataTable.Rows(0)
            LogGrid.Columns.Remove(StringResources.GetString(1040318219))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub EditSelectedBranch(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles BranchesGrid.CellDoubleClick
        Try
            Dim selectedRow As DataGridViewRow
            Dim isUniqueFirst, isUniqueSecond As Boolean

            ' Branches have only one filter check: one filter value requires the CanReverse
            ' permission.
            If GetSettings().Filter = StringResources.GetString(1040318345) Then
                If Not GetPermissions().CanReverse Then
                    LicenseManager.ShowXmlMessage(108, MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            End If

            ' Unlike the user handler, the panel is unlocked and the mode is set before the
            ' selection is read, so the catch below has to undo both when no row is selected.
            BranchesPanel.Enabled = True
            TaskPanel.Enabled = False
            SetMode(StringResources.GetString(1040303396))

            LastLink.Enabled = False
            FirstLink.Enabled = False
            PreviousLink.Enabled = False
            NextLink.Enabled = False
            BranchesGrid.Enabled = False

            selectedRow = New DataGridViewRow()
            Try
                selectedRow = BranchesGrid.SelectedRows(0)
            Catch ex As Exception
                LicenseManager.ShowXmlMessage(308, MsgBoxStyle.Information)
                BranchesPanel.Enabled = False
                TaskPanel.Enabled = True
                BranchesGrid.Enabled = True
                LicenseManager.UpdateNavigationLinks(StringResources.GetString(1040305809))
                SetMode(String.Empty)
                Exit Sub
            End Try

            ' The selected branch key is checked with IsUniqueEntry against two columns of one
            ' table. If either call returns False, a message is shown and the id and name boxes
            ' are locked. Otherwise both are unlocked.
            isUniqueFirst = LicenseManager.IsUniqueEntry(StringResources.GetString(1040316553), StringResources.GetString(1040317170), CStr(BranchesGrid.SelectedRows(0).Cells(StringResources.GetString(1040316930)).Value))
            isUniqueSecond = LicenseManager.IsUniqueEntry(StringResources.GetString(1040316553), StringResources.GetString(1040316946), CStr(BranchesGrid.SelectedRows(0).Cells(StringResources.GetString(1040316930)).Value))

            If Not isUniqueFirst Or Not isUniqueSecond Then
                LicenseManager.ShowXmlMessage(335, MsgBoxStyle.Information)
                IdBranchTextBox.Enabled = False
                NameBranchTextBox.Enabled = False
            Else
                IdBranchTextBox.Enabled = True
                NameBranchTextBox.Enabled = True
            End If

            ' Three panel controls are found by name and filled from three cells of the selected
            ' row. A missing name throws into the outer catch.
            With BranchesPanel.Controls
                .Item(StringResources.GetString(1040309544)).Text = CStr(selectedRow.Cells(StringResources.GetString(1040316930)).Value)
                .Item(StringResources.GetString(1040309753)).Text = CStr(selectedRow.Cells(StringResources.GetString(1040315198)).Value)
                .Item(StringResources.GetString(1040309366)).Text = CStr(selectedRow.Cells(StringResources.GetString(1040316991)).Value)
            End With

        Catch ex As Exception
            ' Any failure restores the browse state: the panel is disabled, the task panel and
            ' grid are enabled, the links are refreshed and the mode is cleared.
            LicenseManager.ShowXmlMessage(109, MsgBoxStyle.Exclamation)
            BranchesPanel.Enabled = False
            TaskPanel.Enabled = True
            BranchesGrid.Enabled = True
            LicenseManager.UpdateNavigationLinks(StringResources.GetString(1040305809))
            SetMode(String.Empty)
        End Try
    End Sub

    Private Sub ShowSelectedBranch(ByVal sender As Object, ByVal e As EventArgs) Handles BranchesGrid.SelectionChanged
        Try
            ' Uses the same one-time column removal as ShowSelectedUser; later calls throw and are
            ' ignored.
            BranchesGrid.Columns.Remove(StringResources.GetString(1040318219))
        Catch ex As Exception
        End Try

        Try
            ' With no selection, SelectedRows(0) throws, and the panel fields keep their earlier
            ' values.
            Dim selectedRow As DataGridViewRow = BranchesGrid.SelectedRows(0)
            Dim rowNumbers As List(Of Integer)

            With BranchesPanel.Controls
                .Item(StringResources.GetString(1040309544)).Text = CStr(selectedRow.Cells(StringResources.GetString(1040316930)).Value)
                .Item(StringResources.GetString(1040309753)).Text = CStr(selectedRow.Cells(StringResources.GetString(1040315198)).Value)
                .Item(StringResources.GetString(1040309366)).Text = CStr(selectedRow.Cells(StringResources.GetString(1040316991)).Value)
            End With

            rowNumbers = DataStore.FindSingle(DataTable, StringResources.GetString(1040316930), StringResources.GetString(1040316930), CStr(selectedRow.Cells(StringResources.GetString(1040316930)).Value)).RowNumbers
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CancelBranchEdit(ByVal sender As Object, ByVal e As EventArgs) Handles CancelBranchButton.Click
        ' These text boxes are re-enabled because EditSelectedBranch may have disabled them; clearing the
        ' mode lets tabs be switched again.
        IdBranchTextBox.Enabled = True
        NameBranchTextBox.Enabled = True
        BranchesPanel.Enabled = False
        SetMode(String.Empty)
        TaskPanel.Enabled = True
        BranchesGrid.Enabled = True
        ' Passes the same string to UpdateNavigationLinks as the branch error paths do.
        LicenseManager.UpdateNavigationLinks(StringResources.GetString(1040305809))
    End Sub

End Class
