<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MultiSale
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MultiSale))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.DG_Sale = New System.Windows.Forms.DataGridView()
        Me.SP_Controls = New TordeVio.SSPanel()
        Me.PB_Company = New System.Windows.Forms.PictureBox()
        Me.Btn_New = New System.Windows.Forms.Button()
        Me.txt_change = New System.Windows.Forms.TextBox()
        Me.txt_tender = New System.Windows.Forms.TextBox()
        Me.Txt_Value = New System.Windows.Forms.TextBox()
        Me.Btn_Edit = New System.Windows.Forms.Button()
        Me.Btn_Add = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Btn_Delete = New System.Windows.Forms.Button()
        Me.Btn_Cancel = New System.Windows.Forms.Button()
        Me.Btn_Record = New System.Windows.Forms.Button()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.SP_Input = New TordeVio.SSPanel()
        Me.DT_Date_Sale = New System.Windows.Forms.DateTimePicker()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Cmb_Branch_Sale = New System.Windows.Forms.ComboBox()
        Me.Cmb_Name_Sale = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txt_Sale_Value = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Txt_Desc_Sale = New System.Windows.Forms.TextBox()
        Me.Txt_Units_Sale = New System.Windows.Forms.TextBox()
        Me.Txt_Price_Sale = New System.Windows.Forms.TextBox()
        Me.Txt_ID_Sale = New System.Windows.Forms.TextBox()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DG_Sale, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SP_Controls.SuspendLayout()
        CType(Me.PB_Company, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SP_Input.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.DG_Sale)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SP_Controls)
        Me.SplitContainer1.Size = New System.Drawing.Size(900, 411)
        Me.SplitContainer1.SplitterDistance = 779
        Me.SplitContainer1.TabIndex = 0
        '
        'DG_Sale
        '
        Me.DG_Sale.AllowUserToAddRows = False
        Me.DG_Sale.AllowUserToDeleteRows = False
        Me.DG_Sale.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DG_Sale.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DG_Sale.Location = New System.Drawing.Point(0, 0)
        Me.DG_Sale.MultiSelect = False
        Me.DG_Sale.Name = "DG_Sale"
        Me.DG_Sale.ReadOnly = True
        Me.DG_Sale.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Sale.Size = New System.Drawing.Size(779, 411)
        Me.DG_Sale.TabIndex = 0
        '
        'SP_Controls
        '
        Me.SP_Controls.AutoScroll = True
        Me.SP_Controls.Controls.Add(Me.PB_Company)
        Me.SP_Controls.Controls.Add(Me.Btn_New)
        Me.SP_Controls.Controls.Add(Me.txt_change)
        Me.SP_Controls.Controls.Add(Me.txt_tender)
        Me.SP_Controls.Controls.Add(Me.Txt_Value)
        Me.SP_Controls.Controls.Add(Me.Btn_Edit)
        Me.SP_Controls.Controls.Add(Me.Btn_Add)
        Me.SP_Controls.Controls.Add(Me.Label3)
        Me.SP_Controls.Controls.Add(Me.Label2)
        Me.SP_Controls.Controls.Add(Me.Label1)
        Me.SP_Controls.Controls.Add(Me.Btn_Delete)
        Me.SP_Controls.Controls.Add(Me.Btn_Cancel)
        Me.SP_Controls.Controls.Add(Me.Btn_Record)
        Me.SP_Controls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SP_Controls.EndColor = System.Drawing.Color.Silver
        Me.SP_Controls.LGradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.SP_Controls.Location = New System.Drawing.Point(0, 0)
        Me.SP_Controls.Name = "SP_Controls"
        Me.SP_Controls.Size = New System.Drawing.Size(117, 411)
        Me.SP_Controls.StartColor = System.Drawing.Color.White
        Me.SP_Controls.TabIndex = 3
        '
        'PB_Company
        '
        Me.PB_Company.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PB_Company.Enabled = False
        Me.PB_Company.Location = New System.Drawing.Point(0, 3)
        Me.PB_Company.Name = "PB_Company"
        Me.PB_Company.Size = New System.Drawing.Size(117, 89)
        Me.PB_Company.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB_Company.TabIndex = 11
        Me.PB_Company.TabStop = False
        '
        'Btn_New
        '
        Me.Btn_New.Location = New System.Drawing.Point(19, 102)
        Me.Btn_New.Name = "Btn_New"
        Me.Btn_New.Size = New System.Drawing.Size(86, 23)
        Me.Btn_New.TabIndex = 0
        Me.Btn_New.Text = StringResources.GetString(1040288402)
        Me.Btn_New.UseVisualStyleBackColor = True
        '
        'txt_change
        '
        Me.txt_change.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_change.Enabled = False
        Me.txt_change.Location = New System.Drawing.Point(16, 381)
        Me.txt_change.Name = "txt_change"
        Me.txt_change.Size = New System.Drawing.Size(86, 20)
        Me.txt_change.TabIndex = 2
        '
        'txt_tender
        '
        Me.txt_tender.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_tender.Location = New System.Drawing.Point(16, 342)
        Me.txt_tender.Name = "txt_tender"
        Me.txt_tender.Size = New System.Drawing.Size(86, 20)
        Me.txt_tender.TabIndex = 2
        '
        'Txt_Value
        '
        Me.Txt_Value.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_Value.Enabled = False
        Me.Txt_Value.Location = New System.Drawing.Point(16, 303)
        Me.Txt_Value.Name = "Txt_Value"
        Me.Txt_Value.Size = New System.Drawing.Size(86, 20)
        Me.Txt_Value.TabIndex = 2
        '
        'Btn_Edit
        '
        Me.Btn_Edit.Location = New System.Drawing.Point(19, 160)
        Me.Btn_Edit.Name = "Btn_Edit"
        Me.Btn_Edit.Size = New System.Drawing.Size(86, 23)
        Me.Btn_Edit.TabIndex = 0
        Me.Btn_Edit.Text = StringResources.GetString(1040288508)
        Me.Btn_Edit.UseVisualStyleBackColor = True
        '
        'Btn_Add
        '
        Me.Btn_Add.Enabled = False
        Me.Btn_Add.Location = New System.Drawing.Point(19, 131)
        Me.Btn_Add.Name = "Btn_Add"
        Me.Btn_Add.Size = New System.Drawing.Size(86, 23)
        Me.Btn_Add.TabIndex = 0
        Me.Btn_Add.Text = StringResources.GetString(1040288287)
        Me.Btn_Add.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(15, 365)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = StringResources.GetString(1040288303)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(15, 326)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = StringResources.GetString(1040288316)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 286)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = StringResources.GetString(1040288326)
        '
        'Btn_Delete
        '
        Me.Btn_Delete.Location = New System.Drawing.Point(19, 189)
        Me.Btn_Delete.Name = "Btn_Delete"
        Me.Btn_Delete.Size = New System.Drawing.Size(86, 23)
        Me.Btn_Delete.TabIndex = 0
        Me.Btn_Delete.Text = StringResources.GetString(1040288383)
        Me.Btn_Delete.UseVisualStyleBackColor = True
        '
        'Btn_Cancel
        '
        Me.Btn_Cancel.Location = New System.Drawing.Point(19, 247)
        Me.Btn_Cancel.Name = "Btn_Cancel"
        Me.Btn_Cancel.Size = New System.Drawing.Size(86, 23)
        Me.Btn_Cancel.TabIndex = 0
        Me.Btn_Cancel.Text = StringResources.GetString(1040288650)
        Me.Btn_Cancel.UseVisualStyleBackColor = True
        '
        'Btn_Record
        '
        Me.Btn_Record.Location = New System.Drawing.Point(19, 218)
        Me.Btn_Record.Name = "Btn_Record"
        Me.Btn_Record.Size = New System.Drawing.Size(86, 23)
        Me.Btn_Record.TabIndex = 0
        Me.Btn_Record.Text = StringResources.GetString(1040288678)
        Me.Btn_Record.UseVisualStyleBackColor = True
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.IsSplitterFixed = True
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.SplitContainer1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SP_Input)
        Me.SplitContainer2.Size = New System.Drawing.Size(900, 536)
        Me.SplitContainer2.SplitterDistance = 411
        Me.SplitContainer2.TabIndex = 1
        '
        'SP_Input
        '
        Me.SP_Input.Controls.Add(Me.DT_Date_Sale)
        Me.SP_Input.Controls.Add(Me.Label54)
        Me.SP_Input.Controls.Add(Me.Cmb_Branch_Sale)
        Me.SP_Input.Controls.Add(Me.Cmb_Name_Sale)
        Me.SP_Input.Controls.Add(Me.Label36)
        Me.SP_Input.Controls.Add(Me.Label37)
        Me.SP_Input.Controls.Add(Me.Label38)
        Me.SP_Input.Controls.Add(Me.Label26)
        Me.SP_Input.Controls.Add(Me.txt_Sale_Value)
        Me.SP_Input.Controls.Add(Me.Label47)
        Me.SP_Input.Controls.Add(Me.Label39)
        Me.SP_Input.Controls.Add(Me.Label40)
        Me.SP_Input.Controls.Add(Me.Txt_Desc_Sale)
        Me.SP_Input.Controls.Add(Me.Txt_Units_Sale)
        Me.SP_Input.Controls.Add(Me.Txt_Price_Sale)
        Me.SP_Input.Controls.Add(Me.Txt_ID_Sale)
        Me.SP_Input.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SP_Input.Enabled = False
        Me.SP_Input.EndColor = System.Drawing.Color.White
        Me.SP_Input.LGradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.SP_Input.Location = New System.Drawing.Point(0, 0)
        Me.SP_Input.Name = "SP_Input"
        Me.SP_Input.Size = New System.Drawing.Size(900, 121)
        Me.SP_Input.StartColor = System.Drawing.Color.Silver
        Me.SP_Input.TabIndex = 0
        '
        'DT_Date_Sale
        '
        Me.DT_Date_Sale.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DT_Date_Sale.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DT_Date_Sale.Location = New System.Drawing.Point(94, 2)
        Me.DT_Date_Sale.MinimumSize = New System.Drawing.Size(100, 4)
        Me.DT_Date_Sale.Name = "DT_Date_Sale"
        Me.DT_Date_Sale.Size = New System.Drawing.Size(402, 20)
        Me.DT_Date_Sale.TabIndex = 15
        '
        'Label54
        '
        Me.Label54.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Location = New System.Drawing.Point(13, 9)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(30, 13)
        Me.Label54.TabIndex = 14
        Me.Label54.Text = StringResources.GetString(1040309850)
        '
        'Cmb_Branch_Sale
        '
        Me.Cmb_Branch_Sale.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_Branch_Sale.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Branch_Sale.FormattingEnabled = True
        Me.Cmb_Branch_Sale.Location = New System.Drawing.Point(688, 50)
        Me.Cmb_Branch_Sale.Name = "Cmb_Branch_Sale"
        Me.Cmb_Branch_Sale.Size = New System.Drawing.Size(198, 21)
        Me.Cmb_Branch_Sale.TabIndex = 27
        '
        'Cmb_Name_Sale
        '
        Me.Cmb_Name_Sale.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_Name_Sale.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Name_Sale.FormattingEnabled = True
        Me.Cmb_Name_Sale.Location = New System.Drawing.Point(688, 22)
        Me.Cmb_Name_Sale.Name = "Cmb_Name_Sale"
        Me.Cmb_Name_Sale.Size = New System.Drawing.Size(198, 21)
        Me.Cmb_Name_Sale.TabIndex = 25
        '
        'Label36
        '
        Me.Label36.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Location = New System.Drawing.Point(605, 85)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(35, 13)
        Me.Label36.TabIndex = 28
        Me.Label36.Text = StringResources.GetString(1040310095)
        '
        'Label37
        '
        Me.Label37.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Location = New System.Drawing.Point(605, 58)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(45, 13)
        Me.Label37.TabIndex = 26
        Me.Label37.Text = StringResources.GetString(1040310099)
        '
        'Label38
        '
        Me.Label38.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Location = New System.Drawing.Point(605, 30)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(79, 13)
        Me.Label38.TabIndex = 24
        Me.Label38.Text = StringResources.GetString(1040305339)
        '
        'Label26
        '
        Me.Label26.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(13, 91)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(35, 13)
        Me.Label26.TabIndex = 22
        Me.Label26.Text = StringResources.GetString(1040305366)
        '
        'txt_Sale_Value
        '
        Me.txt_Sale_Value.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Sale_Value.AutoSize = True
        Me.txt_Sale_Value.BackColor = System.Drawing.Color.Transparent
        Me.txt_Sale_Value.Location = New System.Drawing.Point(797, 2)
        Me.txt_Sale_Value.Name = "txt_Sale_Value"
        Me.txt_Sale_Value.Size = New System.Drawing.Size(28, 13)
        Me.txt_Sale_Value.TabIndex = 19
        Me.txt_Sale_Value.Text = StringResources.GetString(1040305394)
        '
        'Label47
        '
        Me.Label47.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Location = New System.Drawing.Point(605, 2)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(51, 13)
        Me.Label47.TabIndex = 20
        Me.Label47.Text = StringResources.GetString(1040305179)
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
        Me.Label39.Text = StringResources.GetString(1040308371)
        '
        'Label40
        '
        Me.Label40.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Location = New System.Drawing.Point(13, 29)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(62, 13)
        Me.Label40.TabIndex = 16
        Me.Label40.Text = StringResources.GetString(1040308400)
        '
        'Txt_Desc_Sale
        '
        Me.Txt_Desc_Sale.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Desc_Sale.Location = New System.Drawing.Point(94, 42)
        Me.Txt_Desc_Sale.MaxLength = 4000
        Me.Txt_Desc_Sale.MinimumSize = New System.Drawing.Size(100, 4)
        Me.Txt_Desc_Sale.Multiline = True
        Me.Txt_Desc_Sale.Name = "Txt_Desc_Sale"
        Me.Txt_Desc_Sale.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Txt_Desc_Sale.Size = New System.Drawing.Size(402, 42)
        Me.Txt_Desc_Sale.TabIndex = 21
        '
        'Txt_Units_Sale
        '
        Me.Txt_Units_Sale.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Units_Sale.Location = New System.Drawing.Point(688, 78)
        Me.Txt_Units_Sale.MaxLength = 15
        Me.Txt_Units_Sale.MinimumSize = New System.Drawing.Size(100, 4)
        Me.Txt_Units_Sale.Name = "Txt_Units_Sale"
        Me.Txt_Units_Sale.Size = New System.Drawing.Size(198, 20)
        Me.Txt_Units_Sale.TabIndex = 29
        '
        'Txt_Price_Sale
        '
        Me.Txt_Price_Sale.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Price_Sale.Location = New System.Drawing.Point(94, 84)
        Me.Txt_Price_Sale.MaxLength = 50
        Me.Txt_Price_Sale.MinimumSize = New System.Drawing.Size(100, 4)
        Me.Txt_Price_Sale.Name = "Txt_Price_Sale"
        Me.Txt_Price_Sale.Size = New System.Drawing.Size(402, 20)
        Me.Txt_Price_Sale.TabIndex = 23
        '
        'Txt_ID_Sale
        '
        Me.Txt_ID_Sale.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_ID_Sale.Location = New System.Drawing.Point(94, 22)
        Me.Txt_ID_Sale.MaxLength = 50
        Me.Txt_ID_Sale.MinimumSize = New System.Drawing.Size(100, 4)
        Me.Txt_ID_Sale.Name = "Txt_ID_Sale"
        Me.Txt_ID_Sale.Size = New System.Drawing.Size(402, 20)
        Me.Txt_ID_Sale.TabIndex = 17
        '
        'MultiSale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 536)
        Me.Controls.Add(Me.SplitContainer2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(800, 574)
        Me.Name = "MultiSale"
        Me.Text = StringResources.GetString(1040288724)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DG_Sale, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SP_Controls.ResumeLayout(False)
        Me.SP_Controls.PerformLayout()
        CType(Me.PB_Company, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.SP_Input.ResumeLayout(False)
        Me.SP_Input.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents DG_Sale As System.Windows.Forms.DataGridView
    Friend WithEvents Btn_Record As System.Windows.Forms.Button
    Friend WithEvents Btn_Delete As System.Windows.Forms.Button
    Friend WithEvents Btn_Add As System.Windows.Forms.Button
    Friend WithEvents Btn_New As System.Windows.Forms.Button
    Friend WithEvents Btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents Txt_Value As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents SP_Input As TordeVio.SSPanel
    Friend WithEvents SP_Controls As TordeVio.SSPanel
    Friend WithEvents DT_Date_Sale As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Cmb_Branch_Sale As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_Name_Sale As System.Windows.Forms.ComboBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txt_Sale_Value As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Txt_Desc_Sale As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Units_Sale As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Price_Sale As System.Windows.Forms.TextBox
    Friend WithEvents Txt_ID_Sale As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Edit As System.Windows.Forms.Button
    Friend WithEvents txt_change As System.Windows.Forms.TextBox
    Friend WithEvents txt_tender As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PB_Company As System.Windows.Forms.PictureBox
End Class
