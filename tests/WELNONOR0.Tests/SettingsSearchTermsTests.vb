Imports System.Data.SqlServerCe
Imports System.IO

''' <summary>
''' Settings, product search, terms and compacting, each opened from its menu item of the main window.
''' </summary>
Public Class SettingsSearchTermsTests

    <Fact>
    Public Sub SettingsSavesTheChosenColourAndOptionAndRecoloursMain()
        Ui.Run(Sub()
                   Dim main As Main = Ui.MainBehindGate()
                   Dim loaded As Main.AppSettings = main.GetSettings()
                   loaded.Title = "Disabled" ' the Logging row, as MainLoad reads it
                   main.SetSettings(loaded)
                   ' Work is handed every modal window that is not a message box. For the Settings
                   ' window it sets the alert, opens the start colour dialog and saves. For the
                   ' colour dialog nested inside it, Work sets OK, so the dialog's colour is
                   ' taken.
                   Using a As New Answers(DialogResult.OK) With {.Work = Sub(w)
                                                                             Dim window As Settings = TryCast(w, Settings)
                                                                             If window Is Nothing Then w.DialogResult = DialogResult.OK : Exit Sub ' the colour dialog, its colour taken
                                                                             window.Cmb_Alert.Text = "Enabled"
                                                                             Ui.ClickLink(window.LL_Start)
                                                                             window.Btn_Save.PerformClick()
                                                                         End Sub}
                       main.SettingsMenuItem.PerformClick()
                       Assert.Equal(2, a.Shown.Count) ' the window and its colour dialog
                   End Using
                   ' A ColorDialog starts at black, so accepting it unchanged stores black's ARGB
                   ' value as text. GetSettings exposes the alert choice as Owner and the start
                   ' colour as SourcePath.
                   Dim black As String = CStr(Color.Black.ToArgb())
                   Assert.Equal("Enabled", main.GetSettings().Owner)
                   Assert.Equal(black, main.GetSettings().SourcePath)
                   ' Main's task panel takes the new start colour at once, without being reopened.
                   Assert.Equal(Color.Black.ToArgb(), main.TaskPanel.StartColor.ToArgb())
                   ' The Settings table keeps one Name/Value row per setting; reading it from the
                   ' file shows that the save reached the database and not only the settings held
                   ' in memory.
                   Dim stored As DataTable = New TordeVio.SSDataCompact(main.GetDatabaseFile()) With {.SelectCommand = "SELECT * FROM Settings"}.GetData(New DataTable, False)
                   Assert.Equal("Enabled", stored.Select("Name = 'Alerts'")(0)("Value"))
                   Assert.Equal(black, stored.Select("Name = 'StartColor'")(0)("Value"))
               End Sub)
    End Sub

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub SettingsKeepsTheColoursWhenAColourDialogIsCancelled(ByVal start As Boolean)
        Ui.Run(Sub()
                   Dim main As Main = Ui.MainBehindGate()
                   Dim colours() As Integer = Nothing
                   Using a As New Answers(DialogResult.OK) With {.Work = Sub(w)
                                                                             Dim window As Settings = TryCast(w, Settings)
                                                                             ' Work leaves the colour dialog alone; the Answers
                                                                             ' callback then closes it because it is still
                                                                             ' visible, and closing a modal dialog that way gives
                                                                             ' Cancel.
                                                                             If window Is Nothing Then Exit Sub ' the colour dialog, closed: Cancel
                                                                             Ui.ClickLink(If(start, window.LL_Start, window.LL_End))
                                                                             ' Both panel colours are read after the dialog has
                                                                             ' closed and before saving, so the cancelled side
                                                                             ' and the other side must both keep their colours.
                                                                             colours = {window.SsPanel1.StartColor.ToArgb(), window.SsPanel1.EndColor.ToArgb()}
                                                                             window.Btn_Save.PerformClick()
                                                                         End Sub}
                       main.SettingsMenuItem.PerformClick()
                   End Using
                   Assert.Equal({Color.Silver.ToArgb(), Color.WhiteSmoke.ToArgb()}, colours) ' the panel's own, as no colour is stored
                   ' Exactly two rows match LIKE '%Color', and both must still hold an empty value
                   ' after Save, so the cancelled dialog stored nothing.
                   Dim stored As DataTable = New TordeVio.SSDataCompact(main.GetDatabaseFile()) With {.SelectCommand = "SELECT * FROM Settings WHERE Name LIKE '%Color'"}.GetData(New DataTable, False)
                   Assert.Equal({"", ""}, stored.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Value"))))
               End Sub)
    End Sub

    <Fact>
    Public Sub SettingsSavedByANonSupervisorLeavesAnUnchangedSecurityAsItIs()
        Ui.Run(Sub()
                   Dim main As Main = Ui.MainBehindGate()
                   Dim loaded As Main.AppSettings = main.GetSettings()
                   loaded.Title = "Disabled" : loaded.Filter = "Disabled" ' the Logging and Security rows, as MainLoad reads them
                   main.SetSettings(loaded)
                   ' The user level is Clerk. The single shown text below proves that Save showed
                   ' no refusal, and the asserts after it show Security still "Disabled" both in
                   ' memory and in the file.
                   main.SetPermissions(New LicenseManager.UserPermissions With {.UserLevel = "Clerk"})
                   Using a As New Answers(DialogResult.OK) With {.Work = Sub(w) CType(w, Settings).Btn_Save.PerformClick()}
                       main.SettingsMenuItem.PerformClick()
                       Assert.Equal({"Settings"}, a.Shown) ' no refusal
                   End Using
                   Assert.Equal("Disabled", main.GetSettings().Filter)
                   Dim stored As DataTable = New TordeVio.SSDataCompact(main.GetDatabaseFile()) With {.SelectCommand = "SELECT * FROM Settings WHERE Name = 'Security'"}.GetData(New DataTable, False)
                   Assert.Equal("Disabled", stored.Rows(0)("Value"))
               End Sub)
    End Sub

    <Fact>
    Public Sub SearchShowsTheResultOfTheChosenField()
        Ui.Run(Sub()
                   Dim main As Main = Ui.MainBehindGate()
                   Dim result As DataTable = Nothing, fields As Integer
                   Using a As New Answers(DialogResult.OK) With {.Work = Sub(w)
                                                                             Dim window As Search = CType(w, Search)
                                                                             ' The field list is counted before a field is
                                                                             ' chosen, and it must match the number of columns in
                                                                             ' the typed products table.
                                                                             fields = window.Cmb_Field.Items.Count
                                                                             window.Cmb_Field.SelectedIndex = 0
                                                                             window.Txt_Search.Text = "A"
                                                                             ' Searching the first field for "A" binds a
                                                                             ' DataTable to the result grid, which is taken
                                                                             ' before Btn_Close is pressed.
                                                                             window.Btn_Search.PerformClick()
                                                                             result = CType(window.DG_Result.DataSource, DataTable)
                                                                             window.Btn_Close.PerformClick()
                                                                         End Sub}
                       main.ProductSearchMenu.PerformClick()
                       Assert.Equal({"Search"}, a.Shown)
                   End Using
                   Assert.Equal(New MainDataSet.ProductsDataTable().Columns.Count, fields)
                   ' The result's columns must be these six names, in this order.
                   Assert.Equal({"Cus_Srno", "Address", "Comments", "Login_Name", "Company_Code", "Branch_Code"}, result.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
               End Sub)
    End Sub

    <Fact>
    Public Sub SearchRefusesAnEmptyValue()
        Ui.Run(Sub()
                   Dim main As Main = Ui.MainBehindGate()
                   Dim result As Object = Nothing
                   Using a As New Answers(DialogResult.OK) With {.Work = Sub(w)
                                                                             Dim window As Search = CType(w, Search)
                                                                             window.Cmb_Field.SelectedIndex = 0
                                                                             ' Search pressed with the text box left empty shows
                                                                             ' message 330 and binds nothing, so the data source
                                                                             ' stays Nothing.
                                                                             window.Btn_Search.PerformClick()
                                                                             result = window.DG_Result.DataSource
                                                                             window.Btn_Close.PerformClick()
                                                                         End Sub}
                       main.ProductSearchMenu.PerformClick()
                       Assert.Equal({"Search", Ui.Message(330)}, a.Shown)
                   End Using
                   Assert.Null(result)
               End Sub)
    End Sub

    <Fact>
    Public Sub TermsShowsTheTermsFileAndRecordsAccept()
        Ui.Run(Sub()
                   Dim main As Main = Ui.MainBehindGate()
                   Dim shownText As String = Nothing
                   Using a As New Answers(DialogResult.OK) With {.Work = Sub(w)
                                                                             ' The text is read before Accept is pressed.
                                                                             shownText = CType(w, Terms).RT_Terms.Text
                                                                             CType(w, Terms).Btn_Accept.PerformClick()
                                                                         End Sub}
                       main.LicenseMenu.PerformClick()
                   End Using
                   ' Only the first line of terms.txt from the test folder is compared, as the
                   ' start of the shown text.
                   Assert.StartsWith(File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "terms.txt"))(0), shownText)
                   ' Accept leaves the main window's TermAccept set to True.
                   Assert.True(main.TermAccept)
               End Sub)
    End Sub

    <Fact>
    Public Sub TermsRecordsDecline()
        Ui.Run(Sub()
                   Dim main As Main = Ui.MainBehindGate()
                   ' TermAccept starts as True, so the decline has to clear it.
                   main.TermAccept = True
                   Using a As New Answers(DialogResult.OK) With {.Work = Sub(w) CType(w, Terms).Btn_Decline.PerformClick()}
                       main.LicenseMenu.PerformClick()
                       ' The decline's notice is a fixed string, not a Messages.xml entry, and it
                       ' is the last text shown.
                       Assert.Equal("You have not accepted terms and condition statement.", a.Shown.Last())
                   End Using
                   Assert.False(main.TermAccept)
               End Sub)
    End Sub

    <Fact>
    Public Sub CompactShrinksTheDatabaseAndReportsBothSizes()
        Ui.Run(Sub()
                   Dim main As Main = Ui.MainBehindGate()
                   Dim database As String = main.GetDatabaseFile()
                   Using connection As New SqlCeConnection("Data Source = " & database)
                       connection.Open()
                       ' The recursive query counts i from 1 to 2000 and inserts one row per step,
                       ' each holding 400 hex characters from 200 random bytes. Deleting them all
                       ' then leaves free space in the file for compacting to reclaim.
                       For Each sql As String In {"INSERT INTO Purge WITH RECURSIVE n(i) AS (SELECT 1 UNION ALL SELECT i + 1 FROM n WHERE i < 2000) SELECT hex(randomblob(200)) FROM n", "DELETE FROM Purge"}
                           Using command As New SqlCeCommand(sql, connection)
                               command.ExecuteNonQuery()
                           End Using
                       Next
                   End Using
                   ' The size is taken after the delete, so any shrinking comes from compacting
                   ' alone.
                   Dim before As Long = New FileInfo(database).Length
                   ' With no Work given, Answers answers every modal window with OK, the size
                   ' report included.
                   Using a As New Answers(DialogResult.OK)
                       ' This menu item runs the compacting.
                       main.ToolStripMenuItem1.PerformClick()
                       Dim after As Long = New FileInfo(database).Length
                       Assert.True(after < before)
                       ' Texts joins every shown text with " | ". The report must hold the old
                       ' size followed by a line break, and the last text must end with the new
                       ' size.
                       Assert.Contains(before & Environment.NewLine, a.Texts())
                       Assert.EndsWith(CStr(after), a.Texts())
                   End Using
               End Sub)
    End Sub

End Class
