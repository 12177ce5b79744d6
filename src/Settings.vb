' Shows a settings form that reads name and value rows from the Settings table into five option
' combo boxes and a two-colour preview panel, lets the user change them, and writes them back. The
' form-level table DT is filled in Load and then edited in place by the combo, colour-link and
' reset handlers, which address rows by fixed position. Save copies chosen rows into the main
' form's settings and applies permission checks. It then pushes the colours to the main form's
' task panel, and only after that writes DT back through DTC. Handlers that index DT depend on
' Load having filled it; otherwise they fall into their empty Catch blocks.
Imports TordeVio
Public Class Settings

    ''' <summary>
    ''' Built once per form instance from the main form's database file and blank database file; its
    ''' Update call in Save is where edits to DT reach storage.
    ''' </summary>
    Dim DTC As New SSDataCompact(My.Forms.Main.GetDatabaseFile(), My.Forms.Main.GetBlankDatabaseFile())
    ''' <summary>
    ''' One dialog serves both colour links, so it opens on whichever colour was last picked in
    ''' either of them.
    ''' </summary>
    Dim CD As New ColorDialog
    ''' <summary>
    ''' Working copy of the Settings rows; handlers reach rows 0 to 6 by position, so the row order
    ''' returned by the query decides which setting each handler edits.
    ''' </summary>
    Dim DT As New DataTable
    'Constructor
    ''' <summary>
    ''' Constructor for the Settings Form
    ''' </summary>
    ''' <remarks></remarks>

    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Closes the Settings form
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Btn_Cancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Cancel.Click
        'Closes Form
        Me.Close()
    End Sub
    Private Sub FRM_Settings_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Activated
    End Sub
    Private Sub FRM_Settings_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Click

    End Sub
    'Forces the and janitor to clean up the screen
    Private Sub FRM_Settings_Closing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Disposing here releases the form and its controls as it closes, so the next opening
        ' works on a new form with a freshly loaded DT.
        Me.Dispose()
    End Sub
    'Form control settings and allows user to choose between various options via form selection

    ''' <summary>
    ''' Loads Application default settings
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FRM_Settings_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim i As DataRow
        ' Each item list is cleared before it is refilled, so loading again does not duplicate the
        ' Enabled and Disabled choices.
        With Me.Cmb_Security.Items
            .Clear()
            .Add("Enabled")
            .Add("Disabled")
        End With
        With Me.Cmb_Alert.Items
            .Clear()
            .Add("Enabled")
            .Add("Disabled")
        End With
        With Me.Cmb_Logging.Items
            .Clear()
            .Add("Enabled")
            .Add("Disabled")
        End With
        With Me.Cmb_Dump.Items
            .Clear()
            .Add("Enabled")
            .Add("Disabled")
        End With
        With Me.Cmb_Optimise.Items
            .Clear()
            .Add("Every Startup")
            .Add("Every Exit")
        End With
        ' The code relies on column 0 holding the setting name and column 1, named Value, holding
        ' its value.
        DTC.SelectCommand = "SELECT * FROM Settings"
        ' DT is replaced by whatever GetData returns, and every later handler works on that
        ' returned table.
        DT = DTC.GetData(DT, False)


        ' Rows are matched on their name here; names not listed fall through the Select Case
        ' without effect.
        For Each i In DT.Rows
            Select Case i(0)
                Case "Security"
                    Try
                        ' An empty value falls back to Disabled, and a DBNull value makes the
                        ' comparison throw, which the Catch also turns into Disabled.
                        If i(1) <> String.Empty Then
                            Me.Cmb_Security.Text = i(1)
                        Else
                            Me.Cmb_Security.Text = "Disabled"
                        End If
                    Catch
                        Me.Cmb_Security.Text = "Disabled"
                    End Try
                Case "Logging"
                    Try
                        If i(1) <> String.Empty Then
                            Me.Cmb_Logging.Text = i(1)
                        Else
                            Me.Cmb_Logging.Text = "Disabled"
                        End If
                    Catch
                        Me.Cmb_Logging.Text = "Disabled"
                    End Try
                Case "Alerts"
                    Try
                        If i(1) <> String.Empty Then
                            Me.Cmb_Alert.Text = i(1)
                        Else
                            Me.Cmb_Alert.Text = "Disabled"
                        End If
                    Catch
                        Me.Cmb_Alert.Text = "Disabled"
                    End Try
                Case "Backups"
                    Try
                        If i(1) <> String.Empty Then
                            Me.Cmb_Dump.Text = i(1)
                        Else
                            Me.Cmb_Dump.Text = "Disabled"
                        End If
                    Catch
                        Me.Cmb_Dump.Text = "Disabled"
                    End Try
                Case "SQLCleanup"
                    Try
                        If i(1) <> String.Empty Then
                            ' This setting falls back to Every Exit rather than Disabled, matching
                            ' the timing choices loaded into Cmb_Optimise.
                            Me.Cmb_Optimise.Text = i(1)
                        Else
                            Me.Cmb_Optimise.Text = "Every Exit"
                        End If
                    Catch ex As Exception
                        Me.Cmb_Optimise.Text = "Every Exit"
                    End Try
            End Select
        Next
        Try
            ' Row 3 is read as the start colour by position: its text is converted to an Integer
            ' ARGB value, e.g. -16777216 gives opaque black. A non-numeric value or a missing row
            ' throws and selects WhiteSmoke, while an empty value keeps the panel's current
            ' colour.
            If DT.Rows.Item(3).Item(1) <> String.Empty Then
                Me.SsPanel1.StartColor = Color.FromArgb(CType(DT.Rows.Item(3).Item(1), Integer))
            End If
        Catch
            Me.SsPanel1.StartColor = Color.WhiteSmoke
        End Try


        Try
            ' Same rule for row 4 and the end colour, with Silver as the fallback.
            If DT.Rows.Item(4).Item(1) <> String.Empty Then
                Me.SsPanel1.EndColor = Color.FromArgb(CType(DT.Rows.Item(4).Item(1), Integer))
            End If
        Catch
            Me.SsPanel1.EndColor = Color.Silver
        End Try


        SsPanel1.Refresh()


    End Sub
    ''' <summary>
    '''  Start value colour preferences
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub LL_Start_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LL_Start.LinkClicked
        'Starting colour for the Data Form
        Try
            'Preferentance
            If CD.ShowDialog() <> DialogResult.OK Then Exit Sub
            '============
            Me.SsPanel1.StartColor = CD.Color
            SsPanel1.Refresh()
            ' The colour is stored as its signed ARGB integer, the form that Load and Save turn
            ' back into a colour with Color.FromArgb; cancelling the dialog leaves both the panel
            ' and the row unchanged.
            DT.Rows.Item(3)("Value") = CD.Color.ToArgb
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' End value colour preferences
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub LL_End_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LL_End.LinkClicked
        'Ending colour for the Data Form
        Try
            'Preferentance
            If CD.ShowDialog() <> DialogResult.OK Then Exit Sub
            '============
            Me.SsPanel1.EndColor = CD.Color
            SsPanel1.Refresh()
            ' Same as the start link, with row 4 holding the end colour's ARGB integer.
            DT.Rows.Item(4)("Value") = CD.Color.ToArgb
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Saves the settings to the database and updates the main form with the prefered colours
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Btn_Save_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Save.Click
        'Save to database -> reload the colour settings for the application
        '=====================================================================
        Dim CurrentSettings As Main.AppSettings
        ' The settings value from GetSettings is updated field by field and handed back through
        ' SetSettings below; each copy sits in its own Try, so a missing row or failed conversion
        ' skips only that field.
        CurrentSettings = My.Forms.Main.GetSettings()
        Try
            ' Rows 3 and 4, the colour integers, travel in SourcePath and TargetPath, and the
            ' task-panel code below reads the colours back from these two fields.
            CurrentSettings.SourcePath = DT.Rows.Item(3).Item("Value")
        Catch
        End Try
        Try
            CurrentSettings.TargetPath = DT.Rows.Item(4).Item("Value")
        Catch
        End Try
        Try
            CurrentSettings.Owner = DT.Rows.Item(0).Item("Value")
        Catch
        End Try
        Try
            CurrentSettings.Author = DT.Rows.Item(1).Item("Value")
        Catch
        End Try
        Try
            CurrentSettings.Notes = DT.Rows.Item(6).Item("Value")
        Catch
        End Try
        Try
            ' A changed row 2 reaches Title only when the user level is SUPERVISOR in any letter
            ' case. Anyone else gets message 311, and row 2 is reset to the current Title, so the
            ' reverted value is what gets saved.
            If CurrentSettings.Title <> DT.Rows.Item(2).Item("Value") Then
                If UCase(My.Forms.Main.GetPermissions().UserLevel) <> "SUPERVISOR" Then
                    LicenseManager.ShowXmlMessage(311, MsgBoxStyle.Exclamation)
                    DT.Rows.Item(2).Item("Value") = CurrentSettings.Title
                Else
                    CurrentSettings.Title = DT.Rows.Item(2).Item("Value")
                End If
            End If
        Catch
        End Try

        Dim PurgeDT As DataTable
        Dim PurgeData As SSDataCompact
        Try
            ' Enabled requires at least one row in the Purge table. With none, message 310 is
            ' shown and the setting is forced to Disabled in both DT and Filter; otherwise Filter
            ' becomes Enabled. Either branch leaves the Try and skips the permission check below.
            If DT.Rows.Item(5).Item("Value") = "Enabled" Then
                ' A separate SSDataCompact and table run the Purge query, so DTC keeps its
                ' Settings select command for the Update below.
                PurgeData = New SSDataCompact(My.Forms.Main.GetDatabaseFile(), My.Forms.Main.GetBlankDatabaseFile())
                PurgeDT = New DataTable
                'Preferences
                PurgeData.SelectCommand = "SELECT * FROM Purge"
                'Preferences
                PurgeDT = PurgeData.GetData(PurgeDT, False)
                If PurgeDT.Rows.Count = 0 Then
                    LicenseManager.ShowXmlMessage(310, MsgBoxStyle.Exclamation)
                    'Preferences
                    DT.Rows.Item(5).Item("Value") = "Disabled"
                    CurrentSettings.Filter = "Disabled"
                    Exit Try
                Else
                    'Preferences
                    CurrentSettings.Filter = DT.Rows.Item(5).Item("Value")
                    Exit Try
                End If
            End If
            'Preferences
            If UCase(My.Forms.Main.GetPermissions().UserLevel) <> "SUPERVISOR" And My.Forms.Main.GetPermissions().UserLevel <> String.Empty And CurrentSettings.Filter <> DT.Rows.Item(5).Item("Value") Then
                LicenseManager.ShowXmlMessage(311, MsgBoxStyle.Exclamation)
                'Preferences
                DT.Rows.Item(5).Item("Value") = "Enabled"
                CurrentSettings.Filter = "Enabled"
            Else
                'Preferences
                CurrentSettings.Filter = DT.Rows.Item(5).Item("Value")
            End If
        Catch
        End Try
        ' The selection is stored before the colours are read back through GetSettings(), so
        ' the main panels pick up the new values.
        My.Forms.Main.SetSettings(CurrentSettings)
        Try
            ' The task panel colours are rebuilt from the settings just stored. An empty field
            ' keeps the current colour, and a value that will not convert to Integer falls back to
            ' WhiteSmoke for the start or Silver for the end.
            If My.Forms.Main.GetSettings().SourcePath <> String.Empty Then
                My.Forms.Main.TaskPanel.StartColor = Color.FromArgb(CType(My.Forms.Main.GetSettings().SourcePath, Integer))
                My.Forms.Main.TaskPanel.StartColor = Color.FromArgb(CType(My.Forms.Main.GetSettings().SourcePath, Integer))
            End If
        Catch
            My.Forms.Main.TaskPanel.StartColor = Color.WhiteSmoke
            My.Forms.Main.TaskPanel.StartColor = Color.WhiteSmoke
        End Try

        Try
            If My.Forms.Main.GetSettings().TargetPath <> String.Empty Then
                My.Forms.Main.TaskPanel.EndColor = Color.FromArgb(CType(My.Forms.Main.GetSettings().TargetPath, Integer))
                My.Forms.Main.TaskPanel.EndColor = Color.FromArgb(CType(My.Forms.Main.GetSettings().TargetPath, Integer))
            End If
        Catch
            My.Forms.Main.TaskPanel.EndColor = Color.Silver
            My.Forms.Main.TaskPanel.EndColor = Color.Silver
        End Try

        ' Edited rows are written back only here, after the checks above have reverted any refused
        ' changes in DT; closing without Save leaves storage untouched.
        DTC.Update(DT)
        ' Repaints the main form's task panel so the new colours show at once.
        My.Forms.Main.TaskPanel.Refresh()
        My.Forms.Main.TaskPanel.Refresh()

        Me.Close()
    End Sub

    Private Sub Combo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_Security.SelectedIndexChanged, Cmb_Logging.SelectedIndexChanged, Cmb_Alert.SelectedIndexChanged, Cmb_Dump.SelectedIndexChanged, Cmb_Optimise.SelectedIndexChanged
        ' Each combo box writes its text into a fixed row of DT chosen by the control's name; for
        ' example, a change in Cmb_Logging writes row 2, column 1. Save reads those same
        ' positions, so this mapping and the indices in Btn_Save_Click must change together.
        ' Setting Text in Load can select an item and raise this handler, so these writes also
        ' happen while the form loads.
        Dim CMB As ComboBox = CType(sender, ComboBox)
        Try
            Select Case CMB.Name
                Case "Cmb_Security"
                    DT.Rows.Item(5).Item(1) = CMB.Text
                Case "Cmb_Logging"
                    DT.Rows.Item(2).Item(1) = CMB.Text
                Case "Cmb_Alert"
                    DT.Rows.Item(0).Item(1) = CMB.Text
                Case "Cmb_Dump"
                    DT.Rows.Item(1).Item(1) = CMB.Text
                Case "Cmb_Optimise"
                    DT.Rows.Item(6).Item(1) = CMB.Text
            End Select
        Catch
        End Try
    End Sub

    Private Sub SsPanel1_Paint(sender As Object, e As PaintEventArgs) Handles SsPanel1.Paint
    End Sub

    ''' <summary>
    ''' Puts Silver as the start colour and WhiteSmoke as the end colour into rows 3 and 4 and the
    ''' preview; like the colour links, this only changes DT, and nothing is stored until Save.
    ''' </summary>
    Private Sub LL_Reset_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LL_Reset.LinkClicked
        Try
            Me.SsPanel1.StartColor = Color.Silver
            DT.Rows.Item(3)("Value") = Color.Silver.ToArgb
            Me.SsPanel1.EndColor = Color.WhiteSmoke
            DT.Rows.Item(4)("Value") = Color.WhiteSmoke.ToArgb
            SsPanel1.Refresh()
        Catch EX As Exception

        End Try
    End Sub
End Class
