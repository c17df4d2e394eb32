' Lets the user pick a window type from the finestre table, adjust its correction options and hand
' the result back in elem to the code that shows this dialog. The constructor fills the grid.
' Clicking a row copies that record's K values and reference Rw into elem.acu. The check boxes and
' radio buttons then set flags on elem.acu, and lblRw is refreshed from elem.acu.Rw after each
' change. OK is accepted only when Rw is non-zero, while Cancel forces Rw to 0, so the caller can
' read a zero Rw as no selection.
Imports it.zenvozo.base
Imports System.Data.SQLite

Public Class frmRwSerr
    Public elem As New ClsParete(Nothing)
    ''' <summary>
    ''' Stays True from construction until Load, so radio button events raised while the designer
    ''' sets initial states are ignored.
    ''' </summary>
    Private bLoading As Boolean = True

    Public Sub New()

        ' Chiamata obbligatoria da Progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruizioni di inizializzazione dopo la chiamata a InitializeComponent().
        ColForm(Me, My.Resources.dalsanix, ApplCol)
        ' The grid is filled before the form is shown, so the first row click always finds rows
        ' tagged with IDs.
        caricaFin()

    End Sub

    ''' <summary>
    ''' Rebuilds the grid from scratch, one row per finestre record in ID order.
    ''' </summary>
    Private Sub caricaFin()
        Dim C As New SQLiteCommand("SELECT * FROM finestre ORDER BY ID", conn)
        Dim R As SQLiteDataReader = C.ExecuteReader()
        grdRw.Rows.Clear()
        Dim i As Integer
        Do While R.Read()
            ' i counts from 1 for the visible header number, while the row index is i - 1. For
            ' example, the third record gets index 2 and header "3".
            i = i + 1
            With grdRw
                .Rows.Add()
                .Rows(i - 1).HeaderCell.Value = i.ToString
                .Rows(i - 1).Tag = CInt(R.Item("ID"))
                .Rows(i - 1).Cells(0).Value = R.Item("descr").ToString
                .Rows(i - 1).Cells(1).Value = CDbl(R.Item("Rw"))
            End With
        Loop
        R.Close()
    End Sub

    Private Sub grdRw_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles grdRw.CellClick
        ' A negative row index means the column header was clicked, not a data row.
        If e.RowIndex < 0 Then Exit Sub

        ' The row Tag holds the finestre ID written in caricaFin.
        Dim id As Integer = CInt(grdRw.Rows(e.RowIndex).Tag)

        ' A row without a Tag value converts to 0 and is ignored.
        If id = 0 Then Exit Sub

        Dim C As New SQLiteCommand("SELECT * FROM finestre WHERE ID = @id", conn)
        C.Parameters.AddWithValue("@id", id)
        Dim R As SQLiteDataReader = C.ExecuteReader()

        ' No rows means the ID is no longer in the table, so elem is left unchanged.
        If R.HasRows = False Then
            R.Close()
            Exit Sub
        End If

        R.Read()

        ' descr and descrDett both receive the same column value.
        elem.descr = R!descr.ToString
        elem.descrDett = R!descr.ToString

        With elem.acu
            .Kra = CInt(R!Kra)
            .Kds = CInt(R!Kds)
            .Kfg = CInt(R!Kfg)
            .Kf15 = CInt(R!Kf15)
            .Kgb = CInt(R!Kgb)
            ' RwRif keeps the table value, and lblRw then shows whatever Rw elem.acu reports with
            ' the current flags.
            .RwRif = CDbl(R!Rw)

            lblRwRif.Text = .RwRif.ToString
            lblRw.Text = .Rw.ToString

        End With

        R.Close()

    End Sub

    Private Sub chkK_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkKgb.CheckedChanged, _
        chkKf15.CheckedChanged, chkKf3.CheckedChanged, chkKfg.CheckedChanged, chkKra.CheckedChanged, chkKds.CheckedChanged

        Dim chk As CheckBox = DirectCast(sender, CheckBox)

        With elem.acu
            ' Each check box's Tag selects which flag it drives. The flag is 1 when checked and 0
            ' when unchecked.
            Select Case CInt(chk.Tag)
                Case 0 'chkKra
                    If chk.Checked Then
                        .Bra = 1
                    Else
                        .Bra = 0
                    End If

                Case 1 'chkKds
                    If chk.Checked Then
                        .Bds = 1
                    Else
                        .Bds = 0
                    End If

                Case 2 'chkKfg
                    If chk.Checked Then
                        .Bfg = 1
                    Else
                        .Bfg = 0
                    End If

                Case 3 'chkKf15
                    If chk.Checked Then
                        .Bf15 = 1
                    Else
                        .Bf15 = 0
                    End If

                Case 4 'chkKf3
                    If chk.Checked Then
                        .Bf3 = 1
                    Else
                        .Bf3 = 0
                    End If

                Case 5 'chkKgb
                    If chk.Checked Then
                        .Bgb = 1
                    Else
                        .Bgb = 0
                    End If
            End Select

            lblRw.Text = .Rw.ToString
        End With
        
    End Sub

    Private Sub rbtKp_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbtKpFin.CheckedChanged, rbtKpPorta.CheckedChanged
        If bLoading = True Then Exit Sub

        Dim rbt As RadioButton = DirectCast(sender, RadioButton)

        ' Switching options raises the event for both buttons, so only the newly checked one
        ' writes its Tag into Bp.
        If rbt.Checked = True Then
            With elem.acu
                .Bp = CByte(rbt.Tag)
                lblRw.Text = .Rw.ToString
            End With
            
        End If
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOk.Click
        ' Rw stays 0 until a grid row has been loaded.
        If elem.acu.Rw = 0 Then
            MessageBox.Show("Selezionare il tipo di serramento")
        Else
            ' Hide keeps the form and elem alive for the caller to read.
            ' Ends ShowDialog hiding the form, as Hide did; under Mono a Hide leaves the other windows disabled.
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub btnAnn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAnn.Click
        ' Zeroing Rw marks the result as cancelled for the caller.
        elem.acu.Rw = 0
        ' Ends ShowDialog hiding the form, as Hide did; under Mono a Hide leaves the other windows disabled.
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub frmRwSerr_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        bLoading = False
    End Sub

    Private Sub grdRw_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles grdRw.CellContentClick

    End Sub
End Class
