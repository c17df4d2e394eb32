Imports System.IO
Imports System.Text.RegularExpressions
Imports MigraDoc.Rendering
Imports MigraDoc.RtfRendering
Imports it.zenvozo.base
Imports WELTAVAN
Imports WELTAVAN.My.MyProject

''' <summary>Reports: each report kind built, laid out in the preview and exported to PDF and RTF.</summary>
Public Class RelazioniTest

    ''' <summary>Exports the preview's document as the PDF and RTF buttons do; returns the PDF's text and the RTF.</summary>
    Private Shared Function Esporta(ByVal frm As FrmRTFrep, ByVal nome As String) As String()
        Dim cartella As String = Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "relazioni")
        Directory.CreateDirectory(cartella)
        Dim rtf As String = Path.Combine(cartella, nome & ".rtf")
        Dim pdf As String = Path.Combine(cartella, nome & ".pdf")
        Dim ren As New RtfDocumentRenderer
        ren.Render(frm.view.Document, rtf, "")
        Dim pdfren As New PdfDocumentRenderer()
        pdfren.Document = frm.view.Document
        pdfren.RenderDocument()
        pdfren.PdfDocument.Save(pdf)
        Dim p As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim testo As String = p.StandardOutput.ReadToEnd
        p.WaitForExit()
        ' MigraDoc writes "Image '...' not found" where a picture it adds is missing.
        Assert.DoesNotContain("not found", testo)
        Return {testo, File.ReadAllText(rtf)}
    End Function

    ''' <summary>A field-test sample of Ch measures from 50 dB up, as FrmCampione fills it.</summary>
    Private Shared Function Campione(ByVal ch As Integer) As ClsCampione
        Prog = New ClsUnitaImm(2)
        Dim camp As New ClsCampione(0)
        camp.descr = "Pareti del vano scala"
        camp.Mh = ch
        camp.Ch = ch
        For i As Integer = 1 To ch
            camp.X(i) = 50 + i / 2
        Next
        Return camp
    End Function

    <Fact>
    Public Sub CreaDocCamp_RelazioneDelCampione()
        NuovoUtente()
        Forms.FrmRTFrep.CreaDocCamp(Campione(2))
        Dim t As String() = Esporta(Forms.FrmRTFrep, "campione")
        Assert.Equal(1, Forms.FrmRTFrep.view.PageCount)
        For Each testo As String In t
            Assert.Contains("Pareti del vano scala", testo)
            Assert.Contains("50.5", testo)
        Next
        ' The arithmetic mean of 50.5 and 51 dB.
        Assert.Matches("Media aritmetica\s+50.8 dB", t(0))
    End Sub

    <Fact>
    Public Sub Anteprima_PagineEntroIlDocumento()
        NuovoUtente()
        Dim frm As FrmRTFrep = Forms.FrmRTFrep
        frm.CreaDocCamp(Campione(100))
        Dim pagine As Integer = frm.view.PageCount
        Assert.True(pagine > 1)
        Assert.Equal("/ " & pagine, frm.lblPagTot.Text)
        Assert.Equal("1", frm.txtPag.Text)
        frm.view.PrevPage()
        Assert.Equal(1, frm.view.Page)
        frm.txtPag.Text = (pagine + 5).ToString
        Assert.Equal(pagine.ToString, frm.txtPag.Text)
        Assert.Equal(pagine, frm.view.Page)
        frm.view.NextPage()
        Assert.Equal(pagine, frm.view.Page)
        frm.txtPag.Text = "0"
        Assert.Equal(1, frm.view.Page)
        Dim t As String() = Esporta(frm, "pagine")
        Assert.Equal(pagine, Regex.Matches(t(0), "Calcoli eseguiti con il software").Count)
    End Sub

    ''' <summary>A wall of two layers: 20 cm of brick at 900 kg/m³ (180 kg/m²) and 5 cm of mortar at 1800 (90 kg/m²).</summary>
    Private Shared Function Muro(ByVal descr As String, ByVal rw As Double) As ClsParete
        Dim par As New ClsParete("TPU") With {.descr = descr}
        par.materiali.Add(New ClsMateriale With {.cat = "MUR", .descr = "Laterizio forato", .Spess = 0.2, .Rho = 900})
        par.materiali.Add(New ClsMateriale With {.cat = "MUR", .descr = "Malta di calce", .Spess = 0.05, .Rho = 1800})
        par.CalcTot()
        par.Area(0) = 10
        par.acu.Rw = rw
        Return par
    End Function

    <Fact>
    Public Sub CreaDocPar_ElementoConLaSuaStratigrafia()
        NuovoUtente()
        File.Delete(Path.Combine(My.Computer.FileSystem.SpecialDirectories.Temp, "WELTAVAN 7", "graf0-0.png"))
        Forms.FrmRTFrep.CreaDocPar(Muro("Muro di tamponamento", 51))
        Dim t As String() = Esporta(Forms.FrmRTFrep, "elemento")
        For Each testo As String In t
            Assert.Contains("Struttura: Muro di tamponamento", testo)
            Assert.Contains("Laterizio forato", testo)
            Assert.Contains("51.0", testo)
        Next
        ' 20 + 5 cm; 180 + 90 kg/m².
        Assert.Matches("Spessore totale\s+25.0\s+cm", t(0))
        Assert.Matches("Massa superficiale\s+270.0\s+kg/m²", t(0))
        ' The layer drawing, saved to the temp folder, is in the PDF.
        Assert.True(File.Exists(Path.Combine(My.Computer.FileSystem.SpecialDirectories.Temp, "WELTAVAN 7", "graf0-0.png")))
        ' A catalogue element's picture comes from the resources, reduced to 5 cm (modGraf.RidImg).
        Forms.FrmRTFrep.CreaDocPar(New ClsParete("TPS") With {.descr = "Laterizio forato", .file = "AME1"})
        Assert.Contains("Struttura: Laterizio forato", Esporta(Forms.FrmRTFrep, "catalogo")(0))
    End Sub

    ''' <summary>A partition (CalcoliTest's junctions) whose separating wall is Muro, flanked by eight walls.</summary>
    Private Shared Function Divisorio() As ClsDivisorio
        Dim div As New ClsDivisorio(2) With {.descr = "Parete tra gli alloggi", .Mui = 1, .DestUso = 1, .Vol = 45}
        div.par(0) = Muro("Parete divisoria", 50)
        For i As Integer = 1 To 8
            div.par(i) = New ClsParete("TPU") With {.descr = "Parete laterale", .MassaSup = 300}
            div.par(i).acu.Rw = 53
        Next
        For i As Integer = 1 To 4
            div.giunto(i).Lungh = If(i Mod 2 = 1, 2.5, 4)
            div.giunto(i).Tipo = If(i Mod 2 = 1, 2, 1)
        Next
        div.CalcIndice()
        Return div
    End Function

    <Fact>
    Public Sub CreaDocDiv_StratigrafieSoloSeRichieste()
        NuovoUtente()
        Prog = New ClsUnitaImm(1) With {.DestUso = 1}
        Dim div As ClsDivisorio = Divisorio()
        Forms.FrmRTFrep.CreaDocDiv(div, 0)
        Dim senza As String() = Esporta(Forms.FrmRTFrep, "divisorio")
        Forms.FrmRTFrep.CreaDocDiv(div, 2)
        Dim con As String() = Esporta(Forms.FrmRTFrep, "divisorio2")
        For i As Integer = 0 To 1
            Assert.Contains("Parete tra gli alloggi", senza(i))
            Assert.DoesNotContain("Laterizio forato", senza(i))
            Assert.Contains("Struttura: Parete divisoria", con(i))
            Assert.Contains("Laterizio forato", con(i))
        Next
        ' Side 1 is a T junction: the paths of side 1 name it.
        Assert.Matches("1-5\s+Collegamento rigido a T", senza(0))
        Assert.Matches("R'w\s+48.3 dB", senza(0))
    End Sub

    ''' <summary>A project of residences with one calculation of each kind the summary lists.</summary>
    Private Shared Sub Progetto()
        Prog = New ClsUnitaImm(1) With {.descr = "Villa Rossi", .DestUso = 1, .Bclass = 0}
        Dim facc As New ClsFacciata With {.descr = "Fronte sud", .Mui = 1, .Vol = 60, .IndForma = 3, .IndH = 2, .IndAlpha = 1, .DestUso = 1}
        facc.elementi.Add(Muro("Muro di facciata", 55))
        facc.CalcIndice()
        Prog.calcoli(1).Add(facc)
        Prog.calcoli(2).Add(Divisorio())
        Dim calp As New ClsCalpestio(0) With {.descr = "Solaio camere", .Mui = 1, .DestUso = 1}
        calp.par(0) = Muro("Solaio in laterocemento", 55)
        calp.par(0).acu.Lnw = 78
        calp.CalcIndice()
        Prog.calcoli(3).Add(calp)
        Prog.calcoli(4).Add(New ClsImpianto With {.descr = "Caldaia", .Li = 31.5, .Mui = 1})
        Dim amb As New ClsAssorb With {.descr = "Aula", .Mui = 1, .Vol = 100, .Tipo = 1, .DestUso = 5, .TipoScuola = 1}
        Dim sup As New ClsElemAssorb With {.descr = "Pareti", .Area = 40}
        For i As Integer = 0 To 5
            sup.Aass(i) = 0.2
        Next
        amb.elemAss.Add(sup)
        amb.CalcIndice()
        Prog.calcoli(9).Add(amb)
    End Sub

    <Fact>
    Public Sub CreaDocClass_SinteticaConDettaglioCalcoliEStratigrafie()
        NuovoUtente()
        Progetto()
        Dim t(2)() As String
        For d As Byte = 0 To 2
            Forms.FrmRTFrep.CreaDocClass(d)
            t(d) = Esporta(Forms.FrmRTFrep, "classe" & d)
            For Each testo As String In t(d)
                Assert.Contains("Villa Rossi", testo)
                Assert.Equal(d = 2, testo.Contains("Laterizio forato"))
            Next
            Assert.Equal(d > 0, t(d)(0).Contains("CALCOLO DEL TEMPO DI RIVERBERAZIONE"))
        Next
        ' Façade 55 + DLfs 2 + 10 lg(60 / (6 · 0.5 · 10)) = 60.0; floor with no flanking paths 78;
        ' T60 0.16 · 100 / (0.2 · 40) = 2.0 s.
        Assert.Matches("Fronte sud\s+1\s+60.0", t(0)(0))
        Assert.Matches("Parete tra gli alloggi\s+1\s+48.3", t(0)(0))
        Assert.Matches("Solaio camere\s+1\s+78.0", t(0)(0))
        Assert.Matches("Caldaia\s+1\s+31.5", t(0)(0))
        Assert.Matches("Aula\s+1\s+2.0", t(0)(0))
        Assert.Matches("T60 medio \(250 Hz - 2000 Hz\)\s+2.00 s", t(1)(0))
    End Sub

    ''' <summary>
    ''' A school's façade (limit 48) of a 10 m² wall, Rw 55, with a 2 m² window to come (FrmFacciata's
    ''' area of the window): its minimum Rw, -10 lg(12·(10^-4.378 - 10·10^-5.5/12)/2) = 36.3, is in dB.
    ''' </summary>
    <Fact>
    Public Sub CreaDocFacc_RwMinimoDelSerramentoInDecibel()
        NuovoUtente()
        Dim facc As New ClsFacciata With {.descr = "Fronte nord", .Mui = 1, .Vol = 60, .IndForma = 3, .IndH = 2, .IndAlpha = 1, .DestUso = 5}
        facc.elementi.Add(Muro("Muro di facciata", 55))
        facc.CalcIndice()
        facc.AreaF = 2
        Forms.FrmRTFrep.CreaDocFacc(facc, 0)
        Assert.Matches("Rw minimo\s+36.3 dB", Esporta(Forms.FrmRTFrep, "facciata")(0))
    End Sub

    ''' <summary>
    ''' FrmDivInt's Relazione button, before the Risultati tab is opened, reports the index of the data
    ''' typed in: wall 280 kg/m², Rw 53, 11 m²; flanking walls 300 kg/m² Rw 50 and floors 280 kg/m²
    ''' Rw 48; junctions 2.7/4/2.7/4 m give R'w 43.8 dB, as the Risultati tab shows.
    ''' </summary>
    <Fact>
    Public Sub RelazioneDelDivisorio_IndiceDeiDatiInseriti()
        NuovoUtente()
        Dim m As FrmMainEcho = Forms.FrmMainEcho
        ConMessaggi(Sub()
                        m.Show()
                        m.RwParetiToolStripMenuItem.PerformClick()
                    End Sub)
        Dim f As FrmDivInt = Forms.FrmDivInt
        f.txtArea.Text = "11"
        For riga As Integer = 0 To 9
            If riga = 1 Then Continue For
            Scrivi(f.GrdElem, riga, 3, If(riga = 0, "280", If(riga Mod 2 = 0, "300", "280")))
            Scrivi(f.GrdElem, riga, 5, If(riga = 0, "53", If(riga Mod 2 = 0, "50", "48")))
        Next
        f.tabDivInt.SelectedIndex = 1
        For lato As Integer = 0 To 3
            Scrivi(f.GrdLati, lato, 3, If(lato Mod 2 = 0, "2.7", "4"))
        Next
        Dim testo As String = ""
        Guida(Of FrmRTFrep)(Sub() f.btnRelC.PerformClick(),
                            Sub(d)
                                testo = Esporta(d, "relazione-divisorio")(0)
                                d.Close()
                            End Sub)
        Assert.Matches("R'w\s+43.8 dB", testo)
        f.Close()             ' the next user of FrmDivInt starts on its first tab
        m.Hide()
    End Sub

End Class
