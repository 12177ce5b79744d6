Imports System.Data.SqlServerCe

''' <summary>
''' Returns, opened from its menu item of the main window. Its list is the typed transactions table,
''' whose column names are hidden strings while Returns names them in plain text: Load stops at its
''' constraint on Reference_Code (before the colours and combos) and Add at the first column it fills.
''' </summary>
Public Class ReturnsTests

    <Fact>
    Public Sub LoadShowsAnEmptyListWithATotalOfZero()
        ' The body copies the total box and the grid's data source out so both can be asserted
        ' once Open has returned; an empty list from Open means loading showed no message.
        Dim total As String = Nothing, list As Object = Nothing
        Assert.Empty(Open(Sub(w)
                              total = w.ValueTextBox.Text
                              list = w.SaleGrid.DataSource
                          End Sub))
        ' With no lines, the total box holds the text "0", not an empty string, and the grid is
        ' bound straight to the typed transactions table.
        Assert.Equal("0", total)
        Assert.IsType(Of MainDataSet.TransactionsDataTable)(list)
    End Sub

    <Fact>
    Public Sub NewOpensAnEmptyLine()
        Dim state() As Object = Nothing
        Open(Sub(w)
                 ' Filling the description first makes New's clearing visible: "old" has to become
                 ' an empty string.
                 w.DescriptionTextBox.Text = "old"
                 w.NewButton.PerformClick()
                 state = {w.InputPanel.Enabled, w.AddButton.Enabled, w.NewButton.Enabled, w.SaleGrid.Enabled, w.DescriptionTextBox.Text, w.PriceTextBox.Text, w.UnitsTextBox.Text}
             End Sub)
        ' The values are in the order they were gathered: the input panel and Add are enabled, New
        ' and the grid are disabled, the description is empty, the price is "0" and the units are
        ' "1".
        Assert.Equal({True, True, False, False, "", "0", "1"}, state)
    End Sub

    <Fact>
    Public Sub AddStopsAtTheLineColumnsAndKeepsTheLineOpen()
        Dim state() As Object = Nothing
        Assert.Equal({Ui.Message(337)}, Open(Sub(w)
                                                 w.NewButton.PerformClick()
                                                 ' Add on a line that still holds New's defaults
                                                 ' shows message 337 once. No row reaches the grid,
                                                 ' and the input panel and Add stay enabled for
                                                 ' another try.
                                                 w.AddButton.PerformClick()
                                                 state = {w.SaleGrid.Rows.Count, w.InputPanel.Enabled, w.AddButton.Enabled}
                                             End Sub))
        Assert.Equal({0, True, True}, state)
    End Sub

    <Fact>
    Public Sub EditRefusesWithoutALine()
        ' Edit with no line in the grid shows message 308 and nothing else.
        Assert.Equal({Ui.Message(308)}, Open(Sub(w) w.EditButton.PerformClick()))
    End Sub

    <Fact>
    Public Sub DeleteRefusesWithoutALine()
        ' Delete with an empty grid shows message 110 alone.
        Assert.Equal({Ui.Message(110)}, Open(Sub(w) w.Btn_Delete.PerformClick()))
    End Sub

    <Fact>
    Public Sub RecordWithoutLinesClosesAndWritesNothing()
        ' The setup action hands the main window out so that its database file can still be found
        ' after Record has disposed the Returns window.
        Dim shell As Main = Nothing, closed As Boolean
        Assert.Empty(Open(Sub(w)
                              w.RecordButton.PerformClick()
                              closed = w.IsDisposed
                          End Sub, Sub(main) shell = main))
        Assert.True(closed)
        ' The Transactions table is read back from the database file, not from the grid, which
        ' shows that Record wrote no row.
        Assert.Equal(0, New TordeVio.SSDataCompact(shell.GetDatabaseFile()) With {.SelectCommand = "SELECT * FROM Transactions"}.GetData(New DataTable, False).Rows.Count)
    End Sub

    <Fact>
    Public Sub CancelClosesTheWindow()
        Dim closed As Boolean
        Assert.Empty(Open(Sub(w)
                              ' Cancel disposes the window without showing any message.
                              w.Btn_Cancel.PerformClick()
                              closed = w.IsDisposed
                          End Sub))
        Assert.True(closed)
    End Sub

    <Fact>
    Public Sub IdLooksUpTheProduct()
        Dim state() As Object = Nothing, folder As String = Nothing
        Assert.Empty(Open(Sub(w)
                              w.NewButton.PerformClick()
                              ' Setting the text alone looks up the product, with no Leave needed.
                              ' The description comes from Record_Notes ("Blue pen", not
                              ' List_Name's "Pen"), the price 12.5 shows as "12.5", and the logo
                              ' path is the templates folder with "Default.jpg" appended.
                              w.IdTextBox.Text = "R1"
                              state = {w.DescriptionTextBox.Text, w.PriceTextBox.Text, w.CompanyLogo.ImageLocation}
                          End Sub, Sub(main)
                                       ' The folder is read in the setup, and AddProduct puts R1
                                       ' into the Sales table so that the lookup can find it.
                                       folder = main.GetTemplatesFolder()
                                       AddProduct(main)
                                   End Sub))
        Assert.Equal({"Blue pen", "12.5", folder & "Default.jpg"}, state)
    End Sub

    <Fact>
    Public Sub IdRefusesAnUnknownProduct()
        Assert.Equal({Ui.Message(318)}, Open(Sub(w)
                                                 w.NewButton.PerformClick()
                                                 ' Leaving the box with the known R1 shows nothing;
                                                 ' only the unknown R9 brings message 318, so the
                                                 ' list holds it once.
                                                 SaleWindow.Leave(w.IdTextBox, "R1", w.DescriptionTextBox)
                                                 SaleWindow.Leave(w.IdTextBox, "R9", w.DescriptionTextBox)
                                                 ' The id box is emptied so that no unknown product
                                                 ' stays in it when the body ends, as with the price
                                                 ' box below.
                                                 w.IdTextBox.Text = ""
                                             End Sub, AddressOf AddProduct))
    End Sub

    <Fact>
    Public Sub UnitsAndPriceRefuseNegativeAndNonNumbers()
        Assert.Equal({Ui.Message(331), Ui.Message(331)}, Open(Sub(w)
                                                                  w.NewButton.PerformClick()
                                                                  ' A negative unit count and a non-number price each
                                                                  ' give message 331. The "1" between them is accepted
                                                                  ' silently, so exactly two messages are expected.
                                                                  SaleWindow.Leave(w.UnitsTextBox, "-1", w.DescriptionTextBox)
                                                                  SaleWindow.Leave(w.UnitsTextBox, "1", w.DescriptionTextBox)
                                                                  SaleWindow.Leave(w.PriceTextBox, "abc", w.DescriptionTextBox)
                                                                  w.PriceTextBox.Text = "0" ' a box left wrong keeps the window open
                                                              End Sub))
    End Sub

    <Fact>
    Public Sub NewIsRefusedWithoutTheRight()
        ' Starting at True makes the final assertion fail if the body never reads the panel.
        Dim inputOpen As Boolean = True
        ' The setup stores settings whose Filter is "True" and sets no permissions, so New shows
        ' message 108 and leaves the input panel disabled.
        Assert.Equal({Ui.Message(108)}, Open(Sub(w)
                                                 w.NewButton.PerformClick()
                                                 inputOpen = w.InputPanel.Enabled
                                             End Sub, Sub(main) main.SetSettings(New Main.AppSettings With {.Filter = "True"})))
        Assert.False(inputOpen)
    End Sub

    ''' <summary>
    ''' Every test goes through here, opening Returns from the main window's ReturnsMenu item. The
    ''' setup, when given, receives the main window, and the tests compare the returned list with
    ''' the message texts.
    ''' </summary>
    Private Shared Function Open(ByVal body As Action(Of Returns), Optional ByVal setup As Action(Of Main) = Nothing) As List(Of String)
        Return SaleWindow.Open(Function(main) main.ReturnsMenu, body, setup)
    End Function

    Private Shared Sub AddProduct(ByVal main As Main)
        ' One Sales row is written straight into the main window's database file: code R1,
        ' List_Name and DB_Display_Name "Pen", Record_Notes "Blue pen" and Price_Sales 12.5.
        Using connection As New SqlCeConnection("Data Source = " & main.GetDatabaseFile())
            connection.Open()
            Call New SqlCeCommand("INSERT INTO Sales (Reference_Code, List_Name, DB_Display_Name, Record_Notes, Price_Sales) VALUES ('R1', 'Pen', 'Pen', 'Blue pen', 12.5)", connection).ExecuteNonQuery()
        End Using
    End Sub

End Class
