<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Returns
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Returns))
        Me.OuterSplitContainer = New System.Windows.Forms.SplitContainer
        Me.InnerSplitContainer = New System.Windows.Forms.SplitContainer
        Me.SaleGrid = New System.Windows.Forms.DataGridView
        Me.ControlsPanel = New TordeVio.SSPanel
        Me.CompanyLogo = New System.Windows.Forms.PictureBox
        Me.NewButton = New System.Windows.Forms.Button
        Me.ValueTextBox = New System.Windows.Forms.TextBox
        Me.EditButton = New System.Windows.Forms.Button
        Me.AddButton = New System.Windows.Forms.Button
        Me.InfoLabel = New System.Windows.Forms.Label
        Me.Btn_Delete = New System.Windows.Forms.Button
        Me.Btn_Cancel = New System.Windows.Forms.Button
        Me.RecordButton = New System.Windows.Forms.Button
        Me.InputPanel = New TordeVio.SSPanel
        Me.SaleDatePicker = New System.Windows.Forms.DateTimePicker
        Me.DateLabel = New System.Windows.Forms.Label
        Me.BranchComboBox = New System.Windows.Forms.ComboBox
        Me.NameComboBox = New System.Windows.Forms.ComboBox
        Me.UnitsLabel = New System.Windows.Forms.Label
        Me.BranchLabel = New System.Windows.Forms.Label
        Me.NameLabel = New System.Windows.Forms.Label
        Me.PriceLabel = New System.Windows.Forms.Label
        Me.SaleValueLabel = New System.Windows.Forms.Label
        Me.TotalHeaderLabel = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.IdLabel = New System.Windows.Forms.Label
        Me.DescriptionTextBox = New System.Windows.Forms.TextBox
        Me.UnitsTextBox = New System.Windows.Forms.TextBox
        Me.PriceTextBox = New System.Windows.Forms.TextBox
        Me.IdTextBox = New System.Windows.Forms.TextBox
        Me.OuterSplitContainer.Panel1.SuspendLayout()
        Me.OuterSplitContainer.Panel2.SuspendLayout()
        Me.OuterSplitContainer.SuspendLayout()
        Me.InnerSplitContainer.Panel1.SuspendLayout()
        Me.InnerSplitContainer.Panel2.SuspendLayout()
        Me.InnerSplitContainer.SuspendLayout()
        CType(Me.SaleGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ControlsPanel.SuspendLayout()
        CType(Me.CompanyLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InputPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'OuterSplitContainer
        '
        Me.OuterSplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OuterSplitContainer.IsSplitterFixed = True
        Me.OuterSplitContainer.Location = New System.Drawing.Point(0, 0)
        Me.OuterSplitContainer.Name = "OuterSplitContainer"
        Me.OuterSplitContainer.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'OuterSplitContainer.Panel1
        '
        Me.OuterSplitContainer.Panel1.Controls.Add(Me.InnerSplitContainer)
        '
        'OuterSplitContainer.Panel2
        '
        Me.OuterSplitContainer.Panel2.Controls.Add(Me.InputPanel)
        Me.OuterSplitContainer.Size = New System.Drawing.Size(900, 536)
        Me.OuterSplitContainer.SplitterDistance = 411
        Me.OuterSplitContainer.TabIndex = 2
        '
        'InnerSplitContainer
        '
        Me.InnerSplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InnerSplitContainer.IsSplitterFixed = True
        Me.InnerSplitContainer.Location = New System.Drawing.Point(0, 0)
        Me.InnerSplitContainer.Name = "InnerSplitContainer"
        '
        'InnerSplitContainer.Panel1
        '
        Me.InnerSplitContainer.Panel1.Controls.Add(Me.SaleGrid)
        '
        'InnerSplitContainer.Panel2
        '
        Me.InnerSplitContainer.Panel2.Controls.Add(Me.ControlsPanel)
        Me.InnerSplitContainer.Size = New System.Drawing.Size(900, 411)
        Me.InnerSplitContainer.SplitterDistance = 779
        Me.InnerSplitContainer.TabIndex = 0
        '
        'SaleGrid
        '
        Me.SaleGrid.AllowUserToAddRows = False
        Me.SaleGrid.AllowUserToDeleteRows = False
        Me.SaleGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SaleGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.SaleGrid.Location = New System.Drawing.Point(0, 0)
        Me.SaleGrid.MultiSelect = False
        Me.SaleGrid.Name = "SaleGrid"
        Me.SaleGrid.ReadOnly = True
        Me.SaleGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.SaleGrid.Size = New System.Drawing.Size(779, 411)
        Me.SaleGrid.TabIndex = 0
        '
        'ControlsPanel
        '
        Me.ControlsPanel.AutoScroll = True
        Me.ControlsPanel.Controls.Add(Me.CompanyLogo)
        Me.ControlsPanel.Controls.Add(Me.NewButton)
        Me.ControlsPanel.Controls.Add(Me.ValueTextBox)
        Me.ControlsPanel.Controls.Add(Me.EditButton)
        Me.ControlsPanel.Controls.Add(Me.AddButton)
        Me.ControlsPanel.Controls.Add(Me.InfoLabel)
        Me.ControlsPanel.Controls.Add(Me.Btn_Delete)
        Me.ControlsPanel.Controls.Add(Me.Btn_Cancel)
        Me.ControlsPanel.Controls.Add(Me.RecordButton)
        Me.ControlsPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ControlsPanel.EndColor = System.Drawing.Color.Silver
        Me.ControlsPanel.LGradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.ControlsPanel.Location = New System.Drawing.Point(0, 0)
        Me.ControlsPanel.Name = "ControlsPanel"
        Me.ControlsPanel.Size = New System.Drawing.Size(117, 411)
        Me.ControlsPanel.StartColor = System.Drawing.Color.White
        Me.ControlsPanel.TabIndex = 3
        '
        'CompanyLogo
        '
        Me.CompanyLogo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CompanyLogo.Enabled = False
        Me.CompanyLogo.Location = New System.Drawing.Point(0, 3)
        Me.CompanyLogo.Name = "CompanyLogo"
        Me.CompanyLogo.Size = New System.Drawing.Size(117, 89)
        Me.CompanyLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CompanyLogo.TabIndex = 11
        Me.CompanyLogo.TabStop = False
        '
        'NewButton
        '
        Me.NewButton.Location = New System.Drawing.Point(9, 108)
        Me.NewButton.Name = "NewButton"
        Me.NewButton.Size = New System.Drawing.Size(96, 23)
        Me.NewButton.TabIndex = 0
        Me.NewButton.Text = "جديد"
        Me.NewButton.UseVisualStyleBackColor = True
        '
        'ValueTextBox
        '
        Me.ValueTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ValueTextBox.Enabled = False
        Me.ValueTextBox.Location = New System.Drawing.Point(9, 309)
        Me.ValueTextBox.Name = "ValueTextBox"
        Me.ValueTextBox.Size = New System.Drawing.Size(96, 20)
        Me.ValueTextBox.TabIndex = 2
        '
        'EditButton
        '
        Me.EditButton.Location = New System.Drawing.Point(9, 166)
        Me.EditButton.Name = "EditButton"
        Me.EditButton.Size = New System.Drawing.Size(96, 23)
        Me.EditButton.TabIndex = 0
        Me.EditButton.Text = "تعديل"
        Me.EditButton.UseVisualStyleBackColor = True
        '
        'AddButton
        '
        Me.AddButton.Enabled = False
        Me.AddButton.Location = New System.Drawing.Point(9, 137)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.Size = New System.Drawing.Size(96, 23)
        Me.AddButton.TabIndex = 0
        Me.AddButton.Text = "اضافة"
        Me.AddButton.UseVisualStyleBackColor = True
        '
        'InfoLabel
        '
        Me.InfoLabel.AutoSize = True
        Me.InfoLabel.BackColor = System.Drawing.Color.Transparent
        Me.InfoLabel.Location = New System.Drawing.Point(9, 292)
        Me.InfoLabel.Name = "InfoLabel"
        Me.InfoLabel.Size = New System.Drawing.Size(96, 13)
        Me.InfoLabel.TabIndex = 1
        Me.InfoLabel.Text = "اجما لي القيمة"
        '
        'Btn_Delete
        '
        Me.Btn_Delete.Location = New System.Drawing.Point(9, 195)
        Me.Btn_Delete.Name = "Btn_Delete"
        Me.Btn_Delete.Size = New System.Drawing.Size(96, 23)
        Me.Btn_Delete.TabIndex = 0
        Me.Btn_Delete.Text = "حذف"
        Me.Btn_Delete.UseVisualStyleBackColor = True
        '
        'Btn_Cancel
        '
        Me.Btn_Cancel.Location = New System.Drawing.Point(9, 253)
        Me.Btn_Cancel.Name = "Btn_Cancel"
        Me.Btn_Cancel.Size = New System.Drawing.Size(96, 23)
        Me.Btn_Cancel.TabIndex = 0
        Me.Btn_Cancel.Text = "إغـــلاق"
        Me.Btn_Cancel.UseVisualStyleBackColor = True
        '
        'RecordButton
        '
        Me.RecordButton.Location = New System.Drawing.Point(9, 224)
        Me.RecordButton.Name = "RecordButton"
        Me.RecordButton.Size = New System.Drawing.Size(96, 23)
        Me.RecordButton.TabIndex = 0
        Me.RecordButton.Text = "تسجيل"
        Me.RecordButton.UseVisualStyleBackColor = True
        '
        'InputPanel
        '
        Me.InputPanel.Controls.Add(Me.SaleDatePicker)
        Me.InputPanel.Controls.Add(Me.DateLabel)
        Me.InputPanel.Controls.Add(Me.BranchComboBox)
        Me.InputPanel.Controls.Add(Me.NameComboBox)
        Me.InputPanel.Controls.Add(Me.UnitsLabel)
        Me.InputPanel.Controls.Add(Me.BranchLabel)
        Me.InputPanel.Controls.Add(Me.NameLabel)
        Me.InputPanel.Controls.Add(Me.PriceLabel)
        Me.InputPanel.Controls.Add(Me.SaleValueLabel)
        Me.InputPanel.Controls.Add(Me.TotalHeaderLabel)
        Me.InputPanel.Controls.Add(Me.Label39)
        Me.InputPanel.Controls.Add(Me.IdLabel)
        Me.InputPanel.Controls.Add(Me.DescriptionTextBox)
        Me.InputPanel.Controls.Add(Me.UnitsTextBox)
        Me.InputPanel.Controls.Add(Me.PriceTextBox)
        Me.InputPanel.Controls.Add(Me.IdTextBox)
        Me.InputPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InputPanel.Enabled = False
        Me.InputPanel.EndColor = System.Drawing.Color.White
        Me.InputPanel.LGradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.InputPanel.Location = New System.Drawing.Point(0, 0)
        Me.InputPanel.Name = "InputPanel"
        Me.InputPanel.Size = New System.Drawing.Size(900, 121)
        Me.InputPanel.StartColor = System.Drawing.Color.Silver
        Me.InputPanel.TabIndex = 0
        '
        'SaleDatePicker
        '
        Me.SaleDatePicker.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SaleDatePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.SaleDatePicker.Location = New System.Drawing.Point(94, 2)
        Me.SaleDatePicker.Name = "SaleDatePicker"
        Me.SaleDatePicker.Size = New System.Drawing.Size(402, 20)
        Me.SaleDatePicker.TabIndex = 15
        '
        'DateLabel
        '
        Me.DateLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DateLabel.AutoSize = True
        Me.DateLabel.BackColor = System.Drawing.Color.Transparent
        Me.DateLabel.Location = New System.Drawing.Point(13, 9)
        Me.DateLabel.Name = "DateLabel"
        Me.DateLabel.Size = New System.Drawing.Size(30, 13)
        Me.DateLabel.TabIndex = 14
        Me.DateLabel.Text = "الفرع"
        '
        'BranchComboBox
        '
        Me.BranchComboBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BranchComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BranchComboBox.FormattingEnabled = True
        Me.BranchComboBox.Location = New System.Drawing.Point(688, 50)
        Me.BranchComboBox.Name = "BranchComboBox"
        Me.BranchComboBox.Size = New System.Drawing.Size(198, 21)
        Me.BranchComboBox.TabIndex = 27
        '
        'NameComboBox
        '
        Me.NameComboBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NameComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.NameComboBox.FormattingEnabled = True
        Me.NameComboBox.Location = New System.Drawing.Point(688, 22)
        Me.NameComboBox.Name = "NameComboBox"
        Me.NameComboBox.Size = New System.Drawing.Size(198, 21)
        Me.NameComboBox.TabIndex = 25
        '
        'UnitsLabel
        '
        Me.UnitsLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UnitsLabel.AutoSize = True
        Me.UnitsLabel.BackColor = System.Drawing.Color.Transparent
        Me.UnitsLabel.Location = New System.Drawing.Point(605, 85)
        Me.UnitsLabel.Name = "UnitsLabel"
        Me.UnitsLabel.Size = New System.Drawing.Size(35, 13)
        Me.UnitsLabel.TabIndex = 28
        Me.UnitsLabel.Text = "القيمة"
        '
        'BranchLabel
        '
        Me.BranchLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BranchLabel.AutoSize = True
        Me.BranchLabel.BackColor = System.Drawing.Color.Transparent
        Me.BranchLabel.Location = New System.Drawing.Point(605, 58)
        Me.BranchLabel.Name = "BranchLabel"
        Me.BranchLabel.Size = New System.Drawing.Size(45, 13)
        Me.BranchLabel.TabIndex = 26
        Me.BranchLabel.Text = "السعر"
        '
        'NameLabel
        '
        Me.NameLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NameLabel.AutoSize = True
        Me.NameLabel.BackColor = System.Drawing.Color.Transparent
        Me.NameLabel.Location = New System.Drawing.Point(605, 30)
        Me.NameLabel.Name = "NameLabel"
        Me.NameLabel.Size = New System.Drawing.Size(79, 13)
        Me.NameLabel.TabIndex = 24
        Me.NameLabel.Text = "اسم الصنف"
        '
        'PriceLabel
        '
        Me.PriceLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PriceLabel.AutoSize = True
        Me.PriceLabel.BackColor = System.Drawing.Color.Transparent
        Me.PriceLabel.Location = New System.Drawing.Point(13, 91)
        Me.PriceLabel.Name = "PriceLabel"
        Me.PriceLabel.Size = New System.Drawing.Size(35, 13)
        Me.PriceLabel.TabIndex = 22
        Me.PriceLabel.Text = "ملاحظة"
        '
        'SaleValueLabel
        '
        Me.SaleValueLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SaleValueLabel.AutoSize = True
        Me.SaleValueLabel.BackColor = System.Drawing.Color.Transparent
        Me.SaleValueLabel.Location = New System.Drawing.Point(797, 2)
        Me.SaleValueLabel.Name = "SaleValueLabel"
        Me.SaleValueLabel.Size = New System.Drawing.Size(28, 13)
        Me.SaleValueLabel.TabIndex = 19
        Me.SaleValueLabel.Text = "0"
        '
        'TotalHeaderLabel
        '
        Me.TotalHeaderLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.TotalHeaderLabel.AutoSize = True
        Me.TotalHeaderLabel.BackColor = System.Drawing.Color.Transparent
        Me.TotalHeaderLabel.Location = New System.Drawing.Point(605, 2)
        Me.TotalHeaderLabel.Name = "TotalHeaderLabel"
        Me.TotalHeaderLabel.Size = New System.Drawing.Size(62, 13)
        Me.TotalHeaderLabel.TabIndex = 20
        Me.TotalHeaderLabel.Text = "التاريخ"
        '
        'Label39
        '
        Me.Label39.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Location = New System.Drawing.Point(13, 71)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(60, 13)
        Me.Label39.TabIndex = 18
        Me.Label39.Text = "اسم العميل"
        '
        'IdLabel
        '
        Me.IdLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.IdLabel.AutoSize = True
        Me.IdLabel.BackColor = System.Drawing.Color.Transparent
        Me.IdLabel.Location = New System.Drawing.Point(13, 29)
        Me.IdLabel.Name = "IdLabel"
        Me.IdLabel.Size = New System.Drawing.Size(62, 13)
        Me.IdLabel.TabIndex = 16
        Me.IdLabel.Text = "رقم العملية"
        '
        'DescriptionTextBox
        '
        Me.DescriptionTextBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DescriptionTextBox.Location = New System.Drawing.Point(94, 42)
        Me.DescriptionTextBox.MaxLength = 4000
        Me.DescriptionTextBox.Multiline = True
        Me.DescriptionTextBox.Name = "DescriptionTextBox"
        Me.DescriptionTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.DescriptionTextBox.Size = New System.Drawing.Size(402, 42)
        Me.DescriptionTextBox.TabIndex = 21
        '
        'UnitsTextBox
        '
        Me.UnitsTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UnitsTextBox.Location = New System.Drawing.Point(688, 78)
        Me.UnitsTextBox.MaxLength = 15
        Me.UnitsTextBox.MinimumSize = New System.Drawing.Size(100, 4)
        Me.UnitsTextBox.Name = "UnitsTextBox"
        Me.UnitsTextBox.Size = New System.Drawing.Size(198, 20)
        Me.UnitsTextBox.TabIndex = 29
        '
        'PriceTextBox
        '
        Me.PriceTextBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PriceTextBox.Location = New System.Drawing.Point(94, 84)
        Me.PriceTextBox.MaxLength = 50
        Me.PriceTextBox.MinimumSize = New System.Drawing.Size(100, 4)
        Me.PriceTextBox.Name = "PriceTextBox"
        Me.PriceTextBox.Size = New System.Drawing.Size(402, 20)
        Me.PriceTextBox.TabIndex = 23
        '
        'IdTextBox
        '
        Me.IdTextBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IdTextBox.Location = New System.Drawing.Point(94, 22)
        Me.IdTextBox.MaxLength = 50
        Me.IdTextBox.MinimumSize = New System.Drawing.Size(100, 4)
        Me.IdTextBox.Name = "IdTextBox"
        Me.IdTextBox.Size = New System.Drawing.Size(402, 20)
        Me.IdTextBox.TabIndex = 17
        '
        'Returns
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 536)
        Me.Controls.Add(Me.OuterSplitContainer)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(800, 574)
        Me.Name = "Returns"
        Me.Text = "مرتجع"
        Me.OuterSplitContainer.Panel1.ResumeLayout(False)
        Me.OuterSplitContainer.Panel2.ResumeLayout(False)
        Me.OuterSplitContainer.ResumeLayout(False)
        Me.InnerSplitContainer.Panel1.ResumeLayout(False)
        Me.InnerSplitContainer.Panel2.ResumeLayout(False)
        Me.InnerSplitContainer.ResumeLayout(False)
        CType(Me.SaleGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ControlsPanel.ResumeLayout(False)
        Me.ControlsPanel.PerformLayout()
        CType(Me.CompanyLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InputPanel.ResumeLayout(False)
        Me.InputPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OuterSplitContainer As System.Windows.Forms.SplitContainer
    Friend WithEvents InnerSplitContainer As System.Windows.Forms.SplitContainer
    Friend WithEvents SaleGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ControlsPanel As TordeVio.SSPanel
    Friend WithEvents CompanyLogo As System.Windows.Forms.PictureBox
    Friend WithEvents NewButton As System.Windows.Forms.Button
    Friend WithEvents ValueTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditButton As System.Windows.Forms.Button
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents InfoLabel As System.Windows.Forms.Label
    Friend WithEvents Btn_Delete As System.Windows.Forms.Button
    Friend WithEvents Btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents RecordButton As System.Windows.Forms.Button
    Friend WithEvents InputPanel As TordeVio.SSPanel
    Friend WithEvents SaleDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateLabel As System.Windows.Forms.Label
    Friend WithEvents BranchComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents NameComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents UnitsLabel As System.Windows.Forms.Label
    Friend WithEvents BranchLabel As System.Windows.Forms.Label
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents PriceLabel As System.Windows.Forms.Label
    Friend WithEvents SaleValueLabel As System.Windows.Forms.Label
    Friend WithEvents TotalHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents IdLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UnitsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PriceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents IdTextBox As System.Windows.Forms.TextBox
End Class
