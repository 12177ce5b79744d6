' Stand-in for the hidden string table as the typed data set reads it (the same ids as
' StringResources). It decodes nothing and holds no text: GetString(id) returns the id written in
' digits.
Friend NotInheritable Class ResourceStrings

    Public Shared Function GetString(ByVal id As Integer) As String
        Return CStr(id)
    End Function

End Class
