' Edits a façade sound-insulation calculation: a list of elements with their acoustic value and
' area, plus the volume, the connection correction and the shape term, and checks the resulting
' index against a reference value. Control handlers write into the shared facc object and then
' call Aggiorna, which recomputes and repaints the totals. Any change to the element list goes
' through AggElem, which rebuilds the grid and always ends in Aggiorna. Activation swaps facc for
' the right calculation, and Carica then refills every control. Dialogs hand back elements, which
' are stored as Clone copies in facc.elementi.
Imports it.zenvozo.telsatix
Imports it.zenvozo.base
Public Class FrmFacciata
    ''' <summary>
    ''' 0 selects the form's own calculation; any other value indexes prog.calcoli(1).
    ''' </summary>
    Public ID As Integer
    Dim facc As New ClsFacciata
    ''' <summary>The façade of the menu Calcoli su singoli elementi (ID 0), kept apart from the project's.</summary>
    Dim faccPropria As ClsFacciata = facc
    Dim bCaricato As Boolean
    ''' <summary>
    ''' 1-based position of the element last clicked in an action column, read from the row header;
    ''' BtnStrati_Click also relies on it.
    ''' </summary>
    Dim IDelem As Integer
    Public Sub New()
        Me.InitializeComponent()
        ' The report button, which the designer hides, is shown.
        btnRel.Visible = True
        Call ZenvozoForm.ColForm(Me, My.Resources.dalsanix, ApplCol)

        Me.MdiParent = FrmMainEcho
        Me.Size = FrmMainEcho.MisuraInt
        Me.lblAvv.ForeColor = Color.Red
        ' Columns 3 and 4 hold the "Elimina" and "Duplica" action cells handled in
        ' GrdElem_CellClick.
        GrdElem.Columns(3).DefaultCellStyle.BackColor = Color.White
        GrdElem.Columns(4).DefaultCellStyle.BackColor = Color.White
    End Sub
    Private Sub Txt_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtAreaFin.KeyPress, txtVol.KeyPress
        e.KeyChar = ZenvozoUtil.Reali(e.KeyChar)
    End Sub
    ''' <summary>
    ''' Setting these controls fires their change handlers, which write back into facc and call
    ''' Aggiorna, so facc must already be the calculation to show.
    ''' </summary>
    Private Sub Carica()
        Me.txtDescr.Text = facc.descr
        Me.txtVol.Text = facc.Vol.ToString
        Me.lblK.Text = facc.CorrK.ToString
        ' A CorrK of 2 selects the connected option. Any other value selects the other radio, and
        ' if its state changes, its handler overwrites CorrK with that radio's Tag.
        If facc.CorrK = 2 Then
            Me.rbtConnRig.Checked = True
        Else
            Me.rbtNonConn.Checked = True
        End If
        Me.lblDeltaL.Text = facc.DeltaLfs.ToString
        ' DestUso is 1-based and the combo index is 0-based. A DestUso of 0 gives index -1, which
        ' leaves nothing selected.
        Me.cboDestUso.SelectedIndex = facc.DestUso - 1
        Call AggElem()
    End Sub
    ''' <summary>
    ''' Row order matches list order: the third element gets header "3" and maps to
    ''' facc.elementi(2). Categories starting with "P" show Lnw in column 1; all others show Rw.
    ''' </summary>
    Private Sub AggElem()
        With GrdElem.Rows
            .Clear()
            Dim cont As Integer
            If facc.elementi.Count > 0 Then
                ' Adds all the empty rows in one call, and the loop then fills them.
                .Add(facc.elementi.Count)
                For Each par As ClsParete In facc.elementi
                    cont = cont + 1
                    .Item(cont - 1).HeaderCell.Value = cont.ToString
                    .Item(cont - 1).Cells(0).Value = par.descr
                    If par.cat Like "P*" Then
                        .Item(cont - 1).Cells(1).Value = Format(par.acu.Lnw, "0.0")
                    Else
                        .Item(cont - 1).Cells(1).Value = Format(par.acu.Rw, "0.0")
                    End If
                    .Item(cont - 1).Cells(2).Value = par.Area(0).ToString
                    .Item(cont - 1).Cells(3).Value = "Elimina"
                    .Item(cont - 1).Cells(4).Value = "Duplica"
                Next par
            End If
        End With
        Call Aggiorna()
    End Sub
    Private Sub Aggiorna()
        ' CalcIndice must run first, because the labels below read the values it computes.
        facc.CalcIndice()
        Me.lblAreaTot.Text = facc.Area.ToString
        Me.lblRw.Text = Format(facc.Rw, "0.0")
        Me.lblD2.Text = Format(facc.Indice, "0.0")
        Me.lblRwFin.Text = Format(facc.RwMinFin, "0.0")
        ' Re-runs the window-area handler so the minimum window Rw follows the new totals.
        If chkRwSerr.Checked Then Call TxtAreaFin_TextChanged(Nothing, Nothing)
        Call Confr()
    End Sub
    Private Sub Confr()
        Me.lblD2lim.Text = facc.IndiceRif.ToString
        ' An index equal to or above the reference is green. For example, 40.2 against 40 is
        ' green, and 39.9 is red.
        If facc.Indice >= facc.IndiceRif Then
            Me.lblD2.BackColor = Color.LawnGreen
        Else
            Me.lblD2.BackColor = Color.Red
        End If
    End Sub
    Private Sub TxtDescr_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtDescr.TextChanged
        facc.descr = txtDescr.Text
    End Sub
    Private Sub TxtVol_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtVol.TextChanged
        ' Val reads only a point as the decimal mark, so a comma is converted first. Text that
        ' cannot be parsed gives 0.
        facc.Vol = Val(ZenvozoUtil.VirgPunto(txtVol.Text))

        Call Aggiorna()
    End Sub
    Private Sub RbtConn_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbtConnRig.CheckedChanged, rbtNonConn.CheckedChanged
        Dim rad As RadioButton = sender
        If rad.Checked Then
            ' Each radio's Tag holds its correction factor; rbtConnRig's Tag must be 2 to agree
            ' with Carica.
            facc.CorrK = rad.Tag
            Me.lblK.Text = facc.CorrK.ToString
            Call Aggiorna()
        End If
    End Sub
    Private Sub BtnAgg_Click(sender As System.Object, e As System.EventArgs) Handles btnAgg.Click
        FrmElem.tipoCalc = 1
        FrmElem.ShowDialog()
        ' An element is added only if the dialog left it with a positive area. It is cloned before
        ' the dialog is closed and disposed.
        If FrmElem.elem.Area(0) > 0 Then
            Dim par As ClsParete = FrmElem.elem.Clone
            facc.elementi.Add(par)
            Call AggElem()
        End If
        FrmElem.Close()
        FrmElem.Dispose()
    End Sub
    Private Sub BtnCalcDeltaL_Click(sender As System.Object, e As System.EventArgs) Handles btnCalcDeltaL.Click
        ' The current shape parameters are copied in so the dialog opens on them. On return, an
        ' IndForma below zero leaves facc unchanged.
        With FrmFormaFacc.facc
            .IndForma = facc.IndForma
            .IndH = facc.IndH
            .IndAlpha = facc.IndAlpha
        End With
        FrmFormaFacc.ShowDialog()
        With FrmFormaFacc.facc
            If .IndForma < 0 Then Exit Sub

            facc.IndForma = .IndForma
            facc.IndH = .IndH
            facc.IndAlpha = .IndAlpha
        End With
        FrmFormaFacc.Close()

        Me.lblDeltaL.Text = facc.DeltaLfs.ToString
        Call Aggiorna()

    End Sub

    ''' <summary>
    ''' Mono raises no Activated when an MDI child that was hidden (PulisciForm, FrmRap's Modifica)
    ''' is shown again, so showing it loads the calculation asked for as activating does. One show
    ''' raises VisibleChanged twice under Mono, and Activated too at times: bCaricato, set from the
    ''' load till the show is over, lets only the first of them load it.
    ''' </summary>
    Private Sub FrmFacciata_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Visible Then FrmFacciata_Activated(sender, e)
    End Sub

    Private Sub FrmFacciata_Activated(sender As System.Object, e As System.EventArgs) Handles MyBase.Activated
        If bCaricato Then Return
        bCaricato = True
        ' Each activation replaces facc with the stored calculation and reloads every control. An
        ' ID of 0 takes the form's own instance back, never the project's one shown last.
        If ID = 0 Then facc = faccPropria Else facc = prog.calcoli(1)(ID)
        Call Carica()
        ' The flag is cleared only after queued messages run, so the second VisibleChanged or
        ' Activated of the same show still finds it set and skips the reload.
        BeginInvoke(New MethodInvoker(Sub() bCaricato = False))
    End Sub

    Private Sub ChkRwSerr_CheckedChanged(sender As Object, e As EventArgs) Handles chkRwSerr.CheckedChanged
        If chkRwSerr.Checked Then
            grpRwFin.Visible = True
            ' A DestUso of 0 means no intended use has been chosen. The group is still shown, but
            ' the user is told to pick one.
            If facc.DestUso = 0 Then
                MessageBox.Show("Selezionare la destinazione d'uso")
                Return
            End If
        Else
            grpRwFin.Visible = False
        End If
    End Sub

    Private Sub TxtAreaFin_TextChanged(sender As Object, e As EventArgs) Handles txtAreaFin.TextChanged

        ' AreaF is stored even when it is 0. A zero area then clears the result and hides both the
        ' warning and the insert button.
        facc.AreaF = Val(ZenvozoUtil.VirgPunto(txtAreaFin.Text))

        If Val(ZenvozoUtil.VirgPunto(txtAreaFin.Text)) = 0 Then
            Me.lblRwFin.Text = ""
            Me.lblAvv.Visible = False
            Me.btnInsFin.Visible = False
        Else
            ScriviRwMin()
        End If


    End Sub

    Private Sub CboDestUso_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDestUso.SelectedIndexChanged
        facc.DestUso = cboDestUso.SelectedIndex + 1
        ScriviRwMin()

        Call Confr()

    End Sub

    ''' <summary>
    ''' A minimum of 0 with a nonzero window area shows the warning. A positive minimum is shown and
    ''' enables inserting a window with that value.
    ''' </summary>
    Private Sub ScriviRwMin()
        If facc.RwMinFin = 0 Then
            Me.lblRwFin.Text = ""
            If facc.AreaF = 0 Then
                Me.lblAvv.Visible = False
            Else
                Me.lblAvv.Visible = True
            End If
            Me.btnInsFin.Visible = False
        Else
            Me.lblRwFin.Text = Format(facc.RwMinFin, "0.0")
            Me.lblAvv.Visible = False
            Me.btnInsFin.Visible = True
        End If
    End Sub
    Private Sub GrdElem_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdElem.CellClick
        If e.RowIndex < 0 Then Exit Sub

        ' Only the action columns respond here. A duplicate is appended at the end, so with three
        ' elements the copy becomes row "4".
        If e.ColumnIndex > 2 Then
            IDelem = GrdElem.Rows(e.RowIndex).HeaderCell.Value
            If e.ColumnIndex = 3 Then 'Elimina
                Dim rit As DialogResult = MessageBox.Show("Eliminare " & facc.elementi(IDelem - 1).descr & "?", "Elimina", MessageBoxButtons.YesNo)
                If rit = Windows.Forms.DialogResult.Yes Then
                    facc.elementi.RemoveAt(IDelem - 1)
                End If
            Else
                Dim par As ClsParete = facc.elementi(IDelem - 1).Clone
                facc.elementi.Add(par)
            End If
            Call AggElem()
        End If
    End Sub

    Private Sub BtnRel_Click(sender As Object, e As EventArgs) Handles btnRel.Click

        Dim rit As DialogResult = MessageBox.Show("Inserire le stratigrafie in relazione?", "Relazione", MessageBoxButtons.YesNo)
        If rit = Windows.Forms.DialogResult.Yes Then
            ' Mode 2 includes the layer build-ups in the report, and mode 0 leaves them out.
            FrmRTFrep.CreaDocFacc(facc, 2)
        Else
            FrmRTFrep.CreaDocFacc(facc, 0)
        End If

        FrmRTFrep.ShowDialog()

    End Sub

    Private Sub BtnInsFin_Click(sender As Object, e As EventArgs) Handles btnInsFin.Click
        Dim par As New ClsParete
        With par
            .cat = "SU"
            .descr = "Serramento Rw minimo"
            .Area(0) = Val(ZenvozoUtil.VirgPunto(txtAreaFin.Text))
            ' The integer part plus one always exceeds the minimum. For example, 32.4 gives 33,
            ' and 32.0 also gives 33.
            .acu.Rw = Int(facc.RwMinFin) + 1

        End With

        facc.elementi.Add(par)

        Call AggElem()

        ' Clearing the text fires TxtAreaFin_TextChanged, which resets AreaF to 0 and hides the
        ' insert button.
        txtAreaFin.Text = ""

    End Sub

    Private Sub BtnAnn_Click(sender As Object, e As EventArgs)
        facc.descr = ""
        Me.Hide()
    End Sub

    Private Sub BtnProg_Click(sender As Object, e As EventArgs)
        ' The form hides only when a description, a nonzero volume and at least one element are
        ' all present.
        If facc.descr = "" Then
            MessageBox.Show("Inserire la descrizione", "Inserisci")
            txtDescr.Focus()
            Exit Sub
        End If
        If facc.Vol = 0 Then
            MessageBox.Show("Inserire il volume", "Inserisci")
            txtVol.Focus()
            Exit Sub
        End If

        If facc.elementi.Count = 0 Then
            MessageBox.Show("Inserire almeno un elemento", "Inserisci")
            btnAgg.Focus()
            Exit Sub
        End If

        Me.Hide()
    End Sub

    Private Sub BtnStrati_Click(sender As Object, e As EventArgs) Handles btnStrati.Click
        ' Closing and disposing any earlier instance means the With block below works on a fresh
        ' default instance.
        If FrmParete Is Nothing = False Then
            FrmParete.Close()
            FrmParete.Dispose()
        End If
        Dim par As ClsParete = facc.elementi(IDelem - 1)
        With FrmParete
            .WindowState = FormWindowState.Normal
            .parete = par.Clone
            .cboTipo.Enabled = False

            .pnlApriSalva.Visible = False
            .pnlOkAnn.Visible = True
            .btnSalvaArch.Visible = True
            .grpAcu.Visible = True

            .ShowDialog(Me)

            ' A positive surface mass is taken as confirmation. The original is removed and the
            ' edited clone is appended, so the element moves to the last row.
            If .parete.MassaSup > 0 Then
                facc.elementi.RemoveAt(IDelem - 1)
                par = .parete.Clone

                facc.elementi.Add(par)
                .Close()
                .Dispose()
            End If
        End With
        Call AggElem()
    End Sub

    Private Sub GrdElem_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles GrdElem.CellEndEdit

        ' Because AggElem fills rows in list order, the row index here is also the element's
        ' 0-based index in facc.elementi.
        If e.RowIndex < 0 Or e.RowIndex = GrdElem.RowCount Then Exit Sub
        If e.ColumnIndex = 1 Or e.ColumnIndex = 2 Then
            Dim cll As DataGridViewCell = GrdElem.Rows(e.RowIndex).Cells(e.ColumnIndex)
            ' Rw and area cells are passed through ZenvozoForm.ValCella with bounds 0 and 100000
            ' before their values are read.
            ZenvozoForm.ValCella(cll.Value, 0, 100000, 0)
        End If
        Select Case e.ColumnIndex
            Case 0 'descr
                If GrdElem.Rows(e.RowIndex).Cells(0).Value Is Nothing Then
                    facc.elementi(e.RowIndex).descr = ""
                Else
                    facc.elementi(e.RowIndex).descr = GrdElem.Rows(e.RowIndex).Cells(0).Value.ToString
                End If
            Case 1 'Rw
                ' Categories starting with "P" store the edited value as Lnw, matching what
                ' AggElem displays for them.
                If facc.elementi(e.RowIndex).cat Like "P*" Then
                    'elemento poco importante
                    facc.elementi(e.RowIndex).acu.Lnw = Val(ZenvozoUtil.VirgPunto(GrdElem.Rows(e.RowIndex).Cells(1).Value.ToString))
                Else
                    facc.elementi(e.RowIndex).acu.Rw = Val(ZenvozoUtil.VirgPunto(GrdElem.Rows(e.RowIndex).Cells(1).Value.ToString))
                End If
            Case 2 'area
                facc.elementi(e.RowIndex).Area(0) = Val(ZenvozoUtil.VirgPunto(GrdElem.Rows(e.RowIndex).Cells(2).Value.ToString))
        End Select
        Call Aggiorna()
    End Sub

    Private Sub FrmFacciata_Load(sender As Object, e As EventArgs) Handles Me.Load
    End Sub

    ''' <summary>
    ''' The clicked button's text becomes the element's description and its Tag becomes the
    ''' category. The new element keeps its default area until it is edited in the grid.
    ''' </summary>
    Private Sub BtnNuovo_Click(sender As Object, e As EventArgs) Handles BtnNuovoSerr.Click, BtnNuovoPicc.Click, BtnNuovoOpa.Click, BtnNuovoGiunto.Click
        Dim btn As Button = sender
        Dim elem As ClsParete = New ClsParete
        elem.descr = btn.Text
        elem.cat = btn.Tag.ToString

        facc.elementi.Add(elem)

        Call AggElem()

    End Sub

    Private Sub GrdElem_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdElem.CellContentClick

    End Sub
End Class
