' Lets the user pick a stored structure from table pareti, filtered by the type chosen in cboTipo,
' and see its layers from paretiMat. Choosing a type sets catPar and calls CaricaPar, which fills
' grdPar, clears grdMat and disables the buttons. Clicking a row stores its IDpar, fills grdMat
' and enables delete and open. Delete removes the structure and its layers, then reloads. Open
' passes IDpar to ApriParete and closes the dialog with OK.
Imports System.Data.SQLite
Imports it.zenvozo.base.ZenvozoIO
Imports it.zenvozo.base.ZenvozoForm

Public Class frmApriPar
    ''' <summary>
    ''' Id of the last clicked row, read from its header cell and used by both delete and open; it
    ''' stays 0 until a row is clicked.
    ''' </summary>
    Dim IDpar As Integer
    ''' <summary>
    ''' Type code set from cboTipo; while it is unset it equals "" in VB comparison, so CaricaPar
    ''' lists every row.
    ''' </summary>
    Dim catPar As String
    Private Sub FrmApriPar_Activated(sender As Object, e As EventArgs) Handles Me.Activated


    End Sub
    ''' <summary>
    ''' A code containing P, such as APU, also matches cat 'Parete' and uncategorised rows with
    ''' orient&gt;0. Any other code, such as TSU, matches 'Solaio' and uncategorised rows with
    ''' orient&lt;1.
    ''' </summary>
    Private Sub CaricaPar()
        Dim cmd As SQLiteCommand
        Dim myReader As SQLiteDataReader
        Dim k As Integer
        Dim SQL As String
        If catPar = "" Then
            SQL = "SELECT * FROM pareti ORDER BY IDpar"
        Else
            If catPar Like "*P*" Then
                SQL = "SELECT * FROM pareti WHERE cat = '" & catPar & "' or cat = 'Parete' or ((cat is null OR cat='') AND orient>0) ORDER BY IDpar"
            Else
                SQL = "SELECT * FROM pareti WHERE cat = '" & catPar & "' or cat = 'Solaio' or ((cat is null OR cat='') AND orient<1) ORDER BY IDpar"
            End If
        End If
        cmd = New SQLiteCommand(SQL, connUte)
        ' If the first read throws, CreaTabPareti is run on connUte and the query is retried once;
        ' a second failure propagates.
        Try
            myReader = cmd.ExecuteReader
        Catch ex As Exception
            If Not (ex.Message Like "") Then
                CreaTabPareti(connUte)
            End If
            myReader = cmd.ExecuteReader
        End Try
        k = 0
        With grdPar
            .Rows.Clear()
            Do While myReader.Read
                .Rows.Add()
                ' The header cell keeps the IDpar text, which GrdPar_CellClick reads back as the
                ' key.
                .Rows(k).HeaderCell.Value = myReader("IDpar").ToString
                .Rows(k).Cells(0).Value = myReader("descr")
                ' Thickness times 100 for display, e.g. 0.25 shows as 25.
                .Rows(k).Cells(1).Value = CDbl(myReader("spess")) * 100
                .Rows(k).Cells(2).Value = CDbl(myReader("massaSup")).ToString("0.0")
                k = k + 1
            Loop
        End With
        myReader.Close()
        ' After a reload no row is selected, so the actions stay off until a cell click enables
        ' them again.
        btnApri.Enabled = False
        btnElim.Enabled = False
        grdMat.Rows.Clear()
    End Sub

    Private Sub CboTipo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTipo.SelectedIndexChanged
        ' SelectedIndex is -1 when the selection is cleared.
        If cboTipo.SelectedIndex = -1 Then Exit Sub
        Select Case cboTipo.SelectedIndex
            Case 0 : catPar = "TPU"
            Case 1 : catPar = "TSU"
            Case 2 : catPar = "APU"
            Case 3 : catPar = "AMU"
            Case 4 : catPar = "ASU"
        End Select
        CaricaPar()
    End Sub

    Private Sub GrdPar_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdPar.CellClick
        Dim cmd As New SQLiteCommand
        Dim myReader As SQLiteDataReader
        ' Clicks on the column header row give RowIndex -1.
        If e.RowIndex < 0 Then Exit Sub
        IDpar = grdPar.Rows(e.RowIndex).HeaderCell.Value
        cmd.Connection = connUte
        cmd.CommandText = "SELECT * FROM paretiMat WHERE IDpar = " & IDpar & " ORDER BY nr"
        myReader = cmd.ExecuteReader
        Dim k As Integer
        With grdMat
            .Rows.Clear()
            k = 0
            Do While myReader.Read
                .Rows.Add()
                .Rows(k).HeaderCell.Value = myReader("nr").ToString
                .Rows(k).Cells(0).Value = myReader("cat")
                .Rows(k).Cells(1).Value = myReader("descr")
                .Rows(k).Cells(2).Value = CDbl(myReader("spess")) * 100
                ' Mass per area of the layer, rho times spess, e.g. 1800 × 0.2 shows "360.0".
                .Rows(k).Cells(3).Value = (CDbl(myReader("rho")) * CDbl(myReader("spess"))).ToString("0.0")
                k = k + 1
            Loop
        End With
        myReader.Close()
        btnApri.Enabled = True
        btnElim.Enabled = True
    End Sub

    Private Sub BtnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        ' Ends ShowDialog hiding the form, as Hide did; under Mono a Hide leaves the other windows disabled.
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub BtnElim_Click(sender As Object, e As EventArgs) Handles btnElim.Click
        Dim cmd As New SQLiteCommand
        Dim myReader As SQLiteDataReader
        Dim rep As MsgBoxResult
        ' Comparing the Integer with Nothing tests for 0, meaning no row has been clicked yet.
        If IDpar = Nothing Then
            MsgBox("Selezionare l'elemento da eliminare")
            Exit Sub
        End If
        cmd.Connection = connUte
        cmd.CommandText = "SELECT * FROM pareti WHERE IDpar = " & IDpar
        myReader = cmd.ExecuteReader
        ' The row may be gone since the list was loaded, so its existence is checked before
        ' asking.
        If Not myReader.HasRows Then
            myReader.Close()
            MsgBox("Selezionare l'elemento da eliminare")
            Exit Sub
        End If
        myReader.Read()
        rep = MsgBox("Eliminare la struttura " & CStr(myReader("descr").ToString) & " ?", vbYesNo, "Elimina")
        myReader.Close()
        If rep = vbNo Then Exit Sub
        ' The structure row and its layers in paretiMat are both deleted, then the list reloads
        ' with the current filter.
        cmd.CommandText = "DELETE FROM pareti WHERE IDpar = " & IDpar
        cmd.ExecuteNonQuery()
        cmd.CommandText = "DELETE FROM paretiMat WHERE IDpar = " & IDpar
        cmd.ExecuteNonQuery()
        CaricaPar()
    End Sub

    Private Sub BtnApri_Click(sender As Object, e As EventArgs) Handles btnApri.Click
        ' Passes the selected IDpar, connUte and table name pareti to ApriParete together with
        ' FrmParete.parete, then returns OK.
        ApriParete(FrmParete.parete, IDpar, connUte, "", "pareti", Nothing)
        ' Ends ShowDialog hiding the form, as Hide did; under Mono a Hide leaves the other windows disabled.
        Me.DialogResult = DialogResult.OK
    End Sub

    Sub New()

        ' CHIAMATA RICHIESTA DA PROGETTAZIONE WINFORM.
        InitializeComponent()
        ColForm(Me, My.Resources.dalsanix, ApplCol)
        ' AGGIUNGERE CODICE DI INIZIALIZZAZIONE DOPO LA CHIAMATA INITIALIZECOMPONENT()
    End Sub

    Private Sub BtnImp_Click(sender As Object, e As EventArgs) Handles btnImp.Click
        ' Reloads the list using the current catPar.
        CaricaPar()
    End Sub
End Class
