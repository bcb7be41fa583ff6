' Stand-in for the third-party TaskBarNotifier control: a borderless popup window that shows a title
' and a text over a skin bitmap, with a close bitmap, near the task bar for a while.
Public Class TaskBarNotifier
    Inherits Form

    Private _background As Bitmap
    Private _closeBitmap As Bitmap
    Private _closeLocation As Point
    Private WithEvents _hideTimer As New Timer()

    Public Property TitleRectangle As Rectangle
    Public Property TextRectangle As Rectangle
    Public Property TitleText As String = String.Empty
    Public Property ContentText As String = String.Empty

    Public Sub New()
        FormBorderStyle = FormBorderStyle.None
        ShowInTaskbar = False
        TopMost = True
        StartPosition = FormStartPosition.Manual
    End Sub

    ''' <summary>The skin: the window takes its size, and the pixels of the transparency colour are left out.</summary>
    Public Sub SetBackgroundBitmap(ByVal image As Bitmap, ByVal transparencyColor As Color)
        _background = image
        Size = image.Size
        TransparencyKey = transparencyColor
    End Sub

    Public Sub SetCloseBitmap(ByVal image As Bitmap, ByVal transparencyColor As Color, ByVal location As Point)
        image.MakeTransparent(transparencyColor)
        _closeBitmap = image
        _closeLocation = location
    End Sub

    ''' <summary>Shows the title and the text above the task bar, and hides them after timeToStay milliseconds.</summary>
    Public Overloads Sub Show(ByVal title As String, ByVal text As String, ByVal timeToStay As Integer)
        TitleText = title
        ContentText = text
        Dim area As Rectangle = Screen.PrimaryScreen.WorkingArea
        Location = New Point(area.Right - Width, area.Bottom - Height)
        _hideTimer.Stop()
        _hideTimer.Interval = timeToStay
        _hideTimer.Start()
        MyBase.Show()
        Invalidate()
    End Sub

    Private Function CloseRectangle() As Rectangle
        If _closeBitmap Is Nothing Then Return Rectangle.Empty
        Return New Rectangle(_closeLocation, _closeBitmap.Size)
    End Function

    Private Sub HideTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles _hideTimer.Tick
        _hideTimer.Stop()
        Hide()
    End Sub

    Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
        MyBase.OnMouseClick(e)
        If CloseRectangle().Contains(e.Location) Then
            _hideTimer.Stop()
            Hide()
        End If
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        If _background IsNot Nothing Then e.Graphics.DrawImage(_background, 0, 0)
        If _closeBitmap IsNot Nothing Then e.Graphics.DrawImage(_closeBitmap, CloseRectangle())
        Using titleFont As New Font(Font, FontStyle.Bold)
            TextRenderer.DrawText(e.Graphics, TitleText, titleFont, TitleRectangle, Color.Black, TextFormatFlags.WordBreak)
        End Using
        TextRenderer.DrawText(e.Graphics, ContentText, Font, TextRectangle, Color.Black, TextFormatFlags.WordBreak)
    End Sub
End Class
