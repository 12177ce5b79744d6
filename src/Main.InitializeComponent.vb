Imports System.ComponentModel
Imports SSCommon
Imports System.Drawing.Drawing2D
Imports System.Data.SqlClient
Imports TordeVio
Partial Public Class Main

    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ExtraMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.CutMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.SettingsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReportsSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.ProductSearchMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.EnterMultipleSaleItemsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ReturnsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.SalesReportMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.StockListReportMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.TransactionReportMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ReportsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ContentsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenuSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.AboutMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RegisterMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LicenseMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.MainMenuBar = New System.Windows.Forms.MenuStrip
        Me.MainStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.MainProgressBar = New System.Windows.Forms.ToolStripProgressBar
        Me.StatusBar = New System.Windows.Forms.StatusStrip
        Me.AddLink = New System.Windows.Forms.LinkLabel
        Me.DeleteLink = New System.Windows.Forms.LinkLabel
        Me.FirstLink = New System.Windows.Forms.LinkLabel
        Me.PreviousLink = New System.Windows.Forms.LinkLabel
        Me.NextLink = New System.Windows.Forms.LinkLabel
        Me.LastLink = New System.Windows.Forms.LinkLabel
        Me.TaskPanel = New TordeVio.SSPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.ProductIdTextBox = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.ProductNameTextBox = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.DescriptionTextBox = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.ReorderTextBox = New System.Windows.Forms.TextBox
        Me.PriceHintLabel = New System.Windows.Forms.Label
        Me.PriceBox = New System.Windows.Forms.TextBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.BranchComboBox = New System.Windows.Forms.ComboBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.UnitTextBox = New System.Windows.Forms.TextBox
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox
        Me.SaveButton = New System.Windows.Forms.Button
        Me.CancelButton = New System.Windows.Forms.Button
        Me.DetailsPanel = New TordeVio.SSPanel
        Me.ProductsGrid = New System.Windows.Forms.DataGridView
        Me.ProductsTab = New System.Windows.Forms.TabPage
        Me.Label27 = New System.Windows.Forms.Label
        Me.UserNameTextBox = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.FullNameTextBox = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.PasswordTextBox = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Password2TextBox = New System.Windows.Forms.TextBox
        Me.Label91 = New System.Windows.Forms.Label
        Me.PurchaseComboBox = New System.Windows.Forms.ComboBox
        Me.Label92 = New System.Windows.Forms.Label
        Me.SalesComboBox = New System.Windows.Forms.ComboBox
        Me.Label93 = New System.Windows.Forms.Label
        Me.TransfersComboBox = New System.Windows.Forms.ComboBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.ExportComboBox = New System.Windows.Forms.ComboBox
        Me.Label95 = New System.Windows.Forms.Label
        Me.ImportComboBox = New System.Windows.Forms.ComboBox
        Me.Label96 = New System.Windows.Forms.Label
        Me.BackupComboBox = New System.Windows.Forms.ComboBox
        Me.Label97 = New System.Windows.Forms.Label
        Me.RestoreComboBox = New System.Windows.Forms.ComboBox
        Me.Label98 = New System.Windows.Forms.Label
        Me.DeleteComboBox = New System.Windows.Forms.ComboBox
        Me.Label99 = New System.Windows.Forms.Label
        Me.AddComboBox = New System.Windows.Forms.ComboBox
        Me.Label100 = New System.Windows.Forms.Label
        Me.EditComboBox = New System.Windows.Forms.ComboBox
        Me.UsersLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.UsersGroupBox = New System.Windows.Forms.GroupBox
        Me.SaveUserAccessButton = New System.Windows.Forms.Button
        Me.CancelUserAccessButton = New System.Windows.Forms.Button
        Me.UsersPanel = New TordeVio.SSPanel
        Me.UsersGrid = New System.Windows.Forms.DataGridView
        Me.UserAccessTab = New System.Windows.Forms.TabPage
        Me.Label9 = New System.Windows.Forms.Label
        Me.IdBranchTextBox = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.NameBranchTextBox = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.LocationBranchTextBox = New System.Windows.Forms.TextBox
        Me.SaveBranchButton = New System.Windows.Forms.Button
        Me.CancelBranchButton = New System.Windows.Forms.Button
        Me.BranchesPanel = New TordeVio.SSPanel
        Me.BranchesGrid = New System.Windows.Forms.DataGridView
        Me.BranchesTab = New System.Windows.Forms.TabPage
        Me.Label7 = New System.Windows.Forms.Label
        Me.NameInfoTextBox = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.TelephoneInfoTextBox = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.AddressInfoTextBox = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.FaxInfoTextBox = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.EmailTextBox = New System.Windows.Forms.TextBox
        Me.SaveInfoButton = New System.Windows.Forms.Button
        Me.CancelInfoButton = New System.Windows.Forms.Button
        Me.InfoPanel = New TordeVio.SSPanel
        Me.EditLink = New System.Windows.Forms.LinkLabel
        Me.LogoInfoButton = New System.Windows.Forms.Button
        Me.InfoTab = New System.Windows.Forms.TabPage
        Me.Label31 = New System.Windows.Forms.Label
        Me.BranchPurchaseComboBox = New System.Windows.Forms.ComboBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.NamePurchaseComboBox = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.IdPurchaseTextBox = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.PurchaseDatePicker = New System.Windows.Forms.DateTimePicker
        Me.Label35 = New System.Windows.Forms.Label
        Me.UnitsPurchaseTextBox = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.DescPurchaseTextBox = New System.Windows.Forms.TextBox
        Me.SavePurchaseButton = New System.Windows.Forms.Button
        Me.PurchasePanel = New TordeVio.SSPanel
        Me.Label36 = New System.Windows.Forms.Label
        Me.BranchSaleComboBox = New System.Windows.Forms.ComboBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.NameSaleComboBox = New System.Windows.Forms.ComboBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.IdSaleTextBox = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.SalePriceBox = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.SaleDatePicker = New System.Windows.Forms.DateTimePicker
        Me.Label40 = New System.Windows.Forms.Label
        Me.UnitsSaleTextBox = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.DescSaleTextBox = New System.Windows.Forms.TextBox
        Me.SaleValueLabel = New System.Windows.Forms.Label
        Me.SaveSaleButton = New System.Windows.Forms.Button
        Me.SalePanel = New TordeVio.SSPanel
        Me.Label41 = New System.Windows.Forms.Label
        Me.OriginTranComboBox = New System.Windows.Forms.ComboBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.DestTranComboBox = New System.Windows.Forms.ComboBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.NameTranComboBox = New System.Windows.Forms.ComboBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.IdTranTextBox = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.TransferDatePicker = New System.Windows.Forms.DateTimePicker
        Me.Label46 = New System.Windows.Forms.Label
        Me.UnitsTranTextBox = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.DescTranTextBox = New System.Windows.Forms.TextBox
        Me.SaveTranButton = New System.Windows.Forms.Button
        Me.TransferPanel = New TordeVio.SSPanel
        Me.PurchaseTab = New System.Windows.Forms.TabPage
        Me.SaleTab = New System.Windows.Forms.TabPage
        Me.TransferTab = New System.Windows.Forms.TabPage
        Me.TransactionTabControl = New System.Windows.Forms.TabControl
        Me.CompanyPictureBox = New System.Windows.Forms.PictureBox
        Me.TransactionGrid = New System.Windows.Forms.DataGridView
        Me.TransactionTab = New System.Windows.Forms.TabPage
        Me.Label49 = New System.Windows.Forms.Label
        Me.AlertComboBox = New System.Windows.Forms.ComboBox
        Me.SaveAlertButton = New System.Windows.Forms.Button
        Me.CancelAlertButton = New System.Windows.Forms.Button
        Me.AlertPanel = New TordeVio.SSPanel
        Me.AlertsGrid = New System.Windows.Forms.DataGridView
        Me.AlertsTab = New System.Windows.Forms.TabPage
        Me.LogGrid = New System.Windows.Forms.DataGridView
        Me.LogTab = New System.Windows.Forms.TabPage
        Me.Label48 = New System.Windows.Forms.Label
        Me.LocationBackupTextBox = New System.Windows.Forms.TextBox
        Me.BackupPanel = New TordeVio.SSPanel
        Me.Label51 = New System.Windows.Forms.Label
        Me.LocationRestoreTextBox = New System.Windows.Forms.TextBox
        Me.RestorePanel = New TordeVio.SSPanel
        Me.BackupTab = New System.Windows.Forms.TabPage
        Me.MainTabControl = New System.Windows.Forms.TabControl
        Me.MainTabControl.SuspendLayout()
        Me.BackupTab.SuspendLayout()
        Me.RestorePanel.SuspendLayout()
        Me.BackupPanel.SuspendLayout()
        Me.LogTab.SuspendLayout()
        Me.AlertsTab.SuspendLayout()
        Me.AlertPanel.SuspendLayout()
        Me.TransactionTab.SuspendLayout()
        Me.TransactionTabControl.SuspendLayout()
        Me.TransferTab.SuspendLayout()
        Me.SaleTab.SuspendLayout()
        Me.PurchaseTab.SuspendLayout()
        Me.TransferPanel.SuspendLayout()
        Me.SalePanel.SuspendLayout()
        Me.PurchasePanel.SuspendLayout()
        Me.InfoTab.SuspendLayout()
        Me.InfoPanel.SuspendLayout()
        Me.BranchesTab.SuspendLayout()
        Me.BranchesPanel.SuspendLayout()
        Me.UserAccessTab.SuspendLayout()
        Me.UsersPanel.SuspendLayout()
        Me.UsersGroupBox.SuspendLayout()
        Me.UsersLayoutPanel.SuspendLayout()
        Me.ProductsTab.SuspendLayout()
        Me.DetailsPanel.SuspendLayout()
        Me.TaskPanel.SuspendLayout()
        Me.StatusBar.SuspendLayout()
        Me.MainMenuBar.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Text = "&Compact database"
        '
        'ExtraMenu
        '
        Me.ExtraMenu.Name = "ExtraMenu"
        Me.ExtraMenu.Text = "&Import database"
        '
        'ExitMenuItem
        '
        Me.ExitMenuItem.Name = "ExitMenuItem"
        Me.ExitMenuItem.Text = "E&xit"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ExtraMenu, Me.ExitMenuItem})
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Text = "&File"
        '
        'CutMenuItem
        '
        Me.CutMenuItem.Name = "CutMenuItem"
        Me.CutMenuItem.Text = "Cu&t"
        '
        'CopyMenuItem
        '
        Me.CopyMenuItem.Name = "CopyMenuItem"
        Me.CopyMenuItem.Text = "&Copy"
        '
        'PasteMenuItem
        '
        Me.PasteMenuItem.Name = "PasteMenuItem"
        Me.PasteMenuItem.Text = "&Paste"
        '
        'EditMenu
        '
        Me.EditMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CutMenuItem, Me.CopyMenuItem, Me.PasteMenuItem})
        Me.EditMenu.Name = "EditMenu"
        Me.EditMenu.Text = "&Edit"
        '
        'SettingsMenuItem
        '
        Me.SettingsMenuItem.Name = "SettingsMenuItem"
        Me.SettingsMenuItem.Text = "&Settings"
        '
        'ReportsSeparator
        '
        Me.ReportsSeparator.Name = "ReportsSeparator"
        '
        'ProductSearchMenu
        '
        Me.ProductSearchMenu.Name = "ProductSearchMenu"
        Me.ProductSearchMenu.Text = "Product &search"
        '
        'EnterMultipleSaleItemsMenu
        '
        Me.EnterMultipleSaleItemsMenu.Name = "EnterMultipleSaleItemsMenu"
        Me.EnterMultipleSaleItemsMenu.Text = "Enter &multiple sale items"
        '
        'ReturnsMenu
        '
        Me.ReturnsMenu.Name = "ReturnsMenu"
        Me.ReturnsMenu.Text = "&Returns"
        '
        'SalesReportMenu
        '
        Me.SalesReportMenu.Name = "SalesReportMenu"
        Me.SalesReportMenu.Text = "&Sales report"
        '
        'StockListReportMenu
        '
        Me.StockListReportMenu.Name = "StockListReportMenu"
        Me.StockListReportMenu.Text = "S&tock list report"
        '
        'TransactionReportMenu
        '
        Me.TransactionReportMenu.Name = "TransactionReportMenu"
        Me.TransactionReportMenu.Text = "T&ransaction report"
        '
        'ReportsMenu
        '
        Me.ReportsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SalesReportMenu, Me.StockListReportMenu, Me.TransactionReportMenu})
        Me.ReportsMenu.Name = "ReportsMenu"
        Me.ReportsMenu.Text = "Re&ports"
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsMenuItem, Me.ReportsSeparator, Me.ProductSearchMenu, Me.EnterMultipleSaleItemsMenu, Me.ReturnsMenu, Me.ReportsMenu})
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.Text = "&Tools"
        '
        'ContentsMenuItem
        '
        Me.ContentsMenuItem.Name = "ContentsMenuItem"
        Me.ContentsMenuItem.Text = "&Contents"
        '
        'HelpMenuSeparator
        '
        Me.HelpMenuSeparator.Name = "HelpMenuSeparator"
        '
        'AboutMenuItem
        '
        Me.AboutMenuItem.Name = "AboutMenuItem"
        Me.AboutMenuItem.Text = "&About"
        '
        'RegisterMenuItem
        '
        Me.RegisterMenuItem.Name = "RegisterMenuItem"
        Me.RegisterMenuItem.Text = "&Register"
        '
        'LicenseMenu
        '
        Me.LicenseMenu.Name = "LicenseMenu"
        Me.LicenseMenu.Text = "&Terms and conditions"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Text = "R&estart"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsMenuItem, Me.HelpMenuSeparator, Me.AboutMenuItem, Me.RegisterMenuItem, Me.LicenseMenu, Me.ToolStripMenuItem2})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Text = "&Help"
        '
        'MainMenuBar
        '
        Me.MainMenuBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.EditMenu, Me.ToolsMenu, Me.HelpMenu})
        Me.MainMenuBar.Location = New System.Drawing.Point(0, 0)
        Me.MainMenuBar.Name = "MainMenuBar"
        Me.MainMenuBar.Size = New System.Drawing.Size(1000, 24)
        '
        'MainStatusLabel
        '
        Me.MainStatusLabel.Name = "MainStatusLabel"
        Me.MainStatusLabel.Spring = True
        Me.MainStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MainProgressBar
        '
        Me.MainProgressBar.Name = "MainProgressBar"
        Me.MainProgressBar.Size = New System.Drawing.Size(150, 16)
        '
        'StatusBar
        '
        Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MainStatusLabel, Me.MainProgressBar})
        Me.StatusBar.Location = New System.Drawing.Point(0, 678)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Size = New System.Drawing.Size(1000, 22)
        '
        'AddLink
        '
        Me.AddLink.AutoSize = True
        Me.AddLink.Location = New System.Drawing.Point(15, 15)
        Me.AddLink.Name = "AddLink"
        Me.AddLink.Text = "Add"
        '
        'DeleteLink
        '
        Me.DeleteLink.AutoSize = True
        Me.DeleteLink.Location = New System.Drawing.Point(15, 40)
        Me.DeleteLink.Name = "DeleteLink"
        Me.DeleteLink.Text = "Delete"
        '
        'FirstLink
        '
        Me.FirstLink.AutoSize = True
        Me.FirstLink.Location = New System.Drawing.Point(15, 80)
        Me.FirstLink.Name = "FirstLink"
        Me.FirstLink.Text = "First page"
        '
        'PreviousLink
        '
        Me.PreviousLink.AutoSize = True
        Me.PreviousLink.Location = New System.Drawing.Point(15, 105)
        Me.PreviousLink.Name = "PreviousLink"
        Me.PreviousLink.Text = "Previous page"
        '
        'NextLink
        '
        Me.NextLink.AutoSize = True
        Me.NextLink.Location = New System.Drawing.Point(15, 130)
        Me.NextLink.Name = "NextLink"
        Me.NextLink.Text = "Next page"
        '
        'LastLink
        '
        Me.LastLink.AutoSize = True
        Me.LastLink.Location = New System.Drawing.Point(15, 155)
        Me.LastLink.Name = "LastLink"
        Me.LastLink.Text = "Last page"
        '
        'TaskPanel
        '
        Me.TaskPanel.Controls.Add(Me.AddLink)
        Me.TaskPanel.Controls.Add(Me.DeleteLink)
        Me.TaskPanel.Controls.Add(Me.FirstLink)
        Me.TaskPanel.Controls.Add(Me.PreviousLink)
        Me.TaskPanel.Controls.Add(Me.NextLink)
        Me.TaskPanel.Controls.Add(Me.LastLink)
        Me.TaskPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.TaskPanel.Location = New System.Drawing.Point(0, 24)
        Me.TaskPanel.Size = New System.Drawing.Size(150, 654)
        Me.TaskPanel.Name = "TaskPanel"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Product Id"
        '
        'ProductIdTextBox
        '
        Me.ProductIdTextBox.Location = New System.Drawing.Point(120, 10)
        Me.ProductIdTextBox.Name = StringResources.GetString(1040307196)
        Me.ProductIdTextBox.Size = New System.Drawing.Size(160, 20)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Name"
        '
        'ProductNameTextBox
        '
        Me.ProductNameTextBox.Location = New System.Drawing.Point(120, 36)
        Me.ProductNameTextBox.Name = StringResources.GetString(1040307151)
        Me.ProductNameTextBox.Size = New System.Drawing.Size(250, 20)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 65)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Description"
        '
        'DescriptionTextBox
        '
        Me.DescriptionTextBox.Location = New System.Drawing.Point(120, 62)
        Me.DescriptionTextBox.Name = StringResources.GetString(1040306898)
        Me.DescriptionTextBox.Size = New System.Drawing.Size(250, 20)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 91)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Reorder level"
        '
        'ReorderTextBox
        '
        Me.ReorderTextBox.Location = New System.Drawing.Point(120, 88)
        Me.ReorderTextBox.Name = StringResources.GetString(1040316564)
        Me.ReorderTextBox.Size = New System.Drawing.Size(80, 20)
        '
        'PriceHintLabel
        '
        Me.PriceHintLabel.AutoSize = True
        Me.PriceHintLabel.Location = New System.Drawing.Point(10, 117)
        Me.PriceHintLabel.Name = "PriceHintLabel"
        Me.PriceHintLabel.Text = "Price"
        '
        'PriceBox
        '
        Me.PriceBox.Location = New System.Drawing.Point(120, 114)
        Me.PriceBox.Name = StringResources.GetString(1040306671)
        Me.PriceBox.Size = New System.Drawing.Size(80, 20)
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(400, 13)
        Me.Label58.Name = "Label58"
        Me.Label58.Text = "Branch"
        '
        'BranchComboBox
        '
        Me.BranchComboBox.Location = New System.Drawing.Point(480, 10)
        Me.BranchComboBox.Name = "BranchComboBox"
        Me.BranchComboBox.Size = New System.Drawing.Size(180, 21)
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(400, 39)
        Me.Label57.Name = "Label57"
        Me.Label57.Text = "Units"
        '
        'UnitTextBox
        '
        Me.UnitTextBox.Location = New System.Drawing.Point(480, 36)
        Me.UnitTextBox.Name = StringResources.GetString(1040316484)
        Me.UnitTextBox.Size = New System.Drawing.Size(80, 20)
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LogoPictureBox.Enabled = False
        Me.LogoPictureBox.Location = New System.Drawing.Point(680, 10)
        Me.LogoPictureBox.Name = "LogoPictureBox"
        Me.LogoPictureBox.Size = New System.Drawing.Size(140, 120)
        Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'SaveButton
        '
        Me.SaveButton.Location = New System.Drawing.Point(480, 140)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(75, 25)
        Me.SaveButton.Text = "Save"
        Me.SaveButton.UseVisualStyleBackColor = True
        '
        'CancelButton
        '
        Me.CancelButton.Location = New System.Drawing.Point(565, 140)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(75, 25)
        Me.CancelButton.Text = "Cancel"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'DetailsPanel
        '
        Me.DetailsPanel.Controls.Add(Me.Label1)
        Me.DetailsPanel.Controls.Add(Me.ProductIdTextBox)
        Me.DetailsPanel.Controls.Add(Me.Label2)
        Me.DetailsPanel.Controls.Add(Me.ProductNameTextBox)
        Me.DetailsPanel.Controls.Add(Me.Label3)
        Me.DetailsPanel.Controls.Add(Me.DescriptionTextBox)
        Me.DetailsPanel.Controls.Add(Me.Label4)
        Me.DetailsPanel.Controls.Add(Me.ReorderTextBox)
        Me.DetailsPanel.Controls.Add(Me.PriceHintLabel)
        Me.DetailsPanel.Controls.Add(Me.PriceBox)
        Me.DetailsPanel.Controls.Add(Me.Label58)
        Me.DetailsPanel.Controls.Add(Me.BranchComboBox)
        Me.DetailsPanel.Controls.Add(Me.Label57)
        Me.DetailsPanel.Controls.Add(Me.UnitTextBox)
        Me.DetailsPanel.Controls.Add(Me.LogoPictureBox)
        Me.DetailsPanel.Controls.Add(Me.SaveButton)
        Me.DetailsPanel.Controls.Add(Me.CancelButton)
        Me.DetailsPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DetailsPanel.Enabled = False
        Me.DetailsPanel.Size = New System.Drawing.Size(834, 176)
        Me.DetailsPanel.Name = "DetailsPanel"
        '
        'ProductsGrid
        '
        Me.ProductsGrid.AllowUserToAddRows = False
        Me.ProductsGrid.AllowUserToDeleteRows = False
        Me.ProductsGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProductsGrid.MultiSelect = False
        Me.ProductsGrid.Name = "ProductsGrid"
        Me.ProductsGrid.ReadOnly = True
        Me.ProductsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'ProductsTab
        '
        Me.ProductsTab.Controls.Add(Me.ProductsGrid)
        Me.ProductsTab.Controls.Add(Me.DetailsPanel)
        Me.ProductsTab.Name = StringResources.GetString(1040305607)
        Me.ProductsTab.Text = "Products"
        Me.ProductsTab.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(10, 13)
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "User name"
        '
        'UserNameTextBox
        '
        Me.UserNameTextBox.Location = New System.Drawing.Point(120, 10)
        Me.UserNameTextBox.Name = "UserNameTextBox"
        Me.UserNameTextBox.Size = New System.Drawing.Size(200, 20)
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(10, 39)
        Me.Label28.Name = "Label28"
        Me.Label28.Text = "Full name"
        '
        'FullNameTextBox
        '
        Me.FullNameTextBox.Location = New System.Drawing.Point(120, 36)
        Me.FullNameTextBox.Name = "FullNameTextBox"
        Me.FullNameTextBox.Size = New System.Drawing.Size(200, 20)
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(10, 65)
        Me.Label29.Name = "Label29"
        Me.Label29.Text = "Password"
        '
        'PasswordTextBox
        '
        Me.PasswordTextBox.Location = New System.Drawing.Point(120, 62)
        Me.PasswordTextBox.Name = "PasswordTextBox"
        Me.PasswordTextBox.Size = New System.Drawing.Size(200, 20)
        Me.PasswordTextBox.UseSystemPasswordChar = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(10, 91)
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "Confirm password"
        '
        'Password2TextBox
        '
        Me.Password2TextBox.Location = New System.Drawing.Point(120, 88)
        Me.Password2TextBox.Name = "Password2TextBox"
        Me.Password2TextBox.Size = New System.Drawing.Size(200, 20)
        Me.Password2TextBox.UseSystemPasswordChar = True
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Name = "Label91"
        Me.Label91.Text = "Purchases"
        '
        'PurchaseComboBox
        '
        Me.PurchaseComboBox.Name = "PurchaseComboBox"
        Me.PurchaseComboBox.Size = New System.Drawing.Size(170, 21)
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Name = "Label92"
        Me.Label92.Text = "Sales"
        '
        'SalesComboBox
        '
        Me.SalesComboBox.Name = "SalesComboBox"
        Me.SalesComboBox.Size = New System.Drawing.Size(170, 21)
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Name = "Label93"
        Me.Label93.Text = "Transfers"
        '
        'TransfersComboBox
        '
        Me.TransfersComboBox.Name = "TransfersComboBox"
        Me.TransfersComboBox.Size = New System.Drawing.Size(170, 21)
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Name = "Label94"
        Me.Label94.Text = "Export"
        '
        'ExportComboBox
        '
        Me.ExportComboBox.Name = "ExportComboBox"
        Me.ExportComboBox.Size = New System.Drawing.Size(170, 21)
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Name = "Label95"
        Me.Label95.Text = "Import"
        '
        'ImportComboBox
        '
        Me.ImportComboBox.Name = "ImportComboBox"
        Me.ImportComboBox.Size = New System.Drawing.Size(170, 21)
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Name = "Label96"
        Me.Label96.Text = "Backup"
        '
        'BackupComboBox
        '
        Me.BackupComboBox.Name = "BackupComboBox"
        Me.BackupComboBox.Size = New System.Drawing.Size(170, 21)
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Name = "Label97"
        Me.Label97.Text = "Restore"
        '
        'RestoreComboBox
        '
        Me.RestoreComboBox.Name = "RestoreComboBox"
        Me.RestoreComboBox.Size = New System.Drawing.Size(170, 21)
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Name = "Label98"
        Me.Label98.Text = "Delete"
        '
        'DeleteComboBox
        '
        Me.DeleteComboBox.Name = "DeleteComboBox"
        Me.DeleteComboBox.Size = New System.Drawing.Size(170, 21)
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Name = "Label99"
        Me.Label99.Text = "Add"
        '
        'AddComboBox
        '
        Me.AddComboBox.Name = "AddComboBox"
        Me.AddComboBox.Size = New System.Drawing.Size(170, 21)
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Name = "Label100"
        Me.Label100.Text = "Edit"
        '
        'EditComboBox
        '
        Me.EditComboBox.Name = "EditComboBox"
        Me.EditComboBox.Size = New System.Drawing.Size(170, 21)
        '
        'UsersLayoutPanel
        '
        Me.UsersLayoutPanel.ColumnCount = 2
        Me.UsersLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.UsersLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.UsersLayoutPanel.Controls.Add(Me.Label91, 0, 0)
        Me.UsersLayoutPanel.Controls.Add(Me.PurchaseComboBox, 1, 0)
        Me.UsersLayoutPanel.Controls.Add(Me.Label92, 0, 1)
        Me.UsersLayoutPanel.Controls.Add(Me.SalesComboBox, 1, 1)
        Me.UsersLayoutPanel.Controls.Add(Me.Label93, 0, 2)
        Me.UsersLayoutPanel.Controls.Add(Me.TransfersComboBox, 1, 2)
        Me.UsersLayoutPanel.Controls.Add(Me.Label94, 0, 3)
        Me.UsersLayoutPanel.Controls.Add(Me.ExportComboBox, 1, 3)
        Me.UsersLayoutPanel.Controls.Add(Me.Label95, 0, 4)
        Me.UsersLayoutPanel.Controls.Add(Me.ImportComboBox, 1, 4)
        Me.UsersLayoutPanel.Controls.Add(Me.Label96, 0, 5)
        Me.UsersLayoutPanel.Controls.Add(Me.BackupComboBox, 1, 5)
        Me.UsersLayoutPanel.Controls.Add(Me.Label97, 0, 6)
        Me.UsersLayoutPanel.Controls.Add(Me.RestoreComboBox, 1, 6)
        Me.UsersLayoutPanel.Controls.Add(Me.Label98, 0, 7)
        Me.UsersLayoutPanel.Controls.Add(Me.DeleteComboBox, 1, 7)
        Me.UsersLayoutPanel.Controls.Add(Me.Label99, 0, 8)
        Me.UsersLayoutPanel.Controls.Add(Me.AddComboBox, 1, 8)
        Me.UsersLayoutPanel.Controls.Add(Me.Label100, 0, 9)
        Me.UsersLayoutPanel.Controls.Add(Me.EditComboBox, 1, 9)
        Me.UsersLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UsersLayoutPanel.Name = "UsersLayoutPanel"
        Me.UsersLayoutPanel.RowCount = 10
        Me.UsersLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.UsersLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.UsersLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.UsersLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.UsersLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.UsersLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.UsersLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.UsersLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.UsersLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.UsersLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        '
        'UsersGroupBox
        '
        Me.UsersGroupBox.Controls.Add(Me.UsersLayoutPanel)
        Me.UsersGroupBox.Location = New System.Drawing.Point(10, 118)
        Me.UsersGroupBox.Name = "UsersGroupBox"
        Me.UsersGroupBox.Size = New System.Drawing.Size(330, 325)
        Me.UsersGroupBox.Text = "Access rights"
        '
        'SaveUserAccessButton
        '
        Me.SaveUserAccessButton.Location = New System.Drawing.Point(180, 455)
        Me.SaveUserAccessButton.Name = "SaveUserAccessButton"
        Me.SaveUserAccessButton.Size = New System.Drawing.Size(75, 25)
        Me.SaveUserAccessButton.Text = "Save"
        Me.SaveUserAccessButton.UseVisualStyleBackColor = True
        '
        'CancelUserAccessButton
        '
        Me.CancelUserAccessButton.Location = New System.Drawing.Point(265, 455)
        Me.CancelUserAccessButton.Name = "CancelUserAccessButton"
        Me.CancelUserAccessButton.Size = New System.Drawing.Size(75, 25)
        Me.CancelUserAccessButton.Text = "Cancel"
        Me.CancelUserAccessButton.UseVisualStyleBackColor = True
        '
        'UsersPanel
        '
        Me.UsersPanel.Controls.Add(Me.Label27)
        Me.UsersPanel.Controls.Add(Me.UserNameTextBox)
        Me.UsersPanel.Controls.Add(Me.Label28)
        Me.UsersPanel.Controls.Add(Me.FullNameTextBox)
        Me.UsersPanel.Controls.Add(Me.Label29)
        Me.UsersPanel.Controls.Add(Me.PasswordTextBox)
        Me.UsersPanel.Controls.Add(Me.Label30)
        Me.UsersPanel.Controls.Add(Me.Password2TextBox)
        Me.UsersPanel.Controls.Add(Me.UsersGroupBox)
        Me.UsersPanel.Controls.Add(Me.SaveUserAccessButton)
        Me.UsersPanel.Controls.Add(Me.CancelUserAccessButton)
        Me.UsersPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.UsersPanel.Enabled = False
        Me.UsersPanel.Size = New System.Drawing.Size(350, 602)
        Me.UsersPanel.Name = "UsersPanel"
        '
        'UsersGrid
        '
        Me.UsersGrid.AllowUserToAddRows = False
        Me.UsersGrid.AllowUserToDeleteRows = False
        Me.UsersGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UsersGrid.MultiSelect = False
        Me.UsersGrid.Name = "UsersGrid"
        Me.UsersGrid.ReadOnly = True
        Me.UsersGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'UserAccessTab
        '
        Me.UserAccessTab.Controls.Add(Me.UsersGrid)
        Me.UserAccessTab.Controls.Add(Me.UsersPanel)
        Me.UserAccessTab.Name = StringResources.GetString(1040306075)
        Me.UserAccessTab.Text = "Users"
        Me.UserAccessTab.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 13)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Branch Id"
        '
        'IdBranchTextBox
        '
        Me.IdBranchTextBox.Location = New System.Drawing.Point(120, 10)
        Me.IdBranchTextBox.Name = StringResources.GetString(1040309544)
        Me.IdBranchTextBox.Size = New System.Drawing.Size(160, 20)
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 39)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Name"
        '
        'NameBranchTextBox
        '
        Me.NameBranchTextBox.Location = New System.Drawing.Point(120, 36)
        Me.NameBranchTextBox.Name = StringResources.GetString(1040309753)
        Me.NameBranchTextBox.Size = New System.Drawing.Size(250, 20)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 65)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Location"
        '
        'LocationBranchTextBox
        '
        Me.LocationBranchTextBox.Location = New System.Drawing.Point(120, 62)
        Me.LocationBranchTextBox.Name = StringResources.GetString(1040309366)
        Me.LocationBranchTextBox.Size = New System.Drawing.Size(250, 20)
        '
        'SaveBranchButton
        '
        Me.SaveBranchButton.Location = New System.Drawing.Point(120, 95)
        Me.SaveBranchButton.Name = "SaveBranchButton"
        Me.SaveBranchButton.Size = New System.Drawing.Size(75, 25)
        Me.SaveBranchButton.Text = "Save"
        Me.SaveBranchButton.UseVisualStyleBackColor = True
        '
        'CancelBranchButton
        '
        Me.CancelBranchButton.Location = New System.Drawing.Point(205, 95)
        Me.CancelBranchButton.Name = "CancelBranchButton"
        Me.CancelBranchButton.Size = New System.Drawing.Size(75, 25)
        Me.CancelBranchButton.Text = "Cancel"
        Me.CancelBranchButton.UseVisualStyleBackColor = True
        '
        'BranchesPanel
        '
        Me.BranchesPanel.Controls.Add(Me.Label9)
        Me.BranchesPanel.Controls.Add(Me.IdBranchTextBox)
        Me.BranchesPanel.Controls.Add(Me.Label10)
        Me.BranchesPanel.Controls.Add(Me.NameBranchTextBox)
        Me.BranchesPanel.Controls.Add(Me.Label8)
        Me.BranchesPanel.Controls.Add(Me.LocationBranchTextBox)
        Me.BranchesPanel.Controls.Add(Me.SaveBranchButton)
        Me.BranchesPanel.Controls.Add(Me.CancelBranchButton)
        Me.BranchesPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BranchesPanel.Enabled = False
        Me.BranchesPanel.Size = New System.Drawing.Size(834, 130)
        Me.BranchesPanel.Name = "BranchesPanel"
        '
        'BranchesGrid
        '
        Me.BranchesGrid.AllowUserToAddRows = False
        Me.BranchesGrid.AllowUserToDeleteRows = False
        Me.BranchesGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BranchesGrid.MultiSelect = False
        Me.BranchesGrid.Name = "BranchesGrid"
        Me.BranchesGrid.ReadOnly = True
        Me.BranchesGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'BranchesTab
        '
        Me.BranchesTab.Controls.Add(Me.BranchesGrid)
        Me.BranchesTab.Controls.Add(Me.BranchesPanel)
        Me.BranchesTab.Name = StringResources.GetString(1040305809)
        Me.BranchesTab.Text = "Branches"
        Me.BranchesTab.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 13)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Company name"
        '
        'NameInfoTextBox
        '
        Me.NameInfoTextBox.Location = New System.Drawing.Point(120, 10)
        Me.NameInfoTextBox.Name = "NameInfoTextBox"
        Me.NameInfoTextBox.Size = New System.Drawing.Size(300, 20)
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(10, 39)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "Telephone"
        '
        'TelephoneInfoTextBox
        '
        Me.TelephoneInfoTextBox.Location = New System.Drawing.Point(120, 36)
        Me.TelephoneInfoTextBox.Name = "TelephoneInfoTextBox"
        Me.TelephoneInfoTextBox.Size = New System.Drawing.Size(200, 20)
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(10, 65)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "Address"
        '
        'AddressInfoTextBox
        '
        Me.AddressInfoTextBox.Location = New System.Drawing.Point(120, 62)
        Me.AddressInfoTextBox.Name = "AddressInfoTextBox"
        Me.AddressInfoTextBox.Size = New System.Drawing.Size(300, 20)
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(10, 91)
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "Fax"
        '
        'FaxInfoTextBox
        '
        Me.FaxInfoTextBox.Location = New System.Drawing.Point(120, 88)
        Me.FaxInfoTextBox.Name = "FaxInfoTextBox"
        Me.FaxInfoTextBox.Size = New System.Drawing.Size(200, 20)
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(10, 117)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "E-mail"
        '
        'EmailTextBox
        '
        Me.EmailTextBox.Location = New System.Drawing.Point(120, 114)
        Me.EmailTextBox.Name = "EmailTextBox"
        Me.EmailTextBox.Size = New System.Drawing.Size(300, 20)
        '
        'SaveInfoButton
        '
        Me.SaveInfoButton.Location = New System.Drawing.Point(120, 150)
        Me.SaveInfoButton.Name = "SaveInfoButton"
        Me.SaveInfoButton.Size = New System.Drawing.Size(75, 25)
        Me.SaveInfoButton.Text = "Save"
        Me.SaveInfoButton.UseVisualStyleBackColor = True
        '
        'CancelInfoButton
        '
        Me.CancelInfoButton.Location = New System.Drawing.Point(205, 150)
        Me.CancelInfoButton.Name = "CancelInfoButton"
        Me.CancelInfoButton.Size = New System.Drawing.Size(75, 25)
        Me.CancelInfoButton.Text = "Cancel"
        Me.CancelInfoButton.UseVisualStyleBackColor = True
        '
        'InfoPanel
        '
        Me.InfoPanel.Controls.Add(Me.Label7)
        Me.InfoPanel.Controls.Add(Me.NameInfoTextBox)
        Me.InfoPanel.Controls.Add(Me.Label21)
        Me.InfoPanel.Controls.Add(Me.TelephoneInfoTextBox)
        Me.InfoPanel.Controls.Add(Me.Label22)
        Me.InfoPanel.Controls.Add(Me.AddressInfoTextBox)
        Me.InfoPanel.Controls.Add(Me.Label23)
        Me.InfoPanel.Controls.Add(Me.FaxInfoTextBox)
        Me.InfoPanel.Controls.Add(Me.Label24)
        Me.InfoPanel.Controls.Add(Me.EmailTextBox)
        Me.InfoPanel.Controls.Add(Me.SaveInfoButton)
        Me.InfoPanel.Controls.Add(Me.CancelInfoButton)
        Me.InfoPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.InfoPanel.Enabled = False
        Me.InfoPanel.Size = New System.Drawing.Size(440, 602)
        Me.InfoPanel.Name = "InfoPanel"
        '
        'EditLink
        '
        Me.EditLink.AutoSize = True
        Me.EditLink.Location = New System.Drawing.Point(460, 13)
        Me.EditLink.Name = "EditLink"
        Me.EditLink.Text = "Edit"
        '
        'LogoInfoButton
        '
        Me.LogoInfoButton.Location = New System.Drawing.Point(460, 40)
        Me.LogoInfoButton.Name = "LogoInfoButton"
        Me.LogoInfoButton.Size = New System.Drawing.Size(75, 25)
        Me.LogoInfoButton.Text = "Logo"
        Me.LogoInfoButton.UseVisualStyleBackColor = True
        '
        'InfoTab
        '
        Me.InfoTab.Controls.Add(Me.InfoPanel)
        Me.InfoTab.Controls.Add(Me.EditLink)
        Me.InfoTab.Controls.Add(Me.LogoInfoButton)
        Me.InfoTab.Name = StringResources.GetString(1040306021)
        Me.InfoTab.Text = "Company"
        Me.InfoTab.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(10, 13)
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "Branch"
        '
        'BranchPurchaseComboBox
        '
        Me.BranchPurchaseComboBox.Location = New System.Drawing.Point(100, 10)
        Me.BranchPurchaseComboBox.Name = "BranchPurchaseComboBox"
        Me.BranchPurchaseComboBox.Size = New System.Drawing.Size(180, 21)
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(10, 39)
        Me.Label32.Name = "Label32"
        Me.Label32.Text = "Product"
        '
        'NamePurchaseComboBox
        '
        Me.NamePurchaseComboBox.Location = New System.Drawing.Point(100, 36)
        Me.NamePurchaseComboBox.Name = "NamePurchaseComboBox"
        Me.NamePurchaseComboBox.Size = New System.Drawing.Size(180, 21)
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(10, 65)
        Me.Label33.Name = "Label33"
        Me.Label33.Text = "Product Id"
        '
        'IdPurchaseTextBox
        '
        Me.IdPurchaseTextBox.Location = New System.Drawing.Point(100, 62)
        Me.IdPurchaseTextBox.Name = "IdPurchaseTextBox"
        Me.IdPurchaseTextBox.Size = New System.Drawing.Size(180, 20)
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(320, 13)
        Me.Label55.Name = "Label55"
        Me.Label55.Text = "Date"
        '
        'PurchaseDatePicker
        '
        Me.PurchaseDatePicker.Location = New System.Drawing.Point(410, 10)
        Me.PurchaseDatePicker.Name = "PurchaseDatePicker"
        Me.PurchaseDatePicker.Size = New System.Drawing.Size(200, 20)
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(320, 39)
        Me.Label35.Name = "Label35"
        Me.Label35.Text = "Units"
        '
        'UnitsPurchaseTextBox
        '
        Me.UnitsPurchaseTextBox.Location = New System.Drawing.Point(410, 36)
        Me.UnitsPurchaseTextBox.Name = "UnitsPurchaseTextBox"
        Me.UnitsPurchaseTextBox.Size = New System.Drawing.Size(80, 20)
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(320, 65)
        Me.Label34.Name = "Label34"
        Me.Label34.Text = "Details"
        '
        'DescPurchaseTextBox
        '
        Me.DescPurchaseTextBox.Location = New System.Drawing.Point(410, 62)
        Me.DescPurchaseTextBox.Name = "DescPurchaseTextBox"
        Me.DescPurchaseTextBox.Size = New System.Drawing.Size(250, 20)
        '
        'SavePurchaseButton
        '
        Me.SavePurchaseButton.Location = New System.Drawing.Point(410, 120)
        Me.SavePurchaseButton.Name = StringResources.GetString(1040308453)
        Me.SavePurchaseButton.Size = New System.Drawing.Size(75, 25)
        Me.SavePurchaseButton.Text = "Save"
        Me.SavePurchaseButton.UseVisualStyleBackColor = True
        '
        'PurchasePanel
        '
        Me.PurchasePanel.Controls.Add(Me.Label31)
        Me.PurchasePanel.Controls.Add(Me.BranchPurchaseComboBox)
        Me.PurchasePanel.Controls.Add(Me.Label32)
        Me.PurchasePanel.Controls.Add(Me.NamePurchaseComboBox)
        Me.PurchasePanel.Controls.Add(Me.Label33)
        Me.PurchasePanel.Controls.Add(Me.IdPurchaseTextBox)
        Me.PurchasePanel.Controls.Add(Me.Label55)
        Me.PurchasePanel.Controls.Add(Me.PurchaseDatePicker)
        Me.PurchasePanel.Controls.Add(Me.Label35)
        Me.PurchasePanel.Controls.Add(Me.UnitsPurchaseTextBox)
        Me.PurchasePanel.Controls.Add(Me.Label34)
        Me.PurchasePanel.Controls.Add(Me.DescPurchaseTextBox)
        Me.PurchasePanel.Controls.Add(Me.SavePurchaseButton)
        Me.PurchasePanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PurchasePanel.Name = "PurchasePanel"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(10, 13)
        Me.Label36.Name = "Label36"
        Me.Label36.Text = "Branch"
        '
        'BranchSaleComboBox
        '
        Me.BranchSaleComboBox.Location = New System.Drawing.Point(100, 10)
        Me.BranchSaleComboBox.Name = "BranchSaleComboBox"
        Me.BranchSaleComboBox.Size = New System.Drawing.Size(180, 21)
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(10, 39)
        Me.Label37.Name = "Label37"
        Me.Label37.Text = "Product"
        '
        'NameSaleComboBox
        '
        Me.NameSaleComboBox.Location = New System.Drawing.Point(100, 36)
        Me.NameSaleComboBox.Name = "NameSaleComboBox"
        Me.NameSaleComboBox.Size = New System.Drawing.Size(180, 21)
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(10, 65)
        Me.Label38.Name = "Label38"
        Me.Label38.Text = "Product Id"
        '
        'IdSaleTextBox
        '
        Me.IdSaleTextBox.Location = New System.Drawing.Point(100, 62)
        Me.IdSaleTextBox.Name = "IdSaleTextBox"
        Me.IdSaleTextBox.Size = New System.Drawing.Size(180, 20)
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(10, 91)
        Me.Label47.Name = "Label47"
        Me.Label47.Text = "Price"
        '
        'SalePriceBox
        '
        Me.SalePriceBox.Location = New System.Drawing.Point(100, 88)
        Me.SalePriceBox.Name = "SalePriceBox"
        Me.SalePriceBox.Size = New System.Drawing.Size(80, 20)
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(320, 13)
        Me.Label54.Name = "Label54"
        Me.Label54.Text = "Date"
        '
        'SaleDatePicker
        '
        Me.SaleDatePicker.Location = New System.Drawing.Point(410, 10)
        Me.SaleDatePicker.Name = "SaleDatePicker"
        Me.SaleDatePicker.Size = New System.Drawing.Size(200, 20)
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(320, 39)
        Me.Label40.Name = "Label40"
        Me.Label40.Text = "Units"
        '
        'UnitsSaleTextBox
        '
        Me.UnitsSaleTextBox.Location = New System.Drawing.Point(410, 36)
        Me.UnitsSaleTextBox.Name = "UnitsSaleTextBox"
        Me.UnitsSaleTextBox.Size = New System.Drawing.Size(80, 20)
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(320, 65)
        Me.Label39.Name = "Label39"
        Me.Label39.Text = "Details"
        '
        'DescSaleTextBox
        '
        Me.DescSaleTextBox.Location = New System.Drawing.Point(410, 62)
        Me.DescSaleTextBox.Name = "DescSaleTextBox"
        Me.DescSaleTextBox.Size = New System.Drawing.Size(250, 20)
        '
        'SaleValueLabel
        '
        Me.SaleValueLabel.AutoSize = True
        Me.SaleValueLabel.Location = New System.Drawing.Point(190, 91)
        Me.SaleValueLabel.Name = "SaleValueLabel"
        '
        'SaveSaleButton
        '
        Me.SaveSaleButton.Location = New System.Drawing.Point(410, 120)
        Me.SaveSaleButton.Name = StringResources.GetString(1040305241)
        Me.SaveSaleButton.Size = New System.Drawing.Size(75, 25)
        Me.SaveSaleButton.Text = "Save"
        Me.SaveSaleButton.UseVisualStyleBackColor = True
        '
        'SalePanel
        '
        Me.SalePanel.Controls.Add(Me.Label36)
        Me.SalePanel.Controls.Add(Me.BranchSaleComboBox)
        Me.SalePanel.Controls.Add(Me.Label37)
        Me.SalePanel.Controls.Add(Me.NameSaleComboBox)
        Me.SalePanel.Controls.Add(Me.Label38)
        Me.SalePanel.Controls.Add(Me.IdSaleTextBox)
        Me.SalePanel.Controls.Add(Me.Label47)
        Me.SalePanel.Controls.Add(Me.SalePriceBox)
        Me.SalePanel.Controls.Add(Me.Label54)
        Me.SalePanel.Controls.Add(Me.SaleDatePicker)
        Me.SalePanel.Controls.Add(Me.Label40)
        Me.SalePanel.Controls.Add(Me.UnitsSaleTextBox)
        Me.SalePanel.Controls.Add(Me.Label39)
        Me.SalePanel.Controls.Add(Me.DescSaleTextBox)
        Me.SalePanel.Controls.Add(Me.SaleValueLabel)
        Me.SalePanel.Controls.Add(Me.SaveSaleButton)
        Me.SalePanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SalePanel.Name = "SalePanel"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(10, 13)
        Me.Label41.Name = "Label41"
        Me.Label41.Text = "From branch"
        '
        'OriginTranComboBox
        '
        Me.OriginTranComboBox.Location = New System.Drawing.Point(100, 10)
        Me.OriginTranComboBox.Name = "OriginTranComboBox"
        Me.OriginTranComboBox.Size = New System.Drawing.Size(180, 21)
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(10, 39)
        Me.Label42.Name = "Label42"
        Me.Label42.Text = "To branch"
        '
        'DestTranComboBox
        '
        Me.DestTranComboBox.Location = New System.Drawing.Point(100, 36)
        Me.DestTranComboBox.Name = "DestTranComboBox"
        Me.DestTranComboBox.Size = New System.Drawing.Size(180, 21)
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(10, 65)
        Me.Label43.Name = "Label43"
        Me.Label43.Text = "Product"
        '
        'NameTranComboBox
        '
        Me.NameTranComboBox.Location = New System.Drawing.Point(100, 62)
        Me.NameTranComboBox.Name = "NameTranComboBox"
        Me.NameTranComboBox.Size = New System.Drawing.Size(180, 21)
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(10, 91)
        Me.Label44.Name = "Label44"
        Me.Label44.Text = "Product Id"
        '
        'IdTranTextBox
        '
        Me.IdTranTextBox.Location = New System.Drawing.Point(100, 88)
        Me.IdTranTextBox.Name = "IdTranTextBox"
        Me.IdTranTextBox.Size = New System.Drawing.Size(180, 20)
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(320, 13)
        Me.Label53.Name = "Label53"
        Me.Label53.Text = "Date"
        '
        'TransferDatePicker
        '
        Me.TransferDatePicker.Location = New System.Drawing.Point(410, 10)
        Me.TransferDatePicker.Name = "TransferDatePicker"
        Me.TransferDatePicker.Size = New System.Drawing.Size(200, 20)
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(320, 39)
        Me.Label46.Name = "Label46"
        Me.Label46.Text = "Units"
        '
        'UnitsTranTextBox
        '
        Me.UnitsTranTextBox.Location = New System.Drawing.Point(410, 36)
        Me.UnitsTranTextBox.Name = "UnitsTranTextBox"
        Me.UnitsTranTextBox.Size = New System.Drawing.Size(80, 20)
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(320, 65)
        Me.Label45.Name = "Label45"
        Me.Label45.Text = "Details"
        '
        'DescTranTextBox
        '
        Me.DescTranTextBox.Location = New System.Drawing.Point(410, 62)
        Me.DescTranTextBox.Name = "DescTranTextBox"
        Me.DescTranTextBox.Size = New System.Drawing.Size(250, 20)
        '
        'SaveTranButton
        '
        Me.SaveTranButton.Location = New System.Drawing.Point(410, 120)
        Me.SaveTranButton.Name = StringResources.GetString(1040309149)
        Me.SaveTranButton.Size = New System.Drawing.Size(75, 25)
        Me.SaveTranButton.Text = "Save"
        Me.SaveTranButton.UseVisualStyleBackColor = True
        '
        'TransferPanel
        '
        Me.TransferPanel.Controls.Add(Me.Label41)
        Me.TransferPanel.Controls.Add(Me.OriginTranComboBox)
        Me.TransferPanel.Controls.Add(Me.Label42)
        Me.TransferPanel.Controls.Add(Me.DestTranComboBox)
        Me.TransferPanel.Controls.Add(Me.Label43)
        Me.TransferPanel.Controls.Add(Me.NameTranComboBox)
        Me.TransferPanel.Controls.Add(Me.Label44)
        Me.TransferPanel.Controls.Add(Me.IdTranTextBox)
        Me.TransferPanel.Controls.Add(Me.Label53)
        Me.TransferPanel.Controls.Add(Me.TransferDatePicker)
        Me.TransferPanel.Controls.Add(Me.Label46)
        Me.TransferPanel.Controls.Add(Me.UnitsTranTextBox)
        Me.TransferPanel.Controls.Add(Me.Label45)
        Me.TransferPanel.Controls.Add(Me.DescTranTextBox)
        Me.TransferPanel.Controls.Add(Me.SaveTranButton)
        Me.TransferPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TransferPanel.Name = "TransferPanel"
        '
        'PurchaseTab
        '
        Me.PurchaseTab.Controls.Add(Me.PurchasePanel)
        Me.PurchaseTab.Name = StringResources.GetString(1040309944)
        Me.PurchaseTab.Text = "Purchase"
        Me.PurchaseTab.UseVisualStyleBackColor = True
        '
        'SaleTab
        '
        Me.SaleTab.Controls.Add(Me.SalePanel)
        Me.SaleTab.Name = StringResources.GetString(1040303072)
        Me.SaleTab.Text = "Sale"
        Me.SaleTab.UseVisualStyleBackColor = True
        '
        'TransferTab
        '
        Me.TransferTab.Controls.Add(Me.TransferPanel)
        Me.TransferTab.Name = StringResources.GetString(1040308532)
        Me.TransferTab.Text = "Transfer"
        Me.TransferTab.UseVisualStyleBackColor = True
        '
        'TransactionTabControl
        '
        Me.TransactionTabControl.Controls.Add(Me.PurchaseTab)
        Me.TransactionTabControl.Controls.Add(Me.SaleTab)
        Me.TransactionTabControl.Controls.Add(Me.TransferTab)
        Me.TransactionTabControl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TransactionTabControl.Enabled = False
        Me.TransactionTabControl.Name = "TransactionTabControl"
        Me.TransactionTabControl.Size = New System.Drawing.Size(834, 200)
        '
        'CompanyPictureBox
        '
        Me.CompanyPictureBox.Dock = System.Windows.Forms.DockStyle.Right
        Me.CompanyPictureBox.Name = "CompanyPictureBox"
        Me.CompanyPictureBox.Size = New System.Drawing.Size(180, 402)
        Me.CompanyPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'TransactionGrid
        '
        Me.TransactionGrid.AllowUserToAddRows = False
        Me.TransactionGrid.AllowUserToDeleteRows = False
        Me.TransactionGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TransactionGrid.MultiSelect = False
        Me.TransactionGrid.Name = "TransactionGrid"
        Me.TransactionGrid.ReadOnly = True
        Me.TransactionGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'TransactionTab
        '
        Me.TransactionTab.Controls.Add(Me.TransactionGrid)
        Me.TransactionTab.Controls.Add(Me.CompanyPictureBox)
        Me.TransactionTab.Controls.Add(Me.TransactionTabControl)
        Me.TransactionTab.Name = StringResources.GetString(1040305697)
        Me.TransactionTab.Text = "Transactions"
        Me.TransactionTab.UseVisualStyleBackColor = True
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(10, 13)
        Me.Label49.Name = "Label49"
        Me.Label49.Text = "Alert"
        '
        'AlertComboBox
        '
        Me.AlertComboBox.Location = New System.Drawing.Point(100, 10)
        Me.AlertComboBox.Name = "AlertComboBox"
        Me.AlertComboBox.Size = New System.Drawing.Size(180, 21)
        '
        'SaveAlertButton
        '
        Me.SaveAlertButton.Location = New System.Drawing.Point(300, 8)
        Me.SaveAlertButton.Name = "SaveAlertButton"
        Me.SaveAlertButton.Size = New System.Drawing.Size(75, 25)
        Me.SaveAlertButton.Text = "Save"
        Me.SaveAlertButton.UseVisualStyleBackColor = True
        '
        'CancelAlertButton
        '
        Me.CancelAlertButton.Location = New System.Drawing.Point(385, 8)
        Me.CancelAlertButton.Name = "CancelAlertButton"
        Me.CancelAlertButton.Size = New System.Drawing.Size(75, 25)
        Me.CancelAlertButton.Text = "Cancel"
        Me.CancelAlertButton.UseVisualStyleBackColor = True
        '
        'AlertPanel
        '
        Me.AlertPanel.Controls.Add(Me.Label49)
        Me.AlertPanel.Controls.Add(Me.AlertComboBox)
        Me.AlertPanel.Controls.Add(Me.SaveAlertButton)
        Me.AlertPanel.Controls.Add(Me.CancelAlertButton)
        Me.AlertPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AlertPanel.Size = New System.Drawing.Size(834, 45)
        Me.AlertPanel.Name = "AlertPanel"
        '
        'AlertsGrid
        '
        Me.AlertsGrid.AllowUserToAddRows = False
        Me.AlertsGrid.AllowUserToDeleteRows = False
        Me.AlertsGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AlertsGrid.MultiSelect = False
        Me.AlertsGrid.Name = "AlertsGrid"
        Me.AlertsGrid.ReadOnly = True
        Me.AlertsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'AlertsTab
        '
        Me.AlertsTab.Controls.Add(Me.AlertsGrid)
        Me.AlertsTab.Controls.Add(Me.AlertPanel)
        Me.AlertsTab.Name = StringResources.GetString(1040305991)
        Me.AlertsTab.Text = "Stock alerts"
        Me.AlertsTab.UseVisualStyleBackColor = True
        '
        'LogGrid
        '
        Me.LogGrid.AllowUserToAddRows = False
        Me.LogGrid.AllowUserToDeleteRows = False
        Me.LogGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LogGrid.MultiSelect = False
        Me.LogGrid.Name = "LogGrid"
        Me.LogGrid.ReadOnly = True
        Me.LogGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'LogTab
        '
        Me.LogTab.Controls.Add(Me.LogGrid)
        Me.LogTab.Name = StringResources.GetString(1040304211)
        Me.LogTab.Text = "Log"
        Me.LogTab.UseVisualStyleBackColor = True
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(10, 13)
        Me.Label48.Name = "Label48"
        Me.Label48.Text = "Backup to"
        '
        'LocationBackupTextBox
        '
        Me.LocationBackupTextBox.Location = New System.Drawing.Point(100, 10)
        Me.LocationBackupTextBox.Name = "LocationBackupTextBox"
        Me.LocationBackupTextBox.Size = New System.Drawing.Size(380, 20)
        '
        'BackupPanel
        '
        Me.BackupPanel.Controls.Add(Me.Label48)
        Me.BackupPanel.Controls.Add(Me.LocationBackupTextBox)
        Me.BackupPanel.Location = New System.Drawing.Point(10, 10)
        Me.BackupPanel.Size = New System.Drawing.Size(500, 45)
        Me.BackupPanel.Name = "BackupPanel"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(10, 13)
        Me.Label51.Name = "Label51"
        Me.Label51.Text = "Restore from"
        '
        'LocationRestoreTextBox
        '
        Me.LocationRestoreTextBox.Location = New System.Drawing.Point(100, 10)
        Me.LocationRestoreTextBox.Name = "LocationRestoreTextBox"
        Me.LocationRestoreTextBox.Size = New System.Drawing.Size(380, 20)
        '
        'RestorePanel
        '
        Me.RestorePanel.Controls.Add(Me.Label51)
        Me.RestorePanel.Controls.Add(Me.LocationRestoreTextBox)
        Me.RestorePanel.Location = New System.Drawing.Point(10, 65)
        Me.RestorePanel.Size = New System.Drawing.Size(500, 45)
        Me.RestorePanel.Name = "RestorePanel"
        '
        'BackupTab
        '
        Me.BackupTab.Controls.Add(Me.BackupPanel)
        Me.BackupTab.Controls.Add(Me.RestorePanel)
        Me.BackupTab.Name = StringResources.GetString(1040304575)
        Me.BackupTab.Text = "Backup"
        Me.BackupTab.UseVisualStyleBackColor = True
        '
        'MainTabControl
        '
        Me.MainTabControl.Controls.Add(Me.ProductsTab)
        Me.MainTabControl.Controls.Add(Me.UserAccessTab)
        Me.MainTabControl.Controls.Add(Me.BranchesTab)
        Me.MainTabControl.Controls.Add(Me.InfoTab)
        Me.MainTabControl.Controls.Add(Me.TransactionTab)
        Me.MainTabControl.Controls.Add(Me.AlertsTab)
        Me.MainTabControl.Controls.Add(Me.LogTab)
        Me.MainTabControl.Controls.Add(Me.BackupTab)
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedIndex = 0
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.MainTabControl)
        Me.Controls.Add(Me.TaskPanel)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.MainMenuBar)
        Me.MainMenuStrip = Me.MainMenuBar
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sample Stock Management"
        Me.MainMenuBar.ResumeLayout(False)
        Me.MainMenuBar.PerformLayout()
        Me.StatusBar.ResumeLayout(False)
        Me.StatusBar.PerformLayout()
        Me.TaskPanel.ResumeLayout(False)
        Me.TaskPanel.PerformLayout()
        Me.DetailsPanel.ResumeLayout(False)
        Me.DetailsPanel.PerformLayout()
        Me.ProductsTab.ResumeLayout(False)
        Me.UsersLayoutPanel.ResumeLayout(False)
        Me.UsersLayoutPanel.PerformLayout()
        Me.UsersGroupBox.ResumeLayout(False)
        Me.UsersPanel.ResumeLayout(False)
        Me.UsersPanel.PerformLayout()
        Me.UserAccessTab.ResumeLayout(False)
        Me.BranchesPanel.ResumeLayout(False)
        Me.BranchesPanel.PerformLayout()
        Me.BranchesTab.ResumeLayout(False)
        Me.InfoPanel.ResumeLayout(False)
        Me.InfoPanel.PerformLayout()
        Me.InfoTab.ResumeLayout(False)
        Me.InfoTab.PerformLayout()
        Me.PurchasePanel.ResumeLayout(False)
        Me.PurchasePanel.PerformLayout()
        Me.SalePanel.ResumeLayout(False)
        Me.SalePanel.PerformLayout()
        Me.TransferPanel.ResumeLayout(False)
        Me.TransferPanel.PerformLayout()
        Me.PurchaseTab.ResumeLayout(False)
        Me.SaleTab.ResumeLayout(False)
        Me.TransferTab.ResumeLayout(False)
        Me.TransactionTabControl.ResumeLayout(False)
        Me.TransactionTab.ResumeLayout(False)
        Me.AlertPanel.ResumeLayout(False)
        Me.AlertPanel.PerformLayout()
        Me.AlertsTab.ResumeLayout(False)
        Me.LogTab.ResumeLayout(False)
        Me.BackupPanel.ResumeLayout(False)
        Me.BackupPanel.PerformLayout()
        Me.RestorePanel.ResumeLayout(False)
        Me.RestorePanel.PerformLayout()
        Me.BackupTab.ResumeLayout(False)
        Me.MainTabControl.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region


End Class
