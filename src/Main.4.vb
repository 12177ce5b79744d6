Partial Public Class Main
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Every name listed before one As clause gets that type, so all three fields here are
	''' TextBoxes, and the same holds for the other comma lists below.
	''' </summary>
	Friend WithEvents DescriptionTextBox, ProductNameTextBox, ProductIdTextBox As TextBox
	Friend WithEvents Label8, Label9, Label10 As Label
	Friend WithEvents LocationBranchTextBox, NameBranchTextBox, IdBranchTextBox As TextBox
	Friend WithEvents PurchaseTab, SaleTab As TabPage
	Friend WithEvents TabPage1, TabPage2, TransferTab As TabPage
	Friend WithEvents Label31, Label32, Label33, Label34 As Label
	Friend WithEvents CancelPurchaseButton, SavePurchaseButton As Button
	Friend WithEvents DescPurchaseTextBox, IdPurchaseTextBox As TextBox
	Friend WithEvents BranchPurchaseComboBox, NamePurchaseComboBox As ComboBox
	Friend WithEvents BranchSaleComboBox, NameSaleComboBox As ComboBox
	Friend WithEvents Label36, Label37, Label38, Label39, Label40 As Label
	Friend WithEvents CancelSaleButton, SaveSaleButton As Button
	Friend WithEvents UnitsSaleTextBox, IdSaleTextBox As TextBox

End Class
