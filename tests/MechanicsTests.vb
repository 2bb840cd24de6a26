''' <summary>
''' Checks clsMecanics.nextQPosition and clsRad.rotate against hand-worked numbers. Each test builds
''' its object directly and reads back points or angles, with no windows or shared state.
''' </summary>
Public Class MechanicsTests

    <Fact>
    Public Sub NextQPositionTurnsBothWheelsThenPutsTheJointWhereTheBarsMeet()
        ' Rim point 1 sits on its centre; rim point 2 turns from 270 to 360 degrees, to (4 + 1, 0).
        Dim m As New clsMecanics(3, 4, 90, 90, 4, 0, 1, 0, 270)
        Dim p As PointF() = m.nextQPosition()

        ' With bars of 3 and 4 between (0, 0) and (5, 0), x = (9 - 16 + 25) / 10 = 1.8 and y =
        ' sqrt(9 - 3.24) = 2.4, the upper meeting point.
        Assert.Equal(1.8, p(0).X, 4)
        Assert.Equal(2.4, p(0).Y, 4)
        Assert.Equal(0, p(1).X, 4)
        Assert.Equal(0, p(1).Y, 4)
        Assert.Equal(5, p(2).X, 4)
        Assert.Equal(0, p(2).Y, 4)
    End Sub

    <Fact>
    Public Sub NextQPositionGivesNaNWhereTheBarsCannotSpanTheGap()
        ' Bars of 1 and 1 are shorter than the gap, so no joint exists and X comes out NaN rather
        ' than throwing.
        Dim m As New clsMecanics(1, 1, 0, 0, 5, 0, 0, 0, 0)
        Assert.True(Single.IsNaN(m.nextQPosition()(0).X))
    End Sub

    <Fact>
    Public Sub RotateWrapsPast360()
        ' Reaching exactly 360 keeps 360; only going past it wraps, so 380 becomes 20.
        Dim r As New clsRad(New PointF(0, 0), 1, 350)
        r.rotate(10)
        Assert.Equal(360, r.actualAngle)
        r.rotate(20)
        Assert.Equal(20, r.actualAngle)
    End Sub
End Class
