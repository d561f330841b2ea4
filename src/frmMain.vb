''' <summary>
''' Three clicks on the drawing label build a triangle from screen cursor positions, and the shared
''' counter decides which step each click runs. The first click stores a point and wipes the
''' previous figure and text boxes. The second click draws the first edge. The third click draws the
''' two closing edges, then computes the side lengths, perimeter and area and writes them to the
''' text boxes. Points stay in screen coordinates and are shifted into label coordinates only when
''' drawn.
''' </summary>
Public Class frmMain
    ''' <summary>
    ''' Holds 0, 1 or 2 to pick the next point, and returns to 0 after the third click.
    ''' </summary>
    Dim counter As Integer = 0
    Dim point1 As Point
    Dim point2 As Point
    Dim point3 As Point

    Private Sub lblDraw_Click(sender As Object, e As System.EventArgs) Handles lblDraw.Click
        Dim area, perimeter, side1, side2, side3 As Double

        If (counter = 0) Then
            CreateTrianglePoint1()
            ClearTriangleData()
            counter = counter + 1
        ElseIf (counter = 1) Then
            CreateTrianglePoint2()
            counter = counter + 1
        Else
            CreateTrianglePoint3()
            ' The ByRef locals are filled here and then passed to SetTriangleStats for display.
            GetTriangleStats(area, perimeter, side1, side2, side3)
            SetTriangleStats(area, perimeter, side1, side2, side3)
            counter = 0 'This is the final point, so we'll reset the counter.
        End If
    End Sub

    Public Sub CreateTrianglePoint1()
        point1 = Cursor.Position
    End Sub

    Public Sub CreateTrianglePoint2()
        ' Converts screen positions to label-relative positions. For example, a form at (100,50)
        ' and a label at (10,20) give an offset of (115,100), so a cursor at (215,200) draws at
        ' (100,100).
        Dim drawingOffset As New Point(lblDraw.Location.X + Me.Location.X + 5, lblDraw.Location.Y + Me.Location.Y + 30)
        Using bluePen As New Pen(Color.Blue, 3), drawing As Graphics = lblDraw.CreateGraphics

            point2 = Cursor.Position
            drawing.DrawLine(bluePen, point1.X - drawingOffset.X, point1.Y - drawingOffset.Y, point2.X - drawingOffset.X, point2.Y - drawingOffset.Y)
        End Using
    End Sub

    Public Sub CreateTrianglePoint3()
        Dim drawingOffset As New Point(lblDraw.Location.X + Me.Location.X + 5, lblDraw.Location.Y + Me.Location.Y + 30)
        Using redPen As New Pen(Color.Red, 3), greenPen As New Pen(Color.Green, 3), drawing As Graphics = lblDraw.CreateGraphics

            point3 = Cursor.Position
            ' Reads Cursor.Position again instead of point3, which is the same value unless the
            ' mouse moved between the reads.
            drawing.DrawLine(redPen, point2.X - drawingOffset.X, point2.Y - drawingOffset.Y, Cursor.Position.X - drawingOffset.X, Cursor.Position.Y - drawingOffset.Y)
            drawing.DrawLine(greenPen, Cursor.Position.X - drawingOffset.X, Cursor.Position.Y - drawingOffset.Y, point1.X - drawingOffset.X, point1.Y - drawingOffset.Y)
        End Using
    End Sub

    Public Sub GetTriangleStats(ByRef inArea As Double, ByRef inPerimeter As Double, ByRef inSide1 As Double, ByRef inSide2 As Double, ByRef inSide3 As Double)
        ' Measured on the raw screen points, since the drawing offset cancels out in each
        ' difference.
        inSide1 = Math.Sqrt(Math.Pow((point1.X - point2.X), 2) + Math.Pow(point1.Y - point2.Y, 2))
        inSide2 = Math.Sqrt(Math.Pow((point2.X - point3.X), 2) + Math.Pow(point2.Y - point3.Y, 2))
        inSide3 = Math.Sqrt(Math.Pow((point3.X - point1.X), 2) + Math.Pow(point3.Y - point1.Y, 2))
        inPerimeter = GetTrianglePerimeter(inSide1, inSide2, inSide3)
        inArea = GetTriangleArea(inSide1, inSide2, inSide3)
    End Sub

    Public Function GetTrianglePerimeter(ByVal firstSide As Double, ByVal secondSide As Double, ByVal thirdSide As Double) As Double
        Return firstSide + secondSide + thirdSide
    End Function

    Public Function GetTriangleArea(ByVal a As Double, ByVal b As Double, ByVal c As Double) As Double
        Dim halfPerimeter As Double = (a + b + c) / 2
        ' Heron's formula. Sides 3, 4, 5 give halfPerimeter = 6 and Sqrt(6*3*2*1) = 6.
        ' Three collinear clicks give an area of 0; Max keeps rounding below 0 from giving NaN.
        Return Math.Sqrt(Math.Max(0, halfPerimeter * (halfPerimeter - a) * (halfPerimeter - b) * (halfPerimeter - c)))
    End Function

    Public Sub SetTriangleStats(inArea As Double, inPerimeter As Double, inSide1 As Double, inSide2 As Double, inSide3 As Double)
        txtArea.Text = inArea
        txtPerimeter.Text = inPerimeter
        txtSide1.Text = inSide1
        txtSide2.Text = inSide2
        txtSide3.Text = inSide3
    End Sub

    Public Sub ClearTriangleData()
        txtArea.Text = ""
        txtPerimeter.Text = ""
        txtSide1.Text = ""
        txtSide2.Text = ""
        txtSide3.Text = ""
        ' Paints the whole label white, erasing the lines drawn by the previous triangle.
        Using drawing As Graphics = lblDraw.CreateGraphics
            drawing.Clear(Color.White)
        End Using
    End Sub
End Class
