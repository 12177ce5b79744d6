Imports System.Reflection

''' <summary>
''' Enter multiple sale items (MultiSale), opened from its menu item of the main window. Its look-ups
''' and the product check of Add run SQL kept in hidden strings, so Add stops at that check; the
''' tests of Edit, Delete and Record start from a line put in the window's table as Add puts it.
''' </summary>
Public Class MultiSaleTests

    <Fact>
    Public Sub LoadTakesThePanelColoursOfMain()
        ' Both are filled while the window shows and checked only after Open returns, once the
        ' window and its message boxes are done.
        Dim colours() As Integer = Nothing, list As Object = Nothing
        ' An empty list means no message box came up while the window loaded; the window itself is
        ' dropped from the list by SaleWindow.Open.
        Assert.Empty(Open(Sub(w)
                              ' Expected Navy, Navy, Gold, Gold: SourcePath's colour goes to the
                              ' input panel's start and the controls panel's end, TargetPath's
                              ' colour to the two other ends.
                              colours = {w.SP_Input.StartColor.ToArgb(), w.SP_Controls.EndColor.ToArgb(), w.SP_Input.EndColor.ToArgb(), w.SP_Controls.StartColor.ToArgb()}
                              list = w.DG_Sale.DataSource
                          End Sub, Sub(main) main.SetSettings(New Main.AppSettings With {.SourcePath = CStr(Color.Navy.ToArgb()), .TargetPath = CStr(Color.Gold.ToArgb())})))
        Assert.Equal({Color.Navy.ToArgb(), Color.Navy.ToArgb(), Color.Gold.ToArgb(), Color.Gold.ToArgb()}, colours)
        ' The grid is bound to a typed transactions table; AddLine relies on this when it casts
        ' the source to DataTable and adds a row in that table's column order.
        Assert.IsType(Of MainDataSet.TransactionsDataTable)(list)
    End Sub

    <Fact>
    Public Sub NewOpensAnEmptyLine()
        Dim state() As Object = Nothing
        Open(Sub(w)
                 ' Text is put in first so an empty description afterwards proves New clears it.
                 w.Txt_Desc_Sale.Text = "old"
                 w.Btn_New.PerformClick()
                 state = {w.SP_Input.Enabled, w.Btn_Add.Enabled, w.Btn_New.Enabled, w.DG_Sale.Enabled, w.Txt_Desc_Sale.Text, w.Txt_Units_Sale.Text}
             End Sub)
        ' After New, the input panel and Add are on, New and the grid are off, the description is
        ' empty and the units box holds a resource string rather than being left empty.
        Assert.Equal({True, True, False, False, "", StringResources.GetString(1040312088)}, state)
    End Sub

    <Fact>
    Public Sub AddStopsAtTheProductCheck()
        ' Starts at -1 so a final 0 shows the count was really read after Add.
        Dim lines As Integer = -1
        ' Exactly one message box is expected, the one Add shows when it stops at the product
        ' check.
        Assert.Equal({Ui.Message(338)}, Open(Sub(w)
                                                 ' New comes first because it is what enables the
                                                 ' input panel and Add.
                                                 w.Btn_New.PerformClick()
                                                 w.Btn_Add.PerformClick()
                                                 lines = w.DG_Sale.Rows.Count
                                             End Sub))
        ' Zero rows: a refused Add leaves the grid's table untouched.
        Assert.Equal(0, lines)
    End Sub

    <Fact>
    Public Sub AddRefusesAnEmptyPrice()
        Assert.Equal({Ui.Message(332)}, Open(Sub(w)
                                                 w.Btn_New.PerformClick()
                                                 ' Emptying the price after New makes this the one
                                                 ' refusal expected, a single box with message 332.
                                                 w.Txt_Price_Sale.Text = ""
                                                 w.Btn_Add.PerformClick()
                                                 w.Txt_Price_Sale.Text = "0" ' a box left wrong keeps the window open
                                             End Sub))
    End Sub

    <Fact>
    Public Sub EditOpensTheSelectedLineForUpdate()
        Dim state() As Object = Nothing
        Assert.Empty(Open(Sub(w)
                              ' The line's fields are P1, Blue pen, 2 units at 5 and branch B1, so
                              ' each value read back after Edit can be traced to it.
                              AddLine(w)
                              ' Edit copies the selected row back into the input boxes, turns the
                              ' Add button into an update button, opens the input panel and locks
                              ' the grid.
                              w.Btn_Edit.PerformClick()
                              state = {w.Txt_ID_Sale.Text, w.Txt_Desc_Sale.Text, w.Txt_Units_Sale.Text, w.Txt_Price_Sale.Text, w.Btn_Add.Text, w.SP_Input.Enabled, w.DG_Sale.Enabled}
                              w.Txt_ID_Sale.Text = "" ' the product check (hidden SQL) finds no product
                          End Sub))
        ' The last four values show the edit state: Add's caption changed to a resource string,
        ' input open, grid off.
        Assert.Equal({"P1", "Blue pen", "2", "5", StringResources.GetString(1040288544), True, False}, state)
    End Sub

    <Fact>
    Public Sub EditAndDoubleClickSelectTheLinesBranch()
        Dim branches() As Object = Nothing
        Assert.Empty(Open(Sub(w)
                              Dim list As New DataTable ' the branches as Load binds them (its SQL is hidden)
                              list.Columns.Add("Id") : list.Columns.Add("Name")
                              ' Two branches, so choosing B1 differs from the combo's first entry
                              ' B0 and the check is not passed by default.
                              list.Rows.Add("B0", "North") : list.Rows.Add("B1", "South")
                              w.Cmb_Branch_Sale.DataSource = list
                              ' With Id as ValueMember, SelectedValue returns "B0" or "B1" rather
                              ' than the branch name.
                              w.Cmb_Branch_Sale.DisplayMember = "Name" : w.Cmb_Branch_Sale.ValueMember = "Id"
                              AddLine(w)
                              w.Btn_Edit.PerformClick()
                              ' Kept after Edit, before the combo is moved back, to compare with
                              ' the double-click's choice.
                              Dim edited As Object = w.Cmb_Branch_Sale.SelectedValue
                              ' Resetting to B0 makes the double-click pick B1 itself rather than
                              ' keep Edit's choice.
                              w.Cmb_Branch_Sale.SelectedIndex = 0
                              ' Ui.Raise calls the grid's protected OnCellDoubleClick for row 0,
                              ' cell 0, as a user's double-click would.
                              Ui.Raise(w.DG_Sale, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 0))
                              branches = {edited, w.Cmb_Branch_Sale.SelectedValue}
                              w.Txt_ID_Sale.Text = ""
                          End Sub))
        ' Both paths pick B1, the branch held in the ninth column of AddLine's row.
        Assert.Equal({"B1", "B1"}, branches)
    End Sub

    <Fact>
    Public Sub EditRefusesWithoutALine()
        ' With no line in the grid, Edit shows one box, message 308, the same one the record
        ' screens show when no grid row is selected.
        Assert.Equal({Ui.Message(308)}, Open(Sub(w) w.Btn_Edit.PerformClick()))
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheLineAndItsValue()
        ' Each starts at zero and is set inside the window; lines starts at -1 so 0 proves it was
        ' read.
        Dim before, after As Decimal, lines As Integer = -1
        Assert.Empty(Open(Sub(w)
                              AddLine(w)
                              ' The total is read after AddLine; whatever it holds, only the
                              ' difference matters.
                              before = CDec(w.Txt_Value.Text)
                              w.Btn_Delete.PerformClick()
                              after = CDec(w.Txt_Value.Text)
                              lines = w.DG_Sale.Rows.Count
                          End Sub))
        ' Delete lowers the total by the line's value column, 10 (2 units × 5); a total of 0
        ' before would read -10 after.
        Assert.Equal(before - 10D, after)
        Assert.Equal(0, lines)
    End Sub

    <Fact>
    Public Sub RecordStopsAtTheStockAdjustmentAndRollsBack()
        ' The main window is kept from setup so its transaction state can be checked after the
        ' sale window has closed.
        Dim shell As Main = Nothing, closed As Boolean
        ' Only one box is expected, message 317, raised when Record reaches the stock adjustment.
        Assert.Equal({Ui.Message(317)}, Open(Sub(w)
                                                 AddLine(w)
                                                 w.Btn_Record.PerformClick()
                                                 ' Read right after Record returns: a disposed window
                                                 ' means Record closed it even though it failed.
                                                 closed = w.IsDisposed
                                             End Sub, Sub(main) shell = main))
        Assert.True(closed)
        ' No transaction is left open on the main window after the failure.
        Assert.False(shell.InTransaction)
    End Sub

    <Fact>
    Public Sub CancelClosesTheWindow()
        Dim closed As Boolean
        Assert.Empty(Open(Sub(w)
                              w.Btn_Cancel.PerformClick()
                              ' Cancel disposes the window at once, with no message box.
                              closed = w.IsDisposed
                          End Sub))
        Assert.True(closed)
    End Sub

    <Fact>
    Public Sub UnitsAndPriceRefuseNegativeAndNonNumbers()
        ' Two boxes for three exits: "-1" and "abc" are each refused with 331, "1" passes
        ' silently.
        Assert.Equal({Ui.Message(331), Ui.Message(331)}, Open(Sub(w)
                                                                  w.Btn_New.PerformClick()
                                                                  ' Leave puts the text in while the box has focus and
                                                                  ' then moves focus on, so the box's leave handling
                                                                  ' checks the new text.
                                                                  SaleWindow.Leave(w.Txt_Units_Sale, "-1", w.Txt_Desc_Sale)
                                                                  ' A valid units value gives no box and leaves the
                                                                  ' units box valid before the price box is tried.
                                                                  SaleWindow.Leave(w.Txt_Units_Sale, "1", w.Txt_Desc_Sale)
                                                                  SaleWindow.Leave(w.Txt_Price_Sale, "abc", w.Txt_Desc_Sale)
                                                                  w.Txt_Price_Sale.Text = "0"
                                                              End Sub))
    End Sub

    <Fact>
    Public Sub IdRefusesAProductItCannotFind()
        Assert.Equal({Ui.Message(318)}, Open(Sub(w)
                                                 w.Btn_New.PerformClick()
                                                 ' Leaving the ID box runs the product look-up; P1 is
                                                 ' not found, giving one box, 318.
                                                 SaleWindow.Leave(w.Txt_ID_Sale, "P1", w.Txt_Desc_Sale)
                                                 w.Txt_ID_Sale.Text = ""
                                             End Sub))
    End Sub

    <Fact>
    Public Sub NewIsRefusedWithoutTheRight()
        ' Starts True so a False result proves the panel stayed closed after New was refused.
        Dim inputOpen As Boolean = True
        ' One box, 108, comes from New when the settings' filter lacks the right it checks.
        Assert.Equal({Ui.Message(108)}, Open(Sub(w)
                                                 w.Btn_New.PerformClick()
                                                 inputOpen = w.SP_Input.Enabled
                                             End Sub, Sub(main) main.SetSettings(New Main.AppSettings With {.Filter = StringResources.GetString(1040318345)})))
        ' New refused means the input panel is never opened.
        Assert.False(inputOpen)
    End Sub

    Private Shared Function Open(ByVal body As Action(Of MultiSale), Optional ByVal setup As Action(Of Main) = Nothing) As List(Of String)
        ' Binds the shared opener to the MultiSale window and the menu item that opens it, with T
        ' taken from body's type.
        Return SaleWindow.Open(Function(main) main.EnterMultipleSaleItemsMenu, body, setup)
    End Function

    ''' <summary>A line of 2 units at 5 (value 10), selected, as Add puts it in the window's table.</summary>
    Private Shared Sub AddLine(ByVal w As MultiSale)
        ' Values in the table's column order: a new Guid, today, product P1, two texts, the
        ' description Blue pen, units 2, branch B1, price 5 and value 10.
        CType(w.DG_Sale.DataSource, DataTable).Rows.Add(Guid.NewGuid(), Date.Today, "P1", "Pen", "Blue pen", "", 2, "", "B1", 5D, 10D)
        ' Selected so Edit, Delete and Record act on this row without a user click.
        w.DG_Sale.Rows(0).Selected = True
    End Sub

End Class

''' <summary>
''' Opens a window from its menu item of a main window behind the licence check and runs body on it
''' once it shows; each message box meanwhile is answered with OK. Returns their texts.
''' </summary>
Friend Module SaleWindow

    Friend Function Open(Of T As Form)(ByVal menu As Func(Of Main, ToolStripMenuItem), ByVal body As Action(Of T), ByVal setup As Action(Of Main)) As List(Of String)
        ' Both are set inside Ui.Run and read after it returns.
        Dim shown As List(Of String) = Nothing, failure As Exception = Nothing
        Ui.Run(Sub()
                   Dim main As Main = Ui.MainBehindGate()
                   ' Setup runs before the menu click so the settings are in place when the window
                   ' loads.
                   If setup IsNot Nothing Then setup(main)
                   ' Every message box shown until the Using ends is answered with OK and its text
                   ' is kept in Shown.
                   Using a As New Answers(DialogResult.OK)
                       ' Work receives the window once it shows; an exception from body is stored,
                       ' not thrown, so the window and its message boxes can still close.
                       a.Work = Sub(window)
                                    Try
                                        body(CType(window, T))
                                    Catch ex As Exception
                                        failure = ex
                                    End Try
                                End Sub
                       ' Opening the window through its menu item runs the program's own path, so
                       ' Load and its handlers behave as for a user.
                       menu(main).PerformClick()
                       ' Read only after the menu click returns, once the window and every box it
                       ' raised are finished.
                       shown = a.Shown.Skip(1).ToList() ' the first is the window itself
                   End Using
               End Sub)
        ' The stored failure is rethrown with its full text as the message, so its original stack
        ' shows in the test output.
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
        Return shown
    End Function

    ''' <summary>Types text into a box and moves on to the next one, as the user leaves a box.</summary>
    Friend Sub Leave(ByVal box As TextBox, ByVal text As String, ByVal nextBox As Control)
        ' Focus is taken first so that moving focus to nextBox afterwards fires the box's leave
        ' handling with the new text in place.
        box.Focus()
        box.Text = text
        nextBox.Focus()
    End Sub

End Module
