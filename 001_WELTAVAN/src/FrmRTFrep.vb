' Builds acoustic calculation reports as MigraDoc documents, previews them on the form, and saves
' them as RTF or PDF or prints them. Each public CreaDoc method makes a new Document, sets CMYK
' colour and the styles through ImpostaDoc, fills sections with the Scrivi writers, and ends with
' MostraDoc. The writers read the object passed in and, in some cases, the shared Prog data.
' MostraDoc must come last: it adds page setup, header and footer only to sections that already
' exist, then loads the preview from the document's DDL text and stores the page count in pagTot.
' The buttons then act on the document held by the preview.
Imports MigraDoc.DocumentObjectModel
Imports MigraDoc.DocumentObjectModel.Tables
Imports MigraDoc.Rendering
Imports MigraDoc.RtfRendering
Imports PdfSharp.Pdf

Public Class FrmRTFrep
    ''' <summary>
    ''' Preview control placed inside pnlView. MostraDoc loads it with a document. The navigation,
    ''' zoom, save and print handlers all read it or move it, so every one of them works on whatever
    ''' document was loaded last.
    ''' </summary>
    Public view As New MigraDoc.Rendering.Forms.DocumentPreview
    ''' <summary>
    ''' Number of the last page, found by MostraDoc when it jumps to the end of the document.
    ''' TxtPag_TextChanged uses it as the upper bound for typed page numbers. It stays 0 until a
    ''' CreaDoc method has shown a document.
    ''' </summary>
    Private pagTot As Integer

    ''' <summary>PDFsharp 6 lays text out only with a font resolver: set once, before any report.</summary>
    Shared Sub New()
        PdfSharp.Fonts.GlobalFontSettings.FontResolver = New PdfSharp.Snippets.Font.FailsafeFontResolver
    End Sub

    ''' <summary>
    ''' Sets up the form and places the preview inside pnlView. No document is loaded here, so the
    ''' preview stays empty until one of the CreaDoc methods runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        ' The form opens as a window of its own: most callers show it with ShowDialog, which an MDI
        ' child of FrmMainEcho refuses (InvalidOperationException).
        Call it.zenvozo.base.ZenvozoForm.ColForm(Me, My.Resources.dalsanix, ApplCol)

        ' These four navigation buttons are set to white after the ColForm call, so any colour
        ' that call may give them is replaced by white.
        btnBack.BackColor = System.Drawing.Color.White
        btnFirst.BackColor = System.Drawing.Color.White
        btnLast.BackColor = System.Drawing.Color.White
        btnNext.BackColor = System.Drawing.Color.White

        ' The preview starts at the size of the panel. Because it is anchored on all four sides,
        ' it then grows and shrinks with the panel when the form is resized. The Anchor flags are
        ' distinct bits, so adding them gives the same value as combining them with Or.
        view.Height = pnlView.Height
        view.Width = pnlView.Width
        view.Anchor = AnchorStyles.Left + AnchorStyles.Top + AnchorStyles.Right + AnchorStyles.Bottom

        pnlView.Controls.Add(view)

    End Sub

    ''' <summary>
    ''' Builds the full project report from the shared Prog data. It always writes a summary section
    ''' with the requirement blocks. When bDett is above 0 it adds further sections with each
    ''' calculation, and bDett 2 also makes the facade, partition and footfall writers list the
    ''' build-up of every structural element.
    ''' </summary>
    Public Sub CreaDocClass(ByVal bDett As Byte)
        Dim doc As New Document

        ' ImpostaDoc sets colour mode and styles once for the whole document. ScriviClass may add
        ' many sections, and MostraDoc then gives each of them the same margins, header and
        ' footer.
        ImpostaDoc(doc)
        ScriviClass(doc, bDett)

        MostraDoc(doc)
    End Sub

    ''' <summary>
    ''' Report for a single wall or floor build-up. Both chart numbers are 0, so its chart is
    ''' written to graf0-0.png in the temp folder that ScriviPar uses.
    ''' </summary>
    Public Sub CreaDocPar(ByRef parete As it.zenvozo.base.ClsParete)
        Dim doc As New Document

        ImpostaDoc(doc)

        Dim seq As Section = doc.AddSection
        ScriviPar(seq, parete, 0, 0)

        MostraDoc(doc)
    End Sub

    ''' <summary>
    ''' Finishes a built document and shows it. Headers and footers are added here rather than in
    ''' ImpostaDoc because DefinisciPieDiPagina loops over the sections that exist at the moment it
    ''' is called; a section added afterwards would get no margins, header or footer.
    ''' </summary>
    Private Sub MostraDoc(ByVal doc As Document)
        DefinisciPieDiPagina(doc)

        ' The document goes to the preview as DDL, MigraDoc's text form of a document. The save
        ' and print handlers later work on view.Document and view.Renderer, which belong to the
        ' preview.
        Dim ddl As String = MigraDoc.DocumentObjectModel.IO.DdlWriter.WriteToString(doc)
        view.Ddl = ddl
        view.Zoom = MigraDoc.Rendering.Forms.Zoom.BestFit
        ' The page count is found by jumping to the last page and reading its number. For a 7-page
        ' report pagTot becomes 7 and the label shows "/ 7". The preview then returns to page 1,
        ' and the page box is set to match.
        view.LastPage()
        pagTot = view.Page
        lblPagTot.Text = "/ " & pagTot
        view.FirstPage()
        txtPag.Text = view.Page.ToString
    End Sub

    ''' <summary>
    ''' First step shared by every CreaDoc method. UseCmykColor makes colours be written as CMYK,
    ''' which matches the CMYK colour given to the header and footer rules in DefinisciPieDiPagina.
    ''' </summary>
    Private Sub ImpostaDoc(ByVal doc As Document)
        doc.UseCmykColor = True
        DefinisciStili(doc)
    End Sub

    ''' <summary>
    ''' Writes the project summary into a new first section: a title that depends on Prog.Bclass and
    ''' Prog.TipoCalc, an identification table, one requirement block for each non-empty calculation
    ''' list, and the class table when Bclass is 1. With bDett above 0 it then adds detail sections.
    ''' ScriviReq writes into doc.LastSection, so every requirement block must be written before any
    ''' detail section is added.
    ''' </summary>
    Private Sub ScriviClass(ByVal doc As Document, ByVal bDett As Byte)
        Dim sezione As Section = doc.AddSection
        Dim ch As Paragraph
        Dim testo As FormattedText
        ' When Bclass is False the report uses the limit-check title. Otherwise it uses the
        ' classification title with a second line: "da progetto" when TipoCalc is 1 and "da
        ' collaudo" for any other value.
        If Prog.Bclass = False Then
            ch = sezione.AddParagraph("Requisiti acustici passivi secondo DPCM 5-12-97", "Heading1")
        Else
            ch = sezione.AddParagraph("Classificazione acustica secondo UNI 11367", "Heading1")
            ch.AddLineBreak()
            If Prog.TipoCalc = 1 Then
                ch.AddText("da progetto")
                ' An empty paragraph separates the title from the bold, justified warning that
                ' follows. The warning appears only for classification that comes from design
                ' calculations.
                sezione.AddParagraph()
                ch = sezione.AddParagraph
                ch.Format.Alignment = ParagraphAlignment.Justify
                ch.Format.Font.Bold = True
                ch.AddText("ATTENZIONE. La classificazione acustica di una unità immobiliare si basa su risultati di misure in opera. ")
                ch.AddText("Pertanto un certificato di classificazione ricavato da calcoli previsionali è un utile strumento per definire quali tecnologie costruttive adottare nell’edificio ma non ha validità.")
                ch.AddLineBreak()
                ch.AddText("Questo certificato, ottenuto da calcoli previsionali e non da rilevazioni fonometriche, non tiene in considerazione i coefficienti correttivi inerenti l’incertezza di misura in opera.")

            Else
                ch.AddText("da collaudo")
            End If
        End If

        sezione.AddParagraph()

        ' Two-column identification table with a 5 cm bold label column and a 10 cm value column.
        ' No border width is set on it, unlike the requirement and class tables.
        Dim tabella As Table = sezione.AddTable()
        Dim colonna As MigraDoc.DocumentObjectModel.Tables.Column = tabella.AddColumn("5cm")
        colonna.Format.Font.Bold = True
        tabella.AddColumn("10cm")
        Dim riga As Row = tabella.AddRow()
        riga(0).AddParagraph("Unità immobiliare")
        riga(1).AddParagraph(Prog.descr)
        riga = tabella.AddRow()
        riga(0).AddParagraph("Destinazione d'uso")
        riga(1).AddParagraph(SdestUso(Prog.DestUso))

        ' Only test-based reports (TipoCalc 2) state how the elements were measured. With Bfiducia
        ' 0 the text says every element was measured. Otherwise the confidence level is 45 + 5 ×
        ' Bfiducia, so Bfiducia 1 prints 50% and Bfiducia 9 prints 90%.
        If Prog.TipoCalc = 2 Then
            riga = tabella.AddRow()
            riga(0).AddParagraph("Modalità di misurazione")
            Dim Smis As String = "Misurazione di tutti gli elementi"
            If Prog.Bfiducia > 0 Then Smis = "Campionamento con livello di fiducia " & 45 + 5 * Prog.Bfiducia & "%"
            riga(1).AddParagraph(Smis)
        End If
        sezione.AddParagraph()

        'requisiti
        For i As Integer = 1 To 2
            If Prog.calcoli(i).count > 0 Then ScriviReq(doc, i)
        Next
        If Prog.calcoli(0).Count > 0 Then ScriviReq(doc, 0)
        For i As Integer = 3 To 5
            If Prog.calcoli(i).count > 0 Then ScriviReq(doc, i)
        Next
        ' Lists 6, 8 and 7 hold partitions between rooms of the same unit and are written only for
        ' destination code 2. They come in that order, which puts both separation blocks before
        ' the footfall block.
        If Prog.DestUso = 2 Then 'partizioni verticali ed orizzontali interne UI
            If Prog.calcoli(6).Count > 0 Then ScriviReq(doc, 6)
            If Prog.calcoli(8).Count > 0 Then ScriviReq(doc, 8)
            If Prog.calcoli(7).Count > 0 Then ScriviReq(doc, 7)
        End If
        ' The reverberation block (list 9) appears only in the limit-check report; the
        ' classification report leaves it out.
        If Prog.Bclass = 0 Then

            If Prog.calcoli(9).Count > 0 Then ScriviReq(doc, 9)
        End If
        sezione.AddParagraph()

        'classificazione
        If Prog.Bclass = 1 Then
            sezione.AddParagraph("Classificazione", "Heading2")
            tabella = sezione.AddTable()
            tabella.Borders.Width = 1
            tabella.Format.Alignment = ParagraphAlignment.Center
            colonna = tabella.AddColumn("3cm")
            colonna.Shading.Color = Colors.LightGray
            colonna.Format.Font.Bold = True
            For j = 1 To 5
                tabella.AddColumn("2cm")
            Next
            If Prog.DestUso = 2 Then
                For j = 1 To 2
                    tabella.AddColumn("2cm")
                Next
            End If
            tabella.AddColumn("2cm")
            riga = tabella.AddRow()
            riga.Shading.Color = Colors.LightGray
            riga.Format.Font.Bold = True
            ' Each header symbol is a base letter plus a subscripted run. Columns 1 to 5 match
            ' Prog.Req and Prog.Classe indexes 1 to 5, and for destination 2 columns 6 and 7 match
            ' indexes 6 and 7. The value and class loops below rely on this column order.
            ch = riga(1).AddParagraph("D")
            testo = ch.AddFormattedText("2m,nT,w")
            testo.Subscript = True
            ch = riga(2).AddParagraph("R'")
            testo = ch.AddFormattedText("w")
            testo.Subscript = True
            ch = riga(3).AddParagraph("L'")
            testo = ch.AddFormattedText("n,w")
            testo.Subscript = True
            ch = riga(4).AddParagraph("L")
            testo = ch.AddFormattedText("ic")
            testo.Subscript = True
            ch = riga(5).AddParagraph("L")
            testo = ch.AddFormattedText("id")
            testo.Subscript = True
            If Prog.DestUso = 2 Then
                ch = riga(6).AddParagraph("D")
                testo = ch.AddFormattedText("nT,w")
                testo.Subscript = True
                testo = ch.AddFormattedText("tra ambienti della stessa UI")
                testo.Font.Size = 8
                ch = riga(7).AddParagraph("L'")
                testo = ch.AddFormattedText("n,w")
                testo.Subscript = True
                testo = ch.AddFormattedText("tra ambienti della stessa UI")
                testo.Font.Size = 8
            End If
            ' The global-class cell is the last column of the header row and spans two rows, the
            ' symbol row and the index row. Row 1 therefore writes nothing in that column, and row
            ' 2 puts the global class directly under the merged cell.
            Dim cella As Cell = riga(tabella.Columns.Count - 1)
            cella.MergeDown = 1
            cella.AddParagraph("Classe globale")

            riga = tabella.AddRow()
            riga(0).AddParagraph("Indice [dB]")
            For j = 1 To 5
                ' A requirement value of 0 is printed as "-" instead of a number, so an index with
                ' no result shows a dash in its column.
                If Prog.Req(j) = 0 Then
                    riga(j).AddParagraph("-")
                Else
                    riga(j).AddParagraph(Format(Prog.Req(j), ""))
                End If
            Next
            If Prog.DestUso = 2 Then
                For j = 6 To 7
                    If Prog.Req(j) = 0 Then
                        riga(j).AddParagraph("-")
                    Else
                        riga(j).AddParagraph(Format(Prog.Req(j), ""))
                    End If
                Next
            End If

            riga = tabella.AddRow()
            riga(0).AddParagraph("Classe")
            ' A class is written for every index column, including columns whose value was printed
            ' as "-". Sclasse gives the text shown for each class code.
            For j = 1 To 5
                riga(j).AddParagraph(Sclasse(Prog.Classe(j)))
            Next
            If Prog.DestUso = 2 Then
                For j = 6 To 7
                    riga(j).AddParagraph(Sclasse(Prog.Classe(j)))
                Next
            End If
            cella = riga(tabella.Columns.Count - 1)
            cella.Format.Font.Bold = True
            cella.AddParagraph(Sclasse(Prog.ClasseGl))

            ' With sampling, a final row spanning the whole table states the confidence level. It
            ' uses the same 45 + 5 × Bfiducia rule, but a result of 100 is printed as 99.
            ' MergeRight is the column count minus one (6 for the 7-column table, 8 for the
            ' 9-column one), so the note covers every column.
            If Prog.Bfiducia > 0 Then
                Dim liv As Integer = 45 + 5 * Prog.Bfiducia
                If liv = 100 Then liv = 99
                Dim ilimite As Integer = 6
                If Prog.DestUso = 2 Then ilimite = 8
                riga = tabella.AddRow()
                cella = riga(0)
                cella.MergeRight = ilimite
                cella.Format.Font.Bold = True
                cella.AddParagraph("Calcolo della classe utilizzando tecniche di campionamento con livello di fiducia " & liv & " %")

            End If
        End If

        ' Running element number. In the test-based branch it restarts for each list and only
        ' numbers the "Elemento" bars. In the calculation branch it keeps counting across all
        ' lists, so each calculation passes a distinct nrCalc to its writer and the temp chart
        ' files named after it stay apart.
        Dim cl As Integer

        If bDett > 0 Then
            ' Test-based reports get one section for each non-empty list, in the same order as the
            ' summary. Each section is titled by NomeIndice and holds, for each sample, a grey
            ' "Elemento n" bar followed by a ScriviCamp block.
            If Prog.TipoCalc = 2 Then
                For i = 1 To 2
                    If Prog.calcoli(i).count > 0 Then
                        Dim sez As Section = doc.AddSection
                        cl = 0
                        sez.AddParagraph(NomeIndice(i), "Heading2")
                        ' Each sample is preceded by an empty paragraph for spacing. The
                        ' full-width bar is a one-column 17 cm table with top and bottom rules,
                        ' and ScriviCamp then writes the sample's own tables below it.
                        For Each camp In Prog.calcoli(i)

                            sez.AddParagraph()
                            cl += 1
                            tabella = sez.AddTable
                            tabella.AddColumn("17cm")
                            tabella.Borders.Top.Width = 1
                            tabella.Borders.Bottom.Width = 1
                            riga = tabella.AddRow
                            riga.Shading.Color = Colors.LightGray
                            riga(0).AddParagraph("Elemento " & cl)

                            ScriviCamp(sez, camp)

                        Next
                    End If
                Next

                ' List 0 comes after lists 1 and 2 here as well, so the detail pages follow the
                ' same order as the summary.
                If Prog.calcoli(0).count > 0 Then
                    Dim sez As Section = doc.AddSection
                    cl = 0
                    sez.AddParagraph(NomeIndice(0), "Heading2")
                    For Each camp In Prog.calcoli(0)

                        sez.AddParagraph()
                        cl += 1
                        tabella = sez.AddTable
                        tabella.AddColumn("17cm")
                        tabella.Borders.Top.Width = 1
                        tabella.Borders.Bottom.Width = 1
                        riga = tabella.AddRow
                        riga.Shading.Color = Colors.LightGray
                        riga(0).AddParagraph("Elemento " & cl)

                        ScriviCamp(sez, camp)

                    Next
                End If

                For i = 3 To 5
                    If Prog.calcoli(i).count > 0 Then
                        Dim sez As Section = doc.AddSection
                        cl = 0
                        sez.AddParagraph(NomeIndice(i), "Heading2")
                        For Each camp In Prog.calcoli(i)

                            sez.AddParagraph()

                            cl += 1
                            tabella = sez.AddTable
                            tabella.AddColumn("17cm")
                            tabella.Borders.Top.Width = 1
                            tabella.Borders.Bottom.Width = 1
                            riga = tabella.AddRow
                            riga.Shading.Color = Colors.LightGray
                            riga(0).AddParagraph("Elemento " & cl)

                            ScriviCamp(sez, camp)

                        Next
                    End If
                Next

                ' Same-unit lists are added only for destination 2, again in the order 6, 8, 7, as
                ' in the summary.
                If Prog.DestUso = 2 Then
                    If Prog.calcoli(6).Count > 0 Then
                        Dim sez As Section = doc.AddSection
                        cl = 0
                        sez.AddParagraph(NomeIndice(6), "Heading2")
                        For Each camp In Prog.calcoli(6)

                            sez.AddParagraph()

                            cl += 1
                            tabella = sez.AddTable
                            tabella.AddColumn("17cm")
                            tabella.Borders.Top.Width = 1
                            tabella.Borders.Bottom.Width = 1
                            riga = tabella.AddRow
                            riga.Shading.Color = Colors.LightGray
                            riga(0).AddParagraph("Elemento " & cl)

                            ScriviCamp(sez, camp)

                        Next
                    End If
                    If Prog.calcoli(8).Count > 0 Then
                        Dim sez As Section = doc.AddSection
                        cl = 0
                        sez.AddParagraph(NomeIndice(8), "Heading2")
                        For Each camp In Prog.calcoli(8)

                            sez.AddParagraph()

                            cl += 1
                            tabella = sez.AddTable
                            tabella.AddColumn("17cm")
                            tabella.Borders.Top.Width = 1
                            tabella.Borders.Bottom.Width = 1
                            riga = tabella.AddRow
                            riga.Shading.Color = Colors.LightGray
                            riga(0).AddParagraph("Elemento " & cl)

                            ScriviCamp(sez, camp)

                        Next
                    End If
                    If Prog.calcoli(7).Count > 0 Then
                        Dim sez As Section = doc.AddSection
                        cl = 0
                        sez.AddParagraph(NomeIndice(7), "Heading2")
                        For Each camp In Prog.calcoli(7)

                            sez.AddParagraph()

                            cl += 1
                            tabella = sez.AddTable
                            tabella.AddColumn("17cm")
                            tabella.Borders.Top.Width = 1
                            tabella.Borders.Bottom.Width = 1
                            riga = tabella.AddRow
                            riga.Shading.Color = Colors.LightGray
                            riga(0).AddParagraph("Elemento " & cl)

                            ScriviCamp(sez, camp)

                        Next
                    End If
                End If
            Else
                ' Calculation-based reports give each calculation object its own section; by
                ' default a MigraDoc section starts on a new page. The writer depends on the list:
                ' facades from list 1, partitions from lists 2 and 0, then footfall, same-unit
                ' partitions and reverberation.
                cl = 0

                ' A typed For Each casts every item, so list 1 must hold ClsFacciata objects and
                ' lists 2 and 0 must hold ClsDivisorio objects; an item of another type makes the
                ' cast throw InvalidCastException.
                For Each facc As ClsFacciata In Prog.calcoli(1)
                    cl += 1
                    Dim sez As Section = doc.AddSection
                    ScriviFacc(sez, facc, bDett, cl)
                Next
                For Each div As ClsDivisorio In Prog.calcoli(2)
                    cl += 1
                    Dim sez As Section = doc.AddSection
                    ScriviDiv(sez, div, bDett, cl)
                Next
                For Each div As ClsDivisorio In Prog.calcoli(0)
                    cl += 1
                    Dim sez As Section = doc.AddSection
                    ScriviDiv(sez, div, bDett, cl)
                Next

                For Each Campj As ClsCalpestio In Prog.calcoli(3)
                    cl += 1
                    Dim sez As Section = doc.AddSection
                    ScriviCalp(sez, Campj, bDett, cl)
                Next

                'partizioni verticali ed orizzontali interne UI
                For Each div As ClsDivisorio In Prog.calcoli(6)
                    cl += 1
                    Dim sez As Section = doc.AddSection
                    ScriviDiv(sez, div, bDett, cl)
                Next
                For Each Campj As ClsDivisorio In Prog.calcoli(8)
                    cl += 1
                    Dim sez As Section = doc.AddSection
                    ScriviDiv(sez, Campj, bDett, cl)
                Next

                For Each Campj As ClsCalpestio In Prog.calcoli(7)
                    cl += 1
                    Dim sez As Section = doc.AddSection
                    ScriviCalp(sez, Campj, bDett, cl)
                Next

                ' Reverberation calculations from list 9 are written last. Their cl value becomes
                ' the number in the chart file name that ScriviAss uses.
                For Each ass As ClsAssorb In Prog.calcoli(9)
                    cl += 1
                    Dim sez As Section = doc.AddSection
                    ScriviAss(sez, ass, cl)
                Next
            End If

        End If
    End Sub

    ''' <summary>
    ''' Appends one requirement block to the document's last section. The block has a bold 12 pt
    ''' heading with the index symbol, the limit line (limit-check reports only), and a four-column
    ''' table with one row per item of Prog.calcoli(Index). It relies on the summary section still
    ''' being last, which ScriviClass ensures by calling it before any detail section exists.
    ''' </summary>
    Private Sub ScriviReq(ByVal doc As Document, ByVal Index As Integer)
        Dim i As Integer
        Dim str(9) As String
        ' ch holds only the index symbol and is not placed in the document yet. It is used twice:
        ' cloned for the heading, and later, with a unit added, as the header of the value column.
        Dim ch As New Paragraph
        Dim testo As FormattedText

        With ch
            ' Symbol for each list index: 1 gives D2m,nT,w; 0 and 2 give R'w; 6 and 8 give DnT,w;
            ' 3 and 7 give L'nw; 4 gives Lic or LAeq and 5 gives Lid or LASmax, depending on
            ' whether Bclass is 1; 9 gives T60. An index outside 0 to 9 leaves ch empty.
            Select Case Index
                Case 1
                    .AddText("D")
                    testo = .AddFormattedText("2m,nT,w")
                    testo.Subscript = True
                Case 0, 2
                    .AddText("R'")
                    testo = .AddFormattedText("w")
                    testo.Subscript = True
                Case 6, 8
                    .AddText("D")
                    testo = .AddFormattedText("nT,w")
                    testo.Subscript = True
                Case 3, 7
                    .AddText("L'")
                    testo = .AddFormattedText("nw")
                    testo.Subscript = True
                Case 4
                    .AddText("L")
                    If Prog.Bclass = 1 Then
                        testo = .AddFormattedText("ic")
                    Else
                        testo = .AddFormattedText("Aeq")
                    End If
                    testo.Subscript = True
                Case 5
                    .AddText("L")
                    ' The single-line If...Else assigns testo on both paths, so the Subscript line
                    ' after it always has a run to act on.
                    If Prog.Bclass = 1 Then testo = .AddFormattedText("id") Else testo = .AddFormattedText("ASmax")

                    testo.Subscript = True
                Case 9
                    .AddText("T")
                    testo = .AddFormattedText("60")
                    testo.Subscript = True
            End Select
        End With
        ' LastSection is the section ScriviClass created, because no other section exists while
        ' the requirement blocks are being written.
        Dim sez As Section = doc.LastSection

        Dim ch1 As New Paragraph
        ' The clone is taken before " [dB]" or " [s]" is appended to ch. The heading therefore
        ' carries the symbol without a unit, while the table header below gets one.
        ch1 = ch.Clone
        ch1.AddText(" - " & NomeIndice(Index))
        ' Each index adds a fixed description after NomeIndice. Lists 0 and 2 differ only in
        ' naming floors or walls, and lists 8 and 6 do the same for partitions within one unit.
        Select Case Index
            Case 0
                ch1.AddText(" - Potere fonoisolante dei divisori - Solai")
            Case 1
                ch1.AddText(" - Isolamento acustico di facciata")
            Case 2
                ch1.AddText(" - Potere fonoisolante dei divisori - Pareti")
            Case 3
                ch1.AddText(" - Livello di rumore da calpestio")
            Case 4
                ch1.AddText(" - Impianti a funzionamento continuo")
            Case 5
                ch1.AddText(" - Impianti a funzionamento discontinuo")
            Case 6
                ch1.AddText(" - Potere fonoisolante dei divisori tra ambienti della stessa unità immobiliare - Pareti")
            Case 7
                ch1.AddText(" - Livello di rumore da calpestio tra ambienti della stessa unità immobiliare")
            Case 8
                ch1.AddText(" - Potere fonoisolante dei divisori tra ambienti della stessa unità immobiliare - Solai")
            Case 9
                ch1.AddText(" - Tempo di riverberazione")
        End Select

        ch1.Format.Font.Size = 12
        ch1.Format.Font.Bold = True
        ' ch1 was built detached from the document, so it is added to the section explicitly here.
        ' Calling sez.AddParagraph instead would create a new, empty paragraph.
        sez.Add(ch1)

        ' The limit line is written only in the limit-check report. For reverberation it is a
        ' fixed "1.2 - 2.2 s" range for destination 5 and "non previsto" otherwise. For other
        ' indexes Prog(Index) supplies the limit, and a value of 0 or less leaves only the bold
        ' label.
        If Prog.Bclass = False Then
            ch1 = sez.AddParagraph
            ch1.AddFormattedText("Valore limite:", TextFormat.Bold)
            If Index = 9 Then
                If Prog.DestUso = 5 Then
                    ch1.AddText(" 1.2 - 2.2 s")
                Else
                    ch1.AddText(" non previsto")
                End If

            Else
                If Prog(Index) > 0 Then ch1.AddText(Prog(Index) & " dB")
            End If
        End If
        ' Four columns, 10.5 cm in all: a grey, centred 1 cm number column, a 4 cm description
        ' column, and two right-aligned 2.5 cm columns for the count and the value.
        Dim tabella As Table = sez.AddTable()
        tabella.Borders.Width = 1
        Dim colonna As MigraDoc.DocumentObjectModel.Tables.Column = tabella.AddColumn("1cm")
        colonna.Shading.Color = Colors.LightGray
        colonna.Format.Alignment = ParagraphAlignment.Center

        tabella.AddColumn("4cm")
        For i = 1 To 2
            colonna = tabella.AddColumn("2.5cm")
            colonna.Format.Alignment = ParagraphAlignment.Right
        Next

        Dim riga As Row = tabella.AddRow()
        riga.Shading.Color = Colors.LightGray
        ' The header row is left-aligned, which overrides the right alignment of the two number
        ' columns for this row only. Column 0 of the header stays empty.
        riga.Format.Alignment = ParagraphAlignment.Left
        Dim str0 As String = ""
        ' The header label depends on the index: facades (1), partitions (0, 2, 6, 8), floors (3,
        ' 7), plant (4, 5) or rooms (9). Any other index leaves the label empty.
        Select Case Index
            Case 1
                str0 = "Facciate"
            Case 0, 2, 6, 8
                str0 = "Divisori"
            Case 3, 7
                str0 = "Solai"
            Case 4, 5
                str0 = "Impianti"
            Case 9
                str0 = "Ambienti"

        End Select
        riga(1).AddParagraph(str0)
        ' The count column means tests in test-based reports and elements otherwise, matching the
        ' Mh/Ch or Mui values written in the rows below.
        If Prog.TipoCalc = 2 Then
            riga(2).AddParagraph("nr prove")
        Else
            riga(2).AddParagraph("nr elementi")
        End If
        ' Only at this point does ch get its unit: seconds for reverberation and decibels for
        ' every other index. ch then becomes the header of the value column. It was cloned
        ' earlier, so the heading is not affected.
        If Index = 9 Then
            ch.AddText(" [s]")
        Else
            ch.AddText(" [dB]")
        End If
        riga(3).Add(ch)

        ' Rows are numbered from 1 with i. Test-based rows show Mh/Ch, so Mh 6 and Ch 3 print as
        ' 6/3, and show Xh to one decimal. Otherwise plant lists (4, 5) show Mui and Li, and every
        ' other list shows Mui and Indice.
        i = 0
        If Prog.TipoCalc = 2 Then

            ' The typed loop variable casts each item, so in test-based reports every list written
            ' here must hold only ClsCampione objects.
            For Each campj As ClsCampione In Prog.calcoli(Index)
                i += 1
                riga = tabella.AddRow
                riga(0).AddParagraph(i.ToString)
                With campj
                    riga(1).AddParagraph(.descr)
                    riga(2).AddParagraph(.Mh & "/" & .Ch)
                    riga(3).AddParagraph(Format(.Xh, "0.0"))
                End With
            Next
        Else
            If Index = 4 Or Index = 5 Then
                For Each imp As ClsImpianto In Prog.calcoli(Index)
                    i += 1
                    riga = tabella.AddRow
                    riga(0).AddParagraph(i.ToString)
                    With imp
                        riga(1).AddParagraph(.descr)
                        riga(2).AddParagraph(.Mui.ToString)
                        riga(3).AddParagraph(Format(.Li, "0.0"))
                    End With
                Next

            Else
                For Each rap As ClsRap In Prog.calcoli(Index)
                    i += 1
                    riga = tabella.AddRow
                    riga(0).AddParagraph(i.ToString)
                    With rap
                        riga(1).AddParagraph(.descr)
                        riga(2).AddParagraph(.Mui.ToString)
                        riga(3).AddParagraph(Format(.Indice, "0.0"))
                    End With
                Next
            End If
        End If

        ' The trailing empty paragraph separates this block from the next requirement heading or
        ' from the class table.
        sez.AddParagraph()

    End Sub

    ''' <summary>
    ''' Writes one wall, floor or layer build-up into sez: a heading, a ten-row summary table with
    ''' an optional chart on the right, and, when the build-up has materials, a numbered material
    ''' table. nrCalc and nrImg only name the chart file, so callers give each part of one report a
    ''' distinct pair.
    ''' </summary>
    Private Sub ScriviPar(ByRef sez As MigraDoc.DocumentObjectModel.Section, ByRef parete As it.zenvozo.base.ClsParete, ByVal nrCalc As Integer, ByVal nrImg As Integer)
        Dim par As Paragraph = sez.AddParagraph("Struttura: " & parete.descr, "Heading3")
        ' Both tables here are created with New and added to the section only after all their rows
        ' exist. The summary table has no border width set.
        Dim tabella As New Table
        tabella.AddColumn("4cm")
        tabella.AddColumn("2cm")
        tabella.AddColumn("4cm")
        tabella.AddColumn("7cm")
        ' Column 1 holds the numbers, right-aligned; column 2 holds their units.
        Dim colonna As MigraDoc.DocumentObjectModel.Tables.Column = tabella.Columns(1)
        colonna.Format.Alignment = ParagraphAlignment.Right

        Dim riga As Row = tabella.AddRow()
        Dim cella As Cell = riga(3)

        ' The image cell in column 3 spans ten rows: row 0 and the nine below it. The code below
        ' adds exactly ten rows in total, spacer rows included, so adding or removing a row means
        ' changing this value.
        cella.MergeDown = 9
        Dim percorso As String
        ' The chart goes into a fixed subfolder of the user's temp directory, which is created if
        ' missing. The file is named "graf" + nrCalc + "-" + nrImg + ".png", for example
        ' graf3-11.png for calculation 3 and image 11. The image is referenced by its path and
        ' read when the document is rendered, so two parts with the same pair would both show the
        ' last chart written.
        If Not My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.SpecialDirectories.Temp & "\WELTAVAN 7") Then My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.Temp & "\WELTAVAN 7")
        percorso = System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Temp, "WELTAVAN 7", "graf" & nrCalc & "-" & nrImg & ".png")
        ' MostraImg writes the chart to percorso and returns whether an image is available. Only
        ' in that case is the file added to the cell.
        Dim bImg As Boolean = MostraImg(parete, Nothing, percorso)
        If bImg Then cella.AddImage(percorso)

        ' The description row spans columns 0 to 2 when a chart fills column 3, and all four
        ' columns when there is no chart. A Nothing description leaves row 0 empty.
        If Not parete.descr Is Nothing Then
            If bImg Then
                riga(0).MergeRight = 2
            Else
                riga(0).MergeRight = 3
            End If
            riga(0).AddParagraph(parete.descr)
        End If
        ' AddRow calls that write nothing are spacer rows. They still count toward the ten rows
        ' that the image cell spans.
        riga = tabella.AddRow()
        riga = tabella.AddRow()
        riga(0).AddParagraph("Tipo di elemento")
        riga(1).MergeRight = 1
        riga(1).Format.Alignment = ParagraphAlignment.Left
        ' The category text from NomeCat is merged across the value and unit columns and
        ' left-aligned, unlike the numbers above and below it.
        riga(1).AddParagraph(NomeCat(parete.cat))
        riga = tabella.AddRow()
        riga = tabella.AddRow()
        ' Each quantity row is filled only when its value is above 0, so missing data leaves an
        ' empty row but keeps the row count. Thickness is multiplied by 100 to match the cm unit:
        ' 0.25 prints as 25.0.
        If parete.Spess > 0 Then
            cella = riga(0)
            cella.AddParagraph("Spessore totale")
            cella = riga(1)
            cella.AddParagraph(Format(parete.Spess * 100, "0.0"))
            cella = riga(2)
            cella.AddParagraph("cm")
        End If
        riga = tabella.AddRow()
        If parete.MassaSup > 0 Then
            cella = riga(0)
            cella.AddParagraph("Massa superficiale")
            cella = riga(1)
            cella.AddParagraph(Format(parete.MassaSup, "0.0"))
            cella = riga(2)
            cella.AddParagraph("kg/m²")
        End If
        riga = tabella.AddRow()
        riga = tabella.AddRow()
        ' The acoustic values come from parete.acu and follow the same above-zero rule: Rw, Lnw
        ' and dynamic stiffness, each to one decimal.
        If parete.acu.Rw > 0 Then
            riga(0).AddParagraph("Rw")
            riga(1).AddParagraph(parete.acu.Rw.ToString("0.0"))
            riga(2).AddParagraph("dB")
        End If

        riga = tabella.AddRow()
        If parete.acu.Lnw > 0 Then
            riga(0).AddParagraph("Lnw")
            riga(1).AddParagraph(parete.acu.Lnw.ToString("0.0"))
            riga(2).AddParagraph("dB")
        End If

        riga = tabella.AddRow()
        If parete.acu.RigDin > 0 Then
            riga(0).AddParagraph("Rigidità dinamica")
            riga(1).AddParagraph(parete.acu.RigDin.ToString("0.0"))
            riga(2).AddParagraph("MN/m³")
        End If

        sez.Add(tabella)

        par = sez.AddParagraph
        par.AddLineBreak()
        ' The material table is skipped entirely for a build-up with no materials, leaving only
        ' the line break after the summary.
        If parete.materiali.Count > 0 Then
            tabella = New Table
            tabella.Borders.Width = 1
            tabella.AddColumn("1cm")
            tabella.AddColumn("1.5cm")
            tabella.AddColumn("9.5cm")
            tabella.AddColumn("2.5cm")
            tabella.AddColumn("2.5cm")
            colonna = tabella.Columns(0)
            colonna.Format.Alignment = ParagraphAlignment.Center
            colonna = tabella.Columns(3)
            colonna.Format.Alignment = ParagraphAlignment.Right
            colonna = tabella.Columns(4)
            colonna.Format.Alignment = ParagraphAlignment.Right

            ' Header row: column 0 is left empty, and the row is left-aligned over the
            ' right-aligned numeric columns.
            riga = tabella.AddRow()
            riga.Shading.Color = Colors.LightGray
            riga.VerticalAlignment = VerticalAlignment.Center
            riga.Format.Alignment = ParagraphAlignment.Left
            cella = riga(1)
            cella.AddParagraph("Tipo")
            cella = riga(2)
            cella.AddParagraph("Materiale")
            cella = riga(3)
            cella.AddParagraph("Spessore [cm]")
            cella = riga(4)
            cella.AddParagraph("Massa superficiale [kg/m²]")

            Dim mat As it.zenvozo.base.ClsMateriale

            ' materiali is indexed from 0, but the printed layer number starts at 1, so layer i
            ' comes from materiali(i - 1). Thickness is again printed in cm, so 0.12 prints as
            ' 12.0.
            For i = 1 To parete.materiali.Count
                mat = parete.materiali(i - 1)
                riga = tabella.AddRow()
                cella = riga(0)
                cella.AddParagraph(i.ToString)
                cella = riga(1)
                cella.AddParagraph(mat.cat)
                cella = riga(2)
                cella.AddParagraph(mat.descr)
                cella = riga(3)
                cella.AddParagraph(Format(mat.Spess * 100, "0.0"))
                cella = riga(4)
                cella.AddParagraph(Format(mat.MassaSup, "0.0"))

            Next

            sez.Add(tabella)
        End If
    End Sub

    ''' <summary>
    ''' Gives every section of doc the same page setup, header and footer. It only touches sections
    ''' that exist when it runs, which is why MostraDoc calls it after all content has been written.
    ''' </summary>
    Private Sub DefinisciPieDiPagina(ByVal doc As Document)

        ' paraP holds a page-number field, which is filled with the current page number at render
        ' time.
        Dim paraP As New Paragraph
        paraP.AddPageField()

        ' Footer table with two 8.5 cm columns, 17 cm in all. The left cell names the program and
        ' its Major.Minor.Build version; the right cell holds the page number, right-aligned.
        ' Table borders have width 0 and only the row's top border is given width, so a single
        ' rule is drawn above the footer.
        Dim tabP As New Table
        For i = 1 To 2
            tabP.AddColumn("8.5cm")
        Next

        tabP.Borders.Color = Color.FromCmyk(100, 36.9, 0, 23.5)
        tabP.Borders.Width = 0

        Dim riga As Row = tabP.AddRow()
        riga.Borders.Top.Width = 2
        Dim cella As Cell = riga.Cells(1)
        cella.Format.Alignment = ParagraphAlignment.Right
        cella.Add(paraP)
        cella = riga(0)
        cella.AddParagraph("Calcoli eseguiti con il software " & My.Application.Info.ProductName & " " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build)
        ' Header table with a 9 cm logo cell and an 8 cm right-aligned cell, vertically centred.
        ' Only its bottom border has width, in the same colour as the footer rule.
        Dim tabh As New Table
        tabh.AddColumn("9cm")
        tabh.AddColumn("8cm")
        riga = tabh.AddRow
        ' The logo is read from the Resources folder under ZenvozoIO.percorsoAppl when the document
        ' is rendered.
        riga(0).AddImage(it.zenvozo.base.ZenvozoIO.percorsoAppl & "\Resources\DALSANIX-group.png")
        riga(1).Format.Alignment = ParagraphAlignment.Right
        riga.VerticalAlignment = VerticalAlignment.Center

        tabh.Borders.Width = 0
        tabh.Borders.Bottom.Width = 2
        tabh.Borders.Color = Color.FromCmyk(100, 36.9, 0, 23.5)

        For Each sec As Section In doc.Sections
            ' MigraDoc 6 keeps DefaultPageSetup unchanged: each section gets a copy with the margins.
            ' The 4 cm top margin is where the header table with the logo is placed.
            sec.PageSetup = doc.DefaultPageSetup.Clone
            sec.PageSetup.LeftMargin = "2cm"
            sec.PageSetup.TopMargin = "4cm"
            ' With separate headers and footers for odd and even pages, the same tables are added
            ' both as Primary and as EvenPage. Without the EvenPage copies, even pages would have
            ' no header or footer.
            sec.PageSetup.OddAndEvenPagesHeaderFooter = True

            sec.Footers.Primary.Format.Alignment = ParagraphAlignment.Center
            ' Each of the four places receives its own Clone of the table, so no single table
            ' object is shared between headers and footers or between sections.
            sec.Footers.Primary.Add(tabP.Clone)
            sec.Footers.EvenPage.Add(tabP.Clone)

            sec.Headers.Primary.Format.Alignment = ParagraphAlignment.Center
            sec.Headers.Primary.Add(tabh.Clone)
            sec.Headers.EvenPage.Add(tabh.Clone)
        Next

    End Sub
    ''' <summary>
    ''' Sets the built-in styles that the writers use. Everything is in Arial: 10 pt Normal body
    ''' text, a 14 pt bold centred Heading1 for the report title, a 12 pt bold Heading2 for
    ''' calculation titles, and a 10 pt bold left-aligned Heading3 for subheadings.
    ''' </summary>
    Private Sub DefinisciStili(ByVal doc As Document)
        Dim stile As Style = doc.Styles("Normal")
        stile.Font.Name = "Arial"
        stile.Font.Size = 10
        stile.Font.Color = Colors.Black

        'Heading 1
        stile = doc.Styles("Heading1")
        stile.Font.Name = "Arial"
        stile.Font.Size = 14
        stile.Font.Bold = True
        stile.ParagraphFormat.SpaceAfter = 6
        stile.ParagraphFormat.SpaceBefore = 10
        stile.ParagraphFormat.Alignment = ParagraphAlignment.Center

        ' Heading 2
        stile = doc.Styles("Heading2")
        stile.Font.Name = "Arial"
        stile.Font.Size = 12
        stile.Font.Bold = True
        stile.ParagraphFormat.SpaceBefore = 4
        stile.ParagraphFormat.SpaceAfter = 2


        ' Heading 3
        stile = doc.Styles("Heading3")
        stile.Font.Name = "Arial"
        stile.Font.Size = 10
        stile.Font.Bold = True

        stile.ParagraphFormat.SpaceBefore = 2
        stile.ParagraphFormat.SpaceAfter = 2
        stile.ParagraphFormat.Alignment = ParagraphAlignment.Left

        ' The Footer style gets a centred tab stop at 8 cm. The footer built in
        ' DefinisciPieDiPagina lays its text out with a two-column table.
        stile = doc.Styles("Footer")
        stile.ParagraphFormat.AddTabStop("8cm", TabAlignment.Center)

    End Sub

    ''' <summary>
    ''' Saves the document shown in the preview as RTF. If no file name is chosen, the handler
    ''' returns without writing anything.
    ''' </summary>
    Private Sub BtnRTF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRTF.Click
        Dim saveFileDlg As New SaveFileDialog
        saveFileDlg.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        saveFileDlg.Filter = "File Word (*.rtf)|*.rtf"
        Dim titolo As String
        saveFileDlg.ShowDialog(Me)
        titolo = saveFileDlg.FileName
        If titolo = "" Then Exit Sub

        Dim ren As New RtfDocumentRenderer
        ' Renders view.Document, the document held by the preview, to the chosen path. The third
        ' argument is the working directory for relative image paths; the images in these reports
        ' use absolute paths.
        ren.Render(view.Document, titolo, "")

    End Sub
    ''' <summary>
    ''' Saves the previewed document as PDF and then opens the file.
    ''' </summary>
    Private Sub BtnPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPDF.Click
        Dim saveFileDlg As New SaveFileDialog
        saveFileDlg.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        saveFileDlg.Filter = "File Word (*.pdf)|*.pdf"
        Dim titolo As String
        saveFileDlg.ShowDialog(Me)
        titolo = saveFileDlg.FileName
        If titolo = "" Then Exit Sub

        ' Text is always Unicode, and the fonts used are embedded as subsets.
        Dim pdfren As New PdfDocumentRenderer()
        ' RenderDocument lays out the pages and fills PdfDocument, so Save can only come after it.
        pdfren.Document = view.Document
        pdfren.RenderDocument()
        pdfren.PdfDocument.Save(titolo)
        ' The saved file is opened with the program the desktop associates with .pdf (xdg-open: Mono
        ' cannot shell-open a document itself).
        System.Diagnostics.Process.Start("xdg-open", """" & titolo & """")

    End Sub

    ''' <summary>
    ''' Prints through the preview's own renderer, so the printed pages match the ones on screen.
    ''' With no document loaded, Renderer is Nothing and nothing happens.
    ''' </summary>
    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim ren As DocumentRenderer = view.Renderer
        If ren Is Nothing Then Exit Sub

        Dim pagine As Integer = ren.FormattedDocument.PageCount

        Dim pd As New MigraDoc.Rendering.Printing.MigraDocPrintDocument
        Dim pr As New PrintDialog
        ' Mono's dialog also returns OK where no printer is installed (Windows' dialog then refuses):
        ' nothing is printed, as there.
        If pr.ShowDialog() <> DialogResult.OK OrElse Not pr.PrinterSettings.IsValid Then Exit Sub
        pd.PrinterSettings = pr.PrinterSettings
        ' Choosing Selection in the print dialog prints only the page currently shown in the
        ' preview; for any other range the dialog's settings are used as they are.
        If pr.PrinterSettings.PrintRange = System.Drawing.Printing.PrintRange.Selection Then pd.SelectedPage = view.Page
        pd.Renderer = ren

        pd.Print()
    End Sub

    ''' <summary>
    ''' Each navigation button moves the preview and writes the new page number into txtPag. That
    ''' text change runs TxtPag_TextChanged, which sets view.Page to the same number.
    ''' </summary>
    Private Sub BtnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        view.FirstPage()
        txtPag.Text = view.Page.ToString
    End Sub

    Private Sub BtnBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.Click
        view.PrevPage()
        txtPag.Text = view.Page.ToString
    End Sub

    Private Sub BtnNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.Click
        view.NextPage()
        txtPag.Text = view.Page.ToString
    End Sub

    Private Sub BtnLast_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLast.Click
        view.LastPage()
        txtPag.Text = view.Page.ToString
    End Sub

    Private Sub TxtPag_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPag.KeyPress
        ' Each typed character is replaced by whatever ZenvozoUtil.Interi returns for it.
        e.KeyChar = it.zenvozo.base.ZenvozoUtil.Interi(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Turns a typed page number into a preview page. Non-numeric text, such as an empty box, is
    ''' ignored. Values are clamped to the range 1 to pagTot: with pagTot 5, typing 9 replaces the
    ''' text with "5". That assignment raises TextChanged again, so the inner call sets view.Page to
    ''' 5 and the outer call then sets it to 5 once more.
    ''' </summary>
    Private Sub TxtPag_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPag.TextChanged
        If Not IsNumeric(txtPag.Text) Then Exit Sub
        If CInt(txtPag.Text) < 1 Then txtPag.Text = "1"
        If CInt(txtPag.Text) > pagTot Then txtPag.Text = pagTot.ToString
        view.Page = CInt(txtPag.Text)
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' Report for a single reverberation calculation. With nrCalc 0 its chart file is ass0.jpg in
    ''' the temp directory.
    ''' </summary>
    Public Sub CreaDocAss(ByRef ass As ClsAssorb)

        Dim doc As New Document

        ImpostaDoc(doc)

        Dim seq As Section = doc.AddSection
        ScriviAss(seq, ass, 0)

        MostraDoc(doc)
    End Sub

    ''' <summary>
    ''' Report for a single sample group, in one section written by ScriviCamp. ScriviCamp reads
    ''' Prog.Bfiducia, so this report still depends on the shared project state.
    ''' </summary>
    Public Sub CreaDocCamp(ByRef camp As ClsCampione)
        Dim doc As Document = New Document
        ImpostaDoc(doc)
        Dim sezione As Section = doc.AddSection
        ScriviCamp(sezione, camp)
        MostraDoc(doc)
    End Sub


    ''' <summary>
    ''' Writes one sample group: its description, the counts Mh, Ch and Mui, a numbered table with
    ''' the measured and usable value of each test, and the results. The spread and uncertainty rows
    ''' appear only when Prog.Bfiducia is above 0.
    ''' </summary>
    Private Sub ScriviCamp(ByRef sez As MigraDoc.DocumentObjectModel.Section, ByRef camp As ClsCampione)

        Dim par As Paragraph = sez.AddParagraph("Descrizione: ", "Heading3")
        If Not camp.descr Is Nothing Then par.AddText(camp.descr)

        sez.AddParagraph()

        Dim tabella As Table = sez.AddTable
        tabella.AddColumn("9cm")
        tabella.AddColumn("1cm")
        tabella.Columns(1).Format.Alignment = ParagraphAlignment.Center

        Dim riga As Row = tabella.AddRow
        riga(0).AddParagraph("Numero elementi tecnici omogenei")
        riga(1).AddParagraph(camp.Mh.ToString)
        riga = tabella.AddRow
        riga(0).AddParagraph("Numero elementi sottoposti a prova")
        riga(1).AddParagraph(camp.Ch.ToString)
        riga = tabella.AddRow
        riga(0).AddParagraph("Numero elementi appartenenti all'unità immobiliare")
        riga(1).AddParagraph(camp.Mui.ToString)
        sez.AddParagraph()
        sez.AddParagraph("Misure", "Heading3")

        tabella = sez.AddTable
        tabella.AddColumn("1cm")
        tabella.AddColumn("3cm")
        tabella.AddColumn("3cm")
        tabella.Borders.Width = 1
        tabella.Columns(0).Shading.Color = Colors.LightGray
        tabella.Format.Alignment = ParagraphAlignment.Center
        riga = tabella.AddRow()
        riga.Shading.Color = Colors.LightGray
        riga.Format.Alignment = ParagraphAlignment.Left
        riga(1).AddParagraph("Valore misurato")
        riga(2).AddParagraph("Valore utile")
        ' Tests are numbered from 1 to Ch, both in X and in the default indexer camp(i). With Ch 0
        ' the table has only its header row.
        For i As Integer = 1 To camp.Ch
            riga = tabella.AddRow
            riga(0).AddParagraph(i.ToString)
            riga(1).AddParagraph(camp.X(i).ToString)
            riga(2).AddParagraph(camp(i).ToString)
        Next

        sez.AddParagraph()
        sez.AddParagraph("Risultati", "Heading3")
        tabella = sez.AddTable

        tabella.AddColumn("7cm")
        tabella.AddColumn("1cm")
        tabella.AddColumn("1cm")
        tabella.Columns(1).Format.Alignment = ParagraphAlignment.Right
        ' The mean is printed to one decimal. With sampling, the sampling standard deviation and
        ' expanded uncertainty follow, and then Xh, the representative value of the group, which
        ' ScriviReq also shows in the summary.
        riga = tabella.AddRow
        riga(0).AddParagraph("Media aritmetica")
        riga(1).AddParagraph(camp.Xe.ToString("0.0"))
        riga(2).AddParagraph("dB")
        If Prog.Bfiducia > 0 Then
            riga = tabella.AddRow
            riga(0).AddParagraph("Scarto tipo di campionamento")
            riga(1).AddParagraph(camp.Ss.ToString("0.0"))
            riga(2).AddParagraph("dB")

            riga = tabella.AddRow
            riga(0).AddParagraph("Incertezza estesa di campionamento")
            riga(1).AddParagraph(camp.Us.ToString("0.0"))
            riga(2).AddParagraph("dB")
        End If
        riga = tabella.AddRow

        riga(0).AddParagraph("Valore rappresentativo del gruppo")
        riga(1).AddParagraph(camp.Xh.ToString("0.0"))
        riga(2).AddParagraph("dB")

    End Sub

    ''' <summary>
    ''' Writes one reverberation calculation: the room volume, a table of equivalent absorption
    ''' areas per element over six octave bands, a results table of T60 per band against the
    ''' optimal, maximum and mean values, and a chart with its legend. nrCalc names the chart file.
    ''' </summary>
    Private Sub ScriviAss(ByRef sez As MigraDoc.DocumentObjectModel.Section, ByRef ass As ClsAssorb, ByVal nrCalc As Integer)

        Dim par As Paragraph = sez.AddParagraph("CALCOLO DEL TEMPO DI RIVERBERAZIONE", "Heading2")
        par.AddLineBreak()
        If Not ass.descr Is Nothing Then par.AddText(ass.descr)

        sez.AddParagraph()

        Dim tabella As Table = sez.AddTable
        Dim colonna As MigraDoc.DocumentObjectModel.Tables.Column = tabella.AddColumn("5cm")
        colonna.Format.Font.Bold = True
        colonna = tabella.AddColumn("2cm")
        colonna.Format.Alignment = ParagraphAlignment.Right
        Dim riga As Row = tabella.AddRow
        riga(0).AddParagraph("Volume dell'ambiente")
        riga(1).AddParagraph(Format(ass.Vol, "0.00") & " m³")

        sez.AddParagraph()
        sez.AddParagraph("Aree di assorbimento equivalente", "Heading3")
        tabella = sez.AddTable
        tabella.Borders.Width = 1

        tabella.AddColumn("4cm")
        ' One 4 cm label column plus seven 2 cm right-aligned columns: one for area and six for
        ' the bands.
        For i = 1 To 7
            colonna = tabella.AddColumn("2cm")
            colonna.Format.Alignment = ParagraphAlignment.Right
        Next

        riga = tabella.AddRow()
        riga.Shading.Color = Colors.LightGray
        riga.Format.Alignment = ParagraphAlignment.Left
        riga.VerticalAlignment = VerticalAlignment.Center
        riga(0).AddParagraph("Materiale")
        riga(1).AddParagraph("Superficie [m²]")

        ' Band labels are made by doubling: 125, 250 and 500 Hz, then 1, 2 and 4 kHz, in columns 2
        ' to 7.
        Dim fr As Integer = 125
        For i = 1 To 3
            riga(i + 1).AddParagraph(fr.ToString & " Hz")
            fr = fr * 2
        Next
        fr = 1
        For i = 1 To 3
            riga(i + 4).AddParagraph(fr.ToString & " kHz")
            fr = fr * 2
        Next

        ' Each element's Aass holds one absorption area per band, indexes 0 to 5 printed to two
        ' decimals in columns 2 to 7.
        For Each elem As ClsElemAssorb In ass.elemAss
            riga = tabella.AddRow()
            riga(0).AddParagraph(elem.descr)
            riga(1).AddParagraph(Format(elem.Area, "0.00"))
            For i As Integer = 1 To 6
                riga(i + 1).AddParagraph(Format(elem.Aass(i - 1), "0.00"))
            Next
        Next

        sez.AddParagraph()
        sez.AddParagraph("Risultati", "Heading3")

        ' Results table with a 6 cm grey label column and six 2 cm band columns. Borders are set
        ' cell by cell rather than for the whole table.
        tabella = sez.AddTable
        colonna = tabella.AddColumn("6cm")
        colonna.Shading.Color = Colors.LightGray
        For i = 1 To 6
            colonna = tabella.AddColumn("2cm")
            colonna.Format.Alignment = ParagraphAlignment.Right
        Next

        riga = tabella.AddRow()
        riga.Shading.Color = Colors.LightGray
        riga.Format.Alignment = ParagraphAlignment.Left
        riga.VerticalAlignment = VerticalAlignment.Center
        riga(0).Borders.Width = 1
        ' Here the band labels sit one column further left, in columns 1 to 6, because this table
        ' has no area column.
        fr = 125
        For i = 1 To 3
            riga(i).AddParagraph(fr.ToString & " Hz")
            riga(i).Borders.Width = 1
            fr = fr * 2
        Next
        fr = 1
        For i = 1 To 3
            riga(i + 3).AddParagraph(fr.ToString & " kHz")
            riga(i + 3).Borders.Width = 1
            fr = fr * 2
        Next
        riga = tabella.AddRow

        riga(0).AddParagraph("T60")
        riga(0).Borders.Width = 1
        ' The default indexer ass(i - 1) gives the computed T60 for each band, so column 1 shows
        ' 125 Hz and column 6 shows 4 kHz.
        For i = 1 To 6
            riga(i).AddParagraph(Format(ass(i - 1), "0.00") & " s")
            riga(i).Borders.Width = 1
        Next

        ' The optimal value sits in a two-cell merge over columns 3 and 4 (500 Hz and 1 kHz).
        ' Empty bordered merges cover columns 1-2 and 5-6 on either side.
        riga = tabella.AddRow()
        riga(0).AddParagraph("T60 ottimale (UNI 11367)")
        riga(0).Borders.Width = 1
        riga(1).MergeRight = 1
        riga(1).Borders.Width = 1
        riga(3).MergeRight = 1
        riga(3).Format.Alignment = ParagraphAlignment.Center
        riga(3).AddParagraph(Format(ass.Tott, "0.00") & " s")
        riga(3).Borders.Width = 1
        riga(5).MergeRight = 1
        riga(5).Borders.Width = 1

        ' The maximum spans columns 2 to 5, the 250 Hz to 2 kHz bands, which is the same range
        ' named in the mean row below.
        riga = tabella.AddRow()
        riga(0).AddParagraph("T60 massimo (UNI 11367)")
        riga(0).Borders.Width = 1
        riga(1).Borders.Width = 1
        riga(2).MergeRight = 3
        riga(2).Format.Alignment = ParagraphAlignment.Center
        riga(2).AddParagraph(Format(ass.Tmax, "0.00") & " s")
        riga(6).Borders.Right.Width = 1

        ' The mean covers all six band columns in one merge.
        riga = tabella.AddRow()
        riga(0).AddParagraph("T60 medio (250 Hz - 2000 Hz)")
        riga(0).Borders.Width = 1
        riga(1).MergeRight = 5
        riga(1).Format.Alignment = ParagraphAlignment.Center
        riga(1).AddParagraph(Format(ass.Indice, "0.00") & " s")
        riga(1).Borders.Width = 1

        ' The reference row appears only when IndiceRif is above 0. The limit counts as met only
        ' when the mean T60 is strictly below it, so a mean equal to the limit is marked red.
        If ass.IndiceRif > 0 Then
            riga = tabella.AddRow
            riga(0).AddParagraph("T60 massimo (DPCM 5/12/97)")
            riga(0).Borders.Width = 1
            riga(1).MergeRight = 5
            riga(1).Format.Alignment = ParagraphAlignment.Center
            riga(1).AddParagraph(Format(ass.IndiceRif, "0.00") & " s")
            Dim verif As Paragraph
            If ass.Indice < ass.IndiceRif Then
                verif = riga(1).AddParagraph("Limite verificato")
                verif.Format.Shading.Color = Colors.LightGreen
            Else
                verif = riga(1).AddParagraph("Limite non verificato")
                verif.Format.Shading.Color = Colors.Red
            End If
            riga(1).Borders.Width = 1

        End If
        sez.AddParagraph()
        ' Chart table: the 9 cm cell of row 0 spans all five rows and holds the chart. The 5 cm
        ' column holds the legend, with one row for each line drawn.
        tabella = sez.AddTable
        tabella.AddColumn("9cm")
        tabella.AddColumn("5cm")

        For i = 1 To 5
            tabella.AddRow()
        Next
        riga = tabella.Rows(0)
        riga(0).MergeDown = 4

        ' Grafico is asked to write the chart to "ass" + nrCalc + ".jpg" in the temp directory
        ' with the arguments 300 and 200, and that same path is added as the image. The file must
        ' therefore still exist when the document is rendered.
        ass.Grafico(Nothing, System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Temp, "ass" & nrCalc & ".jpg"), 300, 200)
        riga(0).AddImage(System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Temp, "ass" & nrCalc & ".jpg"))
        riga = tabella.Rows(1)
        ' Each legend row is 1 cm high and uses a coloured bottom border of width 2 as its line
        ' sample: black for the computed T60, green for the optimum and red for the maximum. The
        ' last two appear only when their value is above 0, and row 4 stays empty.
        riga.Height = "1.0cm"
        riga(1).VerticalAlignment = VerticalAlignment.Center
        riga(1).AddParagraph("T60 calcolato")
        riga(1).Borders.Bottom.Color = Colors.Black
        riga(1).Borders.Bottom.Width = 2
        If ass.Tott > 0 Then
            riga = tabella.Rows(2)
            riga.Height = "1.0cm"
            riga(1).VerticalAlignment = VerticalAlignment.Center

            riga(1).AddParagraph("T60 ottimale - UNI 11367")
            riga(1).Borders.Bottom.Color = Colors.Green
            riga(1).Borders.Bottom.Width = 2
        End If
        If ass.Tmax > 0 Then
            riga = tabella.Rows(3)
            riga.Height = "1.0cm"
            riga(1).VerticalAlignment = VerticalAlignment.Center

            riga(1).AddParagraph("T60 massimo - UNI 11367")
            riga(1).Borders.Bottom.Color = Colors.Red
            riga(1).Borders.Bottom.Width = 2
        End If

    End Sub

    ''' <summary>
    ''' Report for a single facade calculation; nrCalc 0 names the element charts graf0-1.png and
    ''' onward.
    ''' </summary>
    Public Sub CreaDocFacc(ByRef facc As ClsFacciata, ByVal bDett As Byte)
        Dim doc As Document = New Document
        ImpostaDoc(doc)
        Dim sezione As Section = doc.AddSection
        ScriviFacc(sezione, facc, bDett, 0)
        MostraDoc(doc)

    End Sub

    ''' <summary>
    ''' Writes one facade calculation: room volume and facade area, a numbered table of its
    ''' elements, the K and ΔLfs corrections, the resulting R'w and D2m,nT,w against the minimum, an
    ''' optional block on the minimum window value, and, when bDett is 2, the build-up of every
    ''' element.
    ''' </summary>
    Private Sub ScriviFacc(ByVal sez As Section, ByRef facc As ClsFacciata, ByVal bDett As Byte, ByVal nrCalc As Integer)

        Dim par As Paragraph = sez.AddParagraph("CALCOLO DELL'ISOLAMENTO ACUSTICO DI FACCIATA", "Heading2")
        par.AddLineBreak()
        If Not facc.descr Is Nothing Then par.AddText(facc.descr)

        sez.AddParagraph()

        Dim tabella As Table = sez.AddTable
        Dim colonna As MigraDoc.DocumentObjectModel.Tables.Column = tabella.AddColumn("5cm")
        colonna.Format.Font.Bold = True
        colonna = tabella.AddColumn("2cm")
        colonna.Format.Alignment = ParagraphAlignment.Right
        Dim riga As Row = tabella.AddRow
        riga(0).AddParagraph("Volume dell'ambiente")
        riga(1).AddParagraph(Format(facc.Vol, "0.00") & " m³")
        riga = tabella.AddRow
        riga(0).AddParagraph("Superficie della facciata")
        riga(1).AddParagraph(Format(facc.Area, "0.00") & " m²")

        sez.AddParagraph()
        sez.AddParagraph("Elementi che compongono la facciata", "Heading3")
        tabella = sez.AddTable
        tabella.Borders.Width = 1
        colonna = tabella.AddColumn("1cm")
        colonna.Shading.Color = Colors.LightGray
        tabella.AddColumn("12cm")
        colonna = tabella.AddColumn("2cm")
        colonna.Format.Alignment = ParagraphAlignment.Right
        colonna = tabella.AddColumn("2cm")
        colonna.Format.Alignment = ParagraphAlignment.Right

        riga = tabella.AddRow()
        riga.Shading.Color = Colors.LightGray
        riga.Format.Alignment = ParagraphAlignment.Left
        riga.VerticalAlignment = VerticalAlignment.Center
        riga(1).AddParagraph("Elemento")
        riga(2).AddParagraph("Superficie [m²]")
        Dim cella As Cell = riga.Cells(3)
        Dim par1 As Paragraph = cella.AddParagraph("R")
        Dim testo As FormattedText = par1.AddFormattedText("w")
        testo.Subscript = True
        par1.AddText(" / D")
        testo = par1.AddFormattedText("new")
        testo.Subscript = True
        par1.AddText(" [dB]")

        Dim i As Integer
        ' Elements are numbered from 1, and each shows its first area Area(0). A category matching
        ' "P*" prints acu.Lnw in the value column; any other category prints acu.Rw. Both use two
        ' decimals.
        For Each parete In facc.elementi
            i += 1
            riga = tabella.AddRow()
            riga(0).AddParagraph(i.ToString)
            riga(1).AddParagraph(parete.descr)
            riga(2).AddParagraph(Format(parete.Area(0), "0.00"))
            If parete.cat Like "P*" Then
                riga(3).AddParagraph(Format(parete.acu.Lnw, "0.00"))
            Else
                riga(3).AddParagraph(Format(parete.acu.Rw, "0.00"))
            End If
        Next

        sez.AddParagraph()
        sez.AddParagraph("Correzioni", "Heading3")
        tabella = sez.AddTable
        colonna = tabella.AddColumn("4cm")
        colonna.Format.Font.Bold = True
        colonna = tabella.AddColumn("3cm")
        riga = tabella.AddRow
        riga(0).AddParagraph("Trasmissione laterale")
        riga(1).AddParagraph("K = " & facc.CorrK & " dB")
        riga = tabella.AddRow
        riga(0).AddParagraph("Forma di facciata")
        par1 = riga(1).AddParagraph
        ' In the Symbol font the letter D is drawn as the Greek capital delta, so this paragraph
        ' reads ΔLfs.
        Dim fontSimb As New Font("Symbol")
        par1.AddFormattedText("D", fontSimb)
        par1.AddText("L")
        testo = par1.AddFormattedText("fs")
        testo.Subscript = True
        par1.AddText(" = " & facc.DeltaLfs & " dB")

        sez.AddParagraph()
        sez.AddParagraph("Indice di valutazione dell'isolamento di facciata", "Heading3")
        tabella = sez.AddTable
        colonna = tabella.AddColumn("4cm")
        colonna.Format.Font.Bold = True
        tabella.AddColumn("5cm")
        riga = tabella.AddRow
        par1 = riga(0).AddParagraph("R'")
        testo = par1.AddFormattedText("w")
        testo.Subscript = True
        riga(1).AddParagraph(Format(facc.Rw, "0.0") & " dB")
        riga = tabella.AddRow
        par1 = riga(0).AddParagraph("D")
        testo = par1.AddFormattedText("2m,nT,w")
        testo.Subscript = True
        riga(1).AddParagraph(Format(facc.Indice, "0.0") & " dB")
        riga = tabella.AddRow
        riga(0).AddParagraph("Categoria dell'edificio")
        riga(1).AddParagraph(SdestUso(facc.DestUso))
        riga = tabella.AddRow
        par1 = riga(0).AddParagraph("D")
        testo = par1.AddFormattedText("2m,nT,w")
        testo.Subscript = True
        par1.AddText(" minimo")
        riga(1).AddParagraph(Format(facc.IndiceRif, "0.0") & " dB")

        ' The check passes when D2m,nT,w is at least the minimum, so equality counts as met. The
        ' result row spans both columns.
        riga = tabella.AddRow
        cella = riga(0)
        cella.MergeRight = 1
        If facc.Indice >= facc.IndiceRif Then
            cella.Shading.Color = Colors.LightGreen
            cella.AddParagraph("Limite verificato")
        Else
            cella.Shading.Color = Colors.Red
            cella.AddParagraph("Limite non verificato")
        End If
        ' The window block needs a positive product of window area and minimum window Rw. That
        ' holds when both are positive and fails when either is 0. Two rows are added first: the
        ' first stays empty as a spacer and the second carries the block title.
        If facc.AreaF * facc.RwMinFin > 0 Then
            riga = tabella.AddRow
            riga = tabella.AddRow
            cella = riga(0)
            cella.MergeRight = 1
            cella.AddParagraph("Calcolo del potere fonoisolante minimo dei serramenti")
            riga = tabella.AddRow
            cella = riga(0)
            cella.AddParagraph("Area del serramento")
            cella = riga(1)
            cella.AddParagraph(Format(facc.AreaF, "0.0") & " m²")
            riga = tabella.AddRow
            par1 = riga(0).AddParagraph("R")
            testo = par1.AddFormattedText("w")
            testo.Subscript = True
            par1.AddText(" minimo")
            cella = riga(1)
            cella.AddParagraph(Format(facc.RwMinFin, "0.0") & " dB")

        End If

        sez.AddParagraph()
        sez.AddParagraph()
        sez.AddParagraph()
        ' Only bDett 2 lists the build-ups. Each element gets a grey "Elemento i" bar and a
        ' ScriviPar block. i is also the nrImg, so in calculation 4 the charts are graf4-1.png,
        ' graf4-2.png and so on.
        If bDett = 2 Then
            sez.AddParagraph("Elementi costituenti la struttura", "Heading3")

            For i = 1 To facc.elementi.Count
                sez.AddParagraph()
                tabella = sez.AddTable
                tabella.AddColumn("17cm")
                tabella.Borders.Top.Width = 1
                tabella.Borders.Bottom.Width = 1
                riga = tabella.AddRow
                riga.Format.Font.Bold = True
                riga.VerticalAlignment = VerticalAlignment.Center
                riga.Shading.Color = Colors.LightGray
                riga(0).AddParagraph("Elemento " & i)
                ScriviPar(sez, facc.elementi(i - 1), nrCalc, i)
                sez.AddParagraph()
            Next

        End If


    End Sub

    ''' <summary>
    ''' Report for a single footfall calculation, with nrCalc 0 for its chart files.
    ''' </summary>
    Public Sub CreaDocCalp(ByRef calp As ClsCalpestio, ByVal bDett As Byte)
        Dim doc As Document = New Document
        ImpostaDoc(doc)
        Dim sezione As Section = doc.AddSection
        ScriviCalp(sezione, calp, bDett, 0)
        MostraDoc(doc)
    End Sub

    ''' <summary>
    ''' Writes one footfall calculation. Tipo 1 uses par(2) as S, par(0) and par(6) as elements 1
    ''' and 2, and joint 2 only. Any other Tipo uses par(0) as S, par(5) to par(8) as elements 1 to
    ''' 4, and joints 1 to 4. In these tables, pictures come from the program's IMG folder: "d"
    ''' files for Tipo 1 and "g" files otherwise.
    ''' </summary>
    Private Sub ScriviCalp(ByRef sez As Section, ByRef calp As ClsCalpestio, ByVal bDett As Byte, ByVal nrCalc As Integer)
        Dim par As Paragraph = sez.AddParagraph("CALCOLO DEL LIVELLO DI RUMORE DA CALPESTIO", "Heading2")
        par.AddLineBreak()
        par.AddText("TRA AMBIENTI")
        par.AddLineBreak()
        If Not calp.descr Is Nothing Then par.AddText(calp.descr)

        sez.AddParagraph()
        sez.AddParagraph()
        sez.AddParagraph("Elementi che compongono la struttura", "Heading3")

        ' Element table with eight columns, 17 cm in all: number, picture, name, mass per area,
        ' Ln,eq,0,w, Rw, additional layer, and that layer's ΔLw or ΔRw.
        Dim tabella As Table = sez.AddTable
        tabella.Borders.Width = 1
        Dim colonna As MigraDoc.DocumentObjectModel.Tables.Column = tabella.AddColumn("1cm")
        colonna.Format.Alignment = ParagraphAlignment.Center
        tabella.AddColumn("1.5cm")
        tabella.AddColumn("3.5cm")
        For i As Integer = 1 To 3
            colonna = tabella.AddColumn("2cm")
            colonna.Format.Alignment = ParagraphAlignment.Right
        Next
        tabella.AddColumn("3cm")
        colonna = tabella.AddColumn("2cm")
        colonna.Format.Alignment = ParagraphAlignment.Right

        Dim righe As Row = tabella.AddRow()
        righe.Shading.Color = Colors.LightGray
        righe.Format.Alignment = ParagraphAlignment.Left
        righe.VerticalAlignment = VerticalAlignment.Center

        Dim cella As Cell = righe.Cells(2)
        cella.AddParagraph("Elemento")
        cella = righe.Cells(3)
        cella.AddParagraph("Massa superficiale [kg/m²]")
        cella = righe.Cells(4)
        Dim par1 As Paragraph = cella.AddParagraph("L")
        Dim testo As FormattedText = par1.AddFormattedText("n,eq,0,w")
        testo.Subscript = True
        par1.AddText(" [dB]")

        cella = righe.Cells(5)
        par1 = cella.AddParagraph("R")
        testo = par1.AddFormattedText("w")
        testo.Subscript = True
        par1.AddText(" [dB]")
        cella = righe.Cells(6)
        cella.AddParagraph("Strato addizionale")
        cella = righe.Cells(7)
        par1 = cella.AddParagraph
        Dim fontSimb As New Font("Symbol")
        testo = par1.AddFormattedText("D", fontSimb)
        par1.AddText("L")
        testo = par1.AddFormattedText("w")
        testo.Subscript = True
        par1.AddText("/")
        testo = par1.AddFormattedText("D", fontSimb)
        par1.AddText("R")
        testo = par1.AddFormattedText("w")
        testo.Subscript = True
        par1.AddText(" [dB]")

        Dim strada As String
        With calp
            righe = tabella.AddRow
            'struttura orizzontale
            If .Tipo = 1 Then
                cella = righe.Cells(0)
                cella.Shading.Color = Colors.LightGray
                cella.AddParagraph("S")
                cella = righe(1)
                strada = My.Application.Info.DirectoryPath & "\IMG\pareti\par2d.png"
                cella.AddImage(strada)
                cella = righe.Cells(2)
                If Not .par(2).descr Is Nothing Then cella.AddParagraph(.par(2).descr)
                cella = righe.Cells(3)
                cella.AddParagraph(Format(.par(2).MassaSup, "0.0"))
                cella = righe.Cells(4)
                cella.AddParagraph(Format(.par(2).acu.Lnw, "0.0"))
                cella = righe.Cells(5)
                cella.AddParagraph(Format(.par(2).acu.Rw, "0.0"))
                cella = righe.Cells(6)
                cella.AddParagraph(.strAdd(2).descr)
                cella = righe.Cells(7)
                cella.AddParagraph(Format(.strAdd(2).acu.DeltaLw, "0.0"))
            Else
                cella = righe.Cells(0)
                cella.MergeDown = 1
                cella.Shading.Color = Colors.LightGray
                cella.AddParagraph("S")
                cella = righe(1)
                cella.MergeDown = 1
                strada = My.Application.Info.DirectoryPath & "\IMG\pareti\parSg.png"
                cella.AddImage(strada)
                cella = righe.Cells(2)
                cella.MergeDown = 1
                If Not .par(0).descr Is Nothing Then cella.AddParagraph(.par(0).descr)
                cella = righe.Cells(3)
                cella.MergeDown = 1
                cella.AddParagraph(Format(.par(0).MassaSup, "0.0"))
                cella = righe.Cells(4)
                cella.MergeDown = 1
                cella.AddParagraph(Format(.par(0).acu.Lnw, "0.0"))
                cella = righe.Cells(5)
                cella.MergeDown = 1
                cella.AddParagraph(Format(.par(0).acu.Rw, "0.0"))
                cella = righe.Cells(6)
                cella.AddParagraph("Lato emitt: " & .strAdd(0).descr)
                cella = righe.Cells(7)
                cella.AddParagraph(Format(.strAdd(0).acu.DeltaLw, "0.0"))
                righe = tabella.AddRow
                cella = righe.Cells(6)
                cella.AddParagraph("Lato ricev: " & .strAdd(9).descr)
                cella = righe.Cells(7)
                cella.AddParagraph(Format(.strAdd(9).acu.DeltaLw, "0.0"))
            End If
            ' Flanking rows leave the Ln,eq,0,w column empty and show ΔRw for their layer. Tipo 1
            ' numbers par(0) as 1 and par(6) as 2. Otherwise par(5) to par(8) are numbered 1 to 4,
            ' with pictures par5g to par8g.
            If .Tipo = 1 Then
                righe = tabella.AddRow
                cella = righe.Cells(0)
                cella.Shading.Color = Colors.LightGray
                cella.AddParagraph("1")
                cella = righe(1)
                strada = My.Application.Info.DirectoryPath & "\IMG\pareti\parSd.png"
                cella.AddImage(strada)
                cella = righe.Cells(2)
                If Not .par(0).descr Is Nothing Then cella.AddParagraph(.par(0).descr)
                cella = righe.Cells(3)
                cella.AddParagraph(Format(.par(0).MassaSup, "0.0"))
                cella = righe.Cells(4)
                cella = righe.Cells(5)
                cella.AddParagraph(Format(.par(0).acu.Rw, "0.0"))
                cella = righe.Cells(6)
                If Not .strAdd(0).descr Is Nothing Then cella.AddParagraph(.strAdd(0).descr)
                cella = righe.Cells(7)
                cella.AddParagraph(Format(.strAdd(0).acu.DeltaRw, "0.0"))

                righe = tabella.AddRow
                cella = righe.Cells(0)
                cella.Shading.Color = Colors.LightGray
                cella.AddParagraph("2")
                cella = righe(1)
                strada = My.Application.Info.DirectoryPath & "\IMG\pareti\par6d.png"
                cella.AddImage(strada)
                cella = righe.Cells(2)
                If Not .par(6).descr Is Nothing Then cella.AddParagraph(.par(6).descr)
                cella = righe.Cells(3)
                cella.AddParagraph(Format(.par(6).MassaSup, "0.0"))
                cella = righe.Cells(4)
                cella = righe.Cells(5)
                cella.AddParagraph(Format(.par(6).acu.Rw, "0.0"))
                cella = righe.Cells(6)
                If Not .strAdd(6).descr Is Nothing Then cella.AddParagraph(.strAdd(6).descr)
                cella = righe.Cells(7)
                cella.AddParagraph(Format(.strAdd(6).acu.DeltaRw, "0.0"))

            Else

                For i As Integer = 5 To 8
                    righe = tabella.AddRow
                    cella = righe.Cells(0)
                    cella.Shading.Color = Colors.LightGray
                    cella.AddParagraph(CStr(i - 4))
                    cella = righe(1)
                    strada = My.Application.Info.DirectoryPath & "\IMG\pareti\par" & i & "g.png"
                    cella.AddImage(strada)
                    cella = righe.Cells(2)
                    If Not .par(i).descr Is Nothing Then cella.AddParagraph(.par(i).descr)
                    cella = righe.Cells(3)
                    cella.AddParagraph(Format(.par(i).MassaSup, "0.0"))
                    cella = righe.Cells(5)
                    cella.AddParagraph(Format(.par(i).acu.Rw, "0.0"))
                    cella = righe.Cells(6)
                    If Not .strAdd(i).descr Is Nothing Then cella.AddParagraph(.strAdd(i).descr)
                    cella = righe.Cells(7)
                    cella.AddParagraph(Format(.strAdd(i).acu.DeltaRw, "0.0"))
                Next
            End If

        End With


        sez.AddParagraph()
        sez.AddParagraph()
        'giunzioni 
        sez.AddParagraph("Giunzioni", "Heading3")

        ' Joint table: Tipo 1 lists only joint 2, labelled side 2. Any other Tipo lists joints 1
        ' to 4 with pictures lato1g to lato4g, each with its description and length to one
        ' decimal.
        tabella = sez.AddTable
        tabella.Borders.Width = 1
        colonna = tabella.AddColumn("1cm")
        colonna.Format.Alignment = ParagraphAlignment.Center
        tabella.AddColumn("1.5cm")
        tabella.AddColumn("12.5cm")

        colonna = tabella.AddColumn("2cm")
        colonna.Format.Alignment = ParagraphAlignment.Right

        righe = tabella.AddRow()
        righe.Shading.Color = Colors.LightGray
        righe.Format.Alignment = ParagraphAlignment.Left
        righe.VerticalAlignment = VerticalAlignment.Center

        cella = righe.Cells(0)
        cella.AddParagraph("Lato")
        cella = righe.Cells(2)
        cella.AddParagraph("Tipo di collegamento")
        cella = righe.Cells(3)
        cella.AddParagraph("Lunghezza [m]")
        If calp.Tipo = 1 Then
            righe = tabella.AddRow()
            cella = righe.Cells(0)
            cella.Shading.Color = Colors.LightGray
            cella.AddParagraph("2")
            cella = righe.Cells(1)
            strada = My.Application.Info.DirectoryPath & "\IMG\lati\lato2d.png"
            cella.AddImage(strada)
            cella = righe.Cells(2)
            If Not calp.giunto(2).Descr Is Nothing Then cella.AddParagraph(calp.giunto(2).Descr)
            cella = righe.Cells(3)
            cella.AddParagraph(Format(calp.giunto(2).Lungh, "0.0"))

        Else
            For i As Integer = 1 To 4
                righe = tabella.AddRow()
                cella = righe.Cells(0)
                cella.Shading.Color = Colors.LightGray
                cella.AddParagraph(i.ToString)
                cella = righe.Cells(1)
                strada = My.Application.Info.DirectoryPath & "\IMG\lati\lato" & i & "g.png"
                cella.AddImage(strada)
                cella = righe.Cells(2)
                If Not calp.giunto(i).Descr Is Nothing Then cella.AddParagraph(calp.giunto(i).Descr)
                cella = righe.Cells(3)
                cella.AddParagraph(Format(calp.giunto(i).Lungh, "0.0"))
            Next
        End If
        sez.AddParagraph()
        sez.AddParagraph()
        ' Flanking-path table. Tipo 1 shows path S-1 with Lij(2, 2) and path S-2 with Lij(2, 1),
        ' both described by joint 2. Any other Tipo shows the direct path with Lij(0, 0), then
        ' paths S-1 to S-4 with Lij(i, 3) and pictures percS-5g to percS-8g.
        sez.AddParagraph("Lij - Rumore da calpestio per trasmissione laterale relativo al percorso i-j", "Heading3")
        tabella = sez.AddTable
        tabella.Borders.Width = 1
        colonna = tabella.AddColumn("1cm")
        colonna.Format.Alignment = ParagraphAlignment.Center
        colonna.Shading.Color = Colors.LightGray

        tabella.AddColumn("1.5cm")
        tabella.AddColumn("12.5cm")

        colonna = tabella.AddColumn("2cm")
        colonna.Format.Alignment = ParagraphAlignment.Right

        righe = tabella.AddRow()
        righe.Shading.Color = Colors.LightGray
        righe.Format.Alignment = ParagraphAlignment.Left
        righe.VerticalAlignment = VerticalAlignment.Center
        cella = righe.Cells(0)
        cella.AddParagraph("Percorso")
        cella = righe.Cells(2)
        cella.AddParagraph("Tipo di collegamento")
        cella = righe.Cells(3)
        cella.AddParagraph("Lij [dB]")

        If calp.Tipo = 1 Then
            righe = tabella.AddRow
            righe.Cells(0).AddParagraph("S-1")
            cella = righe.Cells(1)
            strada = My.Application.Info.DirectoryPath & "\IMG\percorsi\perc2-Sd.png"

            cella.AddImage(strada)
            ' If reading the joint description throws, the exception is swallowed: the description
            ' cell stays empty and the row still gets its Lij value.
            Try
                righe.Cells(2).AddParagraph(calp.giunto(2).Descr)
            Catch ex As Exception

            End Try
            righe.Cells(3).AddParagraph(calp.Lij(2, 2).ToString("0.00"))
            righe = tabella.AddRow
            righe.Cells(0).AddParagraph("S-2")
            cella = righe.Cells(1)
            strada = My.Application.Info.DirectoryPath & "\IMG\percorsi\perc2-6d.png"
            cella.AddImage(strada)
            Try
                righe.Cells(2).AddParagraph(calp.giunto(2).Descr)
            Catch ex As Exception

            End Try
            righe.Cells(3).AddParagraph(calp.Lij(2, 1).ToString("0.00"))
        Else
            righe = tabella.AddRow
            righe.Cells(0).AddParagraph("S")
            cella = righe.Cells(1)
            strada = My.Application.Info.DirectoryPath & "\IMG\percorsi\percSg.png"
            cella.AddImage(strada)
            righe.Cells(2).AddParagraph("Trasmissione diretta")
            righe.Cells(3).AddParagraph(calp.Lij(0, 0).ToString("0.00"))
            For i As Integer = 1 To 4
                righe = tabella.AddRow
                righe.Cells(0).AddParagraph("S-" & i.ToString)
                cella = righe.Cells(1)
                strada = My.Application.Info.DirectoryPath & "\IMG\percorsi\percS-" & i + 4 & "g.png"
                cella.AddImage(strada)
                Try
                    righe.Cells(2).AddParagraph(calp.giunto(i).Descr)
                Catch ex As Exception

                End Try
                righe.Cells(3).AddParagraph(calp.Lij(i, 3).ToString("0.00"))
            Next
        End If


        sez.AddParagraph()
        sez.AddParagraph()
        ' L'n,w is checked against the maximum. The check passes only when the index is strictly
        ' below the limit, so a value equal to the maximum is marked red.
        par1 = sez.AddParagraph("Indice di valutazione del livello di pressione sonora di calpestio", "Heading3")

        tabella = sez.AddTable
        colonna = tabella.AddColumn("4cm")
        colonna.Format.Font.Bold = True
        tabella.AddColumn("5cm")
        righe = tabella.AddRow
        par1 = righe(0).AddParagraph("L'")
        testo = par1.AddFormattedText("n,w")
        testo.Subscript = True
        righe(1).AddParagraph(Format(calp.Indice, "0.0") & " dB")
        righe = tabella.AddRow
        righe(0).AddParagraph("Categoria dell'edificio")
        righe(1).AddParagraph(SdestUso(calp.DestUso))
        righe = tabella.AddRow
        par1 = righe(0).AddParagraph("L'")
        testo = par1.AddFormattedText("n,w")
        testo.Subscript = True
        par1.AddText(" massimo")
        righe(1).AddParagraph(Format(calp.IndiceRif, "0.0") & " dB")
        righe = tabella.AddRow
        cella = righe(0)
        cella.MergeRight = 1
        If calp.Indice < calp.IndiceRif Then
            cella.Shading.Color = Colors.LightGreen
            cella.AddParagraph("Limite verificato")
        Else
            cella.Shading.Color = Colors.Red
            cella.AddParagraph("Limite non verificato")
        End If

        sez.AddParagraph
        sez.AddParagraph()
        sez.AddParagraph()

        ' With bDett 2, each of par(0) to par(8) is described only when its Rw or Lnw is above 0.
        ' Here the picture letter is "g" for Tipo 0 and "d" for any other value. Tipo 1 labels
        ' only indexes 0, 2 and 6. For other Tipo values index 0 is "Divisorio" and index i is
        ' "Elemento" i - 4, so par(5) is Elemento 1.
        If bDett = 2 Then
            sez.AddParagraph("Elementi costituenti la struttura", "Heading3")
            For i As Integer = 0 To 8
                If calp.par(i).acu.Rw > 0 Or calp.par(i).acu.Lnw > 0 Then
                    sez.AddParagraph()
                    tabella = sez.AddTable
                    tabella.AddColumn("1.5cm")
                    tabella.AddColumn("15.5cm")
                    tabella.Borders.Top.Width = 1
                    tabella.Borders.Bottom.Width = 1
                    righe = tabella.AddRow
                    righe.Format.Font.Bold = True
                    righe.VerticalAlignment = VerticalAlignment.Center
                    righe(1).Shading.Color = Colors.LightGray

                    If i = 0 Then
                        If calp.Tipo = 0 Then
                            strada = My.Application.Info.DirectoryPath & "\IMG\pareti\parSg.png"
                        Else
                            strada = My.Application.Info.DirectoryPath & "\IMG\pareti\parSd.png"
                        End If
                    Else
                        If calp.Tipo = 0 Then
                            strada = My.Application.Info.DirectoryPath & "\IMG\pareti\par" & i & "g.png"
                        Else
                            strada = My.Application.Info.DirectoryPath & "\IMG\pareti\par" & i & "d.png"
                        End If
                    End If

                    righe(0).AddImage(strada)
                    If calp.Tipo = 1 Then
                        Select Case i
                            Case 0
                                righe(1).AddParagraph("Elemento 1")
                            Case 2
                                righe(1).AddParagraph("Divisorio")
                            Case 6
                                righe(1).AddParagraph("Elemento 2")
                        End Select
                    Else
                        If i = 0 Then
                            righe(1).AddParagraph("Divisorio")
                        Else
                            righe(1).AddParagraph("Elemento " & (i - 4).ToString)
                        End If
                    End If

                    ' nrImg is the element index, 0 to 8, so these charts never share a file name
                    ' with the layer charts below, which use 10 to 19.
                    ScriviPar(sez, calp.par(i), nrCalc, i)
                    sez.AddParagraph()
                End If

            Next
            ' An additional layer is shown when its ΔRw or ΔLw is above 0. strAdd(0), the emitting
            ' side, uses nrImg 10; strAdd(9), the receiving side, uses 19; strAdd(1) to strAdd(8)
            ' use 10 + i, that is 11 to 18.
            If calp.strAdd(0).acu.DeltaRw > 0 Or calp.strAdd(0).acu.DeltaLw > 0 Then
                sez.AddParagraph()

                tabella = sez.AddTable
                tabella.AddColumn("1.3cm")
                tabella.AddColumn("15.7cm")
                tabella.Borders.Top.Width = 1
                tabella.Borders.Bottom.Width = 1
                righe = tabella.AddRow
                righe.Format.Font.Bold = True
                righe.VerticalAlignment = VerticalAlignment.Center
                If calp.Tipo = 0 Then
                    strada = My.Application.Info.DirectoryPath & "\IMG\pareti\parSg.png"
                Else
                    strada = My.Application.Info.DirectoryPath & "\IMG\pareti\parSd.png"
                End If
                righe(0).AddImage(strada)
                righe(1).Shading.Color = Colors.LightGray
                righe(1).AddParagraph("Strato addizionale del divisorio - Lato emittente")
                ScriviPar(sez, calp.strAdd(0), nrCalc, 10)
                sez.AddParagraph()

            End If
            If calp.strAdd(9).acu.DeltaRw > 0 Or calp.strAdd(9).acu.DeltaLw > 0 Then
                sez.AddParagraph()

                tabella = sez.AddTable
                tabella.AddColumn("1.3cm")
                tabella.AddColumn("15.7cm")
                tabella.Borders.Top.Width = 1
                tabella.Borders.Bottom.Width = 1
                righe = tabella.AddRow
                righe.Format.Font.Bold = True
                righe.VerticalAlignment = VerticalAlignment.Center
                If calp.Tipo = 0 Then
                    strada = My.Application.Info.DirectoryPath & "\IMG\pareti\parSg.png"
                Else
                    strada = My.Application.Info.DirectoryPath & "\IMG\pareti\parSd.png"
                End If
                righe(0).AddImage(strada)
                righe(1).Shading.Color = Colors.LightGray
                righe(1).AddParagraph("Strato addizionale del divisorio - Lato ricevente")
                ScriviPar(sez, calp.strAdd(9), nrCalc, 19)

                sez.AddParagraph()

            End If

            For i As Integer = 1 To 8
                If calp.strAdd(i).acu.DeltaRw > 0 Or calp.strAdd(i).acu.DeltaLw > 0 Then
                    sez.AddParagraph()

                    tabella = sez.AddTable
                    tabella.AddColumn("1.3cm")
                    tabella.AddColumn("15.7cm")
                    tabella.Borders.Top.Width = 1
                    tabella.Borders.Bottom.Width = 1
                    righe = tabella.AddRow
                    righe.Format.Font.Bold = True
                    righe.VerticalAlignment = VerticalAlignment.Center
                    If calp.Tipo = 0 Then
                        strada = My.Application.Info.DirectoryPath & "\IMG\pareti\par" & i & "g.png"
                    Else
                        strada = My.Application.Info.DirectoryPath & "\IMG\pareti\par" & i & "d.png"
                    End If

                    righe(0).AddImage(strada)
                    righe(1).Shading.Color = Colors.LightGray
                    righe(1).AddParagraph("Strato addizionale dell'elemento " & i)
                    ScriviPar(sez, calp.strAdd(i), nrCalc, 10 + i)
                    sez.AddParagraph()
                End If
            Next

        End If

    End Sub


    ''' <summary>
    ''' Writes a footfall report layout: the title and description, a floor table with labelled
    ''' rows, a flanking-transmission heading, and the L'n,w check against the maximum, which passes
    ''' only when the index is strictly below it.
    ''' </summary>
    Private Sub ScriviCalpV(ByRef sez As Section, ByRef calp As ClsCalpestio, ByVal bDett As Byte, ByVal nrCalc As Integer)
        Dim par As Paragraph = sez.AddParagraph("CALCOLO DEL LIVELLO DI RUMORE DA CALPESTIO", "Heading2")
        par.AddLineBreak()
        par.AddText("TRA AMBIENTI")
        par.AddLineBreak()
        If Not calp.descr Is Nothing Then par.AddText(calp.descr)

        sez.AddParagraph()

        'solaio
        sez.AddParagraph("Livello di pressione sonora di calpestio del pavimento", "Heading3")

        Dim tabella As Table = sez.AddTable
        tabella.Borders.Width = 1
        Dim colonna As MigraDoc.DocumentObjectModel.Tables.Column = tabella.AddColumn("4cm")
        colonna.Shading.Color = Colors.LightGray
        tabella.AddColumn("8cm")
        colonna = tabella.AddColumn("2cm")
        colonna.Format.Alignment = ParagraphAlignment.Right
        tabella.AddColumn("3cm")

        Dim righe As Row = tabella.AddRow
        righe.Shading.Color = Colors.LightGray
        righe.Format.Alignment = ParagraphAlignment.Left
        righe.VerticalAlignment = VerticalAlignment.Center

        Dim cella As Cell = righe.Cells(1)
        cella.AddParagraph("Elemento")
        cella = righe.Cells(2)
        cella.AddParagraph("Massa superficiale [kg/m²]")
        cella = righe.Cells(3)
        Dim par1 As Paragraph = cella.AddParagraph("L")
        Dim testo As FormattedText = par1.AddFormattedText("n,w")
        testo.Subscript = True
        par1.AddText("/")
        Dim fontSimb As New Font("Symbol")
        par1.AddFormattedText("D", fontSimb)
        par1.AddText("L")
        testo = par1.AddFormattedText("w")
        testo.Subscript = True

        With calp
            righe = tabella.AddRow
            righe.VerticalAlignment = VerticalAlignment.Center
            righe.Cells(0).AddParagraph("Solaio")
            righe = tabella.AddRow
            righe.VerticalAlignment = VerticalAlignment.Center
            righe.Cells(0).AddParagraph("Massetto galleggiante")
        End With

        'trasmissioni laterali
        sez.AddParagraph()
        sez.AddParagraph("Trasmissioni laterali", "Heading3")
        tabella = sez.AddTable
        colonna = tabella.AddColumn("8cm")
        colonna.Format.Font.Bold = True
        colonna = tabella.AddColumn("2cm")

        'indice di valutazione
        sez.AddParagraph()
        sez.AddParagraph("Indice di valutazione del livello di pressione sonora di calpestio", "Heading3")
        tabella = sez.AddTable
        colonna = tabella.AddColumn("4cm")
        colonna.Format.Font.Bold = True
        tabella.AddColumn("5cm")
        righe = tabella.AddRow
        par1 = righe(0).AddParagraph("L'")
        testo = par1.AddFormattedText("n,w")
        testo.Subscript = True
        righe(1).AddParagraph(Format(calp.Indice, "0.0") & " dB")
        righe = tabella.AddRow
        righe(0).AddParagraph("Categoria dell'edificio")
        righe(1).AddParagraph(SdestUso(calp.DestUso))
        righe = tabella.AddRow
        par1 = righe(0).AddParagraph("L'")
        testo = par1.AddFormattedText("n,w")
        testo.Subscript = True
        par1.AddText(" massimo")
        righe(1).AddParagraph(Format(calp.IndiceRif, "0.0") & " dB")
        righe = tabella.AddRow
        cella = righe(0)
        cella.MergeRight = 1
        If calp.Indice < calp.IndiceRif Then
            cella.Shading.Color = Colors.LightGreen
            cella.AddParagraph("Limite verificato")
        Else
            cella.Shading.Color = Colors.Red
            cella.AddParagraph("Limite non verificato")
        End If
        If bDett = 2 Then
            sez.AddParagraph("Elementi costituenti la struttura", "Heading3")

            sez.AddParagraph()


            tabella = sez.AddTable
            tabella.AddColumn("17cm")
            tabella.Borders.Top.Width = 1
            tabella.Borders.Bottom.Width = 1
            righe = tabella.AddRow
            righe.Format.Font.Bold = True
            righe.VerticalAlignment = VerticalAlignment.Center
            righe.Shading.Color = Colors.LightGray
            righe(0).AddParagraph("Solaio")

            sez.AddParagraph()

            sez.AddParagraph()


            tabella = sez.AddTable
            tabella.AddColumn("17cm")
            tabella.Borders.Top.Width = 1
            tabella.Borders.Bottom.Width = 1
            righe = tabella.AddRow
            righe.Format.Font.Bold = True
            righe.VerticalAlignment = VerticalAlignment.Center
            righe.Shading.Color = Colors.LightGray
            righe(0).AddParagraph("Massetto")

            sez.AddParagraph()


        End If
    End Sub

    ''' <summary>
    ''' Report for a single separating-element calculation, with nrCalc 0 for its chart files.
    ''' </summary>
    Public Sub CreaDocDiv(ByRef div As ClsDivisorio, ByVal bDett As Byte)
        Dim doc As Document = New Document
        ImpostaDoc(doc)
        Dim sezione As Section = doc.AddSection
        ScriviDiv(sezione, div, bDett, 0)
        MostraDoc(doc)
    End Sub

    ''' <summary>
    ''' Writes one separating-element calculation: a table of partition S and its eight flanking
    ''' elements with their additional layers, the four joints, thirteen transmission paths with
    ''' their Rij values, the R'w check, and, when bDett is 2, every build-up. Throughout, Tipo 0 or
    ''' 8 selects the "g" pictures and any other Tipo the "d" pictures.
    ''' </summary>
    Private Sub ScriviDiv(ByRef sez As Section, ByRef div As ClsDivisorio, ByVal bDett As Byte, ByVal nrCalc As Integer)
        Dim par As Paragraph = sez.AddParagraph("CALCOLO DEL POTERE FONOISOLANTE APPARENTE", "Heading2")
        par.AddLineBreak()
        par.AddText("DEL DIVISORIO TRA APPARTAMENTI")
        par.AddLineBreak()
        If Not div.descr Is Nothing Then par.AddText(div.descr)

        sez.AddParagraph()
        sez.AddParagraph()
        sez.AddParagraph("Elementi che compongono la struttura", "Heading3")

        ' Eight columns, 17 cm in all. The layout matches ScriviCalp, but an area column takes the
        ' place of Ln,eq,0,w.
        Dim tabella As Table = sez.AddTable
        tabella.Borders.Width = 1
        Dim colonna As MigraDoc.DocumentObjectModel.Tables.Column = tabella.AddColumn("1cm")
        colonna.Format.Alignment = ParagraphAlignment.Center
        tabella.AddColumn("1.5cm")
        tabella.AddColumn("3.5cm")
        For i As Integer = 1 To 3
            colonna = tabella.AddColumn("2cm")
            colonna.Format.Alignment = ParagraphAlignment.Right
        Next
        tabella.AddColumn("3cm")
        colonna = tabella.AddColumn("2cm")
        colonna.Format.Alignment = ParagraphAlignment.Right

        Dim riga As Row = tabella.AddRow()
        riga.Shading.Color = Colors.LightGray
        riga.Format.Alignment = ParagraphAlignment.Left
        riga.VerticalAlignment = VerticalAlignment.Center

        Dim cella As Cell = riga.Cells(2)
        cella.AddParagraph("Elemento")
        cella = riga.Cells(3)
        cella.AddParagraph("Massa superficiale [kg/m²]")
        cella = riga.Cells(4)
        cella.AddParagraph("Area [m²]")
        cella = riga.Cells(5)
        Dim par1 As Paragraph = cella.AddParagraph("R")
        Dim testo As FormattedText = par1.AddFormattedText("w")
        testo.Subscript = True
        par1.AddText(" [dB]")
        cella = riga.Cells(6)
        cella.AddParagraph("Strato addizionale")
        cella = riga.Cells(7)
        par1 = cella.AddParagraph
        Dim fontSimb As New Font("Symbol")
        testo = par1.AddFormattedText("D", fontSimb)
        par1.AddText("R")
        testo = par1.AddFormattedText("w")
        testo.Subscript = True
        par1.AddText(" [dB]")

        With div
            ' The S row is merged down one row in its first six cells, so the emitting-side layer
            ' strAdd(0) and the receiving-side layer strAdd(9) each get their own row in the last
            ' two columns, with ΔRw.
            riga = tabella.AddRow
            cella = riga.Cells(0)
            cella.MergeDown = 1
            cella.Shading.Color = Colors.LightGray

            cella.AddParagraph("S")
            cella = riga(1)
            cella.MergeDown = 1
            If div.Tipo = 0 Or div.Tipo = 8 Then
                Dim strada = My.Application.Info.DirectoryPath & "\IMG\pareti\parSg.png"
                cella.AddImage(strada)
            Else
                Dim strada = My.Application.Info.DirectoryPath & "\IMG\pareti\parSd.png"
                cella.AddImage(strada)
            End If
            cella = riga.Cells(2)
            cella.MergeDown = 1
            If Not .par(0).descr Is Nothing Then cella.AddParagraph(.par(0).descr)
            cella = riga.Cells(3)
            cella.MergeDown = 1
            cella.AddParagraph(Format(.par(0).MassaSup, "0.0"))
            cella = riga.Cells(4)
            cella.MergeDown = 1
            cella.AddParagraph(Format(.par(0).Area(0), "0.00"))
            cella = riga.Cells(5)
            cella.MergeDown = 1
            cella.AddParagraph(Format(.par(0).acu.Rw, "0.0"))
            cella = riga(6)
            cella.AddParagraph("Lato emitt: " & .strAdd(0).descr)
            cella = riga(7)
            cella.AddParagraph(Format(.strAdd(0).acu.DeltaRw, "0.0"))
            riga = tabella.AddRow
            cella = riga.cells(6)
            cella.AddParagraph("Lato ricev: " & .strAdd(9).descr)
            cella = riga.cells(7)
            cella.AddParagraph(Format(.strAdd(9).acu.DeltaRw, "0.0"))
            ' Flanking elements par(1) to par(8) follow, numbered 1 to 8. Each shows its mass, its
            ' first area Area(0), its Rw, and its layer strAdd(i) with ΔRw.
            For i As Integer = 1 To 8
                riga = tabella.AddRow
                cella = riga.Cells(0)
                cella.Shading.Color = Colors.LightGray
                cella.AddParagraph(i.ToString)
                cella = riga(1)

                If div.Tipo = 0 Or div.Tipo = 8 Then
                    Dim strada = My.Application.Info.DirectoryPath & "\IMG\pareti\par" & i & "g.png"
                    cella.AddImage(strada)
                Else
                    Dim strada = My.Application.Info.DirectoryPath & "\IMG\pareti\par" & i & "d.png"
                    cella.AddImage(strada)
                End If
                cella = riga.Cells(2)
                If Not .par(i).descr Is Nothing Then cella.AddParagraph(.par(i).descr)
                cella = riga.Cells(3)
                cella.AddParagraph(Format(.par(i).MassaSup, "0.0"))
                cella = riga.Cells(4)
                cella.AddParagraph(Format(.par(i).Area(0), "0.00"))
                cella = riga.Cells(5)
                cella.AddParagraph(Format(.par(i).acu.Rw, "0.0"))
                cella = riga(6)
                If Not .strAdd(i).descr Is Nothing Then cella.AddParagraph(.strAdd(i).descr)
                cella = riga(7)
                cella.AddParagraph(Format(.strAdd(i).acu.DeltaRw, "0.0"))

            Next
        End With

        sez.AddParagraph()
        sez.AddParagraph()
        'giunzioni 
        sez.AddParagraph("Giunzioni", "Heading3")

        tabella = sez.AddTable
        tabella.Borders.Width = 1
        colonna = tabella.AddColumn("1cm")
        colonna.Format.Alignment = ParagraphAlignment.Center
        tabella.AddColumn("1.5cm")
        tabella.AddColumn("12.5cm")
        colonna = tabella.AddColumn("2cm")
        colonna.Format.Alignment = ParagraphAlignment.Right

        riga = tabella.AddRow()
        riga.Shading.Color = Colors.LightGray
        riga.Format.Alignment = ParagraphAlignment.Left
        riga.VerticalAlignment = VerticalAlignment.Center

        cella = riga.Cells(0)
        cella.AddParagraph("Lato")
        cella = riga.Cells(2)
        cella.AddParagraph("Tipo di collegamento")
        cella = riga.Cells(3)
        cella.AddParagraph("Lunghezza [m]")
        ' Joints 1 to 4, each with its description and its length to one decimal.
        For i As Integer = 1 To 4
            riga = tabella.AddRow()
            cella = riga.Cells(0)
            cella.Shading.Color = Colors.LightGray
            cella.AddParagraph(i.ToString)
            cella = riga(1)
            If div.Tipo = 0 Or div.Tipo = 8 Then
                Dim strada = My.Application.Info.DirectoryPath & "\IMG\lati\lato" & i & "g.png"
                cella.AddImage(strada)
            Else
                Dim strada = My.Application.Info.DirectoryPath & "\IMG\lati\lato" & i & "d.png"
                cella.AddImage(strada)
            End If

            cella = riga.Cells(2)
            If Not div.giunto(i).Descr Is Nothing Then cella.AddParagraph(div.giunto(i).Descr)
            cella = riga.cells(3)
            cella.AddParagraph(Format(div.giunto(i).Lungh, "0.0"))
        Next

        sez.AddParagraph()
        sez.AddParagraph()
        sez.AddParagraph("Rij - Potere fonoisolante per trasmissione laterale relativo al percorso i-j", "Heading3")

        tabella = sez.AddTable
        tabella.Borders.Width = 1
        colonna = tabella.AddColumn("1cm")
        colonna.Format.Alignment = ParagraphAlignment.Center
        colonna.Shading.Color = Colors.LightGray

        tabella.AddColumn("1.5cm")
        tabella.AddColumn("12.5cm")

        colonna = tabella.AddColumn("2cm")
        colonna.Format.Alignment = ParagraphAlignment.Right

        riga = tabella.AddRow()
        riga.Shading.Color = Colors.LightGray
        riga.Format.Alignment = ParagraphAlignment.Left
        riga.VerticalAlignment = VerticalAlignment.Center
        cella = riga.Cells(0)
        cella.AddParagraph("Percorso")
        cella = riga.Cells(2)
        cella.AddParagraph("Tipo di collegamento")
        cella = riga.Cells(3)
        cella.AddParagraph("Rij [dB]")

        ' Path rows: S is direct transmission with Rij(0, 0). Then, for each joint i, come three
        ' flanking paths: i to i + 4 with Rij(i, 1), i to S with Rij(i, 2), and S to i + 4 with
        ' Rij(i, 3). For joint 1 these are paths 1-5, 1-S and S-5, making thirteen rows in all.
        riga = tabella.AddRow
        riga.Cells(0).AddParagraph("S")
        cella = riga.Cells(1)
        If div.Tipo = 0 Or div.Tipo = 8 Then
            Dim strada = My.Application.Info.DirectoryPath & "\IMG\percorsi\percSg.png"
            cella.AddImage(strada)
        Else
            Dim strada = My.Application.Info.DirectoryPath & "\IMG\percorsi\percSd.png"
            cella.AddImage(strada)
        End If

        riga.Cells(2).AddParagraph("Trasmissione diretta")
        riga.Cells(3).AddParagraph(div.Rij(0, 0).ToString("0.00"))
        For i As Integer = 1 To 4
            riga = tabella.AddRow
            riga.Cells(0).AddParagraph(i.ToString & "-" & (i + 4).ToString)
            cella = riga.Cells(1)
            If div.Tipo = 0 Or div.Tipo = 8 Then
                Dim strada = My.Application.Info.DirectoryPath & "\IMG\percorsi\perc" & i & "-" & i + 4 & "g.png"
                cella.AddImage(strada)
            Else
                Dim strada = My.Application.Info.DirectoryPath & "\IMG\percorsi\perc" & i & "-" & i + 4 & "d.png"
                cella.AddImage(strada)
            End If
            ' As in ScriviCalp, a failing read of the joint description leaves the cell empty, and
            ' the Rij value is still written.
            Try
                riga.Cells(2).AddParagraph(div.giunto(i).Descr)
            Catch ex As Exception

            End Try

            riga.Cells(3).AddParagraph(div.Rij(i, 1).ToString("0.00"))
        Next

        For i As Integer = 1 To 4
            riga = tabella.AddRow
            riga.Cells(0).AddParagraph(i.ToString & "-S")
            cella = riga.Cells(1)
            If div.Tipo = 0 Or div.Tipo = 8 Then
                Dim strada = My.Application.Info.DirectoryPath & "\IMG\percorsi\perc" & i & "-Sg.png"
                cella.AddImage(strada)
            Else
                Dim strada = My.Application.Info.DirectoryPath & "\IMG\percorsi\perc" & i & "-Sd.png"
                cella.AddImage(strada)
            End If

            Try
                riga.Cells(2).AddParagraph(div.giunto(i).Descr)
            Catch ex As Exception

            End Try
            riga.Cells(3).AddParagraph(div.Rij(i, 2).ToString("0.00"))
        Next


        For i As Integer = 1 To 4
            riga = tabella.AddRow
            riga.Cells(0).AddParagraph("S-" & (i + 4).ToString)
            cella = riga.Cells(1)
            If div.Tipo = 0 Or div.Tipo = 8 Then
                Dim strada = My.Application.Info.DirectoryPath & "\IMG\percorsi\percS-" & i + 4 & "g.png"
                cella.AddImage(strada)
            Else
                Dim strada = My.Application.Info.DirectoryPath & "\IMG\percorsi\percS-" & i + 4 & "d.png"
                cella.AddImage(strada)
            End If

            Try
                riga.Cells(2).AddParagraph(div.giunto(i).Descr)
            Catch ex As Exception

            End Try
            riga.Cells(3).AddParagraph(div.Rij(i, 3).ToString("0.00"))
        Next

        sez.AddParagraph()
        sez.AddParagraph()
        par1 = sez.AddParagraph("Indice di valutazione del potere fonoisolante", "Heading3")

        tabella = sez.AddTable
        colonna = tabella.AddColumn("4cm")
        colonna.Format.Font.Bold = True
        tabella.AddColumn("6cm")
        riga = tabella.AddRow
        par1 = riga(0).AddParagraph("R'")
        testo = par1.AddFormattedText("w")
        testo.Subscript = True
        riga(1).AddParagraph(Format(div.Indice, "0.0") & " dB")
        riga = tabella.AddRow
        riga(0).AddParagraph("Categoria dell'edificio")
        riga(1).AddParagraph(SdestUso(div.DestUso))

        riga = tabella.AddRow
        par1 = riga(0).AddParagraph("R'")
        testo = par1.AddFormattedText("w")
        testo.Subscript = True
        par1.AddText(" minimo")
        riga(1).AddParagraph(Format(div.IndiceRif, "0.0") & " dB")
        riga = tabella.AddRow
        cella = riga(0)
        cella.MergeRight = 1
        ' R'w must be strictly above the minimum to pass, so an index equal to the minimum is
        ' marked red.
        If div.Indice > div.IndiceRif Then
            cella.Shading.Color = Colors.LightGreen
            cella.AddParagraph("Limite verificato")
        Else
            cella.Shading.Color = Colors.Red
            cella.AddParagraph("Limite non verificato")
        End If
        ' For destination 2 or any code above 3, and only when the receiving-room volume is above
        ' 0, DnT,w is added below the check. The volume is printed as stored, without a number
        ' format.
        If div.DestUso = 2 Or div.DestUso > 3 Then
            If div.Vol > 0 Then
                riga = tabella.AddRow
                riga.VerticalAlignment = VerticalAlignment.Center
                riga(0).AddParagraph("Volume del locale ricevente")
                riga(1).AddParagraph(div.Vol & " m³")
                riga = tabella.AddRow
                par1 = riga(0).AddParagraph("D")
                testo = par1.AddFormattedText("nT,w")
                testo.Subscript = True
                riga(1).AddParagraph(Format(div.DnTw, "0.0") & " dB")
            End If

        End If

        sez.AddParagraph()
        sez.AddParagraph()
        sez.AddParagraph()


        ' bDett 2 describes all nine parts, par(0) to par(8), with no value filter. Index 0 is
        ' labelled "Divisorio" and the others "Elemento i", each followed by its ScriviPar block
        ' with nrImg equal to the index.
        If bDett = 2 Then
            sez.AddParagraph("Elementi costituenti la struttura", "Heading3")
            For i As Integer = 0 To 8
                sez.AddParagraph()

                tabella = sez.AddTable
                tabella.AddColumn("1.5cm")
                tabella.AddColumn("15.5cm")
                tabella.Borders.Top.Width = 1
                tabella.Borders.Bottom.Width = 1
                riga = tabella.AddRow
                riga.Format.Font.Bold = True
                riga.VerticalAlignment = VerticalAlignment.Center
                riga(1).Shading.Color = Colors.LightGray
                If i = 0 Then
                    If div.Tipo = 0 Or div.Tipo = 8 Then
                        Dim strada = My.Application.Info.DirectoryPath & "\IMG\pareti\parSg.png"
                        riga(0).AddImage(strada)
                    Else
                        Dim strada = My.Application.Info.DirectoryPath & "\IMG\pareti\parSd.png"
                        riga(0).AddImage(strada)
                    End If
                Else
                    If div.Tipo = 0 Or div.Tipo = 8 Then
                        Dim strada = My.Application.Info.DirectoryPath & "\IMG\pareti\par" & i & "g.png"
                        riga(0).AddImage(strada)
                    Else
                        Dim strada = My.Application.Info.DirectoryPath & "\IMG\pareti\par" & i & "d.png"
                        riga(0).AddImage(strada)
                    End If
                End If

                If i = 0 Then
                    riga(1).AddParagraph("Divisorio")
                Else
                    riga(1).AddParagraph("Elemento " & i)
                End If

                ScriviPar(sez, div.par(i), nrCalc, i)
                sez.AddParagraph()
            Next
            ' Layers are listed only when their own Rw is above 0. strAdd(0) uses nrImg 10,
            ' strAdd(9) uses 19, and strAdd(1) to strAdd(8) use 10 + i, so no two charts in one
            ' calculation share a file name.
            If div.strAdd(0).acu.Rw > 0 Then
                sez.AddParagraph()

                tabella = sez.AddTable
                tabella.AddColumn("1.3cm")
                tabella.AddColumn("15.7cm")
                tabella.Borders.Top.Width = 1
                tabella.Borders.Bottom.Width = 1
                riga = tabella.AddRow
                riga.Format.Font.Bold = True
                riga.VerticalAlignment = VerticalAlignment.Center
                If div.Tipo = 0 Or div.Tipo = 8 Then
                    Dim strada = My.Application.Info.DirectoryPath & "\IMG\pareti\parSg.png"
                    riga(0).AddImage(strada)
                Else
                    Dim strada = My.Application.Info.DirectoryPath & "\IMG\pareti\parSd.png"
                    riga(0).AddImage(strada)
                End If
                riga(1).Shading.Color = Colors.LightGray
                riga(1).AddParagraph("Strato addizionale del divisorio - Lato emittente")
                ScriviPar(sez, div.strAdd(0), nrCalc, 10)
                sez.AddParagraph()

            End If
            If div.strAdd(9).acu.Rw > 0 Then
                sez.AddParagraph()

                tabella = sez.AddTable
                tabella.AddColumn("1.3cm")
                tabella.AddColumn("15.7cm")
                tabella.Borders.Top.Width = 1
                tabella.Borders.Bottom.Width = 1
                riga = tabella.AddRow
                riga.Format.Font.Bold = True
                riga.VerticalAlignment = VerticalAlignment.Center
                If div.Tipo = 0 Or div.Tipo = 8 Then
                    Dim strada = My.Application.Info.DirectoryPath & "\IMG\pareti\parSg.png"
                    riga(0).AddImage(strada)
                Else
                    Dim strada = My.Application.Info.DirectoryPath & "\IMG\pareti\parSd.png"
                    riga(0).AddImage(strada)
                End If
                riga(1).Shading.Color = Colors.LightGray
                riga(1).AddParagraph("Strato addizionale del divisorio - Lato ricevente")
                ScriviPar(sez, div.strAdd(9), nrCalc, 19)

                sez.AddParagraph()

            End If
            For i As Integer = 1 To 8
                If div.strAdd(i).acu.Rw > 0 Then
                    sez.AddParagraph()

                    tabella = sez.AddTable
                    tabella.AddColumn("1.3cm")
                    tabella.AddColumn("15.7cm")
                    tabella.Borders.Top.Width = 1
                    tabella.Borders.Bottom.Width = 1
                    riga = tabella.AddRow
                    riga.Format.Font.Bold = True
                    riga.VerticalAlignment = VerticalAlignment.Center
                    If div.Tipo = 0 Or div.Tipo = 8 Then
                        Dim strada = My.Application.Info.DirectoryPath & "\IMG\pareti\par" & i & "g.png"
                        riga(0).AddImage(strada)
                    Else
                        Dim strada = My.Application.Info.DirectoryPath & "\IMG\pareti\par" & i & "d.png"
                        riga(0).AddImage(strada)
                    End If

                    riga(1).Shading.Color = Colors.LightGray
                    riga(1).AddParagraph("Strato addizionale dell'elemento " & i)
                    ScriviPar(sez, div.strAdd(i), nrCalc, 10 + i)
                    sez.AddParagraph()
                End If
            Next

        End If

    End Sub

    ''' <summary>
    ''' The two zoom buttons switch between fixed preview modes: this one sets BestFit, and the one
    ''' below sets FullPage, which shows a whole page at once.
    ''' </summary>
    Private Sub BtnZoomPiu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoomPiu.Click
        view.Zoom = MigraDoc.Rendering.Forms.Zoom.BestFit
    End Sub

    Private Sub BtnZoomMeno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoomMeno.Click
        view.Zoom = MigraDoc.Rendering.Forms.Zoom.FullPage
    End Sub

    Private Sub FrmRTFrep_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub


End Class
