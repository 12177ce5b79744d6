' Builds a paged sales report for one branch and date range and shows it in a report viewer. On
' load it reads a department name, fills the branch combo box, runs the first page query through
' SS_Comm and sets the report's two title formula fields. Refreshing the viewer reruns the query
' from the first row, and the four navigation links ask SS_PageNavigation for another page of the
' same command. Flag_Validate is shared state: the batch-size text box handlers set it, and the
' refresh and link handlers run only while it is True.
#Region "Option Statements"

Option Explicit On

#End Region


#Region "Imports Statements"

Imports TordeVio

#End Region


Public Class Sales_Report

#Region "Variable Declaration"

    ''' <summary>
    ''' Holds the main query, its date parameters and its fetch limit, and is reused by every
    ''' handler and by the page navigator.
    ''' </summary>
    Private SS_Comm As New SSDataCompact(My.Forms.Main.GetDatabaseFile(), My.Forms.Main.GetBlankDatabaseFile())
    Dim SS_Table As New DataTable

    Private SS_PageNavigation As New SSPageNavigator
    Private SS_ReportFeedback As New SSFeedback

    ''' <summary>
    ''' Report document whose data source and formula fields are reset after every fetch.
    ''' </summary>
    Private MRD_SalesRP As New SalesReportDocument

    Private DepartmentName As String = String.Empty

    ''' <summary>
    ''' False while the batch-size text is not a whole number from 1 to 500; refresh and page links
    ''' show a message instead of querying.
    ''' </summary>
    Private Flag_Validate As Boolean = True


#End Region

#Region "General Procedures" 'Over All Module Used

    ''' <summary>
    ''' Setting TxtBatch to 50 here raises TextChanged, which sets Flag_Validate to True because 50
    ''' lies in range.
    ''' </summary>
    Private Sub Sales_Report_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'To GET THE nAME OF THE DEPARTMENT ON TITLE

        SS_Comm.SelectCommand = StringResources.GetString(1040299548)

        ' DepartmentName stays empty if this query returns no rows, so the title formula then
        ' holds only its fixed text.
        SS_Table = SS_Comm.GetData(SS_Table, False)

        If SS_Table.Rows.Count > 0 Then
            DepartmentName = CType(SS_Table.Rows(0)(StringResources.GetString(1040315198)), String)
        End If

        SS_ReportFeedback.ClearStatusMessage = StringResources.GetString(1040317820)
        SS_ReportFeedback.ShowStatus(StringResources.GetString(1040299552), ReportLabel)

        'Default Value Set in items

        TxtBatch.Text = CStr(50)
        DtTo.Value = Today
        DtFrom.Value = Today

        'To Select Value of the Branch from data base and to show that report according to branch on the combo box

        Dim sscl As New SSResultLimitValues
        ' The parameters are added to SS_Comm before the branch list is read; they are used by the
        ' sales query further down, not by the branch query on comp.
        Dim sp_From As New SqlServerCe.SqlCeParameter(StringResources.GetString(1040299610), SqlDbType.DateTime)
        Dim sp_To As New SqlServerCe.SqlCeParameter(StringResources.GetString(1040299630), SqlDbType.DateTime)

        With SS_Comm.Parameters
            sp_From.Value = DtFrom.Value.Date
            sp_To.Value = DtTo.Value.Date
            .Add(sp_From)
            .Add(sp_To)
        End With

        ' A separate connection object reads the branch list, so SS_Comm's own fetch limit and
        ' command stay untouched until the sales query.
        Dim comp As New SSDataCompact(My.Forms.Main.GetDatabaseFile(), My.Forms.Main.GetBlankDatabaseFile())
        Dim tbl As New DataTable
        Dim selval As String = String.Empty

        With sscl
            .RecordSize = CInt(TxtBatch.Text)
            .SourceTable = StringResources.GetString(1040305855)
            .StartRow = 0

        End With

        With comp
            .FetchLimit = sscl
            .SelectCommand = StringResources.GetString(1040299618)
            tbl = comp.GetData(tbl, True)
            With CmbBranch
                .DataSource = tbl
                .DisplayMember = StringResources.GetString(1040315198)
                .ValueMember = StringResources.GetString(1040316930)
            End With
        End With

        ' selval is captured only when a branch exists; with no rows it stays empty and the branch
        ' title formula shows only its fixed text.
        If tbl.Rows.Count <> 0 Then
            selval = CmbBranch.Text
        End If

        ' The branch key is taken from the combo box's SelectedValue, so the branch list must be
        ' bound before this line builds the command.
        SS_Comm.SelectCommand = StringResources.GetString(1040299947) & CmbBranch.SelectedValue & StringResources.GetString(1040299987) & StringResources.GetString(1040299789)

        ' The same limit object is reconfigured for the sales query, always starting at row 0 with
        ' the batch size as page size.
        With sscl
            .RecordSize = CInt(TxtBatch.Text)
            .SourceTable = StringResources.GetString(1040316553)
            .StartRow = 0
        End With

        SS_Comm.FetchLimit = sscl
        SS_Table = SS_Comm.GetData(SS_Table, True)

        With SS_Comm.Errors
            ' Reads as HasErrors being False; on any error the form shows a message and closes,
            ' and Exit Sub skips navigation and title setup.
            If .HasErrors = Not True Then
                MRD_SalesRP.SetDataSource(SS_Table)
                CvSales.ReportSource = MRD_SalesRP
            Else
                LicenseManager.ShowXmlMessage(100, MsgBoxStyle.Exclamation)
                Me.Close()
                Exit Sub
            End If
        End With

        'CALL Page Navigation Buttons

        With SS_PageNavigation
            ' SetReportNavigation must run on the new table before the four link flags are read,
            ' or the links would reflect the previous page.
            .SetReportNavigation(SS_Table, SS_Comm)
            Me.LlFirst.Enabled = .First_Page_Link
            Me.LlNext.Enabled = .Next_Page_Link
            Me.LlPrevious.Enabled = .Previous_Page_Link
            Me.LlLast.Enabled = .Last_Page_Link
        End With

        With MRD_SalesRP
            With .DataDefinition
                .FormulaFields.Item(StringResources.GetString(1040299831)).Text = StringResources.GetString(1040299849) & DepartmentName & StringResources.GetString(1040299874)
                .FormulaFields.Item(StringResources.GetString(1040299899)).Text = StringResources.GetString(1040299849) & selval & StringResources.GetString(1040298123)
            End With
        End With

        ' The export button is hidden only when both the settings filter and the export permission
        ' match their resource values; otherwise it is shown.
        If My.Forms.Main.GetSettings().Filter = StringResources.GetString(1040318345) And My.Forms.Main.GetPermissions().can_export_reports = CBool(StringResources.GetString(1040318382)) Then
            CvSales.ShowExportButton = False
        Else
            CvSales.ShowExportButton = True
        End If
        SS_ReportFeedback.ClearStatus(ReportLabel)

    End Sub

    ''' <summary>
    ''' A refresh always starts again at row 0, so any page the user had navigated to is dropped.
    ''' </summary>
    Private Sub CvSales_ReportRefresh(ByVal source As Object, ByVal e As CrystalDecisions.Windows.Forms.ViewerEventArgs) Handles CvSales.ReportRefresh

        'CALL the report validation that only number in the batch text field.

        If Flag_Validate = True Then

            ' Equal dates pass; only a To date earlier than the From date stops the query, with
            ' the previous report left in place.
            If DtTo.Value.Date < DtFrom.Value.Date Then
                LicenseManager.ShowXmlMessage(327, MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            SS_ReportFeedback.ShowStatus(StringResources.GetString(1040298139), ReportLabel)
            ' Refresh and DoEvents let the status label paint before the query blocks the UI
            ' thread.
            Me.Refresh()
            Application.DoEvents()

            Dim sp_From As New SqlServerCe.SqlCeParameter(StringResources.GetString(1040299610), SqlDbType.DateTime)
            Dim sp_To As New SqlServerCe.SqlCeParameter(StringResources.GetString(1040299630), SqlDbType.DateTime)

            With SS_Comm.Parameters
                sp_From.Value = DtFrom.Value.Date
                sp_To.Value = DtTo.Value.Date

                .Add(sp_From)
                .Add(sp_To)
            End With
            SS_Comm.SelectCommand = StringResources.GetString(1040299947) & CmbBranch.SelectedValue & StringResources.GetString(1040299987) & StringResources.GetString(1040299789)

            Dim limitvalues_Result As New SSResultLimitValues

            With limitvalues_Result
                .RecordSize = CInt(TxtBatch.Text)
                .SourceTable = StringResources.GetString(1040316553)
                .StartRow = 0

            End With

            SS_Comm.FetchLimit = limitvalues_Result
            SS_Table = SS_Comm.GetData(SS_Table, True)

            With SS_Comm.Errors
                If .HasErrors = Not True Then
                    MRD_SalesRP.SetDataSource(SS_Table)
                    CvSales.ReportSource = MRD_SalesRP
                Else
                    LicenseManager.ShowXmlMessage(100, MsgBoxStyle.Exclamation)
                    Me.Close()
                    Exit Sub
                End If
            End With

            'CALL Page Navigational Buttons

            With SS_PageNavigation
                .SetReportNavigation(SS_Table, SS_Comm)
                Me.LlFirst.Enabled = .First_Page_Link
                Me.LlNext.Enabled = .Next_Page_Link
                Me.LlPrevious.Enabled = .Previous_Page_Link
                Me.LlLast.Enabled = .Last_Page_Link
            End With

            With MRD_SalesRP
                With .DataDefinition
                    .FormulaFields.Item(StringResources.GetString(1040299831)).Text = StringResources.GetString(1040299849) & DepartmentName & StringResources.GetString(1040299874)
                    ' Unlike the load handler, this uses CmbBranch.Text directly, so the title
                    ' follows the branch chosen at refresh time.
                    .FormulaFields.Item(StringResources.GetString(1040299899)).Text = StringResources.GetString(1040299849) & CmbBranch.Text & StringResources.GetString(1040298123)
                End With
            End With
            SS_ReportFeedback.ClearStatus(ReportLabel)

        Else

            LicenseManager.ShowXmlMessage(114, MsgBoxStyle.Exclamation)


        End If
    End Sub

    ''' <summary>
    ''' CInt throws for text such as "abc" or an empty box, which the Catch turns into Flag_Validate
    ''' False; "0" and "501" fail the range test, while "1" and "500" pass.
    ''' </summary>
    Private Sub TxtBatch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtBatch.TextChanged
        Try

            If CInt(TxtBatch.Text) < 1 Or CInt(TxtBatch.Text) > 500 Then
                Flag_Validate = False
                LicenseManager.ShowXmlMessage(333, MsgBoxStyle.Exclamation)
                Exit Sub
            Else
                Flag_Validate = True
            End If

        Catch ex As Exception
            Flag_Validate = False
            LicenseManager.ShowXmlMessage(333, MsgBoxStyle.Exclamation)

        End Try
    End Sub

    ''' <summary>
    ''' Validated fires only after Validating did not cancel, so the text is in range here.
    ''' </summary>
    Private Sub TxtBatch_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtBatch.Validated
        Flag_Validate = True
    End Sub

    ''' <summary>
    ''' Setting e.Cancel keeps focus in the batch box until the value is between 1 and 500.
    ''' </summary>
    Private Sub TxtBatch_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtBatch.Validating
        Try

            If CInt(TxtBatch.Text) < 1 Or CInt(TxtBatch.Text) > 500 Then
                e.Cancel = True
                LicenseManager.ShowXmlMessage(333, MsgBoxStyle.Exclamation)
                Flag_Validate = False
                Exit Sub
            Else
                Flag_Validate = True
            End If

        Catch ex As Exception
            e.Cancel = True
            LicenseManager.ShowXmlMessage(333, MsgBoxStyle.Exclamation)
            Flag_Validate = False

        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all four links; the sender's Name is matched against resource strings to
    ''' pick the page request.
    ''' </summary>
    Private Sub LlFirst_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LlLast.LinkClicked, LlNext.LinkClicked, LlPrevious.LinkClicked, LlFirst.LinkClicked

        If Flag_Validate = True Then

            SS_ReportFeedback.ShowStatus(StringResources.GetString(1040298139), ReportLabel)
            Me.Refresh()
            Application.DoEvents()

            Dim sp_From As New SqlServerCe.SqlCeParameter(StringResources.GetString(1040299610), SqlDbType.DateTime)
            Dim sp_To As New SqlServerCe.SqlCeParameter(StringResources.GetString(1040299630), SqlDbType.DateTime)

            With SS_Comm.Parameters
                sp_From.Value = DtFrom.Value.Date
                sp_To.Value = DtTo.Value.Date

                .Add(sp_From)
                .Add(sp_To)
            End With

            ' A sender whose Name matches no case leaves SS_Table as it was, and that table is
            ' bound again below.
            Dim LinkClicked As LinkLabel = CType(sender, LinkLabel)

            Select Case LinkClicked.Name

                Case StringResources.GetString(1040314659)
                    SS_Table = SS_PageNavigation.FirstPage(SS_Comm)
                Case StringResources.GetString(1040314855)

                    SS_Table = SS_PageNavigation.NextPage(SS_Comm)
                Case StringResources.GetString(1040314633)

                    SS_Table = SS_PageNavigation.PreviousPage(SS_Comm)
                Case StringResources.GetString(1040314821)

                    SS_Table = SS_PageNavigation.LastPage(SS_Comm)
            End Select

            ' The navigator's returned table is bound directly; unlike load and refresh, this path
            ' does not check SS_Comm.Errors.
            MRD_SalesRP.SetDataSource(SS_Table)
            CvSales.ReportSource = MRD_SalesRP

            With SS_PageNavigation
                .SetReportNavigation(SS_Table, SS_Comm)
                Me.LlFirst.Enabled = .First_Page_Link
                Me.LlNext.Enabled = .Next_Page_Link
                Me.LlPrevious.Enabled = .Previous_Page_Link
                Me.LlLast.Enabled = .Last_Page_Link
            End With
        Else
            LicenseManager.ShowXmlMessage(114, MsgBoxStyle.Exclamation)


        End If
    End Sub

#End Region
End Class
