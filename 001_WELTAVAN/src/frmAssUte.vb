' Lists, edits, adds and deletes elements stored in the SQLite table Alpha, each with a
' description, a tipo and six band coefficients. CaricaMat fills grdElem with the rows of the
' category chosen in cboCat. Clicking a row loads it into elem, and CaricaElem copies elem to the
' radio buttons, txtDescr, grdAlpha and the chart. The edit handlers write back into elem, and
' BtnSalva_Click stores elem under the nr held in IDel, which BtnElimina_Click also uses for
' deletion.
Imports System.Data.SQLite
Imports it.zenvozo.base

Public Class frmAssUte
    ''' <summary>
    ''' Holds the nr of the row last clicked, overwritten or inserted, or 0 when none is selected;
    ''' BtnSalva_Click and BtnElimina_Click act on that row.
    ''' </summary>
    Private IDel As Integer
    ''' <summary>
    ''' Holds the element being edited: it is filled from a clicked row, changed by the radio
    ''' buttons, txtDescr and grdAlpha, and written back to the table on save.
    ''' </summary>
    Private elem As New ClsElemAssorb

    ''' <summary>
    ''' Mono raises no Activated for this dialog when no window manager hands it the focus, so
    ''' showing it loads the list as activating does.
    ''' </summary>
    Private Sub FrmAssUte_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Visible Then FrmAssUte_Activated(sender, e)
    End Sub

    Private Sub FrmAssUte_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Every activation reloads the elements of the category cboCat shows.
        CaricaMat(cboCat.SelectedIndex)
    End Sub

    Public Sub New()

        ' La chiamata è richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        ZenvozoForm.ColForm(Me, My.Resources.dalsanix, ApplCol)
        ' Row i of grdAlpha shows coeff(i), so the six header labels follow the column order Hz125
        ' to kHz4.
        With grdAlpha.Rows
            .Add(6)
            .Item(0).HeaderCell.Value = "125 Hz"
            .Item(1).HeaderCell.Value = "250 Hz"
            .Item(2).HeaderCell.Value = "500 Hz"
            .Item(3).HeaderCell.Value = "1000 Hz"
            .Item(4).HeaderCell.Value = "2000 Hz"
            .Item(5).HeaderCell.Value = "4000 Hz"
        End With
    End Sub

    Private Sub CboCat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCat.SelectedIndexChanged
        If cboCat.SelectedIndex < 0 Then Exit Sub
        CaricaMat(cboCat.SelectedIndex)
    End Sub

    Private Sub CaricaMat(tipo As Integer)
        Dim cmdDB As New SQLiteCommand
        Dim DRAlpha As SQLiteDataReader

        cmdDB.Connection = ZenvozoIO.connUte
        ' tipo is the cboCat index: 0 or 1 filters on that tipo, and any other value, including -1
        ' with no selection, lists every row.
        Select Case tipo
            Case 0, 1
                cmdDB.CommandText = "SELECT * FROM Alpha WHERE azienda='UTE' AND tipo=" & tipo & " ORDER BY nr"
            Case Else
                cmdDB.CommandText = "SELECT * FROM Alpha WHERE azienda='UTE' ORDER BY nr"
        End Select

        Try
            DRAlpha = cmdDB.ExecuteReader
        Catch ex As Exception
            ' After a failed query, a missing table is created and a message naming azienda
            ' switches to the query without that filter. The reader is then opened once more with
            ' whatever text the command holds, and a second failure is not caught.
            If ex.Message Like "*no such table*" Then CreaTabAlpha(ZenvozoIO.connUte)
            If ex.Message Like "*azienda*" Then
                Select Case tipo
                    Case 0, 1
                        cmdDB.CommandText = "SELECT * FROM Alpha WHERE tipo=" & tipo & " ORDER BY nr"
                    Case Else
                        cmdDB.CommandText = "SELECT * FROM Alpha ORDER BY nr"
                End Select
            End If
            DRAlpha = cmdDB.ExecuteReader
        End Try

        With grdElem
            .Rows.Clear()
            Do While DRAlpha.Read
                .Rows.Add()
                With .Rows(.Rows.Count - 1)
                    .HeaderCell.Value = DRAlpha.Item("nr").ToString
                    .Cells(0).Value = DRAlpha.Item("descr")
                    For cnt As Integer = 1 To 6
                        ' Band values are read by position from Hz125 on, which an azienda column
                        ' appended to an older table moves one place earlier.
                        .Cells(cnt).Value = DRAlpha(DRAlpha.GetOrdinal("Hz125") + cnt - 1)
                    Next
                End With
            Loop
        End With

        DRAlpha.Close()
    End Sub


    Private Sub GrdElem_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdElem.CellClick
        If e.RowIndex < 0 Then Exit Sub

        ' The row header holds nr as text, set by CaricaMat, and the assignment converts it to
        ' Integer.
        IDel = grdElem.Rows(e.RowIndex).HeaderCell.Value
        btnElimina.Enabled = True
        Dim cmdDB As New SQLiteCommand("SELECT * FROM alpha WHERE nr=" & IDel, ZenvozoIO.connUte)
        Dim DRAlpha As SQLiteDataReader = cmdDB.ExecuteReader()

        DRAlpha.Read()

        With elem
            .Tipo = DRAlpha("tipo")
            .descr = DRAlpha.Item("descr").ToString
            For cnt As Integer = 0 To 5
                ' Same ordinals as in CaricaMat: coeff(0) to coeff(5) come from Hz125 on.
                .coeff(cnt) = DRAlpha(DRAlpha.GetOrdinal("Hz125") + cnt)
            Next
        End With

        DRAlpha.Close()

        CaricaElem()

    End Sub

    Private Sub CaricaElem()
        Dim i As Integer

        With elem
            ' Tipo is shown before the grid is filled because each cell write raises
            ' GrdAlpha_CellValueChanged, which picks its ValCella bounds from elem.Tipo. Checking
            ' a radio button also runs RbtDato_CheckedChanged, which writes that button's Tag back
            ' into Tipo.
            If .Tipo = 1 Then rbtDatoArea.Checked = True Else rbtDatoCoeff.Checked = True
            txtDescr.Text = .descr
            For i = 0 To 5
                ' As text, as a typed value is: under Mono a number in the cell makes GrdAlpha_CellValueChanged
                ' raise itself without end (ValCella writes its ByRef cell back as a new boxed number), and text
                ' typed over it is parsed as a number of the current culture ("0,15" refused outside Italian).
                grdAlpha.Rows(i).Cells(0).Value = .coeff(i).ToString
            Next
        End With
        elem.Grafico(picAlpha, "", 0, 0)
    End Sub

    Private Sub RbtDato_CheckedChanged(sender As Object, e As EventArgs) Handles rbtDatoCoeff.CheckedChanged, rbtDatoArea.CheckedChanged
        Dim rbt As RadioButton

        rbt = sender
        ' Both buttons share this handler and unchecking also raises it, so only the button that
        ' became checked sets Tipo from its Tag.
        If rbt.Checked Then elem.Tipo = rbt.Tag
    End Sub


    Private Sub TxtDescr_TextChanged(sender As Object, e As EventArgs) Handles txtDescr.TextChanged
        elem.descr = Trim(txtDescr.Text)
    End Sub

    Private Sub GrdAlpha_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles grdAlpha.CellValueChanged
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub

        If elem.Tipo = 0 Then
            ' The bounds passed to ValCella depend on the element's tipo: 0 and 1 for tipo 0, and
            ' 0 and -1.0 for any other.
            ValCella(grdAlpha.Rows(e.RowIndex).Cells(0).Value, 0, 1, 0)
        Else
            ValCella(grdAlpha.Rows(e.RowIndex).Cells(0).Value, 0, -1.0, 0)
        End If
        ' Val reads only a period as the decimal separator and gives 0 for text that does not
        ' begin with a number.
        elem.coeff(e.RowIndex) = Val(VirgPunto(grdAlpha.Rows(e.RowIndex).Cells(0).Value.ToString))

        elem.Grafico(picAlpha, "", 0, 0)
    End Sub

    Private Sub BtnSalva_Click(sender As Object, e As EventArgs) Handles btnSalva.Click
        Dim cmdDB As SQLiteCommand
        Dim DRAlpha As SQLiteDataReader

        If elem.descr = "" Then
            MessageBox.Show("Inserire la descrizione")
            txtDescr.Focus()
            Exit Sub
        Else
            ' The description is the key for duplicates: a match offers to overwrite the first
            ' matching row, and no match gives a new row.
            cmdDB = New SQLiteCommand("SELECT * FROM alpha WHERE descr = @descr", ZenvozoIO.connUte)
            cmdDB.Parameters.AddWithValue("@descr", elem.descr)
            DRAlpha = cmdDB.ExecuteReader
            If DRAlpha.HasRows Then
                If MessageBox.Show("Elemento già presente. Sovrascrivere?", "Salva",
                                    MessageBoxButtons.YesNo) = DialogResult.No Then
                    DRAlpha.Close()
                    MessageBox.Show("Modificare la descrizione")
                    txtDescr.Focus()
                    Exit Sub
                Else
                    DRAlpha.Read()
                    IDel = DRAlpha("nr")
                    DRAlpha.Close()
                End If
            Else
                DRAlpha.Close()
                ' Takes the first free nr in the whole table, not only the UTE rows. For nr 1, 2,
                ' 4 the third row fails 4 <> 3 and gives 3. For 1, 2, 3 the loop ends with cnt 3
                ' and gives 4, and an empty table gives 1.
                cmdDB.CommandText = "SELECT * FROM alpha ORDER BY nr"
                DRAlpha = cmdDB.ExecuteReader()
                Dim cnt As Integer
                IDel = 0
                Do While DRAlpha.Read
                    cnt += 1
                    If DRAlpha("nr") <> cnt Then
                        IDel = cnt
                        Exit Do
                    End If
                Loop
                If IDel = 0 Then IDel = cnt + 1
                DRAlpha.Close()
                ' The new row gets only nr and descr here, so new and overwritten elements both
                ' receive tipo and coefficients from the same UPDATE below.
                cmdDB.CommandText = "INSERT INTO Alpha (nr,descr) VALUES (" & IDel & ",@descr)"
                cmdDB.ExecuteNonQuery()
            End If

            cmdDB.CommandText = "UPDATE Alpha SET " _
                & "tipo=" & elem.Tipo & ", " _
                & "Hz125=" & VirgPunto(elem.coeff(0).ToString) & ", " _
                & "Hz250=" & VirgPunto(elem.coeff(1).ToString) & ", " _
                & "Hz500=" & VirgPunto(elem.coeff(2).ToString) & ", " _
                & "kHz1=" & VirgPunto(elem.coeff(3).ToString) & ", " _
                & "kHz2=" & VirgPunto(elem.coeff(4).ToString) & ", " _
                & "kHz4=" & VirgPunto(elem.coeff(5).ToString) _
                & " WHERE nr=" & IDel
            cmdDB.ExecuteNonQuery()
            btnElimina.Enabled = True
            ' IDel now points at the saved row, so delete is enabled and the list is reloaded to
            ' show it.
            CaricaMat(cboCat.SelectedIndex)
        End If
    End Sub

    Private Sub BtnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        ' A fresh element replaces the edited one. IDel is left unchanged.
        elem = New ClsElemAssorb
        CaricaElem()
    End Sub

    Private Sub BtnElimina_Click(sender As Object, e As EventArgs) Handles btnElimina.Click
        ' IDel is 0 until a row is clicked or saved, and again after a deletion.
        If IDel = 0 Then
            MessageBox.Show("Selezionare l'elemento da eliminare")
            btnElimina.Enabled = False
        Else
            Dim cmdDB As New SQLiteCommand("SELECT * FROM alpha WHERE nr=" & IDel, ZenvozoIO.connUte)
            Dim DRAlpha As SQLiteDataReader = cmdDB.ExecuteReader()

            DRAlpha.Read()
            Dim descr As String = DRAlpha.Item("descr").ToString
            DRAlpha.Close()

            Dim ris As DialogResult = MessageBox.Show("Eliminare " & descr & "?", "Elimina",
                                                      MessageBoxButtons.YesNo)
            If ris = DialogResult.Yes Then
                cmdDB.CommandText = "DELETE FROM alpha WHERE nr=" & IDel
                cmdDB.ExecuteNonQuery()
                ' Clearing IDel means a second click asks for a selection instead of deleting an
                ' nr that no longer exists.
                IDel = 0
                CaricaMat(cboCat.SelectedIndex)
            End If
        End If
    End Sub


    Private Sub BtnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub
End Class
