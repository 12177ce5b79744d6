' Copies and pastes selected text between the clipboard and whichever text box or combo box has
' focus on the main form's current screen. It also keeps PasteMenuItem enabled only while the
' clipboard holds text. Both click handlers compare the current tab page's name against strings
' from StringResources to pick a panel, then work on that panel's ActiveControl. The handlers try
' the control as a TextBox, then as a ComboBox, and let exceptions decide which attempt wins; the
' last failure returns silently. The form also gives other code Friend access to its settings,
' login and file locations, and can cancel closing while GetMode reports a mode.
Imports Microsoft.Win32

Imports TordeVio
Partial Public Class Main
    Inherits Form


#Region "Form Handlers"

    ''' <summary>
    ''' VB evaluates the Case expressions in order, calling StringResources.GetString for each one
    ''' until a result equals CurrentTabPage.Name; a name that matches no Case copies nothing and
    ''' goes straight to the menu refresh. Within each Case, tb and cb are block-scoped, which is
    ''' why the same names are declared again in every arm.
    ''' </summary>
    Private Sub CopySelection(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyMenuItem.Click
        Try
            ' When CurrentTabPage is Nothing this throws, and the outer handler returns without
            ' copying.
            Select Case CurrentTabPage.Name
                Case StringResources.GetString(1040305607)
                    Dim tb As TextBox
                    Dim cb As ComboBox
                    Try
                        ' A focused control that is not a TextBox makes CType throw
                        ' InvalidCastException. A Nothing ActiveControl casts to Nothing, and
                        ' tb.SelectedText then throws NullReferenceException. Either exception
                        ' lands in the Catch, which retries the control as a ComboBox. For
                        ' example, a focused ComboBox fails here and succeeds on the second cast.
                        tb = CType(DetailsPanel.ActiveControl, TextBox)
                        ' Clipboard.SetText rejects an empty string. So with nothing selected,
                        ' this throws, the ComboBox cast then fails for a TextBox, and the method
                        ' returns without copying.
                        My.Computer.Clipboard.SetText(tb.SelectedText)
                    Catch
                        Try
                            cb = CType(DetailsPanel.ActiveControl, ComboBox)
                            My.Computer.Clipboard.SetText(cb.SelectedText)
                        Catch
                            ' Returning here also skips the PasteMenuItem refresh at the end of
                            ' the method. Only a successful copy, or an unmatched name, updates
                            ' the menu.
                            Return
                        End Try
                    End Try
                ' Same TextBox-then-ComboBox sequence, applied to UsersPanel.
                Case StringResources.GetString(1040306075)
                    Dim tb As TextBox
                    Dim cb As ComboBox
                    Try
                        tb = CType(UsersPanel.ActiveControl, TextBox)
                        My.Computer.Clipboard.SetText(tb.SelectedText)
                    Catch
                        Try
                            cb = CType(UsersPanel.ActiveControl, ComboBox)
                            My.Computer.Clipboard.SetText(cb.SelectedText)
                        Catch
                            Return
                        End Try
                    End Try
                ' Same sequence, applied to BranchesPanel.
                Case StringResources.GetString(1040305809)
                    Dim tb As TextBox
                    Dim cb As ComboBox
                    Try
                        tb = CType(BranchesPanel.ActiveControl, TextBox)
                        My.Computer.Clipboard.SetText(tb.SelectedText)
                    Catch
                        Try
                            cb = CType(BranchesPanel.ActiveControl, ComboBox)
                            My.Computer.Clipboard.SetText(cb.SelectedText)
                        Catch
                            Return
                        End Try
                    End Try
                ' Same sequence, applied to InfoPanel.
                Case StringResources.GetString(1040306021)
                    Dim tb As TextBox
                    Dim cb As ComboBox
                    Try
                        tb = CType(InfoPanel.ActiveControl, TextBox)
                        My.Computer.Clipboard.SetText(tb.SelectedText)
                    Catch
                        Try
                            cb = CType(InfoPanel.ActiveControl, ComboBox)
                            My.Computer.Clipboard.SetText(cb.SelectedText)
                        Catch
                            Return
                        End Try
                    End Try
                Case StringResources.GetString(1040305697)
                    ' This screen holds nested tabs, so the panel comes from ActiveTab rather than
                    ' CurrentTabPage. An unmatched name copies nothing but still refreshes the menu.
                    Select Case ActiveTab.Name
                        ' Each nested Case maps one inner tab name to its own panel:
                        ' PurchasePanel, SalePanel or TransferPanel. A Nothing ActiveTab throws on
                        ' .Name and ends in the outer Catch.
                        Case StringResources.GetString(1040309944)
                            Dim tb As TextBox
                            Dim cb As ComboBox
                            Try
                                tb = CType(PurchasePanel.ActiveControl, TextBox)
                                My.Computer.Clipboard.SetText(tb.SelectedText)
                            Catch
                                Try
                                    cb = CType(PurchasePanel.ActiveControl, ComboBox)
                                    My.Computer.Clipboard.SetText(cb.SelectedText)
                                Catch
                                    Return
                                End Try
                            End Try
                        Case StringResources.GetString(1040303072)
                            Dim tb As TextBox
                            Dim cb As ComboBox
                            Try
                                tb = CType(SalePanel.ActiveControl, TextBox)
                                My.Computer.Clipboard.SetText(tb.SelectedText)
                            Catch
                                Try
                                    cb = CType(SalePanel.ActiveControl, ComboBox)
                                    My.Computer.Clipboard.SetText(cb.SelectedText)
                                Catch
                                    Return
                                End Try
                            End Try
                        Case StringResources.GetString(1040308532)
                            Dim tb As TextBox
                            Dim cb As ComboBox
                            Try
                                tb = CType(TransferPanel.ActiveControl, TextBox)
                                My.Computer.Clipboard.SetText(tb.SelectedText)
                            Catch
                                Try
                                    cb = CType(TransferPanel.ActiveControl, ComboBox)
                                    My.Computer.Clipboard.SetText(cb.SelectedText)
                                Catch
                                    Return
                                End Try
                            End Try
                    End Select
                ' This screen hosts two panels. The one that currently owns focus receives the
                ' copy, with BackupPanel tried first.
                Case StringResources.GetString(1040304575)
                    Dim tbName As String = String.Empty
                    Try
                        ' Reading Name throws when BackupPanel has no active control, which sends
                        ' the copy to RestorePanel instead.
                        tbName = BackupPanel.ActiveControl.Name
                        Dim tb As TextBox
                        Dim cb As ComboBox
                        Try
                            tb = CType(BackupPanel.ActiveControl, TextBox)
                            My.Computer.Clipboard.SetText(tb.SelectedText)
                        Catch
                            Try
                                cb = CType(BackupPanel.ActiveControl, ComboBox)
                                My.Computer.Clipboard.SetText(cb.SelectedText)
                            Catch
                                ' The inner handlers return, so a failure inside the BackupPanel
                                ' attempt never reaches the RestorePanel fallback.
                                Return
                            End Try
                        End Try
                    Catch ex As Exception
                        ' The same TextBox-then-ComboBox sequence runs against RestorePanel. After
                        ' it, control falls through to the menu refresh unless one of its Returns
                        ' fires.
                        Dim tb As TextBox
                        Dim cb As ComboBox
                        Try
                            tb = CType(RestorePanel.ActiveControl, TextBox)
                            My.Computer.Clipboard.SetText(tb.SelectedText)
                        Catch
                            Try
                                cb = CType(RestorePanel.ActiveControl, ComboBox)
                                My.Computer.Clipboard.SetText(cb.SelectedText)
                            Catch
                                Return
                            End Try
                        End Try
                    End Try
            End Select

            ' PasteMenuItem's Enabled follows whether the clipboard holds text, the same rule
            ' UpdatePasteState applies on focus.
            If My.Computer.Clipboard.ContainsText Then
                PasteMenuItem.Enabled = True
            Else
                PasteMenuItem.Enabled = False
            End If
        Catch
            ' Catches a Nothing CurrentTabPage or ActiveTab, and any failure from StringResources
            ' or Clipboard.ContainsText. The menu state is then left as it was.
            Return
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same screen-to-panel mapping as CopySelection. Assigning SelectedText replaces the
    ''' current selection, or inserts at the caret when nothing is selected. No menu state changes
    ''' here, because pasting leaves the clipboard unchanged.
    ''' </summary>
    Private Sub PasteIntoSelection(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteMenuItem.Click
        Try
            Select Case CurrentTabPage.Name
                Case StringResources.GetString(1040305607)
                    Dim tb As TextBox
                    Dim cb As ComboBox
                    Try
                        tb = CType(DetailsPanel.ActiveControl, TextBox)
                        ' Clipboard.GetText returns an empty string when the clipboard has no
                        ' text. In that case the assignment deletes the selection instead of
                        ' inserting anything. The PasteMenuItem state set elsewhere is what
                        ' normally keeps this handler from running then.
                        tb.SelectedText = My.Computer.Clipboard.GetText
                    Catch
                        Try
                            cb = CType(DetailsPanel.ActiveControl, ComboBox)
                            cb.SelectedText = My.Computer.Clipboard.GetText
                        Catch
                            ' Reached when the active control is neither type, or is Nothing;
                            ' nothing is pasted.
                            Return
                        End Try
                    End Try
                ' Pastes into UsersPanel's focused control in the same way.
                Case StringResources.GetString(1040306075)
                    Dim tb As TextBox
                    Dim cb As ComboBox
                    Try
                        tb = CType(UsersPanel.ActiveControl, TextBox)
                        tb.SelectedText = My.Computer.Clipboard.GetText
                    Catch
                        Try
                            cb = CType(UsersPanel.ActiveControl, ComboBox)
                            cb.SelectedText = My.Computer.Clipboard.GetText
                        Catch
                            Return
                        End Try
                    End Try
                ' Pastes into BranchesPanel's focused control in the same way.
                Case StringResources.GetString(1040305809)
                    Dim tb As TextBox
                    Dim cb As ComboBox
                    Try
                        tb = CType(BranchesPanel.ActiveControl, TextBox)
                        tb.SelectedText = My.Computer.Clipboard.GetText
                    Catch
                        Try
                            cb = CType(BranchesPanel.ActiveControl, ComboBox)
                            cb.SelectedText = My.Computer.Clipboard.GetText
                        Catch
                            Return
                        End Try
                    End Try
                ' Pastes into InfoPanel's focused control in the same way.
                Case StringResources.GetString(1040306021)
                    Dim tb As TextBox
                    Dim cb As ComboBox
                    Try
                        tb = CType(InfoPanel.ActiveControl, TextBox)
                        tb.SelectedText = My.Computer.Clipboard.GetText
                    Catch
                        Try
                            cb = CType(InfoPanel.ActiveControl, ComboBox)
                            cb.SelectedText = My.Computer.Clipboard.GetText
                        Catch
                            Return
                        End Try
                    End Try
                Case StringResources.GetString(1040305697)
                    ' The inner tab decides the panel, as in CopySelection. An unmatched inner
                    ' name pastes nothing.
                    Select Case ActiveTab.Name
                        Case StringResources.GetString(1040309944)
                            Dim tb As TextBox
                            Dim cb As ComboBox
                            Try
                                tb = CType(PurchasePanel.ActiveControl, TextBox)
                                tb.SelectedText = My.Computer.Clipboard.GetText
                            Catch
                                Try
                                    cb = CType(PurchasePanel.ActiveControl, ComboBox)
                                    cb.SelectedText = My.Computer.Clipboard.GetText
                                Catch
                                    Return
                                End Try
                            End Try
                        Case StringResources.GetString(1040303072)
                            Dim tb As TextBox
                            Dim cb As ComboBox
                            Try
                                tb = CType(SalePanel.ActiveControl, TextBox)
                                tb.SelectedText = My.Computer.Clipboard.GetText
                            Catch
                                Try
                                    cb = CType(SalePanel.ActiveControl, ComboBox)
                                    cb.SelectedText = My.Computer.Clipboard.GetText
                                Catch
                                    Return
                                End Try
                            End Try
                        Case StringResources.GetString(1040308532)
                            Dim tb As TextBox
                            Dim cb As ComboBox
                            Try
                                tb = CType(TransferPanel.ActiveControl, TextBox)
                                tb.SelectedText = My.Computer.Clipboard.GetText
                            Catch
                                Try
                                    cb = CType(TransferPanel.ActiveControl, ComboBox)
                                    cb.SelectedText = My.Computer.Clipboard.GetText
                                Catch
                                    Return
                                End Try
                            End Try
                    End Select
                ' Focus in BackupPanel takes precedence over RestorePanel, matching the copy
                ' handler.
                Case StringResources.GetString(1040304575)
                    Dim tbName As String = String.Empty
                    Try
                        ' Only serves to throw when BackupPanel has no active control, so the
                        ' paste goes to RestorePanel.
                        tbName = BackupPanel.ActiveControl.Name
                        Dim tb As TextBox
                        Dim cb As ComboBox
                        Try
                            tb = CType(BackupPanel.ActiveControl, TextBox)
                            tb.SelectedText = My.Computer.Clipboard.GetText
                        Catch
                            Try
                                cb = CType(BackupPanel.ActiveControl, ComboBox)
                                cb.SelectedText = My.Computer.Clipboard.GetText
                            Catch
                                Return
                            End Try
                        End Try
                    Catch ex As Exception
                        ' Reached only when reading BackupPanel.ActiveControl.Name threw, because
                        ' every failure inside the BackupPanel attempt returns before it can
                        ' propagate.
                        Dim tb As TextBox
                        Dim cb As ComboBox
                        Try
                            tb = CType(RestorePanel.ActiveControl, TextBox)
                            tb.SelectedText = My.Computer.Clipboard.GetText
                        Catch
                            Try
                                cb = CType(RestorePanel.ActiveControl, ComboBox)
                                cb.SelectedText = My.Computer.Clipboard.GetText
                            Catch
                                Return
                            End Try
                        End Try
                    End Try
            End Select
        Catch
            ' A Nothing CurrentTabPage or ActiveTab, or a clipboard access failure, ends the paste
            ' silently.
            Return
        End Try
    End Sub

    ''' <summary>
    ''' The signature matches LinkLabel.LinkClicked. Enabling DetailsPanel lets its child controls
    ''' take focus and input again, which the copy and paste handlers rely on for that screen.
    ''' </summary>
    Private Sub EnableOnLinkClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        DetailsPanel.Enabled = True
    End Sub

    ''' <summary>
    ''' Reverses EnableOnLinkClick. Its plain EventArgs parameter suits events such as Leave.
    ''' </summary>
    Private Sub DisableOnLinkExit(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DetailsPanel.Enabled = False
    End Sub
#End Region


#Region "Methods"
    ''' <summary>
    ''' These Friend accessors give other types in the assembly read access to private state of the
    ''' form. Each returns the field's current value, so callers see whatever SetSettings last
    ''' stored.
    ''' </summary>
    Friend Function GetSettings() As AppSettings
        Return CurrentSettings
    End Function

    Friend Function GetBlankDatabaseFile() As String
        Return BlankDatabaseFile
    End Function

    Friend Function GetTemplatesFolder() As String
        Return TemplatesFolder
    End Function

    ''' <summary>
    ''' Returns the Login field as currently held; nothing in this class checks it for Nothing
    ''' first.
    ''' </summary>
    Friend Function GetLogin() As LoginInfo
        Return Login
    End Function
    ''' <summary>
    ''' Replaces CurrentSettings outright. GetSettings calls made afterwards return the new value.
    ''' </summary>
    Friend Sub SetSettings(ByVal value As AppSettings)
        CurrentSettings = value
    End Sub
#End Region


    ''' <summary>
    ''' Runs on every close request, including the window's close button. A cancelled close keeps
    ''' the form and its current mode open.
    ''' </summary>
    Private Sub ConfirmClose(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' The prompt is shown only while GetMode returns a non-empty string. With no mode
            ' active, the form closes without asking.
            If GetMode() <> String.Empty Then
                ' The Or combines the button and icon flags into one MsgBoxStyle. The message is
                ' chosen by the number 309, and the reply comes back as a DialogResult.
                Dim answer As DialogResult = LicenseManager.ShowXmlMessage(309, MsgBoxStyle.YesNo Or MsgBoxStyle.Question)
                If answer = DialogResult.No Then
                    ' Setting e.Cancel stops the form from closing. Exit Sub leaves before
                    ' anything else in the handler could run.
                    e.Cancel = True : Exit Sub
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Keeps PasteMenuItem in step with the clipboard, which other programs may have changed
    ''' while this window lacked focus.
    ''' </summary>
    Private Sub UpdatePasteState(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ' ContainsText looks only for text data on the clipboard. Images or file lists therefore
        ' leave PasteMenuItem disabled, the same test CopySelection applies after copying.
        If My.Computer.Clipboard.ContainsText Then
            PasteMenuItem.Enabled = True
        Else
            PasteMenuItem.Enabled = False
        End If
    End Sub


End Class
