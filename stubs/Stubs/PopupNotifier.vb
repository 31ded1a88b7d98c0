' Stand-in for the PopupNotifier component, which cannot be had here. It holds only what the main
' form sets and calls: Popup() shows a small borderless window with the title, text and image near
' the bottom right of the screen for a few seconds, a click on it raises Close, and Hide() closes it.
Imports System.Drawing
Imports System.Windows.Forms

Public Class PopupNotifier
    Inherits System.ComponentModel.Component

    Public Event Close As EventHandler

    Public Property BodyColor As Color = SystemColors.Control
    Public Property ContentFont As Font = SystemFonts.DefaultFont
    Public Property ContentText As String
    Public Property HeaderColor As Color = SystemColors.ControlDark
    Public Property Image As Image
    Public Property ImagePosition As Point
    Public Property ImageSize As Size
    ''' <summary>
    ''' OptionsMenu is only stored and never opened in this stub, while the component it imitates
    ''' can open it from an options button on its window.
    ''' </summary>
    Public Property OptionsMenu As ContextMenuStrip
    Public Property Size As Size = New Size(300, 90)
    Public Property TextPadding As Padding
    Public Property TitleColor As Color = SystemColors.ControlText
    Public Property TitleFont As Font = SystemFonts.CaptionFont
    Public Property TitleText As String

    ''' <summary>How long the window stays, in milliseconds.</summary>
    Private Const ShowTime As Integer = 3000

    Private window As Form

    Public Sub Popup()
        Hide()
        ' A window that is shown disabled takes no focus from the main window.
        window = New PopupWindow(Me) With {.Enabled = False}
        window.Show()
        window.Enabled = True
    End Sub

    Public Sub Hide()
        If window IsNot Nothing Then
            window.Close()
            window = Nothing
        End If
    End Sub

    Private Class PopupWindow
        Inherits Form

        Private ReadOnly notifier As PopupNotifier
        Private WithEvents closeTimer As New System.Windows.Forms.Timer With {.Interval = ShowTime}

        Public Sub New(ByVal notifier As PopupNotifier)
            Me.notifier = notifier
            FormBorderStyle = FormBorderStyle.None
            ShowInTaskbar = False
            TopMost = True
            StartPosition = FormStartPosition.Manual
            BackColor = notifier.BodyColor
            Size = notifier.Size
            Dim area As Rectangle = Screen.PrimaryScreen.WorkingArea
            Location = New Point(area.Right - Width - 10, area.Bottom - Height - 10)
            closeTimer.Start()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using header As New SolidBrush(notifier.HeaderColor)
                e.Graphics.FillRectangle(header, 0, 0, Width, 9)
            End Using
            Dim left As Integer = notifier.TextPadding.Left
            If notifier.Image IsNot Nothing Then
                Dim size As Size = If(notifier.ImageSize.IsEmpty, notifier.Image.Size, notifier.ImageSize)
                e.Graphics.DrawImage(notifier.Image, New Rectangle(notifier.ImagePosition, size))
                left += notifier.ImagePosition.X + size.Width
            End If
            Dim titleHeight As Integer = CInt(notifier.TitleFont.GetHeight(e.Graphics))
            TextRenderer.DrawText(e.Graphics, notifier.TitleText, notifier.TitleFont, New Point(left, 14), notifier.TitleColor)
            TextRenderer.DrawText(e.Graphics, notifier.ContentText, notifier.ContentFont,
                                  New Rectangle(left, 18 + titleHeight, Width - left - 5, Height - titleHeight - 23), ForeColor, TextFormatFlags.WordBreak)
            ControlPaint.DrawBorder(e.Graphics, ClientRectangle, SystemColors.WindowFrame, ButtonBorderStyle.Solid)
        End Sub

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            notifier.OnClose()
        End Sub

        Private Sub closeTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles closeTimer.Tick
            closeTimer.Stop()
            Close()
        End Sub

        Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
            closeTimer.Dispose()
            If notifier.window Is Me Then notifier.window = Nothing
            MyBase.OnFormClosed(e)
        End Sub
    End Class

    Private Sub OnClose()
        RaiseEvent Close(Me, EventArgs.Empty)
    End Sub
End Class
