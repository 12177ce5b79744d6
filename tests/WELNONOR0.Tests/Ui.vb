Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports System.Xml.Linq

''' <summary>
''' Runs each test on the one window thread of the tests, as the program runs on its window thread,
''' and gives each a new main window: My.Forms' default instances are dropped after each test.
''' </summary>
Friend Module Ui

    Private ReadOnly Queue As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private Worker As Thread

    Friend Sub Run(ByVal body As Action)
        SyncLock Queue
            If Worker Is Nothing Then
                Worker = New Thread(Sub()
                                        For Each item As Action In Queue.GetConsumingEnumerable()
                                            item()
                                        Next
                                    End Sub)
                Worker.IsBackground = True
                Worker.SetApartmentState(ApartmentState.STA)
                Worker.Start()
            End If
        End SyncLock
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        Queue.Add(Sub()
                      Try
                          Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
                          body()
                      Catch ex As Exception
                          failure = ex
                      Finally
                          For Each window As Form In Application.OpenForms.Cast(Of Form)().ToList()
                              window.Dispose()
                          Next
                          Dim defaults As Object = WELNONOR._0.My.MyProject.Forms
                          For Each instance As PropertyInfo In defaults.GetType().GetProperties().Where(Function(p) GetType(Form).IsAssignableFrom(p.PropertyType))
                              instance.SetValue(defaults, Nothing)
                          Next
                          done.Set()
                      End Try
                  End Sub)
        If Not done.Wait(TimeSpan.FromSeconds(120)) Then Throw New TimeoutException("The test's window thread did not end.")
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
    End Sub

    ''' <summary>
    ''' The main window as the program makes it, with what MainLoad sets before the licence check
    ''' (the database files, the connection string and the data object) on a fresh copy of the
    ''' program's database; the test begins behind the licence check.
    ''' </summary>
    Friend Function MainBehindGate() As Main
        Dim folder As String = Path.Combine(Path.GetTempPath(), "welnonor-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim database As String = Path.Combine(folder, "AccessDatabase.sdf")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AccessDatabase.sdf"), database)
        Dim window As Main = WELNONOR._0.My.MyProject.Forms.Main
        SetField(window, "DatabaseFile", database)
        SetField(window, "BlankDatabaseFile", "BlankDB.sdf")
        SetField(window, "TemplatesFolder", folder)
        window.Connection.ConnectionString = "Data Source = " & database
        window.DataStore = New TordeVio.SSDataCompact(database, "BlankDB.sdf")
        window.CurrentTab = window.ProductsTab
        Dim handle As IntPtr = window.Handle
        Return window
    End Function

    Friend Sub SetField(ByVal target As Object, ByVal name As String, ByVal value As Object)
        target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(target, value)
    End Sub

    ''' <summary>
    ''' Raises a control's event the way the control does, through its protected On... method, so
    ''' the handlers wired to it run.
    ''' </summary>
    Friend Sub Raise(ByVal target As Object, ByVal method As String, ByVal args As EventArgs)
        Try
            target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, New Type() {args.GetType()}, Nothing).Invoke(target, New Object() {args})
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Sub

    ''' <summary>
    ''' The text that LicenseManager.ShowXmlMessage shows for the number.
    ''' </summary>
    Friend Function Message(ByVal number As Integer) As String
        Return XDocument.Load(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Messages.xml")).Root.Elements("message").First(Function(m) CStr(m.Attribute("id")) = CStr(number)).Value
    End Function

    Friend Sub Click(ByVal target As Control)
        Raise(target, "OnClick", EventArgs.Empty)
    End Sub

    Friend Sub ClickLink(ByVal link As LinkLabel)
        Raise(link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(New LinkLabel.Link()))
    End Sub

End Module

''' <summary>
''' Answers each modal window that opens while it runs (a message box or a dialog) with the given
''' result, and keeps the text that each showed.
''' </summary>
Friend NotInheritable Class Answers
    Implements IDisposable

    Private WithEvents Ticker As New System.Windows.Forms.Timer With {.Interval = 50}
    Friend ReadOnly Shown As New List(Of String)
    Friend Answer As DialogResult
    ''' <summary>
    ''' Called with each modal window that is not a message box; it may work the window and close
    ''' it itself.
    ''' </summary>
    Friend Work As Action(Of Form)
    Private ReadOnly Seen As New HashSet(Of Form)

    Sub New(ByVal answer As DialogResult)
        Me.Answer = answer
        Ticker.Start()
    End Sub

    Private Sub Close(ByVal sender As Object, ByVal e As EventArgs) Handles Ticker.Tick
        For Each window As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If window.Modal AndAlso Seen.Add(window) Then
                Dim textField As FieldInfo = window.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Shown.Add(If(textField IsNot Nothing, CStr(textField.GetValue(window)), window.Text))
                If textField Is Nothing AndAlso Work IsNot Nothing Then
                    Dim current As Form = window
                    current.BeginInvoke(New Action(Sub()
                                                       Work(current)
                                                       If current.Visible Then current.Close()
                                                   End Sub))
                Else
                    window.DialogResult = Answer
                End If
            End If
        Next
    End Sub

    Friend Function Texts() As String
        Return String.Join(" | ", Shown)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Stop()
        Ticker.Dispose()
    End Sub

End Class
