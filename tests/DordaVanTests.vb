''' <summary>
''' Drives the real DordaVan form through its own handlers and reads what its Paint handler draws.
''' </summary>
Public Class DordaVanTests

    ' Shows the form so that its Load handler runs, as it does when the program starts.
    Private Shared Function Shown(form As Global.DordaVan.DordaVan) As Global.DordaVan.DordaVan
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ' Runs a change, checks that the form repaints itself, then draws it onto a bitmap.
    Private Shared Function DrawnAfter(form As Form, change As Action) As Bitmap
        Application.DoEvents()
        Dim painted = False
        AddHandler form.Paint, Sub() painted = True
        change()
        Application.DoEvents()
        Assert.True(painted, "the form did not redraw")
        Return Drawn(form)
    End Function

    Private Shared Function Drawn(form As Form) As Bitmap
        Dim bmp As New Bitmap(form.Width, form.Height)
        form.DrawToBitmap(bmp, New Rectangle(0, 0, form.Width, form.Height))
        Return bmp
    End Function

    ' Whether the pixel dx, dy from the form's centre, or one next to it, is pure red.
    Private Shared Function Red(form As Form, bmp As Bitmap, dx As Integer, dy As Integer) As Boolean
        Dim x = CInt(Math.Round((form.Width - 8) / 2)) + dx, y = CInt(Math.Round((form.Height - 26) / 2)) + dy
        For i = x - 1 To x + 1
            For j = y - 1 To y + 1
                Dim c = bmp.GetPixel(i, j)
                If c.R > 200 AndAlso c.G < 80 AndAlso c.B < 80 Then Return True
            Next
        Next
        Return False
    End Function

    <Fact>
    Public Sub StartMakesTheFormMainWithGuidesFiftyEitherSide()
        Dim app As New Global.DordaVan.My.MyApplication()
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        app.GetType().GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Using form = Shown(app.GetType().GetProperty("MainForm", flags).GetValue(app))
            Assert.Equal("Ted's Focus Aid", form.Text)
            Assert.Equal(100D, form.LuminanceNUD.Value)
            Assert.Equal(0D, form.RotationNUD.Value)
            Assert.Equal(100D, form.WidthNUD.Value)
            Dim bmp = Drawn(form)
            Assert.True(Red(form, bmp, 50, 85) AndAlso Red(form, bmp, -50, 85))
        End Using
    End Sub

    <Fact>
    Public Sub PaintDrawsCrosshairAlternatingTicksAndLabel()
        Using form = Shown(New Global.DordaVan.DordaVan())
            Dim bmp = Drawn(form)
            ' Crosshair arms, with a gap at the centre.
            Assert.True(Red(form, bmp, 0, 10) AndAlso Red(form, bmp, 0, -10) AndAlso Red(form, bmp, 20, 0) AndAlso Red(form, bmp, -20, 0))
            Assert.False(Red(form, bmp, 0, 0))
            ' Odd tens point outward, even tens inward, on both guides.
            Assert.True(Red(form, bmp, 54, 10) AndAlso Red(form, bmp, -54, -10) AndAlso Red(form, bmp, 46, 20) AndAlso Red(form, bmp, -46, -20))
            Assert.False(Red(form, bmp, 46, 10) OrElse Red(form, bmp, -46, -10) OrElse Red(form, bmp, 54, 20) OrElse Red(form, bmp, -54, -20))
            ' Centreline ticks and the label beyond the right one.
            Assert.True(Red(form, bmp, 90, 0) AndAlso Red(form, bmp, -90, 0))
            Dim label = False
            For dx = 110 To 180
                For dy = -6 To 6 Step 3
                    label = label OrElse Red(form, bmp, dx, dy)
                Next
            Next
            Assert.True(label, "no Centreline label")
            ' Shrinking the window redraws it whole, about its new centre.
            bmp = DrawnAfter(form, Sub() form.Size = New Size(400, 300))
            Assert.True(Red(form, bmp, 0, 10) AndAlso Red(form, bmp, 50, 85))
        End Using
    End Sub

    <Fact>
    Public Sub LuminanceSetsOpacity()
        Using form = Shown(New Global.DordaVan.DordaVan())
            form.LuminanceNUD.Value = 40
            Assert.Equal(0.4, form.Opacity, 3)
        End Using
    End Sub

    <Fact>
    Public Sub WidthMovesTheGuides()
        Using form = Shown(New Global.DordaVan.DordaVan())
            Dim bmp = DrawnAfter(form, Sub() form.WidthNUD.Value = 200)
            Assert.True(Red(form, bmp, 100, 85) AndAlso Red(form, bmp, -100, 85))
            Assert.False(Red(form, bmp, 50, 85) OrElse Red(form, bmp, -50, 85))
        End Using
    End Sub

    <Fact>
    Public Sub RotationTurnsThePatternClockwise()
        Using form = Shown(New Global.DordaVan.DordaVan())
            Dim bmp = DrawnAfter(form, Sub() form.RotationNUD.Value = 30)
            ' The right guide's point at y = -80 turns 30 degrees clockwise about the centre.
            Assert.True(Red(form, bmp, 83, -44))
            Assert.False(Red(form, bmp, 83, 44) OrElse Red(form, bmp, 50, -80))
        End Using
    End Sub
End Class
