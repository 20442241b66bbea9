' Checks the HSL colour helpers in two ways. An RGB colour sent through RGB2HSL and back through
' HSL2RGB must come out with exactly the same channels. The darken, desaturate and hue-change
' extensions must each match a colour worked out by hand.
Imports FBLeadChef

Public Class ColorUtilsTests

    <Theory>
    <InlineData(128, 128, 128)>
    <InlineData(255, 0, 0)>
    <InlineData(0, 255, 0)>
    <InlineData(0, 0, 255)>
    <InlineData(200, 100, 50)>
    <InlineData(12, 34, 230)>
    Public Sub HSL2RGB_GivesBackWhatRGB2HSLTookApart(r As Integer, g As Integer, b As Integer)
        ' RGB2HSL fills h, s and l; any rounding in either conversion shows up as an unequal
        ' colour.
        Dim h, s, l As Double
        ColorManipulations.RGB2HSL(New ColorManipulations.ColorRGB(Color.FromArgb(r, g, b)), h, s, l)

        Dim back As Color = ColorManipulations.HSL2RGB(h, s, l)

        Assert.Equal(Color.FromArgb(r, g, b), back)
    End Sub

    <Fact>
    Public Sub DarkenColorByPercentage_HalvesTheLightness()
        ' (200, 40, 40): lightness 120/255 and saturation 2/3; halved lightness halves every channel.
        Assert.Equal(Color.FromArgb(100, 20, 20), Color.FromArgb(200, 40, 40).DarkenColorByPercentage(0.5))
    End Sub

    <Fact>
    Public Sub DesaturateColorByPercentage_ToZeroGivesTheGreyOfTheSameLightness()
        ' (200, 40, 40) has lightness (200 + 40) / 2 = 120, so with no saturation every channel
        ' becomes 120.
        Assert.Equal(Color.FromArgb(120, 120, 120), Color.FromArgb(200, 40, 40).DesaturateColorByPercentage(0))
    End Sub

    <Fact>
    Public Sub ChangeHueColorByPercentage_HalfTurnsGreenYellow()
        ' Green is 120 degrees; half of it, 60 degrees, is yellow.
        Assert.Equal(Color.FromArgb(255, 255, 0), Color.Lime.ChangeHueColorByPercentage(0.5))
    End Sub

End Class
