' Shows a dialog that lists saved elements from the user database, filtered by description, and
' lets the user pick one for the caller or delete one after confirmation. Carica picks the table
' and the value column from Prog.TipoCalc and tipoRap, so the caller sets tipoRap before the form
' loads. A row click stores that row's ID in IDcalc, which the caller reads after ShowDialog
' returns OK, together with nr from the numeric control. Deleting a row and typing in the filter
' box both rebuild the grid through Carica.
Imports it.zenvozo

Public Class FrmApriElem
    Public tipoRap As Byte
    Public IDcalc As Integer
    Public nr As Integer
    Private Sub frmApriElem_Load(sender As Object, e As EventArgs) Handles Me.Load
        Carica("")

    End Sub


    ''' <summary>
    ''' The filter is wrapped in % signs so any substring matches: "muro" becomes "%muro%", and an
    ''' empty filter gives "%%", which matches every non-null descr.
    ''' </summary>
    Private Sub Carica(filtro As String)
        Dim cmd As New SQLite.SQLiteCommand("", Base.ZenvozoIO.connUte)
        If Prog.TipoCalc = 2 Then
            ' With TipoCalc 2 all kinds share the calc table, and tipoRap is compared against its
            ' tipo column instead of choosing a table.
            cmd.CommandText = "SELECT * FROM calc WHERE descr LIKE @filtro AND tipo=" & tipoRap & " ORDER BY ID"
        Else
            Select Case tipoRap
                Case 1
                    cmd.CommandText = "SELECT * FROM facciate WHERE descr LIKE @filtro ORDER BY ID"
                Case 2, 6
                    cmd.CommandText = "SELECT * FROM divisori WHERE descr LIKE @filtro AND tipo=2 ORDER BY ID" ' x chiusure
                Case 0, 8
                    cmd.CommandText = "SELECT * FROM divisori WHERE descr LIKE @filtro AND tipo=0 ORDER BY ID"   'x non chiusure
                Case 3, 7 ' calpestio riscaldamento X isol perimetrale
                    cmd.CommandText = "SELECT * FROM calpestio WHERE descr LIKE @filtro ORDER BY ID"
                Case 9
                    cmd.CommandText = "SELECT * FROM assorb WHERE descr LIKE @filtro ORDER BY ID"
            End Select
        End If
        cmd.Parameters.AddWithValue("@filtro", "%" & filtro & "%")
        Dim rec As SQLite.SQLiteDataReader
        Dim i As Integer
        Try
            rec = cmd.ExecuteReader

        Catch ex As Exception
            ' A failed query is taken to mean the table does not exist yet, so the matching
            ' CreaTab routine runs on the same connection and the query is retried once; a second
            ' failure is not caught here.
            If Prog.TipoCalc = 2 Then
                CreaTabCampioni(Base.ZenvozoIO.connUte)
            Else
                Select Case tipoRap
                    Case 1
                        CreaTabFacc(Base.ZenvozoIO.connUte)
                    Case 0, 2, 6, 8
                        CreaTabDiv(Base.ZenvozoIO.connUte)
                    Case 3, 7
                        CreaTabCalp(Base.ZenvozoIO.connUte)
                    Case 9
                        CreaTabAssorb(Base.ZenvozoIO.connUte)
                End Select
            End If
            rec = cmd.ExecuteReader
        End Try
        With grdElem
            ' The rows are cleared first, so each Rows.Add appends at index i and i addresses the
            ' new row.
            .Rows.Clear()
            While rec.Read
                .Rows.Add()
                ' The row header holds the record ID, which grdElem_CellClick later reads back.
                .Rows(i).HeaderCell.Value = rec("ID").ToString
                .Rows(i).Cells(0).Value = rec("descr").ToString
                ' The second column shows Xh for TipoCalc 2, DnTw for tipoRap 6 or 8, and indice
                ' otherwise, always with one decimal: 52.37 shows as "52.4".
                If Prog.TipoCalc = 2 Then
                    .Rows(i).Cells(1).Value = Format(rec("Xh"), "0.0")
                Else
                    If tipoRap = 6 Or tipoRap = 8 Then
                        .Rows(i).Cells(1).Value = Format(rec("DnTw"), "0.0")
                    Else
                        .Rows(i).Cells(1).Value = Format(rec("indice"), "0.0")
                    End If
                End If
                i += 1
            End While
        End With
        rec.Close()

    End Sub

    Public Sub New()
        InitializeComponent()
        Base.ZenvozoForm.ColForm(Me, My.Resources.dalsanix, ApplCol)
    End Sub


    Private Sub btnAnn_Click(sender As Object, e As EventArgs) Handles btnAnn.Click
        ' A zero IDcalc tells the caller that nothing was chosen.
        IDcalc = 0
        ' Ends ShowDialog hiding the form, as Hide did; under Mono a Hide leaves the other windows disabled.
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub grdElem_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdElem.CellClick
        ' seleziona l'elemento
        If e.RowIndex < 0 Then Exit Sub
        ' The header holds the ID as a string, which is converted to Integer when assigned to
        ' IDcalc.
        IDcalc = grdElem.Rows(e.RowIndex).HeaderCell.Value
        btnApri.Enabled = True
        btnElim.Enabled = True
    End Sub

    Private Sub btnApri_Click(sender As Object, e As EventArgs) Handles btnApri.Click
        ' Hide rather than Close keeps IDcalc and nr readable after the window returns.
        ' Ends ShowDialog hiding the form, as Hide did; under Mono a Hide leaves the other windows disabled.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btnElim_Click(sender As Object, e As EventArgs) Handles btnElim.Click
        ' Zero means no row is selected; this is set by cancel and after every delete attempt.
        If IDcalc = 0 Then
            MessageBox.Show("Selezionare l'elemento da eliminare", "Elimina", MessageBoxButtons.OK)
            btnElim.Enabled = False
        Else
            Dim cmd As New SQLite.SQLiteCommand("", Base.ZenvozoIO.connUte)
            If Prog.TipoCalc = 2 Then
                cmd.CommandText = "SELECT * FROM calc WHERE ID = @id"
                cmd.Parameters.AddWithValue("@id", IDcalc)
            Else
                Select Case tipoRap
                    Case 1
                        cmd.CommandText = "SELECT * FROM facciate WHERE ID = " & IDcalc
                    Case 0, 2, 6, 8
                        cmd.CommandText = "SELECT * FROM divisori WHERE ID = " & IDcalc
                    Case 3, 7
                        cmd.CommandText = "SELECT * FROM calpestio WHERE ID = " & IDcalc
                    Case 9
                        cmd.CommandText = "SELECT * FROM assorb WHERE ID = " & IDcalc
                End Select
            End If
            Dim rec As SQLite.SQLiteDataReader = cmd.ExecuteReader
            rec.Read()
            ' The description is read only so that the confirmation message can name the element.
            Dim descr As String = rec("descr").ToString
            rec.Close()
            Dim scelta As DialogResult = MessageBox.Show("Eliminare " & descr & "?", "Elimina", MessageBoxButtons.YesNo)
            If scelta = Windows.Forms.DialogResult.Yes Then
                ' The @id parameter added during the lookup stays on cmd, so both DELETE
                ' statements reuse it.
                If Prog.TipoCalc = 2 Then
                    ' The measures in mis share the ID of their calc row, as FrmRap saves them.
                    cmd.CommandText = "DELETE FROM mis WHERE ID = @id"
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "DELETE FROM calc WHERE ID = @id"
                Else
                    Select Case tipoRap
                        Case 1
                            cmd.CommandText = "DELETE FROM facciate WHERE ID = " & IDcalc
                        Case 0, 2, 6, 8
                            cmd.CommandText = "DELETE FROM divisori WHERE ID = " & IDcalc
                        Case 3, 7
                            cmd.CommandText = "DELETE FROM calpestio WHERE ID = " & IDcalc
                        Case 9
                            cmd.CommandText = "DELETE FROM assorb WHERE ID = " & IDcalc
                    End Select
                End If
                cmd.ExecuteNonQuery()
                ' The grid is reloaded with the current filter so that the deleted row disappears.
                Carica(txtFiltro.Text)
            End If
            ' The selection is cleared and both buttons are disabled whether or not the user
            ' confirmed, so a new row click is needed before opening or deleting.
            IDcalc = 0
            btnElim.Enabled = False
            btnApri.Enabled = False
        End If
    End Sub

    Private Sub nrElem_ValueChanged(sender As Object, e As EventArgs) Handles nrElem.ValueChanged
        ' nr follows the numeric control so the caller can read it after the dialog closes.
        nr = Convert.ToInt32(nrElem.Value)
    End Sub

    Private Sub txtFiltro_TextChanged(sender As Object, e As EventArgs) Handles txtFiltro.TextChanged
        ' Every keystroke runs the query again.
        Me.Carica(txtFiltro.Text)
    End Sub
End Class
