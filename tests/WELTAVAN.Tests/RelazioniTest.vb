Imports System.IO
Imports System.Text.RegularExpressions
Imports MigraDoc.Rendering
Imports MigraDoc.RtfRendering
Imports WELTAVAN
Imports WELTAVAN.My.MyProject

''' <summary>Job 12, Reports: each report kind built, laid out in the preview and exported to PDF and RTF.</summary>
Public Class RelazioniTest

    ''' <summary>Exports the preview's document as the PDF and RTF buttons do; returns the PDF's text and the RTF.</summary>
    Private Shared Function Esporta(ByVal frm As FrmRTFrep) As String()
        Dim cartella As String = Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "relazioni")
        Directory.CreateDirectory(cartella)
        Dim rtf As String = Path.Combine(cartella, "rel.rtf")
        Dim pdf As String = Path.Combine(cartella, "rel.pdf")
        Dim ren As New RtfDocumentRenderer
        ren.Render(frm.view.Document, rtf, "")
        Dim pdfren As New PdfDocumentRenderer()
        pdfren.Document = frm.view.Document
        pdfren.RenderDocument()
        pdfren.PdfDocument.Save(pdf)
        Dim p As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim testo As String = p.StandardOutput.ReadToEnd
        p.WaitForExit()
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
        Dim t As String() = Esporta(Forms.FrmRTFrep)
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
        Dim t As String() = Esporta(frm)
        Assert.Equal(pagine, Regex.Matches(t(0), "Calcoli eseguiti con il software").Count)
    End Sub

End Class
