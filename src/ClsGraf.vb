' Renders charts into the bitmap held in img. InitGrafOmbra or InitGrafSole creates that bitmap,
' its Graphics g and the scale factors mScalaX and mScalaY, and DisegnaOmbre and DisegnaStep then
' draw onto the same g using those factors, so one Init method must run first. If the bitmap
' cannot be created, the Init method returns early and img and g keep their previous values.
Imports it.anit.base

Public Class ClsGraf
    Protected x0 As Integer
    Protected y0 As Integer
    Protected hPix As Integer
    Protected wPix As Integer

    Protected mScalaX As Single
    Protected mScalaY As Single

    ''' <summary>
    ''' Pixel margins kept free on the left and right (ofX) and on the top and bottom (ofY) of the
    ''' plot.
    ''' </summary>
    Dim ofX As Integer = 40
    Dim ofY As Integer = 20


    Public img As Image
    Dim g As Graphics

    Protected nx() As Single
    Protected ny() As Single

    Sub InitGrafOmbra(dimX As Integer, dimY As Integer, ByRef om As ClsOmbreOra)
        Dim penna As Pen
        Dim [xOr] As Single
        Dim yOr As Single
        Dim scala As Single

        Try
            img = New Bitmap(dimX, dimY)

        Catch
            Exit Sub
        End Try


        g = Graphics.FromImage(img)
        g.FillRectangle(Brushes.White, 0, 0, dimX, dimY)
        penna = New Pen(Color.Black, 2)

        ' Pixels per unit of window width. For example, dimX 400 and Lw 2 give (400-80)/2 = 160.
        mScalaX = (dimX - 2 * ofX) / om.Lw

        mScalaY = (dimY - 2 * ofY) / om.Hw

        ' The smaller factor makes both sides fit with the proportions kept, and the origins
        ' centre the outline. For example, 400x300 with Lw 2 and Hw 1 gives mScalaY 260 and scala
        ' 160, so xOr is 40 and yOr is 70.
        scala = System.Math.Min(mScalaX, mScalaY)
        [xOr] = (dimX - om.Lw * scala) / 2
        yOr = (dimY - om.Hw * scala) / 2


        g.DrawRectangle(penna, [xOr], yOr, om.Lw * scala, om.Hw * scala)

    End Sub

    Sub InitGrafSole(dimX As Integer, dimY As Integer)
        Dim penna As Pen
        Dim xnext As Single
        Dim ynext As Single

        Dim angMin As Single = -120
        Dim angMax As Single = 120

        Dim salto As Single = 30
        Dim OrdMax As Single = 90
        Dim Saltoy As Single = 30
        Dim val As Single
        Dim valy As Single
        Dim myfont As Font
        Dim xAnt As Single
        Dim yAnt As Single

        Try
            img = New Bitmap(dimX, dimY)


        Catch
            Exit Sub
        End Try

        g = Graphics.FromImage(img)
        g.FillRectangle(Brushes.White, 0, 0, dimX, dimY)
        penna = New Pen(Color.Black, 2)

        g.DrawLine(penna, 0, dimY - ofY, dimX, dimY - ofY)
        g.DrawLine(penna, dimX / 2, 0, dimX / 2, dimY)

        penna = New Pen(Color.Gray, 1)

        myfont = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)

        ' Pixels per degree. With dimX 400 this is 320/240, about 1.33.
        mScalaX = (dimX - 2 * ofX) / (angMax - angMin)
        xAnt = ofX
        val = angMin
        g.DrawString(angMin.ToString, myfont, New SolidBrush(Color.Black), xAnt, dimY - ofY)

        ' One tick every salto degrees between angMin and angMax, counted on the angle itself.
        While (val < angMax - salto)
            xnext = xAnt + salto * mScalaX
            val += salto
            g.DrawLine(penna, xnext, ofY, xnext, dimY - ofY)
            g.DrawString(val.ToString, myfont, Brushes.Black, xnext, dimY - ofY)
            xAnt = xnext
        End While
        ' The loop stops after the tick at 90, so the 120 label lands one step further on, at dimX
        ' - ofX.
        g.DrawString(angMax.ToString, myfont, New SolidBrush(Color.Black), xAnt + salto * mScalaX, dimY - ofY)

        ' The plot height spans 90 degrees. Labels count down from 90 in steps of 30 and are
        ' written on the vertical centre line.
        mScalaY = (dimY - 2 * ofY) / 90
        yAnt = ofY
        valy = OrdMax
        ' ynext starts at its default of 0 on the first test.
        While (ynext < (dimY - 2 * ofY) - Saltoy * mScalaY)
            ynext = yAnt + Saltoy * mScalaY
            g.DrawLine(penna, ofX, ynext, dimX - ofX, ynext)
            valy -= Saltoy
            g.DrawString(valy.ToString, myfont, Brushes.Black, dimX / 2, ynext)
            yAnt = ynext
        End While


    End Sub

    ''' <summary>
    ''' Repeats the scale and origin of InitGrafOmbra, so the shading falls inside that outline when
    ''' the same sizes are passed. A zero Hsun or Wsun shades the whole window. Otherwise each
    ''' positive depth shades a band: Hovh from the top, WfinR from the left, WfinL from the right
    ''' and Hhor from the bottom.
    ''' </summary>
    Sub DisegnaOmbre(ByRef om As ClsOmbreOra, ByVal dimX As Single, dimY As Single)

        Dim [xOr] As Single
        Dim yOr As Single
        Dim scala As Single

        scala = System.Math.Min(mScalaX, mScalaY)
        [xOr] = (dimX - om.Lw * scala) / 2
        yOr = (dimY - om.Hw * scala) / 2


        If om.Hsun = 0 Or om.Wsun = 0 Then
            g.FillRectangle(Brushes.Gray, [xOr], yOr, om.Lw * scala, om.Hw * scala)
        Else

            If om.Hovh > 0 Then
                g.FillRectangle(Brushes.Gray, [xOr], yOr, om.Lw * scala, om.Hovh * scala)
            End If

            If om.WfinR > 0 Then
                g.FillRectangle(Brushes.Gray, [xOr], yOr, om.WfinR * scala, om.Hw * scala)
            End If
            If om.WfinL > 0 Then
                ' The band starts (Lw - WfinL)*scala to the right so that it ends at the right
                ' edge. For example, Lw 2, WfinL 0.5 and scala 160 give a start 240 px past xOr.
                g.FillRectangle(Brushes.Gray, [xOr] + CSng((om.Lw - om.WfinL) * scala), yOr, om.WfinL * scala, om.Hw * scala)
            End If
            If om.Hhor > 0 Then
                g.FillRectangle(Brushes.Gray, [xOr], yOr + CSng((om.Hw - om.Hhor) * scala), om.Lw * scala, om.Hhor * scala)
            End If

        End If


    End Sub

    Sub DisegnaStep(ByVal dimY As Single, ByVal asc0 As Double, ByVal asc1 As Double, ByVal asc2 As Double, ByVal ord0 As Double, ByVal ord1 As Double, ByVal ord2 As Double, ByRef penna As Pen, ByVal s As String)
        Dim xPix1 As Single
        Dim xPix2 As Single
        Dim yPix1 As Single
        Dim yPix2 As Single

        Dim myFont As Font

        ' Coordinates are taken relative to asc0 and ord0, so those values map to the left margin
        ' and the bottom margin.
        xPix1 = ofX + CSng((asc1 - asc0) * mScalaX)
        xPix2 = ofX + CSng((asc2 - asc0) * mScalaX)

        ' Pixel y grows downward, hence the subtraction. For example, dimY 300, mScalaY 260/90 and
        ' ord1-ord0 = 45 give 280 - 130 = 150.
        yPix1 = dimY - ofY - CSng((ord1 - ord0) * mScalaY)
        yPix2 = dimY - ofY - CSng((ord2 - ord0) * mScalaY)
        ' Any drawing error is swallowed, and the label s is written at the segment's end point.
        Try

            g.DrawLine(penna, xPix1, yPix1, xPix2, yPix2)
            myFont = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
            g.DrawString(s, myFont, Brushes.Black, xPix2, yPix2)
            myFont.Dispose()

        Catch
        End Try

    End Sub


End Class
