Imports it.zenvozo.telsatix
Imports it.zenvozo.base

Public Class FrmRigDin
    Sub New()
        MyBase.New()

        ' Chiamata richiesta da Progettazione Windows.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        ColForm(Me, My.Resources.dalsanix, modCom.ApplCol)

    End Sub
    Private s1 As New System.Collections.ObjectModel.Collection(Of Double)
    Public S1tot As Double
    Private Sub FrmRigDin_Load(sender As Object, e As EventArgs) Handles Me.Load
    End Sub
    ''' <summary>
    ''' Layers act as springs in series: 1/s' = sum of 1/s'i, skipping zero or negative entries. For
    ''' example, 20 and 30 MN/m³ give 1/(1/20+1/30) = 12.
    ''' </summary>
    Private Sub CalcRigDin()
        Dim Somma As Double = 0
        For Each xc As Double In s1
            If xc > 0 Then Somma = Somma + 1 / xc
        Next
        ' With no positive entry, S1tot keeps its previous value.
        If Somma > 0 Then
            S1tot = 1 / Somma
        End If
    End Sub

    Private Sub GrdRigDin_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdRigDin.CellContentClick

    End Sub

    ''' <summary>
    ''' s1 holds one value per grid row, at the same index, so s1(e.RowIndex) matches the edited
    ''' row.
    ''' </summary>
    Private Sub GrdRigDin_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles GrdRigDin.RowsAdded
        Dim w As Double = 0
        s1.Add(w)
    End Sub

    Private Sub GrdRigDin_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles GrdRigDin.RowsRemoved
        ' Mono removes the grid's new row while the designer adds the columns, before any RowsAdded.
        If e.RowIndex < s1.Count Then s1.RemoveAt(e.RowIndex)
    End Sub

    Private Sub GrdRigDin_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles GrdRigDin.CellEndEdit
        ' Mono ends the edit of a typed new row while it is still the grid's new row (its cells read Nothing)
        ' and makes it a row of its own just after: the row is read then.
        If e.RowIndex = GrdRigDin.NewRowIndex Then BeginInvoke(New DataGridViewCellEventHandler(AddressOf GrdRigDin_CellEndEdit), sender, e) : Exit Sub
        With GrdRigDin.Rows(e.RowIndex).Cells(0)
            ValCella(.Value, 0, -1, 0)
        End With
        ' Mono raises no RowsAdded for the rows the user adds: the edited row's value then starts here.
        If e.RowIndex = s1.Count Then s1.Add(0)
        s1(e.RowIndex) = Val(VirgPunto(GrdRigDin.Rows(e.RowIndex).Cells(0).Value.ToString))
        CalcRigDin()
        LblRigDin.Text = S1tot.ToString("0.0")
    End Sub


    Private Sub BtnAnnulla_Click(sender As Object, e As EventArgs) Handles BtnAnnulla.Click
        ' Zero tells the caller the dialog was cancelled.
        S1tot = 0
        ' Ends ShowDialog hiding the form, as Hide did; under Mono a Hide leaves the other windows disabled.
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        ' A row typed and left for OK without Enter is read first (see GrdRigDin_CellEndEdit).
        Application.DoEvents()
        ' Ends ShowDialog hiding the form, as Hide did; under Mono a Hide leaves the other windows disabled.
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
