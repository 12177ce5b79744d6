' Stand-in for TordeVio's SSPageNavigator, which can't be had here; only the members the program calls.
' Pages through an SSDataCompact's select by moving its FetchLimit.StartRow by RecordSize and fetching again.

Namespace TordeVio

    Public Class SSPageNavigator

        Private _errors As New SSErrors(Nothing)

        Public First_Page_Link As Boolean
        Public Previous_Page_Link As Boolean
        Public Next_Page_Link As Boolean
        Public Last_Page_Link As Boolean

        Public ReadOnly Property Errors As SSErrors
            Get
                Return _errors
            End Get
        End Property

        ' Sets the four links for the page just fetched by data into table.
        Public Sub SetReportNavigation(ByVal table As DataTable, ByVal data As SSDataCompact)
            Dim more As Boolean = data.FetchLimit.StartRow + table.Rows.Count < data.TotalRecords
            First_Page_Link = data.FetchLimit.StartRow > 0
            Previous_Page_Link = First_Page_Link
            Next_Page_Link = more
            Last_Page_Link = more
        End Sub

        Public Function FirstPage(ByVal data As SSDataCompact) As DataTable
            Return Fetch(data, 0)
        End Function

        Public Function NextPage(ByVal data As SSDataCompact) As DataTable
            Return Fetch(data, data.FetchLimit.StartRow + data.FetchLimit.RecordSize)
        End Function

        Public Function PreviousPage(ByVal data As SSDataCompact) As DataTable
            Return Fetch(data, Math.Max(0, data.FetchLimit.StartRow - data.FetchLimit.RecordSize))
        End Function

        Public Function LastPage(ByVal data As SSDataCompact) As DataTable
            Dim size As Integer = data.FetchLimit.RecordSize
            If size <= 0 OrElse data.TotalRecords = 0 Then Return Fetch(data, 0)
            Return Fetch(data, ((data.TotalRecords - 1) \ size) * size)
        End Function

        Private Function Fetch(ByVal data As SSDataCompact, ByVal startRow As Integer) As DataTable
            data.FetchLimit.StartRow = startRow
            Dim page As DataTable = data.GetData(New DataTable, True)
            _errors = data.Errors
            If Not _errors.HasErrors Then SetReportNavigation(page, data)
            Return page
        End Function

    End Class

End Namespace
