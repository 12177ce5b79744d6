Imports TordeVio
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlServerCe
Partial Public Class Main
    Inherits Form

#Region " Procedures "
    Private Sub OnActionButtonClick(ByVal e As Object, ByVal args As EventArgs) Handles SavePurchaseButton.Click, SaveSaleButton.Click, SaveTranButton.Click
        Dim TheButton As Button = CType(e, Button)

        If GetCurrentSelection().Filter = StringResources.GetString(1040318345) Then
            If GetFirstTabControl().SelectedTab.Name = StringResources.GetString(1040309944) And SelectedItem().CanAdd = False Then
                LicenseManager.ShowXmlMessage(108, MsgBoxStyle.Exclamation)
                GoTo RefreshView
            End If
            If GetFirstTabControl().SelectedTab.Name = StringResources.GetString(1040303072) And SelectedItem().CanEdit = False Then
                LicenseManager.ShowXmlMessage(108, MsgBoxStyle.Exclamation)
                GoTo RefreshView
            End If
            If GetFirstTabControl().SelectedTab.Name = StringResources.GetString(1040308532) And SelectedItem().CanDelete = False Then
                LicenseManager.ShowXmlMessage(108, MsgBoxStyle.Exclamation)
                GoTo RefreshView
            End If
        End If
        Dim ds As New SSDataCompact(CStr(CachedState()), GetHeaderText())
        Dim dt As New DataTable
        Dim LastItemNumber As String = String.Empty
        Dim filter As String

        ds.SelectCommand = StringResources.GetString(1040317409)

        dt = ds.GetData(dt, False)
        filter = StringResources.GetString(1040311528) & GetFifthComboBox().Text.Replace("'", "''") & StringResources.GetString(1040316661)
        Dim ItemVals() As DataRow = dt.Select(filter)
        Dim SumToReduce As Integer = 0
        Dim SumToAdd As Integer = 0
        Select Case TheButton.Name
            Case StringResources.GetString(1040308453)
                If GetTenthTextBox().Text = String.Empty Or GetEleventhTextBox().Text = String.Empty Then _
                    LicenseManager.ShowXmlMessage(328, MsgBoxStyle.Exclamation) : Exit Sub

                Dim AccountsFilter, TransactionType As String
                Dim rows() As DataRow

                TransactionType = GetMode()
                AccountsFilter = StringResources.GetString(1040311528) & GetFirstComboBox().Text.Replace("'", "''") & StringResources.GetString(1040316661)
                rows = dt.Select(AccountsFilter)

                Select Case TransactionType

                    Case StringResources.GetString(1040303391)
                        Try
                            Dim NewRwTran As DataRow
                            NewRwTran = DataTable.NewRow
                            NewRwTran.Item(StringResources.GetString(1040318219)) = Guid.NewGuid
                            NewRwTran.Item(StringResources.GetString(1040317282)) = GetTransactionDatePicker().Value.Date
                            NewRwTran.Item(StringResources.GetString(1040318208)) = GetTenthTextBox().Text
                            NewRwTran.Item(StringResources.GetString(1040311437)) = GetSecondComboBox().Text
                            NewRwTran.Item(StringResources.GetString(1040317276)) = GetNinthTextBox().Text
                            NewRwTran.Item(StringResources.GetString(1040317218)) = StringResources.GetString(1040317261)
                            NewRwTran.Item(StringResources.GetString(1040317305)) = GetEleventhTextBox().Text
                            NewRwTran.Item(StringResources.GetString(1040316946)) = rows(0)(StringResources.GetString(1040316930))
                            DataTable.Rows.Add(NewRwTran)
                            Connection.Open()
                            ActiveTransaction = Connection.BeginTransaction()
                            GetMainAdapter().Transaction = ActiveTransaction
                            GetMainAdapter().SetTransaction(Connection)
                            InTransaction = True
                            GetMainAdapter().Update(DataTable)
                            If GetMainAdapter().Errors.HasErrors Then Throw New DataException()

                            Try
                                SetBusy(LicenseManager.ApplyStockAdjustment(NewRwTran, CInt(GetEleventhTextBox().Text), CStr(rows(0)(StringResources.GetString(1040316930))), StringResources.GetString(1040317261), ActiveTransaction, True, GetFirstComboBox().Text))
                            Catch : SetBusy(False) : End Try

                            If GetMainAdapter().Errors.HasErrors Or IsBusy() = False Then
                                LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                                ActiveTransaction.Rollback()
                                Connection.Close()
                                GetMainAdapter().ReleaseTransaction()
                                InTransaction = False
                                Exit Select
                            End If
                            ActiveTransaction.Commit()

                            Connection.Close()
                            GetMainAdapter().ReleaseTransaction()
                            InTransaction = False
                        Catch ex As Exception

                            Try
                                LicenseManager.ShowXmlMessage(106, MsgBoxStyle.Exclamation)
                                ActiveTransaction.Rollback()
                                Connection.Close()
                                GetMainAdapter().ReleaseTransaction()
                                InTransaction = False
                            Catch : End Try

                        End Try

                    Case StringResources.GetString(1040303396)
                        Try
                            Dim CurrentRowNUmbersRepair As Collections.Generic.List(Of Integer)

                            CurrentRowNUmbersRepair = GetMainAdapter().FindSingle(DataTable, StringResources.GetString(1040318219), StringResources.GetString(1040318219), GetMainGrid().SelectedRows(0).Cells(StringResources.GetString(1040318219)).Value.ToString).RowNumbers

                            Dim CurrentRow As DataRow = DataTable.Rows(CurrentRowNUmbersRepair(0))
                            With CurrentRow
                                Dim OldItem As String = String.Empty
                                Dim OldTotal As Integer = 0
                                Dim OldItemID As String = String.Empty
                                .Item(StringResources.GetString(1040318219)) = Guid.NewGuid
                                .Item(StringResources.GetString(1040317282)) = GetTransactionDatePicker().Value.Date
                                .Item(StringResources.GetString(1040318208)) = GetTenthTextBox().Text
                                .Item(StringResources.GetString(1040311437)) = GetSecondComboBox().Text
                                .Item(StringResources.GetString(1040317276)) = GetNinthTextBox().Text
                                OldItem = .Item(StringResources.GetString(1040317218))
                                .Item(StringResources.GetString(1040317218)) = StringResources.GetString(1040317261)
                                SumToReduce = GetEleventhTextBox().Text - .Item(StringResources.GetString(1040317305))
                                OldTotal = .Item(StringResources.GetString(1040317305))
                                .Item(StringResources.GetString(1040317305)) = GetEleventhTextBox().Text

                                LastItemNumber = .Item(StringResources.GetString(1040316946))
                                .Item(StringResources.GetString(1040316946)) = rows(0)(StringResources.GetString(1040316930))
                                Try
                                    OldItemID = .Item(StringResources.GetString(1040317170))
                                Catch
                                    OldItemID = String.Empty
                                End Try
                                .Item(StringResources.GetString(1040317170)) = String.Empty
                                Connection.Open()
                                ActiveTransaction = Connection.BeginTransaction()
                                GetMainAdapter().Transaction = ActiveTransaction
                                GetMainAdapter().SetTransaction(Connection)
                                InTransaction = True
                                GetMainAdapter().Update(DataTable)
                                Try

                                    If OldItem <> .Item(StringResources.GetString(1040317218)) Then
                                        If OldItem = StringResources.GetString(1040311448) Then
                                            SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, OldTotal, LastItemNumber, StringResources.GetString(1040317261), ActiveTransaction, True, String.Empty))
                                        Else
                                            SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, OldTotal, OldItemID, StringResources.GetString(1040317261), ActiveTransaction, True, String.Empty))
                                            SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, OldTotal, LastItemNumber, StringResources.GetString(1040311448), ActiveTransaction, True, String.Empty))
                                        End If
                                    End If
                                Catch
                                    Throw
                                End Try
                                If LastItemNumber <> .Item(StringResources.GetString(1040316946)) Or OldItem <> .Item(StringResources.GetString(1040317218)) Then
                                    If OldItem = .Item(StringResources.GetString(1040317218)) Then
                                        SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, CInt(GetEleventhTextBox().Text - SumToReduce), LastItemNumber, StringResources.GetString(1040311448), ActiveTransaction, True, String.Empty))
                                        If GetMainAdapter().Errors.HasErrors Or IsBusy() = False Then
                                            LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                                            ActiveTransaction.Rollback()
                                            Connection.Close()
                                            GetMainAdapter().ReleaseTransaction()
                                            InTransaction = False
                                            Exit Select
                                        End If

                                    End If
                                    SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, CInt(GetEleventhTextBox().Text), CStr(rows(0)(StringResources.GetString(1040316930))), StringResources.GetString(1040317261), ActiveTransaction, True, GetFirstComboBox().Text))

                                    If GetMainAdapter().Errors.HasErrors Or IsBusy() = False Then
                                        LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                                        ActiveTransaction.Rollback()
                                        Connection.Close()
                                        GetMainAdapter().ReleaseTransaction()
                                        InTransaction = False
                                        Exit Select
                                    End If

                                Else
                                    SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, SumToReduce, CStr(rows(0)(StringResources.GetString(1040316930))), StringResources.GetString(1040317261), ActiveTransaction, True, GetFirstComboBox().Text))
                                    If GetMainAdapter().Errors.HasErrors Or IsBusy() = False Then
                                        LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                                        ActiveTransaction.Rollback()
                                        Connection.Close()
                                        GetMainAdapter().ReleaseTransaction()
                                        InTransaction = False
                                        Exit Select
                                    End If

                                End If

                                If GetMainAdapter().Errors.HasErrors And IsBusy() Then
                                    LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                                    ActiveTransaction.Rollback()
                                    Connection.Close()
                                    GetMainAdapter().ReleaseTransaction()
                                    InTransaction = False
                                    Exit Select
                                End If
                                ActiveTransaction.Commit()
                                Connection.Close()
                                GetMainAdapter().ReleaseTransaction()
                                InTransaction = False
                            End With

                        Catch ex As Exception
                            LicenseManager.ShowXmlMessage(106, MsgBoxStyle.Exclamation)
                            Try
                                ActiveTransaction.Rollback()

                                Connection.Close()
                                GetMainAdapter().ReleaseTransaction()
                                InTransaction = False
                            Catch : End Try
                        End Try

                End Select

            Case StringResources.GetString(1040305241)
                If SalePriceBox().Text = String.Empty Then _
                    LicenseManager.ShowXmlMessage(332, MsgBoxStyle.Exclamation) : Exit Sub
                If GetLossAccountTextBox().Text = String.Empty Or GetThirteenthTextBox().Text = String.Empty Then _
                    LicenseManager.ShowXmlMessage(328, MsgBoxStyle.Exclamation) : Exit Sub
                Dim ItemFilter As String
                Dim ItemValRows() As DataRow
                Dim OperationType As String
                OperationType = GetMode()
                ItemFilter = StringResources.GetString(1040311528) & GetThirdComboBox().Text.Replace("'", "''") & StringResources.GetString(1040316661)
                ItemValRows = dt.Select(ItemFilter)

                Select Case OperationType
                    Case StringResources.GetString(1040303391)
                        Try
                            Dim NewRwTransaction As DataRow
                            NewRwTransaction = DataTable.NewRow

                            NewRwTransaction.Item(StringResources.GetString(1040318219)) = Guid.NewGuid
                            NewRwTransaction.Item(StringResources.GetString(1040317282)) = GetLossDatePicker().Value.Date
                            NewRwTransaction.Item(StringResources.GetString(1040318208)) = GetLossAccountTextBox().Text
                            NewRwTransaction.Item(StringResources.GetString(1040311437)) = GetFourthComboBox().Text
                            NewRwTransaction.Item(StringResources.GetString(1040317276)) = GetTwelfthTextBox().Text
                            NewRwTransaction.Item(StringResources.GetString(1040317218)) = StringResources.GetString(1040311448)
                            NewRwTransaction.Item(StringResources.GetString(1040317305)) = GetThirteenthTextBox().Text
                            NewRwTransaction.Item(StringResources.GetString(1040318283)) = SalePriceBox().Text
                            NewRwTransaction.Item(StringResources.GetString(1040311467)) = Decimal.Multiply(CDec(SalePriceBox().Text), CDec(GetThirteenthTextBox().Text))
                            NewRwTransaction.Item(StringResources.GetString(1040316946)) = ItemValRows(0)(StringResources.GetString(1040316930))

                            Dim ds2 As New SSDataCompact(CStr(CachedState()), GetHeaderText())
                            Dim dt2 As New DataTable
                            ds2.SelectCommand = StringResources.GetString(1040311549) & GetLossAccountTextBox().Text.Replace("'", "''") & StringResources.GetString(1040316653) & ItemValRows(0)(StringResources.GetString(1040316930)) & StringResources.GetString(1040316661)
                            dt2 = ds2.GetData(dt2, False)
                            If dt2.Rows.Count = 0 Then LicenseManager.ShowXmlMessage(338, MsgBoxStyle.Exclamation) : Exit Sub
                            If CInt(GetThirteenthTextBox().Text) > CInt(dt2.Rows(0).Item(StringResources.GetString(1040317305))) Then
                                MsgBox(StringResources.GetString(1040311339) & Environment.NewLine & StringResources.GetString(1040311416) & dt2.Rows(0).Item(StringResources.GetString(1040317305)) & StringResources.GetString(1040311685), MsgBoxStyle.Exclamation, Application.ProductName)
                                Exit Sub
                            End If

                            DataTable.Rows.Add(NewRwTransaction)

                            Connection.Open()
                            ActiveTransaction = Connection.BeginTransaction()
                            GetMainAdapter().Transaction = ActiveTransaction
                            GetMainAdapter().SetTransaction(Connection)
                            InTransaction = True
                            GetMainAdapter().Update(DataTable)
                            If GetMainAdapter().Errors.HasErrors Then Throw New DataException()

                            Try
                                SetBusy(LicenseManager.ApplyStockAdjustment(NewRwTransaction, CInt(GetThirteenthTextBox().Text), CStr(ItemValRows(0)(StringResources.GetString(1040316930))), StringResources.GetString(1040311448), ActiveTransaction, True, String.Empty))
                            Catch
                                SetBusy(False)
                            End Try

                            If GetMainAdapter().Errors.HasErrors Or IsBusy() = False Then
                                LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                                ActiveTransaction.Rollback()
                                Connection.Close()
                                GetMainAdapter().ReleaseTransaction()
                                InTransaction = False
                                Exit Select
                            End If

                            ActiveTransaction.Commit()
                            Connection.Close()
                            GetMainAdapter().ReleaseTransaction()
                            InTransaction = False
                        Catch ex As Exception
                            LicenseManager.ShowXmlMessage(106, MsgBoxStyle.Exclamation)
                            Try
                                ActiveTransaction.Rollback()
                                Connection.Close()
                                GetMainAdapter().ReleaseTransaction()
                                InTransaction = False
                            Catch : End Try

                        End Try
                    Case StringResources.GetString(1040303396)
                        Try
                            Dim CurrentRowNUmbersRepair As Collections.Generic.List(Of Integer)

                            CurrentRowNUmbersRepair = GetMainAdapter().FindSingle(DataTable, StringResources.GetString(1040318219), StringResources.GetString(1040318219), GetMainGrid().SelectedRows(0).Cells(StringResources.GetString(1040318219)).Value.ToString).RowNumbers
                            Dim CurrentRow As DataRow = DataTable.Rows(CurrentRowNUmbersRepair(0))
                            With CurrentRow
                                Dim OldTransType As String = String.Empty
                                Dim OldTotal As Integer = 0
                                Dim OldItemID As String = String.Empty

                                .Item(StringResources.GetString(1040318219)) = Guid.NewGuid
                                .Item(StringResources.GetString(1040317282)) = GetLossDatePicker().Value.Date
                                .Item(StringResources.GetString(1040318208)) = GetLossAccountTextBox().Text
                                .Item(StringResources.GetString(1040311437)) = GetFourthComboBox().Text
                                .Item(StringResources.GetString(1040317276)) = GetTwelfthTextBox().Text
                                OldTransType = .Item(StringResources.GetString(1040317218))
                                .Item(StringResources.GetString(1040317218)) = StringResources.GetString(1040311448)
                                SumToReduce = GetThirteenthTextBox().Text - .Item(StringResources.GetString(1040317305))
                                OldTotal = .Item(StringResources.GetString(1040317305))
                                .Item(StringResources.GetString(1040317305)) = GetThirteenthTextBox().Text
                                .Item(StringResources.GetString(1040318283)) = SalePriceBox().Text
                                .Item(StringResources.GetString(1040311467)) = Decimal.Multiply(CDec(SalePriceBox().Text), CDec(GetThirteenthTextBox().Text))
                                LastItemNumber = .Item(StringResources.GetString(1040316946))
                                .Item(StringResources.GetString(1040316946)) = ItemValRows(0)(StringResources.GetString(1040316930))
                                Try
                                    OldItemID = .Item(StringResources.GetString(1040317170))
                                Catch
                                    OldItemID = String.Empty
                                End Try
                                .Item(StringResources.GetString(1040317170)) = String.Empty

                                If SumToReduce > 0 Then
                                    Dim ds2 As New SSDataCompact(CStr(CachedState()), GetHeaderText())
                                    Dim dt2 As New DataTable
                                    ds2.SelectCommand = StringResources.GetString(1040311549) & GetLossAccountTextBox().Text.Replace("'", "''") & StringResources.GetString(1040316653) & ItemValRows(0)(StringResources.GetString(1040316930)) & StringResources.GetString(1040316661)
                                    dt2 = ds2.GetData(dt2, False)
                                    If dt2.Rows.Count = 0 Then LicenseManager.ShowXmlMessage(338, MsgBoxStyle.Exclamation) : DataTable.Rows(CurrentRowNUmbersRepair(0)).RejectChanges() : Exit Sub
                                    If SumToReduce > CInt(dt2.Rows(0).Item(StringResources.GetString(1040317305))) Then
                                        MsgBox(StringResources.GetString(1040311339) & Environment.NewLine & StringResources.GetString(1040311416) & dt2.Rows(0).Item(StringResources.GetString(1040317305)) & StringResources.GetString(1040311685), MsgBoxStyle.Exclamation, Application.ProductName)
                                        DataTable.Rows(CurrentRowNUmbersRepair(0)).RejectChanges()
                                        Exit Sub
                                    End If
                                End If
                                Connection.Open()
                                ActiveTransaction = Connection.BeginTransaction()
                                GetMainAdapter().Transaction = ActiveTransaction
                                GetMainAdapter().SetTransaction(Connection)
                                InTransaction = True
                                GetMainAdapter().Update(DataTable)
                                Try
                                    If OldTransType <> .Item(StringResources.GetString(1040317218)) Then
                                        If OldTransType = StringResources.GetString(1040317261) Then
                                            SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, OldTotal, LastItemNumber, StringResources.GetString(1040311448), ActiveTransaction, True, String.Empty))
                                        Else
                                            SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, OldTotal, OldItemID, StringResources.GetString(1040317261), ActiveTransaction, True, String.Empty))
                                            SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, OldTotal, LastItemNumber, StringResources.GetString(1040311448), ActiveTransaction, True, String.Empty))
                                        End If
                                    End If
                                Catch
                                    Throw
                                End Try

                                If LastItemNumber <> .Item(StringResources.GetString(1040316946)) Or OldTransType <> .Item(StringResources.GetString(1040317218)) Then
                                    SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, CInt(GetThirteenthTextBox().Text), CStr(ItemValRows(0)(StringResources.GetString(1040316930))), StringResources.GetString(1040311448), ActiveTransaction, True, String.Empty))

                                    If GetMainAdapter().Errors.HasErrors Or IsBusy() = False Then
                                        LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                                        ActiveTransaction.Rollback()
                                        Connection.Close()
                                        GetMainAdapter().ReleaseTransaction()
                                        InTransaction = False
                                        Exit Select
                                    End If
                                    If OldTransType = .Item(StringResources.GetString(1040317218)) Then
                                        SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, CInt(GetThirteenthTextBox().Text - SumToReduce), LastItemNumber, StringResources.GetString(1040317261), ActiveTransaction, True, String.Empty))
                                        If GetMainAdapter().Errors.HasErrors Or IsBusy() = False Then
                                            LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                                            ActiveTransaction.Rollback()
                                            Connection.Close()
                                            GetMainAdapter().ReleaseTransaction()
                                            InTransaction = False
                                            Exit Select
                                        End If
                                    End If
                                Else
                                    SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, SumToReduce, CStr(ItemValRows(0)(StringResources.GetString(1040316930))), StringResources.GetString(1040311448), ActiveTransaction, True, String.Empty))
                                    If GetMainAdapter().Errors.HasErrors Or IsBusy() = False Then
                                        LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                                        ActiveTransaction.Rollback()
                                        Connection.Close()
                                        GetMainAdapter().ReleaseTransaction()
                                        InTransaction = False
                                        Exit Select
                                    End If

                                End If
                                If GetMainAdapter().Errors.HasErrors And IsBusy() Then
                                    LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                                    ActiveTransaction.Rollback()
                                    Connection.Close()
                                    GetMainAdapter().ReleaseTransaction()
                                    InTransaction = False
                                    Exit Select
                                End If
                                ActiveTransaction.Commit()
                                Connection.Close()
                                GetMainAdapter().ReleaseTransaction()
                                InTransaction = False
                            End With

                        Catch ex As Exception
                            LicenseManager.ShowXmlMessage(106, MsgBoxStyle.Exclamation)
                            Try
                                ActiveTransaction.Rollback()

                                Connection.Close()
                                GetMainAdapter().ReleaseTransaction()
                                InTransaction = False
                            Catch : End Try

                        End Try
                End Select

            Case StringResources.GetString(1040309149)
                If GetFifthComboBox().Text = GetComboBox24().Text Then
                    LicenseManager.ShowXmlMessage(326, MsgBoxStyle.Exclamation)
                Else
                    If GetTextBox22().Text = String.Empty Or GetTextBox20().Text = String.Empty Then _
                      LicenseManager.ShowXmlMessage(328, MsgBoxStyle.Exclamation) : Exit Sub

                    Dim AccountsFilter, TransactionType As String
                    TransactionType = GetMode()
                    AccountsFilter = StringResources.GetString(1040311528) & GetComboBox24().Text.Replace("'", "''") & StringResources.GetString(1040316661)
                    Dim rowsSold As DataRow()

                    rowsSold = dt.Select(AccountsFilter)

                    Select Case TransactionType
                        Case StringResources.GetString(1040303391)
                            Try
                                Dim NewRwTransaction As DataRow
                                NewRwTransaction = DataTable.NewRow

                                NewRwTransaction.Item(StringResources.GetString(1040318219)) = Guid.NewGuid
                                NewRwTransaction.Item(StringResources.GetString(1040317282)) = GetDateTimePicker52().Value.Date
                                NewRwTransaction.Item(StringResources.GetString(1040318208)) = GetTextBox22().Text
                                NewRwTransaction.Item(StringResources.GetString(1040311437)) = GetComboBox1().Text
                                NewRwTransaction.Item(StringResources.GetString(1040317276)) = GetTextBox18().Text
                                NewRwTransaction.Item(StringResources.GetString(1040317218)) = StringResources.GetString(1040308546)
                                NewRwTransaction.Item(StringResources.GetString(1040317305)) = GetTextBox20().Text
                                NewRwTransaction.Item(StringResources.GetString(1040316946)) = rowsSold(0)(StringResources.GetString(1040316930))
                                NewRwTransaction.Item(StringResources.GetString(1040317170)) = ItemVals(0)(StringResources.GetString(1040316930))

                                Dim ds2 As New SSDataCompact(CStr(CachedState()), GetHeaderText())
                                Dim dt2 As New DataTable
                                ds2.SelectCommand = StringResources.GetString(1040311549) & GetTextBox22().Text.Replace("'", "''") & StringResources.GetString(1040316653) _
                                                    & ItemVals(0)(StringResources.GetString(1040316930)) & StringResources.GetString(1040316661)
                                dt2 = ds2.GetData(dt2, False)
                                If dt2.Rows.Count = 0 Then
                                    LicenseManager.ShowXmlMessage(338, MsgBoxStyle.Exclamation)
                                    Exit Sub
                                End If
                                If CInt(GetTextBox20().Text) > CInt(dt2.Rows(0).Item(StringResources.GetString(1040317305))) Then
                                    MsgBox(StringResources.GetString(1040311339) & Environment.NewLine & StringResources.GetString(1040311416) & dt2.Rows(0).Item(StringResources.GetString(1040317305)) & StringResources.GetString(1040311685), MsgBoxStyle.Exclamation, Application.ProductName)
                                    Exit Sub
                                End If
                                DataTable.Rows.Add(NewRwTransaction)
                                If GetMainAdapter().Errors.HasErrors Then LicenseManager.ShowXmlMessage(106, MsgBoxStyle.Exclamation) : Exit Select

                                Connection.Open()
                                ActiveTransaction = Connection.BeginTransaction()
                                GetMainAdapter().Transaction = ActiveTransaction
                                GetMainAdapter().SetTransaction(Connection)
                                InTransaction = True

                                GetMainAdapter().Update(DataTable)

                                Try
                                    SetBusy(LicenseManager.ApplyStockAdjustment(NewRwTransaction, CInt(GetTextBox20().Text), CStr(ItemVals(0)(StringResources.GetString(1040316930))), StringResources.GetString(1040311448), ActiveTransaction, True, String.Empty))
                                Catch
                                    SetBusy(False)
                                End Try
                                If GetMainAdapter().Errors.HasErrors Or IsBusy() = False Then
                                    LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                                    ActiveTransaction.Rollback()
                                    Connection.Close()
                                    GetMainAdapter().ReleaseTransaction()
                                    InTransaction = False
                                    Exit Select
                                End If
                                Try
                                    SetBusy(LicenseManager.ApplyStockAdjustment(NewRwTransaction, CInt(GetTextBox20().Text), CStr(rowsSold(0)(StringResources.GetString(1040316930))), StringResources.GetString(1040317261), ActiveTransaction, True, GetComboBox24().Text))
                                Catch
                                    SetBusy(False)
                                End Try
                                If GetMainAdapter().Errors.HasErrors Or IsBusy() = False Then
                                    LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                                    ActiveTransaction.Rollback()
                                    Connection.Close()
                                    GetMainAdapter().ReleaseTransaction()
                                    InTransaction = False
                                    Exit Select
                                End If

                                ActiveTransaction.Commit()
                                Connection.Close()
                                GetMainAdapter().ReleaseTransaction()
                                InTransaction = False
                            Catch ex As Exception
                                LicenseManager.ShowXmlMessage(106, MsgBoxStyle.Exclamation)
                                Try
                                    ActiveTransaction.Rollback()
                                    Connection.Close()
                                    GetMainAdapter().ReleaseTransaction()
                                    InTransaction = False
                                Catch : End Try

                            End Try

                        Case StringResources.GetString(1040303396)
                            Try
                                Dim CurrentRowNUmbersRepair As Collections.Generic.List(Of Integer)

                                CurrentRowNUmbersRepair = GetMainAdapter().FindSingle(DataTable, StringResources.GetString(1040318219), StringResources.GetString(1040318219), GetMainGrid().SelectedRows(0).Cells(StringResources.GetString(1040318219)).Value.ToString).RowNumbers
                                Dim OldItem As String = String.Empty
                                Dim OldTransType As String = String.Empty
                                Dim OldTotal As Integer = 0
                                Dim CurrentRow As DataRow = DataTable.Rows(CurrentRowNUmbersRepair(0))
                                With CurrentRow
                                    .Item(StringResources.GetString(1040318219)) = Guid.NewGuid
                                    .Item(StringResources.GetString(1040317282)) = GetDateTimePicker52().Value.Date
                                    .Item(StringResources.GetString(1040318208)) = GetTextBox22().Text
                                    .Item(StringResources.GetString(1040311437)) = GetComboBox1().Text
                                    .Item(StringResources.GetString(1040317276)) = GetTextBox18().Text
                                    OldTransType = .Item(StringResources.GetString(1040317218))
                                    .Item(StringResources.GetString(1040317218)) = StringResources.GetString(1040308546)
                                    OldTotal = .Item(StringResources.GetString(1040317305))
                                    SumToReduce = GetTextBox20().Text - .Item(StringResources.GetString(1040317305))
                                    .Item(StringResources.GetString(1040317305)) = GetTextBox20().Text
                                    LastItemNumber = .Item(StringResources.GetString(1040316946))
                                    Try
                                        OldItem = .Item(StringResources.GetString(1040317170))
                                    Catch
                                        OldItem = String.Empty
                                    End Try
                                    .Item(StringResources.GetString(1040316946)) = rowsSold(0)(StringResources.GetString(1040316930))
                                    .Item(StringResources.GetString(1040317170)) = ItemVals(0)(StringResources.GetString(1040316930))

                                    If SumToReduce > 0 Then
                                        Dim ds2 As New SSDataCompact(CStr(CachedState()), GetHeaderText())
                                        Dim dt2 As New DataTable
                                        ds2.SelectCommand = StringResources.GetString(1040311549) & GetTextBox22().Text.Replace("'", "''") & StringResources.GetString(1040316653) _
                                                            & ItemVals(0)(StringResources.GetString(1040316930)) & StringResources.GetString(1040316661)
                                        dt2 = ds2.GetData(dt2, False)
                                        If dt2.Rows.Count = 0 Then
                                            LicenseManager.ShowXmlMessage(338, MsgBoxStyle.Exclamation)
                                            DataTable.Rows(CurrentRowNUmbersRepair(0)).RejectChanges()
                                            Exit Sub
                                        End If
                                        If SumToReduce > CInt(dt2.Rows(0).Item(StringResources.GetString(1040317305))) Then
                                            MsgBox(StringResources.GetString(1040311339) & Environment.NewLine & _
                                                StringResources.GetString(1040311416) & dt2.Rows(0).Item(StringResources.GetString(1040317305)) & StringResources.GetString(1040311685), MsgBoxStyle.Exclamation, Application.ProductName)
                                            DataTable.Rows(CurrentRowNUmbersRepair(0)).RejectChanges()
                                            Exit Sub
                                        End If
                                    End If

                                    Connection.Open()
                                    ActiveTransaction = Connection.BeginTransaction()
                                    GetMainAdapter().Transaction = ActiveTransaction
                                    GetMainAdapter().SetTransaction(Connection)
                                    InTransaction = True

                                    GetMainAdapter().Update(DataTable)
                                    Try
                                        If OldTransType <> .Item(StringResources.GetString(1040317218)) Then
                                            If OldTransType = StringResources.GetString(1040317261) Then
                                                SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, OldTotal, LastItemNumber, StringResources.GetString(1040311448), ActiveTransaction, True, String.Empty))
                                            Else
                                                SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, OldTotal, LastItemNumber, StringResources.GetString(1040317261), ActiveTransaction, True, String.Empty))
                                            End If
                                        End If
                                    Catch
                                        Throw
                                    End Try
                                    If OldItem <> .Item(StringResources.GetString(1040317170)) Or OldTransType <> .Item(StringResources.GetString(1040317218)) Then
                                        If OldItem = String.Empty Then
                                            OldItem = ItemVals(0)(StringResources.GetString(1040316930))
                                        End If
                                        SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, CInt(GetTextBox20().Text), CStr(ItemVals(0)(StringResources.GetString(1040316930))), StringResources.GetString(1040311448), ActiveTransaction, True, String.Empty))
                                        If GetMainAdapter().Errors.HasErrors Or IsBusy() = False Then
                                            LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                                            ActiveTransaction.Rollback()
                                            Connection.Close()
                                            GetMainAdapter().ReleaseTransaction()
                                            InTransaction = False
                                            Exit Select
                                        End If
                                        If OldTransType = .Item(StringResources.GetString(1040317218)) Then
                                            Try
                                                SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, CInt(GetTextBox20().Text - SumToReduce), OldItem, StringResources.GetString(1040317261), ActiveTransaction, True, String.Empty))
                                            Catch
                                                SetBusy(False)
                                            End Try
                                            If GetMainAdapter().Errors.HasErrors Or IsBusy() = False Then
                                                LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                                                ActiveTransaction.Rollback()
                                                Connection.Close()
                                                GetMainAdapter().ReleaseTransaction()
                                                InTransaction = False
                                                Exit Select
                                            End If
                                        End If
                                    Else
                                        Try
                                            SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, SumToReduce, CStr(ItemVals(0)(StringResources.GetString(1040316930))), StringResources.GetString(1040311448), ActiveTransaction, True, String.Empty))
                                        Catch
                                            SetBusy(False)
                                        End Try
                                        If GetMainAdapter().Errors.HasErrors Or IsBusy() = False Then
                                            LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                                            ActiveTransaction.Rollback()
                                            Connection.Close()
                                            GetMainAdapter().ReleaseTransaction()
                                            InTransaction = False
                                            Exit Select
                                        End If
                                    End If
                                    If LastItemNumber <> .Item(StringResources.GetString(1040316946)) Or OldTransType <> .Item(StringResources.GetString(1040317218)) Then
                                        If OldTransType = .Item(StringResources.GetString(1040317218)) Then
                                            Try
                                                SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, CInt(GetTextBox20().Text - SumToReduce), LastItemNumber, StringResources.GetString(1040311448), ActiveTransaction, True, String.Empty))
                                            Catch
                                                SetBusy(False)
                                            End Try
                                            If GetMainAdapter().Errors.HasErrors Or IsBusy() = False Then
                                                LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                                                ActiveTransaction.Rollback()
                                                Connection.Close()
                                                GetMainAdapter().ReleaseTransaction()
                                                InTransaction = False
                                                Exit Select
                                            End If
                                        End If

                                        Try
                                            SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, CInt(GetTextBox20().Text), CStr(rowsSold(0)(StringResources.GetString(1040316930))), StringResources.GetString(1040317261), ActiveTransaction, True, GetComboBox24().Text))
                                        Catch
                                            SetBusy(False)
                                        End Try
                                        If GetMainAdapter().Errors.HasErrors Or IsBusy() = False Then
                                            LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                                            ActiveTransaction.Rollback()
                                            Connection.Close()
                                            GetMainAdapter().ReleaseTransaction()
                                            InTransaction = False
                                            Exit Select
                                        End If

                                    Else
                                        Try
                                            SetBusy(LicenseManager.ApplyStockAdjustment(CurrentRow, SumToReduce, CStr(rowsSold(0)(StringResources.GetString(1040316930))), StringResources.GetString(1040317261), ActiveTransaction, True, GetComboBox24().Text))
                                        Catch
                                            SetBusy(False)
                                        End Try
                                        If GetMainAdapter().Errors.HasErrors Or IsBusy() = False Then
                                            LicenseManager.ShowXmlMessage(317, MsgBoxStyle.Exclamation)
                                            ActiveTransaction.Rollback()
                                            Connection.Close()
                                            GetMainAdapter().ReleaseTransaction()
                                            InTransaction = False
                                            Exit Select
                                        End If

                                    End If
                                    ActiveTransaction.Commit()
                                    Connection.Close()
                                    GetMainAdapter().ReleaseTransaction()
                                    InTransaction = False
                                End With

                            Catch ex As Exception
                                LicenseManager.ShowXmlMessage(106, MsgBoxStyle.Exclamation)
                                Try
                                    ActiveTransaction.Rollback()
                                    Connection.Close()
                                    GetMainAdapter().ReleaseTransaction()
                                    InTransaction = False
                                Catch : End Try

                            End Try
                    End Select
                End If
        End Select

RefreshView:
        DataTable = GetMainAdapter().Requery(DataTable)

        RecordView.Table = DataTable
        CType(GetSsPanel82(), Control).Enabled = True
        GetFirstTabControl().Enabled = False
        GetMainGrid().Enabled = True
        LicenseManager.UpdateNavigationLinks(StringResources.GetString(1040305697))
        SetMode(String.Empty)
        InTransaction = False
    End Sub


#End Region
End Class
