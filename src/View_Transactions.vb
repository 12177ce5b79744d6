' Shows point-of-sale transactions for a branch and date range in a Crystal report viewer, fetched
' in batches and paged with four link labels. Load fills the branch and product lists, runs a
' first 100-row date query and hides the balance objects. Refreshing the viewer rebuilds the query
' from the chosen branch and optional product, applies the batch size from the text box, and can
' show opening and closing balances. Each report fetch adds @FromDate and @ToDate parameters to
' the shared SSDC before fetching, and the result lands in Inputtable, which both the report and
' SSPN read. The batch box handlers maintain BatchValid, and refresh and paging stop while it is
' false.
Imports TordeVio
Imports CrystalDecisions.CrystalReports
Imports System.Data.Sqlserverce

''' <summary>
''' Transaction report screen. BalanceShown records whether the balance objects are currently shown, and
''' BatchValid records whether the fetch limit box holds a whole number from 1 to 500.
''' </summary>
Public Class View_Transactions
    ''' <summary>
    ''' Keeps the paging position; its link flags decide which of the four page links are enabled,
    ''' and it is reset from each freshly fetched table.
    ''' </summary>
    Dim SSPN As New SSPageNavigator

    ''' <summary>
    ''' Holds the rows currently in the report; Load first uses it for the branch lookup and then
    ''' for report data, and each later fetch replaces it.
    ''' </summary>
    Dim Inputtable As New DataTable
    Dim ELOCRPT As New SectionedReport
    ''' <summary>
    ''' One data connection shared by every fetch on the form, built from the database paths that
    ''' the Main form supplies.
    ''' </summary>
    Dim SSDC As New SSDataCompact(My.Forms.Main.GetDatabaseFile(), My.Forms.Main.GetBlankDatabaseFile())
    Dim SSF As New SSFeedback
    Private BalanceShown As Boolean = False
    Private BatchValid As Boolean = True
    ''' <summary>
    ''' Fetch limit (batch size, source table, start row) handed to SSDC before report fetches; Load
    ''' sets it to 100 rows and the batch box handlers overwrite the size.
    ''' </summary>
    Private RLV As SSResultLimitValues

    Private Sub View_Transactions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Branches As New DataTable
        Dim Products As New DataTable
        Dim DefaultBranch As String = String.Empty
        Dim Branchstore As String = String.Empty

        SSDC.SelectCommand = SQLSelects.GetBranch
        ' The first row's store name becomes the BranchA formula text; an empty result leaves it
        ' as an empty string.
        Inputtable = SSDC.GetData(Inputtable, False)

        If Inputtable.Rows.Count > 0 Then
            Branchstore = Inputtable.Rows(0)("Store_Name")
        End If

        Try
            With SSDC
                .SelectCommand = SQLSelects.getbranches
                Branches = .GetData(Branches, False)

                .SelectCommand = SQLSelects.getproducts
                Products = .GetData(Products, False)

                ' A sentinel row is appended so the product list offers a no-product choice; its
                ' text must match the string that FillReport and ProductChanged compare against,
                ' and its GroupCode is left unset.
                Dim NewBlankRow As DataRow
                NewBlankRow = Products.NewRow
                NewBlankRow("Store_Name") = "Select a Product"
                Products.Rows.Add(NewBlankRow)

            End With

            Cmb_Branch.DataSource = Branches
            Cmb_Branch.DisplayMember = "Store_Name"
            Cmb_Branch.ValueMember = "Store_ID"

            'Setting Current Branch As Default
            Cmb_Branch.Text = Branches.Rows(0)("Store_Name")

            Cmb_Products.DataSource = Products
            Cmb_Products.DisplayMember = "Store_Name"
            Cmb_Products.ValueMember = "GroupCode"
            Cmb_Products.Text = "Select a Product"

            ' Setting the text raises TextChanged, which validates it and sets BatchValid. The value
            ' matches the 100 given to RLV below.
            Txt_Batch.Text = "100"
            ' Read after the branch text is set, so the report's Branch formula names the first
            ' branch in the list.
            DefaultBranch = Cmb_Branch.Text

            DP_From.Value = Today
            DP_To.Value = Today
        Catch
            'do nothing
        End Try

        SSF.ClearStatusMessage = "Ready"
        SSF.ShowStatus("Status - Filling Report with Data, please wait.", ReportLabel)
        ' Refresh and DoEvents let the status label paint before the fetch blocks the UI thread.
        Me.Refresh()
        System.Windows.Forms.Application.DoEvents()

        ' The first fetch always uses 100 rows from row 0, whatever the batch box holds.
        RLV.RecordSize = 100
        RLV.SourceTable = "PosTransMaster"
        RLV.StartRow = 0

        ' Only the date parts of the pickers are passed, so the time of day on either picker does
        ' not affect the query.
        Dim Parameter1 As SqlCeParameter = New SqlCeParameter("@FromDate", SqlDbType.DateTime)
        Dim Parameter2 As SqlCeParameter = New SqlCeParameter("@ToDate", SqlDbType.DateTime)

        With SSDC.Parameters
            Parameter1.Value = DP_From.Value.Date
            Parameter2.Value = DP_To.Value.Date

            .Add(Parameter1)
            .Add(Parameter2)
        End With

        SSDC.FetchLimit = RLV
        ' The first report covers the selected branch over the date range; the branch value is
        ' concatenated into the SQL text between fixed fragments.
        SSDC.SelectCommand = SQLSelects.getselectheader & Cmb_Branch.SelectedValue & SQLSelects.getbranchclose & SQLSelects.DateReport
        Inputtable = SSDC.GetData(Inputtable, True)

        Dim errs As SSErrors = SSDC.Errors

        ' A fetch error shows message 100 and closes the form without binding the report.
        If errs.HasErrors Then
            LicenseManager.ShowXmlMessage(100, MsgBoxStyle.Exclamation)
            Me.Close()
        Else
            ELOCRPT.SetDataSource(Inputtable)

            ' The balance check box starts off and disabled because no product is chosen yet;
            ' ProductChanged enables it.
            CB_Calc.Checked = False
            CB_Calc.Enabled = False

            ' Navigation state is computed from the fetched page and then copied into the four
            ' links' Enabled flags.
            SSPN.SetReportNavigation(Inputtable, SSDC)

            With SSPN
                LL_First_Page.Enabled = .First_Page_Link
                LL_Last_Page.Enabled = .Last_Page_Link
                LL_Next_Page.Enabled = .Next_Page_Link
                LL_Previous_Page.Enabled = .Previous_Page_Link
            End With

            SSF.ClearStatus(ReportLabel)


            ' Formula texts are wrapped in single quotes so the report treats them as string
            ' literals; a branch named North becomes the text 'North'.
            ELOCRPT.DataDefinition.FormulaFields("BranchA").Text = "'" & Branchstore & "'"
            ELOCRPT.DataDefinition.FormulaFields("Branch").Text = "'" & DefaultBranch & "'"

            'Hide the Minimum Group
            ELOCRPT.GetThirdSection().ReportObjects("minBil").ObjectFormat.EnableSuppress = True
            ELOCRPT.GetThirdSection().ReportObjects("minAct").ObjectFormat.EnableSuppress = True
            ELOCRPT.GetFifthSection().ReportObjects("minAmt").ObjectFormat.EnableSuppress = True
            ELOCRPT.GetFifthSection().ReportObjects("minval").ObjectFormat.EnableSuppress = True

            ' Export is hidden only when the print method is exactly "Screen Print" and the silent
            ' setting is the string "True"; any other combination shows it.
            If ReportPrintSettings.ReportPrintMethod = "Screen Print" And _
            ReportSilentSettings.ReportSilent = "True" Then
                CRV_Transactions.ShowExportButton = False
            Else
                CRV_Transactions.ShowExportButton = True
            End If
            CRV_Transactions.ReportSource = ELOCRPT
        End If
    End Sub

    ''' <summary>
    ''' Runs when the viewer's refresh is pressed: checks the batch value and date order, rebuilds
    ''' the query from the current choices, fetches the first batch and shows or hides the balance
    ''' objects.
    ''' </summary>
    Private Sub FillReport(ByVal sender As Object, ByVal e As CrystalDecisions.Windows.Forms.ViewerEventArgs) Handles CRV_Transactions.ReportRefresh
        'Check for validated value.
        If BatchValid = False Then
            LicenseManager.ShowXmlMessage(114, vbExclamation)
            Exit Sub
        End If

        ''Check to see if todate is less than Fromdate
        If DP_To.Value.Date < DP_From.Value.Date Then
            ' Equal dates pass; only a To date strictly before the From date shows message 327.
            LicenseManager.ShowXmlMessage(327, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        SSF.ShowStatus("Status - Filling Report with Data, please wait.", ReportLabel)
        Me.Refresh()
        System.Windows.Forms.Application.DoEvents()

        Dim Parameter1 As SqlCeParameter = New SqlCeParameter("@FromDate", SqlDbType.DateTime)
        Dim Parameter2 As SqlCeParameter = New SqlCeParameter("@ToDate", SqlDbType.DateTime)
        With SSDC.Parameters
            Parameter1.Value = DP_From.Value.Date
            Parameter2.Value = DP_To.Value.Date
            .Add(Parameter1)
            .Add(Parameter2)
        End With

        SSDC.FetchLimit = RLV

        ' With a product chosen, the query filters on its GroupCode and on the branch in two
        ' fragment pairs; otherwise it filters on the branch in both fragments and uses the plain
        ' sort.
        If Cmb_Products.Text <> "Select a Product" Then
            SSDC.SelectCommand = SQLSelects.getproductheader & Cmb_Products.SelectedValue & SQLSelects.getareaheader & Cmb_Branch.SelectedValue & SQLSelects.getord & Cmb_Products.SelectedValue & SQLSelects.getare & Cmb_Branch.SelectedValue & SQLSelects.getmastersort
        Else
            SSDC.SelectCommand = SQLSelects.getordselectheader & Cmb_Branch.SelectedValue & SQLSelects.getbranchclose & SQLSelects.getordbranch & Cmb_Branch.SelectedValue & SQLSelects.getbranchclose & SQLSelects.getordsort
        End If

        ' A non-empty box rebuilds the limit from row 0 with its text converted implicitly to the
        ' size; because BatchValid passed above, the last check of this text found it within 1 to
        ' 500.
        If Txt_Batch.Text <> String.Empty Then
            RLV.RecordSize = Txt_Batch.Text
            RLV.SourceTable = "PosTransMaster"
            RLV.StartRow = 0
            SSDC.FetchLimit = RLV
        End If

        Inputtable = SSDC.GetData(Inputtable, True)

        Dim errs As SSErrors = SSDC.Errors

        If errs.HasErrors Then
            LicenseManager.ShowXmlMessage(100, MsgBoxStyle.Exclamation)
            Me.Close()
        Else
            ELOCRPT.SetDataSource(Inputtable)
            CRV_Transactions.ReportSource = ELOCRPT
            SSPN.SetReportNavigation(Inputtable, SSDC)
            ' The Branch formula follows the combo's current text on each refresh, while BranchA
            ' keeps the value set at load.
            ELOCRPT.DataDefinition.FormulaFields("Branch").Text = "'" & Cmb_Branch.Text & "'"

            If CB_Calc.Checked Then
                'Show the Calculation Groups
                Dim CalculatedFields As New LicenseManager.BalanceSummary
                ' The summary receives the full picker values, time of day included, unlike the
                ' query parameters, which take only the date; StartBalance fills MinValue and
                ' EndBalance fills MinBillable.
                CalculatedFields = LicenseManager.CalculateBalanceSummary(Cmb_Products.SelectedValue, DP_From.Value, DP_To.Value, Cmb_Branch.SelectedValue)

                ' Suppression is changed only when the shown state differs from BalanceShown, so repeated
                ' refreshes skip redundant changes.
                If BalanceShown = False Then
                    ELOCRPT.GetThirdSection().ReportObjects("minBil").ObjectFormat.EnableSuppress = False
                    ELOCRPT.GetThirdSection().ReportObjects("minAct").ObjectFormat.EnableSuppress = False
                    ELOCRPT.GetFifthSection().ReportObjects("minAmt").ObjectFormat.EnableSuppress = False
                    ELOCRPT.GetFifthSection().ReportObjects("minval").ObjectFormat.EnableSuppress = False
                    BalanceShown = True
                End If

                ELOCRPT.DataDefinition.FormulaFields("MinValue").Text = "'" & CalculatedFields.StartBalance & "'"
                ELOCRPT.DataDefinition.FormulaFields("MinBillable").Text = "'" & CalculatedFields.EndBalance & "'"
            Else
                If BalanceShown = True Then
                    'Hide the Minimum Group
                    ELOCRPT.GetThirdSection().ReportObjects("minBil").ObjectFormat.EnableSuppress = True
                    ELOCRPT.GetThirdSection().ReportObjects("minAct").ObjectFormat.EnableSuppress = True
                    ELOCRPT.GetFifthSection().ReportObjects("minAmt").ObjectFormat.EnableSuppress = True
                    ELOCRPT.GetFifthSection().ReportObjects("minval").ObjectFormat.EnableSuppress = True
                    BalanceShown = False
                End If
            End If

            With SSPN
                ' A refresh always starts at row 0, so the first and previous links are disabled
                ' regardless of SSPN; the next and last links come from the new navigation state.
                LL_Previous_Page.Enabled = False
                LL_Last_Page.Enabled = .Last_Page_Link
                LL_Next_Page.Enabled = .Next_Page_Link
                LL_First_Page.Enabled = False
            End With

            SSF.ClearStatus(ReportLabel)
        End If
    End Sub

    ''' <summary>
    ''' When focus leaves a valid, non-empty box, the limit takes the new size starting from row 0,
    ''' so SSDC holds it before the next fetch.
    ''' </summary>
    Private Sub BatchLostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Batch.LostFocus
        If Txt_Batch.Text <> String.Empty Then
            If BatchValid Then
                RLV.RecordSize = Txt_Batch.Text
                RLV.SourceTable = "PosTransMaster"
                RLV.StartRow = 0
                SSDC.FetchLimit = RLV
            End If

        End If

    End Sub

    ''' <summary>
    ''' Runs on every keystroke. Text that is empty, not numeric, or outside 1 to 500 shows message
    ''' 333 and clears BatchValid.
    ''' </summary>
    Private Sub BatchValidate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Batch.TextChanged
        Try

            ' The assignment converts the text implicitly; empty or non-numeric text throws and
            ' lands in the catch. For example, 600 fails the range test, abc throws, and 250
            ' passes.
            Dim Numero As Integer = Txt_Batch.Text
            If Numero < 1 Or Numero > 500 Then
                LicenseManager.ShowXmlMessage(333, vbExclamation)
                BatchValid = False
                Exit Sub
            Else
                BatchValid = True
            End If

        Catch ex As Exception

            LicenseManager.ShowXmlMessage(333, vbExclamation)
            BatchValid = False
            Exit Sub

        End Try
    End Sub

    ''' <summary>
    ''' Validated follows only a Validating pass that was not cancelled, so setting BatchValid here
    ''' agrees with the check made there.
    ''' </summary>
    Private Sub BatchValidated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Batch.Validated
        BatchValid = True
    End Sub

    Private Sub BatchValidating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txt_Batch.Validating

        Try
            Dim Numero As Integer = Txt_Batch.Text
            If Numero < 1 Or Numero > 500 Then
                ' Cancelling keeps focus in the box until it holds a value from 1 to 500.
                e.Cancel = True
                LicenseManager.ShowXmlMessage(333, vbExclamation)
                BatchValid = False
                Exit Sub
            Else
                BatchValid = True
            End If

        Catch ex As Exception
            e.Cancel = True
            LicenseManager.ShowXmlMessage(333, vbExclamation)
            BatchValid = False
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' All four page links share this handler; the clicked link's Name picks the SSPN move, and a
    ''' name outside the four cases leaves Inputtable unchanged.
    ''' </summary>
    Private Sub navigatePage(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_Next_Page.LinkClicked, LL_Previous_Page.LinkClicked, LL_First_Page.LinkClicked, LL_Last_Page.LinkClicked
        'Check for bad entry.
        If BatchValid = False Then
            LicenseManager.ShowXmlMessage(114, vbExclamation)
            Exit Sub
        End If

        SSF.ShowStatus("Status - Filling Report with Data, please wait.", ReportLabel)
        Me.Refresh()
        System.Windows.Forms.Application.DoEvents()

        Dim Parameter1 As SqlCeParameter = New SqlCeParameter("@FromDate", SqlDbType.DateTime)
        Dim Parameter2 As SqlCeParameter = New SqlCeParameter("@ToDate", SqlDbType.DateTime)
        With SSDC.Parameters
            Parameter1.Value = DP_From.Value.Date
            Parameter2.Value = DP_To.Value.Date
            .Add(Parameter1)
            .Add(Parameter2)
        End With

        Dim ChosenLink As LinkLabel
        ChosenLink = CType(sender, LinkLabel)
        Select Case ChosenLink.Name
            Case "LL_First_Page"
                Inputtable = SSPN.FirstPage(SSDC)
            Case "LL_Next_Page"
                Inputtable = SSPN.NextPage(SSDC)
            Case "LL_Previous_Page"
                Inputtable = SSPN.PreviousPage(SSDC)
            Case "LL_Last_Page"
                Inputtable = SSPN.LastPage(SSDC)
        End Select

        ' The new page is rebound to the report and the navigation state is recomputed from it, so
        ' the links match the page just shown.
        ELOCRPT.SetDataSource(Inputtable)
        CRV_Transactions.ReportSource = ELOCRPT
        SSF.ClearStatus(ReportLabel)

        With SSPN
            .SetReportNavigation(Inputtable, SSDC)
            LL_First_Page.Enabled = .First_Page_Link
            LL_Next_Page.Enabled = .Next_Page_Link
            LL_Previous_Page.Enabled = .Previous_Page_Link
            LL_Last_Page.Enabled = .Last_Page_Link
        End With
    End Sub

    ''' <summary>
    ''' The balance check box is usable only while a real product is selected; returning to the
    ''' sentinel also unchecks it, so the next refresh hides the balance objects.
    ''' </summary>
    Private Sub ProductChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_Products.SelectedValueChanged
        If Cmb_Products.Text <> "Select a Product" Then
            CB_Calc.Enabled = True
        Else
            CB_Calc.Enabled = False
            CB_Calc.Checked = False
        End If
    End Sub

End Class
