Imports System.Data.SQLite
Imports System.Reflection
Imports it.zenvozo.base
Imports WELTAVAN

''' <summary>The archives: layered walls, materials, elements, absorbers; and the rules they rest on.</summary>
Public Class ArchiviTest

    ''' <summary>Runs a form's own (private) event handler, as the control would.</summary>
    Private Shared Sub Evento(ByVal f As Form, ByVal nome As String, Optional ByVal e As EventArgs = Nothing)
        f.GetType.GetMethod(nome, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(f, {Nothing, e})
    End Sub

    Private Shared Sub Scrivi(ByVal f As Form, ByVal txt As TextBox, ByVal testo As String, ByVal keyUp As String)
        txt.Text = testo
        Evento(f, keyUp, New KeyEventArgs(Keys.None))
    End Sub

    <Fact>
    Public Sub Stratigrafia_DueMateriali_TotaliValoriTermiciSalvataERiaperta()
        NuovoUtente()
        WELTAVAN.My.MyProject.Forms.FrmParete = Nothing
        Dim f As FrmParete = WELTAVAN.My.MyProject.Forms.FrmParete
        f.Show()
        Application.DoEvents()
        f.cboTipo.SelectedIndex = 0
        ' Plaster 1.5 cm (UNI 10351: 1400 kg/m3, 0.70 W/mK), then a 12 cm hollow brick wall (UNI 10355).
        f.cboCat.SelectedIndex = f.cboCat.FindString("INT")
        f.rbtDato10351.Checked = True
        Evento(f, "GrdMat_CellClick", New DataGridViewCellEventArgs(0, 0))
        f.btnAgg.PerformClick()
        f.cboCat.SelectedIndex = f.cboCat.FindString("MUR")
        f.rbtDato10355.Checked = True
        Evento(f, "GrdMat_CellClick", New DataGridViewCellEventArgs(0, 1))
        f.btnAgg.PerformClick()

        Assert.Equal(2, f.parete.materiali.Count)
        Assert.Equal("0.135", f.lblSpess.Text)           ' 0.015 + 0.12 m
        Assert.Equal("111.00", f.lblMassaSup.Text)       ' 0.015*1400 + 0.12*750 kg/m2
        With f.grdStrati
            Assert.Equal("0.040", .Rows(0).Cells(8).Value)            ' Rse
            Assert.Equal("0.021", .Rows(1).Cells(8).Value)            ' 0.015/0.70
            Assert.Equal("0.310", .Rows(2).Cells(8).Value)            ' 0.12/0.387
            Assert.Equal(0.13, CDbl(.Rows(3).Cells(8).Value))         ' Rsi of a wall
            Assert.Equal("0.500", .Rows(1).Cells(10).Value)           ' 0.70/(1400*1000.6) = 0.500 m2/Ms
            Assert.Equal("1001", .Rows(1).Cells(5).Value)             ' 0.239 kcal/kgK in J
        End With

        f.txtDescr.Text = "Parete dell'ingresso"
        Assert.Contains("Salvataggio effettuato", ConMessaggi(Sub() f.btnSalva.PerformClick())(0))
        f.Close()
        f.Dispose()

        ' Reopened through frmApriPar into a new FrmParete.
        Dim g As FrmParete = WELTAVAN.My.MyProject.Forms.FrmParete
        Dim a As frmApriPar = WELTAVAN.My.MyProject.Forms.frmApriPar
        a.Show()
        a.cboTipo.SelectedIndex = 0
        Assert.Equal("Parete dell'ingresso", a.grdPar.Rows(0).Cells(0).Value)
        Evento(a, "GrdPar_CellClick", New DataGridViewCellEventArgs(0, 0))
        Assert.Equal(2, a.grdMat.Rows.Count)
        Assert.Equal("90.0", a.grdMat.Rows(1).Cells(3).Value)
        a.btnApri.PerformClick()
        With g.parete
            .CalcTot()
            Assert.Equal("TPU", .cat)
            Assert.Equal(0.135, .Spess, 6)
            Assert.Equal(111, .MassaSup, 6)
            Assert.Equal(0.387, .materiali(1).Lambda, 6)
            Assert.Equal(0.239 * ZenvozoUtil.CalToJ, .materiali(0).C, 6)
        End With
        a.Close()
        g.Close()
        g.Dispose()
    End Sub

    <Fact>
    Public Sub MaterialeUtente_SalvatoEElencato_ConApostrofo()
        NuovoUtente()
        Dim f As FrmArchMat = WELTAVAN.My.MyProject.Forms.FrmArchMat
        f.Show()
        ' The user db has no materiali table yet: the first listing creates it.
        f.cboCat.SelectedIndex = f.cboCat.FindString("ISO")
        f.txtDescr.Text = "Fibra di legno d'abete"
        Scrivi(f, f.TxtSpess, "0,06", "TxtSpess_KeyUp")
        Scrivi(f, f.txtRho, "160", "TxtRho_KeyUp")
        Scrivi(f, f.txtLambda, "0.04", "TxtLambda_KeyUp")
        Scrivi(f, f.txtMu, "5", "TxtMu_KeyUp")
        Scrivi(f, f.txtCJ, "2100", "TxtCJ_KeyUp")
        Assert.Equal("0.502", f.txtC.Text)               ' 2100 / 4186.8
        f.btnSalva.PerformClick()

        With f.GrdMat.Rows(0)
            Assert.Equal("Fibra di legno d'abete", .Cells(1).Value)
            Assert.Equal("0.060", .Cells(2).Value)
            Assert.Equal("9.6", .Cells(5).Value)         ' 0.06 * 160 kg/m2
            Assert.Equal("1.50", .Cells(6).Value)        ' 0.06 / 0.04 m2K/W
            Assert.Equal("0.50", .Cells(7).Value)        ' kcal/kgK
        End With
        Evento(f, "GrdMat_CellClick", New DataGridViewCellEventArgs(1, 0))
        Assert.Equal("2100", f.txtCJ.Text)
        Assert.Equal("9.6", f.txtMassaSup.Text)
        ' Saved again under the same name with a quote: the program finds it and asks to overwrite.
        Assert.Contains("Sovrascrivere", ConMessaggi(Sub() f.btnSalva.PerformClick())(0))
        Assert.Equal(1, f.GrdMat.Rows.Count)
        f.Close()
        f.Dispose()
    End Sub

    <Fact>
    Public Sub ElementoUtente_SalvatoEdElencatoDaCaricaElementi()
        Dim m As FrmMainEcho = Nothing
        Dim f As FrmArchElem = ArchivioElementi(m)
        f.trvElem.SelectedNode = f.trvElem.Nodes.Find("TPS", True)(0)
        Assert.Equal(3, f.GrdElem.Rows.Count)            ' the catalogue's single walls, with pictures
        Assert.IsAssignableFrom(Of Drawing.Image)(f.GrdElem.Rows(2).Cells(0).Value)
        f.trvElem.SelectedNode = f.trvElem.Nodes.Find("TSU", True)(0)
        Scrivi(f, f.txtDescr, "Solaio in legno con massetto", "TxtDescr_KeyUp")
        Scrivi(f, f.txtSpess, "28", "TxtSpess_KeyUp")
        Scrivi(f, f.txtMassaSup, "180", "TxtMassaSup_KeyUp")
        Scrivi(f, f.txtRw, "49,5", "TxtRw_KeyUp")
        Scrivi(f, f.txtLnw, "68", "TxtLnw_KeyUp")
        Assert.Contains("Struttura salvata", ConMessaggi(Sub() f.btnSalva.PerformClick())(0))

        With f.GrdElem.Rows(0)
            Assert.Equal("1", .HeaderCell.Value)
            Assert.Equal("Solaio in legno con massetto", .Cells(1).Value)
            Assert.Equal("28.0", .Cells(2).Value)
            Assert.Equal("180.0", .Cells(4).Value)
            Assert.Equal("49.5", .Cells(5).Value)
            Assert.Equal("68.0", .Cells(6).Value)
        End With
        f.Close()
        m.Hide()
    End Sub

    <Fact>
    Public Sub ElementoPredefinito_SceltoDallArchivio()
        NuovoUtente()
        Dim f As New FrmElem With {.tipoCalc = 1}
        f.Show()
        Evento(f, "FrmElem_Activated", EventArgs.Empty)   ' shows the tree of the façade elements
        f.trvElemFacc.SelectedNode = f.trvElemFacc.Nodes.Find("SE", True)(0)
        Assert.Equal(2, f.GrdElem.Rows.Count)            ' the catalogue's windows
        Evento(f, "GrdElem_RowEnter", New DataGridViewCellEventArgs(0, 1))
        Assert.Equal("Porta-finestra in legno con vetro stratificato", f.txtDescrPar.Text)
        Assert.Equal("38.0", f.lblRw.Text)
        Assert.Equal(2.6, f.elem.Area(0))
        Assert.True(f.btnIns.Enabled)
        f.Close()
    End Sub

    <Fact>
    Public Sub Fonoassorbente_SalvatoEdElencato()
        NuovoUtente()
        Dim f As frmAssUte = WELTAVAN.My.MyProject.Forms.frmAssUte
        f.Show()
        ' Its activation lists the archive, creating the missing alpha table.
        Evento(f, "FrmAssUte_Activated", EventArgs.Empty)
        f.txtDescr.Text = "Pannello in fibra di poliestere 40 mm"
        f.rbtDatoCoeff.Checked = True
        Dim alfa As String() = {"0,15", "0,45", "0,85", "0,95", "0,9", "1,2"}
        For i As Integer = 0 To 5
            f.grdAlpha.Rows(i).Cells(0).Value = alfa(i)
        Next
        Assert.Equal("1", f.grdAlpha.Rows(5).Cells(0).Value)  ' a coefficient above 1 is held at 1
        f.btnSalva.PerformClick()
        With f.grdElem.Rows(0)
            Assert.Equal("Pannello in fibra di poliestere 40 mm", .Cells(0).Value)
            Assert.Equal(0.85, CDbl(.Cells(3).Value))
            Assert.Equal(1.0, CDbl(.Cells(6).Value))
        End With
        f.Close()
        f.Dispose()
    End Sub

    <Fact>
    Public Sub TabellaMancante_CreataAlPrimoUso()
        NuovoUtente()
        Call New SQLiteCommand("DROP TABLE pareti", ZenvozoIO.connUte).ExecuteNonQuery()
        Dim f As New FrmElem
        modEcho.CaricaElementi("TPU", f.GrdElem)
        Assert.Equal(0, f.GrdElem.Rows.Count)
        Dim p As New ClsParete(Nothing)
        p.cat = "APU" : p.descr = "Controparete" : p.acu.DeltaRw = 9 : p.acu.TipoDeltaR = 2 : p.acu.SpessD(0) = 0.05
        ZenvozoIO.SalvaParete(ZenvozoIO.connUte, p, 7)
        Dim q As New ClsParete(Nothing)
        ZenvozoIO.ApriParete(q, 7, ZenvozoIO.connUte, "", "pareti", Nothing)
        Assert.Equal(9, q.acu.DeltaRw)                   ' linings keep DeltaRw in the Rw column
        Assert.Equal(0.05, q.acu.SpessD(0))
    End Sub

    ''' <summary>
    ''' A user screed whose DeltaLw comes from its formula keeps it when the archive opens it again,
    ''' and as a lining it still gets its resonance frequency: both read the element's mass.
    ''' </summary>
    <Fact>
    Public Sub Massetto_RiapertoDallArchivio_TieneDeltaLw()
        NuovoUtente()
        Dim p As New ClsParete(Nothing)
        p.cat = "AMU" : p.descr = "Massetto" : p.MassaSup = 100
        p.acu.MassaSup = 100 : p.acu.RigDin = 40 : p.acu.TipoDeltaL = 1 : p.acu.TipoDeltaR = 1
        ZenvozoIO.SalvaParete(ZenvozoIO.connUte, p, 8)
        Dim q As New ClsParete(Nothing)
        ZenvozoIO.ApriParete(q, 8, ZenvozoIO.connUte, "", "pareti", Nothing)
        Assert.Equal(p.acu.DeltaLw, q.acu.DeltaLw, 6)
        q.acu.CalcDeltaRw(300, 50)
        Assert.True(q.acu.F0 > 0)
    End Sub

    <Fact>
    Public Sub FiltriKeyPress_LascianoSoloNumeri()
        Dim f As New FrmArchMat
        For Each c As Char In "0,.-" & ControlChars.Back
            Dim e As New KeyPressEventArgs(c)
            Evento(f, "TxtSpess_KeyPress", e)
            Assert.Equal(c, e.KeyChar)
        Next
        Dim x As New KeyPressEventArgs("a"c)
        Evento(f, "TxtSpess_KeyPress", x)
        Assert.Equal(Chr(0), x.KeyChar)
        Assert.Equal("7"c, ZenvozoUtil.Interi("7"c))
        Assert.Equal(Chr(0), ZenvozoUtil.Interi(","c))
    End Sub

    <Fact>
    Public Sub ValCella_LimitiETipo()
        Dim v As Object = "abc"
        ZenvozoForm.ValCella(v, 0, 1000, 0)
        Assert.Equal(0.0, Val(v))
        v = "1500" : ZenvozoForm.ValCella(v, 0, 1000, 0) : Assert.Equal(1000.0, Val(v))
        v = "-3" : ZenvozoForm.ValCella(v, 0) : Assert.Equal(0.0, Val(v))
        v = "1e7" : ZenvozoForm.ValCella(v, 0, -1, 0) : Assert.Equal(10000000.0, Val(v))
        v = "0,35" : ZenvozoForm.ValCella(v, 0, 1, 0) : Assert.Equal("0,35", v)
        v = "2,6" : ZenvozoForm.ValCella(v, 1) : Assert.Equal(3.0, Val(v))
    End Sub

    ''' <summary>
    ''' FrmDivInt's "Aggiungi da archivio" opens FrmElem with the tree of the partition's elements
    ''' (Mono raises no Activated for the dialog); the user wall picked there, 280 kg/m², Rw 53, with
    ''' its two layers, lands in the calculation, and its layers are edited from there.
    ''' </summary>
    <Fact>
    Public Sub ElementoDallArchivio_EntraNelCalcoloConIsuoiStrati()
        NuovoUtente()
        Dim p As New ClsParete(Nothing) With {.cat = "TPU", .descr = "Parete doppia", .MassaSup = 280}
        p.acu.Rw = 53
        p.materiali.Add(New ClsMateriale With {.cat = "MUR", .descr = "Laterizio", .Spess = 0.25, .Rho = 1000})
        p.materiali.Add(New ClsMateriale With {.cat = "INT", .descr = "Intonaco", .Spess = 0.02, .Rho = 1500})
        ZenvozoIO.SalvaParete(ZenvozoIO.connUte, p, 1)
        Dim m As FrmMainEcho = WELTAVAN.My.MyProject.Forms.FrmMainEcho
        ConMessaggi(Sub()
                        m.Show()
                        m.RwParetiToolStripMenuItem.PerformClick()
                        Application.DoEvents()
                    End Sub)
        Dim f As FrmDivInt = WELTAVAN.My.MyProject.Forms.FrmDivInt
        Dim albero As Boolean
        Guida(Of FrmElem)(Sub() f.btnSel.PerformClick(),
                          Sub(d)
                              albero = d.trvElemDiv.Visible
                              If Not albero Then d.btnAnn.PerformClick() : Return
                              d.trvElemDiv.SelectedNode = d.trvElemDiv.Nodes.Find("TPU", True)(0)
                              d.GrdElem.CurrentCell = d.GrdElem(1, 0)
                              d.btnIns.PerformClick()
                          End Sub)
        Assert.True(albero)
        Assert.Equal({"Parete doppia", "53.0", "280.0"}, {f.txtTitolo.Text, f.lblRwElem.Text, f.lblMassaSup.Text})
        Assert.Equal(2, f.elem.materiali.Count)
        Assert.True(f.btnStrati.Enabled)
        ' Visualizza stratigrafia: the dialog shows the two layers (Mono raises no Activated for it);
        ' a thickness typed there and OK bring the new mass back, Annulla leaves it.
        Dim strati = Function(spessore As String, chiudi As Func(Of FrmParete, Button)) As String
                         Dim visto As String = ""
                         Guida(Of FrmParete)(Sub() f.btnStrati.PerformClick(),
                                             Sub(d)
                                                 visto = d.grdStrati.Rows.Count & " " & d.txtDescr.Text & " " & d.lblMassaSup.Text
                                                 If d.grdStrati.Rows.Count > 1 Then Ambiente.Scrivi(d.grdStrati, 1, 2, spessore)
                                                 chiudi(d).PerformClick()
                                             End Sub)
                         Return visto
                     End Function
        Assert.Equal("4 Parete doppia 280.00", strati("0,30", Function(d) d.btnOK))
        Assert.Equal("330.0", f.lblMassaSup.Text)               ' 0.30*1000 + 0.02*1500 kg/m²
        Assert.Equal("4 Parete doppia 330.00", strati("0,40", Function(d) d.btnAnn))
        Assert.Equal("330.0", f.lblMassaSup.Text)
        f.Hide()
    End Sub

    ''' <summary>
    ''' frmAssUte from its menu, with coefficients typed in its grid: Nuovo clears it, a saved absorber
    ''' clicked shows its six coefficients and graph (Mono overflowed the stack on both), it is edited,
    ''' saved again and deleted; a coefficient over 1 is held at 1.
    ''' </summary>
    <Fact>
    Public Sub Fonoassorbente_NuovoScrittoRiapertoModificatoEliminato()
        NuovoUtente()
        Dim m As FrmMainEcho = Principale()
        m.ArchivioMaterialeFonoassorbentiToolStripMenuItem.PerformClick()
        Dim f As frmAssUte = WELTAVAN.My.MyProject.Forms.frmAssUte
        f.btnNuovo.PerformClick()
        f.rbtDatoCoeff.Checked = True
        f.txtDescr.Text = "Pannello in poliestere 40 mm"
        Dim alfa As String() = {"0,15", "0,45", "0,85", "0,95", "0,9", "1,2"}
        For i As Integer = 0 To 5
            Ambiente.Scrivi(f.grdAlpha, i, 0, alfa(i))
        Next
        Assert.Equal("1", f.grdAlpha(0, 5).Value)
        f.btnSalva.PerformClick()
        f.btnNuovo.PerformClick()
        Assert.Equal("", f.txtDescr.Text)
        Assert.Equal("0", f.grdAlpha(0, 2).Value)
        Dim clic = Sub() GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f.grdElem, {New DataGridViewCellEventArgs(0, 0)})
        clic()
        Assert.Equal("Pannello in poliestere 40 mm", f.txtDescr.Text)
        Assert.Equal({0.15, 0.45, 0.85, 0.95, 0.9, 1.0}, Enumerable.Range(0, 6).Select(Function(i) Val(ZenvozoUtil.VirgPunto(f.grdAlpha(0, i).Value.ToString))))
        Assert.NotNull(f.picAlpha.Image)
        Ambiente.Scrivi(f.grdAlpha, 2, 0, "0,8")
        ConMessaggi(Sub() f.btnSalva.PerformClick(), DialogResult.Yes)
        Assert.Equal(0.8, CDbl(f.grdElem(3, 0).Value))
        clic()
        ConMessaggi(Sub() f.btnElimina.PerformClick(), DialogResult.Yes)
        Assert.Equal(0, f.grdElem.Rows.Count)
        ' Elimina once more has nothing selected.
        Assert.Contains("Selezionare", ConMessaggi(Sub() f.btnElimina.PerformClick())(0))
        f.Close()
        f.Dispose()
        m.Hide()
    End Sub

    ''' <summary>
    ''' Archivio elementi: for each kind the value boxes the tree shows lie in the visible pane beside the
    ''' description (Mono left the ones hidden at the start where the designer's size put them), and a
    ''' small element typed there is saved with its area and the Dnew calculated from it.
    ''' </summary>
    <Fact>
    Public Sub ArchivioElementi_CaselleDeiValori_VisibiliEScritte()
        Dim m As FrmMainEcho = Nothing
        Dim f As FrmArchElem = ArchivioElementi(m)
        Dim p As Control = f.SplitContainer1.Panel2
        For Each n As String In {"TPU", "TSU", "APU", "ACU", "AMU", "SU", "GU", "PU"}
            f.trvElem.SelectedNode = f.trvElem.Nodes.Find(n, True)(0)
            Application.DoEvents()
            For Each c As Control In {f.pnlMassaSpess, f.pnlRw, f.pnlArea, f.pnlLnw, f.pnlDeltaLw, f.PnlDeltaRw, f.pnlDne, f.btnDeltaRw}
                If c.Visible Then Assert.True(p.DisplayRectangle.Contains(c.Bounds) AndAlso c.Bottom > f.lblCat.Top, n & " " & c.Name & " " & c.Bounds.ToString)
            Next
        Next
        Scrivi(f, f.txtDescr, "Griglia di ventilazione", "TxtDescr_KeyUp")
        Scrivi(f, f.txtArea, "0,02", "TxtArea_KeyUp")
        f.btnDnew.PerformClick()
        Assert.Equal("27.0", f.txtDnew.Text.Replace(",", "."))     ' -10 lg(0.02/10)
        ConMessaggi(Sub() f.btnSalva.PerformClick())
        Assert.Equal("0.02", f.GrdElem(3, 0).Value)
    End Sub

    ''' <summary>
    ''' <summary>Archive of elements: each predefined screed opens with the DeltaLw its list shows (21.0, 28.0).</summary>
    <Fact>
    Public Sub MassettiPredefiniti_ApertiConIlDeltaLwElencato()
        Dim m As FrmMainEcho = Nothing
        Dim f As FrmArchElem = ArchivioElementi(m)
        f.trvElem.SelectedNode = f.trvElem.Nodes.Find("AME", True)(0)
        Assert.Equal(2, f.GrdElem.Rows.Count)
        For i As Integer = 0 To 1
            Evento(f, "GrdElem_RowEnter", New DataGridViewCellEventArgs(1, i))
            Assert.Equal(f.GrdElem.Rows(i).Cells(6).Value, f.txtDeltaLw.Text.Replace(",", "."))
        Next
        Assert.Equal("28.0", f.txtDeltaLw.Text.Replace(",", "."))
        f.Close()
        m.Hide()
    End Sub

End Class
