' Event handlers on the Main form for a products grid and a users panel. Double-clicking a product
' row puts the form into an edit state: it fills the details panel from the row, loads the row's
' stored image and looks up a unit value for the chosen branch. A selection change refreshes the
' same fields without entering edit. Before each row update from DataStore, when a settings title
' matches a resource string, a log entry is written through Log into a separately fetched table.
' The edit and cancel paths must enable and disable the same set of panels, and SaveUser branches
' on the mode string that SetMode stored.
Imports System.Data.SqlServerCe
Imports System.IO
Imports TordeVio

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared with HandleRowUpdating: when InTransaction is True, the log fetch is given this
    ''' transaction and connection, so both must be set before any update that raises BeforeUpdate.
    ''' </summary>
    Friend ActiveTransaction As SqlCeTransaction : Friend Connection As SqlCeConnection


    '-----------------------------------------------------------------------------------------'
    ' DataGridView events
    '-----------------------------------------------------------------------------------------'
    Private Sub EditSelectedProduct(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles ProductsGrid.CellDoubleClick
        ' When the settings filter equals a particular resource value, only users whose
        ' permissions have CanReverse may edit; otherwise message 108 is shown and nothing
        ' changes. Any later exception falls to the outer Catch, which shows message 109 and
        ' restores the browsing state.
        Try
            Dim settings As AppSettings = GetSettings()
            If settings.Filter = StringResources.GetString(1040318327) Then
                Dim user As LicenseManager.UserPermissions = GetPermissions()
                If Not user.CanReverse Then
                    LicenseManager.ShowXmlMessage(108, MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            End If

            ' Locks the grid and navigation links while editing, so the selected row cannot change
            ' under the details panel; CancelEdit and both Catch blocks undo these settings.
            DetailsPanel.Enabled = True
            TaskPanel.Enabled = False
            SetMode(StringResources.GetString(1040303396))
            LogoPictureBox.Enabled = True : LastLink.Enabled = False : FirstLink.Enabled = False : PreviousLink.Enabled = False : NextLink.Enabled = False
            ProductsGrid.Enabled = False : BranchComboBox.Enabled = True

            'grab the selected row instead of grabbing data cell value
            Dim selectedRow As New DataGridViewRow
            Try
                ' SelectedRows(0) throws when no row is selected, and the Catch then shows message
                ' 308 and puts back the browsing state before leaving.
                selectedRow = ProductsGrid.SelectedRows(0)
            Catch
                LicenseManager.ShowXmlMessage(308, MsgBoxStyle.Information)
                DetailsPanel.Enabled = False
                TaskPanel.Enabled = True
                ProductsGrid.Enabled = True
                SetMode(String.Empty)
                LogoPictureBox.Enabled = False
                LicenseManager.UpdateNavigationLinks(StringResources.GetString(1040305607))
                Exit Sub
            End Try
            ' When IsUniqueEntry returns False for the selected row's key value, message 335 is
            ' shown and the id and name boxes are disabled; CancelEdit enables them again.
            Dim isUnique As Boolean = LicenseManager.IsUniqueEntry(StringResources.GetString(1040316553), StringResources.GetString(1040318208), ProductsGrid.SelectedRows(0).Cells(StringResources.GetString(1040318208)).Value)
            If isUnique = False Then
                LicenseManager.ShowXmlMessage(335, MsgBoxStyle.Information)
                ProductIdTextBox.Enabled = False : ProductNameTextBox.Enabled = False
            Else
                ProductIdTextBox.Enabled = True : ProductNameTextBox.Enabled = True
            End If

            With DetailsPanel.Controls
                .Item(StringResources.GetString(1040307196)).Text = selectedRow.Cells(StringResources.GetString(1040318208)).Value
                .Item(StringResources.GetString(1040307151)).Text = selectedRow.Cells(StringResources.GetString(1040315198)).Value
                .Item(StringResources.GetString(1040306898)).Text = selectedRow.Cells(StringResources.GetString(1040318225)).Value
                .Item(StringResources.GetString(1040316564)).Text = selectedRow.Cells(StringResources.GetString(1040318271)).Value
                ' The fifth field has its own Try. If reading the cell or assigning its value
                ' fails, for example with a DBNull value, a fixed resource string is shown and the
                ' edit goes on.
                Try
                    .Item(StringResources.GetString(1040306671)).Text = selectedRow.Cells(StringResources.GetString(1040318283)).Value
                Catch ex As Exception
                    .Item(StringResources.GetString(1040306671)).Text = StringResources.GetString(1040305394)
                End Try
            End With

            'display picture
            Dim rowNumbers As List(Of Integer) = DataStore.FindSingle(DataTable, StringResources.GetString(1040318208), StringResources.GetString(1040318208), selectedRow.Cells(StringResources.GetString(1040318208)).Value).RowNumbers
            ' FindSingle matches the grid's key value against DataTable. rowNumbers(0) assumes at
            ' least one match; with none, the index throws and the outer Catch resets the form.
            Dim imageStream As New MemoryStream
            DataStore.ReadBLOB(DataTable.Rows(rowNumbers(0)), StringResources.GetString(1040318303), imageStream)
            ' The stored image is shown only when ReadBLOB reported no error and wrote at least
            ' one byte. Otherwise a template file under the templates folder is loaded.
            ' ImageLocation is cleared first so that a location set earlier does not replace the
            ' decoded Image.
            If DataStore.Errors.HasErrors = False And Not imageStream.Length = 0 Then
                LogoPictureBox.ImageLocation = "" : LogoPictureBox.Image = Image.FromStream(imageStream)
            Else
                LogoPictureBox.ImageLocation = GetTemplatesFolder() & StringResources.GetString(1040315323)
            End If

            ' The query joins three resource fragments with the product id and the branch value,
            ' doubling each single quote so the value stays inside its quoted literal. If no row
            ' comes back, Rows(0) throws and the unit box is left empty.
            Dim dataCompact As New SSDataCompact(GetDatabaseFile(), GetBlankDatabaseFile())
            Dim priceTable As New DataTable
            Try
                dataCompact.SelectCommand = StringResources.GetString(1040316579) & Replace(ProductIdTextBox.Text, "'", "''") & StringResources.GetString(1040316653) _
                                    & Replace(Convert.ToString(BranchComboBox.SelectedValue), "'", "''") & StringResources.GetString(1040316661)
                priceTable = dataCompact.GetData(priceTable, False)
                UnitTextBox.Text = priceTable.Rows(0)(StringResources.GetString(1040316429))
            Catch
                UnitTextBox.Text = String.Empty
            End Try
            ' Both objects are local to this call; the price table is only needed long enough to
            ' copy one value into UnitTextBox.
            dataCompact = Nothing
            priceTable.Dispose()
        Catch
            LicenseManager.ShowXmlMessage(109, MsgBoxStyle.Exclamation)
            DetailsPanel.Enabled = False
            TaskPanel.Enabled = True
            ProductsGrid.Enabled = True
            LogoPictureBox.Enabled = False
            SetMode(String.Empty)
            LicenseManager.UpdateNavigationLinks(StringResources.GetString(1040305607))
        End Try
    End Sub
    ''' <summary>
    ''' Enables the text boxes again that EditSelectedProduct may have disabled, then returns to the
    ''' browsing state.
    ''' </summary>
    Private Sub CancelEdit(ByVal sender As Object, ByVal e As EventArgs) Handles CancelButton.Click
        ProductIdTextBox.Enabled = True : ProductNameTextBox.Enabled = True

        ' Puts back every control state that EditSelectedProduct changed, using the same tab
        ' resource for the navigation links.
        DetailsPanel.Enabled = False
        SetMode(String.Empty)
        LogoPictureBox.Enabled = False
        TaskPanel.Enabled = True
        ProductsGrid.Enabled = True
        LicenseManager.UpdateNavigationLinks(StringResources.GetString(1040305607))
    End Sub


    ''' <summary>
    ''' Runs only when the settings title equals a particular resource value. It fetches a log table
    ''' limited to one record of a resource-named source table, lets Log add an entry for e.Row, and
    ''' saves the log table. An error at any step shows message 111 and returns without changing e.
    ''' </summary>
    Private Sub HandleRowUpdating(ByVal sender As Object, ByVal e As SqlCeRowUpdatingEventArgs) Handles DataStore.BeforeUpdate
        If GetSettings().Title = StringResources.GetString(1040318345) Then
            Dim logTable As New DataTable, dataCompact As New SSDataCompact(GetDatabaseFile(), GetBlankDatabaseFile())
            Dim limits As New SSResultLimitValues
            dataCompact.SelectCommand = StringResources.GetString(1040316417)
            limits.RecordSize = 1 : limits.SourceTable = StringResources.GetString(1040316457) : dataCompact.FetchLimit = limits

            ' When an update is already inside a transaction, the log fetch is attached to that
            ' transaction and connection rather than opening its own.
            If InTransaction = True Then
                dataCompact.Transaction = ActiveTransaction
                dataCompact.SetTransaction(Connection)
            End If
            logTable = dataCompact.GetData(logTable, True)
            If dataCompact.Errors.HasErrors Then
                LicenseManager.ShowXmlMessage(111, MsgBoxStyle.Exclamation) : Exit Sub
            End If

            'this removes columns from the update process.
            If CurrentTab().Name = StringResources.GetString(1040305607) Then
                ' The columns that Log must skip depend on the tab that is showing. One resource
                ' column is excluded on every listed tab, and some tabs add a second column. A tab
                ' that is not listed excludes nothing.
                Log.ExceptionColumns.Add(StringResources.GetString(1040318303))
                Log.ExceptionColumns.Add(StringResources.GetString(1040318219))
            ElseIf CurrentTab().Name = StringResources.GetString(1040306075) Then
                Log.ExceptionColumns.Add(StringResources.GetString(1040318219))
                Log.ExceptionColumns.Add(StringResources.GetString(1040316479))
            ElseIf CurrentTab().Name = StringResources.GetString(1040305809) Then
                Log.ExceptionColumns.Add(StringResources.GetString(1040318219))
            ElseIf CurrentTab().Name = StringResources.GetString(1040305991) Then
                Log.ExceptionColumns.Add(StringResources.GetString(1040318219))
            ElseIf CurrentTab().Name = StringResources.GetString(1040305697) Then
                Log.ExceptionColumns.Add(StringResources.GetString(1040318219))
            ElseIf CurrentTab().Name = StringResources.GetString(1040304211) Then
                Log.ExceptionColumns.Add(StringResources.GetString(1040318219))
            End If

            'this logs the individual row that is passed here to RowUpdating
            Dim user As LicenseManager.UserPermissions = GetPermissions()
            ' An empty user name falls back to a fixed resource string, so every log entry carries
            ' some name.
            If Not user.UserName = String.Empty Then
                Log.PerformLog(e.Row, e, GetPermissions().UserName, e.Row.Table.TableName, logTable)
            Else
                Log.PerformLog(e.Row, e, StringResources.GetString(1040316494), e.Row.Table.TableName, logTable)
            End If
            ' ExceptionColumns is shared by every call, so it is cleared right after PerformLog;
            ' otherwise exclusions from one tab would carry into the next update.
            Log.ExceptionColumns.Clear()
            If Log.Errors.HasErrors Then
                LicenseManager.ShowXmlMessage(111, MsgBoxStyle.Exclamation) : Exit Sub
            End If

            'Update the selected table from the data adapter
            dataCompact.Update(logTable)
            ' Errors from saving the log table are reported with the same message 111 as the fetch
            ' and logging failures.
            If dataCompact.Errors.HasErrors Then
                LicenseManager.ShowXmlMessage(111, MsgBoxStyle.Exclamation) : Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' On every selection change, two columns are taken out of the grid display. Once they are
    ''' gone, Remove throws, and the empty Catch makes repeat calls harmless.
    ''' </summary>
    Private Sub ShowSelectedProduct(ByVal sender As Object, ByVal e As EventArgs) Handles ProductsGrid.SelectionChanged
        Try
            ProductsGrid.Columns.Remove(StringResources.GetString(1040318303))
            ProductsGrid.Columns.Remove(StringResources.GetString(1040318219))
        Catch ex As Exception

        End Try

        Try
            ' An empty Catch wraps the whole refresh. With no selection, no matching DataTable row
            ' or an image that cannot be decoded, the panel simply keeps its previous contents.
            Dim selectedRow As DataGridViewRow = ProductsGrid.SelectedRows(0)

            'Refresh the DGV info box
            With DetailsPanel.Controls
                .Item(StringResources.GetString(1040307196)).Text = selectedRow.Cells(StringResources.GetString(1040318208)).Value
                .Item(StringResources.GetString(1040307151)).Text = selectedRow.Cells(StringResources.GetString(1040315198)).Value
                .Item(StringResources.GetString(1040306898)).Text = selectedRow.Cells(StringResources.GetString(1040318225)).Value
                .Item(StringResources.GetString(1040316564)).Text = selectedRow.Cells(StringResources.GetString(1040318271)).Value
                ' An extra details field is cleared only while no mode is set, so it is not wiped
                ' during an add or edit.
                If GetMode() = String.Empty Then .Item(StringResources.GetString(1040316484)).Text = String.Empty
            End With

            'Refresh the pic
            Dim rowNumbers As List(Of Integer) = DataStore.FindSingle(DataTable, StringResources.GetString(1040318208), StringResources.GetString(1040318208), selectedRow.Cells(StringResources.GetString(1040318208)).Value).RowNumbers
            Dim imageStream As New MemoryStream
            DataStore.ReadBLOB(DataTable.Rows(rowNumbers(0)), StringResources.GetString(1040318303), imageStream)
            ' Unlike the edit path, ImageLocation is not cleared before the decoded image is
            ' assigned.
            If DataStore.Errors.HasErrors = False And Not imageStream.Length = 0 Then
                LogoPictureBox.Image = Image.FromStream(imageStream)
            Else
                LogoPictureBox.ImageLocation = GetTemplatesFolder() & StringResources.GetString(1040315323)
            End If
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Clicking the picture lets the user choose a file. Setting ImageLocation makes the PictureBox
    ''' load it from disk. The box only responds to clicks in the states where it has been enabled.
    ''' </summary>
    Private Sub BrowseImage(ByVal sender As Object, ByVal e As EventArgs) Handles LogoPictureBox.Click
        Dim openDialog As New OpenFileDialog
        With openDialog
            .Filter = StringResources.GetString(1040316503) : .Title = StringResources.GetString(1040316830)
        End With
        Dim result As DialogResult = openDialog.ShowDialog
        If result = DialogResult.OK Then LogoPictureBox.ImageLocation = openDialog.FileName
    End Sub
    ''' <summary>
    ''' Uses the same price query as EditSelectedProduct each time the branch changes. On failure
    ''' this handler shows 0, where the edit path leaves the box empty.
    ''' </summary>
    Private Sub LoadLookupText(ByVal sender As Object, ByVal e As EventArgs) Handles BranchComboBox.SelectedIndexChanged
        Dim dataCompact As New SSDataCompact(GetDatabaseFile(), GetBlankDatabaseFile())
        Dim priceTable As New DataTable
        Try
            dataCompact.SelectCommand = StringResources.GetString(1040316579) & Replace(ProductIdTextBox.Text, "'", "''") & StringResources.GetString(1040316653) _
                                & Replace(Convert.ToString(BranchComboBox.SelectedValue), "'", "''") & StringResources.GetString(1040316661)
            priceTable = dataCompact.GetData(priceTable, False)
            UnitTextBox.Text = priceTable.Rows(0)(StringResources.GetString(1040316429))
        Catch
            UnitTextBox.Text = CStr(0)
        End Try
        dataCompact = Nothing : priceTable.Dispose()
    End Sub

    Private Sub CancelUserEdit(ByVal sender As Object, ByVal e As EventArgs) Handles CancelUserAccessButton.Click
        ' Returns the users section to browsing and updates the navigation links for the users tab
        ' resource.
        UsersPanel.Enabled = False : UsersGrid.Enabled = True : TaskPanel.Enabled = True
        SetMode(String.Empty)
        LicenseManager.UpdateNavigationLinks(StringResources.GetString(1040306075))
    End Sub
    Private Sub SaveUser(ByVal sender As Object, ByVal e As EventArgs) Handles SaveUserAccessButton.Click
        Dim rowNumbers As List(Of Integer), record As DataRow

        Try
            'Validations
            If FullNameTextBox.Text = String.Empty Or UserNameTextBox.Text = String.Empty Or PasswordTextBox.Text = String.Empty Then
                ' If the full name, user name or password is empty, message 328 is shown and
                ' nothing is saved or reset.
                LicenseManager.ShowXmlMessage(328, MsgBoxStyle.Information) : Exit Sub
            End If

            'Add or update the record
            Select Case GetMode()
                ' Add mode. The two password boxes must match (message 312 otherwise) before a new
                ' row is built from the text boxes and permission combo boxes.
                Case StringResources.GetString(1040303391)
                    If Not PasswordTextBox.Text = Password2TextBox.Text Then : LicenseManager.ShowXmlMessage(312, MsgBoxStyle.Exclamation) : Exit Sub : End If

                    record = DataTable.NewRow
                    record(StringResources.GetString(1040316860)) = UserNameTextBox.Text
                    record(StringResources.GetString(1040316479)) = PasswordTextBox.Text
                    ' One column gets one of two resource values, chosen by whether the typed user
                    ' name equals a particular resource string.
                    If UserNameTextBox.Text = StringResources.GetString(1040316879) Then : record(StringResources.GetString(1040316879)) = StringResources.GetString(1040318363) : Else : record(StringResources.GetString(1040316879)) = StringResources.GetString(1040318382) : End If
                    record(StringResources.GetString(1040316867)) = FullNameTextBox.Text

                    record(StringResources.GetString(1040303165)) = PurchaseComboBox.Text : record(StringResources.GetString(1040303199)) = SalesComboBox.Text : record(StringResources.GetString(1040303205)) = TransfersComboBox.Text : record(StringResources.GetString(1040303495)) = ExportComboBox.Text
                    record(StringResources.GetString(1040303530)) = ImportComboBox.Text : record(StringResources.GetString(1040316883)) = BackupComboBox.Text : record(StringResources.GetString(1040316901)) = RestoreComboBox.Text
                    record(StringResources.GetString(1040316916)) = DeleteComboBox.Text : record(StringResources.GetString(1040316678)) = AddComboBox.Text : record(StringResources.GetString(1040316701)) = EditComboBox.Text
                    record(StringResources.GetString(1040316479)) = PasswordTextBox.Text

                    ' The row is added to DataTable and then the whole table is pushed through
                    ' DataStore; a reported error shows message 106, but the method goes on to
                    ' reset the mode.
                    DataTable.Rows.Add(record) : DataStore.Update(DataTable)
                    If DataStore.Errors.HasErrors = True Then : LicenseManager.ShowXmlMessage(106, MsgBoxStyle.Exclamation) : End If

                ' Edit mode, the same mode value that EditSelectedProduct sets. The row is found
                ' by the user name in the selected grid row, before that name is overwritten with
                ' the text box value.
                Case StringResources.GetString(1040303396)
                    If Not PasswordTextBox.Text = Password2TextBox.Text Then : LicenseManager.ShowXmlMessage(312, MsgBoxStyle.Exclamation) : Exit Sub : End If

                    Try
                        ' With no selected user, or no row matching that name, this throws and the
                        ' inner Catch shows message 106.
                        rowNumbers = DataStore.FindSingle(DataTable, StringResources.GetString(1040316860), StringResources.GetString(1040316860), UsersGrid.SelectedRows(0).Cells(StringResources.GetString(1040316860)).Value).RowNumbers
                        record = DataTable.Rows(rowNumbers(0))
                        record(StringResources.GetString(1040316860)) = UserNameTextBox.Text
                        record(StringResources.GetString(1040303165)) = PurchaseComboBox.Text : record(StringResources.GetString(1040303199)) = SalesComboBox.Text
                        record(StringResources.GetString(1040303205)) = TransfersComboBox.Text : record(StringResources.GetString(1040303495)) = ExportComboBox.Text : record(StringResources.GetString(1040303530)) = ImportComboBox.Text
                        record(StringResources.GetString(1040316883)) = BackupComboBox.Text : record(StringResources.GetString(1040316901)) = RestoreComboBox.Text : record(StringResources.GetString(1040316916)) = DeleteComboBox.Text
                        record(StringResources.GetString(1040316678)) = AddComboBox.Text : record(StringResources.GetString(1040316701)) = EditComboBox.Text
                        record(StringResources.GetString(1040316479)) = PasswordTextBox.Text

                        DataStore.Update(DataTable)
                        If DataStore.Errors.HasErrors = True Then : LicenseManager.ShowXmlMessage(106, MsgBoxStyle.Exclamation) : End If
                    Catch ex As Exception
                        LicenseManager.ShowXmlMessage(106, MsgBoxStyle.Exclamation)
                    End Try
            End Select

        Catch ex As Exception
            LicenseManager.ShowXmlMessage(106, MsgBoxStyle.Exclamation)
        End Try

        ' Reached after every save attempt, successful or not, since only the validation checks
        ' leave early.
        SetMode(String.Empty)

        Dim user As LicenseManager.UserPermissions = GetPermissions()
        ' The application restarts after message 205 when all three conditions hold: the saved
        ' user name differs from the current user's, the current user's upper-cased name is not a
        ' particular resource value, and the filter setting matches. Execution stops there.
        If Not user.UserName = UserNameTextBox.Text And Not UCase(GetPermissions().UserName) = StringResources.GetString(1040316689) And GetSettings().Filter = StringResources.GetString(1040318345) Then
            LicenseManager.ShowXmlMessage(205, MsgBoxStyle.Information) : Application.Restart() : Exit Sub
        End If

        ' Requery reloads DataTable, and RecordView is pointed at the new table so that later
        ' navigation sees the saved changes.
        DataTable = DataStore.Requery(DataTable) : RecordView.Table = DataTable
        UsersPanel.Enabled = False : UsersGrid.Enabled = True : TaskPanel.Enabled = True
        LicenseManager.UpdateNavigationLinks(StringResources.GetString(1040306075))
    End Sub

End Class
