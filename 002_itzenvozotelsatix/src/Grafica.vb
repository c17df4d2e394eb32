' Renders a wall's material layers as a proportional coloured diagram, and supplies colour and
' month-name lookups for the UI. GrafTelsatix sizes a bitmap and lays out each entry of
' par.materiali in list order as a rectangle whose share of the inner area is its Spess over the
' wall's Spess. It colours each rectangle through ColTelsatix and, on request, calls ScriviGraf,
' which repeats the same layout arithmetic to number the layers. The finished image is copied to
' the PictureBox and/or saved as a JPEG. MonatGrd fills a grid's row headers from Monat.
Imports System.Drawing
Imports System.Windows.Forms
Imports it.zenvozo.base

Public NotInheritable Class Grafica

#Region "Variabili"
    ''' <summary>
    ''' Shared, writable palette colours: Blue is reused by ColTelsatix and applCol, and azzurro is
    ''' the fill for code "GEO".
    ''' </summary>
    Public Shared Blue As Color = Color.FromArgb(0, 123, 195)
    Public Shared azzurro As Color = Color.FromArgb(200, 216, 243)
    Public Shared grigio As Color = Color.FromArgb(179, 178, 178)
    Public Shared applCol As clsSistCol = New clsSistCol(azzurro, Color.Black, Blue, Color.White, Color.DarkGray, Color.White)
#End Region

#Region "ColTelsatix"
    ''' <summary>
    ''' Maps a category code to a fill colour by exact string match, with several codes sharing one
    ''' colour. An unlisted code or Nothing leaves aColor at its default, Color.Empty. That colour
    ''' is fully transparent, so the layer shows the white background inside its black outline.
    ''' </summary>
    Public Shared Function ColTelsatix(ByVal sig As String) As System.Drawing.Color

        Dim aColor As Color
        Select Case sig

            Case "SOL"
                aColor = Color.FromArgb(0, 128, 0)  ' Verde
            Case "DAB"
                aColor = Color.FromArgb(0, 128, 0)  ' Verde
            Case "DAM"
                aColor = Blue 'blu


            Case "MET"
                aColor = Color.FromArgb(0, 128, 128) 'Verde-azzurro

            Case "LEG"
                aColor = Color.FromArgb(128, 64, 0) 'Marrone
            Case "HLZ"
                aColor = Color.FromArgb(128, 64, 0) 'Marrone

            Case "VAR"
                aColor = Color.FromArgb(192, 0, 192) ' Fucsia
            Case "ABD"
                aColor = Color.FromArgb(128, 128, 255) ' Blu-violaceo
            Case "IMP"
                aColor = Color.FromArgb(128, 128, 255) ' Blu-violaceo
            Case "MUR"
                aColor = Color.FromArgb(255, 128, 0) ' Arancione

            Case "INA"
                aColor = Color.FromArgb(192, 255, 255) ' Azzurrino-chiaro
            Case "LZR"
                aColor = Color.FromArgb(192, 255, 255) ' Azzurrino-chiaro

            Case "PLA"
                aColor = Color.FromArgb(255, 255, 0)

            Case "ROC"
                aColor = Color.FromArgb(255, 128, 128) ' Rosa-carne
            Case "BTN"
                aColor = Color.FromArgb(128, 128, 128) 'grigio

            Case "UTE"
                aColor = Color.FromArgb(255, 255, 255)
            Case "PCM"
                aColor = Color.FromArgb(166, 0, 55)
            Case "GOM"
                aColor = Color.FromArgb(255, 153, 0)
            Case "GUM"
                aColor = Color.FromArgb(255, 153, 0)
            Case "PAV"
                aColor = Color.FromArgb(0, 204, 0)
            Case "PFL"
                aColor = Color.FromArgb(0, 204, 0)
            ' The pattern has a literal double-quote character (Chr(34)) between SIG and DCH, so
            ' only a code containing that exact character matches.
            Case "SIG" & Chr(34) & "DCH"
                aColor = Color.FromArgb(102, 51, 153)
            Case "RES"
                aColor = Color.FromArgb(102, 255, 204)
            Case "ZGL"
                aColor = Color.FromArgb(255, 128, 0) ' Arancione
            Case "INT"
                aColor = Color.FromArgb(255, 255, 128)
            Case "VPT"
                aColor = Color.FromArgb(255, 255, 128)
            Case "GES"
                aColor = Color.FromArgb(255, 128, 128) ' Rosa-carne
            Case "ISO"
                aColor = Blue
            Case "VER"
                aColor = Color.FromArgb(192, 0, 192) ' Fucsia
            Case "CLS"
                aColor = Color.FromArgb(128, 128, 128) 'grigio
            Case "GEO"
                aColor = azzurro
        End Select
        Return aColor

    End Function
#End Region

#Region "Grafico Telsatix"
    ''' <summary>
    ''' Draws into an L×H bitmap with margins bSx, bDx, bSopra and bSotto. bNumeri = 1 adds layer
    ''' numbers, and a non-empty sFile also saves the image. An orient of 100 means "use
    ''' par.Orient".
    ''' </summary>
    Public Shared Sub GrafTelsatix(ByRef pic As PictureBox, ByRef par As ClsParete, ByVal bSx As Single, ByVal bDx As Single, ByVal bSopra As Single, ByVal bSotto As Single, bNumeri As Byte, Optional ByVal sFile As String = "", Optional L As Integer = 0, Optional H As Integer = 0, Optional orient As Integer = 100)
        Dim aX, aY As Single
        Dim W, H1 As Single
        Dim posI As Integer
        Dim clCat As Color
        Dim matAtt As ClsMateriale

        Dim brsh As SolidBrush
        Dim brdg As System.Drawing.Drawing2D.HatchBrush
        ' A zero size falls back to the PictureBox's current size.
        If L = 0 Then L = pic.Width
        If H = 0 Then H = pic.Height

        Dim img As System.Drawing.Bitmap = New System.Drawing.Bitmap(L, H)
        Dim g As Graphics = Graphics.FromImage(img)
        Dim ori As Integer
        If orient = 100 Then ori = par.Orient Else ori = orient
        If pic IsNot Nothing Then pic.Image = Nothing
        Dim r = par.materiali
        ' With no layers the box has already been cleared, so it stays empty, the bitmap is freed
        ' and no file is written.
        If r.Count = 0 Then
            g.Dispose()
            img.Dispose()
            Exit Sub
        End If

        g.FillRectangle(Brushes.White, 0, 0, L, H)
        g.DrawRectangle(Pens.Black, bSx, bSopra, L - bSx - bDx, H - bSopra - bSotto)
        ' With ori = 1 the layers sit side by side, each at full inner height. Any other ori
        ' stacks them, each at full inner width.
        If ori = 1 Then
            aX = bSx
            aY = bSopra
            H1 = H - bSopra - bSotto
        Else
            aX = bSx
            W = L - bSx - bDx
            aY = bSopra
        End If
        ' Called before the loop derives each layer's share from par.Spess.
        par.CalcTot()

        For posI = 1 To r.Count
            matAtt = r(posI - 1)
            clCat = ColTelsatix(matAtt.cat)
            brsh = New SolidBrush(clCat)
            brdg = New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.BackwardDiagonal, Color.Black, clCat)
            If ori = 1 Then
                ' Example: L = 400 and bSx = bDx = 20 give an inner width of 360, so a layer of
                ' Spess 5 in a wall of Spess 30 gets W = 5 * 360 / 30 = 60.
                W = matAtt.Spess * (L - bSx - bDx) / par.Spess
            Else
                H1 = matAtt.Spess * (H - bSopra - bSotto) / par.Spess
            End If
            ' -1 stacks from the bottom up, 0 and -2 stack from the top down, and every other
            ' value advances aX left to right.
            Select Case ori
                Case -1
                    ' The y value mirrors the running offset from the bottom margin. Example: H =
                    ' 300, bSotto = 10 and a first layer with H1 = 50 at aY = bSopra give y = 240,
                    ' so the layer ends at the inner bottom, 290.
                    If matAtt.bUte = 1 Then g.FillRectangle(brdg, aX, H - bSotto - (aY - bSopra) - H1, W, H1) Else g.FillRectangle(brsh, aX, H - bSotto - (aY - bSopra) - H1, W, H1)

                    g.DrawRectangle(Pens.Black, aX, H - bSotto - (aY - bSopra) - H1, W, H1)
                    aY = aY + H1
                Case 0, -2
                    ' Layers with bUte = 1 are drawn with black backward-diagonal hatching over
                    ' their category colour, and the others are filled solid.
                    If matAtt.bUte = 1 Then g.FillRectangle(brdg, aX, aY, W, H1) Else g.FillRectangle(brsh, aX, aY, W, H1)

                    g.DrawRectangle(Pens.Black, aX, aY, W, H1)
                    aY = aY + H1
                Case Else
                    If matAtt.bUte = 1 Then g.FillRectangle(brdg, aX, aY, W, H1) Else g.FillRectangle(brsh, aX, aY, W, H1)

                    g.DrawRectangle(Pens.Black, aX, aY, W, H1)
                    aX = aX + W
            End Select
            ' Both brushes are created per layer, so they are freed at the end of each pass.
            brsh.Dispose()
            brdg.Dispose()
        Next
        r = Nothing
        ' The numbers are drawn on the same Graphics before flushing, so they appear in both the
        ' displayed image and the saved one.
        If bNumeri = 1 Then ScriviGraf(g, par, bSx, bDx, bSopra, bSotto, L, H, ori)


        g.Flush()

        ' A clone is assigned because img is disposed a few lines below.
        If pic IsNot Nothing Then pic.Image = img.Clone
        If sFile <> "" Then img.Save(sFile, System.Drawing.Imaging.ImageFormat.Jpeg)
        g.Dispose()
        img.Dispose()

    End Sub
    ''' <summary>
    ''' Writes each layer's 1-based position beside or below its rectangle, using the same
    ''' orientation ori and proportional sizes as GrafTelsatix.
    ''' </summary>
    Private Shared Sub ScriviGraf(ByRef g As Graphics, ByRef par As ClsParete, ByVal bSx As Single, ByVal bDx As Single, ByVal bSopra As Single, ByVal bSotto As Single, ByVal L As Single, ByVal H As Single, ByVal ori As Integer)
        Dim aX, aY As Single
        Dim W, H1 As Single
        Dim posI As Integer
        Dim matAtt As ClsMateriale
        Dim f1 As New Font("MS Sans Serif", 10)
        Dim r = par.materiali
        If r.Count = 0 Then
            f1.Dispose()
            Exit Sub
        End If


        ' Here any positive ori uses the side-by-side layout.
        If ori > 0 Then
            aX = bSx
            aY = bSopra
            H1 = H - bSopra - bSotto
        Else
            aX = bSx
            W = L - bSx - bDx
            aY = bSopra
        End If
        For posI = 1 To r.Count
            matAtt = r(posI - 1)
            If ori > 0 Then
                W = matAtt.Spess * (L - bSx - bDx) / par.Spess
            Else
                H1 = matAtt.Spess * (H - bSopra - bSotto) / par.Spess

            End If
            Select Case ori
                Case 0, -2
                    ' x = L - bDx puts the number in the right margin, and y starts one font size
                    ' above the layer's vertical centre.
                    g.DrawString(posI.ToString, f1, Brushes.Black, L - bDx, aY + H1 / 2 - f1.Size)
                    aY = aY + H1

                Case -1
                    ' Uses the same bottom-up mirrored position as GrafTelsatix case -1, centred
                    ' on the layer by half a font size.
                    g.DrawString(posI.ToString, f1, Brushes.Black, L - bDx, H - bSotto - (aY - bSopra) - H1 / 2 - f1.Size / 2)
                    aY = aY + H1
                Case Else

                    ' Centres the number under the layer's midpoint, one font size above the
                    ' bottom margin line.
                    g.DrawString(posI.ToString, f1, Brushes.Black, aX + W / 2 - f1.Size / 2, H - bSotto - f1.Size)
                    aX = aX + W

            End Select
        Next
        r = Nothing
        g.Flush()
        ' The font is disposed on both the normal path and the empty-list path.
        f1.Dispose()

    End Sub
#End Region

#Region "Monat"
    ''' <summary>
    ''' Adds twelve month rows and, when bTot = 1, a grey "TOTALE" row.
    ''' </summary>
    Public Shared Sub MonatGrd(ByRef grd As DataGridView, ByVal bTot As Byte)
        With grd
            ' The header indices 0 to 11 assume the grid held no data rows beforehand.
            .Rows.Add(12)
            For i As Integer = 1 To 12
                .Rows.Item(i - 1).HeaderCell.Value = Monat(i)
            Next

            If bTot = 1 Then
                .Rows.Add()
                ' Index 12 is the row just added after the twelve months.
                .Rows.Item(12).HeaderCell.Value = "TOTALE"
                .Rows.Item(12).DefaultCellStyle.BackColor = Color.LightGray
            End If
        End With
    End Sub
    ''' <summary>
    ''' Returns the German month name for 1 to 12, and "" for any other index.
    ''' </summary>
    Public Shared Function Monat(ByVal Index As Integer) As String
        Select Case Index
            Case 1
                Monat = "Januar"
            Case 2
                Monat = "Februar"
            Case 3
                Monat = "März"
            Case 4
                Monat = "April"
            Case 5
                Monat = "Mai"
            Case 6
                Monat = "Juni"
            Case 7
                Monat = "Juli"
            Case 8
                Monat = "August"
            Case 9
                Monat = "September"
            Case 10
                Monat = "Oktober"
            Case 11
                Monat = "November"
            Case 12
                Monat = "Dezember"
            Case Else
                Monat = ""
        End Select
    End Function
#End Region

End Class
