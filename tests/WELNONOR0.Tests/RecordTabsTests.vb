''' <summary>
''' The record screens of the main window (jobs 10 to 16), each driven from its links, buttons and
''' grids up to its result or to the step that needs a hidden string's text.
''' </summary>
Public Class RecordTabsTests

    ''' <summary>
    ''' GetMode returns this resource string while a record is being added and an empty string when
    ''' no edit is going on.
    ''' </summary>
    Private Shared ReadOnly InsertMode As String = StringResources.GetString(1040303391)

    <Fact>
    Public Sub ProductAddOpensAnEmptyProductRefusesEmptyFieldsAndCancels()
        Ui.Run(Sub()
                   Dim window As Main = Ui.MainBehindGate()
                   ' A leftover name is put in so an empty box after Add proves the details are
                   ' cleared.
                   window.ProductNameTextBox.Text = "Old"
                   ' AddLink starts insert mode, opens the details panel and locks the product
                   ' grid.
                   Ui.ClickLink(window.AddLink)
                   Assert.Equal(InsertMode, window.GetMode())
                   Assert.True(window.DetailsPanel.Enabled)
                   Assert.False(window.ProductsGrid.Enabled)
                   Assert.Equal(String.Empty, window.ProductNameTextBox.Text)

                   ' Answers is scoped to the save alone, so only the boxes it raises are counted.
                   Using answers As New Answers(DialogResult.OK)
                       ' Only the ID is filled; the save refuses with 328, the box each record
                       ' screen shows for empty fields.
                       window.ProductIdTextBox.Text = "P1"
                       Ui.Click(window.SaveButton)
                       Assert.Equal({Ui.Message(328)}, answers.Shown.ToArray())
                   End Using
                   ' A refused save keeps insert mode and adds no row, so the user can go on
                   ' typing.
                   Assert.Equal(InsertMode, window.GetMode())
                   Assert.Equal(0, window.DataTable.Rows.Count)

                   ' Cancel leaves insert mode, closes the details panel and gives the grid back.
                   Ui.Click(window.CancelButton)
                   Assert.Equal(String.Empty, window.GetMode())
                   Assert.False(window.DetailsPanel.Enabled)
                   Assert.True(window.ProductsGrid.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub ProductSaveRunsToItsHiddenColumnThenPutsThePanelsBack()
        Ui.Run(Sub()
                   Dim window As Main = Ui.MainBehindGate()
                   Ui.ClickLink(window.AddLink)
                   ' Filling every field gets the save past the empty-field refusal (328) to its
                   ' next step.
                   window.ProductIdTextBox.Text = "P1"
                   window.ProductNameTextBox.Text = "Widget"
                   window.UnitTextBox.Text = "5"
                   window.ReorderTextBox.Text = "2"
                   Using answers As New Answers(DialogResult.OK)
                       Ui.Click(window.SaveButton)
                       ' One box, 106, comes up when the save stops at the step whose column name
                       ' is held in a resource string.
                       Assert.Equal({Ui.Message(106)}, answers.Shown.ToArray())
                   End Using
                   ' The failed save leaves no transaction open and returns the window to
                   ' browsing, with the task panel on.
                   Assert.False(window.InTransaction)
                   Assert.Equal(String.Empty, window.GetMode())
                   Assert.False(window.DetailsPanel.Enabled)
                   Assert.True(window.TaskPanel.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub EditingWithoutASelectedRowAsksForOneOnEachScreen()
        Ui.Run(Sub()
                   Dim window As Main = Ui.MainBehindGate()
                   Dim cell As New DataGridViewCellEventArgs(0, 0)
                   ' Each grid gets one column and one row, so a double-clicked cell exists, then
                   ' loses its selection, which is what each handler refuses.
                   For Each grid As DataGridView In {window.ProductsGrid, window.UsersGrid, window.BranchesGrid, window.TransactionGrid}
                       grid.Columns.Add("Name", "Name")
                       grid.Rows.Add("row")
                       grid.ClearSelection()
                   Next
                   Using answers As New Answers(DialogResult.OK)
                       Ui.Raise(window.ProductsGrid, "OnCellDoubleClick", cell)
                       Assert.False(window.DetailsPanel.Enabled)
                       Ui.Raise(window.UsersGrid, "OnCellDoubleClick", cell)
                       Assert.False(window.UsersPanel.Enabled)
                       Ui.Raise(window.BranchesGrid, "OnCellDoubleClick", cell)
                       Assert.False(window.BranchesPanel.Enabled)
                       ' The transaction grid's handler is raised with the purchase tab active.
                       window.ActiveTab = window.PurchaseTab
                       Ui.Raise(window.TransactionGrid, "OnCellDoubleClick", cell)
                       Assert.False(window.TransactionTabControl.Enabled)
                       ' Four refusals, one 308 box per grid, and no panel opened by any of them.
                       Assert.Equal(Enumerable.Repeat(Ui.Message(308), 4).ToArray(), answers.Shown.ToArray())
                   End Using
                   ' After every refusal the window is still out of any edit mode, with the task
                   ' panel usable.
                   Assert.Equal(String.Empty, window.GetMode())
                   Assert.True(window.TaskPanel.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub UserSaveRefusesEmptyFieldsAndDifferentPasswords()
        Ui.Run(Sub()
                   Dim window As Main = Ui.MainBehindGate()
                   ' CurrentTab picks the screen AddLink acts on, here the users screen.
                   window.CurrentTab = window.UserAccessTab
                   Ui.ClickLink(window.AddLink)
                   Assert.Equal(InsertMode, window.GetMode())
                   Assert.True(window.UsersPanel.Enabled)
                   Using answers As New Answers(DialogResult.OK)
                       ' The first save, with every field empty, is refused with 328.
                       Ui.Click(window.SaveUserAccessButton)
                       ' Now every field is filled but the two passwords differ, so the second
                       ' save is refused with 312.
                       window.UserNameTextBox.Text = "ann"
                       window.FullNameTextBox.Text = "Ann Smith"
                       window.PasswordTextBox.Text = "one"
                       window.Password2TextBox.Text = "two"
                       Ui.Click(window.SaveUserAccessButton)
                       Assert.Equal({Ui.Message(328), Ui.Message(312)}, answers.Shown.ToArray())
                   End Using
                   ' Neither refusal writes a row.
                   Assert.Equal(0, window.DataTable.Rows.Count)

                   Ui.Click(window.CancelUserAccessButton)
                   Assert.Equal(String.Empty, window.GetMode())
                   Assert.False(window.UsersPanel.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub BranchAddRefusesEmptyFieldsAndCancels()
        Ui.Run(Sub()
                   Dim window As Main = Ui.MainBehindGate()
                   ' With the branches tab current, AddLink opens the branch panel and locks its
                   ' grid.
                   window.CurrentTab = window.BranchesTab
                   Ui.ClickLink(window.AddLink)
                   Assert.True(window.BranchesPanel.Enabled)
                   Assert.False(window.BranchesGrid.Enabled)
                   Using answers As New Answers(DialogResult.OK)
                       ' Only the branch ID is filled, so the save stops at the empty-field
                       ' refusal.
                       window.IdBranchTextBox.Text = "B1"
                       Ui.Click(window.SaveBranchButton)
                       Assert.Equal({Ui.Message(328)}, answers.Shown.ToArray())
                   End Using
                   Ui.Click(window.CancelBranchButton)
                   Assert.Equal(String.Empty, window.GetMode())
                   Assert.False(window.BranchesPanel.Enabled)
                   Assert.True(window.BranchesGrid.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub CompanyInfoOpensForEditingAndCancels()
        Ui.Run(Sub()
                   Dim window As Main = Ui.MainBehindGate()
                   ' EditLink opens the info panel in an edit mode of its own, which is not empty,
                   ' and disables itself until the edit ends.
                   Ui.ClickLink(window.EditLink)
                   Assert.True(window.InfoPanel.Enabled)
                   Assert.False(window.EditLink.Enabled)
                   Assert.NotEqual(String.Empty, window.GetMode())
                   ' Cancel closes the panel, re-enables EditLink and clears the mode.
                   Ui.Click(window.CancelInfoButton)
                   Assert.False(window.InfoPanel.Enabled)
                   Assert.True(window.EditLink.Enabled)
                   Assert.Equal(String.Empty, window.GetMode())
               End Sub)
    End Sub

    <Fact>
    Public Sub AlertSettingCancelsAndLogEntryOpensAtItsHiddenColumn()
        Ui.Run(Sub()
                   Dim window As Main = Ui.MainBehindGate()
                   ' The grid is turned off first so that Cancel turning it back on can be seen.
                   window.AlertsGrid.Enabled = False
                   Ui.Click(window.CancelAlertButton)
                   Assert.False(window.AlertPanel.Enabled)
                   Assert.True(window.AlertsGrid.Enabled)

                   ' The log grid gets a selected row so the double-click handler goes past any
                   ' no-selection refusal to its column look-up.
                   window.LogGrid.Columns.Add("Name", "Name")
                   window.LogGrid.Rows.Add("row")
                   window.LogGrid.Rows(0).Selected = True
                   ' The look-up throws ArgumentException, whose message names the column; the
                   ' expected name is a resource string.
                   Dim stopped As ArgumentException = Assert.Throws(Of ArgumentException)(Sub() Ui.Raise(window.LogGrid, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 0)))
                   Assert.Contains(StringResources.GetString(1040316797), stopped.Message)
               End Sub)
    End Sub

    <Fact>
    Public Sub TransactionAddOpensThePagesAndRefusesEmptyFields()
        Ui.Run(Sub()
                   Dim window As Main = Ui.MainBehindGate()
                   ' With the transaction tab current, AddLink opens the transaction pages in
                   ' insert mode and locks the grid.
                   window.CurrentTab = window.TransactionTab
                   Ui.ClickLink(window.AddLink)
                   Assert.True(window.TransactionTabControl.Enabled)
                   Assert.False(window.TransactionGrid.Enabled)
                   Assert.Equal(InsertMode, window.GetMode())
                   Using answers As New Answers(DialogResult.OK)
                       ' Saving the purchase with nothing filled is refused with 328.
                       Ui.Click(window.SavePurchaseButton)
                       Assert.Equal({Ui.Message(328)}, answers.Shown.ToArray())
                   End Using
                   ' The refusal leaves no transaction open.
                   Assert.False(window.InTransaction)
               End Sub)
    End Sub

End Class
