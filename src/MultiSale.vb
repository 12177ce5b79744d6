''' <summary>
''' The form collects several sale lines in the in-memory SaleDT table shown in DG_Sale, then writes
''' them to the database in one transaction. New, Edit and a grid double-click open the input panel.
''' Add either appends a row or overwrites the selected grid row, keeping Txt_Value as a running
''' total, and Delete removes a row and subtracts its value. Record starts a transaction on
''' MultiData, publishes it on the Main form and calls Update, which raises MultiData_BeforeUpdate
''' once per row to adjust stock and set MultiState. Record reads MultiState to decide whether to
''' commit or roll back. The buttons switch between two modes: the input panel with Add enabled, or
''' the grid with Edit, Delete, New and Record enabled.
''' </summary>
Public Class MultiSale
    'Sale Variables
    Private WithEvents MultiData As New TordeVio.SSDataCompact(My.Forms.Main.GetDatabaseFile(), My.Forms.Main.GetBlankDatabaseFile())
    ''' <summary>
    ''' Pending sale lines; it is the grid's data source and the table passed to MultiData.Update,
    ''' so changes made through grid cells land here.
    ''' </summary>
    Private SaleDT As New MainDataSet.TransactionsDataTable
    ''' <summary>
    ''' Starts False and is written by MultiData_BeforeUpdate for each row it handles. A failing row
    ''' skips all remaining rows, so after Update the value left here is False whenever any row
    ''' failed.
    ''' </summary>
    Private MultiState As Boolean
    'Category Variables
    Private CategoryData As New TordeVio.SSDataCompact(My.Forms.Main.GetDatabaseFile(), My.Forms.Main.GetBlankDatabaseFile())
    Private CategoryDT As New DataTable

    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub Btn_Cancel_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Cancel.Click
        Me.Close()
    End Sub

    Private Sub MultiSale_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Any exception here is swallowed, so a failure part-way leaves later steps, such as the combo
    ''' fills, undone without a message.
    ''' </summary>
    Private Sub MultiSale_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Me.DG_Sale.DataSource = Me.SaleDT
            ' The running total starts from this resource value; Add, edit and Delete then adjust
            ' it arithmetically.
            Me.Txt_Value.Text = StringResources.GetString(1040305394)

            'Variables
            Dim SaleDTUpdate As New System.Data.UniqueConstraint(StringResources.GetString(1040288761), New DataColumn() {SaleDT.Columns.Item(StringResources.GetString(1040318208))})

            'Add Constraint to Datatable
            Me.SaleDT.Constraints.Add(SaleDTUpdate)

            'Check whether companies wants different color
            Try
                ' The settings string is converted to an ARGB integer. Because And does not
                ' short-circuit, an empty or non-numeric value still reaches Color.FromArgb, the
                ' conversion throws, and the catch applies WhiteSmoke instead.
                If (My.Forms.Main.GetSettings().SourcePath <> String.Empty And (My.Forms.Main.TaskPanel.StartColor <> Color.FromArgb(My.Forms.Main.GetSettings().SourcePath))) Then
                    ' The input panel's start colour and the controls panel's end colour are set
                    ' together, so the two gradients mirror each other.
                    Me.SP_Input.StartColor = Color.FromArgb(My.Forms.Main.GetSettings().SourcePath)
                    Me.SP_Controls.EndColor = Color.FromArgb(My.Forms.Main.GetSettings().SourcePath)
                End If
            Catch ex As Exception
                Me.SP_Input.StartColor = Color.WhiteSmoke
                Me.SP_Controls.EndColor = Color.WhiteSmoke
            End Try

            Try
                ' Same pattern as above for the other end of the gradients, with Silver as the
                ' fallback when the settings value cannot be converted.
                If (My.Forms.Main.GetSettings().TargetPath <> String.Empty And (My.Forms.Main.TaskPanel.EndColor <> Color.FromArgb(My.Forms.Main.GetSettings().TargetPath))) Then
                    Me.SP_Input.EndColor = Color.FromArgb(My.Forms.Main.GetSettings().TargetPath)
                    Me.SP_Controls.StartColor = Color.FromArgb(My.Forms.Main.GetSettings().TargetPath)
                End If
            Catch ex As Exception
                Me.SP_Input.EndColor = Color.Silver
                Me.SP_Controls.StartColor = Color.Silver
            End Try

            Me.SP_Input.Refresh()
            Me.SP_Controls.Refresh()


            ' This local data object is used only to fill the two combo boxes.
            Dim data As New TordeVio.SSDataCompact(My.Forms.Main.GetDatabaseFile(), My.Forms.Main.GetBlankDatabaseFile())
            Dim BranchDT As New DataTable
            Dim NameDT As New DataTable

            'Populate Branches
            data.SelectCommand = StringResources.GetString(1040288525)
            BranchDT = data.GetData(BranchDT, False)
            Me.Cmb_Branch_Sale.DataSource = BranchDT
            Me.Cmb_Branch_Sale.DisplayMember = StringResources.GetString(1040315198)
            ' The branch combo has a ValueMember, so its SelectedValue (used by Add and by the row
            ' loaders) is a key rather than display text.
            Me.Cmb_Branch_Sale.ValueMember = StringResources.GetString(1040316930)

            'Populate Name
            data.SelectCommand = StringResources.GetString(1040314211)
            NameDT = data.GetData(NameDT, False)
            Me.Cmb_Name_Sale.DataSource = NameDT
            ' The name combo has no ValueMember, so the rest of the form works with its Text.
            Me.Cmb_Name_Sale.DisplayMember = StringResources.GetString(1040315198)

        Catch ex As Exception
        End Try


    End Sub

    ''' <summary>
    ''' Does the same as Btn_Edit_Click: it loads the first selected row into the inputs and
    ''' switches Add into update mode.
    ''' </summary>
    Private Sub DG_Sale_CellDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG_Sale.CellDoubleClick
        Try

            'Check User Permissions
            If My.Forms.Main.GetSettings().Filter = StringResources.GetString(1040318345) Then
                ' The permission check runs only when the settings Filter equals the resource
                ' value. Or does not short-circuit, so either permission being False blocks the
                ' action.
                If My.Forms.Main.GetPermissions().CanReverse = False Or My.Forms.Main.GetPermissions().CanEdit = False Then
                    LicenseManager.ShowXmlMessage(108, MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            End If

            If Me.DG_Sale.SelectedRows.Count = 0 Then
                LicenseManager.ShowXmlMessage(308, MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            'Variables
            Dim SaleRow As DataGridViewRow = Me.DG_Sale.SelectedRows(0)

            Me.Cmb_Branch_Sale.SelectedValue = SaleRow.Cells(StringResources.GetString(1040316946)).Value
            ' Setting the ID raises Txt_ID_Sale_TextChanged, which fills name, description and
            ' price from the catalogue. The lines after it then overwrite those fields with the
            ' row's saved values, so this order keeps what was saved.
            Me.Txt_ID_Sale.Text = SaleRow.Cells(StringResources.GetString(1040318208)).Value
            Me.Txt_Desc_Sale.Text = SaleRow.Cells(StringResources.GetString(1040317276)).Value
            ' A cell that CDate cannot convert throws into the catch, which exits before the
            ' controls below are switched.
            Me.DT_Date_Sale.Value = CDate(SaleRow.Cells(StringResources.GetString(1040317282)).Value)
            Me.Txt_Units_Sale.Text = SaleRow.Cells(StringResources.GetString(1040317305)).Value
            Me.Txt_Price_Sale.Text = SaleRow.Cells(StringResources.GetString(1040318283)).Value
            Me.txt_Sale_Value.Text = SaleRow.Cells(StringResources.GetString(1040311467)).Value
            Me.Cmb_Name_Sale.Text = SaleRow.Cells(StringResources.GetString(1040311437)).Value

        Catch ex As Exception
            LicenseManager.ShowXmlMessage(109, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try

        ' Reached only when the whole row loaded without error.
        Me.SP_Input.Enabled = True
        Me.Btn_Edit.Enabled = False
        Me.Btn_Delete.Enabled = False
        Me.Btn_Add.Enabled = True

        Me.Btn_New.Enabled = False
        Me.Btn_Record.Enabled = False

        ' Btn_Add_Click picks update instead of insert from this caption.
        Me.Btn_Add.Text = StringResources.GetString(1040288544)
        ' The grid is disabled so the selection cannot change, because Btn_Add_Click writes back
        ' to SelectedRows(0).
        Me.DG_Sale.Enabled = False
    End Sub

    ''' <summary>
    ''' Clears the inputs for a new line. The Add caption is not set here; this relies on
    ''' Btn_Add_Click having restored the insert caption after its last successful add or update.
    ''' </summary>
    Private Sub Btn_New_Click(sender As System.Object, e As System.EventArgs) Handles Btn_New.Click
        Try

            'Check User Permissions
            If My.Forms.Main.GetSettings().Filter = StringResources.GetString(1040318345) Then
                ' Requires both CanSubmit and CanEdit when the Filter setting matches.
                If My.Forms.Main.GetPermissions().CanSubmit = False Or My.Forms.Main.GetPermissions().CanEdit = False Then
                    LicenseManager.ShowXmlMessage(108, MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            End If

            'Enable Controls and clear textbox for faster data entry
            Me.SP_Input.Enabled = True

            Me.Txt_ID_Sale.Text = String.Empty
            Me.Txt_Desc_Sale.Text = String.Empty
            Me.Txt_Price_Sale.Text = StringResources.GetString(1040305394)
            Me.txt_Sale_Value.Text = StringResources.GetString(1040305394)
            Me.Txt_Units_Sale.Text = StringResources.GetString(1040312088)
            Me.txt_change.Text = StringResources.GetString(1040305394)

            Me.Btn_Edit.Enabled = False
            Me.Btn_Delete.Enabled = False
            Me.Btn_Add.Enabled = True

            Me.Btn_New.Enabled = False
            Me.Btn_Record.Enabled = False

            Me.DG_Sale.Enabled = False

        Catch ex As Exception
            ' On failure the form returns to grid mode so the user can retry.
            LicenseManager.ShowXmlMessage(118, MsgBoxStyle.Exclamation)
            'Controls
            Me.SP_Input.Enabled = False
            Me.Btn_Edit.Enabled = True
            Me.Btn_Delete.Enabled = True
            Me.Btn_Add.Enabled = False
            Me.Btn_New.Enabled = True
            Me.Btn_Record.Enabled = True
            Me.DG_Sale.Enabled = True
            Exit Sub
        End Try


    End Sub

    ''' <summary>
    ''' Validates the input against the product row for the entered ID and branch, then inserts or
    ''' updates a sale line depending on Btn_Add.Text. On success the form returns to grid mode. Any
    ''' failure, including a non-numeric units value or a duplicate product ID, lands in the catch.
    ''' </summary>
    Private Sub Btn_Add_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Add.Click
        Try

            Dim data As New TordeVio.SSDataCompact(My.Forms.Main.GetDatabaseFile(), My.Forms.Main.GetBlankDatabaseFile())
            Dim checkDT As New DataTable
            ' Single quotes in the ID are doubled before the ID is spliced into the query text.
            ' The branch SelectedValue is inserted as it is.
            data.SelectCommand = StringResources.GetString(1040311549) & Replace(Me.Txt_ID_Sale.Text, "'", "''") & StringResources.GetString(1040316653) & Me.Cmb_Branch_Sale.SelectedValue & StringResources.GetString(1040316661)
            checkDT = data.GetData(checkDT, False)

            'Check to see if the product exists
            If (Me.Txt_Price_Sale.Text = String.Empty) Then
                LicenseManager.ShowXmlMessage(332, MsgBoxStyle.Exclamation)
                Exit Sub
            ElseIf (checkDT.Rows.Count = 0) Then
                LicenseManager.ShowXmlMessage(338, MsgBoxStyle.Exclamation)
                Exit Sub

            ElseIf (CInt(Me.Txt_Units_Sale.Text) > CInt(checkDT.Rows.Item(0).Item(StringResources.GetString(1040317305)))) Then 'Check to see if units is lower than or equal to units in stock
                MsgBox(StringResources.GetString(1040311339) & System.Environment.NewLine & StringResources.GetString(1040311416) & checkDT.Rows.Item(0).Item(StringResources.GetString(1040317305)) & StringResources.GetString(1040311685), MsgBoxStyle.Exclamation, System.Windows.Forms.Application.ProductName)
                Exit Sub

            End If

            'Check Whether The State is new or edit
            Select Case Me.Btn_Add.Text
                ' Insert path: a new row with a fresh Guid and the picker's date with its time
                ' part dropped.
                Case StringResources.GetString(1040288287)
                    Dim rDR As DataRow
                    rDR = Me.SaleDT.NewRow
                    rDR(StringResources.GetString(1040318219)) = Guid.NewGuid
                    rDR(StringResources.GetString(1040317282)) = Me.DT_Date_Sale.Value.Date
                    rDR(StringResources.GetString(1040318208)) = Me.Txt_ID_Sale.Text
                    rDR(StringResources.GetString(1040311437)) = Me.Cmb_Name_Sale.Text
                    rDR(StringResources.GetString(1040317276)) = Me.Txt_Desc_Sale.Text
                    ' This fixed resource string is the same value MultiData_BeforeUpdate passes
                    ' to ApplyStockAdjustment.
                    rDR(StringResources.GetString(1040317218)) = StringResources.GetString(1040311448)
                    rDR(StringResources.GetString(1040317305)) = Me.Txt_Units_Sale.Text
                    rDR(StringResources.GetString(1040318283)) = Me.Txt_Price_Sale.Text
                    ' The line value is computed in Decimal, for example price 2.50 times units 4
                    ' gives 10.00. After Rows.Add it is added to Txt_Value; since one operand is
                    ' numeric, + adds rather than concatenates. Rows.Add throws if the product ID
                    ' is already in SaleDT, because of the unique constraint set up in Load.
                    rDR(StringResources.GetString(1040311467)) = CDec(Me.Txt_Price_Sale.Text) * CDec(Me.Txt_Units_Sale.Text)
                    rDR(StringResources.GetString(1040316946)) = Me.Cmb_Branch_Sale.SelectedValue

                    'Add Row
                    Me.SaleDT.Rows.Add(rDR)

                    'Increment value
                    Me.Txt_Value.Text = Me.Txt_Value.Text + rDR.Item(StringResources.GetString(1040311467))

                    ' Back to grid mode after a successful insert.
                    Me.SP_Input.Enabled = False
                    Me.Btn_Edit.Enabled = True
                    Me.Btn_Delete.Enabled = True
                    Me.Btn_Add.Enabled = False
                    Me.Btn_New.Enabled = True
                    Me.Btn_Record.Enabled = True
                    Me.DG_Sale.Enabled = True

                ' Update path: writes the inputs into the selected grid row, whose cells update
                ' SaleDT through binding, and gives the row a new Guid. The total is corrected by
                ' subtracting the old line value before recomputing it and adding the new one. For
                ' example, total 30 with an old line of 10, re-entered as price 3 times units 5,
                ' gives 30 - 10 + 15 = 35.
                Case StringResources.GetString(1040288544)
                    'Update Selected Row
                    Dim NewSaleRow As DataGridViewRow = Me.DG_Sale.SelectedRows(0)

                    'Change Values
                    NewSaleRow.Cells(StringResources.GetString(1040318219)).Value = Guid.NewGuid
                    NewSaleRow.Cells(StringResources.GetString(1040317282)).Value = Me.DT_Date_Sale.Value.Date
                    NewSaleRow.Cells(StringResources.GetString(1040318208)).Value = Me.Txt_ID_Sale.Text
                    NewSaleRow.Cells(StringResources.GetString(1040311437)).Value = Me.Cmb_Name_Sale.Text
                    NewSaleRow.Cells(StringResources.GetString(1040317276)).Value = Me.Txt_Desc_Sale.Text
                    NewSaleRow.Cells(StringResources.GetString(1040317218)).Value = StringResources.GetString(1040311448)
                    NewSaleRow.Cells(StringResources.GetString(1040317305)).Value = Me.Txt_Units_Sale.Text
                    NewSaleRow.Cells(StringResources.GetString(1040318283)).Value = Me.Txt_Price_Sale.Text

                    'Subtract old value from total
                    Me.Txt_Value.Text = Me.Txt_Value.Text - NewSaleRow.Cells(StringResources.GetString(1040311467)).Value

                    'Get new value
                    NewSaleRow.Cells(StringResources.GetString(1040311467)).Value = CDec(Me.Txt_Price_Sale.Text) * CDec(Me.Txt_Units_Sale.Text)

                    'Increment with new value
                    Me.Txt_Value.Text = Me.Txt_Value.Text + NewSaleRow.Cells(StringResources.GetString(1040311467)).Value

                    ' The branch is written last, after the total has been adjusted.
                    NewSaleRow.Cells(StringResources.GetString(1040316946)).Value = Me.Cmb_Branch_Sale.SelectedValue

                    ' Back to grid mode after a successful update.
                    Me.SP_Input.Enabled = False
                    Me.Btn_Edit.Enabled = True
                    Me.Btn_Delete.Enabled = True
                    Me.Btn_Add.Enabled = False
                    Me.Btn_New.Enabled = True
                    Me.Btn_Record.Enabled = True
                    Me.DG_Sale.Enabled = True

            End Select

            'Update Button
            Me.Btn_Add.Text = StringResources.GetString(1040288287)

        Catch ex As Exception
            ' The form stays in input mode so the entry can be corrected. The caption is not reset
            ' here, so a failed update remains an update on the next click.
            LicenseManager.ShowXmlMessage(337, MsgBoxStyle.Exclamation)
            'Controls
            Me.SP_Input.Enabled = True
            Me.Btn_Edit.Enabled = False
            Me.Btn_Delete.Enabled = False
            Me.Btn_Add.Enabled = True
            Me.Btn_New.Enabled = False
            Me.Btn_Record.Enabled = False
            Me.DG_Sale.Enabled = False
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Loads the first selected grid row into the input controls and sets Add's caption to the
    ''' update caption. The controls switch only if the load succeeds.
    ''' </summary>
    Private Sub Btn_Edit_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Edit.Click
        Try

            'Check User Permissions
            If My.Forms.Main.GetSettings().Filter = StringResources.GetString(1040318345) Then
                If My.Forms.Main.GetPermissions().CanReverse = False Or My.Forms.Main.GetPermissions().CanEdit = False Then
                    LicenseManager.ShowXmlMessage(108, MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            End If

            If Me.DG_Sale.SelectedRows.Count = 0 Then
                LicenseManager.ShowXmlMessage(308, MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            'Variables
            Dim SaleRow As DataGridViewRow = Me.DG_Sale.SelectedRows(0)

            Me.Cmb_Branch_Sale.SelectedValue = SaleRow.Cells(StringResources.GetString(1040316946)).Value
            ' Setting the ID triggers the catalogue lookup in Txt_ID_Sale_TextChanged; the saved
            ' description, price and name assigned below then replace what that lookup filled in.
            Me.Txt_ID_Sale.Text = SaleRow.Cells(StringResources.GetString(1040318208)).Value
            Me.Txt_Desc_Sale.Text = SaleRow.Cells(StringResources.GetString(1040317276)).Value
            Me.DT_Date_Sale.Value = CDate(SaleRow.Cells(StringResources.GetString(1040317282)).Value)
            Me.Txt_Units_Sale.Text = SaleRow.Cells(StringResources.GetString(1040317305)).Value
            Me.Txt_Price_Sale.Text = SaleRow.Cells(StringResources.GetString(1040318283)).Value
            Me.txt_Sale_Value.Text = SaleRow.Cells(StringResources.GetString(1040311467)).Value
            Me.Cmb_Name_Sale.Text = SaleRow.Cells(StringResources.GetString(1040311437)).Value

        Catch ex As Exception
            LicenseManager.ShowXmlMessage(109, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try

        Me.SP_Input.Enabled = True
        Me.Btn_Edit.Enabled = False
        Me.Btn_Delete.Enabled = False
        Me.Btn_Add.Enabled = True

        Me.Btn_New.Enabled = False
        Me.Btn_Record.Enabled = False

        ' Btn_Add_Click reads this caption to choose its update branch.
        Me.Btn_Add.Text = StringResources.GetString(1040288544)
        Me.DG_Sale.Enabled = False
    End Sub

    ''' <summary>
    ''' Subtracts the selected line's value from the total, then removes the row through the bound
    ''' grid, which takes it out of SaleDT before anything is recorded.
    ''' </summary>
    Private Sub Btn_Delete_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Delete.Click
        Try

            'Check User Permissions
            If My.Forms.Main.GetSettings().Filter = StringResources.GetString(1040318345) Then
                ' Deleting requires CanRefund when the Filter setting matches.
                If My.Forms.Main.GetPermissions().CanRefund = False Then
                    LicenseManager.ShowXmlMessage(108, MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            End If

            If Me.DG_Sale.SelectedRows.Count = 0 Then
                LicenseManager.ShowXmlMessage(308, MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            ' The value is read before Rows.Remove, because the row's cells are no longer
            ' available once it is removed.
            Dim MainDeleteRow As DataGridViewRow = Me.DG_Sale.SelectedRows(0)
            'Decrement items
            Me.Txt_Value.Text = Me.Txt_Value.Text - MainDeleteRow.Cells(StringResources.GetString(1040311467)).Value
            'Remove Item
            Me.DG_Sale.Rows.Remove(MainDeleteRow)
        Catch ex As Exception
            LicenseManager.ShowXmlMessage(110, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Writes all pending lines in one transaction. With an empty grid it just closes the form. On
    ''' any failure it rolls back, shows a message and closes.
    ''' </summary>
    Private Sub Btn_Record_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Record.Click
        Try
            'check for conflicts
            If Me.DG_Sale.Rows.Count > 0 Then
                'Start Transaction
                Me.MultiData.SelectCommand = StringResources.GetString(1040288561)
                ' SelectCommand is set before BeginTransaction and Update are called on the same
                ' object.
                Me.MultiData.BeginTransaction()
                'Assign Transaction variables to global variables so that changes can be rolled back if ex occurs
                My.Forms.Main.Connection = Me.MultiData.Connection
                ' Publishing the connection and transaction on Main lets MultiData_BeforeUpdate's
                ' stock adjustment and log writes join this transaction, so a rollback undoes them
                ' too.
                My.Forms.Main.ActiveTransaction = Me.MultiData.Transaction
                My.Forms.Main.InTransaction = True

                ' Raises MultiData_BeforeUpdate for each row, and that handler sets MultiState.
                Me.MultiData.Update(Me.SaleDT)

                ' Errors reported by the data object roll back everything and close the form.
                If Me.MultiData.Errors.HasErrors() Then
                    LicenseManager.ShowXmlMessage(106, MsgBoxStyle.Exclamation)
                    'End Transaction
                    Me.MultiData.EndTransaction(False)
                    My.Forms.Main.InTransaction = False

                    'Close Form
                    Me.Close()
                    Exit Sub
                End If

                ' A False MultiState means a stock adjustment failed, so the whole batch is rolled
                ' back.
                If Me.MultiState = False Then
                    LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                    'End Transaction
                    Me.MultiData.EndTransaction(False)
                    My.Forms.Main.InTransaction = False

                    'Close Form
                    Me.Close()
                    Exit Sub
                End If
                ' The commit is reached only when both checks above pass.
                Me.MultiData.EndTransaction(True)
                'Reset Transaction State 
                My.Forms.Main.InTransaction = False
            End If
            Me.Close()
        Catch ex As Exception
            ' Any exception after BeginTransaction rolls back and clears Main's transaction flag.
            LicenseManager.ShowXmlMessage(106, MsgBoxStyle.Exclamation)
            'End Transaction
            Me.MultiData.EndTransaction(False)
            My.Forms.Main.InTransaction = False

            'Close Form
            Me.Close()
        End Try

        'Reload Form
        If My.Forms.Main.CurrentTab.Name = StringResources.GetString(1040305697) Then
            ' Runs after every path that did not Exit Sub. When the resource-named tab is current,
            ' Main's table is requeried and rebound so the recorded lines appear.
            My.Forms.Main.DataTable = My.Forms.Main.DataStore.Requery(My.Forms.Main.DataTable)
            My.Forms.Main.RecordView.Table = My.Forms.Main.DataTable
            My.Forms.Main.TransactionGrid.DataSource = My.Forms.Main.RecordView
        End If
    End Sub

    ''' <summary>
    ''' Runs before MultiData writes each row. It adjusts stock for the row and records the result
    ''' in MultiState. When the Title setting matches, it also writes a log entry inside the active
    ''' transaction.
    ''' </summary>
    Private Sub MultiData_BeforeUpdate(ByVal sender As Object, ByVal e As System.Data.SqlServerCe.SqlCeRowUpdatingEventArgs) Handles MultiData.BeforeUpdate
        'Varibles
        Dim cDR As DataRow = e.Row
        ' The units and branch reads sit outside the Try, so a conversion failure there is not
        ' caught by this handler.
        Dim UnitsSale As Integer = Nothing
        Dim BranchSale As String = String.Empty
        'Get Values
        UnitsSale = cDR.Item(StringResources.GetString(1040317305))
        BranchSale = cDR.Item(StringResources.GetString(1040316946))
        Try


            ' The row's units and branch, the fixed resource string also stored in the row by Add,
            ' and Main's active transaction are passed in. The Boolean result decides whether this
            ' row and the rest go ahead.
            Me.MultiState = LicenseManager.ApplyStockAdjustment(cDR, UnitsSale, BranchSale, StringResources.GetString(1040311448), My.Forms.Main.ActiveTransaction, True, String.Empty)

            If Not Me.MultiState Then

                ' The second assignment replaces the first, so the status ends as
                ' SkipAllRemainingRows. No later row is written, and MultiState stays False for
                ' Btn_Record_Click.
                e.Status = UpdateStatus.ErrorsOccurred
                e.Status = UpdateStatus.SkipAllRemainingRows
                Exit Sub
            End If

        Catch ex As Exception
            Me.MultiState = False
            e.Status = UpdateStatus.SkipAllRemainingRows
            Exit Sub
        End Try

        'Check User Permissions
        Dim checkDT As DataTable
        Dim checkData As TordeVio.SSDataCompact
        ' Logging happens only when the settings Title equals the resource value used elsewhere
        ' for permission checks.
        If My.Forms.Main.GetSettings().Title = StringResources.GetString(1040318345) Then
            'Instantiate objects
            checkDT = New DataTable
            checkData = New TordeVio.SSDataCompact(My.Forms.Main.GetDatabaseFile(), My.Forms.Main.GetBlankDatabaseFile())
            Dim Limit As New TordeVio.SSResultLimitValues
            checkData.SelectCommand = StringResources.GetString(1040316417)
            ' The fetch is limited to one record from the resource-named source table.
            Limit.RecordSize = 1
            Limit.SourceTable = StringResources.GetString(1040316457)
            checkData.FetchLimit = Limit

            ' During Btn_Record_Click InTransaction is True, so the log read and write share the
            ' sale's transaction and roll back with it.
            If My.Forms.Main.InTransaction Then
                checkData.Transaction = My.Forms.Main.ActiveTransaction
                checkData.SetTransaction(My.Forms.Main.Connection)
            End If

            checkDT = checkData.GetData(checkDT, True)
            'Check for Errors
            If checkData.Errors.HasErrors Then
                LicenseManager.ShowXmlMessage(111, MsgBoxStyle.Exclamation)
                ' These exits leave e.Status unchanged, so the sale row is still written even
                ' though logging stopped.
                Exit Sub
            End If

            ' The column that Add fills with a new Guid is excluded for this PerformLog call only;
            ' the list is cleared right after the call.
            My.Forms.Main.Log.ExceptionColumns.Add(StringResources.GetString(1040318219))

            ' The permission user name is used, or a fixed resource string when the name is blank.
            If Not My.Forms.Main.GetPermissions().UserName = String.Empty Then
                My.Forms.Main.Log.PerformLog(e.Row, e, My.Forms.Main.GetPermissions().UserName, e.Row.Table.TableName, checkDT)
            Else
                My.Forms.Main.Log.PerformLog(e.Row, e, StringResources.GetString(1040316494), e.Row.Table.TableName, checkDT)
            End If
            'Get out all exceptions
            My.Forms.Main.Log.ExceptionColumns.Clear()

            If My.Forms.Main.Log.Errors.HasErrors Then
                LicenseManager.ShowXmlMessage(111, MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            ' Saves checkDT, the table PerformLog received.
            checkData.Update(checkDT)

            If checkData.Errors.HasErrors Then
                LicenseManager.ShowXmlMessage(111, MsgBoxStyle.Exclamation)
                Exit Sub
            End If

        End If

    End Sub

    Private Sub Txt_ID_Sale_LostFocus(sender As System.Object, e As System.EventArgs) Handles Txt_ID_Sale.LostFocus

    End Sub

    ''' <summary>
    ''' Fires on every change to the ID, including changes made by code. It looks up the product and
    ''' fills name, description, price and picture. If no product matches, Rows(0) throws, the catch
    ''' swallows it, and the fields keep their old values.
    ''' </summary>
    Private Sub Txt_ID_Sale_TextChanged(sender As System.Object, e As System.EventArgs) Handles Txt_ID_Sale.TextChanged
        Try
            ' Same quote doubling as in Btn_Add_Click before the ID is spliced into the query.
            Me.CategoryData.SelectCommand = (StringResources.GetString(1040311480) & Replace(Me.Txt_ID_Sale.Text, "'", "''") & StringResources.GetString(1040316661))
            Me.CategoryDT = Me.CategoryData.GetData(Me.CategoryDT, False)

            'Change Name
            If (Me.Cmb_Name_Sale.Text <> Me.CategoryDT.Rows(0).Item(StringResources.GetString(1040315198))) Then
                ' The name is set only when it differs from the combo text.
                Me.Cmb_Name_Sale.Text = Me.CategoryDT.Rows(0).Item(StringResources.GetString(1040315198))
            End If

            Me.Txt_Desc_Sale.Text = Me.CategoryDT.Rows(0).Item(StringResources.GetString(1040318225))
            Me.Txt_Price_Sale.Text = Me.CategoryDT.Rows(0).Item(StringResources.GetString(1040318283))

            'Image
            Try
                Dim ms As New System.IO.MemoryStream
                ' The image column is read into the memory stream. The picture comes from the
                ' stream only when the read reported no errors and returned bytes; otherwise the
                ' template file is shown.
                My.Forms.Main.DataStore.ReadBLOB(Me.CategoryDT.Rows(0), StringResources.GetString(1040318303), ms)
                If (My.Forms.Main.DataStore.Errors.HasErrors = False And ms.Length <> 0) Then
                    Me.PB_Company.Image = Image.FromStream(ms)
                Else
                    Me.PB_Company.ImageLocation = My.Forms.Main.GetTemplatesFolder() & StringResources.GetString(1040315323)
                End If
            Catch ex As Exception
            End Try
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the product by the chosen name and syncs the ID. Setting Txt_ID_Sale raises
    ''' Txt_ID_Sale_TextChanged, which refills CategoryDT and the price, so the description below
    ''' may come from that refilled table.
    ''' </summary>
    Private Sub Cmb_Name_Sale_DropDownClosed(sender As System.Object, e As System.EventArgs) Handles Cmb_Name_Sale.DropDownClosed
        Try
            Me.CategoryData.SelectCommand = StringResources.GetString(1040311755) & Replace(Me.Cmb_Name_Sale.Text, "'", "''") & StringResources.GetString(1040316661)
            Me.CategoryDT = Me.CategoryData.GetData(Me.CategoryDT, False)

            'Change Product
            If (Me.Txt_ID_Sale.Text <> Me.CategoryDT.Rows(0).Item(StringResources.GetString(1040318208))) Then
                Me.Txt_ID_Sale.Text = Me.CategoryDT.Rows(0).Item(StringResources.GetString(1040318208))
            End If

            Me.Txt_Desc_Sale.Text = Me.CategoryDT.Rows(0).Item(StringResources.GetString(1040318225))

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shared by the units and price boxes. Negative values and text that cannot convert to
    ''' Integer, such as letters, are rejected and focus stays in the box. A fractional price like
    ''' 2.5 converts with rounding rather than failing.
    ''' </summary>
    Private Sub Txt_Units_Sale_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles Txt_Units_Sale.Validating, Txt_Price_Sale.Validating
        Dim txt_Temp As TextBox = CType(sender, TextBox)
        If Not txt_Temp.Enabled Then Exit Sub 'Mono validates every box on closing, the disabled ones too

        Try
            Dim val As Integer = txt_Temp.Text
            If (val < 0) Then
                LicenseManager.ShowXmlMessage(331, MsgBoxStyle.Exclamation)
                e.Cancel = True
            End If
        Catch ex As Exception
            LicenseManager.ShowXmlMessage(331, MsgBoxStyle.Exclamation)
            e.Cancel = True
        End Try
    End Sub

    Private Sub txt_tender_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_tender.TextChanged
        Try
            ' Change is shown only when the tendered amount exceeds the total, rounded to two
            ' places; for example, tender 50 against total 37.456 shows 12.54. A smaller tender,
            ' or text that cannot convert, shows the resource default.
            If (CDbl(Me.txt_tender.Text) > CDbl(Me.Txt_Value.Text)) Then
                Me.txt_change.Text = Math.Round(CDbl(Me.txt_tender.Text) - CDbl(Me.Txt_Value.Text), 2)
            Else
                Me.txt_change.Text = StringResources.GetString(1040305394)
            End If
        Catch ex As Exception
            Me.txt_change.Text = StringResources.GetString(1040305394)
        End Try
    End Sub

    Private Sub DG_Sale_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG_Sale.CellContentClick

    End Sub

    ''' <summary>
    ''' Keeps focus in the ID box when a non-empty ID has no matching product. Exceptions, such as a
    ''' failed query, are swallowed, so focus is allowed to move.
    ''' </summary>
    Private Sub Txt_ID_Sale_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles Txt_ID_Sale.Validating
        Try
            Dim ProductData As New TordeVio.SSDataCompact(My.Forms.Main.GetDatabaseFile(), My.Forms.Main.GetBlankDatabaseFile())
            Dim PriceDT As New DataTable
            Dim txtTemp As TextBox = CType(sender, TextBox)

            'Check to see if product exists
            If (txtTemp.Text <> String.Empty And txtTemp.Enabled) Then
                ProductData.SelectCommand = StringResources.GetString(1040311480) & Replace(Me.Txt_ID_Sale.Text, "'", "''") & StringResources.GetString(1040316661)
                PriceDT = ProductData.GetData(PriceDT, False)

                If (PriceDT.Rows.Count < 1) Then
                    LicenseManager.ShowXmlMessage(318, MsgBoxStyle.Exclamation)
                    e.Cancel = True
                End If

            End If

        Catch ex As Exception
        End Try
    End Sub
End Class
