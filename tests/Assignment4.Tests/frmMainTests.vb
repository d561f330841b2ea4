''' <summary>
''' Drives frmMain through reflection. ClickAt moves the real screen cursor and then invokes the
''' protected Control.OnClick on lblDraw, so the form reads the pointer position as the clicked
''' point. Box reads a named control's Text. The tests check the startup form, that three clicks
''' fill the sides, perimeter and area, and that a fourth click clears them.
''' </summary>
Public Class frmMainTests
    ''' <summary>
    ''' GetMethod and GetProperty skip non-public members unless these flags are given.
    ''' </summary>
    Const Hidden As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic

    ' Puts the pointer on a screen point and raises lblDraw's Click, as a click there does.
    Private Sub ClickAt(form As frmMain, x As Integer, y As Integer)
        Cursor.Position = New Point(x, y)
        GetType(Control).GetMethod("OnClick", Hidden).Invoke(form.Controls("lblDraw"), {EventArgs.Empty})
    End Sub

    Private Function Box(form As frmMain, name As String) As String
        Return form.Controls(name).Text
    End Function

    <Fact>
    Public Sub ApplicationOpensFrmMainAsMainForm()
        Dim appType = GetType(frmMain).Assembly.GetType("Assignment4.My.MyApplication")
        Dim app = Activator.CreateInstance(appType)
        ' Calling OnCreateMainForm sets MainForm without running the application.
        appType.GetMethod("OnCreateMainForm", Hidden).Invoke(app, Nothing)
        Assert.IsType(Of frmMain)(appType.GetProperty("MainForm", Hidden).GetValue(app))
    End Sub

    <Fact>
    Public Sub ThreeClicksFillSidesPerimeterAndArea()
        Using form As New frmMain()
            form.Show()
            ClickAt(form, 100, 100)
            ClickAt(form, 130, 100)
            ' After two clicks, area is still empty.
            Assert.Equal("", Box(form, "txtArea"))
            ClickAt(form, 100, 140)
            Assert.Equal(30.0, CDbl(Box(form, "txtSide1")))
            Assert.Equal(50.0, CDbl(Box(form, "txtSide2")))
            Assert.Equal(40.0, CDbl(Box(form, "txtSide3")))
            Assert.Equal(120.0, CDbl(Box(form, "txtPerimeter")))
            ' Sides 30, 40 and 50 form a right triangle, so the area is 30*40/2 = 600, compared to
            ' nine decimal places.
            Assert.Equal(600.0, CDbl(Box(form, "txtArea")), 9)
        End Using
    End Sub

    <Fact>
    Public Sub FourthClickClearsAndStartsNewTriangle()
        Using form As New frmMain()
            form.Show()
            ClickAt(form, 100, 100)
            ClickAt(form, 130, 100)
            ClickAt(form, 100, 140)
            ClickAt(form, 200, 200)
            For Each name In {"txtSide1", "txtSide2", "txtSide3", "txtPerimeter", "txtArea"}
                Assert.Equal("", Box(form, name))
            Next
            ' The points (200,200), (206,200) and (200,208) give sides 6, 10 and 8, perimeter 24
            ' and area 24.
            ClickAt(form, 206, 200)
            ClickAt(form, 200, 208)
            Assert.Equal(6.0, CDbl(Box(form, "txtSide1")))
            Assert.Equal(24.0, CDbl(Box(form, "txtPerimeter")))
            Assert.Equal(24.0, CDbl(Box(form, "txtArea")), 9)
        End Using
    End Sub
End Class
