' Stand-in for Microsoft.VisualBasic.PowerPacks (ShapeContainer, Shape, LineShape), which can't be had here; only the members the program calls.
Namespace Microsoft.VisualBasic.PowerPacks

    ' Hosts shapes and paints them. Like the original it fills its parent and sits behind the other controls.
    Public Class ShapeContainer
        Inherits Control

        Private ReadOnly _shapes As ShapeCollection

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.Transparent
            Dock = DockStyle.Fill
            _shapes = New ShapeCollection(Me)
        End Sub

        Public ReadOnly Property Shapes As ShapeCollection
            Get
                Return _shapes
            End Get
        End Property

        ''' <summary>
        ''' Shapes here are only painted, with a solid pen, and receive no mouse input. This differs
        ''' from PowerPacks, whose shapes raise Click, MouseDown and other mouse events of their
        ''' own.
        ''' </summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each shape As Shape In _shapes
                If shape.Visible Then shape.Draw(e.Graphics)
            Next
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits Collection(Of Shape)

        Private ReadOnly _owner As ShapeContainer

        Friend Sub New(ByVal owner As ShapeContainer)
            _owner = owner
        End Sub

        Public Sub AddRange(ByVal shapes As Shape())
            For Each shape As Shape In shapes
                Add(shape)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Shape)
            If item.ParentField IsNot Nothing Then item.ParentField.Shapes.Remove(item)
            MyBase.InsertItem(index, item)
            item.ParentField = _owner
            _owner.Invalidate()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            Me(index).ParentField = Nothing
            MyBase.RemoveItem(index)
            _owner.Invalidate()
        End Sub

        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As Shape)
            RemoveItem(index)
            InsertItem(index, item)
        End Sub

        Protected Overrides Sub ClearItems()
            For Each shape As Shape In Me
                shape.ParentField = Nothing
            Next
            MyBase.ClearItems()
            _owner.Invalidate()
        End Sub
    End Class

    Public MustInherit Class Shape

        Friend ParentField As ShapeContainer

        Public Property Name As String = String.Empty
        Public Property Visible As Boolean = True
        Public Property BorderColor As Color = SystemColors.WindowText
        Public Property BorderWidth As Integer = 1

        ' Setting it moves the shape into that container's Shapes.
        Public Property Parent As ShapeContainer
            Get
                Return ParentField
            End Get
            Set(ByVal value As ShapeContainer)
                If value Is ParentField Then Return
                If value Is Nothing Then
                    ParentField.Shapes.Remove(Me)
                Else
                    value.Shapes.Add(Me)
                End If
            End Set
        End Property

        Friend MustOverride Sub Draw(ByVal graphics As Graphics)
    End Class

    Public Class LineShape
        Inherits Shape

        Public Property X1 As Integer
        Public Property Y1 As Integer
        Public Property X2 As Integer
        Public Property Y2 As Integer

        Friend Overrides Sub Draw(ByVal graphics As Graphics)
            Using pen As New Pen(BorderColor, BorderWidth)
                graphics.DrawLine(pen, X1, Y1, X2, Y2)
            End Using
        End Sub
    End Class

End Namespace
