''' <summary>
''' Colours as red, green and blue or as hue, saturation and value (brightness), every part
''' running 0 to 255 like the form's fields. A hue of 255 is a full turn, the same as 0.
''' </summary>
Public Class ColorHandler

    Public Structure RGB
        Public Red As Integer
        Public Green As Integer
        Public Blue As Integer
    End Structure

    Public Structure HSV
        Public Hue As Integer
        Public Saturation As Integer
        Public Value As Integer
    End Structure

    Public Shared Function RGBtoHSV(ByVal RGB As RGB) As HSV
        Dim result As HSV
        Dim max As Integer = Math.Max(RGB.Red, Math.Max(RGB.Green, RGB.Blue))
        Dim delta As Integer = max - Math.Min(RGB.Red, Math.Min(RGB.Green, RGB.Blue))
        result.Value = max
        ' Greys have no hue and no saturation.
        If delta = 0 Then Return result
        result.Saturation = CInt(255 * delta / max)

        ' The hue counts sixths of the turn from red, then is scaled to 0 to 255.
        Dim sixths As Double
        If RGB.Red = max Then
            sixths = (RGB.Green - RGB.Blue) / delta
        ElseIf RGB.Green = max Then
            sixths = 2 + (RGB.Blue - RGB.Red) / delta
        Else
            sixths = 4 + (RGB.Red - RGB.Green) / delta
        End If
        If sixths < 0 Then sixths += 6
        result.Hue = CInt(sixths * 255 / 6)
        Return result
    End Function

    Public Shared Function HSVtoRGB(ByVal HSV As HSV) As RGB
        Dim v As Double = HSV.Value
        Dim s As Double = HSV.Saturation / 255
        Dim sixths As Double = HSV.Hue * 6 / 255
        Dim sector As Integer = Int(sixths)
        Dim f As Double = sixths - sector

        ' The smallest channel, the one falling across the sector and the one rising across it.
        Dim p As Integer = CInt(v * (1 - s))
        Dim q As Integer = CInt(v * (1 - s * f))
        Dim t As Integer = CInt(v * (1 - s * (1 - f)))
        Dim top As Integer = HSV.Value

        Dim result As RGB
        Select Case sector Mod 6
            Case 0
                result.Red = top : result.Green = t : result.Blue = p
            Case 1
                result.Red = q : result.Green = top : result.Blue = p
            Case 2
                result.Red = p : result.Green = top : result.Blue = t
            Case 3
                result.Red = p : result.Green = q : result.Blue = top
            Case 4
                result.Red = t : result.Green = p : result.Blue = top
            Case Else
                result.Red = top : result.Green = p : result.Blue = q
        End Select
        Return result
    End Function

End Class
