' Backs the main window with its control fields, simple accessors for shared form state, and the
' handler for the Cut menu item. The accessors read and write fields of the partial class
' directly: DatabaseFile, Busy, Permissions and CurrentTabPage. The cut handler matches
' CurrentTabPage's name against resource strings to pick a panel. For one page it matches
' ActiveTab's name instead. It then treats that panel's ActiveControl first as a TextBox and then
' as a ComboBox, copies the selection to the clipboard and clears it, and finally enables
' PasteMenuItem according to whether the clipboard holds text. Because the cut reads
' CurrentTabPage, CurrentTab must be set to the visible page before Cut is clicked.
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls' events, and assigning a new control
    ''' to one of these fields moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents SearchLink As System.Windows.Forms.LinkLabel
    Friend WithEvents PriceBox As System.Windows.Forms.TextBox
    Friend WithEvents PriceHintLabel As System.Windows.Forms.Label
    Friend WithEvents SalePriceBox As System.Windows.Forms.TextBox
    Friend WithEvents SaleValueLabel As System.Windows.Forms.Label
    Friend WithEvents SalesLink As System.Windows.Forms.LinkLabel
    Friend WithEvents EnterMultipleSaleItemsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProductSearchMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReturnsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransactionReportMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StockListReportMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesReportMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportsSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExtraMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LicenseMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LogoInfoButton As System.Windows.Forms.Button

    ''' <summary>
    ''' Returns the database file that MainLoad sets. It is Nothing before then.
    ''' </summary>
    Friend Function GetDatabaseFile() As String
        Return DatabaseFile
    End Function

    ''' <summary>
    ''' Busy is only read and written here with no other checks, so whatever work it guards is
    ''' decided by the code that calls IsBusy and SetBusy.
    ''' </summary>
    Friend Function IsBusy() As Boolean
        Return Busy
    End Function

    Friend Sub SetBusy(ByVal value As Boolean)
        Busy = value
    End Sub

    ''' <summary>
    ''' Returns what SetPermissions last stored. Before the first call every member is empty.
    ''' </summary>
    Friend Function GetPermissions() As LicenseManager.UserPermissions
        Return Permissions
    End Function

    Friend Sub SetPermissions(ByVal value As LicenseManager.UserPermissions)
        Permissions = value
    End Sub

    ''' <summary>
    ''' Me.Close raises FormClosing before the window closes, so a FormClosing handler that cancels
    ''' also stops this exit.
    ''' </summary>
    Private Sub CloseForm(sender As System.Object, e As System.EventArgs) Handles ExitMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' This is the same field CutSelectedText reads, so setting it chooses the panel used by the
    ''' next cut.
    ''' </summary>
    Friend Property CurrentTab As TabPage
        Get
            Return CurrentTabPage
        End Get
        Set(ByVal value As TabPage)
            CurrentTabPage = value
        End Set
    End Property

    ''' <summary>
    ''' Cuts the selection from the focused TextBox or ComboBox on the panel that belongs to the
    ''' page in CurrentTabPage, then sets PasteMenuItem from the clipboard contents. Any failure is
    ''' swallowed.
    ''' </summary>
    Private Sub CutSelectedText(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutMenuItem.Click
        ' The outer Try also covers a CurrentTabPage of Nothing, in which case the handler does
        ' nothing at all.
        Try
            ' The first case whose resource string equals the page name wins. A page name matching
            ' no case skips the cut entirely and goes straight to the paste-menu update.
            Select Case CurrentTabPage.Name
                Case StringResources.GetString(1040305607)
                    Try
                        ' The TextBox attempt fails in three ways, each sending control to the
                        ' ComboBox attempt: a focused control of another type makes CType throw
                        ' InvalidCastException, a Nothing ActiveControl casts to Nothing and then
                        ' SelectedText throws, and an empty selection makes Clipboard.SetText
                        ' throw because it rejects empty text.
                        Dim box As TextBox = CType(DetailsPanel.ActiveControl, TextBox)
                        My.Computer.Clipboard.SetText(box.SelectedText)
                        ' Clearing happens only after SetText succeeds, so a failed copy leaves
                        ' the selected text in the box.
                        box.SelectedText = String.Empty
                    Catch
                        Try
                            Dim combo As ComboBox = CType(DetailsPanel.ActiveControl, ComboBox)
                            My.Computer.Clipboard.SetText(combo.SelectedText)
                            combo.SelectedText = String.Empty
                        Catch
                            ' Leaving here skips the PasteMenuItem update at the end, so the menu
                            ' keeps its earlier state. For example, with nothing selected in a
                            ' TextBox, both SetText calls throw and the cut ends here.
                            Exit Sub
                        End Try
                    End Try
                ' Each remaining case repeats the same TextBox-then-ComboBox sequence on its own
                ' panel, so a change to cut behavior has to be made in every copy.
                Case StringResources.GetString(1040306075)
                    Try
                        Dim box As TextBox = CType(UsersPanel.ActiveControl, TextBox)
                        My.Computer.Clipboard.SetText(box.SelectedText)
                        box.SelectedText = String.Empty
                    Catch
                        Try
                            Dim combo As ComboBox = CType(UsersPanel.ActiveControl, ComboBox)
                            My.Computer.Clipboard.SetText(combo.SelectedText)
                            combo.SelectedText = String.Empty
                        Catch
                            Exit Sub
                        End Try
                    End Try
                Case StringResources.GetString(1040305809)
                    Try
                        Dim box As TextBox = CType(BranchesPanel.ActiveControl, TextBox)
                        My.Computer.Clipboard.SetText(box.SelectedText)
                        box.SelectedText = String.Empty
                    Catch
                        Try
                            Dim combo As ComboBox = CType(BranchesPanel.ActiveControl, ComboBox)
                            My.Computer.Clipboard.SetText(combo.SelectedText)
                            combo.SelectedText = String.Empty
                        Catch
                            Exit Sub
                        End Try
                    End Try
                Case StringResources.GetString(1040306021)
                    Try
                        Dim box As TextBox = CType(InfoPanel.ActiveControl, TextBox)
                        My.Computer.Clipboard.SetText(box.SelectedText)
                        box.SelectedText = String.Empty
                    Catch
                        Try
                            Dim combo As ComboBox = CType(InfoPanel.ActiveControl, ComboBox)
                            My.Computer.Clipboard.SetText(combo.SelectedText)
                            combo.SelectedText = String.Empty
                        Catch
                            Exit Sub
                        End Try
                    End Try
                Case StringResources.GetString(1040305697)
                    ' This page holds inner pages, so the panel is chosen by ActiveTab rather than
                    ' CurrentTabPage. An inner page matching no case copies nothing.
                    Select Case ActiveTab.Name
                        Case StringResources.GetString(1040309944)
                            Try
                                Dim box As TextBox = CType(PurchasePanel.ActiveControl, TextBox)
                                My.Computer.Clipboard.SetText(box.SelectedText)
                                box.SelectedText = String.Empty
                            Catch
                                Try
                                    Dim combo As ComboBox = CType(PurchasePanel.ActiveControl, ComboBox)
                                    My.Computer.Clipboard.SetText(combo.SelectedText)
                                    combo.SelectedText = String.Empty
                                Catch
                                    Exit Sub
                                End Try
                            End Try
                        Case StringResources.GetString(1040303072)
                            Try
                                Dim box As TextBox = CType(SalePanel.ActiveControl, TextBox)
                                My.Computer.Clipboard.SetText(box.SelectedText)
                                box.SelectedText = String.Empty
                            Catch
                                Try
                                    Dim combo As ComboBox = CType(SalePanel.ActiveControl, ComboBox)
                                    My.Computer.Clipboard.SetText(combo.SelectedText)
                                    combo.SelectedText = String.Empty
                                Catch
                                    Exit Sub
                                End Try
                            End Try
                        Case StringResources.GetString(1040308532)
                            Try
                                Dim box As TextBox = CType(TransferPanel.ActiveControl, TextBox)
                                My.Computer.Clipboard.SetText(box.SelectedText)
                                box.SelectedText = String.Empty
                            Catch
                                Try
                                    Dim combo As ComboBox = CType(TransferPanel.ActiveControl, ComboBox)
                                    My.Computer.Clipboard.SetText(combo.SelectedText)
                                    combo.SelectedText = String.Empty
                                Catch
                                    Exit Sub
                                End Try
                            End Try
                    End Select
                Case StringResources.GetString(1040304575)
                    Dim activeName As String = String.Empty
                    Try
                        ' Reading Name throws when this panel has no focused control, which sends
                        ' the cut to RestorePanel instead.
                        activeName = BackupPanel.ActiveControl.Name
                        ' Once the name read above has succeeded, a failure in this block exits
                        ' without trying RestorePanel. A focused non-text control on BackupPanel
                        ' therefore never lets the cut reach RestorePanel.
                        Try
                            Dim box As TextBox = CType(BackupPanel.ActiveControl, TextBox)
                            My.Computer.Clipboard.SetText(box.SelectedText)
                            box.SelectedText = String.Empty
                        Catch
                            Try
                                Dim combo As ComboBox = CType(BackupPanel.ActiveControl, ComboBox)
                                My.Computer.Clipboard.SetText(combo.SelectedText)
                                combo.SelectedText = String.Empty
                            Catch
                                ' This Exit Sub sits inside the outer Try of the Backup block, but
                                ' Exit Sub is not an exception, so the Catch that handles
                                ' RestorePanel does not run.
                                Exit Sub
                            End Try
                        End Try
                    Catch ex As Exception
                        ' This branch runs only when the name read above throws, meaning
                        ' BackupPanel has no focused control. It then uses the same two attempts
                        ' on RestorePanel.
                        Try
                            Dim box As TextBox = CType(RestorePanel.ActiveControl, TextBox)
                            My.Computer.Clipboard.SetText(box.SelectedText)
                            box.SelectedText = String.Empty
                        Catch
                            Try
                                Dim combo As ComboBox = CType(RestorePanel.ActiveControl, ComboBox)
                                My.Computer.Clipboard.SetText(combo.SelectedText)
                                combo.SelectedText = String.Empty
                            Catch
                                Exit Sub
                            End Try
                        End Try
                    End Try
            End Select

            ' ContainsText checks the clipboard as a whole, so text put there by another program
            ' also enables Paste. This line is reached after a successful cut or when no case
            ' matched, never after one of the Exit Sub branches.
            If My.Computer.Clipboard.ContainsText() Then
                PasteMenuItem.Enabled = True
            Else
                PasteMenuItem.Enabled = False
            End If
        Catch

        End Try
    End Sub
End Class
