' Edits the project data held in the shared Prog object: descriptive text fields, the intended
' use, the confidence option, and a grid of limit values. Each control writes straight back to
' Prog as it changes. Carica fills the controls from Prog each time the form is activated or shown
' again. Because Carica sets the controls in code, it also fires their change handlers, so a new
' intended-use selection pushes the value into the calculations, rewrites the limit grid and
' reloads the main form's tree.
Imports System.Drawing.Printing
Imports it.zenvozo.base
Imports PdfSharp
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Imports MigraDoc.DocumentObjectModel
Imports MigraDoc.DocumentObjectModel.Styles
Imports MigraDoc.Rendering
Imports MigraDoc.RtfRendering
Imports MigraDoc.DocumentObjectModel.Tables

Public Class FrmProg
    Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Call ColForm(Me, My.Resources.dalsanix, ApplCol)
        MdiParent = FrmMainEcho
        Size = FrmMainEcho.MisuraInt
        ' The five rows stay in this order because ScriviLim fills them by position, from
        ' LimDpcm(1) to LimDpcm(5); it may also append a sixth row.
        With GrdLim.Rows
            .Add(5)
            .Item(0).HeaderCell.Value = "D 2m,nT,w"
            .Item(1).HeaderCell.Value = "R'w"
            .Item(2).HeaderCell.Value = "L'nw"
            .Item(3).HeaderCell.Value = "L Aeq"
            .Item(4).HeaderCell.Value = "L ASmax"
        End With
    End Sub
    Private Sub TxtCommitt_TextChanged(sender As Object, e As EventArgs) Handles TxtCommitt.TextChanged
        Prog.anagr.committente = TxtCommitt.Text
    End Sub

    Private Sub TxtIndir_TextChanged(sender As Object, e As EventArgs) Handles TxtIndir.TextChanged
        Prog.anagr.indirizzo = TxtIndir.Text
    End Sub

    Private Sub TxtTel_TextChanged(sender As Object, e As EventArgs) Handles TxtTel.TextChanged
        Prog.anagr.telefono = TxtTel.Text
    End Sub

    Private Sub TxtEmail_TextChanged(sender As Object, e As EventArgs) Handles TxtEmail.TextChanged
        Prog.anagr.email = TxtEmail.Text
    End Sub

    Private Sub TxtEsecut_TextChanged(sender As Object, e As EventArgs) Handles TxtEsecut.TextChanged
        Prog.anagr.esecutore = TxtEsecut.Text
    End Sub

    Private Sub TxtComm_TextChanged(sender As Object, e As EventArgs) Handles TxtComm.TextChanged
        Prog.anagr.commento = TxtComm.Text
    End Sub

    Private Sub Carica()
        TxtDescr.Text = Prog.descr
        With Prog.anagr
            TxtCommitt.Text = .committente
            TxtIndir.Text = .indirizzo
            TxtTel.Text = .telefono
            TxtEmail.Text = .email
            TxtEsecut.Text = .esecutore
            TxtComm.Text = .commento
        End With
        ' With Bclass 1 the combo keeps only its first three uses; otherwise the hospital and
        ' school entries are appended as the fourth and fifth items. The count checks stop
        ' repeated loads from removing or adding the entries twice. RemoveAt(4) must run before
        ' RemoveAt(3): removing index 3 first would shift the last item down and leave index 4 out
        ' of range.
        If Prog.Bclass = 1 Then
            If CboDestUso.Items.Count = 5 Then
                CboDestUso.Items.RemoveAt(4)
                CboDestUso.Items.RemoveAt(3)
            End If
            GrpDpcm.Visible = False
        Else
            If CboDestUso.Items.Count = 3 Then
                CboDestUso.Items.Add("Edifici adibiti ad ospedali, cliniche o case di cura")
                CboDestUso.Items.Add("Edifici adibiti ad attività scolastiche a tutti i livelli")
            End If
            GrpDpcm.Visible = True
        End If
        ' DestUso is 1-based and the index is 0-based, so DestUso 4 selects index 3, the hospital
        ' entry. With only three items, 4 fails the check and no index is set.
        If Prog.DestUso <= CboDestUso.Items.Count Then CboDestUso.SelectedIndex = Prog.DestUso - 1
        CboBfiducia.SelectedIndex = Prog.Bfiducia

        If Prog.TipoCalc = 2 Then
            pnlMis.Visible = True
        Else
            pnlMis.Visible = False
        End If

    End Sub

    Private Sub TxtDescr_TextChanged(sender As Object, e As EventArgs) Handles TxtDescr.TextChanged
        Prog.descr = Trim(TxtDescr.Text)
    End Sub

    Private Sub CboDestUso_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboDestUso.SelectedIndexChanged
        ' A cleared selection (index -1) gives DestUso 0. With TipoCalc 1, the new use is copied
        ' into every ClsRap of calculation groups 0 to 3 and 6 to 9, and groups 4 and 5 are left
        ' as they are.
        Prog.DestUso = CboDestUso.SelectedIndex + 1
        If Prog.TipoCalc = 1 Then
            For i = 0 To 3
                For Each r As ClsRap In Prog.calcoli(i)
                    r.DestUso = Prog.DestUso
                Next
            Next
            For i = 6 To 9
                For Each r As ClsRap In Prog.calcoli(i)
                    r.DestUso = Prog.DestUso
                Next
            Next
        End If
        ScriviLim()
        FrmMainEcho.CaricaAlbero()
    End Sub

    Private Sub ScriviLim()
        With GrdLim
            For i = 1 To 5
                .Rows(i - 1).Cells(0).Value = Prog.LimDpcm(i)
            Next
            ' Use 5, the school entry, adds a sixth row, T 60, with fixed text. The row-count
            ' checks mean repeated calls never add or remove that row twice.
            If Prog.DestUso = 5 Then
                If .Rows.Count < 6 Then
                    .Rows.Add()
                    .Rows(5).HeaderCell.Value = "T 60"
                    .Rows(5).Cells(0).Value = "1.2 - 2.2 s"
                End If
            Else
                If .Rows.Count > 5 Then
                    .Rows.RemoveAt(5)
                End If
            End If
        End With
    End Sub

    Private Sub CboBfiducia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboBfiducia.SelectedIndexChanged
        ' A cleared selection is ignored, so Prog.Bfiducia keeps its last value instead of
        ' becoming -1.
        If CboBfiducia.SelectedIndex < 0 Then Exit Sub
        Prog.Bfiducia = CboBfiducia.SelectedIndex
    End Sub

    ''' <summary>
    ''' Mono raises no Activated when an MDI child that was hidden (PulisciForm, a detail form's OK)
    ''' is shown again, so showing it reloads it as activating does.
    ''' </summary>
    Private Sub FrmProg_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Visible Then FrmProg_Activated(sender, e)
    End Sub
    Private Sub FrmProg_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Reloading on every activation makes the controls show what Prog currently holds whenever
        ' the form comes to the front.
        Call Carica()
    End Sub

    Private Sub FrmProg_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub


End Class
