' Shows a terms text file in this form and records the user's answer on the Main form's TermAccept
' flag before the form closes. The file is terms.txt in the application's base directory. A
' missing file, a failed load or Decline sets the flag False, and only Accept sets it True.
Imports TordeVio

Public Class Terms

    Dim feedback As New SSFeedback

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    Private Sub Terms_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            Dim fileName As String = String.Empty
            fileName = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "terms.txt")
            ' The flag is cleared before closing, so Main reads a missing file as a refusal.
            If Not My.Computer.FileSystem.FileExists(fileName) Then
                feedback.ShowMessage("Terms and condition file not found.", MsgBoxStyle.Critical, String.Empty)
                My.Forms.Main.TermAccept = False
                Me.Close()
            Else
                RT_Terms.LoadFile(fileName, RichTextBoxStreamType.PlainText)
            End If

        Catch ex As Exception
            ' Any exception during loading gets the same message and refusal as a missing file.
            feedback.ShowMessage("Terms and condition file not found.", MsgBoxStyle.Critical, String.Empty)
            My.Forms.Main.TermAccept = False
            Me.Close()
        End Try
    End Sub

    Private Sub Btn_Decline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Decline.Click
        feedback.ShowMessage("You have not accepted terms and condition statement.", String.Empty)
        My.Forms.Main.TermAccept = False
        Me.Close()
    End Sub
    Private Sub Btn_Accept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Accept.Click
        My.Forms.Main.TermAccept = True
        Me.Close()
    End Sub

End Class
