Imports TordeVio

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Shell"

    Friend Sub StoreValue(ByVal value As SSDataCompact)
        DataStore = value
    End Sub

    Friend Sub StoreValue(ByVal value As ToolStripStatusLabel)
        MainStatusLabel = value
    End Sub

    Friend Function GetDataCompact() As SSDataCompact
        Return DataStore
    End Function

    Friend Function GetMainAdapter() As SSDataCompact
        Return DataStore
    End Function

    Friend Function ScanDataFunc() As SSDataCompact
        Return DataStore
    End Function

    Friend Function GetStatusLabel() As ToolStripStatusLabel
        Return MainStatusLabel
    End Function

    Friend Function GetMainTabControl() As TabControl
        Return MainTabControl
    End Function

    Friend Function GetDefaultTabPage() As TabPage
        Return ProductsTab
    End Function

    Friend Function GetToolStripMenuItem78() As ToolStripMenuItem
        Return RegisterMenuItem
    End Function

    ''' <summary>
    ''' The Paste item: its Enabled follows the clipboard.
    ''' </summary>
    Friend Function GetExitMenuItem() As ToolStripMenuItem
        Return PasteMenuItem
    End Function

    Friend Function GetSsPanel82() As SSPanel
        Return TaskPanel
    End Function

    Friend Function GetHeaderPanel() As SSPanel
        Return TaskPanel
    End Function

    Friend Function GetLinkLabel86() As LinkLabel
        Return FirstLink
    End Function

    Friend Function GetLinkLabel88() As LinkLabel
        Return PreviousLink
    End Function

    Friend Function GetLinkLabel90() As LinkLabel
        Return NextLink
    End Function

    Friend Function GetLinkLabel92() As LinkLabel
        Return LastLink
    End Function

#End Region

#Region "Products"

    Friend Function GetResultsGrid() As DataGridView
        Return ProductsGrid
    End Function

    Friend Function GetBottomPanel() As SSPanel
        Return DetailsPanel
    End Function

    Friend Function GetFourthTextBox() As TextBox
        Return ProductIdTextBox
    End Function

    Friend Function GetThirdTextBox() As TextBox
        Return ProductNameTextBox
    End Function

    Friend Function GetSecondTextBox() As TextBox
        Return DescriptionTextBox
    End Function

    Friend Function GetFirstTextBox() As TextBox
        Return ReorderTextBox
    End Function

    Friend Function GetTextBox98() As TextBox
        Return UnitTextBox
    End Function

    Friend Function GetComboBox100() As ComboBox
        Return BranchComboBox
    End Function

    Friend Function GetJobSheetImage() As PictureBox
        Return LogoPictureBox
    End Function

    Friend Function GetItemPicture() As PictureBox
        Return LogoPictureBox
    End Function

    Friend Function GetLogoPictureBox() As PictureBox
        Return LogoPictureBox
    End Function

#End Region

#Region "Users"

    Friend Function GetDataGridView80() As DataGridView
        Return UsersGrid
    End Function

    Friend Function GetRightPanel() As SSPanel
        Return UsersPanel
    End Function

    Friend Function GetLayoutPanel() As TableLayoutPanel
        Return UsersLayoutPanel
    End Function

    Friend Function GetPriceTextBox() As TextBox
        Return UserNameTextBox
    End Function

    Friend Function GetQuantityTextBox() As TextBox
        Return FullNameTextBox
    End Function

    Friend Function GetReferenceTextBox() As TextBox
        Return PasswordTextBox
    End Function

    Friend Function GetNotesTextBox() As TextBox
        Return Password2TextBox
    End Function

    Friend Function GetCategoryField() As ComboBox
        Return PurchaseComboBox
    End Function

    Friend Function GetTypeCombo() As ComboBox
        Return SalesComboBox
    End Function

    Friend Function GetStatusCombo() As ComboBox
        Return TransfersComboBox
    End Function

    Friend Function GetRegionCombo() As ComboBox
        Return ExportComboBox
    End Function

    Friend Function GetCurrencyCombo() As ComboBox
        Return ImportComboBox
    End Function

    Friend Function GetUnitCombo() As ComboBox
        Return BackupComboBox
    End Function

    Friend Function GetSourceCombo() As ComboBox
        Return RestoreComboBox
    End Function

    Friend Function GetTargetCombo() As ComboBox
        Return DeleteComboBox
    End Function

    Friend Function GetPeriodCombo() As ComboBox
        Return AddComboBox
    End Function

    Friend Function GetYearCombo() As ComboBox
        Return EditComboBox
    End Function

#End Region

#Region "Branches"

    Friend Function GetDetailsGrid() As DataGridView
        Return BranchesGrid
    End Function

    Friend Function GetRecordGrid() As DataGridView
        Return BranchesGrid
    End Function

    Friend Function GetFirstPanel() As SSPanel
        Return BranchesPanel
    End Function

    Friend Function GetSeventhTextBox() As TextBox
        Return IdBranchTextBox
    End Function

    Friend Function GetSixthTextBox() As TextBox
        Return NameBranchTextBox
    End Function

    Friend Function GetFifthTextBox() As TextBox
        Return LocationBranchTextBox
    End Function

#End Region

#Region "Log and alerts"

    Friend Function GetPrimaryGrid() As DataGridView
        Return LogGrid
    End Function

    Friend Function GetDataGridView38() As DataGridView
        Return AlertsGrid
    End Function

    Friend Function GetSSPanel28() As SSPanel
        Return AlertPanel
    End Function

    Friend Function GetComboBox30() As ComboBox
        Return AlertComboBox
    End Function

#End Region

#Region "Company info"

    Friend Function GetLeftPanel() As SSPanel
        Return InfoPanel
    End Function

    Friend Function GetLinkLabel96() As LinkLabel
        Return EditLink
    End Function

    Friend Function GetAmountTextBox() As TextBox
        Return NameInfoTextBox
    End Function

    Friend Function GetCodeTextBox() As TextBox
        Return TelephoneInfoTextBox
    End Function

    Friend Function GetDescriptionTextBox() As TextBox
        Return AddressInfoTextBox
    End Function

    Friend Function GetNameTextBox() As TextBox
        Return FaxInfoTextBox
    End Function

    Friend Function GetEighthTextBox() As TextBox
        Return EmailTextBox
    End Function

#End Region

#Region "Transactions"

    Friend Function GetMainGrid() As DataGridView
        Return TransactionGrid
    End Function

    Friend Function GetRecordPictureBox() As PictureBox
        Return CompanyPictureBox
    End Function

    Friend Function GetFirstTabControl() As TabControl
        Return TransactionTabControl
    End Function

    Friend Function GetFirstTabPage() As TabPage
        Return PurchaseTab
    End Function

    Friend Function GetSecondTabPage() As TabPage
        Return SaleTab
    End Function

    Friend Function GetFifthTabPage() As TabPage
        Return TransferTab
    End Function

    Friend Function GetThirdPanel() As SSPanel
        Return PurchasePanel
    End Function

    Friend Function GetFourthPanel() As SSPanel
        Return SalePanel
    End Function

    Friend Function GetFifthPanel() As SSPanel
        Return TransferPanel
    End Function

    Friend Function GetFirstComboBox() As ComboBox
        Return BranchPurchaseComboBox
    End Function

    Friend Function GetSecondComboBox() As ComboBox
        Return NamePurchaseComboBox
    End Function

    Friend Function GetTenthTextBox() As TextBox
        Return IdPurchaseTextBox
    End Function

    Friend Function GetNinthTextBox() As TextBox
        Return DescPurchaseTextBox
    End Function

    Friend Function GetEleventhTextBox() As TextBox
        Return UnitsPurchaseTextBox
    End Function

    Friend Function GetFirstDateTimePicker() As DateTimePicker
        Return PurchaseDatePicker
    End Function

    Friend Function GetTransactionDatePicker() As DateTimePicker
        Return PurchaseDatePicker
    End Function

    Friend Function GetThirdComboBox() As ComboBox
        Return BranchSaleComboBox
    End Function

    Friend Function GetFourthComboBox() As ComboBox
        Return NameSaleComboBox
    End Function

    Friend Function GetSecondTabCodeTextBox() As TextBox
        Return IdSaleTextBox
    End Function

    Friend Function GetLossAccountTextBox() As TextBox
        Return IdSaleTextBox
    End Function

    Friend Function GetTwelfthTextBox() As TextBox
        Return DescSaleTextBox
    End Function

    Friend Function GetThirteenthTextBox() As TextBox
        Return UnitsSaleTextBox
    End Function

    Friend Function GetSecondDateTimePicker() As DateTimePicker
        Return SaleDatePicker
    End Function

    Friend Function GetLossDatePicker() As DateTimePicker
        Return SaleDatePicker
    End Function

    Friend Function GetFifthComboBox() As ComboBox
        Return OriginTranComboBox
    End Function

    Friend Function GetComboBox24() As ComboBox
        Return DestTranComboBox
    End Function

    Friend Function GetComboBox1() As ComboBox
        Return NameTranComboBox
    End Function

    Friend Function GetTextBox22() As TextBox
        Return IdTranTextBox
    End Function

    Friend Function GetTextBox18() As TextBox
        Return DescTranTextBox
    End Function

    Friend Function GetTextBox20() As TextBox
        Return UnitsTranTextBox
    End Function

    Friend Function GetDateTimePicker52() As DateTimePicker
        Return TransferDatePicker
    End Function

#End Region

#Region "Backup"

    Friend Function GetSSPanel42() As SSPanel
        Return BackupPanel
    End Function

    Friend Function GetSSPanel66() As SSPanel
        Return RestorePanel
    End Function

#End Region

End Class
