' Stand-in for TordeVio's SSUID, which can't be had here; only the members the program calls.

Namespace TordeVio

    Public Class SSUID

        ' 32 hex digits hashed from the machine name and /etc/machine-id, the same on every call.
        Public Function GetMachineUniqueID() As String
            Dim machine As String = Environment.MachineName
            If File.Exists("/etc/machine-id") Then machine &= File.ReadAllText("/etc/machine-id").Trim()
            Using md5 As System.Security.Cryptography.MD5 = System.Security.Cryptography.MD5.Create()
                Dim hash() As Byte = md5.ComputeHash(System.Text.Encoding.UTF8.GetBytes(machine))
                Return BitConverter.ToString(hash).Replace("-", String.Empty)
            End Using
        End Function

    End Class

End Namespace
