''' <summary>
''' Checks both ColorHandler conversions against worked values on the 0 to 255 scale. The two
''' helpers build an RGB or HSV from three integers and run one conversion, ToRGB also making a
''' Color so a whole triple is compared in one assertion. Greys, each hue sixth and the range ends
''' are checked both ways, and a grid of colours must survive a round trip nearly unchanged.
''' </summary>
Public Class ColorHandlerTests

    Private Shared Function ToHSV(ByVal red As Integer, ByVal green As Integer, ByVal blue As Integer) As ColorHandler.HSV
        Dim RGB As ColorHandler.RGB
        RGB.Red = red : RGB.Green = green : RGB.Blue = blue
        Return ColorHandler.RGBtoHSV(RGB)
    End Function

    Private Shared Function ToRGB(ByVal hue As Integer, ByVal saturation As Integer, ByVal value As Integer) As Color
        Dim HSV As ColorHandler.HSV
        HSV.Hue = hue : HSV.Saturation = saturation : HSV.Value = value
        Dim RGB As ColorHandler.RGB = ColorHandler.HSVtoRGB(HSV)
        Return Color.FromArgb(RGB.Red, RGB.Green, RGB.Blue)
    End Function

    <Theory>
    <InlineData(0)>
    <InlineData(128)>
    <InlineData(255)>
    Public Sub GreysHaveNoHueNorSaturation(ByVal level As Integer)
        Dim HSV As ColorHandler.HSV = ToHSV(level, level, level)
        Assert.Equal({0, 0, level}, {HSV.Hue, HSV.Saturation, HSV.Value})
        ' With saturation 0, p, q and t all equal the value, so hue 200 (sector 4) still gives a
        ' grey.
        Assert.Equal(Color.FromArgb(level, level, level), ToRGB(200, 0, level))
    End Sub

    ' One colour inside each sixth of the turn, red to yellow first.
    <Theory>
    <InlineData(255, 102, 0, 17)>
    <InlineData(102, 255, 0, 68)>
    <InlineData(0, 255, 102, 102)>
    <InlineData(0, 102, 255, 153)>
    <InlineData(102, 0, 255, 187)>
    <InlineData(255, 0, 102, 238)>
    Public Sub EachHueSectorConvertsBothWays(ByVal red As Integer, ByVal green As Integer, ByVal blue As Integer, ByVal hue As Integer)
        ' For 255,102,0: delta 255, red largest, sixths = 102/255 = 0.4, hue = 0.4 × 255 / 6 = 17;
        ' back again, f = 0.4 gives green t = 255 × 0.4 = 102.
        Dim HSV As ColorHandler.HSV = ToHSV(red, green, blue)
        Assert.Equal({hue, 255, 255}, {HSV.Hue, HSV.Saturation, HSV.Value})
        Assert.Equal(Color.FromArgb(red, green, blue), ToRGB(hue, 255, 255))
    End Sub

    <Fact>
    Public Sub EndsOfTheRange()
        ' A hue of 255 is a full turn, back at red; no brightness is black whatever the hue.
        Assert.Equal(Color.FromArgb(255, 0, 0), ToRGB(255, 255, 255))
        Assert.Equal(Color.FromArgb(0, 0, 0), ToRGB(100, 255, 0))
        ' Saturation 255 × 64 / 128 is 127.5, and CInt rounds halves to even, giving 128.
        Dim HSV As ColorHandler.HSV = ToHSV(128, 64, 64)
        Assert.Equal({0, 128, 128}, {HSV.Hue, HSV.Saturation, HSV.Value})
    End Sub

    <Fact>
    Public Sub RoundTripStaysWithinOneHueStep()
        ' One hue step moves a channel by at most 6, so half a step is 3.
        For red As Integer = 0 To 255 Step 51
            ' Steps of 51, 17 and 15 give 6, 16 and 18 levels, 1728 colours in all, greys
            ' included.
            For green As Integer = 0 To 255 Step 17
                For blue As Integer = 0 To 255 Step 15
                    Dim HSV As ColorHandler.HSV = ToHSV(red, green, blue)
                    Dim back As Color = ToRGB(HSV.Hue, HSV.Saturation, HSV.Value)
                    Assert.InRange(Math.Abs(back.R - red), 0, 3)
                    Assert.InRange(Math.Abs(back.G - green), 0, 3)
                    Assert.InRange(Math.Abs(back.B - blue), 0, 3)
                Next
            Next
        Next
    End Sub

End Class
