<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Search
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Search))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.LL_Last = New System.Windows.Forms.LinkLabel()
        Me.LL_Next = New System.Windows.Forms.LinkLabel()
        Me.LL_Previous = New System.Windows.Forms.LinkLabel()
        Me.LL_First = New System.Windows.Forms.LinkLabel()
        Me.Lbl_Field = New System.Windows.Forms.Label()
        Me.Lbl_Search = New System.Windows.Forms.Label()
        Me.Btn_Close = New System.Windows.Forms.Button()
        Me.Btn_Search = New System.Windows.Forms.Button()
        Me.Cmb_Field = New System.Windows.Forms.ComboBox()
        Me.Txt_Search = New System.Windows.Forms.TextBox()
        Me.DG_Result = New System.Windows.Forms.DataGridView()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DG_Result, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.LL_Last)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LL_Next)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LL_Previous)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LL_First)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Lbl_Field)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Lbl_Search)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Btn_Close)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Btn_Search)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Cmb_Field)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Txt_Search)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.DG_Result)
        Me.SplitContainer1.Size = New System.Drawing.Size(502, 294)
        Me.SplitContainer1.SplitterDistance = 87
        Me.SplitContainer1.TabIndex = 0
        '
        'LL_Last
        '
        Me.LL_Last.AutoSize = True
        Me.LL_Last.Enabled = False
        Me.LL_Last.Location = New System.Drawing.Point(299, 67)
        Me.LL_Last.Name = "LL_Last"
        Me.LL_Last.Size = New System.Drawing.Size(55, 13)
        Me.LL_Last.TabIndex = 4
        Me.LL_Last.TabStop = True
        Me.LL_Last.Text = "Last Page"
        '
        'LL_Next
        '
        Me.LL_Next.AutoSize = True
        Me.LL_Next.Enabled = False
        Me.LL_Next.Location = New System.Drawing.Point(241, 67)
        Me.LL_Next.Name = "LL_Next"
        Me.LL_Next.Size = New System.Drawing.Size(57, 13)
        Me.LL_Next.TabIndex = 4
        Me.LL_Next.TabStop = True
        Me.LL_Next.Text = "Next Page"
        '
        'LL_Previous
        '
        Me.LL_Previous.AutoSize = True
        Me.LL_Previous.Enabled = False
        Me.LL_Previous.Location = New System.Drawing.Point(164, 67)
        Me.LL_Previous.Name = "LL_Previous"
        Me.LL_Previous.Size = New System.Drawing.Size(76, 13)
        Me.LL_Previous.TabIndex = 4
        Me.LL_Previous.TabStop = True
        Me.LL_Previous.Text = "Previous Page"
        '
        'LL_First
        '
        Me.LL_First.AutoSize = True
        Me.LL_First.Enabled = False
        Me.LL_First.Location = New System.Drawing.Point(109, 67)
        Me.LL_First.Name = "LL_First"
        Me.LL_First.Size = New System.Drawing.Size(54, 13)
        Me.LL_First.TabIndex = 4
        Me.LL_First.TabStop = True
        Me.LL_First.Text = "First Page"
        '
        'Lbl_Field
        '
        Me.Lbl_Field.AutoSize = True
        Me.Lbl_Field.Location = New System.Drawing.Point(13, 47)
        Me.Lbl_Field.Name = "Lbl_Field"
        Me.Lbl_Field.Size = New System.Drawing.Size(63, 13)
        Me.Lbl_Field.TabIndex = 3
        Me.Lbl_Field.Text = "With Column"
        '
        'Lbl_Search
        '
        Me.Lbl_Search.AutoSize = True
        Me.Lbl_Search.Location = New System.Drawing.Point(13, 18)
        Me.Lbl_Search.Name = "Lbl_Search"
        Me.Lbl_Search.Size = New System.Drawing.Size(69, 13)
        Me.Lbl_Search.TabIndex = 3
        Me.Lbl_Search.Text = "Search Value"
        '
        'Btn_Close
        '
        Me.Btn_Close.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Close.Location = New System.Drawing.Point(408, 37)
        Me.Btn_Close.Name = "Btn_Close"
        Me.Btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Close.TabIndex = 2
        Me.Btn_Close.Text = "Close"
        Me.Btn_Close.UseVisualStyleBackColor = True
        '
        'Btn_Search
        '
        Me.Btn_Search.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Search.Location = New System.Drawing.Point(408, 8)
        Me.Btn_Search.Name = "Btn_Search"
        Me.Btn_Search.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Search.TabIndex = 2
        Me.Btn_Search.Text = "Search"
        Me.Btn_Search.UseVisualStyleBackColor = True
        '
        'Cmb_Field
        '
        Me.Cmb_Field.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_Field.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Field.FormattingEnabled = True
        Me.Cmb_Field.Location = New System.Drawing.Point(109, 39)
        Me.Cmb_Field.Name = "Cmb_Field"
        Me.Cmb_Field.Size = New System.Drawing.Size(249, 21)
        Me.Cmb_Field.TabIndex = 1
        '
        'Txt_Search
        '
        Me.Txt_Search.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Search.Location = New System.Drawing.Point(109, 12)
        Me.Txt_Search.Name = "Txt_Search"
        Me.Txt_Search.Size = New System.Drawing.Size(249, 20)
        Me.Txt_Search.TabIndex = 0
        '
        'DG_Result
        '
        Me.DG_Result.AllowUserToAddRows = False
        Me.DG_Result.AllowUserToDeleteRows = False
        Me.DG_Result.AllowUserToOrderColumns = True
        Me.DG_Result.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DG_Result.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Result.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DG_Result.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DG_Result.Location = New System.Drawing.Point(0, 0)
        Me.DG_Result.MultiSelect = False
        Me.DG_Result.Name = "DG_Result"
        Me.DG_Result.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Result.Size = New System.Drawing.Size(502, 203)
        Me.DG_Result.TabIndex = 0
        '
        'Search
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(502, 294)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(518, 332)
        Me.Name = "Search"
        Me.ShowInTaskbar = False
        Me.Text = "Search"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DG_Result, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Cmb_Field As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_Search As System.Windows.Forms.TextBox
    Friend WithEvents DG_Result As System.Windows.Forms.DataGridView
    Friend WithEvents Lbl_Field As System.Windows.Forms.Label
    Friend WithEvents Lbl_Search As System.Windows.Forms.Label
    Friend WithEvents Btn_Close As System.Windows.Forms.Button
    Friend WithEvents Btn_Search As System.Windows.Forms.Button
    Friend WithEvents LL_Last As System.Windows.Forms.LinkLabel
    Friend WithEvents LL_Next As System.Windows.Forms.LinkLabel
    Friend WithEvents LL_Previous As System.Windows.Forms.LinkLabel
    Friend WithEvents LL_First As System.Windows.Forms.LinkLabel
End Class
