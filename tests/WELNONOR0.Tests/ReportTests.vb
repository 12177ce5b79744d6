Imports System.Data.SqlServerCe
Imports System.Reflection
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Windows.Forms

''' <summary>
''' The report windows, each opened from its menu item of the main window and driven while it shows.
''' </summary>
Public Class ReportTests

    <Fact>
    Public Sub SalesReportOpensAndStopsAtItsHiddenSql()
        Ui.Run(Sub()
                   Dim main As Main = Ui.MainBehindGate()
                   Using boxes As New Boxes
                       ' The menu click opens the window; its load stops with one box, 100, which
                       ' Boxes answers.
                       main.SalesReportMenu.PerformClick()
                       Assert.Equal({Ui.Message(100)}, boxes.Shown)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub StockListLoadsRefreshesPagesAndFiltersByBranch()
        Ui.Run(Sub()
                   ' Seeded gives two branches, three products and four stock movements.
                   Dim main As Main = Seeded()
                   ' My.Forms hands out the default instance the menu item opens; WhileOpen
                   ' disposes it, so the next test's access builds a new one.
                   Dim w As View_Stock_List = WELNONOR._0.My.MyProject.Forms.View_Stock_List
                   WhileOpen(main.StockListReportMenu, w, Sub()
                       ' The branch combo lists "All Branches" first, then each branch by name.
                       Assert.Equal({"All Branches", "North", "South"}, w.Cmb_Branch.Items.Cast(Of Object).Select(Function(i) CStr(i)))
                       ' Across all branches Apples close at 10 (10 in, 2 out, 2 in at South),
                       ' Bread at 5 and Cheese at 0 with no movements.
                       Assert.Equal({10.0, 5.0, 0.0}, Shown(w.CRV_Stock_List).Select(Function(r) CDbl(r("Closing_Stock"))))
                       Assert.True(w.CRV_Stock_List.ShowExportButton)
                       ' TextBox1 holds the record size; 2 splits the three products into pages of
                       ' two and one.
                       w.TextBox1.Text = "2"
                       w.CRV_Stock_List.RefreshReport()
                       Assert.Equal(2, Shown(w.CRV_Stock_List).Count)
                       Ui.ClickLink(w.LL_Next_Page)
                       Assert.Equal({"Cheese"}, Shown(w.CRV_Stock_List).Select(Function(r) CStr(r("Product_Name"))))
                       ' On the last page only the previous-page link stays enabled.
                       Assert.True(w.LL_Previous_Page.Enabled And Not w.LL_Next_Page.Enabled)
                       w.Cmb_Branch.Text = "South"
                       w.CRV_Stock_List.RefreshReport()
                       ' South holds only the 2 Apples bought there, so Apples reads 2 and the
                       ' other line shown reads 0.
                       Assert.Equal({2.0, 0.0}, Shown(w.CRV_Stock_List).Select(Function(r) CDbl(r("Closing_Stock"))))
                       ' The chosen branch reaches the report as a quoted formula text.
                       Assert.Equal("""South""", Report(w.CRV_Stock_List).DataDefinition.FormulaFields("txt_Selected_Branch").Text)
                   End Sub)
               End Sub)
    End Sub

    <Fact>
    Public Sub StockListRefusesARecordSizeOutside1To500()
        Ui.Run(Sub()
                   Dim main As Main = Seeded()
                   Dim w As View_Stock_List = WELNONOR._0.My.MyProject.Forms.View_Stock_List
                   WhileOpen(main.StockListReportMenu, w, Sub()
                       Using boxes As New Boxes
                           ' 501 is just above the allowed range of 1 to 500.
                           w.TextBox1.Text = "501"
                           w.CRV_Stock_List.RefreshReport()
                           w.TextBox1.Text = "100" ' else closing the window is refused too (Validating)
                           ' Two boxes, 333 then 114; the refused size leaves the report as
                           ' loaded, with all three products.
                           Assert.Equal({Ui.Message(333), Ui.Message(114)}, boxes.Shown)
                           Assert.Equal(3, Shown(w.CRV_Stock_List).Count)
                       End Using
                   End Sub)
               End Sub)
    End Sub

    <Fact>
    Public Sub TransactionsLoadRefreshWithBalancesAndPage()
        Ui.Run(Sub()
                   ' Extra SQL runs after the seed and sets the report setting ReportSilent to
                   ' 'True' before the window opens.
                   Dim main As Main = Seeded("UPDATE ReportSilentSettings SET ReportSilent = 'True'")
                   Dim w As View_Transactions = WELNONOR._0.My.MyProject.Forms.View_Transactions
                   WhileOpen(main.TransactionReportMenu, w, Sub()
                       Dim report As SectionedReport = CType(w.CRV_Transactions.ReportSource, SectionedReport)
                       ' Load preselects North and leaves the product combo at its prompt text.
                       Assert.Equal("North", w.Cmb_Branch.Text)
                       Assert.Equal("Select a Product", w.Cmb_Products.Text)
                       ' The rows shown carry the units of the two North movements seeded for
                       ' today: the 2 Apples sold and the 5 Bread bought.
                       Assert.Equal({-2.0, 5.0}, Shown(w.CRV_Transactions).Select(Function(r) CDbl(r("Units"))))
                       Assert.Equal("'My Company'", report.DataDefinition.FormulaFields("BranchA").Text)
                       Assert.False(w.CRV_Transactions.ShowExportButton)
                       ' The report object "minval" in the fifth section is suppressed while
                       ' CB_Calc is off.
                       Assert.True(report.GetFifthSection().ReportObjects("minval").ObjectFormat.EnableSuppress)
                       w.Cmb_Products.Text = "Apples"
                       w.CB_Calc.Checked = True
                       ' A batch size of 1 shows one movement per page.
                       w.Txt_Batch.Text = "1"
                       w.CRV_Transactions.RefreshReport()
                       Assert.Equal({10.0}, Shown(w.CRV_Transactions).Select(Function(r) CDbl(r("Units"))))
                       ' With the seed, Apples at North stand at 10 after the purchase and 8 after
                       ' the sale of 2, the two figures expected in these formulas.
                       Assert.Equal("'10'", report.DataDefinition.FormulaFields("MinValue").Text)
                       Assert.Equal("'8'", report.DataDefinition.FormulaFields("MinBillable").Text)
                       Assert.False(report.GetFifthSection().ReportObjects("minval").ObjectFormat.EnableSuppress)
                       Ui.ClickLink(w.LL_Next_Page)
                       Assert.Equal({-2.0}, Shown(w.CRV_Transactions).Select(Function(r) CDbl(r("Units"))))
                       ' On the last page the first-page link is on and the last-page link off.
                       Assert.True(w.LL_First_Page.Enabled And Not w.LL_Last_Page.Enabled)
                   End Sub)
               End Sub)
    End Sub

    <Fact>
    Public Sub TransactionsRefuseAToDateBeforeTheFromDate()
        Ui.Run(Sub()
                   Dim main As Main = Seeded()
                   Dim w As View_Transactions = WELNONOR._0.My.MyProject.Forms.View_Transactions
                   WhileOpen(main.TransactionReportMenu, w, Sub()
                       Using boxes As New Boxes
                           ' A from date of tomorrow lies after the to date, so the refresh is
                           ' refused with 327 and the 2 rows loaded stay.
                           w.DP_From.Value = Today.AddDays(1)
                           w.CRV_Transactions.RefreshReport()
                           Assert.Equal({Ui.Message(327)}, boxes.Shown)
                           Assert.Equal(2, Shown(w.CRV_Transactions).Count)
                       End Using
                   End Sub)
               End Sub)
    End Sub

    ''' <summary>
    ''' The main window behind the licence check, on a database with two branches, three products
    ''' and their movements (Apples: 10 in at North yesterday, 2 out today; 5 Bread in at North
    ''' today; 2 Apples in at South today).
    ''' </summary>
    Private Shared Function Seeded(ByVal ParamArray more() As String) As Main
        Dim main As Main = Ui.MainBehindGate()
        ' Each movement gets a fixed 10:00 time on its day, written as a quoted 'yyyy-MM-dd
        ' hh:mm:ss' literal.
        Dim today As String = "'" & Date.Today.ToString("yyyy-MM-dd") & " 10:00:00'"
        Dim yesterday As String = "'" & Date.Today.AddDays(-1).ToString("yyyy-MM-dd") & " 10:00:00'"
        ' The rows go into the main window's own database file after it is built, so any report
        ' window opened from it later reads them.
        Using connection As New SqlCeConnection("Data Source = " & main.GetDatabaseFile())
            connection.Open()
            ' Statements passed in more are appended and run after the seed, so they can change
            ' what it inserted.
            For Each sql As String In New String() {
                "INSERT INTO Branch VALUES (1, 'North'), (2, 'South')",
                "INSERT INTO Product_Search VALUES ('A', 'Apples'), ('B', 'Bread'), ('C', 'Cheese')",
                "INSERT INTO PosTransMaster VALUES (1, " & yesterday & ", 'Purchase', 'A', 1, 10), (2, " & today & ", 'Sale', 'A', 1, -2), (3, " & today & ", 'Purchase', 'B', 1, 5), (4, " & today & ", 'Purchase', 'A', 2, 2)"}.Concat(more)
                Using command As New SqlCeCommand(sql, connection)
                    command.ExecuteNonQuery()
                End Using
            Next
        End Using
        Return main
    End Function

    ''' <summary>
    ''' Opens the window from its menu item as the program does, runs body while it shows, closes it
    ''' and drops it, so the next test gets a new one.
    ''' </summary>
    Private Shared Sub WhileOpen(ByVal menu As ToolStripMenuItem, ByVal window As Form, ByVal body As Action)
        Dim failure As Exception = Nothing
        ' The handler runs once the window shows; an exception from body is stored so Close still
        ' runs.
        AddHandler window.Shown, Sub()
                                     Try
                                         body()
                                     Catch ex As Exception
                                         failure = ex
                                     End Try
                                     ' Closing here lets the menu click return even when body
                                     ' failed.
                                     window.Close()
                                 End Sub
        menu.PerformClick()
        ' Disposing the default instance makes My.Forms create a fresh window on next access.
        window.Dispose()
        ' Rethrown with its full text so the original stack shows in the test output.
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
    End Sub

    Private Shared Function Report(ByVal viewer As CrystalReportViewer) As ReportDocument
        ' The viewer's source is cast to a ReportDocument so its formula fields can be read.
        Return CType(viewer.ReportSource, ReportDocument)
    End Function

    ''' <summary>
    ''' The rows the viewer shows.
    ''' </summary>
    Private Shared Function Shown(ByVal viewer As CrystalReportViewer) As List(Of DataRow)
        ' Takes the first DataGridView among the viewer's controls and returns the rows of the
        ' DataTable it is bound to.
        Return CType(viewer.Controls.OfType(Of DataGridView)().First().DataSource, DataTable).Rows.Cast(Of DataRow)().ToList()
    End Function


    ''' <summary>
    ''' Answers each message box (only those: the report window stays open) and keeps its text.
    ''' </summary>
    Private NotInheritable Class Boxes
        Implements IDisposable

        ''' <summary>
        ''' A Windows Forms timer ticks on the UI thread, also while a modal box runs its own
        ''' message loop, so it can answer boxes raised inside a click.
        ''' </summary>
        Private WithEvents Ticker As New Timer With {.Interval = 50}
        Friend ReadOnly Shown As New List(Of String)

        Sub New()
            Ticker.Start()
        End Sub

        Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs) Handles Ticker.Tick
            ' The open forms are copied first because answering a box closes it and changes
            ' Application.OpenForms during the loop.
            For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
                ' Only forms with a private "msgbox_text" field count as message boxes; every
                ' other form, such as the report window, is left alone.
                Dim text As FieldInfo = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                ' A box whose DialogResult is already set was answered on an earlier tick and is
                ' neither recorded nor answered twice.
                If text IsNot Nothing AndAlso box.DialogResult = DialogResult.None Then
                    Shown.Add(CStr(text.GetValue(box)))
                    ' Setting DialogResult on a modal form closes it.
                    box.DialogResult = DialogResult.OK
                End If
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Disposing the timer stops the answering, so boxes after the Using are no longer
            ' caught.
            Ticker.Dispose()
        End Sub

    End Class

End Class
