' Simulates a linkage of two rotating wheels, each carrying a crank point at a radius and an angle
' in degrees. Each call to nextQPosition advances both wheels by their own step. It then finds
' where two bars, hinged at the crank points, meet. The second wheel is computed around the origin
' and shifted by radAbstand along X.
Imports System.Drawing

Public Class clsMecanics
    Public lenghtBar1 As Double
    Public lenghtBar2 As Double
    Public angleSpeed1 As Double
    Public angleSpeed2 As Double
    Public radAbstand As Double
    Public pointRadius1 As Double
    Public pointRadius2 As Double
    Public rad1 As clsRad
    Public rad2 As clsRad

    Sub New(ByVal Bar1 As Double, _
            ByVal Bar2 As Double, _
            ByVal Speed1 As Double, _
            ByVal Speed2 As Double, _
            ByVal Abstand As Double, _
            ByVal Radius1 As Double, _
            ByVal Radius2 As Double, _
            ByVal sWinkel1 As Double, _
            ByVal sWinkel2 As Double)

        lenghtBar1 = Bar1
        lenghtBar2 = Bar2
        angleSpeed1 = Speed1
        angleSpeed2 = Speed2
        radAbstand = Abstand
        pointRadius1 = Radius1
        pointRadius2 = Radius2

        rad1 = New clsRad(New System.Drawing.PointF(0, 0), Radius1, sWinkel1)
        rad2 = New clsRad(New System.Drawing.PointF(Abstand, 0), Radius2, sWinkel2)

    End Sub

    Public Function nextQPosition() As PointF()
        Dim winkel As Double
        Dim alpha As Double
        Dim beta As Double
        Dim koernerTemp As PointF()
        Dim koerner As PointF()
        Dim transMatrix As Drawing2D.Matrix

        Dim pos1 As PointF
        Dim pos2 As PointF

        Dim x1, x2, y1, y2 As Double

        ' Rotating first means each call mutates the wheels and returns the next frame.
        rad1.rotate(angleSpeed1)
        rad2.rotate(angleSpeed2)

        pos1 = rad1.pointPosition
        pos2 = rad2.pointPosition

        x1 = pos1.X
        ' pointPosition is relative to the origin, so the wheel spacing is added here.
        x2 = (pos2.X + radAbstand)
        y1 = pos1.Y
        y2 = pos2.Y

        Dim h1, addDist1, addDist2 As Double

        addDist2 = x2 - x1
        addDist1 = y2 - y1
        ' h1 is the distance between the crank points, and beta and alpha form the unit vector
        ' from point 1 to point 2. If the points coincide, the zero divisor yields NaN or
        ' infinity.
        h1 = Math.Sqrt((Math.Pow(addDist2, 2) + Math.Pow(addDist1, 2)))
        beta = addDist2 / h1
        alpha = addDist1 / h1

        ' By the law of cosines this is the angle at point 1 between that vector and bar 1. For
        ' example, bars 3 and 4 with h1 5 give 0.6, about 53.13 degrees. If the bars cannot span
        ' h1, Acos returns NaN.
        winkel = Math.Acos(((Math.Pow(lenghtBar1, 2) + (Math.Pow(h1, 2)) - (Math.Pow(lenghtBar2, 2))) / (2 * lenghtBar1 * h1)))
        ' Under Matrix's row-vector convention this rotates the unit vector counterclockwise by
        ' winkel.
        transMatrix = New Drawing2D.Matrix(Convert.ToSingle(Math.Cos(winkel)), Convert.ToSingle(Math.Sin(winkel)), -1 * Convert.ToSingle(Math.Sin(winkel)), Convert.ToSingle(Math.Cos(winkel)), 0, 0)

        ReDim koernerTemp(0)

        koernerTemp(0).X = beta
        koernerTemp(0).Y = alpha

        transMatrix.TransformPoints(koernerTemp)
        transMatrix.Dispose()

        koernerTemp(0).X = koernerTemp(0).X * lenghtBar1
        koernerTemp(0).Y = koernerTemp(0).Y * lenghtBar1
        koernerTemp(0).X = koernerTemp(0).X + x1
        koernerTemp(0).Y = koernerTemp(0).Y + y1

        ' The result holds the joint, then crank point 1, then crank point 2 with the spacing
        ' added.
        ReDim koerner(2)

        koerner(0) = koernerTemp(0)
        koerner(1) = rad1.pointPosition
        koerner(2).X = rad2.pointPosition.X + radAbstand
        koerner(2).Y = rad2.pointPosition.Y

        Return koerner
    End Function

End Class

Public Class clsRad
    Public fixedPosition As PointF
    Public pointRadius As Double
    Public actualAngle As Double

    Public ReadOnly Property pointPosition() As PointF
        Get
            Dim rad As Double

            Dim x As Double
            Dim y As Double

            ' Angles are stored in degrees and converted here.
            rad = actualAngle * Math.PI / 180

            x = pointRadius * Math.Cos(rad)
            y = pointRadius * Math.Sin(rad)

            Return New PointF(x, y)

        End Get
    End Property

    Sub New(ByVal StartPosition As PointF, ByVal Radius As Double, ByVal StartAngle As Double)
        fixedPosition = StartPosition
        pointRadius = Radius
        actualAngle = StartAngle
    End Sub

    Public Sub rotate(ByVal Angle As Double)
        ' The angle wraps only once, so 350 plus 20 gives 10. Only the upper bound is checked, so
        ' negative steps can push the angle below zero.
        If actualAngle + Angle <= 360 Then
            actualAngle = actualAngle + Angle
        Else
            actualAngle = actualAngle + Angle - 360
        End If
    End Sub

End Class
