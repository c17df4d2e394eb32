Imports System.IO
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

    <Fact>
    Public Sub CreaDocCamp_RelazioneDelCampione()
        NuovoUtente()
        Prog = New ClsUnitaImm(2)
        Dim camp As New ClsCampione(0)
        camp.descr = "Pareti del vano scala"
        camp.Mh = 4
        camp.Ch = 2
        camp.X(1) = 51.5
        camp.X(2) = 53
        Forms.FrmRTFrep.CreaDocCamp(camp)
        Dim t As String() = Esporta(Forms.FrmRTFrep)
        File.WriteAllText("/tmp/i7/camp.txt", t(0))
        File.WriteAllText("/tmp/i7/camp.rtf", t(1))
        Assert.Contains("Pareti del vano scala", t(0))
        Assert.Equal(1, Forms.FrmRTFrep.view.PageCount)
    End Sub

End Class
