' Stand-in for TordeVio's SSErrors, SSFind and SSResultLimitValues, which can't be had here; only the members the program calls.

Namespace TordeVio

    ' Outcome of an object's last operation.
    Public Class SSErrors

        Private ReadOnly _exception As Exception

        Friend Sub New(ByVal exception As Exception)
            _exception = exception
        End Sub

        Public ReadOnly Property HasErrors As Boolean
            Get
                Return _exception IsNot Nothing
            End Get
        End Property

    End Class

    Public Class SSFind

        Private ReadOnly _rowNumbers As New List(Of Integer)

        Public ReadOnly Property RowNumbers As List(Of Integer)
            Get
                Return _rowNumbers
            End Get
        End Property

    End Class

    ' A value type: callers set the fields of a field they never created.
    Public Structure SSResultLimitValues
        Public RecordSize As Integer
        Public StartRow As Integer
        Public SourceTable As String
    End Structure

End Namespace
