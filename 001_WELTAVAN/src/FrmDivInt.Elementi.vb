' Edits the walls, additive layers and junctions of the model held in div, and shows the result in
' grids. Grid clicks and edits copy the working element elem into a wall slot div.par(i) or an
' additive slot div.strAdd(i); AggElem then rewrites that grid row and recomputes the additive's
' DeltaRw. Elements come from FrmElem, FrmParete and FrmDeltaRw as clones and are copied back only
' on acceptance, so a cancelled dialog leaves div as it was. StileTasti keeps the button style of
' each grid row in step with elem's category cat, and the insert handlers read that style. Joint
' types picked in the list views go to div.giunto, and CalcIndice then refreshes the Kij grid.
Imports it.zenvozo.telsatix
Imports it.zenvozo.base


Partial Public Class FrmDivInt
    Inherits System.Windows.Forms.Form

    Private Sub BtnRel_Click(sender As Object, e As EventArgs) Handles btnRelC.Click
        ' The answer only chooses the second argument of CreaDocDiv: 2 when the user wants the
        ' stratigraphies in the report, 0 otherwise.
        Dim ris As DialogResult
        ris = MessageBox.Show("Inserire le stratigrafie in relazione?", "Relazione", MessageBoxButtons.YesNo)
        ' Computed here as the Risultati tab does: the edits of the other tabs don't compute the index.
        div.CalcIndice()
        If ris = DialogResult.Yes Then
            FrmRTFrep.CreaDocDiv(div, 2)
        Else
            FrmRTFrep.CreaDocDiv(div, 0)
        End If
        FrmRTFrep.ShowDialog()
    End Sub

    ''' <summary>
    ''' Closes the form only once div has a description, so the code that showed it can rely on
    ''' descr being set after a confirm.
    ''' </summary>
    Private Sub BtnProg_Click(sender As Object, e As EventArgs)
        If div.descr = "" Then
            MessageBox.Show("Inserire la descrizione", "Inserisci")
            txtDescr.Focus()
        Else
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Clearing descr leaves div with the empty description that BtnProg_Click refuses. Hide rather
    ''' than Close keeps the form and div available to the code that showed it.
    ''' </summary>
    Private Sub BtnAnn_Click(sender As Object, e As EventArgs)
        div.descr = ""
        Me.Hide()
    End Sub

    Private Sub TxtArea_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtArea.KeyPress
        ' Each typed character is replaced by whatever ZenvozoUtil.Reali returns for it, so the
        ' filtering of the area input lives there.
        e.KeyChar = ZenvozoUtil.Reali(e.KeyChar)
    End Sub

    Private Sub TxtArea_TextChanged(sender As Object, e As EventArgs) Handles txtArea.TextChanged
        ' Runs on every change, so the area of the first wall slot always follows the text box.
        ' Val reads the leading number with a period as decimal separator and gives 0 for empty or
        ' non-numeric text, so bad input becomes area 0 and raises no exception.
        div.par(0).Area(0) = Val(ZenvozoUtil.VirgPunto(txtArea.Text))
    End Sub

    Private Sub BtnStrati_Click(sender As Object, e As EventArgs) Handles btnStrati.Click

        ' Any earlier layer dialog is closed and disposed first, so the settings below are applied
        ' to the instance that is about to be shown.
        If FrmParete IsNot Nothing Then
            FrmParete.Close()
            FrmParete.Dispose()
        End If

        With FrmParete
            .WindowState = FormWindowState.Normal
            ' The dialog works on a clone, so edits made in it reach elem only through the
            ' acceptance check below.
            .parete = elem.Clone()
            .cboTipo.Enabled = False
            .pnlApriSalva.Visible = False
            .pnlOkAnn.Visible = True
            .btnSalvaArch.Visible = True
            .grpAcu.Visible = True
            .ShowDialog(Me)
            ' A surface mass above zero is the acceptance test. Otherwise elem keeps its old
            ' value, and the dialog is left for the next click to close and dispose.
            If .parete.MassaSup > 0 Then
                elem = .parete.Clone()
                .Close()
                .Dispose()
            End If
        End With
        ' Runs in both cases so the labels and the enabled state of btnStrati match whatever elem
        ' now is.
        RiempiCampiElem()


    End Sub

    Private Sub BtnSel_Click(sender As Object, e As EventArgs) Handles btnSel.Click

        ' FrmElem reads tipoCalc to set up its selection; an empty cat on its elem afterwards
        ' means nothing was chosen, and elem is then left unchanged.
        FrmElem.tipoCalc = 2
        FrmElem.ShowDialog()
        If FrmElem.elem.cat <> "" Then
            elem = FrmElem.elem.Clone()
            cat = elem.cat
            StileTasti()
            ' Categories starting with A hide the Rw panel. The same check is repeated wherever
            ' elem is replaced from a slot.
            If cat Like "A*" Then
                PnlRw.Visible = False
            Else
                PnlRw.Visible = True
            End If
            RiempiCampiElem()

        End If
        ' FrmElem is closed and disposed on both paths, so each selection begins with a fresh
        ' dialog state.
        FrmElem.Close()
        FrmElem.Dispose()

    End Sub

    ''' <summary>
    ''' Copies elem into the detail labels. The displayed Rw is RwInt when bRwInt is set, the same
    ''' value colAggPar later writes into Rw, so what is shown matches what gets inserted.
    ''' </summary>
    Private Sub RiempiCampiElem()
        lblCat.Text = NomeCat(elem.cat)
        txtTitolo.Text = elem.descr
        txtDescrDett.Text = elem.descrDett
        If elem.acu.bRwInt Then
            lblRwElem.Text = elem.acu.RwInt.ToString("0.0")
        Else
            lblRwElem.Text = elem.acu.Rw.ToString("0.0")
        End If
        lblMassaSup.Text = elem.MassaSup.ToString("0.0")

        ' Editing layers only makes sense when elem has materials, so an element without any
        ' disables btnStrati.
        If elem.materiali.Count = 0 Then
            btnStrati.Enabled = False
        Else
            btnStrati.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Turns a click into a slot index IDelem and an action. Rows 0 and 1 map to the enum slots
    ''' PareteInt and StrAssoc, and row r from 2 up maps to slot r-1, so row 2 is slot 1 and row 9
    ''' is slot 8.
    ''' </summary>
    Private Sub GrdElem_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdElem.CellClick

        ' A click on the column header row has no slot to act on.
        If e.RowIndex < 0 Then Exit Sub

        Select Case e.RowIndex
            Case 0
                IDelem = enTipoParete.PareteInt
            Case 1
                IDelem = enTipoParete.StrAssoc
            Case Else
                IDelem = e.RowIndex - 1
        End Select

        Select Case e.ColumnIndex
            ' A click on the row header only loads the slot's wall into elem as the working
            ' element and skips the AggElem refresh at the end.
            Case Is < 0
                elem = div.par(IDelem).Clone()
                cat = elem.cat
                StileTasti()
                If cat Like "A*" Then
                    PnlRw.Visible = False
                Else
                    PnlRw.Visible = True
                End If
                RiempiCampiElem()
            Case Else

                Select Case GrdElem.Columns(e.ColumnIndex).Name
                    Case "colAggPar"
                        ' Slot 9 has no wall of its own: its additive is computed against par(0),
                        ' so placing a wall there is ignored.
                        If IDelem = 9 Then Exit Sub
                        ' Or rejects the element when either Rw or mass is zero, because the
                        ' additive DeltaRw for the slot is computed from both.
                        If elem.acu.Rw = 0 Or elem.MassaSup = 0 Then
                            MessageBox.Show("Selezionare un elemento con Rw>0")
                            Exit Sub
                        End If
                        Dim ris As DialogResult
                        ' StileTasti leaves flat the buttons of rows that do not suit the current
                        ' category, so a flat button asks for confirmation before inserting.
                        If DirectCast(GrdElem.Rows(e.RowIndex).Cells(GrdElem.Columns("colAggPar").Index), System.Windows.Forms.DataGridViewButtonCell).FlatStyle = Windows.Forms.FlatStyle.Flat Then
                            ris = MessageBox.Show("L'elemento selezionato non sembra adeguato. Inserirlo comunque?", "Inserisci elemento", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                            If ris = DialogResult.No Then Exit Sub
                        End If


                        div.par(IDelem) = elem.Clone()
                        With div.par(IDelem)
                            ' Folds RwInt into Rw so later DeltaRw calculations and the grid use
                            ' the value RiempiCampiElem showed.
                            If .acu.bRwInt Then
                                .acu.Rw = .acu.RwInt
                            End If
                        End With

                        ' A new wall changes the reference values for the slot's additive, so its
                        ' DeltaRw is recomputed at once.
                        div.strAdd(IDelem).acu.CalcDeltaRw(div.par(IDelem).MassaSup, div.par(IDelem).acu.Rw, 0)

                        ' Slot 9's additive is computed from par(0), so replacing wall 0 also
                        ' recomputes it.
                        If IDelem = 0 Then div.strAdd(9).acu.CalcDeltaRw(div.par(0).MassaSup, div.par(0).acu.Rw, 0)

                    Case "colAggAdd"
                        ' Only mass is required here because an additive needs no Rw of its own;
                        ' the flat-button check works as for walls.
                        If elem.MassaSup = 0 Then
                            MessageBox.Show("Selezionare un elemento con massa superficiale>0")
                            Exit Sub
                        End If
                        Dim ris As DialogResult
                        If DirectCast(GrdElem.Rows(e.RowIndex).Cells(GrdElem.Columns("colAggAdd").Index), System.Windows.Forms.DataGridViewButtonCell).FlatStyle = Windows.Forms.FlatStyle.Flat Then
                            ris = MessageBox.Show("L'elemento selezionato non sembra adeguato. Inserirlo comunque?", "Inserisci elemento", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                            If ris = DialogResult.No Then Exit Sub
                        End If

                        div.strAdd(IDelem) = elem.Clone()
                        ' The new additive's DeltaRw is computed against the wall of the same
                        ' slot. AggElem repeats the calculation below, using par(0) for slot 9.
                        div.strAdd(IDelem).acu.CalcDeltaRw(div.par(IDelem).MassaSup, div.par(IDelem).acu.Rw, 0)

                    Case "colElimAdd"


                    Case "colCalcAdd"

                        ' The DeltaRw dialog gets clones of the wall and the additive, taking
                        ' par(0) for slot 9 as elsewhere, so nothing changes unless it returns.
                        If IDelem = 9 Then
                            FrmDeltaRw.par = div.par(0).Clone()
                        Else
                            FrmDeltaRw.par = div.par(IDelem).Clone()
                        End If

                        FrmDeltaRw.strAdd = div.strAdd(IDelem).Clone()
                        FrmDeltaRw.ShowDialog()
                        ' A Nothing strAdd after the dialog means it was cancelled. Otherwise both
                        ' the wall and the additive are copied back, because the dialog may change
                        ' either.
                        If FrmDeltaRw.strAdd IsNot Nothing Then
                            If IDelem = 9 Then
                                div.par(0) = FrmDeltaRw.par.Clone
                            Else
                                div.par(IDelem) = FrmDeltaRw.par.Clone
                            End If
                            div.strAdd(IDelem) = FrmDeltaRw.strAdd.Clone
                        End If
                        FrmDeltaRw.Close()
                        FrmDeltaRw.Dispose()

                    ' Any other column behaves like the row header: the slot's wall becomes the
                    ' working element.
                    Case Else
                        elem = div.par(IDelem).Clone()
                        cat = elem.cat
                        StileTasti()
                        If cat Like "A*" Then
                            PnlRw.Visible = False
                        Else
                            PnlRw.Visible = True
                        End If
                        RiempiCampiElem()
                End Select
                ' Reached by every column case that does not exit early, so the grid row shows the
                ' slot after any change.
                AggElem(IDelem)
        End Select
    End Sub

    ''' <summary>
    ''' Shows a picture of the hovered row, taken from imlParetiG for the dvD_DD and dvUM_DD types
    ''' and from imlParetiD otherwise.
    ''' </summary>
    Private Sub GrdElem_CellMouseMove(sender As Object, e As DataGridViewCellMouseEventArgs) Handles GrdElem.CellMouseMove
        If e.RowIndex < 0 Then Exit Sub
        If div.Tipo = enTipoDivInt.dvD_DD Or div.Tipo = enTipoDivInt.dvUM_DD Then
            ' Rows 0 and 1 both show image 0 because of the minus one: row 2 shows image 1 and row
            ' 9 shows image 8.
            If e.RowIndex = 0 Then
                picDivInt.Image = imlParetiG.Images(0)
            Else
                picDivInt.Image = imlParetiG.Images(e.RowIndex - 1)
            End If
        Else
            If e.RowIndex = 0 Then
                picDivInt.Image = imlParetiD.Images(0)
            Else
                picDivInt.Image = imlParetiD.Images(e.RowIndex - 1)
            End If
        End If
    End Sub

    Private Sub GrdElem_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles GrdElem.CellEndEdit

        If e.RowIndex < 0 Then Exit Sub

        ' Only columns 2 to 7 hold slot data. Columns 3, 4, 5 and 7 are numeric and checked by
        ' ValCella, while the text columns 2 and 6 get an empty string instead of Nothing.
        If e.ColumnIndex > 1 And e.ColumnIndex < 8 Then
            If e.ColumnIndex > 2 And Not (e.ColumnIndex = 6) Then
                ZenvozoForm.ValCella(GrdElem.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, enTipoCella.ct_Numero, -1, 0)
            Else
                If GrdElem.Rows(e.RowIndex).Cells(e.ColumnIndex).Value Is Nothing Then
                    GrdElem.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = ""
                End If
            End If

            ' Same row-to-slot mapping as GrdElem_CellClick, so an edit reaches the slot the click
            ' handler would select.
            Select Case e.RowIndex
                Case 0
                    IDelem = enTipoParete.PareteInt
                Case 1
                    IDelem = enTipoParete.StrAssoc
                Case Else
                    IDelem = e.RowIndex - 1
            End Select

            Select Case e.ColumnIndex
                Case 2
                    ' A cell whose value cannot be read or converted raises inside the Try, and
                    ' the edit is then dropped without changing div.
                    Try
                        div.par(IDelem).descr = GrdElem.Rows(e.RowIndex).Cells(2).Value.ToString()
                    Catch ex As Exception
                    End Try
                Case 3
                    Try
                        div.par(IDelem).MassaSup = Val(ZenvozoUtil.VirgPunto(GrdElem.Rows(e.RowIndex).Cells(3).Value.ToString()))
                    Catch ex As Exception
                    End Try
                Case 5
                    Try
                        div.par(IDelem).acu.Rw = Val(ZenvozoUtil.VirgPunto(GrdElem.Rows(e.RowIndex).Cells(5).Value.ToString()))
                    Catch ex As Exception

                    End Try
                Case 6
                    Try
                        div.strAdd(IDelem).descr = GrdElem.Rows(e.RowIndex).Cells(6).Value.ToString()
                    Catch ex As Exception
                    End Try
                Case 7
                    Try
                        div.strAdd(IDelem).acu.DeltaRw = Val(ZenvozoUtil.VirgPunto(GrdElem.Rows(e.RowIndex).Cells(7).Value.ToString()))
                        ' With TipoDeltaR at 0, CalcDeltaRw in AggElem keeps the typed DeltaRw
                        ' that it shows.
                        div.strAdd(IDelem).acu.TipoDeltaR = 0
                    Catch ex As Exception
                    End Try
            End Select

            ' Sets the additive's category from its slot, matching the rows StileTasti marks for
            ' each family. For the other divider types, slots 2 and 6 (rows 3 and 7) get AMU,
            ' slots 4 and 8 (rows 5 and 9) get ASU, and the rest APU.
            If div.Tipo = enTipoDivInt.dvD_DD Or div.Tipo = enTipoDivInt.dvUM_DD Then
                If IDelem = 0 Then
                    div.strAdd(IDelem).cat = "AMU"
                ElseIf IDelem = 9 Then
                    div.strAdd(IDelem).cat = "ASU"
                Else
                    div.strAdd(IDelem).cat = "APU"
                End If
            Else
                If IDelem = 2 Or IDelem = 6 Then
                    div.strAdd(IDelem).cat = "AMU"
                ElseIf IDelem = 4 Or IDelem = 8 Then
                    div.strAdd(IDelem).cat = "ASU"
                Else
                    div.strAdd(IDelem).cat = "APU"
                End If
            End If

            ' Rewrites the row from div and recomputes DeltaRw, so the grid reflects the value
            ' actually stored, for example 0 for unparsable text.
            AggElem(IDelem)
        End If


    End Sub

    ''' <summary>
    ''' Sets the wall and additive buttons of all ten grid rows to flat, then makes standard only
    ''' the rows where an element of category cat fits. The grid must have at least ten rows.
    ''' </summary>
    Private Sub StileTasti()

        With GrdElem
            For x As Integer = 0 To 9
                DirectCast(.Rows(x).Cells(.Columns("colAggPar").Index), System.Windows.Forms.DataGridViewButtonCell).FlatStyle = Windows.Forms.FlatStyle.Flat
                DirectCast(.Rows(x).Cells(.Columns("colAggAdd").Index), System.Windows.Forms.DataGridViewButtonCell).FlatStyle = Windows.Forms.FlatStyle.Flat
            Next x

            ' An empty cat leaves every button flat, so any insert asks for confirmation.
            Select Case cat
                Case ""
                ' TS categories fit wall slots. For dvD_DD and dvUM_DD that is row 0 only; for the
                ' other types it is rows 3, 5, 7 and 9.
                Case "TSL", "TSP", "TSU", "TSA"
                    If div.Tipo = enTipoDivInt.dvD_DD Or div.Tipo = enTipoDivInt.dvUM_DD Then
                        DirectCast(.Rows(0).Cells(.Columns("colAggPar").Index), System.Windows.Forms.DataGridViewButtonCell).FlatStyle = Windows.Forms.FlatStyle.Standard
                    Else
                        DirectCast(.Rows(3).Cells(.Columns("colAggPar").Index), System.Windows.Forms.DataGridViewButtonCell).FlatStyle = Windows.Forms.FlatStyle.Standard
                        DirectCast(.Rows(5).Cells(.Columns("colAggPar").Index), System.Windows.Forms.DataGridViewButtonCell).FlatStyle = Windows.Forms.FlatStyle.Standard
                        DirectCast(.Rows(7).Cells(.Columns("colAggPar").Index), System.Windows.Forms.DataGridViewButtonCell).FlatStyle = Windows.Forms.FlatStyle.Standard
                        DirectCast(.Rows(9).Cells(.Columns("colAggPar").Index), System.Windows.Forms.DataGridViewButtonCell).FlatStyle = Windows.Forms.FlatStyle.Standard
                    End If
                ' AP, AM and AS categories light only additive buttons, on rows that match the
                ' categories CellEndEdit assigns for each divider type.
                Case "APE", "APU", "APA"
                    If div.Tipo = enTipoDivInt.dvD_DD Or div.Tipo = enTipoDivInt.dvUM_DD Then
                        For x As Integer = 2 To 9
                            DirectCast(.Rows(x).Cells(.Columns("colAggAdd").Index), System.Windows.Forms.DataGridViewButtonCell).FlatStyle = Windows.Forms.FlatStyle.Standard
                        Next x
                    Else
                        DirectCast(.Rows(0).Cells(.Columns("colAggAdd").Index), System.Windows.Forms.DataGridViewButtonCell).FlatStyle = Windows.Forms.FlatStyle.Standard
                        DirectCast(.Rows(1).Cells(.Columns("colAggAdd").Index), System.Windows.Forms.DataGridViewButtonCell).FlatStyle = Windows.Forms.FlatStyle.Standard
                        DirectCast(.Rows(2).Cells(.Columns("colAggAdd").Index), System.Windows.Forms.DataGridViewButtonCell).FlatStyle = Windows.Forms.FlatStyle.Standard
                        DirectCast(.Rows(4).Cells(.Columns("colAggAdd").Index), System.Windows.Forms.DataGridViewButtonCell).FlatStyle = Windows.Forms.FlatStyle.Standard
                        DirectCast(.Rows(6).Cells(.Columns("colAggAdd").Index), System.Windows.Forms.DataGridViewButtonCell).FlatStyle = Windows.Forms.FlatStyle.Standard
                        DirectCast(.Rows(8).Cells(.Columns("colAggAdd").Index), System.Windows.Forms.DataGridViewButtonCell).FlatStyle = Windows.Forms.FlatStyle.Standard
                    End If

                Case "AME", "AMU", "AMA"
                    If div.Tipo = enTipoDivInt.dvD_DD Or div.Tipo = enTipoDivInt.dvUM_DD Then
                        DirectCast(.Rows(0).Cells(.Columns("colAggAdd").Index), System.Windows.Forms.DataGridViewButtonCell).FlatStyle = Windows.Forms.FlatStyle.Standard
                    Else
                        DirectCast(.Rows(3).Cells(.Columns("colAggAdd").Index), System.Windows.Forms.DataGridViewButtonCell).FlatStyle = Windows.Forms.FlatStyle.Standard
                        DirectCast(.Rows(7).Cells(.Columns("colAggAdd").Index), System.Windows.Forms.DataGridViewButtonCell).FlatStyle = Windows.Forms.FlatStyle.Standard
                    End If
                Case "ASE", "ASU", "ASA"
                    If div.Tipo = enTipoDivInt.dvD_DD Or div.Tipo = enTipoDivInt.dvUM_DD Then
                        DirectCast(.Rows(1).Cells(.Columns("colAggAdd").Index), System.Windows.Forms.DataGridViewButtonCell).FlatStyle = Windows.Forms.FlatStyle.Standard
                    Else
                        DirectCast(.Rows(5).Cells(.Columns("colAggAdd").Index), System.Windows.Forms.DataGridViewButtonCell).FlatStyle = Windows.Forms.FlatStyle.Standard
                        DirectCast(.Rows(9).Cells(.Columns("colAggAdd").Index), System.Windows.Forms.DataGridViewButtonCell).FlatStyle = Windows.Forms.FlatStyle.Standard
                    End If

                ' Any other non-empty category is treated as a wall for the rows the TS case does
                ' not use: rows 2 to 9 for dvD_DD and dvUM_DD, the even rows otherwise.
                Case Else

                    If div.Tipo = enTipoDivInt.dvD_DD Or div.Tipo = enTipoDivInt.dvUM_DD Then
                        For x As Integer = 2 To 9
                            DirectCast(.Rows(x).Cells(.Columns("colAggPar").Index), System.Windows.Forms.DataGridViewButtonCell).FlatStyle = Windows.Forms.FlatStyle.Standard
                        Next x
                    Else
                        DirectCast(.Rows(0).Cells(.Columns("colAggPar").Index), System.Windows.Forms.DataGridViewButtonCell).FlatStyle = Windows.Forms.FlatStyle.Standard
                        DirectCast(.Rows(2).Cells(.Columns("colAggPar").Index), System.Windows.Forms.DataGridViewButtonCell).FlatStyle = Windows.Forms.FlatStyle.Standard
                        DirectCast(.Rows(4).Cells(.Columns("colAggPar").Index), System.Windows.Forms.DataGridViewButtonCell).FlatStyle = Windows.Forms.FlatStyle.Standard
                        DirectCast(.Rows(6).Cells(.Columns("colAggPar").Index), System.Windows.Forms.DataGridViewButtonCell).FlatStyle = Windows.Forms.FlatStyle.Standard
                        DirectCast(.Rows(8).Cells(.Columns("colAggPar").Index), System.Windows.Forms.DataGridViewButtonCell).FlatStyle = Windows.Forms.FlatStyle.Standard
                    End If
            End Select
        End With
    End Sub

    Private Sub AggElem(Index As Integer)
        ' The grid row of the slot: it inverts the row-to-slot mapping of the grid handlers, so
        ' slot 3 goes to row 4.
        Dim riga As Integer
        Select Case Index
            Case enTipoParete.PareteInt
                riga = 0
            Case enTipoParete.StrAssoc
                riga = 1
            Case Else
                riga = Index + 1
        End Select

        With Me.GrdElem         'elemento
            ' Slot 9 has no wall, so only its additive columns 6 and 7 are written.
            If Index < 9 Then
                .Rows(riga).Cells(2).Value = div.par(Index).descr
                .Rows(riga).Cells(3).Value = div.par(Index).MassaSup.ToString("0.0")
                .Rows(riga).Cells(4).Value = div.par(Index).Area(0)
                .Rows(riga).Cells(5).Value = div.par(Index).acu.Rw.ToString("0.0")
            End If

            .Rows(riga).Cells(6).Value = div.strAdd(Index).descr                    'additivo associato
            ' DeltaRw is recomputed on each refresh from the current wall mass and Rw, taking wall
            ' 0 for slot 9, so the grid never shows a value left over from an older wall.
            If Index = 9 Then
                div.strAdd(Index).acu.CalcDeltaRw(div.par(0).MassaSup, div.par(0).acu.Rw, 0)
            Else
                div.strAdd(Index).acu.CalcDeltaRw(div.par(Index).MassaSup, div.par(Index).acu.Rw, 0)
            End If
            .Rows(riga).Cells(7).Value = div.strAdd(Index).acu.DeltaRw.ToString("0.0")


        End With
    End Sub

    ''' <summary>
    ''' Index is the 1-based joint number. The grid holds three blocks of four rows, and Index 2
    ''' writes rows 1, 5 and 9 for Kij, Kji and Kjj. Column 1 takes the values from div's default
    ''' indexer and column 2 from div.Kij, both after CalcIndice.
    ''' </summary>
    Private Sub AggiornaGiunti(Index As Integer)

        div.CalcIndice()        'la uso per calcolare Kij
        With GrdKij
            .Rows(Index - 1).Cells(1).Value = div(Index, ENUMKij.Kij).ToString("0.00")
            .Rows(Index + 3).Cells(1).Value = div(Index, ENUMKij.Kji).ToString("0.00")
            .Rows(Index + 7).Cells(1).Value = div(Index, ENUMKij.Kjj).ToString("0.00")
            .Rows(Index - 1).Cells(2).Value = div.Kij(Index, ENUMKij.Kij).ToString("0.00")
            .Rows(Index + 3).Cells(2).Value = div.Kij(Index, ENUMKij.Kji).ToString("0.00")
            .Rows(Index + 7).Cells(2).Value = div.Kij(Index, ENUMKij.Kjj).ToString("0.00")
        End With

    End Sub

    ''' <summary>
    ''' Shared by the three joint lists. Each list's Tag holds the offset added to the item
    ''' position, so with Tag 10 the third item sets Tipo 12.
    ''' </summary>
    Private Sub LvwGiunti_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LvwGiuntiPes.SelectedIndexChanged, LvwGiuntiLegg.SelectedIndexChanged, LvwGiuntiCLT.SelectedIndexChanged
        Dim pippo As ListView = DirectCast(sender, ListView)

        ' SelectedIndexChanged also fires when the selection is cleared, and then there is no item
        ' to read.
        If pippo.SelectedIndices.Count = 0 Then Exit Sub

        giunto.Tipo = pippo.SelectedIndices(0) + CInt(pippo.Tag)

    End Sub

    ''' <summary>
    ''' A click on column 1 assigns the joint type chosen in the lists to that side's joint (giunto
    ''' index row+1) and recomputes the Kij values for it.
    ''' </summary>
    Private Sub GrdLati_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdLati.CellClick

        If e.RowIndex < 0 Then Exit Sub
        If e.ColumnIndex = 1 Then

            If giunto.Tipo = enTipoGiunto.tgNone Then
                MessageBox.Show("Selezionare il tipo di giunto")
                LvwGiuntiPes.Focus()
                Exit Sub
            ElseIf giunto.Tipo > enTipoGiunto.tgSemplice And giunto.Tipo < enTipoGiunto.tgCLT_Leg Then 'tipi che richiedono parametri aggiuntivi.....
                GrdLati.Rows(e.RowIndex).Cells(4).ReadOnly = False
                GrdLati.Rows(e.RowIndex).Cells(5).ReadOnly = False

                GrdLati.Rows(e.RowIndex).Cells(4).Style.BackColor = Color.LightYellow
                GrdLati.Rows(e.RowIndex).Cells(5).Style.BackColor = Color.LightYellow
            Else
                GrdLati.Rows(e.RowIndex).Cells(4).ReadOnly = True
                GrdLati.Rows(e.RowIndex).Cells(5).ReadOnly = True
                GrdLati.Rows(e.RowIndex).Cells(4).Value = "-"
                GrdLati.Rows(e.RowIndex).Cells(5).Value = "-"
                GrdLati.Rows(e.RowIndex).Cells(6).Value = "-"
                GrdLati.Rows(e.RowIndex).Cells(4).Style.BackColor = Color.White
                GrdLati.Rows(e.RowIndex).Cells(5).Style.BackColor = Color.White

            End If

            GrdLati.Rows(e.RowIndex).Cells(2).Value = giunto.Descr

            ' A zero length only warns: the type is still stored and Kij recalculated, so the user
            ' can enter the length afterwards.
            If div.giunto(e.RowIndex + 1).Lungh = 0 Then MessageBox.Show("Inserire la lunghezza del giunto")
            div.giunto(e.RowIndex + 1).Tipo = giunto.Tipo

            AggiornaGiunti(e.RowIndex + 1)

        End If
    End Sub

    ''' <summary>
    ''' Same hover preview as the element grid, but the row index is used as the image index
    ''' directly, with no shared image for the first two rows.
    ''' </summary>
    Private Sub GrdLati_CellMouseMove(sender As Object, e As DataGridViewCellMouseEventArgs) Handles GrdLati.CellMouseMove
        If e.RowIndex < 0 Then Exit Sub
        If div.Tipo = enTipoDivInt.dvD_DD Or div.Tipo = enTipoDivInt.dvUM_DD Then
            picDivInt.Image = imlLatiParG.Images(e.RowIndex)
        Else
            picDivInt.Image = imlLatiParD.Images(e.RowIndex)
        End If
    End Sub


End Class
