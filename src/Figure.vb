''' <summary>
''' Renders a circle, a chord, the two radii to the chord's ends and a tinted circular segment into
''' one shared bitmap, then shows it in Form1's picture box. Draw reads diameter, chord, heigt,
''' angleGrad and alt from Form1 and scales them to fit the circle inside the margin. It highlights
''' whichever Form1 label is passed as pick. Each call opens a Graphics on the bitmap and disposes
''' it at the end.
''' </summary>
Module Figure

    Const CANVAS = 280
    Const MARGIN = 20
    Dim gr As Graphics
    ''' <summary>
    ''' Both subs draw into this one bitmap and hand it to the picture box, so each redraw
    ''' overwrites the previous figure.
    ''' </summary>
    Dim BMap As New Bitmap(CANVAS, CANVAS)
    Dim mainPen As New Pen(Color.White, 0.3)
    Public pickPen As New Pen(Color.FromArgb(255, 255, 220, 80), 2)
    Dim mainBrush As New SolidBrush(Color.FromArgb(100, 210, 235, 255))
    Dim pickBrush As New SolidBrush(Color.FromArgb(128, 255, 220, 80))

    Sub ClearFig()
        gr = Graphics.FromImage(BMap)
        gr.Clear(Color.LightSlateGray)
        Form1.PictBox.Image = BMap
        gr.Dispose()
    End Sub

    Sub Draw(Optional ByVal pick As Label = Nothing)

        gr = Graphics.FromImage(BMap)
        gr.Clear(Color.LightSlateGray)
        ' Pixels per unit of the measured diameter; diameter 10 gives 240 / 10 = 24.
        Dim scale As Single = (CANVAS - 2 * MARGIN) / Form1.diameter
        ' describe the base circle

        Dim x0 As Single = MARGIN, y0 As Single = MARGIN, size As Single = CANVAS - 2 * MARGIN

        ' describe the chord line

        Dim y02 As Single = MARGIN + Form1.heigt * scale
        ' The chord is centered horizontally: with scale 24 and chord 8 it spans 44 to 236, and
        ' heigt 2 puts it at y = 20 + 48 = 68.
        Dim x1 As Single = (CANVAS - Form1.chord * scale) / 2
        Dim x2 As Single = (CANVAS + Form1.chord * scale) / 2

        ' describe the height line (circle center)

        Dim xc As Single = CANVAS / 2
        ' The circle sits in the middle of the square canvas, so the center's y equals its x
        ' (140); later calls pass xc as a y value too.
        Dim yc As Single = xc

        Dim angle As Single = Form1.angleGrad

        ' ----- draw the measured figure:

        gr.DrawEllipse(mainPen, x0, y0, size, size)
        gr.DrawLine(mainPen, x1, y02, x2, y02)
        gr.DrawLine(mainPen, xc, yc, x1, y02)
        gr.DrawLine(mainPen, xc, yc, x2, y02)

        ' ----- draw a segment area:

        If pick IsNot Form1.lbCircleArea _
            And pick IsNot Form1.lbSegmentArea _
            And pick IsNot Form1.lbSectorArea Then

            ' The segment is tinted only when no area label is picked, so an area highlight is not
            ' layered over this fill.
            Dim segmentPath = New Drawing2D.GraphicsPath
            If Form1.alt Then
                ' GDI+ angles run clockwise from the positive x axis, so 270 points to the top.
                ' With angle 90 the normal arc runs from 225 to 315, while alt starts at 315 and
                ' sweeps the other 270 degrees.
                segmentPath.AddArc(x0, y0, size, size, 270 + angle / 2, 360 - angle)
            Else
                segmentPath.AddArc(x0, y0, size, size, 270 - angle / 2, angle)
            End If
            ' Closing joins the arc's two ends with a straight line, which is the chord.
            segmentPath.CloseFigure()
            gr.FillPath(mainBrush, segmentPath)
            segmentPath.Dispose()
        End If

        ' ----- draw the picked element.

        If pick Is Nothing Then

        ElseIf pick Is Form1.lbDiameter Then
            ' Horizontal diameter through the center, from the circle's left edge to its right
            ' edge.
            gr.DrawLine(pickPen, x0, xc, x0 + size, xc)
        ElseIf pick Is Form1.lbArc Then
            If Form1.alt Then
                gr.DrawArc(pickPen, x0, y0, size, size, 270 + angle / 2, 360 - angle)
            Else
                gr.DrawArc(pickPen, x0, y0, size, size, 270 - angle / 2, angle)
            End If
        ElseIf pick Is Form1.lbChord Then
            gr.DrawLine(pickPen, x1, y02, x2, y02)
        ElseIf pick Is Form1.lbAngle Then
            Dim ra As Single = 30
            If Form1.alt Then
                gr.DrawArc(pickPen, xc - ra, xc - ra, 2 * ra, 2 * ra, 270 + angle / 2, 360 - angle)
            Else
                gr.DrawArc(pickPen, xc - ra, xc - ra, 2 * ra, 2 * ra, 270 - angle / 2, angle)
            End If
        ElseIf pick Is Form1.lbHeight Then
            If Form1.alt Then
                ' CANVAS - MARGIN is the bottom edge of the circle, and MARGIN is the top edge.
                gr.DrawLine(pickPen, xc, y02, xc, CANVAS - MARGIN)
            Else
                gr.DrawLine(pickPen, xc, y02, xc, MARGIN)
            End If

        ElseIf pick Is Form1.lbCircuit Then
            gr.DrawEllipse(pickPen, x0, y0, size, size)

        ElseIf pick Is Form1.lbCircleArea Then
            gr.FillEllipse(pickBrush, x0, y0, size, size)

        ElseIf pick Is Form1.lbSegmentArea Then
            Dim segmentPath = New Drawing2D.GraphicsPath

            ' describe the circular segment
            If Form1.alt Then
                segmentPath.AddArc(x0, y0, size, size, 270 + angle / 2, 360 - angle)
            Else
                segmentPath.AddArc(x0, y0, size, size, 270 - angle / 2, angle)
            End If
            segmentPath.CloseFigure()
            gr.FillPath(pickBrush, segmentPath)
            segmentPath.Dispose()

        ElseIf pick Is Form1.lbSectorArea Then
            Dim segmentPath = New Drawing2D.GraphicsPath
            ' describe the circular sector
            If Form1.alt Then
                segmentPath.AddArc(x0, y0, size, size, 270 + angle / 2, 360 - angle)
                ' The arc ends at the left chord end x1 when alt is set and at x2 otherwise. The
                ' line runs to the center, and CloseFigure returns to the arc's start.
                segmentPath.AddLine(x1, y02, xc, yc)
            Else
                segmentPath.AddArc(x0, y0, size, size, 270 - angle / 2, angle)
                segmentPath.AddLine(x2, y02, xc, yc)
            End If

            segmentPath.CloseFigure()
            gr.FillPath(pickBrush, segmentPath)
            segmentPath.Dispose()

        End If

        Form1.PictBox.Image = BMap
        gr.Dispose()
    End Sub


End Module
