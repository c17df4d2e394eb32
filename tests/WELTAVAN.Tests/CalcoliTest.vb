Imports it.zenvozo.base
Imports WELTAVAN

''' <summary>
''' Façade D2m,nT,w, partition R'w / DnT,w and impact noise L'nw, through the
''' classes as FrmFacciata, FrmDivInt and FrmCalpestio join them. Expected values are hand
''' computations of the formulas of ClsFacciata, ClsDivisorio and ClsCalpestio with the catalogue
''' rows of DATI/telsatix.calcoli.sql.
''' </summary>
Public Class CalcoliTest

    Private Shared Function Elemento(cat As String, area As Double, rw As Double, Optional massa As Double = 0) As ClsParete
        Dim par As New ClsParete(Nothing) With {.cat = cat, .MassaSup = massa}
        par.Area(0) = area
        par.acu.Rw = rw
        Return par
    End Function

    ''' <summary>
    ''' Wall 12 m² Rw 55 and window 3 m² Rw 40: Rw = -10 lg((12·10^-5.5 + 3·10^-4) / 15) = 46.47;
    ''' shape 3 (gallery), h > 2.5 m, alpha 0.6 gives DeltaLfs 2; V 60 m³ adds 10 lg(60/45) = 1.25,
    ''' so D2m,nT,w = 49.72. For schools (limit 48) and a further window of 2 m², RwMinFin = 40.85;
    ''' the window of Rw 41 that FrmFacciata inserts brings the index to 48.05.
    ''' </summary>
    <Fact>
    Public Sub Facciata_DueElementiEFinestra_D2mnTwERwMinimoFinestra()
        NuovoUtente()
        Dim facc As New ClsFacciata
        facc.elementi.Add(Elemento("TPU", 12, 55))
        facc.elementi.Add(Elemento("SU", 3, 40))
        facc.Vol = 60
        facc.CorrK = 0
        facc.IndForma = 3
        facc.IndH = 2
        facc.IndAlpha = 1
        facc.CalcIndice()
        Assert.Equal(2, facc.DeltaLfs)
        Assert.Equal(15, facc.Area)
        Assert.Equal(46.47, facc.Rw, 2)
        Assert.Equal(49.72, facc.Indice, 2)
        facc.DestUso = 5
        facc.AreaF = 2
        Assert.Equal(40.85, facc.RwMinFin, 2)
        facc.elementi.Add(Elemento("SU", 2, Int(facc.RwMinFin) + 1))
        facc.CalcIndice()
        Assert.Equal(48.05, facc.Indice, 2)
        Assert.True(facc.Indice >= facc.IndiceRif)
    End Sub

    ''' <summary>
    ''' Separating wall 200 kg/m², Rw 50, 10 m²; eight flanking walls 300 kg/m², Rw 53; junctions 1
    ''' and 3 rigid T (case A) 2.5 m long, 2 and 4 rigid cross 4 m. M = lg(200/300) = -0.176: T gives
    ''' Kij 3.39 / 5.88 / 5.88, cross 5.87 / 8.88 / 8.88; Rij = mean Rw + Kij + 10 lg(S/l), e.g.
    ''' 53 + 3.39 + 6.02 = 62.41. The energy sum gives R'w 48.10 and, with V 45 m³, DnT,w 49.86.
    ''' </summary>
    <Fact>
    Public Sub Divisorio_QuattroPareteLateraliEGiunti_RwEDnTw()
        NuovoUtente()
        Dim div As ClsDivisorio = Divisorio()
        div.CalcIndice()
        Assert.Equal(3.39, div.Kij(1, ENUMKij.Kij), 2)
        Assert.Equal(5.88, div.Kij(1, ENUMKij.Kji), 2)
        Assert.Equal(8.88, div.Kij(2, ENUMKij.Kjj), 2)
        Assert.Equal(-0.176, div(1, ENUMKij.Kij), 3)
        Assert.Equal(62.41, div.Rij(1, 1), 2)
        Assert.Equal(64.36, div.Rij(2, 3), 2)
        Assert.Equal(48.1, div.Rw, 2)
        ' The uncertainty weighs each path by its own energy.
        Assert.Equal(div.C(19) * 10 ^ ((div.Rij(1, 1) - div.Rij(1, 2)) / 10), div.C(23), 9)
        div.Vol = 45
        Assert.Equal(49.86, div.DnTw, 2)
    End Sub

    ''' <summary>
    ''' Junctions 3 and 4 of no length are absent and carry nothing: with the direct 50 dB and
    ''' junctions 1 (62.41, 63.40, 63.40) and 2 (62.85, 64.36, 64.36) R'w is 48.95. Kij typed by
    ''' hand (BKijLab 1) stay in a copy, as FrmRap's Duplica makes it.
    ''' </summary>
    <Fact>
    Public Sub Divisorio_GiuntiAssentiEKijScritti()
        NuovoUtente()
        Dim div As ClsDivisorio = Divisorio()
        div.giunto(3).Lungh = 0
        div.giunto(4).Lungh = 0
        div.CalcIndice()
        Assert.Equal(48.95, div.Rw, 2)
        Assert.True(Double.IsPositiveInfinity(div.Rij(3, 1)))
        div.BKijLab = 1
        div.Kij(1, 1) = 10
        div.CalcIndice()
        Dim copia As ClsDivisorio = div.Clone()
        copia.CalcIndice()
        Assert.Equal(div.Rw, copia.Rw, 6)
    End Sub

    ''' <summary>
    ''' The same partition in FrmDivInt: its R'w, 48.9, fails the limit of 50 for homes, and the weakest
    ''' flanking path marked is 1-5 (62.41), not a path of the absent junctions.
    ''' </summary>
    <Fact>
    Public Sub Divisorio_GiuntiAssentiInFrmDivInt_PercorsoPiuDeboleTraIPresenti()
        NuovoUtente()
        ConMessaggi(Sub() WELTAVAN.My.MyProject.Forms.FrmMainEcho.Show())
        Prog = New ClsUnitaImm(1) With {.DestUso = 1}
        Dim div As ClsDivisorio = Divisorio()
        div.giunto(3).Lungh = 0
        div.giunto(4).Lungh = 0
        div.DestUso = 1
        Prog.calcoli(2).Add(div)
        WELTAVAN.My.MyProject.Forms.FrmDivInt = Nothing
        Dim f As FrmDivInt = WELTAVAN.My.MyProject.Forms.FrmDivInt
        f.ID = 1
        f.TipoRap = 2
        ConMessaggi(Sub() f.Show())
        ConMessaggi(Sub() f.tabDivInt.SelectedIndex = 2)
        Assert.Equal("48.9", f.lblRw.Text)
        Assert.Equal(Drawing.Color.Yellow, f.grdRij.Rows(1).Cells(2).Style.BackColor)
        ' Hotels (limit 55) mark the direct 50 dB red; back to homes (50) it is not below the limit.
        f.cboDestUso.SelectedIndex = 3
        Assert.Equal(Drawing.Color.Red, f.grdRij.Rows(0).Cells(2).Style.BackColor)
        f.cboDestUso.SelectedIndex = 0
        Assert.Equal(Drawing.Color.White, f.grdRij.Rows(0).Cells(2).Style.BackColor)
        f.Hide()
    End Sub

    Private Shared Function Divisorio() As ClsDivisorio
        Dim div As New ClsDivisorio(2)
        div.par(0) = Elemento("TPU", 10, 50, 200)
        For i As Integer = 1 To 8
            div.par(i) = Elemento("TPU", 0, 53, 300)
        Next
        For i As Integer = 1 To 4
            div.giunto(i).Lungh = If(i Mod 2 = 1, 2.5, 4)
            div.giunto(i).Tipo = If(i Mod 2 = 1, 2, 1)
        Next
        Return div
    End Function

    ''' <summary>
    ''' Linings of 4 dB on the source face and 8 dB on the receiving face of the separating wall:
    ''' the direct path gets 8 + 4/2 = 10 dB, the paths into the wall (i-S) 8 dB and those out of it
    ''' (S-(i+4)) 4 dB, so R'w goes from 48.10 to 53.87.
    ''' </summary>
    <Fact>
    Public Sub Divisorio_RivestimentiSuiDueLati_SiSommanoPerPercorso()
        NuovoUtente()
        Dim div As ClsDivisorio = Divisorio()
        div.strAdd(0).acu.DeltaRw = 4
        div.strAdd(9).acu.DeltaRw = 8
        div.CalcIndice()
        Assert.Equal(60, div.Rij(0, 0), 2)
        Assert.Equal(63.4 + 8, div.Rij(1, 2), 1)
        Assert.Equal(63.4 + 4, div.Rij(1, 3), 1)
        Assert.Equal(53.87, div.Rw, 2)
    End Sub

    ''' <summary>
    ''' An external lining (TipoDeltaR 11, bonded on 40 % of the area) placed on flanking wall 1 as
    ''' FrmDivInt places it: 20 kg/m² on s' 10 MN/m³ gives f0 = 160·√(10·0.4·(1/300 + 1/20)) = 74 Hz,
    ''' so DeltaRw = 35 - 53/2 = 8.5 dB (EN ISO 12354-1 table D.1), added in full to the paths 1-5
    ''' and 1-S of junction 1 (62.41 to 70.91, 63.40 to 71.90) and not to S-5.
    ''' </summary>
    <Fact>
    Public Sub Divisorio_RivestimentoEsternoSuUnaLaterale_EntraNeiSuoiPercorsi()
        NuovoUtente()
        Dim div As ClsDivisorio = Divisorio()
        Dim cappotto As New ClsParete(Nothing) With {.cat = "APE", .MassaSup = 20}
        cappotto.acu.MassaSup = 20
        cappotto.acu.RigDin = 10
        cappotto.acu.S0 = 40
        cappotto.acu.TipoDeltaR = 11
        div.strAdd(1) = cappotto.Clone()
        div.strAdd(1).acu.CalcDeltaRw(div.par(1).MassaSup, div.par(1).acu.Rw, 0)
        div.CalcIndice()
        Assert.Equal(8.5, div.strAdd(1).acu.DeltaRw, 2)
        Assert.Equal(70.91, div.Rij(1, 1), 2)
        Assert.Equal(71.9, div.Rij(1, 2), 2)
        Assert.Equal(63.4, div.Rij(1, 3), 2)
    End Sub

    ''' <summary>
    ''' Floor 400 kg/m², 20 m², Ln,w 78, Rw 55 with a floating screed of DeltaLw 25 (handed back by
    ''' FrmDeltaLw as a clone of its ClsAcu); four walls below, 250 kg/m², Rw 50, on rigid cross
    ''' junctions 4 and 5 m long. Kij = 8.7 + 5.7·lg(250/400)² = 8.94, Lij = 53 + 2.5 - 8.94 -
    ''' 10 lg(20/l) = 39.57 / 40.54; with the direct 53 dB, L'nw = 53.81.
    ''' </summary>
    <Fact>
    Public Sub Calpestio_SolaioConMassettoGalleggiante_Lnw()
        NuovoUtente()
        Dim calp As New ClsCalpestio(0)
        calp.par(0) = Elemento("TSL", 20, 55, 400)
        calp.par(0).acu.Lnw = 78
        Dim massetto As New ClsAcu With {.DeltaLw = 25}
        calp.strAdd(0).acu = massetto.Clone
        For i As Integer = 1 To 4
            calp.par(i + 4) = Elemento("TPU", 0, 50, 250)
            calp.giunto(i).Lungh = If(i Mod 2 = 1, 4, 5)
            calp.giunto(i).Tipo = 1
        Next
        calp.DestUso = 1
        calp.CalcIndice()
        Assert.Equal(53, calp.Lij(0, 0), 2)
        Assert.Equal(8.94, calp.Kij(1, coeff.carValFm), 2)
        Assert.Equal(39.57, calp.Lij(1, 3), 2)
        Assert.Equal(40.54, calp.Lij(2, 3), 2)
        Assert.Equal(53.81, calp.Indice, 2)
        Assert.True(calp.Indice < calp.IndiceRif)
    End Sub

    ''' <summary>
    ''' A floor of one junction (Tipo 1) has two flanking paths, through the walls par(6) and par(0):
    ''' the floor's Rw is in both, so its share C(3) of the uncertainty is one half, and each wall's
    ''' share follows its own path.
    ''' </summary>
    <Fact>
    Public Sub Calpestio_UnGiunto_IncertezzaDeiDuePercorsi()
        NuovoUtente()
        Dim calp As New ClsCalpestio(1)
        calp.par(2) = Elemento("TSL", 20, 55, 400)
        calp.par(2).acu.Lnw = 78
        calp.par(6) = Elemento("TPU", 0, 50, 250)
        calp.par(0) = Elemento("TPU", 0, 40, 150)
        calp.giunto(2).Lungh = 4
        calp.giunto(2).Tipo = 1
        calp.CalcIndice()
        Dim e1 As Double = 10 ^ (calp.Lij(2, 1) / 10), e2 As Double = 10 ^ (calp.Lij(2, 2) / 10)
        Assert.Equal(0.5, calp.C(3), 9)
        Assert.Equal(-0.5 * e2 / (e1 + e2), calp.C(5), 9)
        ' A lining on the wall of the second path only has a share of its own.
        calp.strAdd(9).acu.DeltaRw = 5
        calp.CalcIndice()
        Assert.Equal(0, calp.C(8))
        Assert.True(calp.C(9) < 0)
    End Sub

    ''' <summary>DPCM 5-12-97, table B: uses 1-5 are residences, hotels, offices, hospitals, schools.</summary>
    <Theory>
    <InlineData(1, 40, 50, 63)>
    <InlineData(2, 40, 50, 63)>
    <InlineData(3, 42, 50, 55)>
    <InlineData(4, 45, 55, 58)>
    <InlineData(5, 48, 50, 58)>
    Public Sub DestinazioneDUso_LimitiDelDpcm(destUso As Integer, d2m As Double, rw As Double, lnw As Double)
        Assert.Equal(d2m, New ClsFacciata With {.DestUso = CByte(destUso)}.IndiceRif)
        Assert.Equal(rw, New ClsDivisorio(2) With {.DestUso = CByte(destUso)}.IndiceRif)
        Assert.Equal(lnw, New ClsCalpestio(0) With {.DestUso = CByte(destUso)}.IndiceRif)
    End Sub

    ''' <summary>Without the area of the partition or of the floor the calculation stops with no result.</summary>
    <Fact>
    Public Sub AreaMancante_FermaIlCalcolo()
        NuovoUtente()
        Dim div As ClsDivisorio = Divisorio()
        div.par(0).Area(0) = 0
        div.CalcIndice()
        Assert.Equal(0, div.Rw)
        Assert.Equal(0, div.Rij(1, 1))
        Dim calp As New ClsCalpestio(0)
        calp.par(0) = Elemento("TSL", 0, 55, 400)
        calp.par(0).acu.Lnw = 78
        calp.CalcIndice()
        Assert.Equal(0, calp.Indice)
    End Sub

    ''' <summary>
    ''' The three calculations go into a copy of the project template with SalvaFacc, SalvaDiv and
    ''' SalvaCalp (as modIO.SalvaProg calls them) and come back whole with ApriFacc, ApriDiv and
    ''' ApriCalp (as FrmMainEcho.ApriProg does), index and a calculated lining included.
    ''' </summary>
    <Fact>
    Public Sub SalvaEApri_RestituisconoICalcoli()
        NuovoUtente()
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath, "calcoli.eg")
        IO.File.Copy(IO.Path.Combine(ZenvozoIO.percorsoAppl, "PROG", "prog.eg"), file, True)
        Dim facc As New ClsFacciata With {.descr = "Facciata sud", .Mui = 2, .Vol = 60, .IndForma = 3, .IndH = 2, .IndAlpha = 1, .DestUso = 5}
        facc.elementi.Add(Elemento("TPU", 12, 55))
        facc.elementi.Add(Elemento("SU", 3, 40))
        facc.CalcIndice()
        Dim div As ClsDivisorio = Divisorio()
        div.descr = "Parete tra alloggi"
        div.DestUso = 1
        div.Vol = 45
        div.strAdd(9).acu.DeltaRw = 8
        div.strAdd(0).MassaSup = 20
        div.strAdd(0).acu.MassaSup = 20
        div.strAdd(0).acu.RigDin = 10
        div.strAdd(0).acu.TipoDeltaR = 1
        div.strAdd(0).acu.CalcDeltaRw(200, 50, 0)
        div.CalcIndice()
        Dim calp As New ClsCalpestio(0) With {.descr = "Solaio"}
        calp.par(0) = Elemento("TSL", 20, 55, 400)
        calp.par(0).acu.Lnw = 78
        calp.strAdd(0).acu.DeltaLw = 25
        calp.giunto(1).Lungh = 4
        calp.giunto(1).Tipo = 1
        calp.CalcIndice()
        Using cnn As New SQLite.SQLiteConnection("Data Source=" & file)
            cnn.Open()
            CreaTabFacc(cnn)
            SalvaFacc(1, facc, cnn)
            SalvaDiv(div, cnn, 1, 2)
            SalvaCalp(1, calp, cnn, 3)
            Dim f As ClsFacciata = ApriFacc(1, cnn)
            Assert.Equal("Facciata sud", f.descr)
            Assert.Equal(2, f.elementi.Count)
            Assert.Equal(40, f.elementi(1).acu.Rw)
            Assert.Equal(facc.Indice, f.Indice, 6)
            Dim d As ClsDivisorio = ApriDiv(1, cnn)
            Assert.Equal(2, d.Tipo)
            Assert.Equal(8, d.strAdd(9).acu.DeltaRw)
            ' FrmDivInt.AggElem recomputes a calculated lining as it shows it.
            d.strAdd(0).acu.CalcDeltaRw(d.par(0).MassaSup, d.par(0).acu.Rw, 0)
            Assert.Equal(div.strAdd(0).acu.DeltaRw, d.strAdd(0).acu.DeltaRw, 6)
            Assert.Equal(4, d.giunto(2).Lungh)
            Assert.Equal(1, d.giunto(2).Tipo)
            Assert.Equal(div.Rw, d.Rw, 6)
            Assert.Equal(div.DnTw, d.DnTw, 6)
            Dim c As ClsCalpestio = ApriCalp(1, cnn)
            Assert.Equal(25, c.strAdd(0).acu.DeltaLw)
            Assert.Equal(calp.Indice, c.Indice, 6)
        End Using
    End Sub

    ''' <summary>
    ''' FrmCalpestio with the values typed as the user types them: the floor's area (20 m²) in its box,
    ''' then 330 kg/m², Ln,eq 78, Rw 52 in the grid; walls below Rw 46/50/46/50 on junctions 5/4/5/4 m;
    ''' a concrete screed of 100 kg/m² on s' 40 MN/m³ (DeltaLw 23.8 by FrmDeltaLw's formula); laboratory
    ''' Kij 9/7.5/9/7.5. Lij = 54.2 + (52 - Rw)/2 - Kij - 10 lg(20/l) = 42.18 / 40.71, so L'nw =
    ''' 10 lg(10^5.42 + 2·10^4.218 + 2·10^4.071) = 55.0; a DeltaLw of 28 typed over the formula's gives
    ''' 50 / 37.98 / 36.51, L'nw 50.8.
    ''' </summary>
    <Fact>
    Public Sub Calpestio_ValoriScrittiInFrmCalpestio_Contano()
        NuovoUtente()
        ConMessaggi(Sub() WELTAVAN.My.MyProject.Forms.FrmMainEcho.Show())
        Prog = New ClsUnitaImm(1) With {.DestUso = 1}
        Dim calp As New ClsCalpestio(0)
        calp.strAdd(0).acu = New ClsAcu With {.TipoDeltaL = 1, .MassaSup = 100, .RigDin = 40}
        Prog.calcoli(3).Add(calp)
        WELTAVAN.My.MyProject.Forms.FrmCalpestio = Nothing
        Dim f As FrmCalpestio = WELTAVAN.My.MyProject.Forms.FrmCalpestio
        f.ID = 1
        f.TipoRap = 3
        ConMessaggi(Sub() f.Show())
        f.txtArea.Text = "20"
        Scrivi(f.GrdElem, 0, 3, "330")
        Scrivi(f.GrdElem, 0, 5, "78")
        Scrivi(f.GrdElem, 0, 6, "52")
        f.RbtGiuntiMis.Checked = True
        f.RbtLabKij.Checked = True
        For i As Integer = 0 To 3
            Scrivi(f.GrdElem, i + 2, 6, If(i Mod 2 = 0, "46", "50"))
            Scrivi(f.GrdLati, i, 3, If(i Mod 2 = 0, "5", "4"))
            Scrivi(f.GrdLnfw, i, 1, If(i Mod 2 = 0, "9", "7.5"))
        Next
        Assert.Empty(ConMessaggi(Sub() f.tabCalp.SelectedIndex = 2))
        Assert.Equal("55.0", f.LblLnw.Text)
        f.tabCalp.SelectedIndex = 0
        Scrivi(f.GrdElem, 0, 8, "28")
        ConMessaggi(Sub() f.tabCalp.SelectedIndex = 2)
        Assert.Equal("50.8", f.LblLnw.Text)
        f.Hide()
    End Sub

    ''' <summary>
    ''' Junction types 16-25 on side 1 of Divisorio's partition (FrmDivInt's CLT and dry-building lists), M =
    ''' lg(200/300) = -0.176, rows of DATI/telsatix.calcoli.sql at 500 Hz: CLT cross (A) 10 + 10 M = 8.24 / 18 / 18,
    ''' (B) 23 / 18 / 18, T (A) 22 / 15 / 15, (B) 15 / 22 / 15; lightweight cross and T (A) 10 + 20 M = 6.48 /
    ''' 10 + 10 |M| = 11.76 / 11.76, T (B) 10 / 10 (M = lg(300/300)) / 11.76. CLT (A): Rij = 53 + 8.24 + 6.02.
    ''' </summary>
    <Fact>
    Public Sub Divisorio_GiuntiCltEInLegno_KijDelleFormule()
        NuovoUtente()
        Dim div As ClsDivisorio = Divisorio()
        Dim kij As Double(,) = {{8.24, 18, 18}, {23, 18, 18}, {22, 15, 15}, {15, 22, 15}, {6.48, 11.76, 11.76},
                                {6.48, 11.76, 11.76}, {10, 10, 11.76}, {6.48, 11.76, 11.76}, {6.48, 11.76, 11.76}, {10, 10, 11.76}}
        For tipo As Integer = 25 To 16 Step -1
            div.giunto(1).Tipo = tipo
            div.CalcIndice()
            For j As Integer = 1 To 3
                Assert.Equal(kij(tipo - 16, j - 1), div.Kij(1, j), 2)
            Next
        Next
        Assert.Equal(67.26, div.Rij(1, 1), 2)
    End Sub

    ''' <summary>
    ''' FrmFacciata, FrmDivInt and FrmCalpestio hidden by PulisciForm and shown again (Mono raises no
    ''' Activated then) show the calculation asked for: the list row's, and the menu's own of the
    ''' right type, never the project's one shown last.
    ''' </summary>
    <Fact>
    Public Sub MostrateDiNuovo_IlCalcoloRichiesto()
        NuovoUtente()
        Dim m As FrmMainEcho = WELTAVAN.My.MyProject.Forms.FrmMainEcho
        Dim f = WELTAVAN.My.MyProject.Forms
        Prog = New ClsUnitaImm(1)
        Prog.calcoli(1).Add(New ClsFacciata With {.descr = "Facciata A"})
        Prog.calcoli(1).Add(New ClsFacciata With {.descr = "Facciata B"})
        Prog.calcoli(2).Add(New ClsDivisorio(2) With {.descr = "Parete"})
        Prog.calcoli(3).Add(New ClsCalpestio(0) With {.descr = "Solaio A"})
        Prog.calcoli(3).Add(New ClsCalpestio(1) With {.descr = "Solaio B"})
        ConMessaggi(Sub()
                        m.Show()
                        m.CaricaAlbero()
                        Modifica(m, "ndD2mn", 0)
                        Modifica(m, "ndD2mn", 1)
                        Assert.Equal("Facciata B", f.FrmFacciata.txtDescr.Text)
                        m.D2mnTwToolStripMenuItem.PerformClick()
                        Assert.Equal("", f.FrmFacciata.txtDescr.Text)
                        Modifica(m, "ndRwPar", 0)
                        Assert.Equal("Parete", f.FrmDivInt.txtDescr.Text)
                        m.RwParetiToolStripMenuItem.PerformClick()
                        Application.DoEvents()
                        Assert.Equal("", f.FrmDivInt.txtDescr.Text)
                        m.RwSolaiToolStripMenuItem.PerformClick()
                        Assert.Equal("Inserisci lato superiore", f.FrmDivInt.GrdElem.Rows(0).Cells(8).Value)
                        Modifica(m, "ndLnw", 0)
                        Modifica(m, "ndLnw", 1)
                        Assert.Equal("Solaio B", f.FrmCalpestio.txtDescr.Text)
                    End Sub)
        m.Hide()
    End Sub

End Class
