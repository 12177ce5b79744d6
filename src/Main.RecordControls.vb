Partial Public Class Main
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' The names that the other parts of the class declare are not repeated here.
	''' </summary>
	Friend WithEvents DescriptionTextBox As TextBox
	Friend WithEvents Label8 As Label
	Friend WithEvents LocationBranchTextBox As TextBox
	Friend WithEvents PurchaseTab As TabPage
	Friend WithEvents TabPage1 As TabPage
	Friend WithEvents Label31 As Label
	Friend WithEvents CancelPurchaseButton As Button
	Friend WithEvents DescPurchaseTextBox As TextBox
	Friend WithEvents BranchPurchaseComboBox As ComboBox
	Friend WithEvents BranchSaleComboBox As ComboBox
	Friend WithEvents Label36 As Label
	Friend WithEvents CancelSaleButton As Button
	Friend WithEvents UnitsSaleTextBox As TextBox

End Class
