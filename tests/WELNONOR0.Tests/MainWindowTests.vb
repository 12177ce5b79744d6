''' <summary>
''' The main window's start, licence gate and shell commands (jobs 1 to 9).
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub StartEndsAtTheLicenceGateOnAnUnregisteredMachine()
        ' The Settings form opened by the menu item is passed to Work, which sets Alerts to
        ' Enabled and saves. That saved value must later surface in the freshly started window.
        Ui.Run(Sub()
                   ' An alert setting saved through the Settings window, in a copy of the database
                   ' that the start then opens from its folder.
                   Dim folder As String = IO.Path.GetDirectoryName(Ui.MainBehindGate().GetDatabaseFile())
                   Using answers As New Answers(DialogResult.OK) With {.Work = Sub(w)
                                                                                   Dim settings As Settings = CType(w, Settings)
                                                                                   settings.Cmb_Alert.Text = "Enabled"
                                                                                   settings.Btn_Save.PerformClick()
                                                                               End Sub}
                       WELNONOR._0.My.MyProject.Forms.Main.SettingsMenuItem.PerformClick()
                   End Using
                   ' Assigning Nothing to a My.Forms default instance disposes it, so reading Main
                   ' again below builds a new window whose start runs from scratch.
                   WELNONOR._0.My.MyProject.Forms.Main = Nothing
                   ' The new start opens the database from the current directory, so it must point
                   ' at the folder of the copy just changed.
                   Environment.CurrentDirectory = folder
                   Dim window As Main = WELNONOR._0.My.MyProject.Forms.Main
                   ' No is the answer to the registration prompts, so the start cannot pass the
                   ' licence gate.
                   Using answers As New Answers(DialogResult.No)
                       window.Show()
                       Application.DoEvents()
                       ' Only texts holding a period are kept, leaving the two gate messages in
                       ' the order they were shown.
                       Assert.Equal({Ui.Message(306), Ui.Message(105)}, answers.Shown.Where(Function(t) t.Contains(".")).ToArray())
                   End Using
                   ' Stopping at the gate leaves the window hidden, yet the settings were loaded
                   ' first: the saved alert value comes back in the Owner field.
                   Assert.False(window.Visible)
                   Assert.Equal("Enabled", window.GetSettings().Owner)
               End Sub)
    End Sub

    <Fact>
    Public Sub LoginGivesAnUnknownUserNoRole()
        Ui.Run(Sub()
                   Ui.MainBehindGate()
                   ' "ann" has no permissions entry, so the loaded record stays empty.
                   Dim user As LicenseManager.UserPermissions = LicenseManager.LoadUserPermissions("ann")
                   Assert.Null(user.Role)
                   ' Or does not short-circuit here; it joins the three flags so that one
                   ' assertion covers add, edit and delete.
                   Assert.False(user.CanAdd Or user.CanEdit Or user.CanDelete)
               End Sub)
    End Sub

    <Fact>
    Public Sub RegisterRefusesAWrongResponseCodeAndShowsTheMachineId()
        Ui.Run(Sub()
                   Dim window As Main = Ui.MainBehindGate()
                   Dim machineId As String = Nothing
                   Using answers As New Answers(DialogResult.OK)
                       ' Work reads the machine id the dialog shows, types a response code of the
                       ' right look, and clicks Register while the dialog is open.
                       answers.Work = Sub(form)
                                          Dim registration As Registration_Manager = CType(form, Registration_Manager)
                                          machineId = registration.IdTextBox.Text
                                          registration.RegistrationTextBox.Text = "0123456789ABCDEF0123"
                                          registration.RegisterButton.PerformClick()
                                      End Sub
                       window.RegisterMenuItem.PerformClick()
                       ' Refusal shows this message, and the machine stays unregistered, with the
                       ' menu item still offered.
                       Assert.Contains(Ui.Message(116), answers.Shown)
                   End Using
                   ' The id comes from SSUID: an MD5 of the machine name and machine-id file,
                   ' written as 32 hex digits, so it is never empty.
                   Assert.False(String.IsNullOrEmpty(machineId))
                   Assert.False(window.Register)
                   Assert.True(window.RegisterMenuItem.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersionAndTheMachineId()
        Ui.Run(Sub()
                   Dim window As Main = Ui.MainBehindGate()
                   Dim texts As New List(Of String)
                   Using answers As New Answers(DialogResult.OK)
                       answers.Work = Sub(form)
                                          Dim about As CALDAVIOAbout = CType(form, CALDAVIOAbout)
                                          ' Both label texts are copied out while the About form
                                          ' is still open, because the form is gone once the menu
                                          ' command returns.
                                          texts.AddRange({about.LabelVersion.Text, about.Lbl_ID.Text})
                                      End Sub
                       window.AboutMenuItem.PerformClick()
                   End Using
                   Assert.Equal("Version " & GetType(Main).Assembly.GetName().Version.ToString(), texts(0))
                   ' A label longer than its prefix proves that an id follows it.
                   Assert.True(texts(1).Length > "Machine ID : ".Length)
               End Sub)
    End Sub

    <Fact>
    Public Sub EditMenuCutsCopiesAndPastesOnTheFocusedBox()
        Ui.Run(Sub()
                   Dim window As Main = Ui.MainBehindGate()
                   ' ActiveControl decides which box the Edit commands act on, so the panel is
                   ' enabled and the product name box is made active first.
                   window.DetailsPanel.Enabled = True
                   window.DetailsPanel.ActiveControl = window.ProductNameTextBox
                   window.ProductNameTextBox.Text = "Widget"
                   window.ProductNameTextBox.SelectAll()
                   ' Cutting the whole selection empties the box and puts the text on the
                   ' clipboard, which in turn enables Paste.
                   window.CutMenuItem.PerformClick()
                   Assert.Equal(String.Empty, window.ProductNameTextBox.Text)
                   Assert.True(window.PasteMenuItem.Enabled)
                   window.PasteMenuItem.PerformClick()
                   Assert.Equal("Widget", window.ProductNameTextBox.Text)

                   ' The text is changed while another box is active, then copied from the product
                   ' name box and pasted into the reorder box. Both boxes ending with Gadget shows
                   ' that Copy leaves its source untouched.
                   window.DetailsPanel.ActiveControl = window.ReorderTextBox
                   window.ProductNameTextBox.Text = "Gadget"
                   window.DetailsPanel.ActiveControl = window.ProductNameTextBox
                   window.ProductNameTextBox.SelectAll()
                   window.CopyMenuItem.PerformClick()
                   window.DetailsPanel.ActiveControl = window.ReorderTextBox
                   window.PasteMenuItem.PerformClick()
                   Assert.Equal("Gadget", window.ReorderTextBox.Text)
                   Assert.Equal("Gadget", window.ProductNameTextBox.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClosingAsksWhileARecordIsEdited()
        Ui.Run(Sub()
                   Dim window As Main = Ui.MainBehindGate()
                   ' The mode set here is the one the window treats as a record being edited.
                   ' Clearing it again is what lets a tab be left in the next test.
                   window.SetMode(StringResources.GetString(1040303396))
                   Using answers As New Answers(DialogResult.No)
                       Dim closing As New FormClosingEventArgs(CloseReason.UserClosing, False)
                       ' The first closing is answered No, which cancels it; the second is
                       ' answered Yes, which lets it go on. Each time, message 309 is asked.
                       Ui.Raise(window, "OnFormClosing", closing)
                       Assert.True(closing.Cancel)
                       answers.Answer = DialogResult.Yes
                       closing = New FormClosingEventArgs(CloseReason.UserClosing, False)
                       Ui.Raise(window, "OnFormClosing", closing)
                       Assert.False(closing.Cancel)
                       Assert.Equal({Ui.Message(309), Ui.Message(309)}, answers.Shown.ToArray())
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub TabsCannotBeLeftWhileEditingAndFollowTheChosenTab()
        Ui.Run(Sub()
                   Dim window As Main = Ui.MainBehindGate()
                   ' A grid source is set so the test can see whether leaving the tab clears it.
                   window.ProductsGrid.DataSource = New DataTable()
                   window.SetMode(StringResources.GetString(1040303396))
                   Dim leaving As New TabControlCancelEventArgs(window.ProductsTab, 0, False, TabControlAction.Deselecting)
                   Ui.Raise(window.MainTabControl, "OnDeselecting", leaving)
                   Assert.True(leaving.Cancel)
                   ' A refused tab change must leave the grid's data in place.
                   Assert.NotNull(window.ProductsGrid.DataSource)

                   window.SetMode(String.Empty)
                   leaving = New TabControlCancelEventArgs(window.ProductsTab, 0, False, TabControlAction.Deselecting)
                   Ui.Raise(window.MainTabControl, "OnDeselecting", leaving)
                   Assert.False(leaving.Cancel)
                   ' Once the tab can be left, the grid's source is dropped.
                   Assert.Null(window.ProductsGrid.DataSource)
                   Dim colours As Main.AppSettings = window.GetSettings()
                   ' SourcePath carries a colour as its ARGB number in text; selecting the Info
                   ' tab (index 4) must paint the info panel from it.
                   colours.SourcePath = CStr(Color.Red.ToArgb())
                   window.SetSettings(colours)
                   Ui.Raise(window.MainTabControl, "OnSelecting", New TabControlCancelEventArgs(window.InfoTab, 4, False, TabControlAction.Selecting))
                   Assert.Same(window.InfoTab, window.CurrentTab)
                   Assert.Equal(Color.Red.ToArgb(), window.InfoPanel.StartColor.ToArgb())
                   Assert.False(window.LogoInfoButton.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub PagingLinksMoveThroughThePagesOfTheScreen()
        Ui.Run(Sub()
                   Dim window As Main = Ui.MainBehindGate()
                   Dim data As TordeVio.SSDataCompact = window.DataStore
                   data.SelectCommand = "SELECT * FROM Settings"
                   ' FetchLimit is a structure field, so a whole new value is assigned. RecordSize
                   ' 3 gives pages of three rows, starting at row 0.
                   data.FetchLimit = New TordeVio.SSResultLimitValues With {.RecordSize = 3, .StartRow = 0, .SourceTable = "Settings"}
                   window.DataTable.TableName = "Settings"
                   ' A limited GetData also counts every row of the select into TotalRecords.
                   ' SetReportNavigation needs that count to enable Next and Last.
                   window.DataTable = data.GetData(window.DataTable, True)
                   window.PageNavigator.SetReportNavigation(window.DataTable, data)

                   Ui.ClickLink(window.NextLink)
                   Assert.Equal("StartColor", window.RecordView.Table.Rows(0)(0))
                   Assert.True(window.PreviousLink.Enabled)
                   ' The last page holds only SQLCleanup, so TotalRecords is 7 and LastPage starts
                   ' at ((7 - 1) \ 3) * 3 = 6. Next is then off, because 6 + 1 < 7 is false.
                   Ui.ClickLink(window.LastLink)
                   Assert.Equal({"SQLCleanup"}, window.RecordView.Table.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray())
                   Assert.False(window.NextLink.Enabled)
                   ' From the last page, Previous goes to Max(0, 6 - 3) = 3, the page that begins
                   ' with StartColor.
                   Ui.ClickLink(window.PreviousLink)
                   Assert.Equal("StartColor", window.RecordView.Table.Rows(0)(0))
                   Ui.ClickLink(window.FirstLink)
                   Assert.Equal("Alerts", window.RecordView.Table.Rows(0)(0))
                   ' FirstPage goes back to row 0, and First_Page_Link is true only when StartRow
                   ' > 0.
                   Assert.False(window.FirstLink.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub CompactingShowsTheSizesBeforeAndAfter()
        Ui.Run(Sub()
                   Dim window As Main = Ui.MainBehindGate()
                   ' Rows written and then dropped leave free pages that compaction gives back.
                   Using connection As New System.Data.SqlServerCe.SqlCeConnection(window.Connection.ConnectionString)
                       connection.Open()
                       ' The connection runs on SQLite, so this creates a table, fills it with
                       ' 2000 rows of 200 hex characters, and drops it. The pages it freed make
                       ' the file larger than compaction will leave it.
                       Using command As New System.Data.SqlServerCe.SqlCeCommand("CREATE TABLE Scratch (Data TEXT); WITH RECURSIVE n(i) AS (SELECT 1 UNION ALL SELECT i + 1 FROM n WHERE i < 2000) INSERT INTO Scratch SELECT hex(randomblob(100)) FROM n; DROP TABLE Scratch", connection)
                           command.ExecuteNonQuery()
                       End Using
                   End Using
                   Dim before As Long = New IO.FileInfo(window.GetDatabaseFile()).Length
                   Using answers As New Answers(DialogResult.OK)
                       window.ToolStripMenuItem1.PerformClick()
                       Dim after As Long = New IO.FileInfo(window.GetDatabaseFile()).Length
                       Assert.True(after < before)
                       ' One message is expected: three resource texts on separate lines, with the
                       ' sizes before and after appended to the last two.
                       Assert.Equal({StringResources.GetString(1040312189) & Environment.NewLine & StringResources.GetString(1040310424) & before & Environment.NewLine & StringResources.GetString(1040310455) & after}, answers.Shown.ToArray())
                   End Using
               End Sub)
    End Sub

End Class
