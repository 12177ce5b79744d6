' Stand-in for TordeVio's SSFeedback, which can't be had here; only the members the program calls.

Namespace TordeVio

    Public Class SSFeedback

        ' Text ClearStatus puts back in the label.
        Public ClearStatusMessage As String = String.Empty

        Public Sub ShowMessage(ByVal message As String, ByVal title As String)
            MsgBox(message, MsgBoxStyle.Information, title)
        End Sub

        Public Sub ShowMessage(ByVal message As String, ByVal style As MsgBoxStyle, ByVal title As String)
            MsgBox(message, style, title)
        End Sub

        Public Sub ShowStatus(ByVal text As String, ByVal label As ToolStripStatusLabel)
            label.Text = text
        End Sub

        Public Sub ClearStatus(ByVal label As ToolStripStatusLabel)
            label.Text = ClearStatusMessage
        End Sub

    End Class

End Namespace
