Imports System.Data.SqlServerCe
Imports TordeVio

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the form's components that aren't controls, so they can be disposed together with the
    ''' form rather than one by one.
    ''' </summary>
    Private Components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Each Friend WithEvents field here can be named in a Handles clause anywhere in this partial
    ''' class. Because Friend reaches the whole assembly, renaming or removing one can break code in
    ''' other files as well as here.
    ''' </summary>
    Friend WithEvents MyPanel2 As TordeVio.SSPanel
    Friend WithEvents LinkLabel7 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel8 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel9 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel10 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel11 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel12 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel13 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel14 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel16 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel17 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel18 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel19 As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' LineShape8 to LineShape10 are not controls: a PowerPacks line is drawn only while it sits in
    ''' a ShapeContainer's Shapes collection, and that container is what the form actually hosts.
    ''' </summary>
    Friend WithEvents ShapeContainer4 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape8 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape9 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape10 As Microsoft.VisualBasic.PowerPacks.LineShape
    ''' <summary>
    ''' This Panel1 field is separate from the Panel1 properties of SplitContainer1 and
    ''' SplitContainer2. Inside this class an unqualified Panel1 means this field, so the split
    ''' panels have to be reached through their container.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    ''' <summary>
    ''' Button1, Button2 and TextBox1 to TextBox4 carry no role in their names. A Handles clause
    ''' that names one of them is tied to that exact field, so swapping two of them silently swaps
    ''' their behaviour.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A TabPage field shows nothing on its own. It appears only once it is added to a TabControl's
    ''' TabPages collection, and removing it from that collection hides it without disposing it.
    ''' </summary>
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage14 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage15 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage16 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' UsersGrid, LogGrid, BranchesGrid and TransactionGrid are all DataGridView fields. A grid
    ''' bound through DataSource to a DataView such as RecordView lists only the rows that the
    ''' view's filter and sort let through.
    ''' </summary>
    Friend WithEvents UsersGrid As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' MyPanel2, TaskPanel, InfoPanel, UsersPanel, DetailsPanel, BranchesPanel, MyPanel5,
    ''' PurchasePanel, SalePanel and TransferPanel all share the TordeVio SSPanel type, so a change
    ''' to that type reaches all ten at once.
    ''' </summary>
    Friend WithEvents TaskPanel As TordeVio.SSPanel
    Friend WithEvents LinkLabel21 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel22 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    ''' <summary>
    ''' A LinkLabel raises Click for a press anywhere on the control, but LinkClicked only for a
    ''' press on the link text. A handler hooked to Click therefore also fires for presses beside
    ''' the link.
    ''' </summary>
    Friend WithEvents AddLink As System.Windows.Forms.LinkLabel
    Friend WithEvents OtherLink1 As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupTotalLink2 As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupTotalLink1 As System.Windows.Forms.LinkLabel
    Friend WithEvents DeleteLink As System.Windows.Forms.LinkLabel
    Friend WithEvents OtherLink3 As System.Windows.Forms.LinkLabel
    Friend WithEvents OtherLink4 As System.Windows.Forms.LinkLabel
    Friend WithEvents OtherLink2 As System.Windows.Forms.LinkLabel
    Friend WithEvents OtherLink5 As System.Windows.Forms.LinkLabel
    Friend WithEvents ShapeContainer19 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape46 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape47 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape48 As Microsoft.VisualBasic.PowerPacks.LineShape
    ''' <summary>
    ''' A SplitContainer owns two fixed panels. Controls placed in it live in the Controls
    ''' collection of one of those panels, so moving a grid from one side to the other means
    ''' changing its parent panel.
    ''' </summary>
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents LogGrid As System.Windows.Forms.DataGridView
    Friend WithEvents EditLink As System.Windows.Forms.LinkLabel
    Friend WithEvents BranchesGrid As System.Windows.Forms.DataGridView
    Friend WithEvents InfoPanel As TordeVio.SSPanel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents CancelInfoButton As System.Windows.Forms.Button
    Friend WithEvents SaveInfoButton As System.Windows.Forms.Button
    Friend WithEvents FaxInfoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AddressInfoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TelephoneInfoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NameInfoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UsersPanel As TordeVio.SSPanel
    Friend WithEvents UsersGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents UsersLayoutPanel As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' The ten ComboBoxes from PurchaseComboBox to EditComboBox report SelectedIndex -1 and
    ''' SelectedItem Nothing when nothing is chosen. Reading them before a choice is made has to
    ''' handle that case.
    ''' </summary>
    Friend WithEvents PurchaseComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents SalesComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents TransfersComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ExportComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ImportComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents BackupComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents RestoreComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents DeleteComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents AddComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents EditComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents CancelUserAccessButton As System.Windows.Forms.Button
    Friend WithEvents SaveUserAccessButton As System.Windows.Forms.Button
    ''' <summary>
    ''' A TextBox masks typed characters only when PasswordChar or UseSystemPasswordChar is set; the
    ''' field type alone masks neither PasswordTextBox nor Password2TextBox. Either way, Text
    ''' returns the characters as typed.
    ''' </summary>
    Friend WithEvents Password2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FullNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UserNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DetailsPanel As TordeVio.SSPanel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Form already has a CancelButton property, and this field shadows it. In this class
    ''' CancelButton and Me.CancelButton mean this Button, so the form's Esc-key button has to be
    ''' set through MyBase.CancelButton.
    ''' </summary>
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents ReorderTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ProductNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ProductIdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents BranchesPanel As TordeVio.SSPanel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CancelBranchButton As System.Windows.Forms.Button
    Friend WithEvents SaveBranchButton As System.Windows.Forms.Button
    Friend WithEvents NameBranchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents IdBranchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents EmailTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MyPanel5 As TordeVio.SSPanel
    Friend WithEvents TransactionGrid As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' TransactionTabControl and TabControl1 are separate tab sets, and SaleTab and TransferTab
    ''' belong only to the one their parent collection names. Changing SelectedTab raises
    ''' Deselecting, Selecting and SelectedIndexChanged in turn.
    ''' </summary>
    Friend WithEvents TransactionTabControl As System.Windows.Forms.TabControl
    Friend WithEvents SaleTab As System.Windows.Forms.TabPage
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TransferTab As System.Windows.Forms.TabPage
    Friend WithEvents PurchasePanel As TordeVio.SSPanel
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents SavePurchaseButton As System.Windows.Forms.Button
    Friend WithEvents IdPurchaseTextBox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' With the default DropDown style, a ComboBox's Text can hold typed text that matches no item.
    ''' NamePurchaseComboBox or NameSaleComboBox can then show a name while SelectedItem is Nothing.
    ''' </summary>
    Friend WithEvents NamePurchaseComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    ''' <summary>
    ''' UnitsPurchaseTextBox, PriceTextBox and SalePriceTextBox hold only text. Any number in them
    ''' must be parsed, and parsing fails on empty or non-numeric input. The current culture's
    ''' decimal separator decides whether 2,5 or 2.5 parses.
    ''' </summary>
    Friend WithEvents UnitsPurchaseTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SalePanel As TordeVio.SSPanel
    Friend WithEvents NameSaleComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents SaveSaleButton As System.Windows.Forms.Button
    Friend WithEvents DescSaleTextBox As System.Windows.Forms.TextBox
    Friend WithEvents IdSaleTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TransferPanel As TordeVio.SSPanel
    Friend WithEvents SearchLink2 As System.Windows.Forms.LinkLabel
    Friend WithEvents PriceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents SalePriceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents SaleValueLabel2 As System.Windows.Forms.Label
    Friend WithEvents SalesLink2 As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' A ToolStripMenuItem appears only once it is added to a MenuStrip's Items or to another
    ''' item's DropDownItems. Where ToolStripSeparator1 falls depends on its position in that same
    ''' collection.
    ''' </summary>
    Friend WithEvents EnterMultipleSalesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProductSearchMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReturnsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportsMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransactionReportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StockListReportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesReportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LicenseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LogoInfoButton2 As System.Windows.Forms.Button

    ''' <summary>
    ''' String fields start as Nothing, not as an empty string, until they are first assigned. Code
    ''' that reads this field, BlankDatabaseFile or TemplatesFolder before then must handle Nothing.
    ''' </summary>
    Private DatabaseFile As String

    ''' <summary>
    ''' Boolean fields start as False, so Busy, IsSearching, IsExporting and InTransaction all
    ''' read False until something sets them.
    ''' </summary>
    Private Busy As Boolean

    ''' <summary>
    ''' UserPermissions is nested inside LicenseManager, so it has to be written with that qualifier
    ''' here. Permissions holds that type's default value until it is assigned.
    ''' </summary>
    Private Permissions As LicenseManager.UserPermissions

    ''' <summary>
    ''' CurrentTabPage and ActiveTab are Nothing until a tab is assigned, so the first tab change has
    ''' no previous tab to fall back on.
    ''' </summary>
    Private CurrentTabPage As TabPage

    ''' <summary>
    ''' ActiveTab is Friend while CurrentTabPage is Private, so other code in the assembly can
    ''' change ActiveTab directly. No declaration links the two, so they can hold different tabs.
    ''' </summary>
    Friend ActiveTab As TabPage

    ''' <summary>
    ''' Starts at 0 until set, as every Integer field does.
    ''' </summary>
    Private CurrentPageIndex As Integer

    ''' <summary>
    ''' Session is a reference field and stays Nothing until assigned, so any member called through
    ''' it before then throws a NullReferenceException.
    ''' </summary>
    Private Session As TabHelper

    ''' <summary>
    ''' Because the field is WithEvents, handlers for SSDataCompact events follow whatever instance
    ''' it holds. Swapping in a new instance unhooks the old instance's handlers.
    ''' </summary>
    Friend WithEvents DataStore As SSDataCompact

    ''' <summary>
    ''' ResultLimits, Feedback and Log are Friend, so any code in the assembly that holds this form
    ''' can read or replace them; a value found here may have been set from outside the class.
    ''' </summary>
    Friend ResultLimits As SSResultLimitValues

    Friend Feedback As SSFeedback
    ''' <summary>
    ''' A DataView gives a sorted and filtered view over its table's rows without copying them.
    ''' Edits made through the view change the underlying table, and changes to the table show up in
    ''' the view.
    ''' </summary>
    Friend RecordView As DataView
    Friend Log As SSLog

    Private CurrentSettings As AppSettings

    Private BlankDatabaseFile As String
    Private TemplatesFolder As String

    Private Login As LoginInfo
    ''' <summary>
    ''' IsSearching and IsExporting are independent flags. Nothing in their declarations stops both
    ''' from being True at the same time, so any rule that they exclude each other rests on the code
    ''' that sets them.
    ''' </summary>
    Private IsSearching As Boolean

    Private IsExporting As Boolean

    ''' <summary>
    ''' Mode is a free-form String rather than an enumeration, so the compiler checks none of its
    ''' values. Comparisons depend on exact spelling and, under Visual Basic's default Option
    ''' Compare Binary, on letter case too.
    ''' </summary>
    Private Mode As String
    ''' <summary>
    ''' The field has the same name as the type. Inside this class an unqualified DataTable in an
    ''' expression means this field, so the type has to be written as System.Data.DataTable.
    ''' </summary>
    Friend DataTable As System.Data.DataTable

    ''' <summary>
    ''' This flag is stored apart from ActiveTransaction. It agrees with that field only as long as
    ''' the code that begins and ends transactions updates both together.
    ''' </summary>
    Friend InTransaction As Boolean
    ''' <summary>
    ''' PageNavigator and Options are Friend as well, so other code in the assembly can replace
    ''' either one. Code that copied the earlier value keeps that copy rather than seeing the new
    ''' one.
    ''' </summary>
    Friend PageNavigator As SSPageNavigator

    Friend Options As Dimensions

End Class
