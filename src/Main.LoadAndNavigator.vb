' Starts the main form and handles product saves and record paging. On load it checks the database
' file and the screen size, builds the connection and DataStore, and reads the Company rows into
' CurrentSettings. It then checks the license status and shows the loading window, and may check a
' remote version text and offer an update. Next it may ask for a login and fills the combo boxes.
' SaveProduct and the four paging handlers rely on DataStore, DataTable and Connection from
' MainLoad, and Mode (set through SetMode) decides whether a save inserts or edits.
#Region "Imports"

Imports System.IO
Imports System.Collections.Generic
Imports System.Threading
Imports System.Net
Imports System.Data.SqlServerCe
Imports Microsoft.Win32
Imports TordeVio

#End Region

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Variables"

#End Region

#Region "Properties"

    ''' <summary>
    ''' Register is only a view of IsSearching. MainLoad reads it after the registration dialog to
    ''' decide whether startup goes on, while OpenRegistration reads IsSearching directly.
    ''' </summary>
    Public Property Register() As Boolean
        Get
            Return IsSearching
        End Get
        Set(ByVal value As Boolean)
            IsSearching = value
        End Set
    End Property

    ''' <summary>
    ''' Application.Exit asks the message loops to close and then returns, so Process.Start still
    ''' runs and launches the updater with its argument. If starting it throws, a message is shown
    ''' and Exit is requested again.
    ''' </summary>
    Public Sub GetUpdate()
        Try
            Application.Exit()
            Process.Start(Application.StartupPath & "\AutoUpdate.exe", "CALDAVIO")
        Catch ex As Exception
            MsgBox("Failed to initialize Auto Update." & vbNewLine & "Please contact Fabrikam support.", MsgBoxStyle.Information)
            Application.Exit()
        End Try
    End Sub

    ''' <summary>
    ''' TermAccept only reads and writes IsExporting; nothing in this class reads it.
    ''' </summary>
    Public Property TermAccept() As Boolean
        Get
            Return IsExporting
        End Get
        Set(ByVal value As Boolean)
            IsExporting = value
        End Set
    End Property

#End Region

#Region "Form Events"

    ''' <summary>
    ''' Startup runs in a fixed order, and each check that fails shows a message and stops. Database
    ''' file, then screen size, then connection and settings, then license, then update check, then
    ''' login, then combo setup. Exit Sub follows every Application.Exit or Me.Close because neither
    ''' one ends this handler.
    ''' </summary>
    Private Sub MainLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Set up form variables & environment
        DatabaseFile = "AccessDatabase.sdf"
        ' DatabaseFile and BlankDatabaseFile are relative names, so File.Exists below resolves
        ' them against the working directory. The templates folder is anchored to the startup path
        ' instead.
        BlankDatabaseFile = "BlankDB.sdf"
        TemplatesFolder = Application.StartupPath & "\Templates"
        LogoPictureBox.ImageLocation = GetTemplatesFolder() & "\SSBackground.jpg"

        ' Check access database
        If File.Exists(DatabaseFile) = False Then
            ' Without the database nothing later can run, so startup stops here.
            LicenseManager.ShowXmlMessage(115, MsgBoxStyle.Critical)
            Application.Exit()
            Exit Sub
        End If

        ' Check screen resolution
        If My.Computer.Screen.Bounds.Height < 600 Or My.Computer.Screen.Bounds.Width < 800 Then
            ' The minimum is 800 by 600, and either dimension can fail the check. For example,
            ' 1024 by 576 fails on height alone.
            LicenseManager.ShowXmlMessage(329, MsgBoxStyle.Critical)
            Application.Exit()
            Exit Sub
        End If

        ' Set connection string
        Connection.ConnectionString = "Data Source = " & GetDatabaseFile() & StringResources.GetString(1040315349) & GetBlankDatabaseFile()

        ' This instance becomes the shared DataStore used by SaveProduct, the paging handlers and
        ' the error log.
        Dim compactData As New SSDataCompact(GetDatabaseFile(), BlankDatabaseFile)
        DataStore = compactData

        ' Load company details into class
        Dim companyData As New SSDataCompact(DatabaseFile, GetBlankDatabaseFile())
        Dim companyTable As New DataTable
        companyData.SelectCommand = "SELECT * FROM Company"
        ' The Company table is read by row position, and column 1 of each row holds the value.
        companyTable = companyData.GetData(companyTable, False)

        ' Each setting has its own Try so that a short table still fills what it can. With only
        ' three rows, Owner, Author and Title are set, and the later Rows(3) to Rows(6) lookups
        ' throw and are ignored, leaving those settings unchanged.
        Try
            CurrentSettings.Owner = companyTable.Rows(0).Item(1)
        Catch
        End Try
        Try
            CurrentSettings.Author = companyTable.Rows(1).Item(1)
        Catch
        End Try
        Try
            CurrentSettings.Title = companyTable.Rows(2).Item(1)
        Catch
        End Try
        Try
            CurrentSettings.SourcePath = companyTable.Rows(3).Item(1)
        Catch
        End Try
        Try
            CurrentSettings.TargetPath = companyTable.Rows(4).Item(1)
        Catch
        End Try
        Try
            CurrentSettings.Filter = companyTable.Rows(5).Item(1)
        Catch
        End Try
        Try
            CurrentSettings.Notes = companyTable.Rows(6).Item(1)
        Catch
        End Try

        ' daysCount is only given a value in the backup-required branch, where it appears in the
        ' reminder.
        Dim daysCount As Integer = 0
        ' Both menus start enabled. They are disabled only for the first license case below or
        ' after a successful registration.
        RegisterMenuItem.Enabled = True
        LicenseMenu.Enabled = True
        ' This single status text drives the loading-window setup and the Select below.
        Dim status As String = LicenseManager.CheckLicenseStatus()

        ' For the first status value, the loading window is customised with the company name and
        ' the .bak image. Any failure, such as an empty Company table at Rows(0), skips the
        ' customisation, and the window is still shown.
        Try
            If status = StringResources.GetString(1040315143) Then

                Dim restoredData As New SSDataCompact(GetDatabaseFile(), GetBlankDatabaseFile())
                Dim restoredTable As New DataTable
                restoredData.SelectCommand = "SELECT * FROM Company"
                restoredTable = restoredData.GetData(restoredTable, False)
                Dim companyName As String = restoredTable.Rows(0).Item("CompanyName")
                Try
                    ' File.Move fails if the destination already exists, so any old CALDAVIO.bak is
                    ' deleted first. File.Delete does not throw when that file is missing.
                    If File.Exists("CALDAVIO.sdf") = True Then
                        File.Delete("CALDAVIO.bak")
                        File.Move("CALDAVIO.sdf", "CALDAVIO.bak")
                    End If
                Catch
                End Try
                ' The .bak path is used even when no rename happened this run, so a .bak left from
                ' an earlier start is still picked up.
                Dim imagePath As String = "CALDAVIO.bak"
                LoadingWindow.LblNameStatus.Text = ("        Loading " & companyName)
                If File.Exists(imagePath) Then
                    LoadingWindow.PictureBox1.BackgroundImage = System.Drawing.Image.FromFile(imagePath)
                End If

            End If
        Catch
        End Try

        ' The loading window is shown modally for every status before any of them is acted on.
        LoadingWindow.ShowDialog()
        ' Any status not listed falls to Case Else and closes the form, so only the first case, a
        ' registration that succeeds, and the backup reminder let startup continue.
        Select Case status
            Case StringResources.GetString(1040315143)
                RegisterMenuItem.Enabled = False
                LicenseMenu.Enabled = False
            Case "STOP"
                Me.Close()
                Exit Sub
            Case "CORRUPT"
                LicenseManager.ShowXmlMessage(104, MsgBoxStyle.Critical)
                Me.Close()
                Exit Sub
            Case "TRIAL PERIOD EXPIRED"
                ' No, or a registration that leaves Register False, both end in message 105 and
                ' closing.
                Dim trialAnswer As DialogResult = LicenseManager.ShowXmlMessage(306, MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question)
                If trialAnswer = DialogResult.Yes Then
                    Registration_Manager.ShowDialog()
                    If Register = True Then
                        RegisterMenuItem.Enabled = False
                        LicenseMenu.Enabled = False
                    Else
                        LicenseManager.ShowXmlMessage(105, MsgBoxStyle.Critical)
                        Me.Close()
                        Exit Sub
                    End If
                Else
                    LicenseManager.ShowXmlMessage(105, MsgBoxStyle.Critical)
                    Me.Close()
                    Exit Sub
                End If
            Case "BACKUP REQUIRED"
                Dim backupDays As String = String.Empty
                ' Registry.GetValue returns Nothing when the key itself is missing, and the
                ' String.Empty default only applies when the key exists but the value does not.
                Dim lastAccessed As String = Registry.GetValue(StringResources.GetString(1040317621), "LastAccessedDate", String.Empty)
                backupDays = Registry.GetValue(StringResources.GetString(1040317621), "BackupDaysNo", String.Empty)

                ' Both registry values pass through TransformLicenseData, and CInt needs the
                ' backup-days payload to be integer text.
                Dim record As LicenseManager.LicenseRecord = LicenseManager.TransformLicenseData(backupDays, StringResources.GetString(1040317528), String.Empty)

                daysCount = CInt(record.Payload)

                record = LicenseManager.TransformLicenseData(lastAccessed, StringResources.GetString(1040317528), String.Empty)
                lastAccessed = record.Payload
                ' CDate then CStr reformats the stored date using the current culture before it
                ' appears in the reminder.
                Feedback.ShowMessage("Your database is (" & CStr(CDate(lastAccessed)) & StringResources.GetString(1040317911) & Environment.NewLine & "It is recommended to backup every" & Environment.NewLine & "(" & daysCount & ") days.", String.Empty)

                RegisterMenuItem.Enabled = True
                LicenseMenu.Enabled = True
            Case Else
                Me.Close()
                Exit Sub
        End Select


        ' Code to handle version update
        Dim updateFeedback As New SSFeedback

        ' The whole update check sits in one Try. A network error, a timeout, or text that will
        ' not convert to Single skips the check silently, and startup continues.
        Try

            updateFeedback.ClearStatusMessage = "Checking for updates, please wait..."
            updateFeedback.ShowStatus("Checking for updates, please wait...", MainStatusLabel)
            ' DoEvents lets the status label repaint before the blocking web request runs on the
            ' UI thread.
            System.Windows.Forms.Application.DoEvents()
            Dim request As System.Net.HttpWebRequest = HttpWebRequest.Create("http://www.fabrikam.example/zsm.html")
            request.Method = "GET"
            ' Timeout is in milliseconds, so GetResponse waits at most 10 seconds.
            request.Timeout = 10000

            Dim response As System.Net.HttpWebResponse = request.GetResponse()
            Dim responseStream As IO.Stream = response.GetResponseStream()
            Dim reader As New IO.StreamReader(responseStream)
            Dim latestText As String = reader.ReadToEnd()
            reader.Close()
            response.Close()
            ' Major, a resource text and Minor are joined as a string and converted implicitly to
            ' Single. If the text does not parse under the current culture, the conversion throws
            ' into the Catch below.
            Dim currentVersion As Single = My.Application.Info.Version.Major & StringResources.GetString(1040317911) & My.Application.Info.Version.Minor

            Dim latestVersion As Single = CSng(latestText)

            ' Only a strictly greater remote number leads to the prompt, so equal versions pass
            ' silently.
            If currentVersion < latestVersion Then

                Dim updateAnswer As DialogResult = DialogResult.No
                updateAnswer = MsgBox("Your version (" & CStr(currentVersion) & ") is out of date." & vbNewLine & "The current version is " & CStr(latestVersion) & Environment.NewLine & "Do you wish to update now?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, My.Application.Info.ProductName)

                If updateAnswer = DialogResult.Yes Then
                    ' Exit Sub skips the login and combo setup because the application is already
                    ' shutting down.
                    GetUpdate()
                    Exit Sub

                End If


            End If

        Catch
        End Try

        ' This runs after both success and a swallowed failure, so the status message never stays
        ' on screen.
        updateFeedback.ClearStatus(MainStatusLabel)
        System.Windows.Forms.Application.DoEvents()

' A failed login that the user chooses to retry jumps back here and reads the settings again.
AskLogin:

        Dim settings As AppSettings = GetSettings()

        ' A login is requested only when Filter matches this resource value; otherwise startup
        ' goes straight to the combo setup.
        If settings.Filter = StringResources.GetString(1040318345) Then
            Dim result As DialogResult = LoginDialog.ShowDialog

            If result = DialogResult.OK Then

                Login.UserName = LoginDialog.UserNameTextBox.Text
                Login.Password = LoginDialog.PasswordTextBox.Text
                ' The permissions for the typed user name are stored before the check, so they
                ' stay set even when the login is then rejected.
                SetPermissions(LicenseManager.LoadUserPermissions(Login.UserName))

                ' A login passes when the stored Role equals the typed password and loading
                ' reported no errors. The empty Then branch lets a passing login fall through to
                ' the setup below.
                If GetPermissions().Role = Login.Password And GetPermissions().ErrorStatus.HasErrors = False Then
                Else
                    ' A rejected login shows 107, then 307 asks whether to try again. Yes returns
                    ' to AskLogin and No exits.
                    LicenseManager.ShowXmlMessage(107, MsgBoxStyle.Exclamation)

                    result = LicenseManager.ShowXmlMessage(307, MsgBoxStyle.YesNo Or MsgBoxStyle.Question)
                    If result = DialogResult.Yes Then
                        GoTo AskLogin
                    Else
                        Application.Exit()
                        Exit Sub
                    End If
                End If

            Else
                ' Cancelling the dialog is handled the same way as a rejected login.
                LicenseManager.ShowXmlMessage(107, MsgBoxStyle.Exclamation)

                result = LicenseManager.ShowXmlMessage(307, MsgBoxStyle.YesNo Or MsgBoxStyle.Question)
                If result = DialogResult.Yes Then
                    GoTo AskLogin
                Else
                    Application.Exit()
                    Exit Sub
                End If
            End If
        End If

        ' Load/Setup combo boxes
        Session.SetupComboBoxes(ProductsTab)
        CurrentTab = ProductsTab
        ' Every child control is cast to ComboBox. Controls that are not combos throw on the cast
        ' and are skipped by the empty Catch. Each combo ends up with InActive at index 0 and
        ' Active at index 1.
        For Each child As Control In UsersLayoutPanel.Controls

            Try
                Dim statusCombo As ComboBox = CType(child, ComboBox)
                With statusCombo.Items
                    .Clear()
                    .Add("InActive")
                    .Add("Active")
                End With
            Catch ex As Exception
            End Try
        Next

    End Sub

    ''' <summary>
    ''' If the dialog throws, message 103 is shown and the application exits. The error is logged to
    ''' DataStore only when Author matches the resource value.
    ''' </summary>
    Private Sub OpenRegistration(ByVal sender As Object, ByVal e As System.EventArgs) Handles RegisterMenuItem.Click
        Try
            Registration_Manager.ShowDialog()
        Catch ex As Exception
            LicenseManager.ShowXmlMessage(103, MsgBoxStyle.Information)
            If GetSettings().Author = StringResources.GetString(1040318345) Then
                LicenseManager.WriteErrorLog(DataStore, ex)
            End If
            Application.Exit()
        End Try

        ' IsSearching is the field behind Register, so a successful registration here disables the
        ' same two menus as at startup.
        If IsSearching = True Then
            RegisterMenuItem.Enabled = False
            LicenseMenu.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Uses the same failure path as OpenRegistration: message 103, a log entry when Author
    ''' matches, then exit.
    ''' </summary>
    Private Sub OpenAbout(ByVal sender As Object, ByVal e As System.EventArgs) Handles AboutMenuItem.Click
        Try
            CALDAVIOAbout.ShowDialog()
        Catch ex As Exception
            LicenseManager.ShowXmlMessage(103, MsgBoxStyle.Information)
            If GetSettings().Author = StringResources.GetString(1040318345) Then
                LicenseManager.WriteErrorLog(DataStore, ex)
            End If
            Application.Exit()
        End Try
    End Sub

    ''' <summary>
    ''' SaveProduct switches on this mode text. The insert mode inserts, the edit mode edits, and
    ''' any other value only resets the form.
    ''' </summary>
    Friend Function GetMode() As String
        Return Mode
    End Function

    ''' <summary>
    ''' SaveProduct clears the mode at its end, so a save needs the mode set again first.
    ''' </summary>
    Friend Sub SetMode(ByVal value As String)
        Mode = value
    End Sub

#End Region

#Region "Data Navigator Events"

    ''' <summary>
    ''' After the required-field check, the method inserts or edits a product under one transaction
    ''' together with a stock adjustment. Whatever the outcome, it then requeries the table and puts
    ''' the form back into browse state.
    ''' </summary>
    Private Sub SaveProduct(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        Dim mode As String = GetMode()

        ' Product id, name, unit and reorder are required, while description and price may be
        ' empty. Unit text that is not an integer still passes this check and fails later at CInt,
        ' which the outer Catch handles.
        If ProductIdTextBox.Text = String.Empty Or _
            ProductNameTextBox.Text = String.Empty Or _
            UnitTextBox.Text = String.Empty Or _
            ReorderTextBox.Text = String.Empty Then

            LicenseManager.ShowXmlMessage(328, MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Code to take action based on form view
        Select Case mode

            ' Insert Action
            Case StringResources.GetString(1040303391)
                Try
                    Dim newRow As System.Data.DataRow

                    ' Add new row
                    newRow = DataTable.NewRow()
                    ' Every inserted row gets a fresh Guid in this column, whatever product id is
                    ' typed.
                    newRow(StringResources.GetString(1040318219)) = System.Guid.NewGuid()
                    newRow(StringResources.GetString(1040318208)) = ProductIdTextBox.Text
                    newRow(StringResources.GetString(1040315198)) = ProductNameTextBox.Text
                    newRow(StringResources.GetString(1040318225)) = DescriptionTextBox.Text
                    newRow(StringResources.GetString(1040318271)) = ReorderTextBox.Text
                    newRow(StringResources.GetString(1040318283)) = PriceBox.Text


                    ' Save Image
                    DataStore.SaveBLOB(newRow, StringResources.GetString(1040318303), LogoPictureBox.ImageLocation)
                    ' Insert always calls SaveBLOB, even with an empty location, and then clears
                    ' the location so the image is not carried into the next save.
                    LogoPictureBox.ImageLocation = String.Empty
                    ' The row joins DataTable before the transaction starts. After a rollback, the
                    ' Requery at the end replaces the table, which drops the row.
                    DataTable.Rows.Add(newRow)

                    ' Check for errors before opening connections
                    If DataStore.Errors.HasErrors Then
                        ' Errors from SaveBLOB stop the save before any connection opens. Exit
                        ' Select jumps straight to the requery and reset.
                        LicenseManager.ShowXmlMessage(106, MsgBoxStyle.Exclamation)
                        Exit Select
                    End If
                    ' The transaction is handed to both DataStore and its connection so that the
                    ' adjustment and the update commit or roll back together.
                    Connection.Open()
                    ActiveTransaction = Connection.BeginTransaction()
                    DataStore.Transaction = ActiveTransaction
                    DataStore.SetTransaction(Connection)
                    InTransaction = True
                    ' ApplyStockAdjustment returns a Boolean that becomes IsBusy, with an
                    ' exception treated as False. A False result forces a rollback below.
                    Try
                        ' Write any log entries
                        SetBusy(LicenseManager.ApplyStockAdjustment(newRow, CInt(UnitTextBox.Text), CStr(BranchComboBox.SelectedValue), "ADD", ActiveTransaction, False, BranchComboBox.Text))

                    Catch
                        SetBusy(False)
                    End Try

                    ' No point updating without errors, this means update without something errorenous - Logs must always write
                    If DataStore.Errors.HasErrors Or IsBusy = False Then
                        ' A DataStore error or a failed adjustment both roll back. The cleanup Try
                        ' keeps a failing Rollback from skipping the InTransaction reset.
                        LicenseManager.ShowXmlMessage(106, MsgBoxStyle.Exclamation)

                        ' Roll back transaction
                        Try
                            ActiveTransaction.Rollback()
                            Connection.Close()
                            DataStore.ReleaseTransaction()
                        Catch
                        End Try

                        InTransaction = False
                        Exit Select
                    End If
                    ' The update runs and commits only after both the BLOB and the adjustment
                    ' checks have passed.
                    DataStore.Update(DataTable)
                    ActiveTransaction.Commit()
                    Connection.Close()
                    DataStore.ReleaseTransaction()
                    InTransaction = False

                    ' Cancel on error
                Catch ex As Exception

                    ' The Catch handles any exception in the insert, including the CInt on unit
                    ' text, and rolls back whatever transaction was started.
                    LicenseManager.ShowXmlMessage(106, MsgBoxStyle.Exclamation)

                    ' Roll back transaction
                    Try
                        ActiveTransaction.Rollback()
                        Connection.Close()
                        DataStore.ReleaseTransaction()
                    Catch
                    End Try

                    InTransaction = False
                End Try


                ' Edit Action
            Case StringResources.GetString(1040303396)
                Try

                    ' Find userguid
                    Dim rowNumbers As System.Collections.Generic.List(Of Integer) = DataStore.FindSingle(DataTable, StringResources.GetString(1040318208), StringResources.GetString(1040318208), CType(ProductsGrid.SelectedRows(0).Cells(StringResources.GetString(1040318208)).Value, String)).RowNumbers
                    ' The row is found by the product id of the first selected grid row, and only
                    ' the first match is used. With no selected row or no match, the indexing
                    ' throws and the outer Catch runs.
                    Dim editRow As System.Data.DataRow

                    ' Set Row
                    editRow = DataTable.Rows(rowNumbers(0))

                    ' Set values
                    editRow(StringResources.GetString(1040318208)) = ProductIdTextBox.Text
                    ' The product id column itself can be changed here, because the edited row was
                    ' located before these assignments.
                    editRow(StringResources.GetString(1040315198)) = ProductNameTextBox.Text
                    editRow(StringResources.GetString(1040318225)) = DescriptionTextBox.Text
                    editRow(StringResources.GetString(1040318271)) = ReorderTextBox.Text
                    editRow(StringResources.GetString(1040318283)) = PriceBox.Text


                    ' Edit replaces the stored image only when a new location was chosen, so the
                    ' existing image stays otherwise.
                    If LogoPictureBox.ImageLocation <> String.Empty Then
                        DataStore.SaveBLOB(editRow, StringResources.GetString(1040318303), LogoPictureBox.ImageLocation)
                        LogoPictureBox.ImageLocation = String.Empty
                    End If

                    Connection.Open()
                    ActiveTransaction = Connection.BeginTransaction()
                    DataStore.Transaction = ActiveTransaction
                    DataStore.SetTransaction(Connection)
                    InTransaction = True

                    ' Unlike insert, the edit adjustment has no Try of its own, so an exception
                    ' here goes to the outer Catch for rollback.
                    SetBusy(LicenseManager.ApplyStockAdjustment(editRow, CInt(UnitTextBox.Text), CStr(BranchComboBox.SelectedValue), "EDIT", ActiveTransaction, False, BranchComboBox.Text))
                    ' No point updating without errors, this means update without something errorenous - Logs must always write
                    If DataStore.Errors.HasErrors Or IsBusy = False Then
                        LicenseManager.ShowXmlMessage(106, MsgBoxStyle.Exclamation)

                        ' Roll back transaction
                        ActiveTransaction.Rollback()
                        Connection.Close()
                        DataStore.ReleaseTransaction()
                        InTransaction = False

                        Exit Select
                    End If

                    DataStore.Update(DataTable)
                    ' IsBusy is already True at this point, so this re-check reacts to errors
                    ' raised by DataStore.Update itself.
                    If DataStore.Errors.HasErrors = True And IsBusy = True Then

                        LicenseManager.ShowXmlMessage(106, MsgBoxStyle.Exclamation)

                        ' Roll back transaction
                        Try
                            ActiveTransaction.Rollback()
                            Connection.Close()
                            DataStore.ReleaseTransaction()
                            InTransaction = False
                        Catch
                        End Try

                        Exit Select
                    End If
                    ' The commit happens only after both error checks have passed.
                    ActiveTransaction.Commit()
                    Connection.Close()
                    DataStore.ReleaseTransaction()
                    InTransaction = False

                    ' Cancel on error
                Catch ex As Exception

                    ' Cleanup and the flag reset share one Try here, so a failing Rollback also
                    ' leaves InTransaction set.
                    LicenseManager.ShowXmlMessage(106, MsgBoxStyle.Exclamation)

                    ' Roll back transaction
                    Try
                        ActiveTransaction.Rollback()
                        Connection.Close()
                        DataStore.ReleaseTransaction()
                        InTransaction = False
                    Catch
                    End Try

                End Try

        End Select
        ' Requery dataset
        DataTable = DataStore.Requery(DataTable)
        ' The view is rebound to the requeried table after every save attempt, successful or not.
        RecordView.Table = DataTable
        ' Browse state: the grid and task panel are enabled, and the details panel, branch combo
        ' and picture box are disabled.
        ProductIdTextBox.Enabled = True : ProductNameTextBox.Enabled = True : TaskPanel.Enabled = True
        DetailsPanel.Enabled = False : ProductsGrid.Enabled = True : BranchComboBox.Enabled = False
        LicenseManager.UpdateNavigationLinks(StringResources.GetString(1040305607))
        ' With the mode empty, a later Save click that passes the field check matches no Case and
        ' only requeries and resets the form.
        SetMode(String.Empty)
        LogoPictureBox.Enabled = False
    End Sub

    ' Load the first page
    Private Sub GoToFirstPage(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles FirstLink.LinkClicked

        ' DataTable always takes the navigator's result. The view and the navigation links change
        ' only when the navigator reports no errors.
        DataTable = PageNavigator.FirstPage(DataStore)
        If PageNavigator.Errors.HasErrors = False Then
            RecordView.Table = DataTable
            LicenseManager.UpdateNavigationLinks(MainTabControl.SelectedTab.Name)
        End If

    End Sub
    ' Load the next page
    Private Sub GoToNextPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles NextLink.LinkClicked

        ' Works the same way as the first-page handler, using NextPage on the shared DataStore.
        DataTable = PageNavigator.NextPage(DataStore)
        If PageNavigator.Errors.HasErrors = False Then
            RecordView.Table = DataTable
            LicenseManager.UpdateNavigationLinks(MainTabControl.SelectedTab.Name)
        End If

    End Sub
    ' Load the previous page
    Private Sub GoToPreviousPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles PreviousLink.LinkClicked

        ' Works the same way as the first-page handler, using PreviousPage on the shared
        ' DataStore.
        DataTable = PageNavigator.PreviousPage(DataStore)
        If PageNavigator.Errors.HasErrors = False Then
            RecordView.Table = DataTable
            LicenseManager.UpdateNavigationLinks(MainTabControl.SelectedTab.Name)
        End If

    End Sub
    ' Load the last page
    Private Sub GoToLastPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles LastLink.LinkClicked

        ' Works the same way as the first-page handler, using LastPage on the shared DataStore.
        DataTable = PageNavigator.LastPage(DataStore)
        If PageNavigator.Errors.HasErrors = False Then
            RecordView.Table = DataTable
            LicenseManager.UpdateNavigationLinks(MainTabControl.SelectedTab.Name)
        End If

    End Sub

#End Region

End Class
