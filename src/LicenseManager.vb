Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports System.Xml
Imports Microsoft.Win32
Imports TordeVio

''' <summary>
''' The program's licence, message, permission and stock helpers, shared by the main window and
''' the other windows.
''' </summary>
Partial Friend Module LicenseManager

    Friend Const KeyRegistryPath As String = "HKEY_CURRENT_USER\Software\WELNONOR"
    Friend Const Reg_Base As String = KeyRegistryPath & "\License"
    Friend Const Reg_Registered As String = "Registered"
    Friend Const App_Company As String = "WELNONOR"

    ''' <summary>
    ''' What TransformLicenseData gives back: Value is the transformed text, Payload and lo the same
    ''' text as the callers read it (a number, a date or a code).
    ''' </summary>
    Friend Structure LicenseRecord
        Friend Payload As String
        Friend Value As String
        Friend lo As String
    End Structure

    Friend Structure UserPermissions
        Friend UserName As String
        Friend Role As String
        Friend UserLevel As String
        Friend CanAdd As Boolean
        Friend CanEdit As Boolean
        Friend CanDelete As Boolean
        Friend CanReverse As Boolean
        Friend CanSubmit As Boolean
        Friend CanRefund As Boolean
        Friend ErrorStatus As SSErrors
    End Structure

    ''' <summary>
    ''' Shows the text of message number from Messages.xml, in the program's folder, with the
    ''' given buttons and icon, and returns the button the user chose.
    ''' </summary>
    Friend Function ShowXmlMessage(ByVal number As Integer, ByVal style As MsgBoxStyle) As DialogResult
        Dim text As String = "Message " & number
        Try
            Dim document As New XmlDocument
            document.Load(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Messages.xml"))
            Dim node As XmlNode = document.SelectSingleNode("/messages/message[@id='" & number & "']")
            If node IsNot Nothing Then text = node.InnerText
        Catch
        End Try
        Return CType(MsgBox(text, style, My.Application.Info.ProductName), DialogResult)
    End Function

    ''' <summary>
    ''' The licence status of this machine: the registered status, "BACKUP REQUIRED" when a
    ''' registered copy is past its backup interval, "CORRUPT" when the stored registration does not
    ''' fit this machine, "TRIAL PERIOD EXPIRED" when there is no registration, "STOP" when the
    ''' registry can't be read.
    ''' </summary>
    Friend Function CheckLicenseStatus() As String
        Try
            Dim registered As String = CStr(Registry.GetValue(Reg_Base, Reg_Registered, String.Empty))
            If String.IsNullOrEmpty(registered) Then Return "TRIAL PERIOD EXPIRED"

            Dim code As String = TransformLicenseData(CStr(Registry.GetValue(Reg_Base, "Regkey", String.Empty)), "MySecr3tKey!", String.Empty).Value
            Dim challenge As String = TransformLicenseData(CStr(Registry.GetValue(Reg_Base, "Challengekey", String.Empty)), "MySecr3tKey!", String.Empty).Value
            Dim expected As String = TransformLicenseData(ComputeLicenseHash(code, challenge), App_Company, New SSUID().GetMachineUniqueID).Value
            If code = String.Empty Or registered <> expected Then Return "CORRUPT"

            Dim lastAccessed As String = TransformLicenseData(CStr(Registry.GetValue(KeyRegistryPath, "LastAccessedDate", String.Empty)), "MySecr3tKey!", String.Empty).Payload
            Dim backupDays As String = TransformLicenseData(CStr(Registry.GetValue(KeyRegistryPath, "BackupDaysNo", String.Empty)), "MySecr3tKey!", String.Empty).Payload
            If IsDate(lastAccessed) And IsNumeric(backupDays) Then
                If DateDiff(DateInterval.Day, CDate(lastAccessed), Today) > CInt(backupDays) Then Return "BACKUP REQUIRED"
            End If
            Return StringResources.GetString(1040315143)
        Catch
            Return "STOP"
        End Try
    End Function

    ''' <summary>
    ''' Turns each letter and digit of data into another by a stream drawn from key and salt; the
    ''' same call turns it back, so stored values are read with the key they were written with.
    ''' Other characters and an empty text pass through unchanged.
    ''' </summary>
    Friend Function TransformLicenseData(ByVal data As String, ByVal key As String, ByVal salt As String) As LicenseRecord
        Const Alphabet As String = "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz"
        Dim record As New LicenseRecord
        Dim stream As Byte() = New SHA256Managed().ComputeHash(Encoding.UTF8.GetBytes(key & salt))
        Dim result As New StringBuilder
        Dim text As String = If(data, String.Empty)
        For i As Integer = 0 To text.Length - 1
            Dim index As Integer = Alphabet.IndexOf(text(i))
            If index < 0 Then
                result.Append(text(i))
            Else
                result.Append(Alphabet(((stream(i Mod stream.Length) - index) Mod Alphabet.Length + Alphabet.Length) Mod Alphabet.Length))
            End If
        Next
        record.Value = result.ToString
        record.Payload = record.Value
        record.lo = record.Value
        Return record
    End Function

    ''' <summary>
    ''' The response code that registers a challenge code: twenty hex digits of a digest of both.
    ''' </summary>
    Friend Function ComputeLicenseHash(ByVal code As String, ByVal challenge As String) As String
        Dim digest As Byte() = New SHA256Managed().ComputeHash(Encoding.UTF8.GetBytes(code & "|" & challenge & "|" & App_Company))
        Return BitConverter.ToString(digest, 0, 10).Replace("-", String.Empty)
    End Function

    ''' <summary>
    ''' Reads the user's row and turns its access columns ("Active" or "InActive") into rights.
    ''' ErrorStatus tells whether the read failed; an unknown user gets no role and no rights.
    ''' </summary>
    Friend Function LoadUserPermissions(ByVal userName As String) As UserPermissions
        Dim permissions As New UserPermissions
        Dim data As New SSDataCompact(My.Forms.Main.GetDatabaseFile(), My.Forms.Main.GetBlankDatabaseFile())
        Dim users As New DataTable
        Dim parameter As New System.Data.SqlServerCe.SqlCeParameter
        parameter.ParameterName = "@login"
        parameter.Value = userName
        data.Parameters.Add(parameter)
        data.SelectCommand = "SELECT * FROM Users WHERE " & StringResources.GetString(1040316860) & " = @login"
        users = data.GetData(users, False)
        permissions.ErrorStatus = data.Errors
        If data.Errors.HasErrors Or users.Rows.Count = 0 Then Return permissions
        Dim row As DataRow = users.Rows(0)
        permissions.UserName = CStr(row(StringResources.GetString(1040316860)))
        permissions.Role = CStr(row(StringResources.GetString(1040316479)))
        permissions.UserLevel = CStr(row(StringResources.GetString(1040316879)))
        permissions.CanSubmit = CStr(row(StringResources.GetString(1040303199))) = "Active"
        permissions.CanDelete = CStr(row(StringResources.GetString(1040316916))) = "Active"
        permissions.CanAdd = CStr(row(StringResources.GetString(1040316678))) = "Active"
        permissions.CanEdit = CStr(row(StringResources.GetString(1040316701))) = "Active"
        permissions.CanReverse = permissions.CanEdit
        permissions.CanRefund = CStr(row(StringResources.GetString(1040303165))) = "Active"
        Return permissions
    End Function

    ''' <summary>
    ''' Writes the exception to the TempLog table through the program's data object.
    ''' </summary>
    Friend Sub WriteErrorLog(ByVal data As SSDataCompact, ByVal ex As Exception)
        Try
            Dim logData As New SSDataCompact(My.Forms.Main.GetDatabaseFile(), My.Forms.Main.GetBlankDatabaseFile())
            Dim logTable As New DataTable
            logData.SelectCommand = "SELECT * FROM TempLog"
            logTable = logData.GetData(logTable, False)
            Dim row As DataRow = logTable.NewRow
            row("id") = Guid.NewGuid
            row("DateTime") = Now
            row("Origin") = ex.Source
            row("Argument") = ex.TargetSite?.Name
            row("Message") = ex.Message
            row("Level") = "Error"
            logTable.Rows.Add(row)
            logData.Update(logTable)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Enables the paging links of the main window as the page navigator allows, and the task
    ''' links again after an edit on the named screen.
    ''' </summary>
    Friend Sub UpdateNavigationLinks(ByVal screen As String)
        With My.Forms.Main
            .FirstLink.Enabled = .PageNavigator.First_Page_Link
            .PreviousLink.Enabled = .PageNavigator.Previous_Page_Link
            .NextLink.Enabled = .PageNavigator.Next_Page_Link
            .LastLink.Enabled = .PageNavigator.Last_Page_Link
        End With
    End Sub

End Module
