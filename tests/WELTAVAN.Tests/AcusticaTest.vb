Imports System.Reflection
Imports it.zenvozo.base
Imports WELTAVAN

''' <summary>
''' The formulas of ClsAcu against hand computations, the mass ranges
''' of the formula dialogs, and each dialog's result reaching the element it was opened for.
''' </summary>
Public Class AcusticaTest

    ''' <summary>Rw from mass for each code of FRMRwMassa's radio-button tags.</summary>
    <Theory>
    <InlineData(1, 120, 41.58)> <InlineData(1, 300, 49.54)>
    <InlineData(2, 120, 39.58)> <InlineData(2, 300, 47.54)>
    <InlineData(3, 120, 35.97)> <InlineData(3, 300, 50.89)>
    <InlineData(4, 120, 33.97)> <InlineData(4, 300, 48.89)>
    <InlineData(5, 120, 38.24)> <InlineData(5, 300, 51.02)>
    <InlineData(6, 120, 41.37)> <InlineData(6, 300, 54.26)>
    <InlineData(7, 120, 37.17)> <InlineData(7, 300, 53.08)>
    <InlineData(8, 120, 39.35)> <InlineData(8, 300, 46.11)>
    <InlineData(9, 120, 42.71)> <InlineData(9, 300, 51.33)>
    <InlineData(10, 120, 43.24)> <InlineData(10, 300, 49.96)>
    <InlineData(11, 120, 40.69)> <InlineData(11, 300, 49.21)>
    <InlineData(12, 120, 40.69)> <InlineData(12, 300, 50.68)>
    <InlineData(13, 120, 45.87)> <InlineData(13, 300, 56.25)>
    <InlineData(15, 120, 45.58)> <InlineData(15, 300, 53.54)>
    <InlineData(16, 120, 43.69)> <InlineData(16, 300, 53.68)>
    <InlineData(17, 120, 45.28)> <InlineData(17, 300, 58.25)>
    <InlineData(20, 120, 39.82)> <InlineData(20, 300, 48.97)>
    <InlineData(21, 120, 41.37)> <InlineData(21, 300, 54.26)>
    <InlineData(22, 120, 42.71)> <InlineData(22, 300, 51.33)>
    <InlineData(23, 120, 42.05)> <InlineData(23, 300, 54.34)>
    Public Sub Rw_DallaMassa(ByVal form As Integer, ByVal m As Double, ByVal atteso As Double)
        Dim acu As New ClsAcu With {.MassaSup = m, .FormRw = form}
        Assert.Equal(atteso, acu.Rw, 2)
    End Sub

    ''' <summary>Formulas that also read thicknesses (cm): fibrous layer d (14), board walls d and e (18, 19).</summary>
    <Fact>
    Public Sub Rw_DallaMassaEDaiSpessori()
        Dim acu As New ClsAcu With {.MassaSup = 200, .FormRw = 14}
        acu.SpessD(1) = 5
        Assert.Equal(53.01, acu.Rw, 2)  ' 20 lg 200 + 10 lg 5
        acu.MassaSup = 300 : acu.SpessD(1) = 8
        Assert.Equal(58.57, acu.Rw, 2)
        acu = New ClsAcu With {.MassaSup = 22, .FormRw = 18, .SpessE = 5}
        acu.SpessD(1) = 7.5
        Assert.Equal(41.68, acu.Rw, 2)  ' 20 lg(22 * 7.5) - 6 + 5 * 5/7.5
        acu = New ClsAcu With {.MassaSup = 44, .FormRw = 19, .SpessE = 15}
        acu.SpessD(1) = 15
        Assert.Equal(59.39, acu.Rw, 2)  ' 20 lg(44 * 15) - 2 + 5
        acu.Rw = 0                       ' a value set (cancel) drops the formula
        Assert.Equal(0, acu.Rw)
    End Sub

    <Theory>
    <InlineData(1, 120, 91.23)> <InlineData(1, 300, 77.3)>
    <InlineData(2, 120, 87.23)> <InlineData(2, 300, 73.3)>
    <InlineData(3, 120, 91.02)> <InlineData(3, 300, 81.07)>
    Public Sub Lnw_DallaMassa(ByVal form As Integer, ByVal m As Double, ByVal atteso As Double)
        Dim acu As New ClsAcu With {.MassaSup = m, .FormLnw = form}
        Assert.Equal(atteso, acu.Lnw, 2)
    End Sub

    ''' <summary>EN 12354-2 Annex C: f0 = 160 sqrt(s'/m'); 30 lg(500/f0) + 3 or 40 lg(500/f0) - 2.</summary>
    <Theory>
    <InlineData(1, 100, 20, 28.33)> <InlineData(1, 80, 10, 31.39)>
    <InlineData(2, 40, 30, 20.29)> <InlineData(2, 60, 15, 29.84)>
    <InlineData(0, 60, 15, 7.5)>
    Public Sub DeltaLw_DalMassettoEDallaRigidita(ByVal tipo As Byte, ByVal m As Double, ByVal s As Double, ByVal atteso As Double)
        Dim acu As New ClsAcu With {.DeltaLw = 7.5, .TipoDeltaL = tipo, .MassaSup = m, .RigDin = s}
        Assert.Equal(atteso, acu.DeltaLw, 2)
    End Sub

    ''' <summary>EN ISO 12354-1 Annex D: f0 and Table D.1 (interpolated on lg f), lab value, -2 dB.</summary>
    <Fact>
    Public Sub CalcDeltaRw_DallaFrequenzaDiRisonanza()
        ' bonded: f0 = 160 sqrt(10 (1/200 + 1/25)) = 107.3 Hz, between 9 (100 Hz) and 7 (125 Hz) for Rw 46
        Dim acu As New ClsAcu With {.TipoDeltaR = 1, .MassaSup = 25, .RigDin = 10}
        acu.CalcDeltaRw(200, 46, 0)
        Assert.Equal(107.33, acu.F0, 2)
        Assert.Equal(8.37, acu.DeltaRw, 2)
        ' s' 100 on 250 kg/m2: f0 = 371.8 Hz, between -5 (315) and -7 (400)
        acu.RigDin = 100 : acu.MassaSup = 20
        acu.CalcDeltaRw(250, 50)
        Assert.Equal(-6.39, acu.DeltaRw, 2)
        ' on a frame, d 5 cm: f0 = 160 sqrt(0.111/0.05 (1/200 + 1/20)) = 55.9 Hz: 35 - 50/2
        acu = New ClsAcu With {.TipoDeltaR = 2, .MassaSup = 20}
        acu.SpessD(0) = 0.05
        acu.CalcDeltaRw(200, 50, 0)
        Assert.Equal(10, acu.DeltaRw, 2)
        ' external bonded lining glued on 40 %, anchors in mineral wool: f0 from 0.4 s'; X -2; then -2 dB
        acu = New ClsAcu With {.TipoDeltaR = 11, .MassaSup = 15, .RigDin = 30, .S0 = 40, .Bancor = 1, .TipoIso = 1, .BdeltaRwCorr = 1}
        acu.CalcDeltaRw(300, 52, 0)
        Assert.Equal(0.4, acu.A, 2)
        Assert.Equal(146.64, acu.F0, 2)
        Assert.Equal(2.71, acu.DeltaRwRif, 2)
        Assert.Equal(-1.29, acu.DeltaRw, 2)
        ' laboratory value; typed by hand (TipoDeltaR 0) stays
        acu.BdeltaRwlab = 1 : acu.DeltaRwLab = 9 : acu.BdeltaRwCorr = 0
        acu.CalcDeltaRw(300, 52, 0)
        Assert.Equal(9, acu.DeltaRw)
        acu.TipoDeltaR = 0 : acu.DeltaRw = 4
        acu.CalcDeltaRw(300, 52, 0)
        Assert.Equal(4, acu.DeltaRw)
    End Sub

    ''' <summary>frmRwSerr: Rw of the catalogue type plus the corrections ticked.</summary>
    <Fact>
    Public Sub RwSerramento_DalTipoEDagliAggiustamenti()
        NuovoUtente()
        Dim frm As New frmRwSerr
        frm.Show()
        Application.DoEvents()
        ' row 4: Rw 35, Kra -2, Kf15 +2; single pane >= 3 m2 -2; door -2
        Invoca(frm, "grdRw_CellClick", frm.grdRw, New DataGridViewCellEventArgs(0, 3))
        Assert.Equal(35, frm.elem.acu.Rw)
        frm.chkKra.Checked = True
        frm.chkKf15.Checked = True
        Assert.Equal(35, frm.elem.acu.Rw)
        frm.chkKf3.Checked = True
        frm.rbtKpPorta.Checked = True
        Assert.Equal(31, frm.elem.acu.Rw)
        Assert.Equal("31", frm.lblRw.Text)
        frm.btnAnn.PerformClick()
        Assert.Equal(0, frm.elem.acu.Rw)
        frm.Close()
    End Sub

    ''' <summary>
    ''' FRMRwMassa: a mass out of the chosen formula's range asks; "No" drops the formula and the
    ''' previous Rw stays; an upper bound alone warns at the bound itself.
    ''' </summary>
    <Fact>
    Public Sub RwMassa_FuoriDalCampo_ChiedeERifiuta()
        Dim frm As New FrmRwMassa
        frm.acu.MassaSup = 120
        frm.acu.Rw = 44
        frm.Show()
        Application.DoEvents()
        frm.rbtFormAltre.Checked = True
        frm.rbtAltreMono.Checked = True
        Dim msg As List(Of String) = ConMessaggi(Sub() frm.rbtMono2.Checked = True, DialogResult.No)   ' France, m' > 150
        Assert.Contains(msg, Function(m) m.Contains("Formula valida per m' > 150"))
        Assert.False(frm.rbtMono2.Checked)
        Assert.Equal(44, frm.acu.Rw)
        msg = ConMessaggi(Sub() frm.rbtMono3.Checked = True, DialogResult.No)                          ' France, m' < 150
        Assert.Empty(msg)
        Assert.Equal("39.3", frm.lblRw.Text.Replace(",", "."))
        frm.TxtMassa.Text = "150"
        frm.rbtMono3.Checked = False
        msg = ConMessaggi(Sub() frm.rbtMono3.Checked = True, DialogResult.No)
        Assert.Contains(msg, Function(m) m.Contains("Formula valida per m' < 150"))
        frm.rbtFormUNI.Checked = True
        msg = ConMessaggi(Sub() frm.rbtUNI150.Checked = True, DialogResult.No)                          ' m' 150: inside
        Assert.Empty(msg)
        frm.chkUNI.Checked = True                                                     ' -2 dB
        Assert.Equal(37.5 * Math.Log10(150) - 44, frm.acu.Rw, 6)
        frm.btnOk.PerformClick()
        Assert.Equal(DialogResult.OK, frm.DialogResult)
        frm.Close()
    End Sub

    ''' <summary>frmLnwMassa: "No" to a formula out of its range drops it, so OK hands back the previous Lnw.</summary>
    <Fact>
    Public Sub LnwMassa_FuoriDalCampo_NoRestituisceIlValorePrecedente()
        Dim frm As New FrmLnwMassa
        frm.acu.MassaSup = 700
        frm.acu.Lnw = 70
        Dim msg As List(Of String) = ConMessaggi(Sub()
                                                    frm.Show()
                                                    Application.DoEvents()
                                                    frm.RbtFormUni.Checked = True
                                                End Sub, DialogResult.No)
        Assert.Contains(msg, Function(m) m.Contains("100 < m'< 600"))
        Assert.Equal(70, frm.acu.Lnw)
        frm.acu.MassaSup = 300
        frm.RbtFormUni.Checked = True
        Assert.Equal(77.3, frm.acu.Lnw, 2)
        frm.Close()
    End Sub

    ''' <summary>
    ''' Archive of elements: Rw and Lnw from the mass of a user floor, through FrmRwMassa and
    ''' frmLnwMassa opened by its buttons, reach the element.
    ''' </summary>
    <Fact>
    Public Sub ArchivioElementi_RwELnwDallaMassa_TornanoAllElemento()
        Dim m As FrmMainEcho = Nothing
        Dim f As FrmArchElem = ArchivioElementi(m)
        f.trvElem.SelectedNode = f.trvElem.Nodes.Find("TSU", True)(0)
        f.txtMassaSup.Text = "300"
        Invoca(f, "TxtMassaSup_KeyUp", f.txtMassaSup, Nothing)
        Guida(Of FrmRwMassa)(Sub() Invoca(f, "BtnRw_Click", f.btnRw, EventArgs.Empty),
                             Sub(d)
                                 d.rbtFormUNI.Checked = True
                                 d.rbtUNI80.Checked = True       ' 20 lg 300
                                 d.btnOk.PerformClick()
                             End Sub)
        Assert.Equal("49.5", f.txtRw.Text)
        Guida(Of FrmLnwMassa)(Sub() Invoca(f, "BtnLnw_Click", f.btnLnw, EventArgs.Empty),
                              Sub(d)
                                  d.RbtFormUni.Checked = True    ' 164 - 35 lg 300
                                  d.btnOk.PerformClick()
                              End Sub)
        Assert.Equal("77.3", f.txtLnw.Text)
        ' A mass of two decimals comes back whole, though the dialog shows one decimal.
        f.txtMassaSup.Text = "212,46"
        Invoca(f, "TxtMassaSup_KeyUp", f.txtMassaSup, Nothing)
        Guida(Of FrmRwMassa)(Sub() Invoca(f, "BtnRw_Click", f.btnRw, EventArgs.Empty),
                             Sub(d)
                                 d.rbtFormUNI.Checked = True
                                 d.rbtUNI80.Checked = True
                                 d.btnOk.PerformClick()
                             End Sub)
        Assert.Equal("212.46", f.txtMassaSup.Text)
        f.Close()
        m.Hide()
    End Sub

    ''' <summary>Archivio elementi: a user window gets its Rw from frmRwSerr (type of row 4, Rw 35, door -2).</summary>
    <Fact>
    Public Sub ArchivioElementi_SerramentoUtente_RwDalTipo()
        Dim m As FrmMainEcho = Nothing
        Dim f As FrmArchElem = ArchivioElementi(m)
        f.trvElem.SelectedNode = f.trvElem.Nodes.Find("SU", True)(0)
        Assert.True(f.btnRw.Visible)
        Guida(Of frmRwSerr)(Sub() f.btnRw.PerformClick(),
                            Sub(d)
                                Invoca(d, "grdRw_CellClick", d.grdRw, New DataGridViewCellEventArgs(0, 3))
                                d.rbtKpPorta.Checked = True
                                d.btnOk.PerformClick()
                            End Sub)
        Assert.Equal("33.0", f.txtRw.Text.Replace(",", "."))
        f.trvElem.SelectedNode = f.trvElem.Nodes.Find("SE", True)(0)
        Assert.False(f.btnRw.Visible)
        f.Close()
        m.Hide()
    End Sub

    ''' <summary>
    ''' FrmRigDin, from a user screed of 100 kg/m2 through FrmDeltaLw: 20 and 30 MN/m3 typed in the grid's
    ''' new row act in series (12), and OK hands 12.0 to FrmDeltaLw, whose dry-screed DeltaLw is
    ''' 40 lg(500/(160 sqrt(12/100))) - 2 = 36.2; frmInfoRw opens.
    ''' </summary>
    <Fact>
    Public Sub RigiditaDinamica_StratiInSerie_EInfoRwSiApre()
        Dim m As FrmMainEcho = Nothing
        Dim f As FrmArchElem = ArchivioElementi(m)
        f.trvElem.SelectedNode = f.trvElem.Nodes.Find("AMU", True)(0)
        f.txtMassaSup.Text = "100"
        Invoca(f, "TxtMassaSup_KeyUp", f.txtMassaSup, Nothing)
        Guida(Of FrmDeltaLw)(Sub() f.btnDeltaLw.PerformClick(),
                             Sub(d)
                                 d.rbtTipoMassSecco.Checked = True
                                 d.rbtResUte.Checked = True
                                 Guida(Of FrmRigDin)(Sub() d.BtnMulti.PerformClick(),
                                                     Sub(r)
                                                         For Each s As String In {"20", "30"}
                                                             Scrivi(r.GrdRigDin, r.GrdRigDin.NewRowIndex, 0, s)
                                                         Next
                                                         Application.DoEvents()
                                                         Assert.Equal("12.0", r.LblRigDin.Text.Replace(",", "."))
                                                         r.BtnOK.PerformClick()
                                                     End Sub)
                                 Assert.Equal("12.0", d.txtRigDin.Text.Replace(",", "."))
                                 Assert.Equal("36.2", d.lblDeltaL.Text.Replace(",", "."))
                                 d.btnOk.PerformClick()
                             End Sub)
        Assert.Equal("36.2", f.txtDeltaLw.Text.Replace(",", "."))
        f.Close()
        m.Hide()
        Dim info As New frmInfoRw
        info.Show()
        Application.DoEvents()
        Assert.True(info.Visible)
        info.Close()
    End Sub

    ''' <summary>Calls a form's private handler as its control's event would.</summary>
    Private Shared Sub Invoca(ByVal oggetto As Object, ByVal nome As String, ParamArray argomenti As Object())
        oggetto.GetType.GetMethod(nome, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(oggetto, argomenti)
    End Sub

    ''' <summary>
    ''' Archive of elements: a user screed whose mass is typed in FrmDeltaLw (90, concrete, s' 40)
    ''' keeps that mass, is listed with it and reopens with its DeltaLw 23.1.
    ''' </summary>
    <Fact>
    Public Sub ArchivioElementi_MassettoConMassaNelDialogo_RiapertoConDeltaLw()
        Dim m As FrmMainEcho = Nothing
        Dim f As FrmArchElem = ArchivioElementi(m)
        f.trvElem.SelectedNode = f.trvElem.Nodes.Find("AMU", True)(0)
        f.txtDescr.Text = "Massetto in calcestruzzo"
        Invoca(f, "TxtDescr_KeyUp", f.txtDescr, Nothing)
        Guida(Of FrmDeltaLw)(Sub() f.btnDeltaLw.PerformClick(),
                             Sub(d)
                                 d.TxtMassaSup.Text = "90"
                                 d.rbtTipoMassCls.Checked = True
                                 d.txtRigDin.Text = "40"
                                 d.btnOk.PerformClick()
                             End Sub)
        ConMessaggi(Sub() f.btnSalva.PerformClick())
        Assert.Equal("90.0", f.GrdElem.Rows(0).Cells(4).Value)
        f.trvElem.SelectedNode = f.trvElem.Nodes.Find("TSU", True)(0)
        f.trvElem.SelectedNode = f.trvElem.Nodes.Find("AMU", True)(0)
        Invoca(f, "GrdElem_RowEnter", f.GrdElem, New DataGridViewCellEventArgs(1, 0))
        Assert.Equal("23.1", f.txtDeltaLw.Text.Replace(",", "."))
        f.Close()
        m.Hide()
    End Sub

End Class
