Partial Public Class Main

    Inherits System.Windows.Forms.Form

    Friend Structure FileRecord
        Friend Name As String
        Friend Description As String
        Friend Value As String
        Friend Major As Int32
        Friend Minor As Int32
    End Structure

    Friend Structure AppSettings
        Friend Title As String
        Friend Filter As String
        Friend SourcePath As String
        Friend TargetPath As String
        Friend Owner As String
        Friend Author As String
        Friend Notes As String
    End Structure
    Friend Structure LoginInfo
        Friend UserName As String
        Friend Password As String
    End Structure

    Friend Structure Dimensions
        Friend Width As Int32
        Friend Height As Int32
    End Structure

    ''' <summary>
    ''' Runs SqlCeEngine.Compact and then Shrink on the database in Connection's connection string,
    ''' and compares the length of the file GetDatabaseFile returns before and after. Everything
    ''' runs on the UI thread, so the form does not respond until Compact and Shrink return.
    ''' </summary>
    Private Sub CompactDatabase(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim newFile As IO.FileInfo
        Dim oldFile As IO.FileInfo
        Dim engine As SqlServerCe.SqlCeEngine
        Try
            Feedback.ShowStatus(StringResources.GetString(1040312080), MainStatusLabel)
            ' Lets the status label repaint before the compaction blocks the UI thread.
            Windows.Forms.Application.DoEvents()
            ' The engine is built from the same connection string that is later passed to Compact.
            engine = New SqlServerCe.SqlCeEngine(Connection.ConnectionString)
            oldFile = New IO.FileInfo(GetDatabaseFile())
            ' The old size is read now, before compaction; the FileInfo keeps it.
            oldFile.Refresh()
            engine.Compact(Connection.ConnectionString)
            engine.Shrink()
            ' Disposing here covers the success path. The Catch disposes on failure; if the
            ' constructor itself threw, engine is still Nothing and is skipped there.
            engine.Dispose()
            ' A new FileInfo is created after compaction so the size is read from the file as it
            ' now is.
            newFile = New IO.FileInfo(GetDatabaseFile())
            ' Equal sizes mean nothing was reclaimed; otherwise both sizes are shown in bytes.
            If newFile.Length = oldFile.Length Then
                MsgBox(StringResources.GetString(1040312132), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            Else
                ' Lengths are printed as raw byte counts, for example 2097152 before and 1048576
                ' after, each after its own label string and on its own line.
                MsgBox(StringResources.GetString(1040312189) & Environment.NewLine & StringResources.GetString(1040310424) & oldFile.Length & Environment.NewLine & StringResources.GetString(1040310455) & newFile.Length, MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            End If
            ' MsgBox is modal, so the status label stays until the user closes the message.
            Feedback.ClearStatus(MainStatusLabel)
        Catch
            ' Any failure in compaction clears the status as well, and releases the engine.
            If engine IsNot Nothing Then engine.Dispose()
            LicenseManager.ShowXmlMessage(121, MsgBoxStyle.Exclamation)
            Feedback.ClearStatus(MainStatusLabel)
        End Try
    End Sub

    ''' <summary>
    ''' Has the EventHandler signature but no Handles clause, so it runs only if attached elsewhere
    ''' with AddHandler, and then it does nothing.
    ''' </summary>
    Private Sub DoNothing(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' One Validating handler is shared by all the listed boxes, so they all keep the same
    ''' 4000-character limit. A sender that is not a TextBox makes CType throw, and the empty Catch
    ''' then lets validation pass without a message.
    ''' </summary>
    Private Sub ValidateTextLength(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ProductIdTextBox.Validating, ProductNameTextBox.Validating, DescriptionTextBox.Validating, ReorderTextBox.Validating, PriceBox.Validating, UnitTextBox.Validating, UserNameTextBox.Validating, FullNameTextBox.Validating, PasswordTextBox.Validating, Password2TextBox.Validating, IdBranchTextBox.Validating, NameBranchTextBox.Validating, LocationBranchTextBox.Validating, NameInfoTextBox.Validating, TelephoneInfoTextBox.Validating, AddressInfoTextBox.Validating, FaxInfoTextBox.Validating, EmailTextBox.Validating, IdPurchaseTextBox.Validating, DescPurchaseTextBox.Validating, UnitsPurchaseTextBox.Validating, IdSaleTextBox.Validating, DescSaleTextBox.Validating, UnitsSaleTextBox.Validating, SalePriceBox.Validating, IdTranTextBox.Validating, DescTranTextBox.Validating, UnitsTranTextBox.Validating
        Try
            Dim box As TextBox
            box = CType(sender, System.Windows.Forms.TextBox)
            If box.TextLength > 4000 Then
                LicenseManager.ShowXmlMessage(122, MsgBoxStyle.Exclamation)
                ' Cancelling keeps focus in the box until the text is 4000 characters or fewer;
                ' exactly 4000 is accepted.
                e.Cancel = True
            End If
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Passes a resource string to Process.Start, which lets the shell open it with its associated
    ''' program. If that fails, message 341 is shown instead.
    ''' </summary>
    Private Sub OpenHelpLink(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContentsMenuItem.Click
        Try
            System.Diagnostics.Process.Start(StringResources.GetString(1040310485))
        Catch ex As Exception
            LicenseManager.ShowXmlMessage(341, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick one existing file and copies it to the path in resource 1040315225. If
    ''' that delete or copy fails, it falls back to the path in 1040315189. Message 206 follows a
    ''' successful copy; a failure of the fallback, or of the dialog itself, reaches the outer Catch
    ''' and shows 123.
    ''' </summary>
    Private Sub ImportDatabaseFile(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExtraMenu.Click
        Try
            Using dialog As New OpenFileDialog
                Dim result As System.Windows.Forms.DialogResult
                With dialog
                    .Title = StringResources.GetString(1040310298)
                    .Multiselect = False
                    .Filter = StringResources.GetString(1040310306)
                    .CheckFileExists = True
                    result = .ShowDialog()
                    ' Cancelling the dialog leaves without any message.
                    If result = Windows.Forms.DialogResult.Cancel Then Exit Sub
                End With
                Try
                    ' File.Copy without overwrite throws when the target exists, so an existing file
                    ' is deleted first.
                    If System.IO.File.Exists(StringResources.GetString(1040315225)) Then System.IO.File.Delete(StringResources.GetString(1040315225))
                    System.IO.File.Copy(dialog.FileName, StringResources.GetString(1040315225))
                Catch
                    ' The fallback target is cleared the same way before copying, for the same
                    ' reason.
                    If System.IO.File.Exists(StringResources.GetString(1040315189)) Then System.IO.File.Delete(StringResources.GetString(1040315189))
                    System.IO.File.Copy(dialog.FileName, StringResources.GetString(1040315189))
                End Try
                LicenseManager.ShowXmlMessage(206, MsgBoxStyle.Information)
            End Using
        Catch
            LicenseManager.ShowXmlMessage(123, MsgBoxStyle.Exclamation)
        End Try
    End Sub

End Class
