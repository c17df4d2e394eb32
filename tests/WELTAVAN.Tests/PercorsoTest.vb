Imports System.Data.SQLite
Imports System.Drawing
Imports System.IO
Imports it.zenvozo.base
Imports it.zenvozo.telsatix
Imports WELTAVAN

''' <summary>
''' Archive path, help and About, close, and the public calls of the library that the
''' program doesn't use itself.
''' </summary>
Public Class PercorsoTest

    ''' <summary>An empty folder under HOME (left over from an earlier run, it is emptied).</summary>
    Private Shared Function CartellaVuota(ByVal home As String, ByVal nome As String) As String
        ' Deletes any existing folder with its contents before recreating it, so each run starts
        ' from an empty folder.
        Dim cartella As String = Path.Combine(home, nome)
        If Directory.Exists(cartella) Then Directory.Delete(cartella, True)
        Directory.CreateDirectory(cartella)
        Return cartella
    End Function

    ''' <summary>
    ''' ExecuteScalar returns the first column of the first row; SQLite gives COUNT(*) back as a
    ''' Long, so the assertions compare with 4L and 8L.
    ''' </summary>
    Private Shared Function Righe(ByVal cnn As SQLiteConnection, ByVal sql As String) As Object
        Return New SQLiteCommand(sql, cnn).ExecuteScalar()
    End Function

    <Fact>
    Public Sub SpostaDb_InNuovaCartellaEIndietro_ConservaLeRighe()
        Dim home As String = NuovoUtente()
        Dim vecchia As String = Path.Combine(home, "TelsatixGroup")
        Dim nuova As String = CartellaVuota(home, "archivio nuovo")
        ' CreaTabVetriDe writes four rows into vetri; that count marks the data that must travel
        ' with the file through each move.
        Database.CreaTabVetriDe(ZenvozoIO.connUte)

        ' After the move, percorsoDb points at the new folder. The old folder's percorsoDb.txt
        ' holds that folder on its first line and no longer has a database file. The connection is
        ' left open on the moved data.
        ZenvozoIO.SpostaDb(Path.Combine(nuova, "zenvozoU.db"))
        Assert.Equal(nuova, ZenvozoIO.percorsoDb)
        Assert.Equal(nuova, File.ReadAllLines(Path.Combine(vecchia, "percorsoDb.txt"))(0))
        Assert.False(File.Exists(Path.Combine(vecchia, "telsatixU.db")))
        Assert.Equal(ConnectionState.Open, ZenvozoIO.connUte.State)
        Assert.Equal(4L, Righe(ZenvozoIO.connUte, "SELECT COUNT(*) FROM vetri"))

        ' Moving back empties the new folder in the same way, and the four rows are still
        ' readable.
        ZenvozoIO.SpostaDb(Path.Combine(vecchia, "zenvozoU.db"))
        Assert.False(File.Exists(Path.Combine(nuova, "telsatixU.db")))
        Assert.Equal(4L, Righe(ZenvozoIO.connUte, "SELECT COUNT(*) FROM vetri"))
        ' The next start reads the folder back from percorsoDb.txt.
        Database.ImpostaTelsatixDB()
        Assert.Equal(vecchia, ZenvozoIO.percorsoDb)
        Assert.Equal(4L, Righe(ZenvozoIO.connUte, "SELECT COUNT(*) FROM vetri"))
    End Sub

    <Fact>
    Public Sub ChiudiConnServer_DopoLaPresaInCarico_RestituisceIlDatabase()
        Dim home As String = NuovoUtente()
        ' A ';' in the folder name breaks the connection string, so the first Open fails and
        ' ApriConnTelsatixUte takes the database over into Temp.
        Dim condivisa As String = CartellaVuota(home, "server;dati")
        ' The shared folder needs a real database copy for ApriConnTelsatixUte to take over.
        File.Copy(Path.Combine(home, "TelsatixGroup", "telsatixU.db"), Path.Combine(condivisa, "telsatixU.db"))
        ' The open connection is closed before percorsoDb changes, so the reopen reads from the
        ' shared folder.
        ZenvozoIO.connUte.Close()
        ZenvozoIO.percorsoDb = condivisa
        Database.ApriConnTelsatixUte()
        ' After the takeover, bDatiServer is set and the shared file exists only under the .temp
        ' name, which marks it as taken.
        Assert.True(ZenvozoIO.bDatiServer)
        Assert.False(File.Exists(Path.Combine(condivisa, "telsatixU.db")))
        Assert.True(File.Exists(Path.Combine(condivisa, "telsatixU.temp")))
        ' Rows written here go into the working copy; the final count checks that they reach the
        ' shared folder.
        Database.CreaTabVetriDe(ZenvozoIO.connUte)

        ' The connection is closed before ChiudiConnServer, which hands the database back.
        ZenvozoIO.connUte.Close()
        ZenvozoIO.ChiudiConnServer()
        Assert.False(ZenvozoIO.bDatiServer)
        ' After the hand-back, neither the .temp marker nor the Temp copy remains.
        Assert.False(File.Exists(Path.Combine(condivisa, "telsatixU.temp")))
        Assert.False(File.Exists(Path.Combine(Path.GetTempPath, "telsatixU.db")))
        ' SQLiteConnectionStringBuilder quotes the path, so the ';' in the folder name no longer
        ' breaks the connection string.
        Using cnn As New SQLiteConnection(New SQLiteConnectionStringBuilder With {.DataSource = Path.Combine(condivisa, "telsatixU.db")}.ConnectionString)
            cnn.Open()
            Assert.Equal(4L, Righe(cnn, "SELECT COUNT(*) FROM vetri"))
        End Using
    End Sub

    <Fact>
    Public Sub CreaTabVetriDe_TabellaNuovaEdEsistente()
        ' An in-memory database starts with no vetri table, so the first call creates it.
        Using cnn As New SQLiteConnection("Data Source=:memory:")
            cnn.Open()
            Database.CreaTabVetriDe(cnn)
            Assert.Equal(4L, Righe(cnn, "SELECT COUNT(*) FROM vetri"))
            ' Row 2 stores a thickness of 0.006 and row 4 stores 0.
            Assert.Equal(0.006, Righe(cnn, "SELECT spess FROM vetri WHERE ID=2"))
            Assert.Equal(0.0, Righe(cnn, "SELECT spess FROM vetri WHERE ID=4"))
            ' On an existing table the CREATE fails silently and the four rows come again.
            Database.CreaTabVetriDe(cnn)
            Assert.Equal(8L, Righe(cnn, "SELECT COUNT(*) FROM vetri"))
            ' Two rows with ID 3 show that the table does not keep ID unique.
            Assert.Equal(2L, Righe(cnn, "SELECT COUNT(*) FROM vetri WHERE ID=3"))
        End Using
    End Sub

    <Fact>
    Public Sub MonatGrd_ConESenzaTotale()
        ' bTot serves both as the total flag and as the number of extra rows: 12 for 0, 13 for 1.
        For Each bTot As Byte In {0, 1}
            ' With the new-row placeholder off, Rows.Count counts only the rows that MonatGrd
            ' adds.
            Dim grd As New DataGridView With {.AllowUserToAddRows = False}
            grd.Columns.Add("c", "c")
            Grafica.MonatGrd(grd, bTot)
            Assert.Equal(12 + bTot, grd.Rows.Count)
            Assert.Equal("Januar", grd.Rows(0).HeaderCell.Value)
            Assert.Equal("März", grd.Rows(2).HeaderCell.Value)
            Assert.Equal("Dezember", grd.Rows(11).HeaderCell.Value)
            If bTot = 1 Then
                Assert.Equal("TOTALE", grd.Rows(12).HeaderCell.Value)
                Assert.Equal(Color.LightGray, grd.Rows(12).DefaultCellStyle.BackColor)
            End If
        Next
        ' Monat returns an empty string outside months 1 to 12.
        Assert.Equal("", Grafica.Monat(0))
        Assert.Equal("", Grafica.Monat(13))
    End Sub

    <Fact>
    Public Sub ColTelsatix_CategorieCondiviseESconosciute()
        Assert.Equal(Color.FromArgb(128, 64, 0), Grafica.ColTelsatix("HLZ"))
        ' HLZ and LEG share one colour.
        Assert.Equal(Grafica.ColTelsatix("LEG"), Grafica.ColTelsatix("HLZ"))
        Assert.Equal(Grafica.Blue, Grafica.ColTelsatix("ISO"))
        ' The lookup is case-sensitive: lower-case "iso" gets Color.Empty.
        Assert.Equal(Color.Empty, Grafica.ColTelsatix("iso"))
    End Sub

    ''' <summary>
    ''' The layer numbers follow the orientation drawn: a wall stored upright (Orient 0) and drawn
    ''' across (orient 1) has them under its layers, none in the right margin, where its own
    ''' orientation puts them.
    ''' </summary>
    <Fact>
    Public Sub GrafTelsatix_NumeriNellOrientamentoDisegnato()
        Dim par As New ClsParete With {.Orient = 0}
        par.materiali.Add(New ClsMateriale With {.cat = "LEG", .Spess = 0.1})
        par.materiali.Add(New ClsMateriale With {.cat = "ISO", .Spess = 0.1})
        ' Each call draws the two-layer wall into a new 200×200 box. It reports whether any pixel
        ' in columns 182 to 199 is darker than brightness 0.5, which means something is written in
        ' the right margin.
        Dim margineScritto = Function(orient As Integer) As Boolean
                                 Dim pic As New PictureBox With {.Width = 200, .Height = 200}
                                 Grafica.GrafTelsatix(pic, par, 10, 20, 10, 20, 1, "", 0, 0, orient)
                                 Dim bm As Bitmap = pic.Image
                                 Return Enumerable.Range(182, 18).Any(Function(x) Enumerable.Range(0, 200).Any(Function(y) bm.GetPixel(x, y).GetBrightness < 0.5))
                             End Function
        ' With orient 100 the margin has marks; with orient 1 it has none.
        Assert.True(margineScritto(100))
        Assert.False(margineScritto(1))
    End Sub

    <Fact>
    Public Sub AiutoEInformazioni_ManualiEFinestraAbout()
        NuovoUtente()
        For Each pdf As String In {"ManualeEcho8.pdf", "MetodiCalcoloEcho71.pdf"}
            ' Each manual must begin with the PDF header "%PDF-".
            Assert.StartsWith("%PDF-", File.ReadAllText(Path.Combine(ZenvozoIO.percorsoAppl, "MANUALE", pdf)))
        Next
        Dim principale As New FrmMainEcho
        ConMessaggi(Sub()
                        principale.Show()
                        Application.DoEvents()
                    End Sub)
        Dim testi As New List(Of String)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim f As frmAbout = WELTAVAN.My.MyProject.Forms.frmAbout
                               If Not f.Visible Then Return
                               t.Stop()
                               testi.AddRange({f.Text, f.lblTitolo.Text, f.lblCopyright.Text})
                               f.btnOK.PerformClick()
                           End Sub
        t.Start()
        principale.AboutToolStripMenuItem.PerformClick()
        ' Stops the timer even if the form never showed, so it cannot act on later tests.
        t.Stop()
        principale.Hide()
        Assert.Equal({"Informazioni su WELTAVAN", "WELTAVAN 7", "Copyright © Progetto WELTAVAN"}, testi)
    End Sub

End Class
