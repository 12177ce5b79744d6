Imports System.Data.SqlServerCe
Imports TordeVio

Partial Friend Module LicenseManager

    ''' <summary>
    ''' Writes the stock of the row's product in the branch, inside the caller's transaction: with
    ''' relative set, a sale takes units from the branch and any other action (a purchase, a
    ''' return) adds them; otherwise the branch's stock becomes units, as the products screen sets
    ''' it. A branch without a stock row for the product gets one. Returns False when it failed.
    ''' </summary>
    Friend Function ApplyStockAdjustment(ByVal row As DataRow, ByVal units As Integer, ByVal branchKey As String, ByVal action As String, ByVal transaction As SqlCeTransaction, ByVal relative As Boolean, ByVal branchName As String) As Boolean
        Dim product As String = CStr(row(StringResources.GetString(1040318208)))
        Dim unitsColumn As String = StringResources.GetString(1040316429)
        Dim data As New SSDataCompact(My.Forms.Main.GetDatabaseFile(), My.Forms.Main.GetBlankDatabaseFile())
        If transaction IsNot Nothing Then
            data.Transaction = transaction
            data.SetTransaction(transaction.Connection)
        End If
        data.SelectCommand = StringResources.GetString(1040316579) & Replace(product, "'", "''") & StringResources.GetString(1040316653) _
                             & Replace(branchKey, "'", "''") & StringResources.GetString(1040316661)
        Dim stock As DataTable = data.GetData(New DataTable, False)
        If data.Errors.HasErrors Then Return False

        Dim current As DataRow
        If stock.Rows.Count = 0 Then
            current = stock.NewRow
            current(StringResources.GetString(1040318219)) = Guid.NewGuid
            current(StringResources.GetString(1040318208)) = product
            current(StringResources.GetString(1040316930)) = branchKey
            current(StringResources.GetString(1040315198)) = branchName
            current(unitsColumn) = 0
            stock.Rows.Add(current)
        Else
            current = stock.Rows(0)
        End If

        If Not relative Then
            current(unitsColumn) = units
        ElseIf action = StringResources.GetString(1040311448) Then
            current(unitsColumn) = CInt(current(unitsColumn)) - units
        Else
            current(unitsColumn) = CInt(current(unitsColumn)) + units
        End If
        data.Update(stock)
        Return Not data.Errors.HasErrors
    End Function

    ''' <summary>
    ''' True when no row of the table holds value in the column, as when a product or branch is not
    ''' yet used in any transaction.
    ''' </summary>
    Friend Function IsUniqueEntry(ByVal table As String, ByVal column As String, ByVal value As Object) As Boolean
        Dim data As New SSDataCompact(My.Forms.Main.GetDatabaseFile(), My.Forms.Main.GetBlankDatabaseFile())
        Dim parameter As New SqlCeParameter
        parameter.ParameterName = "@value"
        parameter.Value = value
        data.Parameters.Add(parameter)
        data.SelectCommand = "SELECT * FROM " & table & " WHERE " & column & " = @value"
        Return data.GetData(New DataTable, False).Rows.Count = 0
    End Function

End Module
