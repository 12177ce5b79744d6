Imports TordeVio
''' <summary>
''' Stock report form. It loads closing stock into the viewer in pages of 1 to 500 records, filtered
''' by branch.
''' </summary>
Public Class View_Stock_List
    ''' <summary>
    ''' Data source object used to query the database
    ''' </summary>
    ''' <remarks></remarks>
    Private DB_Source As New SSDataCompact(My.Forms.Main.GetDatabaseFile(), My.Forms.Main.GetBlankDatabaseFile())

    ''' <summary>
    ''' Datatable used to transport user data 
    ''' between the data source and the View
    ''' </summary>
    ''' <remarks></remarks>
    Private DT_Report As New DataTable

    ''' <summary>
    ''' Object used to by the SSDataCompact object to limit the data source query
    ''' </summary>
    ''' <remarks></remarks>
    Private SS_RecordLimit As SSResultLimitValues

    ''' <summary>
    ''' Report document used to display the stock list
    ''' </summary>
    ''' <remarks></remarks>
    Private Stock_Report As New ReportLayout

    ''' <summary>
    ''' Object used to report feedback status
    ''' </summary>
    ''' <remarks></remarks>
    Private SS_Feedback As New SSFeedback

    ''' <summary>
    ''' Object used to store a set of report link labels used for the report
    ''' </summary>
    ''' <remarks></remarks>
    Private Page_Navigation As New List(Of LinkLabel)

    ''' <summary>
    ''' Object used to control report page navigation
    ''' </summary>
    ''' <remarks></remarks>
    Private SS_Page_Navigator As New SSPageNavigator

    ''' <summary>
    ''' Private property used to validate user control input
    ''' </summary>
    ''' <remarks></remarks>
    Private Valid_Input As Boolean = True

#Region "Report page create"
    ''' <summary>
    ''' Load handler. The outer Try swallows every error, so a failed load still opens the form,
    ''' showing whatever had been set up before the failure.
    ''' </summary>
    Private Sub Initialize_CRV(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim Company_Name As String = String.Empty
            Try
                'Populate company name as a formula field to be used by the report
                DB_Source.SelectCommand = "SELECT Company_Name FROM Company_Details"
                DT_Report = DB_Source.GetData(DT_Report, False)
                ' With no company row, or any error in this query, the header shows an empty
                ' company name instead of stopping the load.
                If DT_Report.Rows.Count > 0 Then
                    Company_Name = DT_Report.Rows(0)("Company_Name")
                End If
            Catch ex As Exception
                'supress it there is an error
            End Try
            'Populate search fields
            Dim DB_Source_Set_Up As New SSDataCompact(My.Forms.Main.GetDatabaseFile(), My.Forms.Main.GetBlankDatabaseFile())
            Dim DT_Branch As New DataTable
            DB_Source_Set_Up.SelectCommand = "SELECT * FROM Branch"
            DT_Branch = DB_Source_Set_Up.GetData(DT_Branch, False)
            With Me.Cmb_Branch.Items
                .Clear()
                ' The "all branches" entry is added first, so it sits at index 0 above the branch
                ' names.
                .Add(gc_str_ALL_BRANCHES)
                Dim Branch As DataRow
                For Each Branch In DT_Branch.Rows
                    .Add(Branch("Company_Name"))
                Next
            End With
            DB_Source_Set_Up = Nothing
            DT_Branch = Nothing

            SS_Feedback.ClearStatusMessage = "Ready"
            SS_Feedback.ShowStatus(gc_str_LOADING_REPORT, ReportLabel)
            Me.Refresh()
            ' Lets the "loading" status paint before the blocking query runs.
            Application.DoEvents()

            ' The first load fetches 100 records from row 0, matching the default put in the
            ' record size box.
            SS_RecordLimit.RecordSize = 100
            SS_RecordLimit.SourceTable = ssc_str_PRODUCT_SEARCH
            SS_RecordLimit.StartRow = 0

            ' This assignment fires TextChanged, which checks the value and sets Valid_Input to
            ' True.
            Me.TextBox1.Text = 100 'Fix to a default value of 100
            ' In a DropDownList combo, setting Text selects the matching item and fires
            ' SelectedIndexChanged. The select command is then set again explicitly below.
            Me.Cmb_Branch.Text = gc_str_ALL_BRANCHES

            DB_Source.FetchLimit = SS_RecordLimit


            DB_Source.SelectCommand = ssc_get_closing_stock_all
            DT_Report = DB_Source.GetData(DT_Report, True)


            'Populate crystal report viewer
            Stock_Report.SetDataSource(DT_Report)

            'Populate crystal report viewer
            CRV_Stock_List.ReportSource = Stock_Report
            'clear status
            SS_Feedback.ClearStatus(ReportLabel)

            'Set report page navigation
            SS_Page_Navigator.SetReportNavigation(DT_Report, DB_Source)

            With SS_Page_Navigator
                'Set link labels
                LL_First_Page.Enabled = .First_Page_Link
                LL_Last_Page.Enabled = .Last_Page_Link
                LL_Next_Page.Enabled = .Next_Page_Link
                LL_Previous_Page.Enabled = .Previous_Page_Link
            End With

            'Pass in text item set for the header
            Stock_Report.DataDefinition.FormulaFields("txt_Report_name").Text = """" & Company_Name & """"
            'Pass in all passed value so as to be displayed on the report
            Stock_Report.DataDefinition.FormulaFields("txt_Selected_Branch").Text = """" & Me.Cmb_Branch.Text & """"
            'refresh report data
            Stock_Report.Refresh()

            ' Export is hidden only for the "Managers" privilege type without the export right.
            ' Every other user keeps the button.
            If My.Forms.Main.GetPermissions().UserLevel = "Managers" And My.Forms.Main.GetPermissions().can_export_reports = False Then
                Me.CRV_Stock_List.ShowExportButton = False
            Else
                Me.CRV_Stock_List.ShowExportButton = True
            End If

            'Reset
            Me.Cmb_Branch.Text = gc_str_ALL_BRANCHES

        Catch
            'Supress any error
        End Try

    End Sub
#End Region

#Region "Navigate"
    ''' <summary>
    ''' Runs on the viewer's refresh. It rereads the record size, restarts at row 0 and reruns the
    ''' current select command, including any branch change.
    ''' </summary>
    Private Sub CRV_Stock_List_ReportRefresh(ByVal sender As Object, ByVal e As CrystalDecisions.Windows.Forms.ViewerEventArgs) Handles CRV_Stock_List.ReportRefresh
        'Do nothing if user data is not correct
        If Valid_Input = False Then
            Call LicenseManager.ShowXmlMessage(114, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        'Check that the user has not changed the record size
        If Me.TextBox1.Text <> String.Empty Then
            'Read the users record size
            SS_RecordLimit.RecordSize = TextBox1.Text
            SS_RecordLimit.SourceTable = ssc_str_PRODUCT_SEARCH
            SS_RecordLimit.StartRow = 0 'Start at Beginning

            DB_Source.FetchLimit = SS_RecordLimit
        End If
        SS_Feedback.ShowStatus(gc_str_LOADING_REPORT, ReportLabel)
        Me.Refresh()
        Application.DoEvents()
        'Fetch new data
        DT_Report = DB_Source.GetData(DT_Report, True)

        'Populate crystal report viewer
        Stock_Report.SetDataSource(DT_Report)

        'Populate crystal report viewer
        CRV_Stock_List.ReportSource = Stock_Report
        'clear status
        SS_Feedback.ClearStatus(ReportLabel)
        'Set report page navigation
        SS_Page_Navigator.SetReportNavigation(DT_Report, DB_Source)
        'Pass in all passed value so as to be displayed on the report
        Stock_Report.DataDefinition.FormulaFields("txt_Selected_Branch").Text = """" & Me.Cmb_Branch.Text & """"
        With SS_Page_Navigator
            'Set link labels
            LL_First_Page.Enabled = False
            LL_Last_Page.Enabled = .Last_Page_Link
            LL_Next_Page.Enabled = .Next_Page_Link
            LL_Previous_Page.Enabled = False
        End With
    End Sub

    Private Sub LL_Navigation_Report_links(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_Previous_Page.LinkClicked, LL_Last_Page.LinkClicked, LL_Next_Page.LinkClicked, LL_First_Page.LinkClicked
        'Do nothing if user data is not correct
        If Valid_Input = False Then
            Call LicenseManager.ShowXmlMessage(114, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim E_Link As LinkLabel

        E_Link = CType(sender, LinkLabel)

        SS_Feedback.ShowStatus(gc_str_LOADING_REPORT, ReportLabel)
        Me.Refresh()
        Application.DoEvents()
        ' Links are matched by control Name, so renaming a link label in the designer stops its
        ' case from running.
        Select Case E_Link.Name
            Case "LL_First_Page"
                'Fetch new data
                DT_Report = SS_Page_Navigator.FirstPage(DB_Source)
            Case "LL_Next_Page"
                'Fetch new data
                DT_Report = SS_Page_Navigator.NextPage(DB_Source)
            Case "LL_Previous_Page"
                'Fetch new data
                DT_Report = SS_Page_Navigator.PreviousPage(DB_Source)
            Case "LL_Last_Page"
                'Fetch new data
                DT_Report = SS_Page_Navigator.LastPage(DB_Source)
        End Select
        ' On navigator errors, the viewer keeps the previous data and the link states are left
        ' unchanged.
        If SS_Page_Navigator.Errors.HasErrors = False Then
            'Populate crystal report viewer
            Stock_Report.SetDataSource(DT_Report)

            'Populate crystal report viewer
            CRV_Stock_List.ReportSource = Stock_Report
            'clear status
            SS_Feedback.ClearStatus(ReportLabel)
            'Set report page navigation
            SS_Page_Navigator.SetReportNavigation(DT_Report, DB_Source)

            With SS_Page_Navigator
                'Set link labels
                LL_First_Page.Enabled = .First_Page_Link
                LL_Last_Page.Enabled = .Last_Page_Link
                LL_Next_Page.Enabled = .Next_Page_Link
                LL_Previous_Page.Enabled = .Previous_Page_Link
            End With


        End If
    End Sub
#End Region

#Region "Select new record limit"
    ''' <summary>
    ''' Only a non-empty, valid size is applied, and paging restarts at row 0. The data is reloaded
    ''' on the next refresh.
    ''' </summary>
    Private Sub txt_Record_size_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.LostFocus
        If Me.TextBox1.Text <> String.Empty And Valid_Input = True Then
            'Read the users record size
            SS_RecordLimit.RecordSize = TextBox1.Text
            SS_RecordLimit.SourceTable = ssc_str_PRODUCT_SEARCH
            SS_RecordLimit.StartRow = 0 'Start at Beginning

            DB_Source.FetchLimit = SS_RecordLimit
        End If
    End Sub

    Private Sub txt_Record_size_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Try
            Dim Record_Size As Integer = Me.TextBox1.Text
            ' Accepted range is 1 to 500. Text that cannot convert to Integer fails in the Catch
            ' and is treated the same way.
            If Record_Size < 1 Or Record_Size > 500 Then
                Valid_Input = False
                Call LicenseManager.ShowXmlMessage(333, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Else
                Valid_Input = True
            End If
        Catch ex As Exception
            Valid_Input = False
            Call LicenseManager.ShowXmlMessage(333, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Validated fires only when Validating was not cancelled, so the value here is in range.
    ''' </summary>
    Private Sub txt_Record_size_Entered_Update(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Validated
        Valid_Input = True
    End Sub

    ''' <summary>
    ''' Cancelling keeps focus in the box until the value is between 1 and 500.
    ''' </summary>
    Private Sub txt_Record_size_Entered_Validate(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TextBox1.Validating
        Try
            Dim Record_Size As Integer = Me.TextBox1.Text
            If Record_Size < 1 Or Record_Size > 500 Then
                e.Cancel = True
                Call LicenseManager.ShowXmlMessage(333, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                Valid_Input = False
            Else
                Valid_Input = True
            End If
        Catch ex As Exception
            e.Cancel = True
            Call LicenseManager.ShowXmlMessage(333, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Valid_Input = False
        End Try
    End Sub
#End Region

#Region "Select different Branch from combobox"

    Private Sub Cmb_Branch_changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_Branch.SelectedIndexChanged
        If Me.Cmb_Branch.Text = gc_str_ALL_BRANCHES Then
            DB_Source.SelectCommand = ssc_get_closing_stock_all
        Else
            ' Embedded double quotes are doubled so the closing quote ends the value. For example,
            ' North "B" becomes North ""B"". Only the command changes here; the data reloads on
            ' the next refresh.
            DB_Source.SelectCommand = ssc_get_closing_stock_per_branch & Replace(Me.Cmb_Branch.Text, """", """""") & """"
        End If
    End Sub
#End Region

End Class
