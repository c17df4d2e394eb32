' Edits one sample taken from prog.calcoli by TipoRap and ID, which must be set before the form is
' shown. Each activation, or each show after hiding, copies the sample into the controls. The Mh
' text then sets the ranges of numCh and numMui, and numCh sets how many rows grdX has. Edits in
' the controls and in the first grid column are written straight back into the sample, and
' Aggiorna then refreshes the labels and enables Aggiungi while bCompl holds.
Imports it.zenvozo.base
Imports it.zenvozo.base.ZenvozoForm
Imports it.zenvozo.base.ZenvozoUtil

Public Class FrmCampione
    ''' <summary>
    ''' Nothing until the first activation, which is why the change handlers test it before writing.
    ''' </summary>
    Private campione As ClsCampione
    ' True while Activated loads a sample, so that the moves of numCh and numMui within the ranges
    ' set from Mh are not written into it.
    Private caricando As Boolean
    ''' <summary>
    ''' TipoRap picks the list in prog.calcoli and ID picks the entry within that list.
    ''' </summary>
    Public ID As Integer
    Public TipoRap As Byte
    ''' <summary>
    ''' Mono raises no Activated when an MDI child that was hidden (PulisciForm, a detail form's OK)
    ''' is shown again, so showing it reloads it as activating does.
    ''' </summary>
    Private Sub FrmCampione_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Visible Then FrmCampione_Activated(sender, e)
    End Sub
    Private Sub FrmCampione_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        campione = prog.calcoli(TipoRap)(ID)
        txtDescr.Text = campione.descr
        ' Setting Mh first lets TxtMh_TextChanged set the ranges of numCh and numMui before Ch and
        ' Mui are assigned within them.
        caricando = True
        txtMh.Text = campione.Mh.ToString
        ' NumericUpDown throws when Value falls outside Minimum..Maximum, so the stored Ch and Mui
        ' are clamped into the ranges just set; with Mh 45 and a stored Ch of 2, numCh shows 5.
        numCh.Value = Math.Min(Math.Max(campione.Ch, numCh.Minimum), numCh.Maximum)
        numMui.Value = Math.Min(Math.Max(campione.Mui, numMui.Minimum), numMui.Maximum)
        caricando = False
        ' ValueChanged was muted while loading, so the clamped values are written back here, and
        ' CarGrdX then sizes the grid from this Ch.
        campione.Ch = numCh.Value
        campione.Mui = numMui.Value
        If prog.Bfiducia = 0 Then
            pnlCamp.Visible = False
        Else
            pnlCamp.Visible = True
        End If
        CarGrdX()
        Aggiorna()
    End Sub
    
    Private Sub FrmCampione_Load(sender As Object, e As EventArgs) Handles Me.Load
    End Sub

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        ColForm(Me, My.Resources.dalsanix, ApplCol)
        MdiParent = FrmMainEcho
        Size = FrmMainEcho.MisuraInt
        ' The grid starts with one row labelled 1; CarGrdX replaces every row on activation.
        With grdX
            .TopLeftHeaderCell.Value = "[dB]"
            .Rows.Add(1)
            .Rows(0).HeaderCell.Value = "1"
        End With
    End Sub
    Private Sub TxtMh_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMh.KeyPress
        ' The typed character is replaced by whatever Interi returns for it.
        e.KeyChar = Interi(e.KeyChar)
    End Sub

    Private Sub TxtMh_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMh.TextChanged

        ' Val gives 0 for empty text or "0", so Mh is never set to zero. Text that is no Integer,
        ' pasted or past its range, is left out too.
        If Val(VirgPunto(txtMh.Text)) = 0 Then Exit Sub
        Dim mh As Integer
        If Not Integer.TryParse(txtMh.Text, mh) Then Exit Sub
        If Not campione Is Nothing Then
            campione.Mh = mh
            With numCh
                ' numCh is locked to Mh when Bfiducia is 0 or Mh is 3 or less; otherwise its range
                ' runs from Mh down to the larger of 3 and Mh/10 rounded up.
                If prog.Bfiducia = 0 Or campione.Mh <= 3 Then
                    .Maximum = campione.Mh
                    .Minimum = campione.Mh
                    .Value = campione.Mh
                    .Enabled = False
                Else
                    .Maximum = campione.Mh
                    .Minimum = 3
                    ' CInt rounds halves to even, so the extra step makes this a ceiling: Mh 45
                    ' gives 4.5, CInt gives 4, and 4 < 4.5 lifts it to 5; Mh 35 gives 3.5 and CInt
                    ' already gives 4.
                    If .Minimum < campione.Mh / 10 Then
                        .Minimum = CInt(campione.Mh / 10)
                        If .Minimum < campione.Mh / 10 Then .Minimum = .Minimum + 1
                    End If
                    .Enabled = True
                End If
            End With
            With numMui
                If prog.Bfiducia = 0 Then
                    .Maximum = campione.Mh
                    .Minimum = campione.Mh
                    .Value = campione.Mh
                    .Enabled = False
                Else
                    .Maximum = campione.Mh
                    ' With Bfiducia set, every Mh change resets numMui to 1; during loading,
                    ' Activated then moves it to the stored Mui.
                    .Minimum = 1
                    .Value = 1
                    .Enabled = True
                End If
            End With
        End If
    End Sub

    Private Sub NumCh_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles numCh.KeyPress
        e.KeyChar = Interi(e.KeyChar)
    End Sub

    Private Sub NumCh_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numCh.ValueChanged
        ' This is skipped while Activated loads, because Activated stores Ch itself and rebuilds
        ' the grid once.
        If Not campione Is Nothing And Not caricando Then
            campione.Ch = numCh.Value

            CarGrdX()
            Aggiorna()
        End If
    End Sub

    Private Sub CarGrdX()
        With grdX
            ' Rows are 0-based, while the sample's X and indexer run from 1 to Ch, so row i-1
            ' shows entry i; an entry whose X is not above 0 leaves its row blank.
            .Rows.Clear()
            .Rows.Add(campione.Ch)
            For i As Integer = 1 To campione.Ch
                .Rows(i - 1).HeaderCell.Value = i.ToString
                If campione.X(i) > 0 Then
                    .Rows(i - 1).Cells(0).Value = campione.X(i).ToString
                    .Rows(i - 1).Cells(1).Value = campione(i).ToString
                End If
            Next
        End With
    End Sub

    Private Sub GrdX_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdX.CellValueChanged
        ' A RowIndex of -1 is the header row.
        If e.RowIndex < 0 Then Exit Sub
        If e.ColumnIndex = 0 Then

            If IsNothing(grdX.Rows(e.RowIndex).Cells(0).Value) Then
                campione.X(e.RowIndex + 1) = 0
            Else
                '----------------------  Controllo dati inseriti nella griglia
                Dim cell As String = grdX.Rows(e.RowIndex).Cells(0).Value.ToString
                Dim cr As String = ""
                ' Each character is passed through Reali, and the results are joined.
                For i As Integer = 1 To cell.Length
                    Dim c As Char = CChar(Mid(cell, i, 1))
                    Dim lr As Char = Reali(c)
                    cr += lr
                Next
                ' Rewriting the cell raises this handler again; that second pass finds nothing to
                ' change and stores the value.
                If cr <> cell Then grdX.Rows(e.RowIndex).Cells(0).Value = cr
                ' Val reads the leading number of the text and gives 0 when there is none.
                campione.X(e.RowIndex + 1) = Val(VirgPunto(grdX.Rows(e.RowIndex).Cells(0).Value.ToString))
            End If
            ' This write to column 1 raises the handler with ColumnIndex 1, which does nothing.
            grdX.Rows(e.RowIndex).Cells(1).Value = campione(e.RowIndex + 1).ToString
            Aggiorna()
        End If
    End Sub

    Private Sub Aggiorna()
        lblXe.Text = Format(campione.Xe, "0.0")
        lblSs.Text = Format(campione.Ss, "0.00")
        lblUs.Text = Format(campione.Us, "0.0")
        lblXh.Text = Format(campione.Xh, "0.0")
        If campione.bCompl Then
            btnAggiungi.Enabled = True
        Else
            btnAggiungi.Enabled = False
        End If
    End Sub

    Private Sub BtnAggiungi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAggiungi.Click
        ' descr holds trimmed text, so a description of only spaces also stops here.
        If campione.descr = "" Then
            MessageBox.Show("Inserire la descrizione", "Aggiungi")
            txtDescr.Focus()
            Exit Sub
        End If

        ' Hiding keeps the form, and showing it again reloads the sample through VisibleChanged.
        Hide()
        FrmRap.Show()
    End Sub

    Private Sub TxtDescr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescr.TextChanged
        campione.descr = Trim(txtDescr.Text)

    End Sub

    Private Sub BtnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        campione.descr = ""
        Hide()
    End Sub

    Private Sub NumMui_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles numMui.KeyPress
        e.KeyChar = Interi(e.KeyChar)
    End Sub

    Private Sub NumMui_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numMui.ValueChanged
        If Not campione Is Nothing And Not caricando Then
            ' Only Mui is stored here; the grid and labels are not refreshed.
            campione.Mui = numMui.Value
        End If
    End Sub

    Private Sub BtnRel_Click(sender As Object, e As EventArgs) Handles btnRel.Click
        FrmRTFrep.CreaDocCamp(campione)
        FrmRTFrep.ShowDialog()
    End Sub
End Class
