' Stand-in for TordeVio's SSPanel, which can't be had here; only the members the program calls.
' A container control whose background is a linear gradient from StartColor to EndColor.
Imports System.Drawing.Drawing2D

Namespace TordeVio

    Public Class SSPanel
        Inherits ContainerControl

        Private _startColor As Color = Color.WhiteSmoke
        Private _endColor As Color = Color.Silver
        Private _gradientMode As LinearGradientMode = LinearGradientMode.Vertical

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Public Property StartColor As Color
            Get
                Return _startColor
            End Get
            Set(ByVal value As Color)
                _startColor = value
                Invalidate()
            End Set
        End Property

        Public Property EndColor As Color
            Get
                Return _endColor
            End Get
            Set(ByVal value As Color)
                _endColor = value
                Invalidate()
            End Set
        End Property

        Public Property LGradientMode As LinearGradientMode
            Get
                Return _gradientMode
            End Get
            Set(ByVal value As LinearGradientMode)
                _gradientMode = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
            ' A gradient brush can't be made for an empty rectangle.
            If ClientRectangle.Width = 0 OrElse ClientRectangle.Height = 0 Then Return
            Using brush As New LinearGradientBrush(ClientRectangle, _startColor, _endColor, _gradientMode)
                e.Graphics.FillRectangle(brush, ClientRectangle)
            End Using
        End Sub

    End Class

End Namespace
