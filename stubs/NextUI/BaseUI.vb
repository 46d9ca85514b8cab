' Stand-in for the NextUI gauge controls (a renderer, not served on NuGet): only the types and
' members that frmWeatherDesktop uses. It paints the frame's colours, the scale with its ticks and
' labels, and each pointer at its Value, so the gauges visibly move.
Imports System.Collections.ObjectModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports NextUI.Component
Imports NextUI.Frame

Namespace NextUI.BaseUI

    Public Class BaseUI
        Inherits Control

        Public Property Interact As Boolean
        Public ReadOnly Property Frame As FrameCollection

        Public Sub New()
            Frame = New FrameCollection(Me)
            DoubleBuffered = True
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each f In Frame
                f.Paint(e.Graphics)
            Next
        End Sub
    End Class

    Public Class FrameCollection
        Inherits Collection(Of HorizontalFrame)

        Private ReadOnly owner As Control

        Friend Sub New(ByVal owner As Control)
            Me.owner = owner
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As HorizontalFrame)
            item.Owner = owner
            MyBase.InsertItem(index, item)
            owner.Invalidate()
        End Sub
    End Class

End Namespace

Namespace NextUI.Frame

    Public Class FrameRender
        Public Property CenterColor As Color = Color.Gray
        Public Property EndColor As Color = Color.Black
    End Class

    Public Class HorizontalFrame
        Public ReadOnly Property Bounds As Rectangle
        Public ReadOnly Property BackRenderer As New FrameRender
        Public ReadOnly Property ScaleCollection As New List(Of HorizontalScaleBar)
        Friend Property Owner As Control

        Public Sub New(ByVal bounds As Rectangle)
            Me.Bounds = bounds
        End Sub

        Friend Sub Invalidate()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub

        Friend Sub Paint(ByVal g As Graphics)
            Dim half As New Rectangle(Bounds.X, Bounds.Y, Bounds.Width, Math.Max(1, Bounds.Height \ 2))
            Using brush As New LinearGradientBrush(half, BackRenderer.EndColor, BackRenderer.CenterColor, LinearGradientMode.Vertical)
                brush.WrapMode = WrapMode.TileFlipXY
                g.FillRectangle(brush, Bounds)
            End Using
            For Each scale In ScaleCollection
                scale.Paint(g, Bounds)
            Next
        End Sub
    End Class

End Namespace

Namespace NextUI.Component

    Public Class TickBase
        Public Enum TickType
            MinorDivisions
            Both
        End Enum

        Public Enum Position
            Outside
        End Enum

        Public Property Width As Integer
        Public Property Height As Integer
        Public Property FillColor As Color
        Public Property Type As TickType
        Public Property TickPosition As Position
    End Class

    Public Class TickLabel
        Public Property FontColor As Color = Color.White
        Public Property LabelFont As Font = SystemFonts.DefaultFont
    End Class

    Public Class Pointerbase
        Public Enum PointerType
            Inverted_Triangle
        End Enum

        Public Property PointerShapeType As PointerType
        Public Property FillColor As Color
        Public Property Length As Integer
    End Class

    Public Class HorizontalPointer
        Private ReadOnly frame As HorizontalFrame
        Private pointerValue As Single

        Public ReadOnly Property BasePointer As New Pointerbase

        Public Sub New(ByVal frame As HorizontalFrame)
            Me.frame = frame
        End Sub

        Public Property Value As Single
            Get
                Return pointerValue
            End Get
            Set(ByVal value As Single)
                pointerValue = value
                frame.Invalidate()
            End Set
        End Property
    End Class

    Public Class HorizontalScaleBar
        Private Const Margin As Integer = 14

        Public Property StartValue As Single
        Public Property EndValue As Single
        Public Property MajorTickNumber As Integer
        Public Property MinorTicknumber As Integer
        Public Property CustomLabel As String()
        Public Property FillColor As Color
        Public ReadOnly Property TickMajor As New TickBase
        Public ReadOnly Property TickMinor As New TickBase
        Public ReadOnly Property TickLabel As New TickLabel
        Public ReadOnly Property Pointer As New List(Of HorizontalPointer)

        Public Sub New(ByVal frame As HorizontalFrame)
        End Sub

        Private Function XOf(ByVal value As Single, ByVal bounds As Rectangle) As Single
            Dim span = EndValue - StartValue
            Dim share = If(span = 0, 0, (Math.Min(Math.Max(value, StartValue), EndValue) - StartValue) / span)
            Return bounds.Left + Margin + share * (bounds.Width - 2 * Margin)
        End Function

        Friend Sub Paint(ByVal g As Graphics, ByVal bounds As Rectangle)
            Dim top = bounds.Top + bounds.Height \ 4
            Dim left = XOf(StartValue, bounds)
            Dim width = XOf(EndValue, bounds) - left
            Using bar As New SolidBrush(FillColor)
                g.FillRectangle(bar, left, top, width, 3)
            End Using
            Dim steps = Math.Max(1, MajorTickNumber - 1)
            Using major As New SolidBrush(TickMajor.FillColor), minor As New SolidBrush(TickMinor.FillColor), text As New SolidBrush(TickLabel.FontColor)
                For i = 0 To steps
                    Dim x = left + i * width / steps
                    g.FillRectangle(major, x - TickMajor.Width / 2.0F, top, TickMajor.Width, TickMajor.Height)
                    If CustomLabel IsNot Nothing AndAlso i < CustomLabel.Length Then
                        Dim size = g.MeasureString(CustomLabel(i), TickLabel.LabelFont)
                        g.DrawString(CustomLabel(i), TickLabel.LabelFont, text, x - size.Width / 2, top + TickMajor.Height)
                    End If
                    If i < steps Then
                        For j = 1 To MinorTicknumber
                            Dim mx = x + j * width / steps / (MinorTicknumber + 1)
                            g.FillRectangle(minor, mx - TickMinor.Width / 2.0F, top, TickMinor.Width, TickMinor.Height)
                        Next
                    End If
                Next
            End Using
            For Each p In Pointer
                Dim x = XOf(p.Value, bounds)
                Dim length = p.BasePointer.Length
                Using fill As New SolidBrush(p.BasePointer.FillColor)
                    g.FillPolygon(fill, {New PointF(x - length / 2.0F, top - length), New PointF(x + length / 2.0F, top - length), New PointF(x, top)})
                End Using
            Next
        End Sub
    End Class

End Namespace
