Imports it.zenvozo.base

Partial Public Class FrmCalpestio
    Inherits System.Windows.Forms.Form

    'Categoria selezionata

#Region "GRUPPO GIUNTI al carico normalizzato 500 Kg/mq"

    Private Sub CaricaGiunti()

        ' Only junction 2 is shown in this case, in row 0. The other branch fills rows 0..3 from
        ' junctions 1..4.
        If calp.Tipo = 1 Then 'Il caso Legno-legno

            Dim giunt As ClsGiunto = calp.giunto(2)
            GrdLati.Rows(0).Cells(2).Value = giunt.Descr
            GrdLati.Rows(0).Cells(3).Value = giunt.Lungh
            ' Only types 4..9 take S1 and load, and only those get editable yellow cells. Other
            ' types show "-" and are locked, so stale values cannot be edited.
            If (giunt.Tipo > 3) And (giunt.Tipo < 10) Then
                GrdLati.Rows(0).Cells(4).Value = giunt.S1
                GrdLati.Rows(0).Cells(5).Value = giunt.Carico
                GrdLati.Rows(0).Cells(6).Value = giunt.DeltaL.ToString("0.00")
                For j As Integer = 4 To 5
                    GrdLati.Rows(0).Cells(j).ReadOnly = False
                    GrdLati.Rows(0).Cells(j).Style.BackColor = Color.LightYellow
                Next
            Else
                GrdLati.Rows(0).Cells(4).Value = "-"
                GrdLati.Rows(0).Cells(5).Value = "-"
                GrdLati.Rows(0).Cells(6).Value = "-"
                For j As Integer = 4 To 5
                    GrdLati.Rows(0).Cells(j).ReadOnly = True
                    GrdLati.Rows(0).Cells(j).Style.BackColor = Color.White
                Next
            End If
            giunt = Nothing
            AggiornaGiunti(2)

        Else 'Legno-muratura, Massetto-legno
            For i As Integer = 1 To 4
                Dim giunt As ClsGiunto = calp.giunto(i)
                '20190713 inserito dopo aver risistemato l'elaborazione
                GrdLati.Rows(i - 1).Cells(2).Value = giunt.Descr
                GrdLati.Rows(i - 1).Cells(3).Value = giunt.Lungh
                If (giunt.Tipo > 3) And (giunt.Tipo < 10) Then
                    GrdLati.Rows(i - 1).Cells(4).Value = giunt.S1
                    GrdLati.Rows(i - 1).Cells(5).Value = giunt.Carico
                    GrdLati.Rows(i - 1).Cells(6).Value = giunt.DeltaL.ToString("0.00")
                    For j As Integer = 4 To 5
                        GrdLati.Rows(i - 1).Cells(j).ReadOnly = False
                        GrdLati.Rows(i - 1).Cells(j).Style.BackColor = Color.LightYellow
                    Next
                Else
                    GrdLati.Rows(i - 1).Cells(4).Value = "-"
                    GrdLati.Rows(i - 1).Cells(5).Value = "-"
                    GrdLati.Rows(i - 1).Cells(6).Value = "-"
                    For j As Integer = 4 To 5
                        GrdLati.Rows(i - 1).Cells(j).ReadOnly = True
                        GrdLati.Rows(i - 1).Cells(j).Style.BackColor = Color.White
                    Next
                End If
                giunt = Nothing
                AggiornaGiunti(i)
            Next
        End If

        ' BKijLab 1..3 picks which laboratory quantity is used. A value of 0 means no measured
        ' junction data, so the panel is hidden.
        If calp.BKijLab > 0 Then
            RbtGiuntiMis.Checked = True
            Select Case calp.BKijLab
                Case 1 : RbtLabKij.Checked = True
                Case 2 : RbtLabDvij.Checked = True
                Case 3 : RbtLabDnfij.Checked = True
            End Select
        Else
            RbtGiuntiMis.Checked = False
            PnlDnfij.Visible = False
        End If

    End Sub

#End Region

    Private Sub TxtDescr_TextChanged(sender As Object, e As EventArgs) Handles txtDescr.TextChanged
        calp.descr = Trim(txtDescr.Text)
    End Sub

    Private Sub BtnRel_Click(sender As Object, e As EventArgs) Handles btnRelC.Click
        'Intanto si sceglie se vi sono stratigrafie su cui fare relazione
        Dim ris As DialogResult = MessageBox.Show( _
                          "Inserire le stratigrafie in relazione?", "Relazione",
                          MessageBoxButtons.YesNo)
        ' 2 adds the layer build-ups to the report and 0 leaves them out.
        If ris = DialogResult.Yes Then
            FrmRTFrep.CreaDocCalp(calp, 2)
        Else
            FrmRTFrep.CreaDocCalp(calp, 0)
        End If

        FrmRTFrep.ShowDialog()

    End Sub

    Private Sub BtnProg_Click(sender As Object, e As EventArgs)

        'Controlli sulla descizione
        If calp.descr = "" Then
            MessageBox.Show("Inserire la descrizione", "Inserisci")
            txtDescr.Focus()
            Exit Sub
        End If

        Me.Hide()

    End Sub

    Private Sub BtnAnn_Click(sender As Object, e As EventArgs)
        'Annulla la selezione e chiusura
        calp.descr = ""
        Me.Hide()
    End Sub

    Private Sub TxtArea_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtArea.KeyPress
        e.KeyChar = ZenvozoUtil.Reali(e.KeyChar)
    End Sub

    Private Sub TxtArea_TextChanged(sender As Object, e As EventArgs) Handles txtArea.TextChanged
        ' The area goes to the base floor slot: 2 when Tipo is 1, otherwise 0. Text that does not
        ' parse as a number stores 0. The slot's row is refilled too, so that its hidden area cell,
        ' read back by GrdElem_CellEndEdit, holds the area typed here.
        If calp.Tipo = 1 Then
            calp.par(2).Area(0) = Val(ZenvozoUtil.VirgPunto(txtArea.Text))
            AggElem(2)
        Else
            calp.par(0).Area(0) = Val(ZenvozoUtil.VirgPunto(txtArea.Text))
            AggElem(0)
        End If

    End Sub

    Private Sub BtnStrati_Click(sender As Object, e As EventArgs) Handles btnStrati.Click

        'il tasto 'btnStrati' viene attivato solo se l'elemento non è bianco
        'Prepara la stratigrafia
        If FrmParete IsNot Nothing Then
            FrmParete.Close()
            FrmParete.Dispose()
        End If
        With FrmParete
            .WindowState = System.Windows.Forms.FormWindowState.Normal
            .parete = elem.Clone()
            .cboTipo.Enabled = False
            .pnlApriSalva.Visible = False
            .pnlOkAnn.Visible = True
            .btnSalvaArch.Visible = True
            .grpAcu.Visible = True
            .ShowDialog(Me)
            'Ora salva la stratigrafia dell'elemento solo in caso di click su 'OK'
            If .parete.MassaSup > 0 Then
                elem = .parete.Clone()
                .Close()
                .Dispose()
            End If
        End With

        'Ricarica i dati strati
        RiempiCampiElem()

    End Sub

#Region "Selezione della categoria per singolo elemento"
    'Anche in FrmParete'

    Private Sub BtnSel_Click(sender As Object, e As EventArgs) Handles btnSel.Click
        FrmElem.tipoCalc = 3
        FrmElem.ShowDialog()

        'Fintantochè non imposto la categoria
        If Not FrmElem.elem.cat = "" Then

            'Inserisce la categoria solo ai pavimenti
            elem = FrmElem.elem.Clone()  'Pronta per essere usata nel calcolo
            cat = elem.cat
            StileTasti()       'Colora il tasto di selezione  per questa categoria
            RiempiCampiElem()

        End If

        ' Disposing the dialog makes the next ShowDialog start with a fresh default instance.
        FrmElem.Close()
        FrmElem.Dispose()

    End Sub

    Private Sub RiempiCampiElem()

        lblCat.Text = NomeCat(elem.cat)                 'Tipo parete
        txtTitolo.Text = elem.descr
        txtDescrDett.Text = elem.descrDett
        ' The label shows the same Rw that colAggPar will store.
        If elem.acu.bRwInt Then  'Rw  interpolato
            lblRwElem.Text = elem.acu.RwInt.ToString("0.0")
        Else
            lblRwElem.Text = elem.acu.Rw.ToString("0.0")
        End If
        lblMassaSup.Text = elem.MassaSup.ToString("0.0")

        ' Layers can be edited only for an element that has materials.
        If elem.materiali.Count = 0 Then
            btnStrati.Enabled = False
        Else
            btnStrati.Enabled = True
        End If

    End Sub

#End Region

#Region " GRIGLIA Elementi e Aggiuntivi da inserire direttamente su grid"

    Private Sub GrdElem_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdElem.CellClick
        If e.RowIndex < 0 Then Exit Sub

        'Sulla griglia i prodotti inseribili sono sempre 
        '   3*NTasselli + 1  = 11 righe
        '   Ognuna può contenere:
        '       1 prodotto selezionato e 1 relativo alla linea di massa
        'Il relativo indice ( 0* ,1 ,...9 o 10) dipende dal tipo di elemento:
        '   Tasselli -> NTasselli* [+1] = 3!  + 1 oppure
        '   Pareti   ->    [5 *]   +   4  oppure
        '             [0*] [9] + 3     -> se il pavimento è a strati uguali
        'delle righe del grid, in funzione del tipo di costruzione.
        'Si gestiscono  le 2 colonne cliccabili affiancate del grid Elem

        'Reperimento IDelem
        IDelem = RigaToInd(e.RowIndex)

        ' A click on the row header only loads a copy into elem. calp does not change.
        If e.ColumnIndex < 0 Then 'Caricamento su elem dall'array
            elem = calp.par(IDelem).Clone() 'Per non agire sull'originale
            cat = elem.cat
            StileTasti()       'Colora il tasto di selezione  per questa categoria
            RiempiCampiElem()
            Exit Sub
        End If

        Dim msgRis As DialogResult
        Select Case GrdElem.Columns(e.ColumnIndex).Name
            Case "colAggPar"
                'Se sono in una linea di massa esce
                If IDelem = 9 Then Exit Sub
                'Se il contenuto della cella è sorgente errore esce con avviso
                If elem.acu.Rw = 0 Or elem.MassaSup = 0 Then
                    MessageBox.Show("Selezionare un elemento con Rw>0")
                    Exit Sub
                End If
                'Se è SRI, chiede se inserire lo stesso
                Dim csvf As DataGridViewButtonCell = GrdElem.Rows(e.RowIndex).Cells(GrdElem.Columns("colAggPar").Index)
                ' FlatStyle doubles as the suitability flag. StileTasti sets Standard only on rows
                ' that fit the current category, so a Flat button means a warning and the user
                ' must confirm.
                If csvf.FlatStyle = FlatStyle.Flat Then
                    msgRis = MessageBox.Show("L'elemento selezionato non sembra adeguato. Inserirlo comunque?", "Inserisci elemento", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                    If msgRis = DialogResult.No Then Exit Sub
                End If
                'Altrimenti inserisca
                calp.par(IDelem) = elem.Clone
                With calp.par(IDelem)
                    ' From here on the calculation uses Rw, so an interpolated rating replaces the
                    ' measured one in the stored copy only.
                    If .acu.bRwInt Then .acu.Rw = .acu.RwInt
                End With
                ' The additive's DeltaRw depends on the base mass and Rw, so it is recomputed
                ' every time the base element changes.
                With calp.strAdd(IDelem).acu
                    .CalcDeltaRw(calp.par(IDelem).MassaSup, calp.par(IDelem).acu.Rw)
                End With
                ' strAdd(9) also hangs on par(0), so replacing slot 0 must refresh it as well.
                If IDelem = 0 Then
                    With calp.strAdd(9).acu
                        .CalcDeltaRw(calp.par(IDelem).MassaSup, calp.par(IDelem).acu.Rw)
                    End With
                End If
            Case "colAggAdd"

                'Se il contenuto della cella è sorgente errore esce con avviso
                If elem.MassaSup = 0 Then
                    MessageBox.Show("Selezionare un elemento con massa superficiale>0")
                    Exit Sub
                End If
                'Se è SRI, la chiamata arriva presumibilmente da un DeltaRw esterno
                Dim csvf As DataGridViewButtonCell = GrdElem.Rows(e.RowIndex).Cells(GrdElem.Columns("colAggAdd").Index)
                If csvf.FlatStyle = FlatStyle.Flat Then
                    msgRis = MessageBox.Show("L'elemento selezionato non sembra adeguato. Inserirlo comunque?", "Inserisci elemento", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                    If msgRis = DialogResult.No Then Exit Sub
                End If
                'Inserisce l'aggiuntivo selezionato  in calp.
                calp.strAdd(IDelem) = elem.Clone()
                If IDelem = 9 Then
                    ' The slot 9 additive is rated against par(0), not par(9).
                    calp.strAdd(IDelem).acu.CalcDeltaRw(calp.par(0).MassaSup, calp.par(0).acu.Rw)
                    ' A zero DeltaLw falls back to DeltaRw, so this row always contributes a
                    ' value.
                    If calp.strAdd(IDelem).acu.DeltaLw = 0 Then calp.strAdd(IDelem).acu.DeltaLw = calp.strAdd(IDelem).acu.DeltaRw

                Else
                    With calp.strAdd(IDelem)
                        .acu.CalcDeltaRw(calp.par(IDelem).MassaSup, calp.par(IDelem).acu.Rw)
                    End With

                End If
            Case "colElimAdd"
            'Non riesce a intercettare il cambiamento della check della colElimAdd al primo colpo

            Case "colCalcAdd"

                ' Only the base floor row (slot 0 for walls, slot 2 otherwise) gets the DeltaLw
                ' form. Every other row uses the DeltaRw form.
                If (calp.Tipo = 0 And IDelem = 0) Or (calp.Tipo = 1 And IDelem = 2) Then
                    'DeltaLw
                    FrmDeltaLw.acu = calp.strAdd(IDelem).acu.Clone  'Per non agire sull'originale

                    FrmDeltaLw.ShowDialog()
                    ' The dialog gets a clone and leaves acu as Nothing when nothing was computed.
                    ' calp is then left untouched.
                    If Not IsNothing(FrmDeltaLw.acu) Then 'Il calcolo DeltaLw (Pavimento strati uguali) è stato effettuato
                        calp.strAdd(IDelem).acu = FrmDeltaLw.acu.Clone  'Per non agire sull'originale
                    End If
                    FrmDeltaLw.Close()
                    FrmDeltaLw.Dispose()
                Else
                    'DeltaRw
                    If IDelem = 9 Then
                        'Si porta dietro la struttura elem per calcolare l'area di pertinenza del controsoffitto
                        FrmDeltaRw.par = calp.par(0).Clone() 'Per non agire sull'originale
                    Else
                        FrmDeltaRw.par = calp.par(IDelem).Clone() 'Per non agire sull'originale
                    End If
                    FrmDeltaRw.strAdd = calp.strAdd(IDelem).Clone() 'Per non agire sull'originale

                    FrmDeltaRw.ShowDialog()

                    ' A Nothing strAdd means the dialog made no result. Both the base element and
                    ' the additive are written back only when it did.
                    If Not IsNothing(FrmDeltaRw.strAdd) Then 'Il calcolo DeltaRw (Pavimento a strati differenziati) è stato effettuato
                        If IDelem = 9 Then
                            calp.par(0) = FrmDeltaRw.par.Clone()
                        Else
                            calp.par(IDelem) = FrmDeltaRw.par.Clone()
                        End If
                        calp.strAdd(IDelem) = FrmDeltaRw.strAdd.Clone()
                        ' For slot 9 the computed DeltaRw is also used as DeltaLw, matching the
                        ' fallback in colAggAdd.
                        If IDelem = 9 Then calp.strAdd(IDelem).acu.DeltaLw = calp.strAdd(IDelem).acu.DeltaRw
                    End If

                    FrmDeltaRw.Close()
                    FrmDeltaRw.Dispose()
                End If
            Case Else   'Caricamento su elem dall'array
                ' Slot 9 has no element, so clicking its row does not change elem.
                If IDelem < 9 Then
                    elem = calp.par(IDelem).Clone() 'Per non agire sull'originale
                    cat = elem.cat
                    StileTasti()       'Colora il tasto di selezione  per questa categoria
                    RiempiCampiElem()
                End If
                Exit Sub
        End Select

        'Aggiorna i dati in grdElem dal database
        AggElem(IDelem)

    End Sub

    Private Sub GrdElem_CellMouseMove(sender As Object, e As DataGridViewCellMouseEventArgs) Handles GrdElem.CellMouseMove
        'Visualizza il dettaglio del divisorio
        If e.RowIndex < 0 Then Exit Sub
        If calp.Tipo = 0 Then   'Pareti
            ' Rows 0 and 1 both show image 0, because from row 1 on the image index is the row
            ' minus 1.
            If e.RowIndex = 0 Then  'Parete mu
                picDivInt.Image = imlParetiG.Images(0)
            Else
                picDivInt.Image = imlParetiG.Images(e.RowIndex - 1)  'Stratigrafica
            End If
        Else
            picDivInt.Image = imlParetiD.Images(e.RowIndex) 'Stratigrafica
        End If
    End Sub

    ''' <summary>
    ''' Maps a grid row to the slot used in calp.par and calp.strAdd. Walls (Tipo 0): row 0 -&gt; 0,
    ''' row 1 -&gt; 9, rows 2..5 -&gt; 5..8 (row 3 -&gt; 6). Otherwise: row 0 -&gt; 2, row 1 -&gt;
    ''' 0, row 2 -&gt; 6, and any other row falls back to 0. IndToRiga must stay its exact inverse.
    ''' </summary>
    Private Function RigaToInd(Index As Integer) As Integer
        'Reperimento IDelem
        RigaToInd = 0
        If calp.Tipo = 0 Then
            Select Case Index
                Case 0 : RigaToInd = 0 'Muratura
                Case 1 : RigaToInd = 9   'Simulazione di una stratigrafia uguale
                Case Else
                    RigaToInd = Index + 3
            End Select
        Else
            Select Case Index
                Case 0 : RigaToInd = 2 'Muratura - legno
                Case 1 : RigaToInd = 0 'Pavimento legno
                Case 2 : RigaToInd = 6 'Pavimento legno alleggerito
            End Select

        End If

    End Function

    Private Sub GrdElem_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles GrdElem.CellEndEdit
        If e.RowIndex < 0 Then Exit Sub

        'Cella modificata per inserimento NON INTERO su colonna da 2 a 10
        If e.ColumnIndex > 1 And e.ColumnIndex < 10 Then
            If e.ColumnIndex > 2 And e.ColumnIndex <> 7 Then
                'Controllo della numericità del valore inserito
                Dim cella = GrdElem.Rows(e.RowIndex).Cells(e.ColumnIndex)
                ZenvozoForm.ValCella(cella.Value, VALUTA.NONINTERO, -1, 0)
            End If
            'Reperimento indice della selezione
            IDelem = RigaToInd(e.RowIndex)
            'Memorizza i dati in elemInCalc dalle celle modificate dell'aggiuntivo
            Try
                With calp
                    ' Slot 9 has no element of its own, so only its additive columns are stored.
                    If IDelem < 9 Then
                        With .par(IDelem)
                            If GrdElem.Rows(e.RowIndex).Cells(2).Value Is Nothing Then
                                .descr = ""
                            Else
                                .descr = GrdElem.Rows(e.RowIndex).Cells(2).Value.ToString()
                            End If
                            ' Each cell has its own Try. An empty cell throws on ToString, and the
                            ' field then keeps its previous value. Val gives 0 for text that does
                            ' not start with a number.
                            Try
                                .MassaSup = Val(ZenvozoUtil.VirgPunto(GrdElem.Rows(e.RowIndex).Cells(3).Value.ToString()))
                            Catch ex As Exception
                            End Try
                            Try
                                .Area(0) = Val(ZenvozoUtil.VirgPunto(GrdElem.Rows(e.RowIndex).Cells(4).Value.ToString()))
                            Catch ex As Exception
                            End Try
                            Try
                                .acu.Lnw = Val(ZenvozoUtil.VirgPunto(GrdElem.Rows(e.RowIndex).Cells(5).Value.ToString()))
                            Catch ex As Exception
                            End Try
                            Try
                                .acu.Rw = Val(ZenvozoUtil.VirgPunto(GrdElem.Rows(e.RowIndex).Cells(6).Value.ToString()))
                            Catch ex As Exception
                            End Try
                        End With
                    End If
                    'Riprende l'aggiuntivo
                    With .strAdd(IDelem)
                        If GrdElem.Rows(e.RowIndex).Cells(7).Value Is Nothing Then
                            .descr = ""
                        Else
                            .descr = GrdElem.Rows(e.RowIndex).Cells(7).Value.ToString()
                        End If
                        Try
                            .acu.DeltaLw = Val(ZenvozoUtil.VirgPunto(GrdElem.Rows(e.RowIndex).Cells(8).Value.ToString()))
                            ' A typed DeltaLw replaces the one of FrmDeltaLw's formula (TipoDeltaL 1 or 2).
                            If e.ColumnIndex = 8 Then .acu.TipoDeltaL = 0
                        Catch ex As Exception
                        End Try
                        Try
                            .acu.DeltaRw = Val(ZenvozoUtil.VirgPunto(GrdElem.Rows(e.RowIndex).Cells(9).Value.ToString()))
                        Catch ex As Exception
                        End Try
                    End With
                End With
            Catch ex As Exception
                MessageBox.Show("Inserire un valore numerico")
            End Try
            ' The additive category is reset from the slot after every edit. It follows the same
            ' rows StileTasti treats as AMU, ASU and APU.
            If calp.Tipo = 0 Then
                If IDelem = 0 Then
                    calp.strAdd(IDelem).cat = "AMU"
                ElseIf IDelem = 9 Then
                    calp.strAdd(IDelem).cat = "ASU"
                Else
                    calp.strAdd(IDelem).cat = "APU"
                End If
            Else
                If IDelem = 2 Or IDelem = 6 Then
                    calp.strAdd(IDelem).cat = "AMU"
                Else
                    calp.strAdd(IDelem).cat = "APU"
                End If
            End If

            'Aggiorna i dati in grdElem dal database
            AggElem(IDelem)
        End If

    End Sub

#End Region

    Private Sub StileTasti()
        'Posizione dei tasti in base alla categoria selezionata
        Dim dgv As DataGridView = GrdElem
        'Assegna alle varie righe desiderate il tasto di aggiunta parallela, quello 'aggiuntivo'
        'e quello di delta Lw
        For index = 0 To dgv.Rows.Count - 1
            Dim cell As DataGridViewButtonCell = dgv.Rows(index).Cells(dgv.Columns("colAggPar").Index)
            cell.FlatStyle = FlatStyle.Flat

            cell = dgv.Rows(index).Cells(dgv.Columns("colAggAdd").Index)
            cell.FlatStyle = FlatStyle.Flat

        Next
        'Assegna e poi attiva il calcolo dei tasti relativi alla selezione
        Select Case cat
            Case ""

            Case "TSL", "TSP", "TSU" 'Elemento di tasselli via via maggiori
                If calp.Tipo = 0 Then
                    'In muratura, elemento parallelo, muta categoria'
                    Dim cell As DataGridViewButtonCell = dgv.Rows(0).Cells(dgv.Columns("colAggPar").Index)
                    cell.FlatStyle = FlatStyle.Standard
                Else
                    'Legno leggero, elemento parallelo, muta categoria'
                    Dim cell As DataGridViewButtonCell = dgv.Rows(0).Cells(dgv.Columns("colAggPar").Index)
                    cell.FlatStyle = FlatStyle.Standard
                    cell = dgv.Rows(2).Cells(dgv.Columns("colAggPar").Index)
                    cell.FlatStyle = FlatStyle.Standard
                End If 'Elemento di tasselli, parallelo, muta categoria

                'Non ha calcolo delta Lw del proprio indagato

            Case "APE", "APU"  'acOp

                If calp.Tipo = 0 Then
                    'In muratura, elemento parallelo, muta categoria'
                    For index = 2 To 5
                        Dim cell As DataGridViewButtonCell = dgv.Rows(index).Cells(dgv.Columns("colAggAdd").Index)
                        cell.FlatStyle = FlatStyle.Standard
                    Next
                Else
                    'In legno leggero, elemento parallelo, muta categoria'
                    Dim cell As DataGridViewButtonCell = dgv.Rows(1).Cells(dgv.Columns("colAggAdd").Index)
                    cell.FlatStyle = FlatStyle.Standard
                End If

                'Non ha calcolo delta Rw

            Case "AMU", "AME"  'Elemento verticale (muratura)
                If calp.Tipo = 0 Then
                    'In muratura, elemento cassavuota, muta categoria '
                    Dim cell As DataGridViewButtonCell = dgv.Rows(0).Cells(dgv.Columns("colAggAdd").Index)
                    cell.FlatStyle = FlatStyle.Standard
                Else
                    'Nel caso di legno-legno, elemento verticale in legno, muta categoria '
                    Dim cell As DataGridViewButtonCell = dgv.Rows(0).Cells(dgv.Columns("colAggAdd").Index)
                    cell.FlatStyle = FlatStyle.Standard
                    cell = dgv.Rows(2).Cells(dgv.Columns("colAggAdd").Index)
                    cell.FlatStyle = FlatStyle.Standard
                End If

                'Non ha calcolo delta Rw

            Case "ASU", "ASE" 'Cappello
                If calp.Tipo = 0 Then
                    'In muratura, elemento cassavuota, muta categoria '
                    Dim cell As DataGridViewButtonCell = dgv.Rows(1).Cells(dgv.Columns("colAggAdd").Index)
                    cell.FlatStyle = FlatStyle.Standard
                End If
                'Non ha calcolo delta Rw

            Case Else 'Deve mandare un messaggio di errore o attivare solo il 'aggiuntivo'e non gli altri tasti
                If calp.Tipo = 0 Then
                    'In muratura, elemento parallelo, muta categoria'
                    For index = 2 To 5
                        Dim cell As DataGridViewButtonCell = dgv.Rows(index).Cells(dgv.Columns("colAggPar").Index)
                        cell.FlatStyle = FlatStyle.Standard
                    Next
                Else
                    'Legno leggero, elemento parallelo, muta categoria'
                    Dim cell As DataGridViewButtonCell = dgv.Rows(1).Cells(dgv.Columns("colAggPar").Index)
                    cell.FlatStyle = FlatStyle.Standard
                End If
                'Non ha calcolo delta Rw

        End Select

    End Sub

    ''' <summary>
    ''' Inverse of RigaToInd. It returns -1 for a slot that has no row under the current Tipo, and
    ''' AggElem then writes nothing.
    ''' </summary>
    Private Function IndToRiga(Index As Integer) As Integer

        IndToRiga = -1  'Il default è quello di fare nulla
        'Assegna alla variabile in oggetto l'indice della riga di inserimento nel grid
        If calp.Tipo = 1 Then
            'In legno-legno inserisce soltanto T di legno e LL (Isodomi) alleggerito
            Select Case Index
                Case 2 : IndToRiga = 0
                Case 6 : IndToRiga = 2
                Case 0 : IndToRiga = 1
            End Select
        Else
            'In muratura riporta SEMPRE a zero l'indice di riga perchè gestisce una sola riga di stratigrafia
            Select Case Index
                Case 0 : IndToRiga = 0
                Case 9 : IndToRiga = 1
                Case 5 To 8 : IndToRiga = Index - 3
            End Select
        End If

    End Function

    Private Sub AggElem(Index As Integer)

        'Controllo di immissione della riga
        Dim idRiga As Integer = IndToRiga(Index)
        If idRiga < 0 Then Exit Sub

        Dim griglia As DataGridView = GrdElem
        'Mette i dati letti nella riga corrispondente visualizzata
        If Index < 9 Then 'Su grd stratigrafia V.U.
            With calp.par(Index)
                griglia.Rows(idRiga).Cells(2).Value = .descr             'col3: Descrizione
                griglia.Rows(idRiga).Cells(3).Value = Format(.MassaSup, "0.0")  'col4: massa [kg/mq]
                griglia.Rows(idRiga).Cells(4).Value = .Area(0)
                ' Lnw is shown only for the base floor row. Other rows keep whatever the cell
                ' already held.
                If (calp.Tipo = 0 And Index = 0) Or (calp.Tipo = 1 And Index = 2) Then griglia.Rows(idRiga).Cells(5).Value = Format(.acu.Lnw, "0.0") 'col6: Lnw
                griglia.Rows(idRiga).Cells(6).Value = Format(.acu.Rw, "0.0")  'col7: Rw
            End With

        End If

        griglia.Rows(idRiga).Cells(7).Value = calp.strAdd(Index).descr  'col9: Descr agg.
        ' DeltaLw rows and DeltaRw rows are exclusive. Only one of the two columns is refreshed
        ' per row.
        If (calp.Tipo = 0 And (Index = 0 Or Index = 9)) Or (calp.Tipo = 1 And Index = 2) Then 'In pareti, inserisce solo nelle righe del pavimento e della parete
            griglia.Rows(idRiga).Cells(8).Value = Format(calp.strAdd(Index).acu.DeltaLw, "0.0")  'col10 e 11: Delta Lw e Delta Rw
        Else
            griglia.Rows(idRiga).Cells(9).Value = Format(calp.strAdd(Index).acu.DeltaRw, "0.0")  'col10 e 11: Delta Lw e Delta Rw
        End If

    End Sub

    Private Sub AggiornaGiunti(Index As Integer)
        'Elabora calp e lo mostra
        calp.CalcIndice()
        With GrdKij
            'La riga del carico normalizzato 500
            If calp.Tipo = 1 Then
                .Rows(0).Cells(1).Value = calp(2, coeff.C).ToString("0.00")
                .Rows(0).Cells(2).Value = calp.Kij(2, coeff.C).ToString("0.00")
                .Rows(1).Cells(1).Value = calp(2, coeff.Csottr).ToString("0.00")
                .Rows(1).Cells(2).Value = calp.Kij(2, coeff.Csottr).ToString("0.00")
            Else
                .Rows(Index - 1).Cells(1).Value = calp(Index, coeff.carValFm).ToString("0.00")
                .Rows(Index - 1).Cells(2).Value = calp.Kij(Index, coeff.carValFm).ToString("0.00")
            End If

        End With

    End Sub

    Private Sub LvwGiunti_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LvwGiuntiCLT.SelectedIndexChanged,
        LvwGiuntiLegg.SelectedIndexChanged, LvwGiuntiPes.SelectedIndexChanged
        'Riceve la tipologia del giunto dalla selezione della listView

        Dim lvw As ListView = sender
        If lvw.SelectedIndices.Count = 0 Then
            Exit Sub
        Else
            ' Each list's Tag holds the type number of its first item. For example, Tag 4 with the
            ' third item selected gives Tipo 6.
            giunto.Tipo = lvw.SelectedIndices.Item(0) + CInt(lvw.Tag)
        End If

    End Sub

End Class
