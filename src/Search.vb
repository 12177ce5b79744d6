''' <summary>
''' Implements a customer search form. A search builds a LIKE query on the chosen field of Cus_Srno
''' and fetches the first page through MyCommand. It then appends two string code columns and fills
''' them from Srno through GetBranchInfo before binding the result to DG_Result. The page links
''' reuse the same MyCommand and Report, which keep the latest search's query, so paging continues
''' that search. MyDataTable is replaced on every fetch.
''' </summary>
Public Class Search
    Private MyDataTable As New DataTable
    ''' <summary>
    ''' MyCommand and Report are shared by the search and paging handlers for the form's lifetime.
    ''' </summary>
    Private MyCommand As New TordeVio.SSDataCompact(My.Settings.MyBillingConString, My.Settings.MyCustomerSp), Report As New TordeVio.SSPageNavigator
    Private Sub Btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Close.Click
        Me.Close()
    End Sub
    Private Sub Btn_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Search.Click
        Dim FieldValue As String = Txt_Search.Text, FieldName As String = Cmb_Field.Text, QueryString As String = String.Empty
        Dim CompanyColumn As New DataColumn(My_Names.Company_Code), BranchColumn As New DataColumn(My_Names.Branch_Code)
        'check requirement
        If FieldValue = String.Empty Or FieldName = String.Empty Then
            LicenseManager.ShowXmlMessage(330, MsgBoxStyle.Exclamation) : Exit Sub
        End If
        'Column settings
        With CompanyColumn
            .DataType = GetType(String)
        End With
        With BranchColumn
            .DataType = GetType(String)
        End With
        'SP settings
        MyCommand.FetchLimit = New TordeVio.SSResultLimitValues With {.RecordSize = 50, .SourceTable = "Cus_Srno", .StartRow = 0}
        ' Single quotes in the search text are doubled so it stays one SQL literal, and the % on
        ' both sides matches it anywhere in the field; O'Brien becomes '%O''Brien%'.
        QueryString = "Select * From Cus_Srno Where " + FieldName + " Like '%" + FieldValue.Replace("'", "''") + "%'"
        MyCommand.SelectCommand = QueryString
        MyDataTable = MyCommand.GetData(MyDataTable, True)
        'Report Setting
        Report.SetReportNavigation(MyDataTable, MyCommand)
        'Adding New Column
        MyDataTable.Columns.Add(CompanyColumn)
        MyDataTable.Columns.Add(BranchColumn)
        ' The grid and links change only when the fetch reports no errors; otherwise the previous
        ' results stay shown.
        If Not MyCommand.Errors.HasErrors Then
            MyDataTable = GetBranchInfo(MyDataTable)
            LL_First.Enabled = Report.First_Page_Link
            LL_Next.Enabled = Report.Next_Page_Link
            LL_Previous.Enabled = Report.Previous_Page_Link
            LL_Last.Enabled = Report.Last_Page_Link
            DG_Result.DataSource = MyDataTable
        End If
    End Sub

    ''' <summary>
    ''' Looks up each row's Cus_Srno in Srno and imports one copy of the row per match, carrying
    ''' that match's codes. A row with no match is dropped, and a row with two matches appears
    ''' twice. Any exception returns an empty table with no columns.
    ''' </summary>
    Function GetBranchInfo(ByVal Mytable As DataTable) As DataTable
        Dim CodesTable As New DataTable, WorkTable As DataTable = Mytable.Copy, SrnoData As TordeVio.SSDataCompact
        ' Copy then Clear keeps the columns, including the two added ones, without the rows.
        WorkTable.Rows.Clear()
        Try
            SrnoData = New TordeVio.SSDataCompact(My.Settings.MyBillingConString)
            For Each Row As DataRow In Mytable.Rows
                SrnoData.SelectCommand = "Select " + My_Names.Branch_Code + "," + My_Names.Company_Code + " From Srno  Where Cus_Srno='" & Row.Item(My_Names.Cus_Srno).ToString().Replace("'", "''") & "'"
                CodesTable = SrnoData.GetData(CodesTable, False)
                For Each MyRow As DataRow In CodesTable.Rows
                    Row.Item(My_Names.Company_Code) = MyRow.Item(My_Names.Company_Code)
                    Row.Item(My_Names.Branch_Code) = MyRow.Item(My_Names.Branch_Code)
                    ' ImportRow copies the current values, so later matches overwriting Row do not
                    ' change rows already imported.
                    WorkTable.ImportRow(Row)
                Next
            Next
            Return WorkTable
        Catch ex As Exception
            WorkTable = New DataTable
            Return WorkTable
        End Try
    End Function

    Private Sub Search_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub
    Private Sub Search_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim Mytable As New MainDataSet.ProductsDataTable
        With Cmb_Field.Items
            .Clear()
            For Each Column As DataColumn In Mytable.Columns
                ' The field list comes from the Products table's columns, minus the Address,
                ' Comments and Login_Name columns.
                If Column.ColumnName <> My_Names.Address And Column.ColumnName <> My_Names.Comments And Column.ColumnName <> My_Names.Login_Name Then
                    .Add(Column.ColumnName)
                End If
            Next
        End With
    End Sub
    Private Sub PageNavigator_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_First.LinkClicked, LL_Next.LinkClicked, LL_Previous.LinkClicked, LL_Last.LinkClicked
        Dim CompanyColumn As New DataColumn(My_Names.Company_Code), BranchColumn As New DataColumn(My_Names.Branch_Code), SelectedLink As LinkLabel = CType(sender, LinkLabel)
        ' The clicked link's name selects which page to fetch. The steps that follow repeat the
        ' search handler's column and enrichment steps for the new page.
        Select Case SelectedLink.Name
            Case LL_Next.Name : MyDataTable = Report.NextPage(MyCommand)
            Case LL_First.Name : MyDataTable = Report.FirstPage(MyCommand)
            Case LL_Last.Name : MyDataTable = Report.LastPage(MyCommand)
            Case LL_Previous.Name : MyDataTable = Report.PreviousPage(MyCommand)
        End Select
        'Column settings
        With CompanyColumn
            .DataType = GetType(String)
        End With
        With BranchColumn
            .DataType = GetType(String)
        End With
        'Page Setting
        Report.SetReportNavigation(MyDataTable, MyCommand)
        'Adding New Column
        MyDataTable.Columns.Add(CompanyColumn)
        MyDataTable.Columns.Add(BranchColumn)
        MyDataTable = GetBranchInfo(MyDataTable)
        LL_First.Enabled = Report.First_Page_Link
        LL_Next.Enabled = Report.Next_Page_Link
        LL_Previous.Enabled = Report.Previous_Page_Link
        LL_Last.Enabled = Report.Last_Page_Link
        DG_Result.DataSource = MyDataTable
    End Sub

End Class
