''' <summary>
''' Paints the colour wheel, the brightness bar and the selected-colour swatch straight onto the
''' form inside three rectangles given in the form's client coordinates, and turns a drag on the
''' wheel or the bar into a new colour.
''' </summary>
Public Class ColorWheel

    Public Event ColorChanged(ByVal sender As Object, ByVal e As ColorChangedEventArgs)

    Private Enum MouseArea
        None
        Wheel
        Brightness
    End Enum

    Private colorRect As Rectangle
    Private brightnessRect As Rectangle
    Private selectedRect As Rectangle
    Private centre As Point
    Private radius As Integer
    Private wheelImage As Bitmap
    Private dragArea As MouseArea = MouseArea.None
    Private RGB As ColorHandler.RGB
    Private HSV As ColorHandler.HSV

    Public Sub New(ByVal colorRectangle As Rectangle, ByVal brightnessRectangle As Rectangle, ByVal selectedColorRectangle As Rectangle)
        colorRect = colorRectangle
        brightnessRect = brightnessRectangle
        selectedRect = selectedColorRectangle
        radius = Math.Min(colorRect.Width, colorRect.Height) \ 2
        centre = New Point(colorRect.Left + colorRect.Width \ 2, colorRect.Top + colorRect.Height \ 2)

        ' The wheel is drawn once at full brightness, each pixel the colour a press there picks.
        wheelImage = New Bitmap(colorRect.Width, colorRect.Height)
        For x As Integer = 0 To colorRect.Width - 1
            For y As Integer = 0 To colorRect.Height - 1
                Dim pt As New Point(colorRect.Left + x, colorRect.Top + y)
                If InWheel(pt) Then
                    Dim col As ColorHandler.RGB = ColorHandler.HSVtoRGB(HSVAt(pt, 255))
                    wheelImage.SetPixel(x, y, System.Drawing.Color.FromArgb(col.Red, col.Green, col.Blue))
                End If
            Next
        Next
    End Sub

    ' Get the current color.
    Public ReadOnly Property Color() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(RGB.Red, RGB.Green, RGB.Blue)
        End Get
    End Property

    Public Sub SetMouseUp()
        dragArea = MouseArea.None
    End Sub

    Public Sub Draw(ByVal g As Graphics, ByVal HSV As ColorHandler.HSV)
        Me.HSV = HSV
        Me.RGB = ColorHandler.HSVtoRGB(HSV)
        Paint(g)
    End Sub

    Public Sub Draw(ByVal g As Graphics, ByVal RGB As ColorHandler.RGB)
        Me.RGB = RGB
        Me.HSV = ColorHandler.RGBtoHSV(RGB)
        Paint(g)
    End Sub

    ' While the left button is held, a press on the wheel or the bar starts a drag there and the
    ' point, held to that region, sets the colour; otherwise the current colour is only painted.
    Public Sub Draw(ByVal g As Graphics, ByVal mousePoint As Point)
        If Control.MouseButtons = MouseButtons.Left Then
            If dragArea = MouseArea.None Then
                If InWheel(mousePoint) Then
                    dragArea = MouseArea.Wheel
                ElseIf brightnessRect.Contains(mousePoint) Then
                    dragArea = MouseArea.Brightness
                End If
            End If
            Select Case dragArea
                Case MouseArea.Wheel
                    HSV = HSVAt(mousePoint, HSV.Value)
                Case MouseArea.Brightness
                    Dim y As Integer = Math.Min(Math.Max(mousePoint.Y, brightnessRect.Top), brightnessRect.Bottom - 1)
                    HSV.Value = CInt(255 * (brightnessRect.Bottom - 1 - y) / (brightnessRect.Height - 1))
            End Select
            If dragArea <> MouseArea.None Then
                RGB = ColorHandler.HSVtoRGB(HSV)
                RaiseEvent ColorChanged(Me, New ColorChangedEventArgs(RGB, HSV))
            End If
        End If
        Paint(g)
    End Sub

    Private Function InWheel(ByVal pt As Point) As Boolean
        Return (pt.X - centre.X) ^ 2 + (pt.Y - centre.Y) ^ 2 <= radius ^ 2
    End Function

    ' Hue is the angle round the centre, counter-clockwise from the right; saturation the
    ' distance from the centre, held to the rim.
    Private Function HSVAt(ByVal pt As Point, ByVal value As Integer) As ColorHandler.HSV
        Dim dx As Double = pt.X - centre.X
        Dim dy As Double = centre.Y - pt.Y
        Dim angle As Double = Math.Atan2(dy, dx)
        If angle < 0 Then angle += 2 * Math.PI
        Dim result As ColorHandler.HSV
        result.Hue = CInt(angle * 255 / (2 * Math.PI))
        result.Saturation = CInt(Math.Min(1, Math.Sqrt(dx * dx + dy * dy) / radius) * 255)
        result.Value = value
        Return result
    End Function

    Private Sub Paint(ByVal g As Graphics)
        g.DrawImageUnscaled(wheelImage, colorRect.Location)
        Dim angle As Double = HSV.Hue * 2 * Math.PI / 255
        Dim distance As Double = HSV.Saturation * radius / 255
        Dim marker As New Point(centre.X + CInt(distance * Math.Cos(angle)), centre.Y - CInt(distance * Math.Sin(angle)))
        g.DrawEllipse(Pens.Black, marker.X - 4, marker.Y - 4, 8, 8)
        g.DrawEllipse(Pens.White, marker.X - 3, marker.Y - 3, 6, 6)

        ' The bar runs from the current hue and saturation at full brightness down to black.
        Dim bright As ColorHandler.HSV = HSV
        bright.Value = 255
        Dim top As ColorHandler.RGB = ColorHandler.HSVtoRGB(bright)
        Dim gradientRect As Rectangle = brightnessRect
        gradientRect.Inflate(0, 1)
        Using brush As New LinearGradientBrush(gradientRect, System.Drawing.Color.FromArgb(top.Red, top.Green, top.Blue), System.Drawing.Color.Black, LinearGradientMode.Vertical)
            g.FillRectangle(brush, brightnessRect)
        End Using
        Dim level As Integer = brightnessRect.Bottom - 1 - CInt(HSV.Value * (brightnessRect.Height - 1) / 255)
        g.FillPolygon(Brushes.Black, New Point() {New Point(brightnessRect.Right + 1, level), New Point(brightnessRect.Right + 6, level - 4), New Point(brightnessRect.Right + 6, level + 4)})

        Using brush As New SolidBrush(Color)
            g.FillRectangle(brush, selectedRect)
        End Using
    End Sub

End Class
