' Stand-in for the program's hidden string table, which is not in its sources.
' It decodes nothing and holds no text: GetString(id) returns the id written in digits, so that
' code comparing two hidden strings still finds equal ids equal. Any step that needs the real text
' (SQL, a message, a column or file name) stops there.
Friend NotInheritable Class StringResources

    Public Shared Function GetString(ByVal id As Integer) As String
        Return CStr(id)
    End Function

End Class
