Imports System.Runtime.CompilerServices
Imports TordeVio

''' <summary>
''' The texts and SQL of the stock list report (View_Stock_List), the user's export right and the
''' report settings. Stock is the sum of a product's movements (Units) in PosTransMaster.
''' </summary>
Friend Module ReportQueries

    Friend Const gc_str_ALL_BRANCHES As String = "All Branches"
    Friend Const gc_str_LOADING_REPORT As String = "Status - Loading report, please wait."

    ''' <summary>
    ''' The products table the stock list reads.
    ''' </summary>
    Friend Const ssc_str_PRODUCT_SEARCH As String = "Product_Search"

    Friend Const ssc_get_closing_stock_all As String = "SELECT p.GroupCode, p.Product_Name, IFNULL(SUM(t.Units), 0) AS Closing_Stock FROM " & ssc_str_PRODUCT_SEARCH & " p LEFT JOIN PosTransMaster t ON t.GroupCode = p.GroupCode GROUP BY p.GroupCode, p.Product_Name ORDER BY p.Product_Name"

    ''' <summary>
    ''' The caller ends it with the branch name, its double quotes doubled, and a closing double quote.
    ''' </summary>
    Friend Const ssc_get_closing_stock_per_branch As String = "SELECT * FROM (SELECT p.GroupCode, p.Product_Name, b.Company_Name, IFNULL(SUM(t.Units), 0) AS Closing_Stock FROM " & ssc_str_PRODUCT_SEARCH & " p CROSS JOIN Branch b LEFT JOIN PosTransMaster t ON t.GroupCode = p.GroupCode AND t.Store_ID = b.Store_ID GROUP BY p.GroupCode, p.Product_Name, b.Company_Name ORDER BY p.Product_Name) WHERE Company_Name = """

    ''' <summary>
    ''' The user's export right from the Users table ("Active"); False when it can't be read.
    ''' </summary>
    <Extension()> _
    Friend Function can_export_reports(ByVal user As LicenseManager.UserPermissions) As Boolean
        Dim data As New SSDataCompact(My.Forms.Main.GetDatabaseFile(), My.Forms.Main.GetBlankDatabaseFile())
        Dim users As New DataTable
        Dim parameter As New System.Data.SqlServerCe.SqlCeParameter
        parameter.ParameterName = "@login"
        parameter.Value = If(user.UserName, String.Empty)
        data.Parameters.Add(parameter)
        data.SelectCommand = "SELECT " & StringResources.GetString(1040303495) & " FROM Users WHERE " & StringResources.GetString(1040316860) & " = @login"
        users = data.GetData(users, False)
        Return users.Rows.Count > 0 AndAlso CStr(users.Rows(0)(0)) = "Active"
    End Function

    ''' <summary>
    ''' The first value that sql reads, or an empty text.
    ''' </summary>
    Friend Function ReadReportSetting(ByVal sql As String) As String
        Dim data As New SSDataCompact(My.Forms.Main.GetDatabaseFile(), My.Forms.Main.GetBlankDatabaseFile())
        Dim values As New DataTable
        data.SelectCommand = sql
        values = data.GetData(values, False)
        If values.Rows.Count = 0 Then Return String.Empty
        Return Convert.ToString(values.Rows(0)(0))
    End Function

End Module

Friend Module ReportPrintSettings

    ''' <summary>
    ''' How reports print ("Screen Print" prints the screen).
    ''' </summary>
    Friend ReadOnly Property ReportPrintMethod() As String
        Get
            Return ReadReportSetting("SELECT ReportPrintMethod FROM ReportPrintSettings")
        End Get
    End Property

End Module

Friend Module ReportSilentSettings

    ''' <summary>
    ''' "True" when reports print without asking.
    ''' </summary>
    Friend ReadOnly Property ReportSilent() As String
        Get
            Return ReadReportSetting("SELECT ReportSilent FROM ReportSilentSettings")
        End Get
    End Property

End Module

''' <summary>
''' The SQL pieces that View_Transactions joins around the branch id (Store_ID) and product
''' (GroupCode). The load lists the branch's movements from @FromDate to @ToDate; a refresh lists,
''' per product, the balance brought forward at @FromDate and then the movements.
''' </summary>
Friend Module SQLSelects

    Private Const Movements As String = "SELECT Trans_ID, Trans_Date, Trans_Type, GroupCode, Store_ID, Units FROM PosTransMaster WHERE "
    Private Const BroughtForward As String = "SELECT NULL AS Trans_ID, date(@FromDate) AS Trans_Date, 'Brought forward' AS Trans_Type, GroupCode, Store_ID, SUM(Units) AS Units FROM PosTransMaster WHERE "
    Private Const BeforeFrom As String = " AND date(Trans_Date) < date(@FromDate) GROUP BY GroupCode, Store_ID UNION ALL "
    Private Const InRange As String = " AND date(Trans_Date) BETWEEN date(@FromDate) AND date(@ToDate)"

    Friend Const GetBranch As String = "SELECT Company_Name AS Store_Name FROM Company_Details"
    Friend Const getbranches As String = "SELECT Store_ID, Company_Name AS Store_Name FROM Branch ORDER BY Company_Name"
    Friend Const getproducts As String = "SELECT GroupCode, Product_Name AS Store_Name FROM " & ssc_str_PRODUCT_SEARCH & " ORDER BY Product_Name"

    Friend Const getselectheader As String = Movements & "Store_ID = '"
    Friend Const getbranchclose As String = "'"
    Friend Const DateReport As String = InRange & " ORDER BY Trans_Date, Trans_ID"

    Friend Const getordselectheader As String = BroughtForward & "Store_ID = '"
    Friend Const getordbranch As String = BeforeFrom & Movements & "Store_ID = '"
    Friend Const getordsort As String = InRange & " ORDER BY GroupCode, Trans_Date, Trans_ID"

    Friend Const getproductheader As String = BroughtForward & "GroupCode = '"
    Friend Const getareaheader As String = "' AND Store_ID = '"
    Friend Const getord As String = "'" & BeforeFrom & Movements & "GroupCode = '"
    Friend Const getare As String = getareaheader
    Friend Const getmastersort As String = "'" & InRange & " ORDER BY Trans_Date, Trans_ID"

End Module
