' Adjusts colors by converting them to hue, saturation and lightness, scaling one of those three
' values, and converting back. Each extension method calls RGB2HSL, which fills its ByRef outputs
' with hue in degrees from 0 up to 360 and with saturation and lightness from 0 to 1. The scaled
' values then go to HSL2RGB. HSL2RGB returns a ColorRGB, which the widening operator turns back
' into a Color with full alpha, so the input's alpha is not carried over.
Namespace FBLeadChef
Public Module ColorExtensionMethods
    <System.Runtime.CompilerServices.Extension>
    Public Function DesaturateColorByPercentage(inColor As Color, desaturateBy As Double) As Color
        Dim h, s, l As Double
        ColorManipulations.RGB2HSL(New ColorManipulations.ColorRGB(inColor), h, s, l)
        ' desaturateBy is a multiplier, not a percentage: 0.5 halves saturation and 1 leaves it
        ' unchanged.
        s = s * desaturateBy
        Return ColorManipulations.HSL2RGB(h, s, l)
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function DarkenColorByPercentage(inColor As Color, darkenBy As Double) As Color
        Dim h, s, l As Double
        ColorManipulations.RGB2HSL(New ColorManipulations.ColorRGB(inColor), h, s, l)
        ' Scaling lightness by 0.5 turns pure red (lightness 0.5) into lightness 0.25, which is
        ' RGB (128, 0, 0) after rounding.
        l = l * darkenBy
        Return ColorManipulations.HSL2RGB(h, s, l)
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function ChangeHueColorByPercentage(inColor As Color, changeHueBy As Double) As Color
        Dim h, s, l As Double
        ColorManipulations.RGB2HSL(New ColorManipulations.ColorRGB(inColor), h, s, l)
        ' Hue is scaled in degrees, so red at 0 stays red for any factor; HSL2RGB wraps results
        ' past 360.
        h = h * changeHueBy
        Return ColorManipulations.HSL2RGB(h, s, l)
    End Function
End Module

Public Class ColorManipulations

#Region "Colour Structures"


    Public Structure ColorRGB
        Public R, G, B As Byte
        Public Sub New(value As Color)
            Me.R = value.R
            Me.G = value.G
            Me.B = value.B
        End Sub
        Public Shared Widening Operator CType(ByVal rgb As ColorRGB) As Color
            Return Color.FromArgb(rgb.R, rgb.G, rgb.B)
        End Operator
        Public Shared Narrowing Operator CType(ByVal c As Color) As ColorRGB
            Return New ColorRGB(c)
        End Operator
    End Structure

#End Region

    Public Shared Function HSL2RGB(ByVal h As Double, ByVal sl As Double, ByVal l As Double) As ColorRGB
        ' Chroma is the spread between the largest and smallest channel, as diff in RGB2HSL.
        Dim chroma As Double = (1 - Math.Abs(2 * l - 1)) * sl
        ' Hue in sixths of the circle, kept within 0 to 6 for hues past 360 degrees.
        Dim sixth As Double = ((h Mod 360 + 360) Mod 360) / 60
        Dim second As Double = chroma * (1 - Math.Abs(sixth Mod 2 - 1))
        Dim min As Double = l - chroma / 2

        Dim double_r, double_g, double_b As Double
        ' Example: h 240, s 1, l 0.5 gives chroma 1, sixth 4, second 0 and min 0, so case 4 yields
        ' RGB (0, 0, 255).
        Select Case Math.Floor(sixth)
            Case 0
                double_r = chroma : double_g = second
            Case 1
                double_r = second : double_g = chroma
            Case 2
                double_g = chroma : double_b = second
            Case 3
                double_g = second : double_b = chroma
            Case 4
                double_r = second : double_b = chroma
            Case Else
                double_r = chroma : double_b = second
        End Select

        Dim rgb As ColorRGB
        ' min lifts every channel so that the largest and smallest channels sum to twice the
        ' lightness.
        rgb.R = CByte(Math.Round((double_r + min) * 255))
        rgb.G = CByte(Math.Round((double_g + min) * 255))
        rgb.B = CByte(Math.Round((double_b + min) * 255))
        Return rgb
    End Function


    Public Shared Sub RGB2HSL(ByVal rgb As ColorRGB, ByRef h As Double, ByRef s As Double, ByRef l As Double)
        'Convert RGB to a 0.0 to 1.0 range.
        Dim double_r As Double = rgb.R / 255.0
        Dim double_g As Double = rgb.G / 255.0
        Dim double_b As Double = rgb.B / 255.0

        'Get the maximum and minimum RGB components.
        Dim max As Double = double_r
        If max < double_g Then max = double_g
        If max < double_b Then max = double_b

        Dim min As Double = double_r
        If min > double_g Then min = double_g
        If min > double_b Then min = double_b

        Dim diff As Double = max - min
        l = (max + min) / 2
        ' Grey input, with all channels equal, has no hue, so hue and saturation both become 0.
        If Math.Abs(diff) < 0.00001 Then
            s = 0
            h = 0 ' H is really undefined.
        Else
            If l <= 0.5 Then
                s = diff / (max + min)
            Else
                s = diff / (2 - max - min)
            End If

            ' Each dist is how far a channel falls below the largest one, as a fraction of the
            ' spread.
            Dim r_dist As Double = (max - double_r) / diff
            Dim g_dist As Double = (max - double_g) / diff
            Dim b_dist As Double = (max - double_b) / diff

            ' Example: for (255, 0, 128) red is largest, b_dist is about 0.498 and g_dist is 1, so
            ' h is about -0.502; times 60 that is -30.1, which wraps to 329.9.
            If double_r = max Then
                h = b_dist - g_dist
            ElseIf double_g = max Then
                h = 2 + r_dist - b_dist
            Else
                h = 4 + g_dist - r_dist
            End If

            h = h * 60
            If h < 0 Then h = h + 360
        End If
    End Sub


End Class


End Namespace
