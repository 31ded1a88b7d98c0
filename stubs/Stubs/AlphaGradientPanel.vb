' Stand-in for the BlueActivity.Controls library (AlphaGradientPanel and its parts), which cannot be
' had here. It holds only what the forms' designers set, and paints the panel from those values.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Windows.Forms

Namespace BlueActivity.Controls

    Public Enum Corner
        None = 0
    End Enum

    Public Enum ImagePosition
        BottomRight = 4
    End Enum

    ''' <summary>One color of the panel's gradient, with its own alpha (0-255).</summary>
    Public Class ColorWithAlpha
        Inherits System.ComponentModel.Component

        Public Property Alpha As Integer = 255
        Public Property Color As Color
        Public Property Parent As Control

        Friend ReadOnly Property Value As Color
            Get
                Return Color.FromArgb(Alpha, Color)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A panel that paints its Colors as a gradient in GradientMode, a border in BorderColor, corners
    ''' rounded by CornerRadius when Rounded, and its Image at ImagePosition in ImageSize inside
    ''' ImagePadding with ImageAlpha (0-255).
    ''' </summary>
    Public Class AlphaGradientPanel
        Inherits Panel

        Public ReadOnly Property Colors As New List(Of ColorWithAlpha)
        Public Property Border As Boolean
        Public Property BorderColor As Color
        Public Property ContentPadding As Padding
        Public Property CornerRadius As Integer
        Public Property Corners As Corner
        Public Property Gradient As Boolean = True
        Public Property GradientMode As LinearGradientMode
        Public Property GradientOffset As Single
        Public Property GradientSize As Size
        Public Property GradientWrapMode As WrapMode
        Public Property Grayscale As Boolean
        Public Property Image As Image
        Public Property ImageAlpha As Integer = 255
        Public Property ImagePadding As Padding
        Public Property ImagePosition As ImagePosition
        Public Property ImageSize As Size
        Public Property Rounded As Boolean

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        ''' <summary>
        ''' This stub always draws the Image at the bottom right, whatever ImagePosition holds. It
        ''' keeps Gradient, Grayscale, Corners, GradientOffset, GradientSize, GradientWrapMode and
        ''' ContentPadding but never reads them when painting. The library panel paints by these
        ''' properties.
        ''' </summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim bounds As New Rectangle(0, 0, Width - 1, Height - 1)
            If bounds.Width <= 0 OrElse bounds.Height <= 0 Then Return
            e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
            Using path As GraphicsPath = Outline(bounds)
                If Colors.Count > 0 Then
                    Using brush As New LinearGradientBrush(bounds, Colors(0).Value, Colors(Colors.Count - 1).Value, GradientMode)
                        If Colors.Count > 1 Then
                            Dim blend As New ColorBlend(Colors.Count)
                            For i As Integer = 0 To Colors.Count - 1
                                blend.Colors(i) = Colors(i).Value
                                blend.Positions(i) = CSng(i / (Colors.Count - 1))
                            Next
                            brush.InterpolationColors = blend
                        End If
                        e.Graphics.FillPath(brush, path)
                    End Using
                End If
                If Image IsNot Nothing Then
                    Dim size As Size = If(ImageSize.IsEmpty, Image.Size, ImageSize)
                    Dim place As New Rectangle(Width - ImagePadding.Right - size.Width, Height - ImagePadding.Bottom - size.Height, size.Width, size.Height)
                    Dim matrix As New ColorMatrix() With {.Matrix33 = ImageAlpha / 255.0F}
                    Using attributes As New ImageAttributes()
                        attributes.SetColorMatrix(matrix)
                        e.Graphics.DrawImage(Image, place, 0, 0, Image.Width, Image.Height, GraphicsUnit.Pixel, attributes)
                    End Using
                End If
                If Border Then
                    Using pen As New Pen(BorderColor)
                        e.Graphics.DrawPath(pen, path)
                    End Using
                End If
            End Using
        End Sub

        Private Function Outline(ByVal bounds As Rectangle) As GraphicsPath
            Dim path As New GraphicsPath()
            Dim diameter As Integer = Math.Min(CornerRadius * 2, Math.Min(bounds.Width, bounds.Height))
            If Not Rounded OrElse diameter <= 0 Then
                path.AddRectangle(bounds)
                Return path
            End If
            path.AddArc(bounds.Left, bounds.Top, diameter, diameter, 180, 90)
            path.AddArc(bounds.Right - diameter, bounds.Top, diameter, diameter, 270, 90)
            path.AddArc(bounds.Right - diameter, bounds.Bottom - diameter, diameter, diameter, 0, 90)
            path.AddArc(bounds.Left, bounds.Bottom - diameter, diameter, diameter, 90, 90)
            path.CloseFigure()
            Return path
        End Function
    End Class
End Namespace
