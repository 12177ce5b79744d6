' Collects product returns as negative-valued rows in an in-memory Transactions table bound to
' SaleGrid, then writes them to the database in one transaction. New, Edit or a grid double-click
' open the input panel. AddButton then inserts or updates a row depending on its caption, and
' Delete removes a row, each keeping the running total in ValueTextBox in step. RecordButton_Click
' opens a transaction, shares it with Main, and calls Update, which raises Multidata_BeforeUpdate
' for each row to adjust stock and, optionally, write a log entry in that same transaction. A
' failed stock adjustment is reported back through the Retvalue field so the whole save is rolled
' back, while lookups on the code and name inputs fill the other fields from the Sales table.
Option Explicit On

Imports TordeVio
Imports System.Data.SqlServerCe
Public Class Returns
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
    Private ReadOnly _General As Main = My.Forms.Main
    ''' <summary>
    ''' Declared WithEvents so that calling Update on this object raises BeforeUpdate, which
    ''' Multidata_BeforeUpdate handles; RecordButton_Click uses it to write ItmDT inside its
    ''' transaction.
    ''' </summary>
    Private WithEvents Multidata As New SSDataCompact(_General.GetDatabaseFile(), _General.GetBlankDatabaseFile())
    ''' <summary>
    ''' Holds the pending return rows shown in SaleGrid; nothing reaches the database until
    ''' RecordButton_Click passes this table to Multidata.Update.
    ''' </summary>
    Private ItmDT As DataTable = New MainDataSet.TransactionsDataTable
    ''' <summary>
    ''' Starts False and is set by Multidata_BeforeUpdate; RecordButton_Click reads it after Update,
    ''' so it reflects the last row that was processed.
    ''' </summary>
    Private Retvalue As Boolean
    ''' <summary>
    ''' Shared by the code and name lookups, which both overwrite its SelectCommand and refill
    ''' AdditionTable before reading row 0.
    ''' </summary>
    Private Addition As New SSDataCompact(_General.GetDatabaseFile(), _General.GetBlankDatabaseFile())
    Private AdditionTable As New DataTable


    Private Sub Btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Disposing on close means a closed instance cannot be shown again, so each use needs a new
    ''' form.
    ''' </summary>
    Private Sub Returns_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dispose()
    End Sub

    ''' <summary>
    ''' Every failure in Load is ignored, so a missing table leaves the combo boxes empty while the
    ''' form still opens.
    ''' </summary>
    Private Sub Returns_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Me.SaleGrid.DataSource = ItmDT
            ValueTextBox.Text = "0"
            ' Makes Reference_Code unique among pending rows, so adding a second return with the
            ' same code throws in AddButton_Click, which catches it and leaves the panel open for
            ' correction. The constraint is only named Item_ID; it covers Reference_Code.
            Dim Cons As New UniqueConstraint("Item_ID", New DataColumn() _
                               {Me.ItmDT.Columns("Reference_Code")})
            ItmDT.Constraints.Add(Cons)
            Try
                ' SourcePath is parsed as an ARGB integer for the gradient colours, and is applied
                ' only when it differs from Main's task panel start colour. Because And evaluates
                ' both operands, an empty setting still reaches CInt, which throws, so the catch
                ' picks WhiteSmoke; a non-numeric value ends the same way.
                If _General.GetSettings().SourcePath <> String.Empty And _
                _General.TaskPanel.StartColor <> Color.FromArgb(CInt(_General.GetSettings().SourcePath)) Then
                    Me.InputPanel.StartColor = Color.FromArgb(CInt(_General.GetSettings().SourcePath))
                    Me.ControlsPanel.EndColor = Color.FromArgb(CInt(_General.GetSettings().SourcePath))

                End If
            Catch exp As Exception
                Me.InputPanel.StartColor = Color.WhiteSmoke
                Me.ControlsPanel.EndColor = Color.WhiteSmoke
            End Try
            Try
                ' Same scheme for the other gradient end: the colour comes from TargetPath and is
                ' compared with Main's end colour, falling back to Silver.
                If _General.GetSettings().TargetPath <> String.Empty And _
                _General.TaskPanel.EndColor <> Color.FromArgb(CInt(_General.GetSettings().TargetPath)) Then
                    Me.InputPanel.EndColor = Color.FromArgb(CInt(_General.GetSettings().TargetPath))
                    Me.ControlsPanel.StartColor = Color.FromArgb(CInt(_General.GetSettings().TargetPath))
                End If
            Catch exp As Exception
                Me.InputPanel.EndColor = Color.Silver
                Me.ControlsPanel.StartColor = Color.Silver
            End Try
            Me.InputPanel.Refresh()
            Me.ControlsPanel.Refresh()
            ' Branch choices come from DB_Names, showing DB_Display_Name while SelectedValue
            ' yields DB_Real_Name, which is what each row stores in its Item_ID column.
            Dim ComdSS As New SSDataCompact(_General.GetDatabaseFile(), _General.GetBlankDatabaseFile())
            Dim Branches As New DataTable
            Dim ItemNames As New DataTable
            ComdSS.SelectCommand = "SELECT DB_Display_Name, DB_Real_Name FROM DB_Names"
            Branches = ComdSS.GetData(Branches, False)
            Me.BranchComboBox.DataSource = Branches
            Me.BranchComboBox.DisplayMember = "DB_Display_Name"
            Me.BranchComboBox.ValueMember = "DB_Real_Name"
            ' Only the display names of Item_List are loaded; the matching code is found later by
            ' NameComboBox_DropDownClosed.
            ComdSS.SelectCommand = "SELECT DB_Display_Name FROM Item_List"
            ItemNames = ComdSS.GetData(ItemNames, False)
            Me.NameComboBox.DataSource = ItemNames
            Me.NameComboBox.DisplayMember = "DB_Display_Name"

        Catch exp As Exception
            'Dont do anything just  continue and  fill it by  your self
        End Try

    End Sub

    Private Sub SaleGrid_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles SaleGrid.CellDoubleClick
        Try


            ' Permission checks apply only when the Filter setting is the exact string True, and
            ' then both CanReverse and CanEdit are required.
            If _General.GetSettings().Filter = "True" Then
                If Not _General.GetPermissions().CanReverse Or Not _General.GetPermissions().CanEdit Then
                    LicenseManager.ShowXmlMessage(108, MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            End If
            If Me.SaleGrid.SelectedRows.Count = 0 Then

                LicenseManager.ShowXmlMessage(308, MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' Loads the selected row back into the inputs the same way EditButton_Click does; any
            ' cast failure, such as a null date, shows message 109 and leaves the form in browse
            ' mode.
            Dim Gr As DataGridViewRow = Me.SaleGrid.SelectedRows(0)
            Me.BranchComboBox.SelectedValue = Gr.Cells("Item_ID").Value
            Me.IdTextBox.Text = CStr(Gr.Cells("Reference_Code").Value)
            Me.DescriptionTextBox.Text = CStr(Gr.Cells("Desc_Sales").Value)
            Me.SaleDatePicker.Value = CDate(Gr.Cells("Get_Date").Value)
            Me.UnitsTextBox.Text = CStr(Gr.Cells("Units_Sales").Value)
            Me.PriceTextBox.Text = CStr(Gr.Cells("Price_Sales").Value)
            ' Rows store returns as negative values, so negating shows them positive: a row with
            ' Value_Sales -15 displays 15.
            Me.SaleValueLabel.Text = CStr(-Gr.Cells("Value_Sales").Value)
            Me.NameComboBox.Text = CStr(Gr.Cells("List_Name").Value)
        Catch exp As Exception
            LicenseManager.ShowXmlMessage(109, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
        ' Enters input mode: only AddButton stays active, and the grid is locked so the selected
        ' row cannot change before the update is applied. The update caption makes AddButton_Click
        ' overwrite that row instead of appending one.
        InputPanel.Enabled = True
        EditButton.Enabled = False
        Btn_Delete.Enabled = False
        AddButton.Enabled = True
        NewButton.Enabled = False
        RecordButton.Enabled = False
        AddButton.Text = "تحديث"
        SaleGrid.Enabled = False

    End Sub

    Private Sub NewButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewButton.Click
        Try
            If _General.GetSettings().Filter = "True" Then

                If Not _General.GetPermissions().CanSubmit Or Not _General.GetPermissions().CanEdit Then
                    LicenseManager.ShowXmlMessage(108, MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            End If

            ' Resets the inputs to one unit at price zero and enters input mode. It relies on
            ' AddButton_Click having reset the caption after the last update; NewButton is
            ' disabled while an update is pending.
            InputPanel.Enabled = True
            Me.IdTextBox.Text = String.Empty
            Me.DescriptionTextBox.Text = String.Empty
            Me.PriceTextBox.Text = "0"
            Me.SaleValueLabel.Text = "0"
            Me.UnitsTextBox.Text = "1"
            Me.EditButton.Enabled = False
            Me.Btn_Delete.Enabled = False
            Me.AddButton.Enabled = True
            Me.NewButton.Enabled = False
            Me.RecordButton.Enabled = False
            Me.SaleGrid.Enabled = False
        Catch exp As Exception
            ' On failure the form returns to browse mode with the panel closed.
            LicenseManager.ShowXmlMessage(118, MsgBoxStyle.Exclamation)
            InputPanel.Enabled = False
            Me.EditButton.Enabled = True
            Me.Btn_Delete.Enabled = True
            Me.AddButton.Enabled = False
            Me.NewButton.Enabled = True
            Me.RecordButton.Enabled = True
            Me.SaleGrid.Enabled = True
        End Try
    End Sub

    Private Sub AddButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton.Click
        Try
            ' The caption chooses the mode: the update caption set by EditButton_Click or a grid
            ' double-click edits the selected row, and the other caption appends a new row. A
            ' caption matching neither case only resets the caption.
            Select Case Me.AddButton.Text

                Case "اضافة"

                    Dim DR As DataRow = Me.ItmDT.NewRow
                    ' Each pending row gets a fresh GUID key and is flagged as a return, and
                    ' Item_ID takes the chosen branch's DB_Real_Name.
                    DR("Record_ID") = Guid.NewGuid
                    DR("Get_Date") = Me.SaleDatePicker.Value.Date
                    DR("Reference_Code") = Me.IdTextBox.Text
                    DR("List_Name") = Me.NameComboBox.Text
                    DR("Desc_Sales") = Me.DescriptionTextBox.Text
                    DR("Flag") = "Return"
                    DR("Units_Sales") = Me.UnitsTextBox.Text
                    DR("Price_Sales") = Me.PriceTextBox.Text
                    ' Returns are stored negative: a price of 5 and 3 units give Value_Sales -15.
                    ' CDec throws on non-numeric text, which the catch reports while staying in
                    ' input mode.
                    DR("Value_Sales") = -(CDec(PriceTextBox.Text) * CDec(UnitsTextBox.Text))
                    DR("Item_ID") = Me.BranchComboBox.SelectedValue
                    Me.ItmDT.Rows.Add(DR)
                    'Add the value of the new row to the total
                    With Me.ValueTextBox
                        ' With Option Strict off, + between the text and a decimal adds
                        ' numerically rather than concatenating, so a total of -25 plus a row of
                        ' -15 becomes -40.
                        .Text = CStr((.Text + DR("Value_Sales")))
                    End With

                    ' Back to browse mode: the panel closes, and the grid, New, Edit, Delete and
                    ' Record are available again.
                    InputPanel.Enabled = False
                    Me.EditButton.Enabled = True
                    Me.Btn_Delete.Enabled = True
                    Me.AddButton.Enabled = False
                    Me.NewButton.Enabled = True
                    Me.RecordButton.Enabled = True
                    Me.SaleGrid.Enabled = True
                Case "تحديث"

                    ' The grid was disabled while editing, so the selected row is still the one
                    ' loaded into the inputs; because the grid is bound to ItmDT, writing its
                    ' cells changes the pending DataRow.
                    With Me.SaleGrid.SelectedRows(0)

                        ' The row receives a new GUID on every update, not only on insert.
                        .Cells("Record_ID").Value = Guid.NewGuid
                        .Cells("Get_Date").Value = Me.SaleDatePicker.Value.Date
                        .Cells("Reference_Code").Value = Me.IdTextBox.Text
                        .Cells("List_Name").Value = Me.NameComboBox.Text
                        .Cells("Desc_Sales").Value = Me.DescriptionTextBox.Text
                        .Cells("Flag").Value = "Return"
                        .Cells("Units_Sales").Value = Me.UnitsTextBox.Text
                        .Cells("Price_Sales").Value = Me.PriceTextBox.Text
                        'Remove the old value of the row from the total
                        Me.ValueTextBox.Text = CStr((Me.ValueTextBox.Text - .Cells("Value_Sales").Value))
                        ' The total is adjusted in three steps so it stays equal to the sum of the
                        ' rows. With a total of -25 and an old value of -15, removing gives -10; a
                        ' new price of 5 by 4 units gives -20, and the total becomes -30.
                        .Cells("Value_Sales").Value = -(CDec(PriceTextBox.Text) * CDec(UnitsTextBox.Text))
                        Me.ValueTextBox.Text = CStr((Me.ValueTextBox.Text + .Cells("Value_Sales").Value))
                        .Cells("Item_ID").Value = Me.BranchComboBox.SelectedValue
                    End With

                    InputPanel.Enabled = False
                    Me.EditButton.Enabled = True
                    Me.Btn_Delete.Enabled = True
                    Me.AddButton.Enabled = False
                    Me.NewButton.Enabled = True
                    Me.RecordButton.Enabled = True
                    Me.SaleGrid.Enabled = True
            End Select
            ' Reached only when no exception occurred, so a failed update keeps the update caption
            ' and stays in input mode for another attempt.
            Me.AddButton.Text = "اضافة"
        Catch exp As Exception
            ' The catch reopens input mode so the entered values can be corrected and submitted
            ' again.
            LicenseManager.ShowXmlMessage(337, MsgBoxStyle.Exclamation)

            InputPanel.Enabled = True
            Me.EditButton.Enabled = False
            Me.Btn_Delete.Enabled = False
            Me.AddButton.Enabled = True
            Me.NewButton.Enabled = False
            Me.RecordButton.Enabled = False
            Me.SaleGrid.Enabled = False
        End Try
    End Sub

    Private Sub EditButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditButton.Click
        Try
            ' Mirrors SaleGrid_CellDoubleClick: the same permission rule, the same loading of the
            ' selected row, and the same switch into update mode.
            If _General.GetSettings().Filter = "True" Then
                If Not _General.GetPermissions().CanReverse Or Not _General.GetPermissions().CanEdit Then
                    LicenseManager.ShowXmlMessage(108, MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            End If


            If Me.SaleGrid.SelectedRows.Count = 0 Then
                LicenseManager.ShowXmlMessage(308, MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Dim Gr As DataGridViewRow = Me.SaleGrid.SelectedRows(0)
            Me.BranchComboBox.SelectedValue = Gr.Cells("Item_ID").Value
            Me.IdTextBox.Text = CStr(Gr.Cells("Reference_Code").Value)
            Me.DescriptionTextBox.Text = CStr(Gr.Cells("Desc_Sales").Value)
            Me.SaleDatePicker.Value = CDate(Gr.Cells("Get_Date").Value)
            Me.UnitsTextBox.Text = CStr(Gr.Cells("Units_Sales").Value)
            Me.PriceTextBox.Text = CStr(Gr.Cells("Price_Sales").Value)
            Me.SaleValueLabel.Text = CStr(-Gr.Cells("Value_Sales").Value)
            Me.NameComboBox.Text = CStr(Gr.Cells("List_Name").Value)
        Catch exp As Exception
            LicenseManager.ShowXmlMessage(109, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try

        Me.InputPanel.Enabled = True

        Me.EditButton.Enabled = False
        Me.Btn_Delete.Enabled = False
        Me.AddButton.Enabled = True
        Me.NewButton.Enabled = False
        Me.RecordButton.Enabled = False
        Me.AddButton.Text = "تحديث"
        Me.SaleGrid.Enabled = False
    End Sub

    Private Sub Btn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Delete.Click
        Try
            If _General.GetSettings().Filter = "True" Then
                ' Deleting needs only CanRefund, whereas editing needs both CanReverse and
                ' CanEdit.
                If Not _General.GetPermissions().CanRefund Then
                    LicenseManager.ShowXmlMessage(108, MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            End If
            ' With nothing selected, SelectedRows(0) throws and the catch reports it. Otherwise
            ' the row's value is taken off the total before the row is removed from the grid: a
            ' total of -40 and a row of -15 leave -25.
            Dim Gr As DataGridViewRow = Me.SaleGrid.SelectedRows(0)
            With Me.ValueTextBox
                .Text = CStr((.Text - Gr.Cells("Value_Sales").Value))
                Me.SaleGrid.Rows.Remove(Gr)

            End With
        Catch exp As Exception
            LicenseManager.ShowXmlMessage(110, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    Private Sub RecordButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecordButton.Click
        Try

            ' With no pending rows, nothing is written and the form just closes.
            If Me.SaleGrid.Rows.Count > 0 Then
                Multidata.SelectCommand = "SELECT * FROM Transactions"
                ' The connection and transaction are published on Main so that the stock
                ' adjustment and log writes triggered from Multidata_BeforeUpdate run inside the
                ' same transaction; InTransaction tells the log query to join it.
                Multidata.BeginTransaction()
                _General.Connection = DirectCast(Multidata.Connection, SqlCeConnection)
                _General.ActiveTransaction = DirectCast(Multidata.Transaction, SqlCeTransaction)
                _General.InTransaction = True
                ' Update raises BeforeUpdate for each row before writing it, and a row whose stock
                ' adjustment fails makes it skip all remaining rows.
                Multidata.Update(ItmDT)
                ' Every failure path ends the transaction with False, clears InTransaction and
                ' closes the form; the transaction is ended with True only when both checks pass.
                If Multidata.Errors.HasErrors Then
                    LicenseManager.ShowXmlMessage(106, MsgBoxStyle.Exclamation)
                    Multidata.EndTransaction(False)
                    _General.InTransaction = False
                    Me.Close()
                    Exit Sub
                End If

                ' This second check catches a failed stock adjustment that Multidata_BeforeUpdate
                ' reported through Retvalue.
                If Not Retvalue Then
                    LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                    Multidata.EndTransaction(False)
                    _General.InTransaction = False
                    Me.Close()
                    Exit Sub
                End If

                Multidata.EndTransaction(True)
                _General.InTransaction = False
            End If
            Me.Close()

        Catch exp As Exception
            ' An exception during the save also ends the transaction with False and closes the
            ' form.
            LicenseManager.ShowXmlMessage(106, MsgBoxStyle.Exclamation)
            Multidata.EndTransaction(False)
            _General.InTransaction = False

            Me.Close()

        End Try
        ' Runs after the Try whatever the outcome. When the summary tab is current, it requeries
        ' Main's data and rebinds its transaction grid so that saved returns appear there.
        If _General.CurrentTab.Name = "SummaryForm" Then
            _General.DataTable = _General.DataStore.Requery(_General.DataTable)
            _General.RecordView.Table = _General.DataTable
            _General.TransactionGrid.DataSource = _General.RecordView

        End If


    End Sub

    ''' <summary>
    ''' Runs once per row inside Multidata.Update. Units come from Units_Sales and the branch from
    ''' Item_ID, which holds the DB_Real_Name chosen in BranchComboBox; both conversions happen
    ''' before the Try.
    ''' </summary>
    Private Sub Multidata_BeforeUpdate(ByVal sender As System.Object, ByVal e As System.Data.SqlServerCe.SqlCeRowUpdatingEventArgs) Handles Multidata.BeforeUpdate
        Dim DR As DataRow = e.Row
        Dim units As Integer = 0
        Dim branch As String = String.Empty
        units = CInt(DR("Units_Sales"))
        branch = CStr(DR("Item_ID"))
        Try
            ' A false result or a throw leaves Retvalue false, and RecordButton_Click checks it
            ' after Update to roll back the whole save. The last assignment below wins, so this
            ' row's status is to skip every remaining row.
            Retvalue = LicenseManager.ApplyStockAdjustment(DR, units, branch, "Return", _General.ActiveTransaction, True, String.Empty)
            If Not Retvalue Then
                e.Status = System.Data.UpdateStatus.ErrorsOccurred
                e.Status = System.Data.UpdateStatus.SkipAllRemainingRows
                Exit Sub
            End If
        Catch exp As Exception
            ' An exception counts as a failed adjustment, so the save will be rolled back.
            Retvalue = False
            e.Status = System.Data.UpdateStatus.SkipAllRemainingRows
            Exit Sub
        End Try
        Dim COM_Table As DataTable
        Dim COM_Multi As SSDataCompact
        Dim SSR_Values As SSResultLimitValues
        ' Logging runs only when the Title setting is the string True. It reads the com table
        ' limited to one record, joining the open transaction so that both the read and the later
        ' write belong to the same save.
        If _General.GetSettings().Title = "True" Then
            COM_Table = New DataTable
            COM_Multi = New SSDataCompact(_General.GetDatabaseFile(), _General.GetBlankDatabaseFile())
            SSR_Values = New SSResultLimitValues
            COM_Multi.SelectCommand = "SELECT * FROM com"
            SSR_Values.RecordSize = 1
            SSR_Values.SourceTable = "com"
            COM_Multi.FetchLimit = SSR_Values
            If _General.InTransaction Then
                COM_Multi.Transaction = _General.ActiveTransaction
                COM_Multi.SetTransaction(_General.Connection)
            End If
            COM_Table = COM_Multi.GetData(COM_Table, True)
            If COM_Multi.Errors.HasErrors Then
                LicenseManager.ShowXmlMessage(111, MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' Record_ID is excluded from the logged columns for this call only; the list is
            ' cleared after PerformLog so the exclusion does not carry over to other calls.
            _General.Log.ExceptionColumns.Add("Record_ID")
            With _General.GetPermissions()
                ' An empty user name is logged as System.
                If .UserName <> String.Empty Then
                    _General.Log.PerformLog(e.Row, e, _General.GetPermissions().UserName, e.Row.Table.TableName, COM_Table)
                Else
                    _General.Log.PerformLog(e.Row, e, "System", e.Row.Table.TableName, COM_Table)
                End If
                _General.Log.ExceptionColumns.Clear()
                If _General.Log.Errors.HasErrors Then
                    LicenseManager.ShowXmlMessage(111, MsgBoxStyle.Exclamation)
                    Exit Sub

                End If

                ' Writes COM_Table, which was passed to PerformLog, back within the same
                ' transaction. Each log failure shows a message and exits, but Retvalue is already
                ' True, so the return row itself is still saved.
                COM_Multi.Update(COM_Table)
                If COM_Multi.Errors.HasErrors Then
                    LicenseManager.ShowXmlMessage(111, MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Runs on every change of the code, including each keystroke and values set by the grid, Edit
    ''' and the name lookup. A code with no Sales row makes Rows(0) throw, and the error is ignored,
    ''' leaving the other fields as they were.
    ''' </summary>
    Private Sub IdTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IdTextBox.TextChanged
        Try
            ' Single quotes are doubled so that a code containing one still forms a valid SQL
            ' literal.
            Addition.SelectCommand = "SELECT * FROM Sales WHERE Reference_Code = '" & Me.IdTextBox.Text.Replace("'", "''") & "'"
            AdditionTable = Addition.GetData(AdditionTable, False)
            If Me.NameComboBox.Text <> AdditionTable.Rows(0)("DB_Display_Name") Then
                Me.NameComboBox.Text = CStr(AdditionTable.Rows(0)("DB_Display_Name"))

            End If
            ' Description and unit price are taken from the matched Sales row, so changing the
            ' code of a loaded row also replaces its price.
            Me.DescriptionTextBox.Text = CType(AdditionTable.Rows(0)("Record_Notes"), String)
            Me.PriceTextBox.Text = CType(AdditionTable.Rows(0)("Price_Sales"), String)


            Try
                Dim imageStream As New IO.MemoryStream
                ' The item picture is read into memory. When the store reports errors or the
                ' stream is empty, Default.jpg from the templates folder is shown, and an
                ' exception just keeps the current picture.
                _General.DataStore.ReadBLOB(AdditionTable.Rows(0), "Item_Image", imageStream)
                If Not _General.DataStore.Errors.HasErrors And imageStream.Length <> 0 Then
                    Me.CompanyLogo.Image = Image.FromStream(imageStream)
                Else
                    Me.CompanyLogo.ImageLocation = _General.GetTemplatesFolder() & "Default.jpg"
                End If
            Catch exp As Exception

            End Try
        Catch exp As Exception
            'do nothing
        End Try

    End Sub

    ''' <summary>
    ''' Looks up the chosen name in Sales and fills the code and description. When the code changes,
    ''' setting IdTextBox.Text fires IdTextBox_TextChanged, which then also fills the price and
    ''' picture for that code.
    ''' </summary>
    Private Sub NameComboBox_DropDownClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NameComboBox.DropDownClosed
        Try
            Addition.SelectCommand = "SELECT * FROM Sales WHERE List_Name = '" & Me.NameComboBox.Text.Replace("'", "''") & "'"
            AdditionTable = Addition.GetData(AdditionTable, False)
            If Me.IdTextBox.Text <> AdditionTable.Rows(0)("Reference_Code") Then
                Me.IdTextBox.Text = CType(AdditionTable.Rows(0)("Reference_Code"), String)
            End If
            Me.DescriptionTextBox.Text = CType(AdditionTable.Rows(0)("Record_Notes"), String)

        Catch exp As Exception
            'do nothing
        End Try
    End Sub

    ''' <summary>
    ''' Shared by the price and units boxes. CInt accepts numbers within Integer range and rounds
    ''' fractions, so -3 or text such as abc shows message 331 and keeps focus, while 2.5 passes as
    ''' 2 without changing the text.
    ''' </summary>
    Private Sub PriceTextBox_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles PriceTextBox.Validating, UnitsTextBox.Validating
        Dim box As TextBox = CType(sender, TextBox)
        If Not box.Enabled Then Exit Sub ' Mono validates every box on closing, the disabled ones too
        Try

            Dim value As Integer = CInt(box.Text)
            If value < 0 Then

                LicenseManager.ShowXmlMessage(331, MsgBoxStyle.Exclamation)
                e.Cancel = True
            End If
        Catch exp As Exception
            LicenseManager.ShowXmlMessage(331, MsgBoxStyle.Exclamation)
            e.Cancel = True
        End Try
    End Sub
 
    Private Sub SaleGrid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles SaleGrid.CellContentClick

    End Sub

    ''' <summary>
    ''' Rejects a non-empty code that matches no Sales row by cancelling validation, which keeps
    ''' focus on the box. Disabled boxes and empty text pass, and a query error also lets focus move
    ''' on.
    ''' </summary>
    Private Sub IdTextBox_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles IdTextBox.Validating
        Try

            Dim valid As New SSDataCompact(_General.GetDatabaseFile(), _General.GetBlankDatabaseFile())
            Dim validtable As New DataTable
            Dim box As TextBox = CType(sender, TextBox)
            If box.Text <> String.Empty And box.Enabled Then
                valid.SelectCommand = "SELECT * FROM Sales WHERE Reference_Code = '" & Me.IdTextBox.Text.Replace("'", "''") & "'"
                validtable = valid.GetData(validtable, False)
                If validtable.Rows.Count < 1 Then
                    LicenseManager.ShowXmlMessage(318, MsgBoxStyle.Exclamation)
                    e.Cancel = True

                End If
            End If
        Catch exp As Exception

        End Try
    End Sub
End Class
