' Dialog for picking a resilient layer's dynamic stiffness and a surface mass, showing the
' resulting acu.DeltaLw after every change. Predefined materials come from the rig table on conn,
' and the user's own RES materials come from the materiali table on connUte, which can be saved or
' deleted here. Grid clicks and text edits all write into the shared acu and matRes objects, and
' each of them refreshes lblDeltaL. The caller reads acu after ShowDialog returns, and acu is
' Nothing if the dialog was cancelled.
Imports it.zenvozo.base
Imports System.Data.SQLite


Public Class FrmDeltaLw

    ''' <summary>
    ''' Read by the caller once the dialog closes. It is set to Nothing on cancel, so callers must
    ''' test it before use.
    ''' </summary>
    Public acu As New ClsAcu
    ''' <summary>
    ''' Mirrors the description and stiffness boxes so that BtnSalva_Click can store them. Its
    ''' category is fixed to RES in the constructor.
    ''' </summary>
    Dim matRes As New ClsMateriale
    ''' <summary>
    ''' Zero means no user material is chosen. A click on the predefined grid resets it, and
    ''' BtnElim_Click refuses any value below 1.
    ''' </summary>
    Dim IDmat As Integer ' id del mat selezionato
    Public Sub New()
        InitializeComponent()
        Dim cmd As SQLiteCommand
        Dim dr As SQLiteDataReader
        'Inizializza form
        ColForm(Me, My.Resources.dalsanix, ApplCol)
        'Predisponi DataGrid di selezione materiali predef
        'Carica i materiali
        cmd = New SQLiteCommand("SELECT * FROM rig ORDER BY ID", conn)
        ' The predefined list is loaded only once, here, while the user list is reloaded by
        ' CaricaMatUte after every save or delete.
        dr = cmd.ExecuteReader
        With grdRigPred.Rows
            .Clear()
            Dim i As Integer = 0
            While dr.Read
                i = i + 1 : .Add()
                ' The row header keeps the ID as text, column 0 the description and column 1 the
                ' stiffness. The user grid uses the same layout, so the shared click handler reads
                ' both alike.
                .Item(i - 1).HeaderCell.Value = dr("ID").ToString
                .Item(i - 1).Cells(0).Value = dr("descr").ToString
                .Item(i - 1).Cells(1).Value = dr("rig").ToString
            End While
        End With
        dr.Close()
        matRes.cat = "RES"
        CaricaMatUte()
    End Sub
    Private Sub RbtTipoMass_CheckedChanged(sender As Object, e As EventArgs) Handles rbtTipoMassSecco.CheckedChanged, rbtTipoMassCls.CheckedChanged
        Dim rb As RadioButton = sender
        If rb.Checked Then
            ' The radio Tag is the type code. FrmDeltaLw_Activated maps 1 to rbtTipoMassCls and 2
            ' to rbtTipoMassSecco.
            acu.TipoDeltaL = CByte(rb.Tag)
            lblDeltaL.Text = Format(acu.DeltaLw, "0.0")
        End If
    End Sub

    Private Sub GrdRig_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdRigPred.CellClick, grdRigUte.CellClick
        If e.RowIndex < 0 Then Exit Sub
        Dim grd As DataGridView = sender
        ' The row header holds the database ID as text, converted back here. Both grids share this
        ' handler, so IDmat is kept only for the user grid and cleared for the predefined one.
        If grd Is grdRigUte Then IDmat = grd.Rows(e.RowIndex).HeaderCell.Value Else IDmat = 0
        acu.RigDin = grd.Rows(e.RowIndex).Cells(1).Value
        acu.descrMatRes = grd.Rows(e.RowIndex).Cells(0).Value.ToString
        matRes.RigDin = grd.Rows(e.RowIndex).Cells(1).Value
        matRes.descr = grd.Rows(e.RowIndex).Cells(0).Value.ToString
        ' Setting these boxes raises their TextChanged handlers, which write matRes and acu again
        ' from the text.
        txtDescr.Text = matRes.descr
        txtRigDin.Text = matRes.RigDin.ToString
        lblDeltaL.Text = Format(acu.DeltaLw, "0.0")
    End Sub

    Private Sub BtnAnn_Click(sender As Object, e As EventArgs) Handles btnAnn.Click
        'ricaricare la variabile acu, se utente ha premuto ann
        acu = Nothing
        ' The form is hidden rather than closed, so the instance and acu stay readable after it
        ' returns.
        ' Ends ShowDialog hiding the form, as Hide did; under Mono a Hide leaves the other windows disabled.
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' Ends ShowDialog hiding the form, as Hide did; under Mono a Hide leaves the other windows disabled.
        Me.DialogResult = DialogResult.OK
    End Sub

    ''' <summary>Shown too: Mono raises no Activated when no window manager hands the dialog the focus.</summary>
    Private Sub FrmDeltaLw_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated, MyBase.Shown
        ' Runs on every activation, so the controls always reload from acu. When TipoDeltaL is
        ' neither 1 nor 2, neither radio is touched.
        TxtMassaSup.Text = acu.MassaSup.ToString
        If acu.TipoDeltaL = 1 Then rbtTipoMassCls.Checked = True
        If acu.TipoDeltaL = 2 Then rbtTipoMassSecco.Checked = True
        txtRigDin.Text = acu.RigDin.ToString
        lblDeltaL.Text = Format(acu.DeltaLw, "0.0")
    End Sub

    Private Sub RbtRes_CheckedChanged(sender As Object, e As EventArgs) Handles rbtResPred.CheckedChanged, rbtResUte.CheckedChanged
        Dim rb As RadioButton = sender
        If rb.Checked Then
            pnlResPred.Visible = False : pnlResUte.Visible = False
            ' Tag 2 shows the user panel, and any other tag shows the predefined one.
            If CInt(rb.Tag) = 2 Then pnlResUte.Visible = True Else pnlResPred.Visible = True
        End If
    End Sub

    Private Sub TxtDescr_TextChanged(sender As Object, e As EventArgs) Handles txtDescr.TextChanged
        matRes.descr = txtDescr.Text
    End Sub

    Private Sub Txt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRigDin.KeyPress, TxtMassaSup.KeyPress
        ' The typed character is replaced by whatever ZenvozoUtil.Reali returns for it.
        e.KeyChar = ZenvozoUtil.Reali(e.KeyChar)
    End Sub

    Private Sub TxtRigDin_TextChanged(sender As Object, e As EventArgs) Handles txtRigDin.TextChanged
        ' Val reads only the leading number and gives 0 for empty text. For example, "12.5x" gives
        ' 12.5 and "" gives 0.
        matRes.RigDin = Val(ZenvozoUtil.VirgPunto(txtRigDin.Text))
        acu.RigDin = Val(ZenvozoUtil.VirgPunto(txtRigDin.Text))
        lblDeltaL.Text = Format(acu.DeltaLw, "0.0")
    End Sub

    Private Sub BtnSalva_Click(sender As Object, e As EventArgs) Handles btnSalva.Click
        'Controlla se un materiale con stesso nome è presente. Eventualmente chiedere conferma sovrascrittura
        Dim cmd As SQLiteCommand
        Dim dr As SQLiteDataReader
        If txtDescr.Text = "" Then MessageBox.Show("Inserire la descrizione") : Exit Sub
        If Val(ZenvozoUtil.VirgPunto(txtRigDin.Text)) = 0 Then MessageBox.Show("Inserire la rigidità dinamica") : Exit Sub
        ' The match is on description alone, not on category. A name already present is
        ' overwritten in place by deleting its row and saving again under the same ID.
        cmd = New SQLiteCommand("SELECT * FROM materiali WHERE descr = @descr", connUte)
        cmd.Parameters.AddWithValue("@descr", matRes.descr)
        dr = cmd.ExecuteReader
        If dr.HasRows Then
            Dim ris = MsgBox("Materiale presente in archivio. Sovrascrivere?", MsgBoxStyle.YesNo, "Salva")
            If ris = MsgBoxResult.No Then dr.Close() : Exit Sub
            dr.Read()
            IDmat = dr("ID")
            dr.Close()
            cmd.CommandText = "DELETE FROM materiali WHERE ID = " & IDmat
            cmd.ExecuteNonQuery()
        Else
            dr.Close()
            ' A new row takes the highest ID plus one, so IDs 1, 2 and 5 give 6. On an empty table
            ' MAX yields NULL, the conversion throws, and the ID becomes 1.
            cmd.CommandText = "SELECT MAX(ID) FROM materiali"
            Try
                IDmat = CInt(cmd.ExecuteScalar) + 1
            Catch ex As Exception
                IDmat = 1
            End Try
        End If
        SalvaMateriale(connUte, matRes, IDmat, 0)
        MessageBox.Show("Materiale salvato", "Salva")
        ' Reloads the grid so that the saved or overwritten row shows up.
        CaricaMatUte()
    End Sub

    Private Sub CaricaMatUte()
        Dim cmd As New SQLiteCommand("", connUte)
        Dim dr As SQLiteDataReader
        'carica mat utente
        Try
            cmd.CommandText = "SELECT * FROM materiali WHERE cat='RES' ORDER BY ID"
            dr = cmd.ExecuteReader
        Catch ex As Exception
            CreaTabMateriali(connUte)
            cmd.CommandText = "SELECT * FROM materiali WHERE cat='RES' ORDER BY ID"
            dr = cmd.ExecuteReader
        End Try
        With grdRigUte.Rows
            .Clear()
            Dim ii As Integer = 0
            While dr.Read
                ii = ii + 1 : .Add()
                .Item(ii - 1).HeaderCell.Value = dr("ID").ToString
                .Item(ii - 1).Cells(0).Value = dr("descr").ToString
                ' If the rigDin column can't be read, the row stays with an empty stiffness cell.
                Try
                    .Item(ii - 1).Cells(1).Value = dr("rigDin").ToString
                Catch ex As Exception

                End Try
            End While
        End With
        dr.Close()
    End Sub

    Private Sub BtnElim_Click(sender As Object, e As EventArgs) Handles btnElim.Click
        Dim ris As MsgBoxResult
        Dim cmd As New SQLiteCommand
        Dim dr As SQLiteDataReader
        Dim cmd1 As New SQLiteCommand
        If IDmat < 1 Then
            MsgBox("Selezionare il materiale da eliminare")
            Exit Sub
        End If
        cmd.Connection = connUte
        cmd.CommandText = "SELECT * FROM materiali WHERE cat='RES' AND ID = " & IDmat
        dr = cmd.ExecuteReader
        ' Checks again that the ID still names a RES row, because IDmat is not reset after a
        ' delete.
        If Not dr.HasRows Then MsgBox("Selezionare il materiale da eliminare") : dr.Close() : Exit Sub
        dr.Read()
        ris = MsgBox("Eliminare " & dr("descr").ToString & "?", MsgBoxStyle.YesNo, "Elimina")
        If ris = MsgBoxResult.No Then dr.Close() : Exit Sub
        dr.Close()
        cmd.CommandText = "DELETE FROM materiali WHERE cat='RES' AND ID = " & IDmat
        cmd.ExecuteNonQuery()
        CaricaMatUte()
        ' Clearing the boxes raises their TextChanged handlers, which set both stiffness values to
        ' 0.
        txtDescr.Text = "" : txtRigDin.Text = ""
    End Sub

    Private Sub FrmDeltaLw_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub TxtMassaSup_TextChanged(sender As Object, e As EventArgs) Handles TxtMassaSup.TextChanged
        ' Any change to the mass box recomputes DeltaLw at once.
        acu.MassaSup = Val(ZenvozoUtil.VirgPunto(TxtMassaSup.Text))
        lblDeltaL.Text = Format(acu.DeltaLw, "0.0")
    End Sub

    Private Sub BtnMulti_Click(sender As Object, e As EventArgs) Handles BtnMulti.Click
        FrmRigDin.ShowDialog()
        ' A non-zero total is written into txtRigDin with one decimal, and its TextChanged handler
        ' then updates acu and matRes.
        If FrmRigDin.S1tot <> 0 Then txtRigDin.Text = FrmRigDin.S1tot.ToString("0.0")
    End Sub
End Class
