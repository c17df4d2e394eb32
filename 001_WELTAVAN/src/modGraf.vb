' Draws a chart of six band values into a bitmap, and shows or saves element images. GrafAss calls
' InitGrafAss for the frame and scales, then plots on the same pixel grid, so both must use the
' same margins and a dx of one seventh of the plot width. MostraImg picks the image source from
' the element's category. For resource images it passes the saved file through RidImg, which
' writes a resized PNG in the temporary folder.
Imports System.Drawing.Imaging
Imports it.zenvozo.base
Imports it.zenvozo.telsatix

Module modGraf
    Sub InitGrafAss(ByRef g As Graphics, L As Integer, H As Integer, bl As Integer, bh As Integer, valMax As Double)

        Dim Font As Font = New Font(FrmMainEcho.Font, FontStyle.Regular)
        g.FillRectangle(Brushes.White, 0, 0, L, H)
        g.DrawRectangle(Pens.Black, bl, 0, L - bl - 1, H - bh)
        Dim x As Single = bl
        Dim y1 As Single = L
        Dim y As Single = 0
        Dim y0 As Single = H - bh
        ' With the width split in seven, the six frequency lines fall at bl + dx through bl +
        ' 6*dx, and one free step remains at the right edge.
        Dim dx As Single = (L - bl) / 7
        Dim dy As Single = (H - bh) / 6
        'Scale verticale
        Dim step1 As String
        ' The top edge stands for 1.2 * valMax. Line i is labelled (6 - i) * valMax * 1.2 / 6, so
        ' with valMax 1.5 the labels read 1.5, 1.2, 0.9, 0.6 and 0.3 s.
        For i = 1 To 5
            If valMax < 1 Then
                step1 = ((6 - i) * valMax * 1.2 / 6).ToString("0.00") & "s"
            Else
                step1 = ((6 - i) * valMax * 1.2 / 6).ToString("0.0") & "s"
            End If
            y = y + dy
            g.DrawLine(Pens.Blue, x, y, y1, y)
            g.DrawString(step1, Font, Brushes.Black, 0, y - Font.Height / 2)
        Next

        'Scale orizontale
        y = 0
        Dim s As Integer = 125
        step1 = s & "Hz"

        For i = 1 To 6
            x = x + dx
            g.DrawLine(Pens.Blue, x, y, x, y0)
            g.DrawString(step1, Font, Brushes.Black, x - 10, H - Font.Height)
            s = s * 2
            ' Doubling from 125 gives 250 and 500. 1000 is reset to 1 so the unit switches to kHz,
            ' which yields labels of 125 Hz, 250 Hz, 500 Hz, 1 kHz, 2 kHz and 4 kHz.
            If s = 1000 Then s = 1
            If s < 10 Then
                step1 = s & "kHz"
            Else
                step1 = s & "Hz"
            End If
        Next
        Font.Dispose()
    End Sub
    ''' <summary>
    ''' Draws the six band values on the grid of InitGrafAss, with optional horizontal lines for the
    ''' optimum (green) and the maximum (red) over 250 Hz .. 2 kHz; shows it on pic and/or writes
    ''' the JPEG file sFile. L or H 0 takes the size of pic.
    ''' </summary>
    Sub GrafAss(pic As PictureBox, sFile As String, L As Integer, H As Integer, valMax As Double, valori() As Double, ott As Double, max As Double)
        If pic IsNot Nothing AndAlso (L = 0 Or H = 0) Then
            L = pic.Width
            H = pic.Height
        End If
        If L <= 0 Or H <= 0 Then Exit Sub
        Dim bl As Integer = 40, bh As Integer = 20
        Dim bm As New Bitmap(L, H)
        Dim g As Graphics = Graphics.FromImage(bm)
        InitGrafAss(g, L, H, bl, bh, valMax)
        Dim dx As Single = (L - bl) / 7
        Dim y0 As Single = H - bh
        ' Uses the same scale as the grid: a value of 0 lands on the bottom line y0, and 1.2 *
        ' valMax lands on the top edge.
        Dim y = Function(v As Double) CSng(y0 - v / (1.2 * valMax) * y0)
        Dim pt(5) As PointF
        For i As Integer = 0 To 5
            ' Point i sits on frequency line i + 1, so valori(0) is plotted at 125 Hz and
            ' valori(5) at 4 kHz. valori needs at least six entries.
            pt(i) = New PointF(bl + dx * (i + 1), y(valori(i)))
        Next
        g.DrawLines(New Pen(Color.Black, 2), pt)
        If ott > 0 Then g.DrawLine(New Pen(Color.Green, 2), pt(1).X, y(ott), pt(4).X, y(ott))
        If max > 0 Then g.DrawLine(New Pen(Color.Red, 2), pt(1).X, y(max), pt(4).X, y(max))
        g.Dispose()
        If sFile <> "" Then
            ' Through a stream: Bitmap.Save with a path does not take the backslashes of the callers.
            Using fs As New IO.FileStream(sFile, IO.FileMode.Create)
                bm.Save(fs, ImageFormat.Jpeg)
            End Using
        End If
        If pic IsNot Nothing Then pic.Image = bm
    End Sub
    Public Function MostraImg(elem As ClsParete, ByRef pic As PictureBox, Optional ByRef sFile As String = "") As Boolean
        Dim bRet As Boolean = False
        ' Categories ending in U or A take a PNG named by elem.file under the elem.azienda
        ' subfolder of the documents folder, or a GrafTelsatix drawing when materials exist. Other
        ' categories take the embedded resource named by elem.file.
        If elem.Cat Like "*U" Or elem.Cat Like "*A" Then
            If elem.file <> "" Then
                'immagine prodotto definito WELTAVAN

                Try
                    Dim img = Image.FromFile(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Software ZENVOZO\WELTAVAN 7\" & elem.azienda & "\" & elem.file & ".png")
                    If pic IsNot Nothing Then
                        pic.Image = img
                        bRet = True

                    End If
                    If sFile <> "" Then
                        img.Save(sFile)
                        bRet = True
                    End If
                    ' A given PictureBox keeps the image, so the image is disposed only when
                    ' nothing displays it. A failed load or save is swallowed, and bRet stays as
                    ' set so far.
                    If pic Is Nothing Then img.Dispose()
                Catch

                End Try
            Else
                If elem.materiali.Count > 0 Then 'prodotto generico
                    If pic Is Nothing Then

                        Dim pict As PictureBox = Nothing
                        GrafTelsatix(pict, elem, 10, 20, 10, 20, 1, sFile, 200, 200, 100)
                    Else
                        GrafTelsatix(pic, elem, 10, 20, 10, 20, 1, sFile, pic.Width, pic.Height, 100)
                    End If
                    bRet = True
                Else
                    If pic IsNot Nothing Then
                        pic.Image = Nothing

                    End If
                    bRet = False
                End If
            End If
        Else
            If elem.file <> "" Then
                If pic IsNot Nothing Then

                    pic.Image = My.Resources.ResourceManager.GetObject(elem.file)
                    bRet = True
                End If
                If sFile <> "" Then
                    Using resImg As Image = CType(My.Resources.ResourceManager.GetObject(elem.file), Image)
                        resImg.Save(sFile)
                    End Using
                    ' Because sFile is ByRef, the caller receives the path of the 5 cm wide PNG
                    ' from RidImg, or Nothing if RidImg could not read the file.
                    sFile = RidImg(sFile, 5, 0)

                    bRet = True
                End If

            End If

        End If

        Return bRet

    End Function
    Public Function RidImg(fImg As String, w As Double, maxH As Double) As String

        ' Now.ToBinary gives each call its own temp file name. Path.Combine: under Mono, Bitmap.Save
        ' takes a backslash as part of the file name.
        Dim myImg As String = System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Temp, "fImg" & Now.ToBinary & "Rid.png")

        Dim ImgOr As Image
        Try
            ImgOr = Image.FromFile(fImg)
        Catch ex As Exception
            Return Nothing
        End Try
        ' w is the target width in centimetres and the height keeps the aspect ratio. When a
        ' positive maxH is exceeded, the height is clamped to maxH and the width is scaled to
        ' match.
        Dim H As Double = w * ImgOr.Height / ImgOr.Width
        If maxH > 0 Then
            If H > maxH Then
                w = maxH * ImgOr.Width / ImgOr.Height
                H = maxH

            End If

        End If
        ' Converts centimetres to pixels at 72 dpi: a 400 by 300 image at w 5 gives 5 * 72 / 2.54
        ' = 141.7, rounded to 142, and 3.75 cm of height, which becomes 106.
        Dim W1 As Integer = w * 72 / 2.54
        Dim H1 As Integer = H * 72 / 2.54
        Dim ImgResized As New Bitmap(W1, H1)
        ImgResized.SetResolution(72, 72)
        Dim g As Graphics = Graphics.FromImage(ImgResized)
        g.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
        g.DrawImage(ImgOr, 0, 0, W1, H1)
        g.Dispose()
        ImgOr.Dispose()
        ImgResized.Save(myImg, ImageFormat.Png)
        ImgResized.Dispose()
        Return myImg

    End Function
End Module
