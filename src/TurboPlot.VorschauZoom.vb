' Implements preview zooming for the plot control. A rubber-band rectangle dragged on PictureBox5
' is turned from pixel positions back into axis values, snapped to half-unit steps and written
' into the min/max text boxes, and then the preview is redrawn. The mouse handlers share state:
' Xstart/Ystart and bRB are set on mouse down, PBWidth/PBHeight are kept by Resize, and
' Xziel/Yziel are set on mouse up. Zoomwerteberechnen must run before Vorschauzeichnen so the
' redraw sees the new range. Two buttons instead double the current range or reset it to -7..7.
Imports System.Windows.Forms
Imports System.Drawing

Partial Public Class TurboPlot
    Inherits System.Windows.Forms.UserControl


    Private Sub btnVorschau_Click(sender As Object, e As EventArgs) Handles btnVorschau.Click
        Vorschauzeichnen()
    End Sub

    ''' <summary>
    ''' Exchanges two values in place, so the zoom bounds can be put in min-then-max order.
    ''' </summary>
    Private Sub SwapR(ByRef x As Double, ByRef y As Double)
        Dim z As Double
        z = x
        x = y
        y = z
    End Sub




    'rubberband stuff

    Private Sub PictureBox5_MouseDown_1(sender As Object, e As MouseEventArgs) Handles PictureBox5.MouseDown
        RBPen.DashStyle = Drawing2D.DashStyle.Dash
        ' The rectangle is drawn straight onto the screen and not in Paint, so a Refresh is what
        ' wipes any earlier one.
        PictureBox5.Refresh()
        'Erase the rectangle here if necessary
        'capture start location
        Xstart = e.X
        Ystart = e.Y
        ' While this flag is set, MouseMove draws the band, until MouseUp clears it.
        bRB = True
        'these ints hold the start point of the rectangle
    End Sub

    Private Sub PictureBox5_MouseMove_1(sender As Object, e As MouseEventArgs) Handles PictureBox5.MouseMove
        'first erase any rectangle here
        'draw rectangle from Xstart, Ystart to current mouse point 
        ' compute the rectangle and create a graphics object
        If bRB Then

            ' Each move redraws from scratch: the old frame is wiped, then the rectangle is
            ' rebuilt from the start point and the clamped mouse position.
            PictureBox5.Refresh()
            ' Clamps the rectangle to the box. For example, with Xstart 100, PBWidth 399 and the
            ' mouse at 450, X is 100 and Width is 299. With the mouse at Xstart, the first range
            ' matches and Width is 0.
            Select Case e.X
                Case Is < 0
                    RBRectangle.X = 0
                    RBRectangle.Width = Xstart
                Case 0 To Xstart
                    RBRectangle.X = e.X
                    RBRectangle.Width = Xstart - e.X
                Case Xstart To PBWidth
                    RBRectangle.X = Xstart
                    RBRectangle.Width = e.X - Xstart
                Case Is > PBWidth
                    RBRectangle.X = Xstart
                    RBRectangle.Width = PBWidth - Xstart
            End Select
            ' Same clamping vertically, using PBHeight as the lower edge.
            Select Case e.Y
                Case Is < 0
                    RBRectangle.Y = 0
                    RBRectangle.Height = Ystart
                Case 0 To Ystart
                    RBRectangle.Y = e.Y
                    RBRectangle.Height = Ystart - e.Y
                Case Ystart To PBHeight
                    RBRectangle.Y = Ystart
                    RBRectangle.Height = e.Y - Ystart
                Case Is > PBHeight
                    RBRectangle.Y = Ystart
                    RBRectangle.Height = PBHeight - Ystart
            End Select
            PictureBox5.CreateGraphics.DrawRectangle(RBPen, RBRectangle)
        End If

    End Sub

    Private Sub PictureBox5_Resize_1(sender As Object, e As EventArgs) Handles PictureBox5.Resize
        ' Keeps the last pixel index, not the size, as the right and bottom clamp bound.
        PBWidth = PictureBox5.Width - 1
        PBHeight = PictureBox5.Height - 1
    End Sub


    Private Sub PictureBox5_MouseUp_1(sender As Object, e As MouseEventArgs) Handles PictureBox5.MouseUp
        If bRB Then
            bRB = False
            ' The end point is stored unclamped, so it may lie outside the box.
            Xziel = e.X
            Yziel = e.Y

            Zoomwerteberechnen()
            Vorschauzeichnen()
        End If
    End Sub


    ''' <summary>
    ''' Steps out from 0 in half-unit increments until strictly past x, so the result is the next
    ''' multiple of Einheit / 2 beyond x, away from zero. With Einheit 1, 2.3 gives 2.5, 2 gives
    ''' 2.5, 0 gives -0.5 and -2.3 gives -2.5. A unit that is not positive would never end the loop,
    ''' so x then comes back unchanged.
    ''' </summary>
    Private Function WerteRunden(ByVal x As Double, ByVal Einheit As Double) As Double
        Dim n As Double

        If Not Einheit > 0 Then Return x
        n = 0
        If x > 0 Then
            While n <= x
                n = n + Einheit / 2
            End While
        Else
            While n >= x
                n = n - Einheit / 2
            End While
        End If
        WerteRunden = n
    End Function


    'dient zur berechung der werte nach einen rubberband zoom
    Private Sub Zoomwerteberechnen()
        Dim x1, x2, y1, y2, yMaxWert, xMinWert As Double
        Dim n As Double
        Dim xEinheit As Double
        Dim Xstw As Double
        Dim Ystw As Double


        ' Both sides of the drag must exceed 20 pixels, or the range is left as it is; the preview
        ' is still redrawn afterwards.
        If Math.Abs(Xstart - Xziel) > 20 And Math.Abs(Ystart - Yziel) > 20 Then
            xMinWert = Interpreter.fWert(normstr(txtxMin.Text), 0, 0, 0)
            yMaxWert = Interpreter.fWert(normstr(txtyMax.Text), 0, 0, 0)
            xEinheit = Interpreter.fWert(normstr(txtxEinheit.Text), 0, 0, 0) 'in cm
            Dim yEinheit As Double = Interpreter.fWert(normstr(txtyEinheit.Text), 0, 0, 0) 'in cm

            Xstw = cm_to_pt(xMinWert / xEinheit - 0.5)
            Ystw = cm_to_pt(yMaxWert / yEinheit + 0.5)
            ' n serves both as an offset taken off pixel positions and as the number of pixels per
            ' unit step.
            n = 28.49002849002849

            ' Example: Xstart 128.49, unit 1 and xMin -7 give 100/28.49 - 7 ≈ -3.49, which
            ' WerteRunden turns into -3.5.
            x1 = (Xstart - n) / n * xEinheit + xMinWert
            x2 = (Xziel - n) / n * xEinheit + xMinWert

            ' Pixel Y grows downward, so values are measured down from yMax. A pixel at n maps to
            ' yMax itself.
            y1 = (n - Ystart) / n * yEinheit + yMaxWert
            y2 = (n - Yziel) / n * yEinheit + yMaxWert

            ' Snaps each bound to the next half-unit step away from zero. For positive minimums
            ' this narrows the range slightly.
            x1 = WerteRunden(x1, xEinheit)
            x2 = WerteRunden(x2, xEinheit)
            y1 = WerteRunden(y1, yEinheit)
            y2 = WerteRunden(y2, yEinheit)

            ' Dragging left or upward yields reversed bounds, so they are swapped into min/max
            ' order.
            If x2 < x1 Then SwapR(x1, x2)
            If y2 < y1 Then SwapR(y1, y2)

            txtxMin.Text = Format(x1, "0.00")
            txtxMax.Text = Format(x2, "0.00")
            txtyMin.Text = Format(y1, "0.00")
            txtyMax.Text = Format(y2, "0.00")
        End If
    End Sub

    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles Button25.Click
        Dim Xminw, Xmaxw, Yminw, Ymaxw As Double
        Dim Dwdx, Dwdy As Double
        Dim DxEinheit, DyEinheit As Double


        chkautoscale.Checked = True

        Xminw = Interpreter.fWert(normstr(txtxMin.Text), 0, 0, 0)
        Xmaxw = Interpreter.fWert(normstr(txtxMax.Text), 0, 0, 0)
        Yminw = Interpreter.fWert(normstr(txtyMin.Text), 0, 0, 0)
        Ymaxw = Interpreter.fWert(normstr(txtyMax.Text), 0, 0, 0)

        ' Half the span is added on each side, doubling the range. For example, -7..7 becomes
        ' -14..14, then -14.5..14.5 after snapping. A zero span only gets snapped.
        Dwdx = (Xmaxw - Xminw) / 2
        Dwdy = (Ymaxw - Yminw) / 2

        Xminw = Xminw - Dwdx
        Xmaxw = Xmaxw + Dwdx
        Yminw = Yminw - Dwdy
        Ymaxw = Ymaxw + Dwdy


        ' The units are read after expanding; a unit that is not positive leaves the bounds
        ' unsnapped.
        DxEinheit = Interpreter.fWert(normstr(txtxEinheit.Text), 0, 0, 0)
        DyEinheit = Interpreter.fWert(normstr(txtyEinheit.Text), 0, 0, 0)


        Xminw = WerteRunden(Xminw, DxEinheit)
        Xmaxw = WerteRunden(Xmaxw, DxEinheit)
        Yminw = WerteRunden(Yminw, DyEinheit)
        Ymaxw = WerteRunden(Ymaxw, DyEinheit)

        txtxMin.Text = Format(Xminw, "0.00")
        txtxMax.Text = Format(Xmaxw, "0.00")
        txtyMin.Text = Format(Yminw, "0.00")
        txtyMax.Text = Format(Ymaxw, "0.00")
        Vorschauzeichnen()
    End Sub

    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click
        ' Resets both axes to a fixed -7..7 and redraws.
        txtxMin.Text = Format(-7, "0.00")
        txtxMax.Text = Format(7, "0.00")
        txtyMin.Text = Format(-7, "0.00")
        txtyMax.Text = Format(7, "0.00")
        Vorschauzeichnen()
    End Sub


End Class
