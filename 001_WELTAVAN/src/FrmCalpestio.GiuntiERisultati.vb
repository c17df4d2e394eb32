' Handles the junction and results part of the form: GrdLati stores each junction's type, length,
' S1 and load in calp.giunto, the radio buttons switch which list or panel is visible and which
' matrix GrdLnfw edits, and CaricaRis runs calp.CalcIndice and shows the path values and index.
' The field giunto holds the junction type currently picked from the lists, and CellClick copies
' it into a row. calp.Tipo decides how rows are mapped: with Tipo 1 every junction row goes to
' index 2, otherwise grid row r goes to index r + 1. calp.BKijLab records the input mode and
' decides whether edits go to Kij or Lnfw. Values read from the grids go through
' ZenvozoUtil.VirgPunto and Val before they are stored.
Imports it.zenvozo.base, cm = WELTAVAN.modCom
Partial Public Class FrmCalpestio
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clicking column 1 applies the junction type held in giunto to the row. Types 4 to 9 unlock
    ''' columns 4 and 5 for S1 and load. Any other type locks those two columns and writes '-' in
    ''' columns 4 to 6. A zero length only raises a warning, and the type is still stored.
    ''' </summary>
    Private Sub GrdLati_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdLati.CellClick
        If e.RowIndex < 0 Then Exit Sub
        If e.ColumnIndex = 1 Then
            If giunto.Tipo = 0 Then
                MessageBox.Show("Selezionare il tipo di giunto")
                LvwGiuntiPes.Focus()
                Exit Sub
            End If
            If giunto.Tipo > 3 And giunto.Tipo < 10 Then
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
            ' With calp.Tipo = 1 every row maps to calp.giunto(2). Otherwise row r maps to
            ' calp.giunto(r + 1), so row 0 is junction 1.
            If calp.Tipo = 1 Then
                If calp.giunto(2).Lungh = 0 Then MessageBox.Show("Inserire la lunghezza del giunto")
                calp.giunto(2).Tipo = giunto.Tipo
                AggiornaGiunti(2)
            Else
                If calp.giunto(e.RowIndex + 1).Lungh = 0 Then MessageBox.Show("Inserire la lunghezza del giunto")
                calp.giunto(e.RowIndex + 1).Tipo = giunto.Tipo
                AggiornaGiunti(e.RowIndex + 1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The preview follows the row under the mouse, so each image list needs at least as many
    ''' images as the grid has rows. calp.Tipo = 0 picks the G set and any other value picks the D
    ''' set.
    ''' </summary>
    Private Sub GrdLati_CellMouseMove(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GrdLati.CellMouseMove
        If e.RowIndex < 0 Then Exit Sub
        If calp.Tipo = 0 Then
            picDivInt.Image = imlLatiParG.Images(e.RowIndex)
        Else
            picDivInt.Image = imlLatiParD.Images(e.RowIndex)
        End If
    End Sub

    ''' <summary>
    ''' Checks the area, calls calp.CalcIndice and then copies the path values Lij into GrdLij. It
    ''' then shows the index and calls Confr. Lij, Indice and ULw are read only after CalcIndice has
    ''' run.
    ''' </summary>
    Private Sub CaricaRis()
        ' And binds tighter than Or, so this reads (Tipo 1 and par(2) area zero) or (Tipo 0 and
        ' par(0) area zero). Any other Tipo value passes the check.
        If calp.Tipo = 1 And calp.par(2).Area(0) = 0 _
            Or calp.Tipo = 0 And calp.par(0).Area(0) = 0 Then
            MessageBox.Show("Inserire l'area del pavimento")
            tabCalp.SelectedIndex = 0
            txtArea.Focus()
            Exit Sub
        End If
        calp.CalcIndice()
        With GrdLij
            ' Tipo 1 fills two rows from Lij(2,2) and Lij(2,1). Otherwise row 0 gets Lij(0,0) and
            ' rows 1 to 4 get Lij(i,3).
            If calp.Tipo = 1 Then
                .Rows(0).Cells(1).Value = calp.giunto(2).Descr
                .Rows(0).Cells(2).Value = Format(calp.Lij(2, 2), "0.00")
                .Rows(1).Cells(1).Value = calp.giunto(2).Descr
                .Rows(1).Cells(2).Value = Format(calp.Lij(2, 1), "0.00")
            Else
                .Rows(0).Cells(2).Value = Format(calp.Lij(0, 0), "0.00")
                For i = 1 To 4
                    .Rows(i).Cells(1).Value = calp.giunto(i).Descr
                    .Rows(i).Cells(2).Value = Format(calp.Lij(i, 3), "0.00")
                Next
            End If
        End With
        LblLnw.Text = Format(calp.Indice, "0.0")
        Confr()

        LblULw.Text = calp.ULw.ToString("0.00")
    End Sub

    ''' <summary>
    ''' Colours LblLnw against the reference and, when the index fails, marks cells in GrdLij. It
    ''' reads calp.Indice and ULw as they were last computed and does not call CalcIndice itself.
    ''' </summary>
    Private Sub Confr()

        LblLnwLim.Text = calp.IndiceRif.ToString
        ' Three bands: with IndiceRif 58 and ULw 2, an index of 55 is green, 57 is yellow and 58
        ' or more is red.
        If calp.Indice < calp.IndiceRif - calp.ULw Then
            LblLnw.BackColor = Color.LawnGreen
        ElseIf calp.Indice < calp.IndiceRif Then
            LblLnw.BackColor = Color.Yellow
        Else
            LblLnw.BackColor = Color.Red
        End If

        ' Earlier highlights are cleared first; path cells are painted again only when the index
        ' fails.
        With GrdLij
            For i = 0 To .RowCount - 1
                .Rows(i).Cells(2).Style.BackColor = Color.White
            Next
        End With
        If calp.Indice < calp.IndiceRif Then Exit Sub

        With GrdLij
            ' Row 0 turns red when Lij(0,0) on its own exceeds the reference.
            If calp.Lij(0, 0) > calp.IndiceRif Then
                .Rows(0).Cells(2).Style.BackColor = Color.Red
            End If
            Dim L As Double = 0
            Dim ind As Integer
            ' For Tipo 1 the search starts from row 0's value, so row 1 is marked only if it is
            ' larger. If row 0 is empty, the exception is caught and L stays 0.
            If calp.Tipo = 1 Then
                Try
                    L = Val(ZenvozoUtil.VirgPunto(.Rows(0).Cells(2).Value.ToString))
                Catch ex As Exception

                End Try
            End If
            ' ind stays 0 when no later row beats L, and row 0 then gets the yellow mark,
            ' replacing any red set above. Example with Tipo 0 and rows 1 to 4 holding 50, 53, 52
            ' and nothing: row 2 is marked.
            ind = 0
            For i = 1 To .Rows.Count - 1
                If Not .Rows(i).Cells(2).Value Is Nothing Then
                    ' Val accepts only '.' as a decimal point, while Format follows the current
                    ' culture, so the text passes through ZenvozoUtil.VirgPunto before Val.
                    If Val(ZenvozoUtil.VirgPunto(.Rows(i).Cells(2).Value.ToString)) > L Then
                        L = Val(ZenvozoUtil.VirgPunto(.Rows(i).Cells(2).Value.ToString))
                        ind = i
                    End If
                End If
            Next
            .Rows(ind).Cells(2).Style.BackColor = Color.Yellow
        End With

    End Sub

    Private Sub CboDestUso_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDestUso.SelectedIndexChanged
        ' DestUso is stored 1-based. Confr reruns the colour check without calling CalcIndice.
        calp.DestUso = cboDestUso.SelectedIndex + 1
        Confr()
    End Sub

    ''' <summary>
    ''' Same row-to-image preview as GrdLati, but it uses the path image lists.
    ''' </summary>
    Private Sub GrdLij_CellMouseMove(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GrdLij.CellMouseMove
        If e.RowIndex < 0 Then Exit Sub
        If calp.Tipo = 0 Then
            picDivInt.Image = imlPercG.Images(e.RowIndex)
        Else
            picDivInt.Image = imlPercD.Images(e.RowIndex)
        End If
    End Sub


    ''' <summary>
    ''' One handler serves four radio buttons. CheckedChanged also fires on the button being
    ''' cleared, which is why Checked is tested. Everything is hidden and BKijLab reset to 0 first,
    ''' then Tag picks what to show. Tags 1, 2 and 3 each show one junction list. Tag 10 shows
    ''' PnlDnfij, sets BKijLab to 1 and hides GrdKij. Any other Tag leaves all lists hidden.
    ''' </summary>
    Private Sub RbtGiunti_CheckedChanged(sender As Object, e As EventArgs) Handles RbtGiuntiLegg.CheckedChanged, RbtGiuntiPes.CheckedChanged, RbtGiuntiMis.CheckedChanged, RbtGiuntiCLT.CheckedChanged
        Dim rbt As RadioButton, tipo As Byte

        rbt = CType(sender, RadioButton)
        If rbt.Checked Then
            LvwGiuntiLegg.Visible = False
            LvwGiuntiPes.Visible = False
            LvwGiuntiCLT.Visible = False
            PnlDnfij.Visible = False
            calp.BKijLab = 0
            GrdKij.Visible = True
            tipo = rbt.Tag
            Select Case tipo
                Case 1
                    LvwGiuntiPes.Visible = True
                Case 2
                    LvwGiuntiCLT.Visible = True
                Case 3
                    LvwGiuntiLegg.Visible = True
                Case 10
                    PnlDnfij.Visible = True
                    calp.BKijLab = 1
                    GrdKij.Visible = False
            End Select
        End If
    End Sub

    Private Sub GrdLati_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdLati.CellEndEdit

        ' Only columns 3 to 5 go through ValCella.
        If (e.ColumnIndex > 2) And (e.ColumnIndex < 6) Then
            ValCella(GrdLati.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, 0, -1, 0)
        End If


        ' Parsed values go to the junction that CellClick maps the row to, and Val gives 0 for
        ' text that does not start with a number. Editing S1 or the load rewrites DeltaL into
        ' column 6, which raises CellValueChanged and so calls AggiornaGiunti.
        Select Case e.ColumnIndex
            Case 3
                If calp.Tipo = 1 Then
                    calp.giunto(2).Lungh = Val(ZenvozoUtil.VirgPunto(GrdLati.Rows(e.RowIndex).Cells(3).Value.ToString))
                Else
                    calp.giunto(e.RowIndex + 1).Lungh = Val(ZenvozoUtil.VirgPunto(GrdLati.Rows(e.RowIndex).Cells(3).Value.ToString))
                End If
            Case 4
                If calp.Tipo = 1 Then
                    calp.giunto(2).S1 = _
                        Val(ZenvozoUtil.VirgPunto(GrdLati.Rows(e.RowIndex).Cells(4).Value.ToString))
                    GrdLati.Rows(e.RowIndex).Cells(6).Value = calp.giunto(2).DeltaL.ToString("0.00")
                Else
                    calp.giunto(e.RowIndex + 1).S1 = _
                    Val(ZenvozoUtil.VirgPunto(GrdLati.Rows(e.RowIndex).Cells(4).Value.ToString))
                    GrdLati.Rows(e.RowIndex).Cells(6).Value = calp.giunto(e.RowIndex + 1).DeltaL.ToString("0.00")
                End If
            Case 5
                If calp.Tipo = 1 Then
                    calp.giunto(2).Carico = _
                    Val(ZenvozoUtil.VirgPunto(GrdLati.Rows(e.RowIndex).Cells(5).Value.ToString))
                    GrdLati.Rows(e.RowIndex).Cells(6).Value = calp.giunto(2).DeltaL.ToString("0.00")
                Else
                    calp.giunto(e.RowIndex + 1).Carico = Val(ZenvozoUtil.VirgPunto(GrdLati.Rows(e.RowIndex).Cells(5).Value.ToString))
                    GrdLati.Rows(e.RowIndex).Cells(6).Value = calp.giunto(e.RowIndex + 1).DeltaL.ToString("0.00")
                End If
        End Select

    End Sub

    Private Sub GrdLnfw_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdLnfw.CellEndEdit
        ValCella(GrdLnfw.Rows(e.RowIndex).Cells(1).Value, 0, -1, 0)
        Dim rij As Integer, colj As Integer

        ' Grid row to matrix cell: with Tipo 1, row 0 maps to (2,2) and row 1 to (2,1). Otherwise
        ' row r maps to (r + 1, 3), which matches how RbtLab_CheckedChanged loads the column.
        If calp.Tipo = 1 Then
            rij = 2
            colj = 2 - e.RowIndex
        Else
            rij = e.RowIndex + 1
            colj = 3
        End If
        ' Only mode 3 writes Lnfw; modes 0, 1 and 2 all write Kij.
        If calp.BKijLab = 3 Then
            calp.Lnfw(rij, colj) = Val(ZenvozoUtil.VirgPunto(GrdLnfw.Rows(e.RowIndex).Cells(1).Value.ToString))
        Else
            calp.Kij(rij, colj) = Val(ZenvozoUtil.VirgPunto(GrdLnfw.Rows(e.RowIndex).Cells(1).Value.ToString))
        End If
    End Sub

    ''' <summary>
    ''' Tag sets BKijLab, the header is relabelled, and column 1 is reloaded with two decimals. The
    ''' values come from Lnfw in mode 3 and from Kij in every other mode.
    ''' </summary>
    Private Sub RbtLab_CheckedChanged(sender As Object, e As EventArgs) Handles RbtLabDnfij.CheckedChanged, RbtLabDvij.CheckedChanged, RbtLabKij.CheckedChanged
        Dim rbt As RadioButton

        rbt = CType(sender, RadioButton)
        If rbt.Checked Then
            calp.BKijLab = rbt.Tag
            Select Case calp.BKijLab
                Case 1
                    GrdLnfw.Columns(1).HeaderCell.Value = "Kij"
                Case 2
                    GrdLnfw.Columns(1).HeaderCell.Value = "Dv,ij,n"
                Case 3
                    GrdLnfw.Columns(1).HeaderCell.Value = "Ln,f,ij,w"
            End Select
            If calp.Tipo = 1 Then
                If calp.BKijLab = 3 Then
                    GrdLnfw.Rows(0).Cells(1).Value = calp.Lnfw(2, 2).ToString("0.00")
                    GrdLnfw.Rows(1).Cells(1).Value = calp.Lnfw(2, 1).ToString("0.00")
                Else
                    GrdLnfw.Rows(0).Cells(1).Value = calp.Kij(2, 2).ToString("0.00")
                    GrdLnfw.Rows(1).Cells(1).Value = calp.Kij(2, 1).ToString("0.00")
                End If
            Else
                For i = 1 To 4
                    If calp.BKijLab = 3 Then
                        GrdLnfw.Rows(i - 1).Cells(1).Value = calp.Lnfw(i, 3).ToString("0.00")
                    Else
                        GrdLnfw.Rows(i - 1).Cells(1).Value = calp.Kij(i, 3).ToString("0.00")
                    End If
                Next
            End If
        End If
    End Sub

    Private Sub GrdLati_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles GrdLati.CellValueChanged

        If e.RowIndex < 0 Then Exit Sub
        ' Column 6 changes both from the DeltaL updates in CellEndEdit and from the '-' written in
        ' CellClick, so either path refreshes the junction.
        If e.ColumnIndex = 6 Then AggiornaGiunti(e.RowIndex + 1)

    End Sub

    Private Sub BtnC_Click(sender As Object, e As EventArgs) Handles BtnC.Click
        ' Calp must be assigned before ShowDialog, because FrmCcalp_Load reads it straight away.
        ' The call uses the form's default instance.
        FrmCcalp.Calp = calp
        FrmCcalp.ShowDialog()
    End Sub

    Private Sub FrmCalpestio_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub GrdElem_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdElem.CellContentClick

    End Sub
End Class
