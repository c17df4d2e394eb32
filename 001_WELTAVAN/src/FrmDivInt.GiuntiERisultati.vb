' Edits and shows the junction and flanking-path data of one partition held in the shared div
' object, and grades its computed index against a reference. CaricaRis asks div to compute, copies
' the results into grdRij and the labels, then calls Confr to colour them; the use combo reruns
' Confr on its own. Junction grids and radio buttons write edits straight into div.giunto, div.Kij
' or div.Dnfw, and div.BKijLab set by the radio buttons decides which array GrdDnfw reads and
' writes. Editing S1 or Carico in GrdLati rewrites column 6, which raises CellValueChanged and so
' reaches AggiornaGiunti.
Imports it.zenvozo.telsatix
Imports it.zenvozo.base
Partial Public Class FrmDivInt
    Inherits System.Windows.Forms.Form

    Private Sub CaricaRis()
        If bLoading Then Exit Sub
        ' Without an area nothing is computed; the user is sent back to the first tab and the area
        ' box instead.
        If div.par(0).Area(0) = 0 Then
            MessageBox.Show("Inserire l'area del divisorio")
            tabDivInt.SelectedIndex = 0
            txtArea.Focus()
            Exit Sub
        End If
        ' CalcIndice has to run first, because every value read below (Rij, Rw, DnTw, URw) comes
        ' from div after the calculation.
        div.CalcIndice()
        With grdRij
            ' Rows 1-4, 5-8 and 9-12 form three blocks with the same four junction descriptions,
            ' one block per second Rij index 1, 2 and 3.
            For riga = 0 To 3
                .Rows(riga + 1).Cells(1).Value = div.giunto(riga + 1).Descr
                .Rows(riga + 5).Cells(1).Value = div.giunto(riga + 1).Descr
                .Rows(riga + 9).Cells(1).Value = div.giunto(riga + 1).Descr
            Next
            ' Row 0 is the direct value Rij(0,0), outside the three junction blocks.
            .Rows(0).Cells(2).Value = div.Rij(0, 0).ToString("0.00")
            For kij = 1 To 4
                .Rows(kij).Cells(2).Value = div.Rij(kij, 1).ToString("0.00")
                .Rows(kij + 4).Cells(2).Value = div.Rij(kij, 2).ToString("0.00")
                .Rows(kij + 8).Cells(2).Value = div.Rij(kij, 3).ToString("0.00")
            Next
        End With
        lblRw.Text = div.Rw.ToString("0.0")
        lblDnTw.Text = div.DnTw.ToString("0.0")
        LblURw.Text = div.URw.ToString("0.00")
        Confr()
    End Sub
    Private Sub Confr()
        lblRwLim.Text = div.IndiceRif.ToString
        ' Three bands, e.g. IndiceRif 50 and URw 1.5: Indice 52 gives green, 51 yellow, and
        ' exactly 50 red, since both tests are strict.
        If div.Indice > div.IndiceRif + div.URw Then
            lblRw.BackColor = Color.LawnGreen
        ElseIf div.Indice > div.IndiceRif Then
            lblRw.BackColor = Color.Yellow
        Else
            lblRw.BackColor = Color.Red
        End If
        With grdRij
            ' Earlier highlights are cleared first; path cells are painted again only when the
            ' index fails.
            For i As Integer = 0 To .RowCount - 1
                .Rows(i).Cells(2).Style.BackColor = Color.White
            Next
            If div.Indice <= div.IndiceRif + div.URw Then
                ' Only reached when the index is not green; row 0 is marked red when the direct
                ' value alone is under the reference.
                If div.Rij(0, 0) < div.IndiceRif Then
                    .Rows(0).Cells(2).Style.BackColor = Color.Red
                End If
                ' Rows 1-12 are scanned for the lowest flanking value, which is then marked
                ' yellow. A strict comparison keeps the first row on ties. If no row holds a value
                ' under 1000, riga stays 0 and row 0 turns yellow instead. The path of an absent
                ' junction carries nothing and is left out.
                Dim mindiff As Double = 1000, riga As Integer
                For i = 1 To 12
                    ' The row is mapped back to its Rij pair: row 6 gives (5 Mod 4) + 1 = 2 and 5
                    ' \ 4 + 1 = 2, so Rij(2, 2), the cell CaricaRis wrote at kij + 4 with kij = 2.
                    If .Rows(i).Cells(2).Value IsNot Nothing AndAlso Not Double.IsInfinity(div.Rij((i - 1) Mod 4 + 1, (i - 1) \ 4 + 1)) Then
                        ' The value compared is reread from the two-decimal text in the cell, so
                        ' values that round alike count as a tie.
                        If Val(ZenvozoUtil.VirgPunto(.Rows(i).Cells(2).Value.ToString)) < mindiff Then
                            mindiff = Val(ZenvozoUtil.VirgPunto(.Rows(i).Cells(2).Value.ToString))
                            riga = i
                        End If
                    End If
                Next
                .Rows(riga).Cells(2).Style.BackColor = Color.Yellow
            End If
        End With

    End Sub
    Private Sub CboDestUso_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDestUso.SelectedIndexChanged
        ' Combo index 0 becomes use 1, so DestUso runs from 1 upward.
        div.DestUso = cboDestUso.SelectedIndex + 1
        Confr()
        ' The panel is hidden only for uses 1 and 3.
        If div.DestUso = 2 Or div.DestUso > 3 Then
            pnlAlberghi.Visible = True
        Else
            pnlAlberghi.Visible = False
        End If
    End Sub
    Private Sub TxtVol_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtVol.KeyPress
        ' Each typed character is replaced by whatever ZenvozoUtil.Reali returns for it before it
        ' reaches the box.
        e.KeyChar = ZenvozoUtil.Reali(e.KeyChar)
    End Sub
    Private Sub TxtVol_TextChanged(sender As Object, e As EventArgs) Handles txtVol.TextChanged
        ' Empty or non-numeric text gives 0 through Val; only the DnTw label is refreshed here,
        ' not the grid or colours.
        div.Vol = Val(ZenvozoUtil.VirgPunto(txtVol.Text))
        lblDnTw.Text = div.DnTw.ToString("0.0")
    End Sub
    Private Sub GrdRij_CellMouseMove(sender As Object, e As DataGridViewCellMouseEventArgs) Handles grdRij.CellMouseMove
        ' Header cells give a negative row and are skipped; otherwise the row index picks the
        ' image, so each image list needs an entry for every grdRij row.
        If e.RowIndex < 0 Then Exit Sub
        If div.Tipo = 0 Or div.Tipo = 8 Then
            picDivInt.Image = imlPercG.Images(e.RowIndex)
        Else
            picDivInt.Image = imlPercD.Images(e.RowIndex)
        End If
    End Sub
    Private Sub RbtGiunti_CheckedChanged(sender As Object, e As EventArgs) Handles _
        RbtGiuntiCLT.CheckedChanged, RbtGiuntiPes.CheckedChanged, RbtGiuntiMis.CheckedChanged, RbtGiuntiLegg.CheckedChanged
        Dim Rbt As RadioButton = CType(sender, RadioButton)
        ' The handler is shared by four buttons and also fires for the one being unchecked; only
        ' the newly checked one acts.
        If Rbt.Checked Then
            LvwGiuntiLegg.Visible = False
            LvwGiuntiCLT.Visible = False
            LvwGiuntiPes.Visible = False
            PnlDnfij.Visible = False
            ' The default state is restored first (lists hidden, BKijLab 0, GrdKij shown) so only
            ' the tagged choice is left visible.
            div.BKijLab = 0
            GrdKij.Visible = True
            Select Case CByte(Rbt.Tag)
                Case 1
                    LvwGiuntiPes.Visible = True
                Case 2
                    LvwGiuntiCLT.Visible = True
                Case 3
                    LvwGiuntiLegg.Visible = True
                ' Tag 10 swaps GrdKij for PnlDnfij and switches BKijLab to 1, the Kij mode of
                ' GrdDnfw.
                Case 10
                    PnlDnfij.Visible = True
                    div.BKijLab = 1
                    GrdKij.Visible = False
            End Select

        End If
    End Sub
    Private Sub GrdLati_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles GrdLati.CellEndEdit
        ' Only columns 3 to 5 are checked with ValCella.
        If e.ColumnIndex > 2 And e.ColumnIndex < 6 Then
            ZenvozoForm.ValCella(GrdLati.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, 0, -1, 0)
        End If
        ' Grid row r edits junction r + 1. Writing column 6 after S1 or Carico raises
        ' CellValueChanged, which calls AggiornaGiunti; a Lungh edit does not.
        Select Case e.ColumnIndex
            Case 3
                div.giunto(e.RowIndex + 1).Lungh = Val(ZenvozoUtil.VirgPunto(GrdLati.Rows(e.RowIndex).Cells(3).Value.ToString))
            Case 4
                div.giunto(e.RowIndex + 1).S1 = Val(ZenvozoUtil.VirgPunto(GrdLati.Rows(e.RowIndex).Cells(4).Value.ToString))
                GrdLati.Rows(e.RowIndex).Cells(6).Value = div.giunto(e.RowIndex + 1).DeltaL.ToString("0.00")
            Case 5
                div.giunto(e.RowIndex + 1).Carico = Val(ZenvozoUtil.VirgPunto(GrdLati.Rows(e.RowIndex).Cells(5).Value.ToString))
                GrdLati.Rows(e.RowIndex).Cells(6).Value = div.giunto(e.RowIndex + 1).DeltaL.ToString("0.00")
        End Select
    End Sub
    Private Sub GrdDnfw_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdDnfw.CellContentClick

    End Sub

    Private Sub GrdDnfw_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles GrdDnfw.CellEndEdit
        If e.ColumnIndex = 1 Then
            ZenvozoForm.ValCella(GrdDnfw.Rows(e.RowIndex).Cells(1).Value, 0, -1, 0)
            ' Rows come in blocks of four: row 5 gives Kij 2 and riga 2, the same cell
            ' RbtLab_CheckedChanged fills at kij + 3.
            Dim Kij As Integer = e.RowIndex Mod 4 + 1
            Dim riga As Integer = e.RowIndex \ 4 + 1
            ' Mode 3 stores into Dnfw; any other mode, 1 and 2 included, stores into Kij.
            If div.BKijLab = 3 Then
                div.Dnfw(Kij, riga) = Val(ZenvozoUtil.VirgPunto(GrdDnfw.Rows(e.RowIndex).Cells(1).Value.ToString))
            Else
                div.Kij(Kij, riga) = Val(ZenvozoUtil.VirgPunto(GrdDnfw.Rows(e.RowIndex).Cells(1).Value.ToString))
            End If
        End If
    End Sub

    Private Sub BtnC_Click(sender As Object, e As EventArgs) Handles BtnC.Click
        FrmCdiv.Div = div
        ' The form's default instance gets the current div and is shown modally, so this handler
        ' waits until it closes.
        FrmCdiv.ShowDialog()
    End Sub

    Private Sub RbtLab_CheckedChanged(sender As Object, e As EventArgs) Handles _
        RbtLabDnfij.CheckedChanged, RbtLabDvij.CheckedChanged, RbtLabKij.CheckedChanged
        Dim Rbt As RadioButton = CType(sender, RadioButton)
        If Rbt.Checked Then
            ' The button Tag holds the mode number, 1 to 3, which picks the column caption and the
            ' source array.
            div.BKijLab = CByte(Rbt.Tag)
            Select Case div.BKijLab
                Case 1
                    GrdDnfw.Columns(1).HeaderCell.Value = "Kij"
                Case 2
                    GrdDnfw.Columns(1).HeaderCell.Value = "Dv,ij,n"
                Case 3
                    GrdDnfw.Columns(1).HeaderCell.Value = "Dn,f,ij,w"
            End Select
            ' Rows 0-3, 4-7 and 8-11 hold the second index 1, 2 and 3; modes 1 and 2 both show the
            ' Kij array.
            For kij As Integer = 1 To 4
                If div.BKijLab = 3 Then
                    GrdDnfw.Rows(kij - 1).Cells(1).Value = div.Dnfw(kij, 1).ToString("0.00")
                    GrdDnfw.Rows(kij + 3).Cells(1).Value = div.Dnfw(kij, 2).ToString("0.00")
                    GrdDnfw.Rows(kij + 7).Cells(1).Value = div.Dnfw(kij, 3).ToString("0.00")
                Else
                    GrdDnfw.Rows(kij - 1).Cells(1).Value = div.Kij(kij, 1).ToString("0.00")
                    GrdDnfw.Rows(kij + 3).Cells(1).Value = div.Kij(kij, 2).ToString("0.00")
                    GrdDnfw.Rows(kij + 7).Cells(1).Value = div.Kij(kij, 3).ToString("0.00")
                End If
            Next
        End If
    End Sub

    Private Sub GrdLati_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles GrdLati.CellValueChanged
        If e.RowIndex < 0 Then Exit Sub
        ' Column 6 holds DeltaL, written by GrdLati_CellEndEdit; any change to it refreshes
        ' junction row + 1.
        If e.ColumnIndex = 6 Then AggiornaGiunti(e.RowIndex + 1)
    End Sub

    Private Sub GrdLati_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdLati.CellContentClick

    End Sub

    Private Sub GrdElem_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdElem.CellContentClick

    End Sub
End Class
