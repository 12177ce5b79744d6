Imports TordeVio
Imports System.Data.SqlServerCe
Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region " Class Member Variables"


#End Region

    ''' <summary>
    ''' Every member is assigned before InitializeComponent, so none is Nothing when the designer
    ''' code runs.
    ''' </summary>
    Sub New()

        ActiveTab = PurchaseTab
        Connection = New SqlCeConnection()
        Session = New TabHelper
        DataStore = New SSDataCompact(GetDatabaseFile(), GetBlankDatabaseFile())
        ResultLimits = New SSResultLimitValues
        Feedback = New SSFeedback
        RecordView = New DataView
        Log = New SSLog()
        Login = New LoginInfo
        DataTable = New System.Data.DataTable
        ' A new window starts outside any transaction.
        InTransaction = False
        PageNavigator = New SSPageNavigator()
        Options = New Dimensions
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub


    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the component
        ' list throws.
        Try
            ' Components are released only on an explicit Dispose; when disposing is False,
            ' managed objects are left alone.
            If disposing Then
                If Not (Components Is Nothing) Then
                    Components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

End Class
