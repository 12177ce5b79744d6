Imports TordeVio

Partial Friend Module LicenseManager

    ''' <summary>
    ''' A product's stock at a branch before the first day and at the end of the last day.
    ''' </summary>
    Friend Structure BalanceSummary
        Friend StartBalance As Decimal
        Friend EndBalance As Decimal
    End Structure

    ''' <summary>
    ''' Sums the product's movements (Units) at the branch in PosTransMaster: those before fromDate
    ''' give StartBalance, those up to the end of toDate EndBalance. Both stay 0 if the sums can't be read.
    ''' </summary>
    Friend Function CalculateBalanceSummary(ByVal product As Object, ByVal fromDate As Date, ByVal toDate As Date, ByVal branch As Object) As BalanceSummary
        Dim summary As New BalanceSummary
        Dim data As New SSDataCompact(My.Forms.Main.GetDatabaseFile(), My.Forms.Main.GetBlankDatabaseFile())
        Dim sums As New DataTable
        Dim values() As Object = {product, branch, fromDate.Date, toDate.Date}
        Dim names() As String = {"@product", "@branch", "@FromDate", "@ToDate"}
        For i As Integer = 0 To names.Length - 1
            Dim parameter As New System.Data.SqlServerCe.SqlCeParameter
            parameter.ParameterName = names(i)
            parameter.Value = values(i)
            data.Parameters.Add(parameter)
        Next
        data.SelectCommand = "SELECT IFNULL(SUM(CASE WHEN date(Trans_Date) < date(@FromDate) THEN Units ELSE 0 END), 0), IFNULL(SUM(Units), 0) FROM PosTransMaster WHERE GroupCode = @product AND Store_ID = @branch AND date(Trans_Date) <= date(@ToDate)"
        sums = data.GetData(sums, False)
        If sums.Rows.Count > 0 Then
            summary.StartBalance = CDec(sums.Rows(0)(0))
            summary.EndBalance = CDec(sums.Rows(0)(1))
        End If
        Return summary
    End Function

End Module
