<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class View_Transactions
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(View_Transactions))
        Me.CRV_Transactions = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.CB_Calc = New System.Windows.Forms.CheckBox
        Me.DP_To = New System.Windows.Forms.DateTimePicker
        Me.DP_From = New System.Windows.Forms.DateTimePicker
        Me.Cmb_Products = New System.Windows.Forms.ComboBox
        Me.Cmb_Branch = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Txt_Batch = New System.Windows.Forms.TextBox
        Me.LL_Last_Page = New System.Windows.Forms.LinkLabel
        Me.LL_Next_Page = New System.Windows.Forms.LinkLabel
        Me.LL_Previous_Page = New System.Windows.Forms.LinkLabel
        Me.LL_First_Page = New System.Windows.Forms.LinkLabel
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ReportLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CRV_Transactions
        '
        Me.CRV_Transactions.ActiveViewIndex = -1
        Me.CRV_Transactions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CRV_Transactions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CRV_Transactions.Location = New System.Drawing.Point(0, 0)
        Me.CRV_Transactions.MinimumSize = New System.Drawing.Size(935, 369)
        Me.CRV_Transactions.Name = "CRV_Transactions"
        Me.CRV_Transactions.SelectionFormula = ""
        Me.CRV_Transactions.Size = New System.Drawing.Size(1013, 369)
        Me.CRV_Transactions.TabIndex = 0
        Me.CRV_Transactions.ViewTimeSelectionFormula = ""
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.AutoScroll = True
        Me.SplitContainer1.Panel1.Controls.Add(Me.CRV_Transactions)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.AutoScroll = True
        Me.SplitContainer1.Panel2.Controls.Add(Me.CB_Calc)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DP_To)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DP_From)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Cmb_Products)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Cmb_Branch)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Txt_Batch)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LL_Last_Page)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LL_Next_Page)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LL_Previous_Page)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LL_First_Page)
        Me.SplitContainer1.Size = New System.Drawing.Size(1013, 393)
        Me.SplitContainer1.SplitterDistance = 330
        Me.SplitContainer1.TabIndex = 1
        '
        'CB_Calc
        '
        Me.CB_Calc.AutoSize = True
        Me.CB_Calc.Location = New System.Drawing.Point(929, 21)
        Me.CB_Calc.Name = "CB_Calc"
        Me.CB_Calc.Size = New System.Drawing.Size(84, 17)
        Me.CB_Calc.TabIndex = 12
        Me.CB_Calc.Text = "Calculations"
        Me.CB_Calc.UseVisualStyleBackColor = True
        '
        'DP_To
        '
        Me.DP_To.CustomFormat = "MM/dd/yyyy"
        Me.DP_To.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DP_To.Location = New System.Drawing.Point(818, 18)
        Me.DP_To.Name = "DP_To"
        Me.DP_To.Size = New System.Drawing.Size(105, 20)
        Me.DP_To.TabIndex = 11
        '
        'DP_From
        '
        Me.DP_From.CustomFormat = "MM/dd/yyyy"
        Me.DP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DP_From.Location = New System.Drawing.Point(663, 18)
        Me.DP_From.Name = "DP_From"
        Me.DP_From.Size = New System.Drawing.Size(105, 20)
        Me.DP_From.TabIndex = 11
        '
        'Cmb_Products
        '
        Me.Cmb_Products.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Products.FormattingEnabled = True
        Me.Cmb_Products.Location = New System.Drawing.Point(494, 17)
        Me.Cmb_Products.Name = "Cmb_Products"
        Me.Cmb_Products.Size = New System.Drawing.Size(121, 21)
        Me.Cmb_Products.TabIndex = 9
        '
        'Cmb_Branch
        '
        Me.Cmb_Branch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Branch.FormattingEnabled = True
        Me.Cmb_Branch.Location = New System.Drawing.Point(304, 17)
        Me.Cmb_Branch.Name = "Cmb_Branch"
        Me.Cmb_Branch.Size = New System.Drawing.Size(121, 21)
        Me.Cmb_Branch.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(774, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(20, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "To"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(621, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "From"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(431, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Product"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(257, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Branch"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(143, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Fetch Limit :"
        '
        'Txt_Batch
        '
        Me.Txt_Batch.Location = New System.Drawing.Point(220, 18)
        Me.Txt_Batch.Name = "Txt_Batch"
        Me.Txt_Batch.Size = New System.Drawing.Size(31, 20)
        Me.Txt_Batch.TabIndex = 10
        '
        'LL_Last_Page
        '
        Me.LL_Last_Page.AutoSize = True
        Me.LL_Last_Page.Location = New System.Drawing.Point(62, 25)
        Me.LL_Last_Page.Name = "LL_Last_Page"
        Me.LL_Last_Page.Size = New System.Drawing.Size(58, 13)
        Me.LL_Last_Page.TabIndex = 4
        Me.LL_Last_Page.TabStop = True
        Me.LL_Last_Page.Text = "Last Page"
        '
        'LL_Next_Page
        '
        Me.LL_Next_Page.AutoSize = True
        Me.LL_Next_Page.Location = New System.Drawing.Point(3, 25)
        Me.LL_Next_Page.Name = "LL_Next_Page"
        Me.LL_Next_Page.Size = New System.Drawing.Size(60, 13)
        Me.LL_Next_Page.TabIndex = 3
        Me.LL_Next_Page.TabStop = True
        Me.LL_Next_Page.Text = "Next Page"
        '
        'LL_Previous_Page
        '
        Me.LL_Previous_Page.AutoSize = True
        Me.LL_Previous_Page.Location = New System.Drawing.Point(59, 9)
        Me.LL_Previous_Page.Name = "LL_Previous_Page"
        Me.LL_Previous_Page.Size = New System.Drawing.Size(79, 13)
        Me.LL_Previous_Page.TabIndex = 6
        Me.LL_Previous_Page.TabStop = True
        Me.LL_Previous_Page.Text = "Previous Page"
        '
        'LL_First_Page
        '
        Me.LL_First_Page.AutoSize = True
        Me.LL_First_Page.Location = New System.Drawing.Point(3, 9)
        Me.LL_First_Page.Name = "LL_First_Page"
        Me.LL_First_Page.Size = New System.Drawing.Size(57, 13)
        Me.LL_First_Page.TabIndex = 5
        Me.LL_First_Page.TabStop = True
        Me.LL_First_Page.Text = "First Page"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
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
        Me.SplitContainer2.Panel2.Controls.Add(Me.StatusStrip1)
        Me.SplitContainer2.Size = New System.Drawing.Size(1013, 422)
        Me.SplitContainer2.SplitterDistance = 393
        Me.SplitContainer2.TabIndex = 2
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReportLabel})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 3)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1013, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ReportLabel
        '
        Me.ReportLabel.Name = "ReportLabel"
        Me.ReportLabel.Size = New System.Drawing.Size(39, 17)
        Me.ReportLabel.Text = "Ready"
        '
        'View_Transactions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1013, 422)
        Me.Controls.Add(Me.SplitContainer2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1024, 460)
        Me.Name = "View_Transactions"
        Me.Text = "View_Transactions"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        Me.SplitContainer2.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CRV_Transactions As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Cmb_Branch As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txt_Batch As System.Windows.Forms.TextBox
    Friend WithEvents LL_Last_Page As System.Windows.Forms.LinkLabel
    Friend WithEvents LL_Next_Page As System.Windows.Forms.LinkLabel
    Friend WithEvents LL_Previous_Page As System.Windows.Forms.LinkLabel
    Friend WithEvents LL_First_Page As System.Windows.Forms.LinkLabel
    Friend WithEvents DP_To As System.Windows.Forms.DateTimePicker
    Friend WithEvents DP_From As System.Windows.Forms.DateTimePicker
    Friend WithEvents Cmb_Products As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ReportLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents CB_Calc As System.Windows.Forms.CheckBox
End Class
