Imports System.IO
Imports System.Reflection
Imports System.Data.SQLite
Imports it.zenvozo.base
Imports it.zenvozo.telsatix
Imports WELTAVAN

''' <summary>
''' The Telsatix source of Archivio stratigrafie and Import: the Access files of the
''' Jet stand-in, made here from the SQL in Mdb\ as SQLite files.
''' </summary>
Public Class MdbTest

    ''' <summary>Builds file nome in HOME from Mdb\sql, under password psw when it is not empty.</summary>
    Private Shared Function CreaFile(ByVal sql As String, ByVal nome As String, ByVal psw As String) As String
        Dim file As String = Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, nome)
        If System.IO.File.Exists(file) Then System.IO.File.Delete(file)
        Dim s As New SQLiteConnectionStringBuilder With {.DataSource = file}
        If psw <> "" Then s.Password = psw
        Using cnn As New SQLiteConnection(s.ToString)
            cnn.Open()
            Using cmd As New SQLiteCommand(System.IO.File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Mdb", sql)), cnn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        SQLiteConnection.ClearAllPools()
        Return file
    End Function

    ''' <summary>
    ''' Chooses file under filter entry filtro (1-based) in the open dialog of FrmImporta's database
    ''' button, as a user would; returns the texts of the message boxes shown.
    ''' </summary>
    Private Shared Function ScegliFile(ByVal frm As FrmImporta, ByVal file As String, ByVal filtro As Integer) As List(Of String)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                   If f.GetType.Name <> "DialogForm" Then Continue For
                                   Dim dlg As Object = f.GetType.GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)
                                   Dim campo = Function(n As String) dlg.GetType.BaseType.GetField(n, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dlg)
                                   CType(campo("fileTypeComboBox"), ComboBox).SelectedIndex = filtro - 1
                                   CType(campo("fileNameComboBox"), ComboBox).Text = file
                                   CType(campo("openSaveButton"), Button).PerformClick()
                               Next
                           End Sub
        t.Start()
        Try
            Return ConMessaggi(Sub() frm.btnDB.PerformClick())
        Finally
            t.Stop()
        End Try
    End Function

    ''' <summary>
    ''' Lists item kind voce (the index in cboImporta) and imports all its rows into the user db;
    ''' returns the texts of the message boxes shown.
    ''' </summary>
    Private Shared Function Importa(ByVal frm As FrmImporta, ByVal voce As Integer) As String
        Return String.Join("|", ConMessaggi(Sub()
                                                frm.cboImporta.SelectedIndex = voce
                                                frm.btnImporta.PerformClick()
                                            End Sub))
    End Function

    <Fact>
    Public Sub Telsatix_IsolantePerSpessore()
        NuovoUtente()
        Dim frm As New FrmParete
        frm.Show()
        frm.cboCat.SelectedIndex = frm.cboCat.Items.IndexOf("ISO - Isolanti")
        frm.rbtDalsanix.Checked = True
        Assert.Equal("DALSANIX EPS 150 grafite", frm.grdMat.Rows(1).Cells(0).Value)
        GetType(FrmParete).GetMethod("GrdMat_CellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, {frm.grdMat, New DataGridViewCellEventArgs(0, 1)})
        Assert.Equal({0.04, 0.08, 0.12}, frm.CboSpess.Items.Cast(Of Double).ToArray)
        frm.CboSpess.SelectedIndex = 1
        frm.btnAgg.PerformClick()
        Dim strato As ClsMateriale = frm.parete.materiali(0)
        Assert.Equal("DALSANIX EPS 150 grafite", strato.descr)
        Assert.Equal(0.08, strato.Spess)
        ' The 8 cm board's own conductivity, not the 0.031 of the product's row.
        Assert.Equal(0.03, strato.Lambda)
        Assert.Equal(0.346 * 4186.8, strato.C, 6)
        frm.Close()
    End Sub

    <Fact>
    Public Sub Importa_FileAzienda_OgniVoce()
        NuovoUtente()
        Dim frm As New FrmImporta
        frm.Show()
        ScegliFile(frm, CreaFile("azienda.sql", "azienda.mdb", ""), 1)
        Assert.True(frm.cboImporta.Enabled)
        For voce As Integer = 0 To 6
            Assert.Contains("Importazione effettuata", Importa(frm, voce))
        Next
        frm.Close()
        Dim cnn As SQLiteConnection = ZenvozoIO.connUte

        Dim par As New ClsParete
        ZenvozoIO.ApriParete(par, 1, cnn, "", "pareti", Nothing)
        ' A company wall keeps the company code, its picture and its layers; density from surface mass.
        Assert.Equal({"TPA", "Blocco cassero 30 intonacato", "BC30", "Acme Laterizi"}, {par.cat, par.descr, par.file, par.azienda})
        Assert.Equal(56, par.acu.Rw)
        Assert.Equal(3, par.materiali.Count)
        Assert.Equal(1700, par.materiali(1).Rho, 6)
        Assert.Equal(0.8, par.materiali(1).Lambda)

        Dim mat As ClsMateriale = ZenvozoIO.ApriMateriale("RES", 1, cnn, "", "")(0)
        Assert.Equal("Materassino in polietilene reticolato 5 mm", mat.descr)
        Assert.Equal(50, mat.RigDin)
        Assert.Equal(0.43 * 4186.8, mat.C, 6)

        Dim ass As New ClsElemAssorb
        ApriMatAss(1, ass, cnn)
        Assert.Equal("Pannello in lana di roccia 40 mm", ass.descr)
        Assert.Equal({0.2, 0.55, 0.9, 0.95, 0.9, 0.85}, ass.alpha)

        ' 10 m2 at Rw 56 and 2 m2 at Rw 36: Rw = -10 log((10e-5.6 + 2e-3.6) / 12) = 43.57 dB,
        ' D2m,nT,w = 43.57 + 10 log(40 / (3 * 12)) = 44.03 dB.
        Dim facc As ClsFacciata = ApriFacc(1, cnn)
        Assert.Equal("Facciata camera su strada", facc.descr)
        Assert.Equal(2, facc.elementi.Count)
        Assert.Equal(44.03, facc.Indice, 2)

        Dim div As ClsDivisorio = ApriDiv(1, cnn)
        Assert.Equal({"Parete tra alloggi", "Laterizio forato 12 cm intonacato"}, {div.descr, div.par(0).descr})
        Assert.Equal(45, div.par(0).acu.Rw)
        Assert.Equal(12, div.par(0).Area)
        Assert.Equal("Laterizio forato 12 cm", div.par(0).materiali(0).descr)
        Assert.Equal("Controparete in cartongesso su lana minerale", div.strAdd(0).descr)
        Assert.Equal(4, div.giunto(1).Lungh)

        Assert.Equal("Solaio tra alloggi", ApriCalp(1, cnn).descr)

        Dim amb As ClsAssorb = ApriAssorb(1, cnn)
        Assert.Equal({"Aula didattica", "Persone sedute"}, {amb.descr, amb.elemAss(1).descr})
        Assert.Equal(180, amb.Vol)
        Assert.Equal(25, amb.elemAss(1).Nr)
    End Sub

    <Fact>
    Public Sub Importa_FileUtente_OgniVoce()
        NuovoUtente()
        Dim frm As New FrmImporta
        frm.Show()
        ScegliFile(frm, CreaFile("zenvozoU.sql", "zenvozoU.db", ""), 2)
        For voce As Integer = 0 To 6
            Assert.Contains("Importazione effettuata", Importa(frm, voce))
        Next
        frm.Close()
        Dim cnn As SQLiteConnection = ZenvozoIO.connUte

        Dim par As New ClsParete
        ZenvozoIO.ApriParete(par, 1, cnn, "", "pareti", Nothing)
        Assert.Equal({"TPU", "Parete in laterizio intonacata"}, {par.cat, par.descr})
        Assert.Equal("Laterizio porizzato", par.materiali(1).descr)
        Assert.Equal("Fibra di legno 160 kg/m3", ZenvozoIO.ApriMateriale("ISO", 1, cnn, "", "")(0).descr)
        Dim ass As New ClsElemAssorb
        ApriMatAss(1, ass, cnn)
        Assert.Equal(0.57, ass.alpha(2))
        Assert.Equal("Laterizio forato 8 cm", ApriFacc(1, cnn).elementi(0).materiali(0).descr)
        Assert.Equal(50, ApriDiv(1, cnn).par(0).acu.Rw)
        Assert.Equal(80, ApriCalp(1, cnn).par(0).acu.Lnw)
        Assert.Equal(900, ApriAssorb(1, cnn).Vol)
    End Sub

    <Fact>
    Public Sub Importa_Echo7ute_ConPassword()
        NuovoUtente()
        Dim frm As New FrmImporta
        frm.Show()
        ScegliFile(frm, CreaFile("echo7ute.sql", "echo7ute.mdb", psswdEcho), 3)
        For voce As Integer = 0 To 2
            Assert.Contains("Importazione effettuata", Importa(frm, voce))
        Next
        ' An old user file holds no calculations: each kind lists nothing, and Importa imports nothing.
        For voce As Integer = 3 To 6
            Dim messaggi As String = Importa(frm, voce)
            Assert.Contains("Nessun dato da importare", messaggi)
            Assert.Contains("Importazione effettuata", messaggi)
            Assert.Equal(0, frm.grdImp.Rows.Count)
        Next
        frm.Close()
        Dim cnn As SQLiteConnection = ZenvozoIO.connUte

        Dim par As New ClsParete
        ZenvozoIO.ApriParete(par, 1, cnn, "", "pareti", Nothing)
        ' Keyed by IDpar and listed by orientation; a user element keeps the user code.
        Assert.Equal({"TSU", "Solaio in laterocemento 20+4", ""}, {par.cat, par.descr, par.azienda})
        Assert.Equal(80, par.acu.Lnw)
        Assert.Equal(1250, par.materiali(0).Rho, 6)
        Assert.Equal("Pannello OSB", ZenvozoIO.ApriMateriale("LEG", 1, cnn, "", "")(0).descr)
        Dim ass As New ClsElemAssorb
        ApriMatAss(1, ass, cnn)
        Assert.Equal("Intonaco liscio", ass.descr)
        Assert.Equal(0.03, ass.alpha(5))
    End Sub

    <Fact>
    Public Sub Importa_PasswordErrata_Rifiutata()
        NuovoUtente()
        Dim frm As New FrmImporta
        frm.Show()
        Dim messaggi As List(Of String) = ScegliFile(frm, CreaFile("echo7ute.sql", "echo7ute.mdb", "altra"), 3)
        Assert.Single(messaggi)
        Assert.False(frm.cboImporta.Enabled)
        frm.Close()
    End Sub

    ''' <summary>
    ''' A partition with a lining of DeltaRw 11 and eight flanking elements, imported from a company
    ''' .mdb and from a user .db of the same rows: both keep the lining and give the same R'w.
    ''' </summary>
    <Fact>
    Public Sub Importa_DivisorioConControparete_DaMdbEDaDb()
        NuovoUtente()
        Dim frm As New FrmImporta
        frm.Show()
        ScegliFile(frm, CreaFile("divisorio.sql", "divisorio.mdb", ""), 1)
        Assert.Contains("Importazione effettuata", Importa(frm, 4))
        ScegliFile(frm, CreaFile("divisorio.sql", "divisorio.db", ""), 2)
        Assert.Contains("Importazione effettuata", Importa(frm, 4))
        frm.Close()
        Dim daMdb As ClsDivisorio = ApriDiv(1, ZenvozoIO.connUte)
        Dim daDb As ClsDivisorio = ApriDiv(2, ZenvozoIO.connUte)
        Assert.Equal(11, daMdb.strAdd(0).acu.DeltaRw)
        Assert.Equal(22, daMdb.strAdd(0).MassaSup)
        Assert.Equal(daDb.Indice, daMdb.Indice, 6)
        Assert.Equal(53.7, daMdb.Indice, 1)
    End Sub

    ''' <summary>
    ''' Absorbers imported from another user's telsatixU.db and from an echo7ute.mdb are listed by
    ''' Archivio materiale fonoassorbenti among the user's own, with their six coefficients; so also
    ''' in an older user table without azienda, which the first import appends at its end: in the
    ''' list, in the absorber clicked, in Calcoli › T60's list of user materials and for ApriMatAss.
    ''' </summary>
    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub Importa_FonoassorbentiDiUtente_ElencatiNellArchivio(tabellaVecchia As Boolean)
        NuovoUtente()
        If tabellaVecchia Then
            Using cmd As New SQLiteCommand("CREATE TABLE alpha (nr INT, tipo TINYINT, descr TEXT, Hz125 DOUBLE, Hz250 DOUBLE, Hz500 DOUBLE, kHz1 DOUBLE, kHz2 DOUBLE, kHz4 DOUBLE)", ZenvozoIO.connUte)
                cmd.ExecuteNonQuery()
            End Using
        End If
        Dim frm As New FrmImporta
        frm.Show()
        ScegliFile(frm, CreaFile("zenvozoU.sql", "telsatixU.db", ""), 2)
        Assert.Contains("Importazione effettuata", Importa(frm, 2))
        ScegliFile(frm, CreaFile("echo7ute.sql", "echo7ute.mdb", psswdEcho), 3)
        Assert.Contains("Importazione effettuata", Importa(frm, 2))
        frm.Close()
        Dim f As frmAssUte = WELTAVAN.My.MyProject.Forms.frmAssUte
        f.Show()
        Dim righe As DataGridViewRowCollection = f.grdElem.Rows
        Assert.Equal(2, righe.Count)
        Dim alfa = Function(r As Integer) Enumerable.Range(1, 6).Select(Function(c) CDbl(righe(r).Cells(c).Value)).ToArray
        Assert.Equal({"Moquette su sottofondo", "Intonaco liscio"}, {righe(0).Cells(0).Value, righe(1).Cells(0).Value})
        Assert.Equal({0.08, 0.24, 0.57, 0.69, 0.71, 0.73}, alfa(0))
        Assert.Equal({0.01, 0.01, 0.02, 0.02, 0.02, 0.03}, alfa(1))
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f.grdElem, {New DataGridViewCellEventArgs(0, 0)})
        Assert.Equal(0.73, Val(ZenvozoUtil.VirgPunto(f.grdAlpha(0, 5).Value.ToString)))
        f.Close()
        f.Dispose()
        Dim ass As New ClsElemAssorb
        ApriMatAss(1, ass, ZenvozoIO.connUte)
        Assert.Equal({0.08, 0.24, 0.57, 0.69, 0.71, 0.73}, ass.alpha)
        WELTAVAN.My.MyProject.Forms.FrmAssorb = Nothing
        Principale().T60ToolStripMenuItem.PerformClick()
        WELTAVAN.My.MyProject.Forms.FrmAssorb.cboCat.SelectedIndex = 8
        righe = WELTAVAN.My.MyProject.Forms.FrmAssorb.grdElem.Rows
        Assert.Equal({0.08, 0.24, 0.57, 0.69, 0.71, 0.73}, alfa(0))
        WELTAVAN.My.MyProject.Forms.FrmAssorb.Hide()
    End Sub

End Class
