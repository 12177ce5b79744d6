' Windows form for registering the program on this machine. On load it reads stored code and
' challenge values from the registry and shows a trimmed machine ID. Registering compares a hash
' of code and challenge with the typed registration text. On a match it saves a machine-bound
' value to the registry and sets Main.Register to True. The flag_close field tells FormClosing
' whether to leave that success in place or reset Register to False.
Imports TordeVio
Imports System
Imports Microsoft.Win32

Public Class Registration_Manager

    ''' <summary>
    ''' Set True only after a successful registration, so the FormClosing handler skips the reset to
    ''' False.
    ''' </summary>
    Private flag_close As Boolean = False

    Private UID As New SSUID
    Private feed As New SSFeedback

    Private Sub Registration_Manager_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dispose()
    End Sub

    Private Sub Registration_Manager_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If flag_close = False Then
            My.Forms.Main.Register = False
        End If
    End Sub

    Private Sub Registration_Manager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.CodeTextBox.Text = LicenseManager.TransformLicenseData(CStr(Registry.GetValue(Reg_Base, "Regkey", String.Empty)), "MySecr3tKey!", String.Empty).Value
        Me.ChallengeTextBox.Text = LicenseManager.TransformLicenseData(CStr(Registry.GetValue(Reg_Base, "Challengekey", String.Empty)), "MySecr3tKey!", String.Empty).Value
        ' Mid$ is 1-based, so this drops the first 9 and last 4 characters; a 30-character ID
        ' shows characters 10 to 26.
        Me.IdTextBox.Text = Mid$(UID.GetMachineUniqueID, 10, (Len(UID.GetMachineUniqueID) - 13))
    End Sub


    Private Sub Btn_Register_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegisterButton.Click
        Dim Data As String = String.Empty
        Data = LicenseManager.ComputeLicenseHash(Me.CodeTextBox.Text, Me.ChallengeTextBox.Text)
        If Data = Me.RegistrationTextBox.Text Then
            ' Binds the stored value to the full machine ID, not the trimmed one shown in
            ' IdTextBox.
            Data = LicenseManager.TransformLicenseData(Data, App_Company, UID.GetMachineUniqueID).Value
            Registry.SetValue(Reg_Base, Reg_Registered, Data, RegistryValueKind.String)

            My.Forms.Main.Register = True

            flag_close = True

            LicenseManager.ShowXmlMessage(117, MsgBoxStyle.Information)

            Close()
        Else
            ' The form closes even on a mismatch, so each opening allows one attempt.
            LicenseManager.ShowXmlMessage(116, MsgBoxStyle.Critical)

            My.Forms.Main.Register = False

            Close()
        End If


    End Sub

    Private Sub Txt_Reg_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegistrationTextBox.TextChanged, IdTextBox.TextChanged
        ' Also runs when IdTextBox changes; the button needs at least 15 characters of
        ' registration text.
        If RegistrationTextBox.Text.Length >= 15 Then
            RegisterButton.Enabled = True
        Else
            RegisterButton.Enabled = False
        End If
    End Sub



    Private Sub Btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Close()
        ' Close raises FormClosing first, which already sets Register to False because flag_close
        ' is still False.
        My.Forms.Main.Register = False
    End Sub
End Class
