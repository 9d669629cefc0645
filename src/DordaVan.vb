''' <summary>
''' Draws a red sighting overlay on the form: a small cross at the centre, two vertical guides set
''' an equal distance either side of it with tick marks every 10 pixels, and horizontal apex ticks,
''' one of them labelled. Three numeric controls drive it. Rotation sets the angle, width sets the
''' guide spacing (half the value goes to each side), and luminance sets the form's opacity. The
''' width and rotation handlers store their values in form fields and call Invalidate, and the paint
''' handler then redraws everything from those fields. Load seeds the spacing and angle, and turns
''' on ResizeRedraw so that resizing recentres the drawing.
''' </summary>
Public Class DordaVan

    'Global Vars and Declarations
    Dim Hwidth As Short
    Dim xc As Short, yc As Short
    Dim Angle As Single

    Dim varFont As New Font("arial", 10)

    Private Sub LuminanceNUD_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LuminanceNUD.ValueChanged
        ' Dividing by 100 turns a control value of 75 into an opacity of 0.75.
        Me.Opacity = Me.LuminanceNUD.Value / 100
    End Sub

    Private Sub WidthNUD_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WidthNUD.ValueChanged
        ' Hwidth is a Short, so odd widths round to even: 101 gives 50.5, which becomes 50, and
        ' 103 gives 51.5, which becomes 52.
        Hwidth = Me.WidthNUD.Value / 2
        Invalidate()
    End Sub

    Private Sub DordaVan_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ResizeRedraw = True
        Hwidth = 50
        ' Setting the control raises WidthNUD_ValueChanged if the value differs, which recomputes
        ' the same Hwidth of 50 and invalidates.
        Me.WidthNUD.Value = Hwidth * 2
        Angle = 0
        Me.RotationNUD.Value = Angle
    End Sub

    Private Sub DordaVan_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' The origin is recomputed on every paint from the form's outer size minus fixed offsets,
        ' so a 408 by 326 form centres at (200, 150). Translating before rotating makes the
        ' drawing spin about that centre rather than the form's corner.
        xc = (Width - 8) / 2
        yc = (Height - 26) / 2

        'Setup Origin
        e.Graphics.TranslateTransform(xc, yc)

        'Rotation
        e.Graphics.RotateTransform(Angle)

        '*** Extend Sight DOWNWARD

        '5 to 15 pixel length
        e.Graphics.DrawLine(Pens.Red, 0, 5, 0, 15)

        '*** Extend Sight UPWARD
        e.Graphics.DrawLine(Pens.Red, 0, -5, 0, -15)

        '***  Extend Sight RIGHTWARD
        e.Graphics.DrawLine(Pens.Red, 5, 0, 30, 0)

        '*** Extend Sight LEFTWARD
        e.Graphics.DrawLine(Pens.Red, -5, 0, -30, 0)

        '***  Editable OUTER guides
        e.Graphics.DrawLine(Pens.Red, Hwidth, -90, Hwidth, 90)
        ' Both guides run from -90 to 90, so the outermost ticks at ±80 fall inside them.
        e.Graphics.DrawLine(Pens.Red, -Hwidth, -90, -Hwidth, 90)

        '*** FIXED inner guide lines
        'Apex Tick
        e.Graphics.DrawLine(Pens.Red, Hwidth - 15, 0, Hwidth + 50, 0)
        ' The label starts 10 pixels past the end of the right apex tick and rotates along with
        ' it.
        e.Graphics.DrawString("Centreline", varFont, Brushes.Red, Hwidth + 60, -8)

        'Apex Tick Left
        e.Graphics.DrawLine(Pens.Red, -Hwidth - 50, 0, -Hwidth + 15, 0)

        ' Ticks sit every 10 pixels along each guide and alternate sides: odd tens point outward,
        ' even tens point inward.
        'Ten Pixel length ticks
        e.Graphics.DrawLine(Pens.Red, Hwidth, -10, Hwidth + 5, -10)
        e.Graphics.DrawLine(Pens.Red, Hwidth, 10, Hwidth + 5, 10)

        ' The left guide mirrors the right one by flipping the sign of each tick's 5-pixel offset.
        e.Graphics.DrawLine(Pens.Red, -Hwidth, -10, -Hwidth - 5, -10)
        e.Graphics.DrawLine(Pens.Red, -Hwidth, 10, -Hwidth - 5, 10)

        'Twenty Pixel length ticks
        e.Graphics.DrawLine(Pens.Red, Hwidth, -20, Hwidth - 5, -20)
        e.Graphics.DrawLine(Pens.Red, Hwidth, 20, Hwidth - 5, 20)

        e.Graphics.DrawLine(Pens.Red, -Hwidth, -20, -Hwidth + 5, -20)
        e.Graphics.DrawLine(Pens.Red, -Hwidth, 20, -Hwidth + 5, 20)

        'Thirty Pixel length ticks
        e.Graphics.DrawLine(Pens.Red, Hwidth, -30, Hwidth + 5, -30)
        e.Graphics.DrawLine(Pens.Red, Hwidth, 30, Hwidth + 5, 30)

        e.Graphics.DrawLine(Pens.Red, -Hwidth, -30, -Hwidth - 5, -30)
        e.Graphics.DrawLine(Pens.Red, -Hwidth, 30, -Hwidth - 5, 30)

        'Forty Pixel length ticks
        e.Graphics.DrawLine(Pens.Red, Hwidth, -40, Hwidth - 5, -40)
        e.Graphics.DrawLine(Pens.Red, Hwidth, 40, Hwidth - 5, 40)

        e.Graphics.DrawLine(Pens.Red, -Hwidth, -40, -Hwidth + 5, -40)
        e.Graphics.DrawLine(Pens.Red, -Hwidth, 40, -Hwidth + 5, 40)

        'Fifty Pixel length ticks
        e.Graphics.DrawLine(Pens.Red, Hwidth, -50, Hwidth + 5, -50)
        e.Graphics.DrawLine(Pens.Red, Hwidth, 50, Hwidth + 5, 50)

        e.Graphics.DrawLine(Pens.Red, -Hwidth, -50, -Hwidth - 5, -50)
        e.Graphics.DrawLine(Pens.Red, -Hwidth, 50, -Hwidth - 5, 50)

        'Sixty Pixel length ticks
        e.Graphics.DrawLine(Pens.Red, Hwidth, -60, Hwidth - 5, -60)
        e.Graphics.DrawLine(Pens.Red, Hwidth, 60, Hwidth - 5, 60)

        e.Graphics.DrawLine(Pens.Red, -Hwidth, -60, -Hwidth + 5, -60)
        e.Graphics.DrawLine(Pens.Red, -Hwidth, 60, -Hwidth + 5, 60)

        'Seventy Pixel length ticks
        e.Graphics.DrawLine(Pens.Red, Hwidth, -70, Hwidth + 5, -70)
        e.Graphics.DrawLine(Pens.Red, Hwidth, 70, Hwidth + 5, 70)

        e.Graphics.DrawLine(Pens.Red, -Hwidth, -70, -Hwidth - 5, -70)
        e.Graphics.DrawLine(Pens.Red, -Hwidth, 70, -Hwidth - 5, 70)

        'Eighty Pixel length ticks
        e.Graphics.DrawLine(Pens.Red, Hwidth, -80, Hwidth - 5, -80)
        e.Graphics.DrawLine(Pens.Red, Hwidth, 80, Hwidth - 5, 80)

        e.Graphics.DrawLine(Pens.Red, -Hwidth, -80, -Hwidth + 5, -80)
        e.Graphics.DrawLine(Pens.Red, -Hwidth, 80, -Hwidth + 5, 80)

    End Sub

    Private Sub RotationNUD_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RotationNUD.ValueChanged
        ' RotateTransform takes degrees, so the control value is used directly and takes effect on
        ' the repaint.
        Angle = Me.RotationNUD.Value
        Invalidate()
    End Sub
End Class
