Imports System.Drawing
Imports System.IO
Imports System.Data.SQLite
Imports System.Reflection
Imports it.zenvozo.base
Imports WELTAVAN
Imports WELTAVAN.My.MyProject

''' <summary>
''' Projects saved and reopened, requirement lists, plant noise, T60, field-test
''' samples and classification, through the forms and the modIO/FrmMainEcho code the program uses.
''' Limits: DPCM 5-12-97 table B; classes: UNI 11367 table 1.
''' </summary>
Public Class ProgettiTest

    ''' <summary>Saves Prog through modIO.Salva into a new .eg and reopens it as FrmMainEcho does.</summary>
    Private Shared Function SalvaERiapri(nome As String) As ClsUnitaImm
        sFile = Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, nome)
        ConMessaggi(Sub() Salva())
        Prog = Nothing
        Using cnn As New SQLiteConnection("Data Source=" & sFile & ";")
            cnn.Open()
            ConMessaggi(Sub() GetType(FrmMainEcho).GetMethod("Apri", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Forms.FrmMainEcho, {cnn}))
        End Using
        Return Prog
    End Function

    Private Shared Function Impianto(descr As String, li As Double) As ClsImpianto
        Return New ClsImpianto With {.descr = descr, .Li = li, .Mui = 1}
    End Function

    ''' <summary>One calculation of each kind and the client data come back whole.</summary>
    <Fact>
    Public Sub Progetto_UnCalcoloPerTipo_SalvatoERiapertoUguale()
        NuovoUtente()
        Principale()
        Prog = New ClsUnitaImm(1) With {.descr = "Villa", .DestUso = 2, .Bclass = 0}
        Prog.anagr.committente = "Rossi"
        Prog.anagr.commento = "l'ultimo"
        Dim facc As New ClsFacciata With {.descr = "Fronte sud", .Mui = 2, .Vol = 60, .DestUso = 2}
        Dim muro As New ClsParete(Nothing) With {.cat = "TPU", .descr = "Muratura"}
        muro.Area(0) = 12
        muro.acu.Rw = 55
        facc.elementi.Add(muro)
        facc.CalcIndice()
        Prog.calcoli(1).Add(facc)
        Prog.calcoli(2).Add(New ClsDivisorio(2) With {.descr = "Parete", .Mui = 1, .DestUso = 2})
        Prog.calcoli(8).Add(New ClsDivisorio(8) With {.descr = "Solaio interno", .Mui = 1, .DestUso = 2})
        Prog.calcoli(7).Add(New ClsCalpestio(0) With {.descr = "Solaio camere", .Mui = 3, .DestUso = 2})
        Prog.calcoli(4).Add(Impianto("Caldaia", 31.5))
        Prog.calcoli(5).Add(Impianto("Ascensore", 33))
        Prog.calcoli(9).Add(Aula())
        Dim letto As ClsUnitaImm = SalvaERiapri("villa.eg")
        Assert.Equal({0, 1, 1, 0, 1, 1, 0, 1, 1, 1}, letto.calcoli.Select(Function(c) c.Count).ToArray)
        Assert.Equal(1, letto.TipoCalc)
        Assert.Equal("Villa", letto.descr)
        Assert.Equal(2, letto.DestUso)
        Assert.Equal("Rossi", letto.anagr.committente)
        Assert.Equal("l'ultimo", letto.anagr.commento)
        Dim f = CType(letto.calcoli(1)(1), ClsFacciata)
        Assert.Equal({"Fronte sud", "2", "60", "Muratura", "12"}, {f.descr, CStr(f.Mui), CStr(f.Vol), f.elementi(0).descr, CStr(f.elementi(0).Area(0))})
        Assert.Equal(facc.Indice, f.Indice, 6)
        Assert.Equal("Parete", CType(letto.calcoli(2)(1), ClsDivisorio).descr)
        Assert.Equal("Solaio interno", CType(letto.calcoli(8)(1), ClsDivisorio).descr)
        Assert.Equal(3, CType(letto.calcoli(7)(1), ClsCalpestio).Mui)
        Assert.Equal(31.5, CType(letto.calcoli(4)(1), ClsImpianto).Li)
        Assert.Equal("Ascensore", CType(letto.calcoli(5)(1), ClsImpianto).descr)
        Dim amb = CType(letto.calcoli(9)(1), ClsAssorb)
        ' FrmProg, shown by the opening, hands the project's destination of use to the calculations.
        Assert.Equal({"Aula", "100", "1", "2", "1"}, {amb.descr, CStr(amb.Vol), CStr(amb.Tipo), CStr(amb.DestUso), CStr(amb.TipoScuola)})
        Assert.Equal(2, amb.elemAss.Count)
        Assert.Equal(4, amb.elemAss(1).Nr)
        Assert.Equal(0.4, amb.elemAss(0).alpha(2))
        Assert.Equal(1.0667, amb.Indice, 4)
        Assert.StartsWith("WELTAVAN 7 - Progettazione requisiti acustici passivi - " & sFile, Forms.FrmMainEcho.Text)
    End Sub

    ''' <summary>
    ''' V 100 m³, 40 m² with alpha 0.1/0.2/0.4/0.4/0.2/0.1 and 4 objects of 1 m² each:
    ''' A = 8/12/20/20/12/8 m², T60 = 0.16·100/A = 2/1.33/0.8/0.8/1.33/2 s, mean 250-2000 Hz 1.07 s.
    ''' </summary>
    Private Shared Function Aula() As ClsAssorb
        Dim amb As New ClsAssorb With {.descr = "Aula", .Vol = 100, .Tipo = 1, .DestUso = 5, .TipoScuola = 1}
        Dim sup As New ClsElemAssorb With {.descr = "Pareti", .Area = 40}
        Dim coeff() As Double = {0.1, 0.2, 0.4, 0.4, 0.2, 0.1}
        For i As Integer = 0 To 5
            sup.Aass(i) = coeff(i)
        Next
        amb.elemAss.Add(sup.Clone)
        Dim ogg As New ClsElemAssorb With {.descr = "Banchi", .Tipo = 1, .Nr = 4}
        For i As Integer = 0 To 5
            ogg.Aass(i) = 1
        Next
        amb.elemAss.Add(ogg)
        amb.CalcIndice()
        Return amb
    End Function

    <Fact>
    Public Sub T60_AulaCalcolataAMano_InFrmAssorb()
        NuovoUtente()
        Principale()
        Prog = New ClsUnitaImm(1) With {.DestUso = 5}
        Prog.calcoli(9).Add(Aula())
        Forms.FrmAssorb = Nothing
        Dim frm = Forms.FrmAssorb
        frm.ID = 1
        frm.Show()
        Application.DoEvents()
        Dim amb = CType(Prog.calcoli(9)(1), ClsAssorb)
        Assert.Equal(2, amb(0), 6)
        Assert.Equal(0.8, amb(3), 6)
        Assert.Equal("1.1", frm.lblTrivM.Text)
        Assert.Equal("40", frm.lblAreaTot.Text)
        Assert.Equal("0.67", frm.lblTott.Text)
        Assert.Equal("0.80", frm.lblTmax.Text)
        Assert.Equal(1.2, amb.IndiceRif)
        Assert.Equal(Color.LawnGreen, frm.lblTrivM.BackColor)
        Assert.Equal(40 * 0.4, amb.elemAss(0).Aass(3), 6)
        Assert.NotNull(frm.picTriv.Image)
        frm.Hide()
    End Sub

    ''' <summary>Schools: LAeq limit 25 dB; 30 dB is over it, 20 dB under; overall 10 lg((10³+10²)/2) = 27.4.</summary>
    <Fact>
    Public Sub Impianti_LivelloControLimite_InFrmRap()
        NuovoUtente()
        Principale()
        Prog = New ClsUnitaImm(1) With {.DestUso = 5}
        Prog.calcoli(4).Add(Impianto("Condizionatore", 30))
        Prog.calcoli(4).Add(Impianto("Ventilazione", 20))
        Forms.FrmRap = Nothing
        Dim frm = Forms.FrmRap
        frm.TipoRap = 4
        frm.Show()
        Application.DoEvents()
        Assert.Equal("25", frm.LblDpcm.Text)
        Assert.Equal(Color.Red, frm.GrdRap.Rows(0).Cells(3).Style.ForeColor)
        Assert.Equal(Color.DarkGreen, frm.GrdRap.Rows(1).Cells(3).Style.ForeColor)
        Assert.Equal("27.4", frm.LblRap.Text)
        frm.Hide()
    End Sub

    ''' <summary>
    ''' A sample added by FrmRap's Aggiungi nuovo to the walls (correction -1), 10 units, 3 tested:
    ''' 50, 52, 54 → Xc 49, 51, 53, Xe 51.0,
    ''' Ss = √(8·7/(2·9)) = 1.76. At 95 %: K = t(0.975; 2)/√3 = 2.48, Us 4.4, Xh 46.6;
    ''' at 55 %: K = t(0.775; 2)/√3 = 0.54, Us 1.0, Xh 50.0.
    ''' </summary>
    <Theory>
    <InlineData(10, "4.4", "46.6")>
    <InlineData(2, "1.0", "50.0")>
    Public Sub Campione_DueLivelliDiFiducia_InFrmCampione(bf As Byte, us As String, xh As String)
        NuovoUtente()
        Principale()
        Prog = New ClsUnitaImm(2) With {.Bfiducia = bf}
        Forms.FrmRap = Nothing
        Forms.FrmRap.TipoRap = 2
        Forms.FrmRap.Show()
        Forms.FrmRap.BtnNuovo.PerformClick()
        Forms.FrmCampione = Nothing
        Dim frm = Forms.FrmCampione
        frm.TipoRap = 2
        frm.ID = 1
        frm.Show()
        Application.DoEvents()
        frm.txtDescr.Text = "Pareti alloggi"
        frm.txtMh.Text = "10"
        For i As Integer = 0 To 2
            frm.grdX.Rows(i).Cells(0).Value = CStr(50 + 2 * i)
        Next
        Assert.Equal("51.0", frm.lblXe.Text)
        Assert.Equal("1.76", frm.lblSs.Text)
        Assert.Equal(us, frm.lblUs.Text)
        Assert.Equal(xh, frm.lblXh.Text)
        frm.Hide()
    End Sub

    ''' <summary>
    ''' A stored sample of 50 units, 8 tested and Mui 5, opened in a new FrmCampione keeps its Ch,
    ''' its eight readings and its Mui: the ranges that Mh sets on the form don't write into it.
    ''' </summary>
    <Fact>
    Public Sub Campione_Riaperto_TieneChMuiELetture()
        NuovoUtente()
        Principale()
        Prog = New ClsUnitaImm(2) With {.Bfiducia = 10}
        Dim camp As New ClsCampione(10) With {.descr = "Pareti alloggi", .Tipo = 2, .Mh = 50, .Ch = 8, .Mui = 5}
        For i As Integer = 1 To 8
            camp.X(i) = 50 + i
        Next
        Prog.calcoli(2).Add(camp)
        Forms.FrmCampione = Nothing
        Dim frm = Forms.FrmCampione
        frm.TipoRap = 2
        frm.ID = 1
        frm.Show()
        Application.DoEvents()
        Assert.Equal({8, 5, 58}, {camp.Ch, camp.Mui, CInt(camp.X(8))})
        Assert.Equal(8D, frm.numCh.Value)
        frm.Hide()
    End Sub

    ''' <summary>
    ''' D2m,nT,w 41 → II; R'w of 57 and 52 → -10 lg((10^-5.7 + 10^-5.2)/2) = 53.8 → II; L'nw 60 → III;
    ''' Lic 30 → III; no Lid → NP; global class III.
    ''' </summary>
    <Fact>
    Public Sub Classificazione_ClassiDeiRequisitiEGlobale()
        NuovoUtente()
        Principale()
        Prog = New ClsUnitaImm(1) With {.DestUso = 1, .Bclass = 1}
        Prog.calcoli(1).Add(New ClsFacciata With {.Indice = 41})
        Prog.calcoli(2).Add(New ClsDivisorio(2) With {.Indice = 57})
        Prog.calcoli(0).Add(New ClsDivisorio(0) With {.Indice = 52})
        Prog.calcoli(3).Add(New ClsCalpestio(0) With {.Indice = 60})
        Prog.calcoli(4).Add(Impianto("Pompa", 30))
        Forms.FrmClassificazione = Nothing
        Dim frm = Forms.FrmClassificazione
        frm.Show()
        Application.DoEvents()
        Dim classi = Enumerable.Range(0, 5).Select(Function(i) CStr(frm.grdClasse.Rows(1).Cells(i).Value)).ToArray
        Assert.Equal({"II", "II", "III", "III", "NP"}, classi)
        Assert.Equal("53.8", frm.grdClasse.Rows(0).Cells(1).Value)
        Assert.Equal("III", frm.lblClasse.Text)
        frm.Hide()
    End Sub

    ''' <summary>DPCM 5-12-97 table B in FrmProg's grid, and the limit of each group.</summary>
    <Fact>
    Public Sub Limiti_PerDestinazioneDUso()
        NuovoUtente()
        Principale()
        Prog = New ClsUnitaImm(1)
        Forms.FrmProg = Nothing
        Dim frm = Forms.FrmProg
        frm.Show()
        Application.DoEvents()
        Dim attesi = {({40, 50, 63, 35, 35}), ({40, 50, 63, 35, 35}), ({42, 50, 55, 35, 35}), ({45, 55, 58, 25, 35}), ({48, 50, 58, 25, 35})}
        For d As Integer = 1 To 5
            frm.CboDestUso.SelectedIndex = d - 1
            Dim letti = Enumerable.Range(0, 5).Select(Function(r) CInt(frm.GrdLim.Rows(r).Cells(0).Value)).ToArray
            Assert.Equal(attesi(d - 1), letti)
        Next
        Assert.Equal("1.2 - 2.2 s", frm.GrdLim.Rows(5).Cells(0).Value)
        Assert.Equal({50.0, 48, 50, 58, 25, 35, 0, 58, 0, 1.2}, Enumerable.Range(0, 10).Select(Function(i) Prog(i)).ToArray)
        Prog.DestUso = 1
        Assert.Equal(0, Prog(9))
        frm.Hide()
    End Sub

    ''' <summary>Class limits are reached inclusive; a tenth of a dB beyond class IV is NC.</summary>
    <Theory>
    <InlineData(2, 56, 1)>
    <InlineData(2, 55.9, 2)>
    <InlineData(2, 45, 4)>
    <InlineData(2, 44.9, 5)>
    <InlineData(1, 43, 1)>
    <InlineData(3, 53, 1)>
    <InlineData(3, 68.1, 5)>
    <InlineData(5, 42, 4)>
    Public Sub Classi_Confini(gruppo As Integer, valore As Double, classe As Byte)
        Prog = New ClsUnitaImm(1)
        If gruppo = 5 Then
            Prog.calcoli(5).Add(Impianto("Scarico", valore))
        Else
            Prog.calcoli(gruppo).Add(New ClsRap With {.Indice = valore})
        End If
        Assert.Equal(classe, Prog.Classe(gruppo))
        Assert.Equal(classe, Prog.ClasseGl)
    End Sub

    ''' <summary>An empty group, or one whose calculations have no index yet, has no value and class NP.</summary>
    <Fact>
    Public Sub GruppoVuoto_NessunValoreClasseNP()
        Prog = New ClsUnitaImm(1)
        Assert.Equal(0, Prog.Req(1))
        Assert.Equal(0, Prog.Classe(1))
        Prog.calcoli(1).Add(New ClsRap)
        Prog.calcoli(2).Add(New ClsRap With {.Indice = 60})
        Assert.Equal(0, Prog.Req(1))
        Assert.Equal(0, Prog.Classe(1))
        Assert.Equal(1, Prog.ClasseGl)
        Assert.Equal(60, Prog.RwPar, 6)
        Assert.Equal(0, Prog.RwSol)
    End Sub

    ''' <summary>A field test is saved as samples with their readings and reopened as a classification.</summary>
    <Fact>
    Public Sub Collaudo_SalvatoERiaperto()
        NuovoUtente()
        Principale()
        Prog = New ClsUnitaImm(2) With {.descr = "Collaudo", .DestUso = 1, .Bfiducia = 10}
        Dim camp As New ClsCampione(10) With {.descr = "Pareti alloggi", .Tipo = 2, .Mh = 10}
        camp.X(1) = 50 : camp.X(2) = 52 : camp.X(3) = 54
        Prog.calcoli(2).Add(camp)
        Dim lnw As New ClsCampione(10) With {.descr = "Solai", .Tipo = 3, .Mh = 2}
        lnw.X(1) = 60 : lnw.X(2) = 62
        Prog.calcoli(3).Add(lnw)
        Dim letto As ClsUnitaImm = SalvaERiapri("collaudo.eg")
        Assert.Equal(2, letto.TipoCalc)
        Assert.Equal(1, letto.Bclass)
        Assert.Equal(10, letto.Bfiducia)
        Dim c = CType(letto.calcoli(2)(1), ClsCampione)
        Assert.Equal({"Pareti alloggi", "10", "3", "54"}, {c.descr, CStr(c.Mh), CStr(c.Ch), CStr(c.X(3))})
        Assert.Equal(46.6, c.Xh, 6)
        Assert.Equal(62, CType(letto.calcoli(3)(1), ClsCampione).X(2))
        Assert.StartsWith("WELTAVAN 7 - Classificazione acustica - Collaudo - " & sFile, Forms.FrmMainEcho.Text)
    End Sub

    ''' <summary>
    ''' In a field test, Elimina of the archive list (FrmRap's Aggiungi da archivio) removes the chosen
    ''' sample with its readings, and leaves the design partition saved in the archive under the same ID.
    ''' </summary>
    <Fact>
    Public Sub Collaudo_EliminaDallArchivio_SoloIlCampione()
        NuovoUtente()
        Principale()
        Prog = New ClsUnitaImm(2) With {.Bfiducia = 10}
        CreaTabDiv(ZenvozoIO.connUte)
        SalvaDiv(New ClsDivisorio(2) With {.descr = "Parete tra alloggi"}, ZenvozoIO.connUte, 1, 2)
        Dim camp As New ClsCampione(10) With {.descr = "Pareti alloggi", .Tipo = 2, .Mh = 10}
        CreaTabCampioni(ZenvozoIO.connUte)
        SalvaCamp(2, 1, camp, ZenvozoIO.connUte)
        Forms.FrmApriElem = Nothing
        Dim f = Forms.FrmApriElem
        f.tipoRap = 2
        f.Show()
        Application.DoEvents()
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f.grdElem, {New DataGridViewCellEventArgs(0, 0)})
        Dim testi = ConMessaggi(Sub() f.btnElim.PerformClick(), DialogResult.Yes)
        Assert.Contains("Pareti alloggi", testi(0))
        Dim righe = Function(t As String) CInt(New SQLiteCommand("SELECT COUNT(*) FROM " & t, ZenvozoIO.connUte).ExecuteScalar)
        Assert.Equal({0, 0, 1}, {righe("calc"), righe("mis"), righe("divisori")})
        f.Close()
    End Sub

    ''' <summary>
    ''' A hotel's L'nw between rooms of the same unit (TipoRap 7): FrmRap's Aggiungi nuovo makes an
    ''' impact-noise calculation of the type chosen in FrmTipoCalp, Duplica copies it, Modifica opens it
    ''' in FrmCalpestio, and both come back from the project file.
    ''' </summary>
    <Fact>
    Public Sub LnwStessaUI_AggiuntoCopiatoApertoERiletto()
        NuovoUtente()
        Principale()
        Prog = New ClsUnitaImm(1) With {.DestUso = 2}
        Forms.FrmRap = Nothing
        Dim frm = Forms.FrmRap
        frm.TipoRap = 7
        frm.Show()
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each d As FrmTipoCalp In Application.OpenForms.OfType(Of FrmTipoCalp).Where(Function(x) x.Visible).ToList
                                   d.RbtTipoCalp1.Checked = True
                                   d.BtnOK.PerformClick()
                               Next
                           End Sub
        t.Start()
        frm.BtnNuovo.PerformClick()
        t.Stop()
        Dim clic = Sub(col As Integer) GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).
                       Invoke(frm.GrdRap, {New DataGridViewCellEventArgs(col, 0)})
        clic(5)                                          ' Duplica
        Forms.FrmCalpestio = Nothing
        ConMessaggi(Sub() clic(4))                       ' Modifica
        Assert.True(Forms.FrmCalpestio.Visible)
        Forms.FrmCalpestio.Hide()
        Dim letto As ClsUnitaImm = SalvaERiapri("albergo.eg")
        Assert.Equal({1, 1}, letto.calcoli(7).Cast(Of ClsCalpestio).Select(Function(c) CInt(c.Tipo)).ToArray)
    End Sub

    ''' <summary>
    ''' A floor partition whose floor has two layers (and its screed one) and an impact-noise calculation
    ''' whose floor has one, each the first of its kind in the file: each comes back with its own layers.
    ''' </summary>
    <Fact>
    Public Sub SolaioECalpestio_StratiRilettiInteri()
        NuovoUtente()
        Principale()
        Prog = New ClsUnitaImm(1) With {.DestUso = 1}
        Dim div As New ClsDivisorio(0) With {.descr = "Solaio tra alloggi", .Mui = 1}
        div.par(0).materiali.Add(New ClsMateriale With {.descr = "Intonaco", .Spess = 0.015, .Rho = 1400})
        div.par(0).materiali.Add(New ClsMateriale With {.descr = "Laterocemento", .Spess = 0.24, .Rho = 1290})
        div.strAdd(0).materiali.Add(New ClsMateriale With {.descr = "Massetto", .Spess = 0.05, .Rho = 2000})
        Prog.calcoli(0).Add(div)
        Dim calp As New ClsCalpestio(0) With {.descr = "Solaio", .Mui = 1}
        calp.par(0).materiali.Add(New ClsMateriale With {.descr = "Soletta piena", .Spess = 0.2, .Rho = 2000})
        Prog.calcoli(3).Add(calp)
        Dim letto As ClsUnitaImm = SalvaERiapri("strati.eg")
        Dim d = CType(letto.calcoli(0)(1), ClsDivisorio)
        Assert.Equal({"Intonaco", "Laterocemento"}, d.par(0).materiali.Select(Function(m) m.descr).ToArray)
        Assert.Equal({"Massetto"}, d.strAdd(0).materiali.Select(Function(m) m.descr).ToArray)
        Assert.Equal({"Soletta piena"}, CType(letto.calcoli(3)(1), ClsCalpestio).par(0).materiali.Select(Function(m) m.descr).ToArray)
    End Sub

    ''' <summary>
    ''' Cancel on "Salvare il progetto attuale?" leaves the open project, its file and FrmProg as they
    ''' were, for each entry that would replace them; Salva then writes the same project.
    ''' </summary>
    <Fact>
    Public Sub Nuovo_AnnullaSulSalvataggio_ProgettoEFileRestano()
        NuovoUtente()
        Dim m As FrmMainEcho = Principale()
        ConMessaggi(Sub() m.RapProgToolStripMenuItem.PerformClick(), DialogResult.No)
        Forms.FrmProg.TxtDescr.Text = "Albergo Sole"
        Dim aperto As ClsUnitaImm = SalvaERiapri("sole.eg")
        Dim file As String = sFile
        For Each voce In {m.RapProgToolStripMenuItem, m.ClassProgToolStripMenuItem, m.ClassCollToolStripMenuItem, m.OpenToolStripMenuItem}
            Assert.Contains("Salvare il progetto attuale?", String.Join(" ", ConMessaggi(Sub() voce.PerformClick(), DialogResult.Cancel)))
            Assert.Same(aperto, Prog)
            Assert.Equal(file, sFile)
        Next
        Assert.Equal("Albergo Sole", Forms.FrmProg.TxtDescr.Text)
        ConMessaggi(Sub() m.SaveToolStripMenuItem.PerformClick())
        Using cnn As New SQLiteConnection("Data Source=" & file & ";")
            cnn.Open()
            Assert.Equal("Albergo Sole", New SQLiteCommand("SELECT descr FROM UI", cnn).ExecuteScalar)
        End Using
    End Sub

    ''' <summary>Calcoli › T60 opens a room of its own, kept between visits, never the project's one.</summary>
    <Fact>
    Public Sub T60_DalMenu_UnAmbienteProprio()
        NuovoUtente()
        Dim m As FrmMainEcho = Principale()
        Prog = New ClsUnitaImm(1)
        Prog.calcoli(9).Add(Aula())
        m.CaricaAlbero()
        Modifica(m, "ndT60", 0)
        Assert.Equal("Aula", Forms.FrmAssorb.txtDescr.Text)
        m.T60ToolStripMenuItem.PerformClick()
        Assert.Equal("", Forms.FrmAssorb.txtDescr.Text)
        Forms.FrmAssorb.txtDescr.Text = "Sala"
        Modifica(m, "ndT60", 0)
        m.T60ToolStripMenuItem.PerformClick()
        Assert.Equal("Sala", Forms.FrmAssorb.txtDescr.Text)
        Assert.Equal("Aula", CType(Prog.calcoli(9)(1), ClsAssorb).descr)
        Forms.FrmAssorb.Hide()
    End Sub

    ''' <summary>
    ''' Calcoli › T60, elements from the lists: the first digit of an area typed while a count stands
    ''' in Nr is kept; a user absorber deleted in its archive meanwhile, then clicked in the list read
    ''' before, loads nothing.
    ''' </summary>
    <Fact>
    Public Sub T60_ElementiDalleListe_AreaDopoUnConteggioEAssorbenteEliminato()
        NuovoUtente()
        Dim m As FrmMainEcho = Principale()
        SalvaMatAss(1, New ClsElemAssorb With {.descr = "Pannello in poliestere", .azienda = "UTE"}, ZenvozoIO.connUte)
        Forms.FrmAssorb = Nothing
        m.T60ToolStripMenuItem.PerformClick()
        Dim f = Forms.FrmAssorb
        Dim clic = Sub(g As DataGridView) GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(g, {New DataGridViewCellEventArgs(0, 0)})
        f.cboCat.SelectedIndex = 5
        clic(f.grdElem)
        f.txtNr.Text = "2"
        f.btnAgg.PerformClick()
        f.cboCat.SelectedIndex = 0
        clic(f.grdElem)
        f.txtArea.Text = "3"
        f.btnAgg.PerformClick()
        Assert.Equal({2.0, 3.0}, {CDbl(f.grdStrutt(0, 0).Value), CDbl(f.grdStrutt(0, 1).Value)})
        f.cboCat.SelectedIndex = 8
        m.ArchivioMaterialeFonoassorbentiToolStripMenuItem.PerformClick()
        clic(Forms.frmAssUte.grdElem)
        ConMessaggi(Sub() Forms.frmAssUte.btnElimina.PerformClick(), DialogResult.Yes)
        Forms.frmAssUte.Close()
        Forms.frmAssUte.Dispose()
        m.T60ToolStripMenuItem.PerformClick()
        Assert.Equal(1, f.grdElem.Rows.Count)
        clic(f.grdElem)
        Assert.False(f.pnlArea.Visible Or f.pnlNr.Visible)
        f.Hide()
    End Sub

End Class
