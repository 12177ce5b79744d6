' Fills an About dialog on load from assembly metadata, registry license values and a trimmed
' machine ID; OK closes it, and the company link opens the vendor site.
Partial Public NotInheritable Class CALDAVIOAbout

    Private Sub CALDAVIOAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set the title of the form.
        Dim applicationTitle As String
        ' An empty title falls back to the assembly name without its extension.
        If My.Application.Info.Title <> String.Empty Then
            applicationTitle = My.Application.Info.Title
        Else
            applicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("About {0}", applicationTitle)
        ' Initialize all of the text displayed on the About Box.
        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        Me.TextBoxDescription.Text = My.Application.Info.Description & System.Environment.NewLine & System.Environment.NewLine & My.Application.Info.Copyright

        ' Registry values are read with an empty default and passed through
        ' LicenseManager.TransformLicenseData.
        Me.Lbl_Install.Text = "Installed on " & LicenseManager.TransformLicenseData(CStr(Microsoft.Win32.Registry.GetValue(KeyRegistryPath, "Install Options", String.Empty)), "<license-key>", String.Empty).lo
        Me.Lbl_Challenge.Text = "Challenge Code : " & LicenseManager.TransformLicenseData(CStr(Microsoft.Win32.Registry.GetValue(KeyRegistryPath, "CHP", String.Empty)), "<license-key>", String.Empty).lo

        Dim SSUIDName As New TordeVio.SSUID
        ' Mid is 1-based, so this drops the first nine and last four characters: a 30-character ID
        ' shows characters 10 to 26. An ID under 13 characters gives a negative length, which Mid
        ' rejects.
        Me.Lbl_ID.Text = "Machine ID : " & Mid(SSUIDName.GetMachineUniqueID, 10, Len(SSUIDName.GetMachineUniqueID) - 13)
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()

    End Sub

    Private Sub LabelCompanyName_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelCompanyName.LinkClicked
        Try
            ' Any failure to start the browser is swallowed silently.
            System.Diagnostics.Process.Start("http://www.stockvendor.example")
        Catch ex As Exception
        End Try
    End Sub
End Class
