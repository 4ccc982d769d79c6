Imports J_Step
Imports Xunit

Public Class HantenTests
    ''' <summary>
    ''' Mirroring about the pivot (5, 10): mode "x" changes only y (2·10−13 = 7), mode "y" changes
    ''' only x (2·5−2 = 8), and an empty mode leaves the point unchanged.
    ''' </summary>
    <Theory>
    <InlineData("x", 2.0, 7.0)>
    <InlineData("y", 8.0, 13.0)>
    <InlineData("xy", 8.0, 7.0)>
    <InlineData("", 2.0, 13.0)>
    Public Sub MirrorsAboutPivotByMode(mode As String, expectedX As Double, expectedY As Double)
        Dim x As Double = 2, y As Double = 13
        Hanten.HantenModel(5, 10, x, y, mode)
        Assert.Equal(expectedX, x)
        Assert.Equal(expectedY, y)
    End Sub
End Class
