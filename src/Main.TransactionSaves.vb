Imports TordeVio
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlServerCe
Partial Public Class Main
    Inherits Form

#Region " Procedures "
    ''' <summary>
    ''' Saves the purchase, sale or transfer entered on the form, chosen by the clicked button's
    ''' Name and then by the mode GetMode returns: one mode adds a new row, the other edits the row
    ''' selected in TransactionGrid. The type strings each branch writes are called the purchase,
    ''' sale and transfer types below. Each save updates DataTable through DataStore.Update and
    ''' makes ApplyStockAdjustment calls inside one ActiveTransaction. Paths that leave by Exit Sub
    ''' skip RefreshView and keep the editing state; paths that leave by Exit Select or GoTo reach
    ''' it.
    ''' </summary>
    Private Sub OnActionButtonClick(ByVal e As Object, ByVal args As EventArgs) Handles SavePurchaseButton.Click, SaveSaleButton.Click, SaveTranButton.Click
        ' Only the three save buttons are wired to this handler, so the cast from sender succeeds,
        ' and its Name picks the branch below.
        Dim TheButton As Button = CType(e, Button)

        ' Permissions are checked only when the settings Filter equals this resource string;
        ' otherwise no permission is checked. Each check pairs a tab name with one flag (CanAdd,
        ' CanEdit, CanDelete). A denied check jumps to RefreshView, which skips the save but still
        ' reloads the table and resets the controls.
        If GetSettings().Filter = StringResources.GetString(1040318345) Then
            If TransactionTabControl.SelectedTab.Name = StringResources.GetString(1040309944) And GetPermissions().CanAdd = False Then
                LicenseManager.ShowXmlMessage(108, MsgBoxStyle.Exclamation)
                GoTo RefreshView
            End If
            If TransactionTabControl.SelectedTab.Name = StringResources.GetString(1040303072) And GetPermissions().CanEdit = False Then
                LicenseManager.ShowXmlMessage(108, MsgBoxStyle.Exclamation)
                GoTo RefreshView
            End If
            If TransactionTabControl.SelectedTab.Name = StringResources.GetString(1040308532) And GetPermissions().CanDelete = False Then
                LicenseManager.ShowXmlMessage(108, MsgBoxStyle.Exclamation)
                GoTo RefreshView
            End If
        End If
        ' dt holds the rows returned by the select command in resource 1040317409. The origin
        ' lookup here and the branch lookups in each case are DataTable.Select filters over it,
        ' not new queries.
        Dim ds As New SSDataCompact(GetDatabaseFile(), GetBlankDatabaseFile())
        Dim dt As New DataTable
        Dim LastItemNumber As String = String.Empty
        Dim filter As String

        ds.SelectCommand = StringResources.GetString(1040317409)

        dt = ds.GetData(dt, False)
        ' Single quotes in the combo box text are doubled so the text stays one literal inside the
        ' Select filter; a name such as North's becomes North''s.
        filter = StringResources.GetString(1040311528) & OriginTranComboBox.Text.Replace("'", "''") & StringResources.GetString(1040316661)
        ' ItemVals holds the rows for the origin combo box, and only the transfer branch reads it.
        ' When nothing matches, ItemVals(0) throws inside that branch's Try and shows message 106.
        Dim ItemVals() As DataRow = dt.Select(filter)
        ' In the edit modes, SumToReduce becomes the entered units minus the stored units: stored
        ' 10 and entered 15 give 5, while entered 7 gives -3. The text-minus-value subtraction
        ' relies on late binding to turn the text into a number.
        Dim SumToReduce As Integer = 0
        Dim SumToAdd As Integer = 0
        Select Case TheButton.Name
            Case StringResources.GetString(1040308453)
                ' The single-line If runs both the message and Exit Sub only when the id or units
                ' box is empty. Exit Sub leaves the form in its editing state.
                If IdPurchaseTextBox.Text = String.Empty Or UnitsPurchaseTextBox.Text = String.Empty Then _
                    LicenseManager.ShowXmlMessage(328, MsgBoxStyle.Exclamation) : Exit Sub

                Dim AccountsFilter, TransactionType As String
                Dim rows() As DataRow

                TransactionType = GetMode()
                ' rows holds the branch rows whose column 1040316930 value becomes the
                ' transaction's column 1040316946. An unmatched branch leaves rows empty, so
                ' rows(0) throws inside the Try; in the add mode this happens before Rows.Add, so
                ' DataTable is left unchanged.
                AccountsFilter = StringResources.GetString(1040311528) & BranchPurchaseComboBox.Text.Replace("'", "''") & StringResources.GetString(1040316661)
                rows = dt.Select(AccountsFilter)

                Select Case TransactionType

                    ' Add mode: the new row is filled entirely from the purchase controls, with
                    ' the purchase type string and the selected branch's identifier.
                    Case StringResources.GetString(1040303391)
                        Try
                            Dim NewRwTran As DataRow
                            NewRwTran = DataTable.NewRow
                            NewRwTran.Item(StringResources.GetString(1040318219)) = Guid.NewGuid
                            ' Only the date part of the picker is stored; a value at 14:35 is
                            ' saved as midnight of the same day.
                            NewRwTran.Item(StringResources.GetString(1040317282)) = PurchaseDatePicker.Value.Date
                            NewRwTran.Item(StringResources.GetString(1040318208)) = IdPurchaseTextBox.Text
                            NewRwTran.Item(StringResources.GetString(1040311437)) = NamePurchaseComboBox.Text
                            NewRwTran.Item(StringResources.GetString(1040317276)) = DescPurchaseTextBox.Text
                            NewRwTran.Item(StringResources.GetString(1040317218)) = StringResources.GetString(1040317261)
                            NewRwTran.Item(StringResources.GetString(1040317305)) = UnitsPurchaseTextBox.Text
                            NewRwTran.Item(StringResources.GetString(1040316946)) = rows(0)(StringResources.GetString(1040316930))
                            ' The row stays in DataTable even if the save is rolled back;
                            ' RefreshView afterwards replaces DataTable with what
                            ' DataStore.Requery returns.
                            DataTable.Rows.Add(NewRwTran)
                            ' The connection is opened and the transaction is begun and handed to
                            ' DataStore before Update. This lets the inserted row and the stock
                            ' change below commit or roll back together. InTransaction is set
                            ' while that transaction is open.
                            Connection.Open()
                            ActiveTransaction = Connection.BeginTransaction()
                            DataStore.Transaction = ActiveTransaction
                            DataStore.SetTransaction(Connection)
                            InTransaction = True
                            DataStore.Update(DataTable)
                            ' Update errors are turned into an exception, so the outer Catch rolls
                            ' back and shows message 106.
                            If DataStore.Errors.HasErrors Then Throw New DataException()

                            Try
                                ' ApplyStockAdjustment runs in the same transaction with the
                                ' units, the branch identifier, the type string and the branch
                                ' name. Its Boolean result is kept by SetBusy and read back by
                                ' IsBusy. CInt throws on non-numeric units, and the inner Catch
                                ' records False, so the check below rolls back with message 317;
                                ' fractional text is rounded, with 2.5 giving 2.
                                SetBusy(LicenseManager.ApplyStockAdjustment(NewRwTran, CInt(UnitsPurchaseTextBox.Text), CStr(rows(0)(StringResources.GetString(1040316930))), StringResources.GetString(1040317261), ActiveTransaction, True, BranchPurchaseComboBox.Text))
                            Catch : SetBusy(False) : End Try

                            ' Either DataStore errors or a False result undo the whole save. Exit
                            ' Select leaves the mode Select and continues to RefreshView.
                            If DataStore.Errors.HasErrors Or IsBusy() = False Then
                                LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                                ' Rollback, Close, ReleaseTransaction and clearing InTransaction
                                ' follow this order on each rollback path once the transaction is
                                ' open.
                                ActiveTransaction.Rollback()
                                Connection.Close()
                                DataStore.ReleaseTransaction()
                                InTransaction = False
                                Exit Select
                            End If
                            ' Commit happens only after both the row update and the adjustment
                            ' have passed the check.
                            ActiveTransaction.Commit()

                            Connection.Close()
                            DataStore.ReleaseTransaction()
                            InTransaction = False
                        Catch ex As Exception

                            ' The cleanup has its own empty Catch because the failure may come
                            ' before BeginTransaction, for example from rows(0), and Rollback can
                            ' then throw. The remaining steps are then skipped, but RefreshView
                            ' still sets InTransaction to False.
                            Try
                                LicenseManager.ShowXmlMessage(106, MsgBoxStyle.Exclamation)
                                ActiveTransaction.Rollback()
                                Connection.Close()
                                DataStore.ReleaseTransaction()
                                InTransaction = False
                            Catch : End Try

                        End Try

                    ' Edit mode: FindSingle searches the key column for the key of the first
                    ' selected grid row, and RowNumbers(0) is that row's index in DataTable. With
                    ' no selected grid row, SelectedRows(0) throws and the Catch shows message
                    ' 106.
                    Case StringResources.GetString(1040303396)
                        Try
                            Dim CurrentRowNUmbersRepair As Collections.Generic.List(Of Integer)

                            CurrentRowNUmbersRepair = DataStore.FindSingle(DataTable, StringResources.GetString(1040318219), StringResources.GetString(1040318219), TransactionGrid.SelectedRows(0).Cells(StringResources.GetString(1040318219)).Value.ToString).RowNumbers

                            Dim CurrentRow As DataRow = DataTable.Rows(CurrentRowNUmbersRepair(0))
                            With CurrentRow
                                Dim OldItem As String = String.Empty
                                Dim OldTotal As Integer = 0
                                Dim OldItemID As String = String.Empty
                                ' Every edit replaces the row's key with a new Guid.
                                .Item(StringResources.GetString(1040318219)) = Guid.NewGuid
                                .Item(StringResources.GetString(1040317282)) = PurchaseDatePicker.Value.Date
                                .Item(StringResources.GetString(1040318208)) = IdPurchaseTextBox.Text
                                .Item(StringResources.GetString(1040311437)) = NamePurchaseComboBox.Text
                                .Item(StringResources.GetString(1040317276)) = DescPurchaseTextBox.Text
                                ' The old type, units and branch identifier are each captured
                                ' before being overwritten, because the adjustments below are
                                ' computed from the old and new values.
                                OldItem = .Item(StringResources.GetString(1040317218))
                                .Item(StringResources.GetString(1040317218)) = StringResources.GetString(1040317261)
                                ' Computed before the units are overwritten, so it is the change
                                ' in units. Later, Text minus SumToReduce recovers the stored
                                ' units, for example 15 - 5 = 10.
                                SumToReduce = UnitsPurchaseTextBox.Text - .Item(StringResources.GetString(1040317305))
                                OldTotal = .Item(StringResources.GetString(1040317305))
                                .Item(StringResources.GetString(1040317305)) = UnitsPurchaseTextBox.Text

                                LastItemNumber = .Item(StringResources.GetString(1040316946))
                                .Item(StringResources.GetString(1040316946)) = rows(0)(StringResources.GetString(1040316930))
                                ' The column may hold DBNull, and converting DBNull to String
                                ' throws InvalidCastException, so that case becomes an empty
                                ' string.
                                Try
                                    OldItemID = .Item(StringResources.GetString(1040317170))
                                Catch
                                    OldItemID = String.Empty
                                End Try
                                ' The column is then cleared, so a purchase row carries no value
                                ' in it; a row that was a transfer loses its origin here, after
                                ' that origin was kept in OldItemID.
                                .Item(StringResources.GetString(1040317170)) = String.Empty
                                Connection.Open()
                                ActiveTransaction = Connection.BeginTransaction()
                                DataStore.Transaction = ActiveTransaction
                                DataStore.SetTransaction(Connection)
                                InTransaction = True
                                DataStore.Update(DataTable)
                                Try

                                    ' When the stored type differs from the purchase type, calls
                                    ' with the old units are made first. From the sale type there
                                    ' is one call on the old branch; from any other type there are
                                    ' two, on the old column 1040317170 identifier and on the old
                                    ' branch. The bare Throw passes any exception unchanged to the
                                    ' outer Catch, which rolls back and shows 106.
                                    If OldItem <> .Item(StringResources.GetString(1040317218)) Then
                                        If OldItem = StringResources.GetString(1040311448) Then
                                            SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, OldTotal, LastItemNumber, StringResources.GetString(1040317261), ActiveTransaction, True, String.Empty))
                                        Else
                                            SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, OldTotal, OldItemID, StringResources.GetString(1040317261), ActiveTransaction, True, String.Empty))
                                            SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, OldTotal, LastItemNumber, StringResources.GetString(1040311448), ActiveTransaction, True, String.Empty))
                                        End If
                                    End If
                                Catch
                                    Throw
                                End Try
                                ' If the branch or type changed, the new units go to the new
                                ' branch with the purchase type. When only the branch changed, the
                                ' old branch first gets Text minus SumToReduce, which is the
                                ' stored units, with the sale type. Example: branch A to B with
                                ' units 10 to 15 gives A 10 with the sale type, then B 15 with the
                                ' purchase type.
                                If LastItemNumber <> .Item(StringResources.GetString(1040316946)) Or OldItem <> .Item(StringResources.GetString(1040317218)) Then
                                    If OldItem = .Item(StringResources.GetString(1040317218)) Then
                                        SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, CInt(UnitsPurchaseTextBox.Text - SumToReduce), LastItemNumber, StringResources.GetString(1040311448), ActiveTransaction, True, String.Empty))
                                        If DataStore.Errors.HasErrors Or IsBusy() = False Then
                                            LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                                            ActiveTransaction.Rollback()
                                            Connection.Close()
                                            DataStore.ReleaseTransaction()
                                            InTransaction = False
                                            Exit Select
                                        End If

                                    End If
                                    ' The new units go to the selected branch with the purchase
                                    ' type and branch name, the same call the add mode makes.
                                    SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, CInt(UnitsPurchaseTextBox.Text), CStr(rows(0)(StringResources.GetString(1040316930))), StringResources.GetString(1040317261), ActiveTransaction, True, BranchPurchaseComboBox.Text))

                                    If DataStore.Errors.HasErrors Or IsBusy() = False Then
                                        LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                                        ActiveTransaction.Rollback()
                                        Connection.Close()
                                        DataStore.ReleaseTransaction()
                                        InTransaction = False
                                        Exit Select
                                    End If

                                Else
                                    ' Same branch and type: only the difference SumToReduce is
                                    ' applied, so 10 to 15 passes 5, 10 to 7 passes -3, and an
                                    ' unchanged count passes 0.
                                    SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, SumToReduce, CStr(rows(0)(StringResources.GetString(1040316930))), StringResources.GetString(1040317261), ActiveTransaction, True, BranchPurchaseComboBox.Text))
                                    If DataStore.Errors.HasErrors Or IsBusy() = False Then
                                        LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                                        ActiveTransaction.Rollback()
                                        Connection.Close()
                                        DataStore.ReleaseTransaction()
                                        InTransaction = False
                                        Exit Select
                                    End If

                                End If

                                If DataStore.Errors.HasErrors And IsBusy() Then
                                    LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                                    ActiveTransaction.Rollback()
                                    Connection.Close()
                                    DataStore.ReleaseTransaction()
                                    InTransaction = False
                                    Exit Select
                                End If
                                ' All checks passed, so the row update and every adjustment are
                                ' committed together.
                                ActiveTransaction.Commit()
                                Connection.Close()
                                DataStore.ReleaseTransaction()
                                InTransaction = False
                            End With

                        Catch ex As Exception
                            LicenseManager.ShowXmlMessage(106, MsgBoxStyle.Exclamation)
                            ' Guarded like the add mode's cleanup, since FindSingle,
                            ' SelectedRows(0) or rows(0) may fail before any transaction is begun.
                            Try
                                ActiveTransaction.Rollback()

                                Connection.Close()
                                DataStore.ReleaseTransaction()
                                InTransaction = False
                            Catch : End Try
                        End Try

                End Select

            ' Sale branch: the price is checked first (message 332), then the id and units
            ' (message 328); both checks use Exit Sub.
            Case StringResources.GetString(1040305241)
                If SalePriceBox().Text = String.Empty Then _
                    LicenseManager.ShowXmlMessage(332, MsgBoxStyle.Exclamation) : Exit Sub
                If IdSaleTextBox.Text = String.Empty Or UnitsSaleTextBox.Text = String.Empty Then _
                    LicenseManager.ShowXmlMessage(328, MsgBoxStyle.Exclamation) : Exit Sub
                Dim ItemFilter As String
                Dim ItemValRows() As DataRow
                Dim OperationType As String
                OperationType = GetMode()
                ' ItemValRows are the rows of the sale's branch. Their column 1040316930 value is
                ' written to the row and is used as the stock lookup key.
                ItemFilter = StringResources.GetString(1040311528) & BranchSaleComboBox.Text.Replace("'", "''") & StringResources.GetString(1040316661)
                ItemValRows = dt.Select(ItemFilter)

                Select Case OperationType
                    Case StringResources.GetString(1040303391)
                        Try
                            Dim NewRwTransaction As DataRow
                            NewRwTransaction = DataTable.NewRow

                            NewRwTransaction.Item(StringResources.GetString(1040318219)) = Guid.NewGuid
                            NewRwTransaction.Item(StringResources.GetString(1040317282)) = SaleDatePicker.Value.Date
                            NewRwTransaction.Item(StringResources.GetString(1040318208)) = IdSaleTextBox.Text
                            NewRwTransaction.Item(StringResources.GetString(1040311437)) = NameSaleComboBox.Text
                            NewRwTransaction.Item(StringResources.GetString(1040317276)) = DescSaleTextBox.Text
                            NewRwTransaction.Item(StringResources.GetString(1040317218)) = StringResources.GetString(1040311448)
                            NewRwTransaction.Item(StringResources.GetString(1040317305)) = UnitsSaleTextBox.Text
                            NewRwTransaction.Item(StringResources.GetString(1040318283)) = SalePriceBox().Text
                            ' The line total is price times units in Decimal, for example 2.50
                            ' times 4 gives 10.00. Non-numeric text makes CDec throw into the
                            ' Catch with message 106.
                            NewRwTransaction.Item(StringResources.GetString(1040311467)) = Decimal.Multiply(CDec(SalePriceBox().Text), CDec(UnitsSaleTextBox.Text))
                            NewRwTransaction.Item(StringResources.GetString(1040316946)) = ItemValRows(0)(StringResources.GetString(1040316930))

                            Dim stockData As New SSDataCompact(GetDatabaseFile(), GetBlankDatabaseFile())
                            Dim stockTable As New DataTable
                            ' The stock query is built from the id, with its quotes doubled, and
                            ' the branch identifier. Stock is read from the first returned row's
                            ' units column.
                            stockData.SelectCommand = StringResources.GetString(1040311549) & IdSaleTextBox.Text.Replace("'", "''") & StringResources.GetString(1040316653) & ItemValRows(0)(StringResources.GetString(1040316930)) & StringResources.GetString(1040316661)
                            stockTable = stockData.GetData(stockTable, False)
                            ' Without a stock row the sale stops with message 338. Rows.Add has
                            ' not run yet, so DataTable is unchanged, and Exit Sub skips
                            ' RefreshView.
                            If stockTable.Rows.Count = 0 Then LicenseManager.ShowXmlMessage(338, MsgBoxStyle.Exclamation) : Exit Sub
                            ' Selling exactly the stock on hand is allowed: with 8 in stock, 8
                            ' passes, while 9 shows the available amount and stops.
                            If CInt(UnitsSaleTextBox.Text) > CInt(stockTable.Rows(0).Item(StringResources.GetString(1040317305))) Then
                                MsgBox(StringResources.GetString(1040311339) & Environment.NewLine & StringResources.GetString(1040311416) & stockTable.Rows(0).Item(StringResources.GetString(1040317305)) & StringResources.GetString(1040311685), MsgBoxStyle.Exclamation, Application.ProductName)
                                Exit Sub
                            End If

                            DataTable.Rows.Add(NewRwTransaction)

                            Connection.Open()
                            ActiveTransaction = Connection.BeginTransaction()
                            DataStore.Transaction = ActiveTransaction
                            DataStore.SetTransaction(Connection)
                            InTransaction = True
                            DataStore.Update(DataTable)
                            ' As in the purchase add, Update errors become a DataException so the
                            ' outer Catch rolls back.
                            If DataStore.Errors.HasErrors Then Throw New DataException()

                            Try
                                ' A single adjustment with the sale type on the sale's branch, in
                                ' the same transaction as the insert. A thrown exception is
                                ' recorded as False.
                                SetBusy(LicenseManager.ApplyStockAdjustment(NewRwTransaction, CInt(UnitsSaleTextBox.Text), CStr(ItemValRows(0)(StringResources.GetString(1040316930))), StringResources.GetString(1040311448), ActiveTransaction, True, String.Empty))
                            Catch
                                SetBusy(False)
                            End Try

                            If DataStore.Errors.HasErrors Or IsBusy() = False Then
                                LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                                ActiveTransaction.Rollback()
                                Connection.Close()
                                DataStore.ReleaseTransaction()
                                InTransaction = False
                                Exit Select
                            End If

                            ActiveTransaction.Commit()
                            Connection.Close()
                            DataStore.ReleaseTransaction()
                            InTransaction = False
                        Catch ex As Exception
                            LicenseManager.ShowXmlMessage(106, MsgBoxStyle.Exclamation)
                            Try
                                ActiveTransaction.Rollback()
                                Connection.Close()
                                DataStore.ReleaseTransaction()
                                InTransaction = False
                            Catch : End Try

                        End Try
                    ' The sale edit follows the purchase edit, but writes the sale type and
                    ' recomputes price and total from the entered values.
                    Case StringResources.GetString(1040303396)
                        Try
                            Dim CurrentRowNUmbersRepair As Collections.Generic.List(Of Integer)

                            ' The row is located the same way as in the purchase edit; without a
                            ' selected grid row the Catch shows 106.
                            CurrentRowNUmbersRepair = DataStore.FindSingle(DataTable, StringResources.GetString(1040318219), StringResources.GetString(1040318219), TransactionGrid.SelectedRows(0).Cells(StringResources.GetString(1040318219)).Value.ToString).RowNumbers
                            Dim CurrentRow As DataRow = DataTable.Rows(CurrentRowNUmbersRepair(0))
                            With CurrentRow
                                Dim OldTransType As String = String.Empty
                                Dim OldTotal As Integer = 0
                                Dim OldItemID As String = String.Empty

                                .Item(StringResources.GetString(1040318219)) = Guid.NewGuid
                                .Item(StringResources.GetString(1040317282)) = SaleDatePicker.Value.Date
                                .Item(StringResources.GetString(1040318208)) = IdSaleTextBox.Text
                                .Item(StringResources.GetString(1040311437)) = NameSaleComboBox.Text
                                .Item(StringResources.GetString(1040317276)) = DescSaleTextBox.Text
                                OldTransType = .Item(StringResources.GetString(1040317218))
                                .Item(StringResources.GetString(1040317218)) = StringResources.GetString(1040311448)
                                SumToReduce = UnitsSaleTextBox.Text - .Item(StringResources.GetString(1040317305))
                                OldTotal = .Item(StringResources.GetString(1040317305))
                                .Item(StringResources.GetString(1040317305)) = UnitsSaleTextBox.Text
                                .Item(StringResources.GetString(1040318283)) = SalePriceBox().Text
                                .Item(StringResources.GetString(1040311467)) = Decimal.Multiply(CDec(SalePriceBox().Text), CDec(UnitsSaleTextBox.Text))
                                LastItemNumber = .Item(StringResources.GetString(1040316946))
                                ' LastItemNumber keeps the stored branch identifier before the row
                                ' takes the one from the sale's branch.
                                .Item(StringResources.GetString(1040316946)) = ItemValRows(0)(StringResources.GetString(1040316930))
                                Try
                                    OldItemID = .Item(StringResources.GetString(1040317170))
                                Catch
                                    OldItemID = String.Empty
                                End Try
                                .Item(StringResources.GetString(1040317170)) = String.Empty

                                ' Stock is checked only when units increase, and only the increase
                                ' is compared with stock: stored 5 and entered 9 checks 4 against
                                ' stock, while lowering to 3 skips the check.
                                If SumToReduce > 0 Then
                                    Dim stockData As New SSDataCompact(GetDatabaseFile(), GetBlankDatabaseFile())
                                    Dim stockTable As New DataTable
                                    stockData.SelectCommand = StringResources.GetString(1040311549) & IdSaleTextBox.Text.Replace("'", "''") & StringResources.GetString(1040316653) & ItemValRows(0)(StringResources.GetString(1040316930)) & StringResources.GetString(1040316661)
                                    stockTable = stockData.GetData(stockTable, False)
                                    ' The changes already written to CurrentRow are undone with
                                    ' RejectChanges before Exit Sub, because leaving by Exit Sub
                                    ' skips the requery.
                                    If stockTable.Rows.Count = 0 Then LicenseManager.ShowXmlMessage(338, MsgBoxStyle.Exclamation) : DataTable.Rows(CurrentRowNUmbersRepair(0)).RejectChanges() : Exit Sub
                                    If SumToReduce > CInt(stockTable.Rows(0).Item(StringResources.GetString(1040317305))) Then
                                        MsgBox(StringResources.GetString(1040311339) & Environment.NewLine & StringResources.GetString(1040311416) & stockTable.Rows(0).Item(StringResources.GetString(1040317305)) & StringResources.GetString(1040311685), MsgBoxStyle.Exclamation, Application.ProductName)
                                        DataTable.Rows(CurrentRowNUmbersRepair(0)).RejectChanges()
                                        Exit Sub
                                    End If
                                End If
                                Connection.Open()
                                ActiveTransaction = Connection.BeginTransaction()
                                DataStore.Transaction = ActiveTransaction
                                DataStore.SetTransaction(Connection)
                                InTransaction = True
                                DataStore.Update(DataTable)
                                Try
                                    ' From the purchase type there is one call on the old branch
                                    ' with the sale type. From any other type, the same two calls
                                    ' are made as in the purchase edit.
                                    If OldTransType <> .Item(StringResources.GetString(1040317218)) Then
                                        If OldTransType = StringResources.GetString(1040317261) Then
                                            SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, OldTotal, LastItemNumber, StringResources.GetString(1040311448), ActiveTransaction, True, String.Empty))
                                        Else
                                            SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, OldTotal, OldItemID, StringResources.GetString(1040317261), ActiveTransaction, True, String.Empty))
                                            SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, OldTotal, LastItemNumber, StringResources.GetString(1040311448), ActiveTransaction, True, String.Empty))
                                        End If
                                    End If
                                Catch
                                    ' The bare Throw sends any exception from the type-change
                                    ' calls to the outer Catch unchanged.
                                    Throw
                                End Try

                                ' Here the new units are applied to the new branch first. Only
                                ' when the type is unchanged does the old branch then get the
                                ' stored units with the purchase type. Each call is checked before
                                ' the next.
                                If LastItemNumber <> .Item(StringResources.GetString(1040316946)) Or OldTransType <> .Item(StringResources.GetString(1040317218)) Then
                                    SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, CInt(UnitsSaleTextBox.Text), CStr(ItemValRows(0)(StringResources.GetString(1040316930))), StringResources.GetString(1040311448), ActiveTransaction, True, String.Empty))

                                    If DataStore.Errors.HasErrors Or IsBusy() = False Then
                                        LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                                        ActiveTransaction.Rollback()
                                        Connection.Close()
                                        DataStore.ReleaseTransaction()
                                        InTransaction = False
                                        Exit Select
                                    End If
                                    If OldTransType = .Item(StringResources.GetString(1040317218)) Then
                                        ' CInt(Text - SumToReduce) is the stored units: entered 9
                                        ' with SumToReduce 4 passes 5 to the old branch.
                                        SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, CInt(UnitsSaleTextBox.Text - SumToReduce), LastItemNumber, StringResources.GetString(1040317261), ActiveTransaction, True, String.Empty))
                                        If DataStore.Errors.HasErrors Or IsBusy() = False Then
                                            LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                                            ActiveTransaction.Rollback()
                                            Connection.Close()
                                            DataStore.ReleaseTransaction()
                                            InTransaction = False
                                            Exit Select
                                        End If
                                    End If
                                Else
                                    ' Same branch and type: only the change in units is applied
                                    ' with the sale type, so stored 5 and entered 9 pass 4.
                                    SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, SumToReduce, CStr(ItemValRows(0)(StringResources.GetString(1040316930))), StringResources.GetString(1040311448), ActiveTransaction, True, String.Empty))
                                    If DataStore.Errors.HasErrors Or IsBusy() = False Then
                                        LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                                        ActiveTransaction.Rollback()
                                        Connection.Close()
                                        DataStore.ReleaseTransaction()
                                        InTransaction = False
                                        Exit Select
                                    End If

                                End If
                                If DataStore.Errors.HasErrors And IsBusy() Then
                                    LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                                    ActiveTransaction.Rollback()
                                    Connection.Close()
                                    DataStore.ReleaseTransaction()
                                    InTransaction = False
                                    Exit Select
                                End If
                                ActiveTransaction.Commit()
                                Connection.Close()
                                DataStore.ReleaseTransaction()
                                InTransaction = False
                            End With

                        Catch ex As Exception
                            LicenseManager.ShowXmlMessage(106, MsgBoxStyle.Exclamation)
                            Try
                                ActiveTransaction.Rollback()

                                Connection.Close()
                                DataStore.ReleaseTransaction()
                                InTransaction = False
                            Catch : End Try

                        End Try
                End Select

            ' Transfer branch: identical origin and destination names show message 326 and, unlike
            ' the empty-field check, still reach RefreshView.
            Case StringResources.GetString(1040309149)
                If OriginTranComboBox.Text = DestTranComboBox.Text Then
                    LicenseManager.ShowXmlMessage(326, MsgBoxStyle.Exclamation)
                Else
                    If IdTranTextBox.Text = String.Empty Or UnitsTranTextBox.Text = String.Empty Then _
                      LicenseManager.ShowXmlMessage(328, MsgBoxStyle.Exclamation) : Exit Sub

                    Dim AccountsFilter, TransactionType As String
                    TransactionType = GetMode()
                    ' rowsSold are the destination branch's rows, while ItemVals, found before the
                    ' Select, are the origin's.
                    AccountsFilter = StringResources.GetString(1040311528) & DestTranComboBox.Text.Replace("'", "''") & StringResources.GetString(1040316661)
                    Dim rowsSold As DataRow()

                    rowsSold = dt.Select(AccountsFilter)

                    Select Case TransactionType
                        Case StringResources.GetString(1040303391)
                            ' Transfer add: the row is filled from the transfer controls with the
                            ' transfer type, but it is added only after the origin's stock check
                            ' passes.
                            Try
                                Dim NewRwTransaction As DataRow
                                NewRwTransaction = DataTable.NewRow

                                NewRwTransaction.Item(StringResources.GetString(1040318219)) = Guid.NewGuid
                                NewRwTransaction.Item(StringResources.GetString(1040317282)) = TransferDatePicker.Value.Date
                                NewRwTransaction.Item(StringResources.GetString(1040318208)) = IdTranTextBox.Text
                                NewRwTransaction.Item(StringResources.GetString(1040311437)) = NameTranComboBox.Text
                                NewRwTransaction.Item(StringResources.GetString(1040317276)) = DescTranTextBox.Text
                                NewRwTransaction.Item(StringResources.GetString(1040317218)) = StringResources.GetString(1040308546)
                                NewRwTransaction.Item(StringResources.GetString(1040317305)) = UnitsTranTextBox.Text
                                ' A transfer row stores the destination identifier in column
                                ' 1040316946 and the origin identifier in column 1040317170. The
                                ' purchase and sale edits read that second column as OldItemID.
                                NewRwTransaction.Item(StringResources.GetString(1040316946)) = rowsSold(0)(StringResources.GetString(1040316930))
                                NewRwTransaction.Item(StringResources.GetString(1040317170)) = ItemVals(0)(StringResources.GetString(1040316930))

                                Dim stockData As New SSDataCompact(GetDatabaseFile(), GetBlankDatabaseFile())
                                Dim stockTable As New DataTable
                                ' Stock is looked up for the id at the origin, and the transfer is
                                ' refused when the units exceed it, as in the sale add.
                                stockData.SelectCommand = StringResources.GetString(1040311549) & IdTranTextBox.Text.Replace("'", "''") & StringResources.GetString(1040316653) _
                                                    & ItemVals(0)(StringResources.GetString(1040316930)) & StringResources.GetString(1040316661)
                                stockTable = stockData.GetData(stockTable, False)
                                ' A missing stock row for the origin stops the transfer before
                                ' Rows.Add, so nothing needs undoing.
                                If stockTable.Rows.Count = 0 Then
                                    LicenseManager.ShowXmlMessage(338, MsgBoxStyle.Exclamation)
                                    Exit Sub
                                End If
                                If CInt(UnitsTranTextBox.Text) > CInt(stockTable.Rows(0).Item(StringResources.GetString(1040317305))) Then
                                    MsgBox(StringResources.GetString(1040311339) & Environment.NewLine & StringResources.GetString(1040311416) & stockTable.Rows(0).Item(StringResources.GetString(1040317305)) & StringResources.GetString(1040311685), MsgBoxStyle.Exclamation, Application.ProductName)
                                    Exit Sub
                                End If
                                DataTable.Rows.Add(NewRwTransaction)
                                ' DataStore errors are checked before the connection is opened;
                                ' Exit Select then reaches RefreshView without any transaction
                                ' begun.
                                If DataStore.Errors.HasErrors Then LicenseManager.ShowXmlMessage(106, MsgBoxStyle.Exclamation) : Exit Select

                                Connection.Open()
                                ActiveTransaction = Connection.BeginTransaction()
                                DataStore.Transaction = ActiveTransaction
                                DataStore.SetTransaction(Connection)
                                InTransaction = True

                                DataStore.Update(DataTable)

                                Try
                                    ' The origin gets the units with the sale type, and the
                                    ' destination gets them with the purchase type and its name.
                                    ' Both calls share ActiveTransaction, so a failed second call
                                    ' also rolls back the first.
                                    SetBusy(LicenseManager.ApplyStockAdjustment(NewRwTransaction, CInt(UnitsTranTextBox.Text), CStr(ItemVals(0)(StringResources.GetString(1040316930))), StringResources.GetString(1040311448), ActiveTransaction, True, String.Empty))
                                Catch
                                    SetBusy(False)
                                End Try
                                If DataStore.Errors.HasErrors Or IsBusy() = False Then
                                    LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                                    ActiveTransaction.Rollback()
                                    Connection.Close()
                                    DataStore.ReleaseTransaction()
                                    InTransaction = False
                                    Exit Select
                                End If
                                ' A thrown exception in either call is recorded as False by
                                ' SetBusy, so it rolls back through the check rather than through
                                ' the outer Catch.
                                Try
                                    SetBusy(LicenseManager.ApplyStockAdjustment(NewRwTransaction, CInt(UnitsTranTextBox.Text), CStr(rowsSold(0)(StringResources.GetString(1040316930))), StringResources.GetString(1040317261), ActiveTransaction, True, DestTranComboBox.Text))
                                Catch
                                    SetBusy(False)
                                End Try
                                If DataStore.Errors.HasErrors Or IsBusy() = False Then
                                    LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                                    ActiveTransaction.Rollback()
                                    Connection.Close()
                                    DataStore.ReleaseTransaction()
                                    InTransaction = False
                                    Exit Select
                                End If

                                ActiveTransaction.Commit()
                                Connection.Close()
                                DataStore.ReleaseTransaction()
                                InTransaction = False
                            Catch ex As Exception
                                LicenseManager.ShowXmlMessage(106, MsgBoxStyle.Exclamation)
                                Try
                                    ActiveTransaction.Rollback()
                                    Connection.Close()
                                    DataStore.ReleaseTransaction()
                                    InTransaction = False
                                Catch : End Try

                            End Try

                        ' Transfer edit: OldItem keeps the old origin identifier and
                        ' LastItemNumber the old destination, before both are replaced with the
                        ' identifiers for the current combo boxes.
                        Case StringResources.GetString(1040303396)
                            Try
                                Dim CurrentRowNUmbersRepair As Collections.Generic.List(Of Integer)

                                CurrentRowNUmbersRepair = DataStore.FindSingle(DataTable, StringResources.GetString(1040318219), StringResources.GetString(1040318219), TransactionGrid.SelectedRows(0).Cells(StringResources.GetString(1040318219)).Value.ToString).RowNumbers
                                Dim OldItem As String = String.Empty
                                Dim OldTransType As String = String.Empty
                                Dim OldTotal As Integer = 0
                                Dim CurrentRow As DataRow = DataTable.Rows(CurrentRowNUmbersRepair(0))
                                With CurrentRow
                                    .Item(StringResources.GetString(1040318219)) = Guid.NewGuid
                                    .Item(StringResources.GetString(1040317282)) = TransferDatePicker.Value.Date
                                    .Item(StringResources.GetString(1040318208)) = IdTranTextBox.Text
                                    .Item(StringResources.GetString(1040311437)) = NameTranComboBox.Text
                                    .Item(StringResources.GetString(1040317276)) = DescTranTextBox.Text
                                    OldTransType = .Item(StringResources.GetString(1040317218))
                                    .Item(StringResources.GetString(1040317218)) = StringResources.GetString(1040308546)
                                    OldTotal = .Item(StringResources.GetString(1040317305))
                                    ' SumToReduce is the change in units, computed before the
                                    ' units column is overwritten.
                                    SumToReduce = UnitsTranTextBox.Text - .Item(StringResources.GetString(1040317305))
                                    .Item(StringResources.GetString(1040317305)) = UnitsTranTextBox.Text
                                    LastItemNumber = .Item(StringResources.GetString(1040316946))
                                    Try
                                        OldItem = .Item(StringResources.GetString(1040317170))
                                    Catch
                                        OldItem = String.Empty
                                    End Try
                                    .Item(StringResources.GetString(1040316946)) = rowsSold(0)(StringResources.GetString(1040316930))
                                    .Item(StringResources.GetString(1040317170)) = ItemVals(0)(StringResources.GetString(1040316930))

                                    ' As in the sale edit, only an increase in units is checked,
                                    ' against stock at the new origin, and the row's edits are
                                    ' rejected on refusal.
                                    If SumToReduce > 0 Then
                                        Dim stockData As New SSDataCompact(GetDatabaseFile(), GetBlankDatabaseFile())
                                        Dim stockTable As New DataTable
                                        stockData.SelectCommand = StringResources.GetString(1040311549) & IdTranTextBox.Text.Replace("'", "''") & StringResources.GetString(1040316653) _
                                                            & ItemVals(0)(StringResources.GetString(1040316930)) & StringResources.GetString(1040316661)
                                        stockTable = stockData.GetData(stockTable, False)
                                        If stockTable.Rows.Count = 0 Then
                                            LicenseManager.ShowXmlMessage(338, MsgBoxStyle.Exclamation)
                                            DataTable.Rows(CurrentRowNUmbersRepair(0)).RejectChanges()
                                            Exit Sub
                                        End If
                                        If SumToReduce > CInt(stockTable.Rows(0).Item(StringResources.GetString(1040317305))) Then
                                            MsgBox(StringResources.GetString(1040311339) & Environment.NewLine & _
                                                StringResources.GetString(1040311416) & stockTable.Rows(0).Item(StringResources.GetString(1040317305)) & StringResources.GetString(1040311685), MsgBoxStyle.Exclamation, Application.ProductName)
                                            DataTable.Rows(CurrentRowNUmbersRepair(0)).RejectChanges()
                                            Exit Sub
                                        End If
                                    End If

                                    Connection.Open()
                                    ActiveTransaction = Connection.BeginTransaction()
                                    DataStore.Transaction = ActiveTransaction
                                    DataStore.SetTransaction(Connection)
                                    InTransaction = True

                                    DataStore.Update(DataTable)
                                    Try
                                        ' If the stored type is not the transfer type, the old
                                        ' units are first applied to the old column 1040316946
                                        ' identifier. This uses the sale type when the row was a
                                        ' purchase, and the purchase type otherwise.
                                        If OldTransType <> .Item(StringResources.GetString(1040317218)) Then
                                            If OldTransType = StringResources.GetString(1040317261) Then
                                                SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, OldTotal, LastItemNumber, StringResources.GetString(1040311448), ActiveTransaction, True, String.Empty))
                                            Else
                                                SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, OldTotal, LastItemNumber, StringResources.GetString(1040317261), ActiveTransaction, True, String.Empty))
                                            End If
                                        End If
                                    Catch
                                        Throw
                                    End Try
                                    ' Origin side: when the origin or type changed, the new units
                                    ' go to the new origin with the sale type. If the type is
                                    ' unchanged, the stored units then go to the old origin with
                                    ' the purchase type. An empty old origin falls back to the new
                                    ' origin's identifier, so that call never gets an empty
                                    ' identifier.
                                    If OldItem <> .Item(StringResources.GetString(1040317170)) Or OldTransType <> .Item(StringResources.GetString(1040317218)) Then
                                        If OldItem = String.Empty Then
                                            OldItem = ItemVals(0)(StringResources.GetString(1040316930))
                                        End If
                                        SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, CInt(UnitsTranTextBox.Text), CStr(ItemVals(0)(StringResources.GetString(1040316930))), StringResources.GetString(1040311448), ActiveTransaction, True, String.Empty))
                                        If DataStore.Errors.HasErrors Or IsBusy() = False Then
                                            LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                                            ActiveTransaction.Rollback()
                                            Connection.Close()
                                            DataStore.ReleaseTransaction()
                                            InTransaction = False
                                            Exit Select
                                        End If
                                        If OldTransType = .Item(StringResources.GetString(1040317218)) Then
                                            Try
                                                ' Text minus SumToReduce is the stored units, so
                                                ' entered 12 with SumToReduce 2 passes 10 to the old
                                                ' origin.
                                                SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, CInt(UnitsTranTextBox.Text - SumToReduce), OldItem, StringResources.GetString(1040317261), ActiveTransaction, True, String.Empty))
                                            Catch
                                                SetBusy(False)
                                            End Try
                                            If DataStore.Errors.HasErrors Or IsBusy() = False Then
                                                LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                                                ActiveTransaction.Rollback()
                                                Connection.Close()
                                                DataStore.ReleaseTransaction()
                                                InTransaction = False
                                                Exit Select
                                            End If
                                        End If
                                    Else
                                        Try
                                            ' Same origin and type: only the change in units is
                                            ' applied to the origin with the sale type.
                                            SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, SumToReduce, CStr(ItemVals(0)(StringResources.GetString(1040316930))), StringResources.GetString(1040311448), ActiveTransaction, True, String.Empty))
                                        Catch
                                            SetBusy(False)
                                        End Try
                                        If DataStore.Errors.HasErrors Or IsBusy() = False Then
                                            LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                                            ActiveTransaction.Rollback()
                                            Connection.Close()
                                            DataStore.ReleaseTransaction()
                                            InTransaction = False
                                            Exit Select
                                        End If
                                    End If
                                    ' Destination side, mirroring the origin: a changed
                                    ' destination or type sends the stored units to the old
                                    ' destination with the sale type (only when the type is
                                    ' unchanged), and the new units to the new destination with
                                    ' the purchase type. Otherwise only the change goes to the
                                    ' destination. Example: origin and destination unchanged,
                                    ' units 10 to 12, gives the origin 2 with the sale type and
                                    ' the destination 2 with the purchase type.
                                    If LastItemNumber <> .Item(StringResources.GetString(1040316946)) Or OldTransType <> .Item(StringResources.GetString(1040317218)) Then
                                        If OldTransType = .Item(StringResources.GetString(1040317218)) Then
                                            Try
                                                SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, CInt(UnitsTranTextBox.Text - SumToReduce), LastItemNumber, StringResources.GetString(1040311448), ActiveTransaction, True, String.Empty))
                                            Catch
                                                SetBusy(False)
                                            End Try
                                            If DataStore.Errors.HasErrors Or IsBusy() = False Then
                                                LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                                                ActiveTransaction.Rollback()
                                                Connection.Close()
                                                DataStore.ReleaseTransaction()
                                                InTransaction = False
                                                Exit Select
                                            End If
                                        End If

                                        Try
                                            SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, CInt(UnitsTranTextBox.Text), CStr(rowsSold(0)(StringResources.GetString(1040316930))), StringResources.GetString(1040317261), ActiveTransaction, True, DestTranComboBox.Text))
                                        Catch
                                            SetBusy(False)
                                        End Try
                                        If DataStore.Errors.HasErrors Or IsBusy() = False Then
                                            LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                                            ActiveTransaction.Rollback()
                                            Connection.Close()
                                            DataStore.ReleaseTransaction()
                                            InTransaction = False
                                            Exit Select
                                        End If

                                    Else
                                        Try
                                            ' Unchanged destination and type: only SumToReduce
                                            ' goes to the destination, with its name, using the
                                            ' purchase type.
                                            SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, SumToReduce, CStr(rowsSold(0)(StringResources.GetString(1040316930))), StringResources.GetString(1040317261), ActiveTransaction, True, DestTranComboBox.Text))
                                        Catch
                                            SetBusy(False)
                                        End Try
                                        If DataStore.Errors.HasErrors Or IsBusy() = False Then
                                            LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                                            ActiveTransaction.Rollback()
                                            Connection.Close()
                                            DataStore.ReleaseTransaction()
                                            InTransaction = False
                                            Exit Select
                                        End If

                                    End If
                                    ' Commit comes after all origin and destination adjustments
                                    ' have passed their checks.
                                    ActiveTransaction.Commit()
                                    Connection.Close()
                                    DataStore.ReleaseTransaction()
                                    InTransaction = False
                                End With

                            Catch ex As Exception
                                ' Any exception lands here, including the rethrow from the
                                ' type-change block, and is reported with message 106 before a
                                ' guarded rollback.
                                LicenseManager.ShowXmlMessage(106, MsgBoxStyle.Exclamation)
                                Try
                                    ActiveTransaction.Rollback()
                                    Connection.Close()
                                    DataStore.ReleaseTransaction()
                                    InTransaction = False
                                Catch : End Try

                            End Try
                    End Select
                End If
        End Select

' Reached after every save path except those that leave by Exit Sub, and by the permission GoTo.
' DataTable is replaced with the table DataStore.Requery returns before it is bound to RecordView.
RefreshView:
        DataTable = DataStore.Requery(DataTable)

        RecordView.Table = DataTable
        ' The controls return to browsing: task panel and grid enabled, transaction tabs disabled,
        ' and the mode cleared with SetMode.
        TaskPanel.Enabled = True
        TransactionTabControl.Enabled = False
        TransactionGrid.Enabled = True
        LicenseManager.UpdateNavigationLinks(StringResources.GetString(1040305697))
        SetMode(String.Empty)
        ' InTransaction is cleared here as well, which covers cleanups that stopped when Rollback
        ' threw.
        InTransaction = False
    End Sub


#End Region
End Class
