' Maintains the user materials archive in a SQLite table: a grid lists materials filtered by
' category and by company, and a group of text fields edits the shared ClsMateriale instance held
' in mat. Selecting a grid row loads that record into mat and the fields, each KeyUp handler
' writes its field back into mat, and BtnSalva_Click validates mat and stores it with
' SalvaMateriale. The ID, category and company filters, and the paging offset are form fields
' shared by the handlers. CaricaMat redraws the grid after every filter change, page change, save
' or delete.
Imports System.Data.SQLite

Imports it.zenvozo.base
Imports it.zenvozo.base.ZenvozoUtil

Public Class FrmArchMat
    ''' <summary>
    ''' Single working material shared by every handler. Grid selection replaces it with the loaded
    ''' record, and the text fields update its properties keystroke by keystroke.
    ''' </summary>
    Dim mat As New ClsMateriale
    ''' <summary>
    ''' Set from the grid row header on selection and reset to 0 on category change. BtnSalva_Click
    ''' reuses it as the ID passed to SalvaMateriale.
    ''' </summary>
    Dim IDmat As Integer 'ID del materiale da modificare/inserire
    ''' <summary>
    ''' Empty means no company filter. "UTE" selects the user's own materials.
    ''' </summary>
    Dim azienda As String 'filtro per azienda
    ''' <summary>
    ''' Empty means all categories. Otherwise it holds the three-letter code cut from the category
    ''' combo text.
    ''' </summary>
    Dim cat As String 'filtro per categoria
    ''' <summary>
    ''' Zero-based index of the first query row shown. Paging moves it by nRec.
    ''' </summary>
    Dim iIni As Integer 'documento iniziale visualizzato
    Dim nRec As Integer = 50 'num. righe visualizzate

    'pulisce i campi degli elementi testo
    Private Sub PulisciCampi()
        ' Only direct children of the group and children of its panels one level down are visited.
        ' Text boxes nested deeper are left as they are.
        For Each ctrl As Control In grpMat.Controls
            ' Compares the exact runtime type name, so controls derived from TextBox are not
            ' cleared.
            If ctrl.GetType.Name = "TextBox" Then
                ctrl.Text = ""
            End If
            If ctrl.GetType.Name = "Panel" Then
                For Each subCtrl As Control In ctrl.Controls
                    If subCtrl.GetType.Name = "TextBox" Then subCtrl.Text = ""
                Next
            End If
        Next
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If cboCat.SelectedIndex >= 0 Then
            ' Shifts by one when copying the index to the other form's combo, because index 0 here
            ' is the "all categories" entry.
            FrmParete.cboCat.SelectedIndex = cboCat.SelectedIndex - 1
        End If
        FrmParete.rbtDatoUte.Checked = True
        Close()
        Dispose()
    End Sub

    Private Sub GrdMat_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdMat.CellClick
        'gestione errore selezione cella non dati
        If e.RowIndex < 0 Then
            btnElim.Enabled = False
            Return
        Else
            'visualizza in pagina il dato selezionato
            'seleziona l'ID del materiale
            IDmat = CInt(GrdMat.Rows(e.RowIndex).HeaderCell.Value)
            'esce se si è selezionato l'intestazione
            If IDmat < 1 Then Exit Sub

            'carica il materiale selezionato se possibile
            If cat = "" Then
                ' Under the all-categories filter the row's own category is read from column 0.
                ' Under a filter every row shares cat.
                mat.cat = GrdMat.Rows(e.RowIndex).Cells(0).Value.ToString 'nel caso di selezione di tutte le categorie
            Else
                mat.cat = cat
            End If

            ' Loads the record by category and ID and takes the first element of the result, so
            ' mat is replaced rather than updated.
            mat = ZenvozoIO.ApriMateriale(mat.cat, IDmat, ZenvozoIO.connUte, "", "")(0)
            'mostra le caratteristiche del materiale selezionato
            'setup dati utente
            With mat
                txtDescr.Text = .descr
                TxtSpess.Text = .Spess.ToString("0.000")
                txtMassaSup.Text = .MassaSup.ToString("0.0")
                txtRho.Text = .Rho.ToString("0.0")
                txtR.Text = .Res.ToString("0.00")
                txtLambda.Text = .Lambda.ToString("0.000")
                txtMu.Text = .Mu.ToString("0.0")
                ' C is held in joules. This field shows it divided by CalToJ, and txtCJ shows the
                ' joule value itself.
                txtC.Text = (.C / ZenvozoUtil.CalToJ).ToString("0.000")
                txtCJ.Text = .C.ToString("0")
                TxtRigDin.Text = .RigDin.ToString
            End With
            btnElim.Enabled = True 'abilita pulsante elimina
        End If
    End Sub

    Private Sub TxtDescr_TextChanged(sender As Object, e As EventArgs) Handles txtDescr.TextChanged
        mat.descr = Trim(txtDescr.Text)
    End Sub

    Private Sub TxtSpess_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtSpess.KeyPress
        ' Every numeric field passes each typed character through Reali before the text box
        ' accepts it.
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    Private Sub TxtSpess_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtSpess.KeyUp
        ' Val parses up to the first character it cannot read and gives 0 for empty text. The
        ' dependent surface mass and resistance fields are then refreshed from mat after the
        ' thickness change.
        mat.Spess = Val(VirgPunto(TxtSpess.Text))
        txtMassaSup.Text = mat.MassaSup.ToString("0.0")
        txtR.Text = mat.Res.ToString("0.00")
    End Sub

    Private Sub TxtMassaSup_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtMassaSup.KeyPress
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    Private Sub TxtMassaSup_KeyUp(sender As Object, e As KeyEventArgs) Handles txtMassaSup.KeyUp
        If mat.Spess > 0 Then
            ' Derives density from surface mass over thickness, for example 180 / 0.25 = 720. With
            ' zero thickness the division is skipped and Rho keeps its old value.
            mat.Rho = CDbl(Val(VirgPunto(txtMassaSup.Text))) / mat.Spess
        End If
    End Sub

    Private Sub TxtRho_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRho.KeyPress
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    Private Sub TxtRho_KeyUp(sender As Object, e As KeyEventArgs) Handles txtRho.KeyUp
        mat.Rho = CDbl(Val(VirgPunto(txtRho.Text)))
    End Sub

    Private Sub TxtR_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtR.KeyPress
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    Private Sub TxtR_KeyUp(sender As Object, e As KeyEventArgs) Handles txtR.KeyUp
        ' Only a positive resistance is used. Conductivity is thickness over resistance, for
        ' example 0.30 / 1.5 = 0.2, so the thickness should be entered first.
        If (CDbl(Val(VirgPunto(txtR.Text))) > 0) Then
            mat.Lambda = mat.Spess / CDbl(Val(VirgPunto(txtR.Text)))
        End If
    End Sub

    Private Sub TxtLambda_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtLambda.KeyPress
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    Private Sub TxtLambda_KeyUp(sender As Object, e As KeyEventArgs) Handles txtLambda.KeyUp
        mat.Lambda = CDbl(Val(VirgPunto(txtLambda.Text)))
    End Sub

    Private Sub TxtMu_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtMu.KeyPress
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    Private Sub TxtMu_KeyUp(sender As Object, e As KeyEventArgs) Handles txtMu.KeyUp
        mat.Mu = CDbl(Val(VirgPunto(txtMu.Text)))
    End Sub

    'solo numeri reali CAL
    Private Sub TxtC_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtC.KeyPress
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    'KEY UP
    Private Sub TxtC_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtC.KeyUp
        ' If the calorie field is cleared, C falls back to the joule field so the two fields stay
        ' consistent.
        If txtC.Text = "" Then
            mat.C = CDbl(Val(VirgPunto(txtCJ.Text)))
        Else
            'usa il calore in CAL
            mat.C = CDbl(Val(VirgPunto(txtC.Text))) * CalToJ
            txtCJ.Text = mat.C.ToString("0") 'aggiorna il campo a J
        End If
    End Sub

    'solo numeri reali J
    Private Sub TxtCJ_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCJ.KeyPress
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    'KEY UP
    Private Sub TxtCJ_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCJ.KeyUp
        ' The mirror of TxtC_KeyUp. An empty joule field makes C come from the calorie field,
        ' otherwise the joule value is used and converted back for txtC.
        If txtCJ.Text = "" Then 'aggiorna la quantità in CAL
            mat.C = CDbl(Val(VirgPunto(txtC.Text))) * CalToJ
        Else 'scrive direttamente in J
            mat.C = CDbl(Val(VirgPunto(txtCJ.Text)))
            txtC.Text = (mat.C / CalToJ).ToString("0.000") 'aggiorna il valore in cal
        End If
    End Sub


    Private Sub BtnSalva_Click(sender As System.Object, e As System.EventArgs) Handles btnSalva.Click
        'inserisce un nuovo materiale o sostituisce quello esistente
        'con prompt di conferma sostituzione
        Dim retYN As MsgBoxResult
        Dim cmd As New SQLite.SQLiteCommand
        'controlla la presenza dei dati necessari
        If mat.cat = "" Then
            MsgBox("Selezionare il tipo di materiale")
            cboCat.Focus()
            Return
        End If
        If mat.descr = "" Then
            MsgBox("Inserire la descrizione del materiale")
            txtDescr.Focus()
            Return
        End If
        ' Opaque layers (MUR, SOL) need surface mass and thickness. Every other category needs
        ' only density.
        If mat.cat = "MUR" Or mat.cat = "SOL" Then 'caso defn. strati opachi
            If mat.MassaSup = 0 Then
                MsgBox("Inserire la massa superficiale del materiale")
                txtMassaSup.Focus()
                Return
            End If
            If mat.Spess = 0 Then
                MsgBox("Inserire lo spessore del materiale")
                TxtSpess.Focus()
                Return
            End If
        Else 'altri materiali
            If mat.Rho = 0 Then
                MsgBox("Inserire la densità del materiale")
                txtRho.Focus()
                Return
            End If
        End If

        'controlla se il materiale è già presente in arch (stesso descr)
        cmd.Connection = ZenvozoIO.connUte
        ' A duplicate is a record with the same category and the same description. The description
        ' is passed through Apo2 before being joined into the text.
        cmd.CommandText = "SELECT * FROM materiali WHERE cat=@cat" & " AND descr = '" & ZenvozoUtil.Apo2(mat.descr) & "'"
        cmd.Parameters.AddWithValue("@cat", mat.cat)
        Dim dtr As SQLiteDataReader = cmd.ExecuteReader
        If dtr.HasRows Then
            'presente, sovrascrivere? 
            retYN = MsgBox("Materiale presente in archivio. Sovrascrivere?",
                           MsgBoxStyle.YesNo, "Salva")
            If retYN = MsgBoxResult.No Then
                dtr.Close()
                Return
            End If
            ' On overwrite the existing ID is kept. The old row is deleted and then re-saved under
            ' that same ID by SalvaMateriale.
            dtr.Read()
            IDmat = CInt(dtr("ID"))
            dtr.Close() 'chiude il datareader
            'cancella il record
            cmd.CommandText = "DELETE FROM materiali WHERE cat=@cat AND ID = " & IDmat
            cmd.ExecuteNonQuery()
        Else 'non presente in archivio
            'nuovo record
            dtr.Close()
            ' A new ID is one more than the highest ID in the whole table, across all categories.
            cmd.CommandText = "SELECT MAX(ID) FROM materiali"
            Try
                ' MAX over an empty table returns a null that CInt cannot convert. The exception
                ' is caught and the first ID becomes 1.
                IDmat = CInt(cmd.ExecuteScalar) + 1
            Catch ex As Exception
                IDmat = 1
            End Try
        End If
        ZenvozoIO.SalvaMateriale(ZenvozoIO.connUte, mat, IDmat, 0)
        CaricaMat()
        'pulizia campi (tranne il PCM per l'impostazione simulazione)
        If mat.cat <> "PCM" Then
            PulisciCampi()
        End If
        Return
    End Sub

    Private Sub BtnElim_Click(sender As System.Object, e As System.EventArgs) Handles btnElim.Click
        'elimina il materirale selezionato
        Dim cmd As New SQLite.SQLiteCommand("", ZenvozoIO.connUte)
        Dim retYN As MsgBoxResult
        'chiedi se si vuole eliminare
        retYN = MsgBox("Eliminare gli elementi selezionati?",
                       MsgBoxStyle.YesNo, "Elimina")
        If retYN = MsgBoxResult.No Then Exit Sub
        'elimina
        Dim CatIn As String = ""
        Dim IDmatIn As Integer
        'itera nelle righe
        For Each dgvr As DataGridViewRow In GrdMat.Rows
            'controlla se deve essere eliminato
            If CBool(dgvr.Cells(10).Value) = True Then
                If cat = "" Then 'tutte le categorie
                    ' As in GrdMat_CellClick, the category comes from column 0 when no category
                    ' filter is active.
                    CatIn = dgvr.Cells(0).Value.ToString
                Else 'categoria filtrata
                    CatIn = cat
                End If
                IDmatIn = CInt(dgvr.HeaderCell.Value)

                cmd.CommandText = "DELETE FROM materiali WHERE cat=@cat" & " AND ID = " & IDmatIn
                ' The same command object is reused for each row, so the previous @cat parameter
                ' is removed before a new one is added.
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@cat", CatIn)
                cmd.ExecuteNonQuery()
            End If
        Next
        CaricaMat()
    End Sub

    Private Sub CboCat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCat.SelectedIndexChanged
        If cboCat.SelectedIndex < 0 Then Exit Sub
        ' A new category invalidates the current selection. The page offset is reset so the list
        ' starts from its first row.
        IDmat = 0
        If cboCat.SelectedIndex = 0 Then
            cat = "" 'tutte le categorie utente
        Else
            ' The combo text is expected to begin with the three-letter code stored in the cat
            ' column. Substring throws if the text is shorter.
            cat = cboCat.Text.Substring(0, 3)
        End If
        mat.cat = cat
        ' Opaque structures are described by thermal resistance, other materials by conductivity,
        ' so only the matching panel is shown.
        If cat = "MUR" Or cat = "SOL" Then 'struttura opaca definita
            pnlLambda.Visible = False
            pnlR.Visible = True
        Else
            pnlLambda.Visible = True
            pnlR.Visible = False
        End If
        iIni = 0
        CaricaMat()
    End Sub

    Private Sub CaricaMat()
        'carica i dati dalla cat e dall'azienda selezionata
        'prepara il comando sql
        Dim strSQL As String
        With GrdMat
            'campi specifici per categoria
            If cat = "" Then
                .Columns("colCat").Visible = True
            Else
                .Columns("colCat").Visible = False
            End If
            If cat = "MUR" Or cat = "SOL" Then
                .Columns("colRho").Visible = False
                .Columns("colMassa").Visible = True
            Else
                .Columns("colRho").Visible = True
                .Columns("colMassa").Visible = False
            End If

            If cat = "RES" Or cat = "" Then
                .Columns("colRigDin").Visible = True
            Else
                .Columns("colRigDin").Visible = False
            End If
        End With


        If cat = "" Then
            If azienda = "" Then
                ' With neither filter set, RES records are left out. Once a company is chosen,
                ' every category for that company is listed.
                strSQL = "SELECT * FROM materiali WHERE cat<>'RES' ORDER BY cat,ID"
            Else
                strSQL = "SELECT * FROM materiali WHERE azienda=@azienda ORDER BY cat,ID"
            End If
        Else
            If azienda = "" Then
                strSQL = "SELECT * FROM materiali WHERE cat = @cat ORDER BY ID"
            Else
                strSQL = "SELECT * FROM materiali WHERE cat = @cat AND azienda=@azienda ORDER BY ID"
            End If
        End If

        Dim cmd As New SQLiteCommand
        cmd.CommandText = strSQL
        cmd.Connection = ZenvozoIO.connUte
        ' Both parameters are always added even when the chosen query uses only one or neither of
        ' them.
        cmd.Parameters.AddWithValue("@cat", cat)
        cmd.Parameters.AddWithValue("@azienda", azienda)
        Dim dtr As SQLite.SQLiteDataReader
        Try
            dtr = cmd.ExecuteReader
        Catch ex As Exception
            ' On a missing table, the table is created and the original query is run again. A
            ' message mentioning azienda triggers adding that column. Any other error is raised
            ' again by the second ExecuteReader.
            If ex.Message Like "*no such table*" Then
                ZenvozoIO.CreaTabMateriali(cmd.Connection)
            End If
            If ex.Message Like "*azienda*" Then
                cmd.CommandText = "ALTER TABLE materiali ADD azienda VARCHAR(255)"
                cmd.ExecuteNonQuery()
            End If
            cmd.CommandText = strSQL 'ripristina la select originale
            dtr = cmd.ExecuteReader
        End Try
        If dtr.IsClosed = False Then
            Dim dgv As DataGridView = GrdMat
            dgv.Rows.Clear()
            Dim riga As Integer = 0
            ' Paging reads from the start of the result and skips rows before iIni. For example,
            ' with iIni 50, nRec 50 and 120 rows, rows 50 to 99 are shown, the loop stops at row
            ' 100 and the next button is enabled.
            While dtr.Read()
                'riempimento grid
                If riga >= iIni Then
                    If (riga >= iIni + nRec) Then
                        btnSucc.Enabled = True
                        Exit While
                    End If
                    dgv.Rows.Add() 'nuova riga da riempire

                    dgv.Rows(dgv.RowCount - 1).HeaderCell.Value = dtr("ID").ToString
                    dgv.Rows(dgv.RowCount - 1).Cells(0).Value = dtr("cat")
                    dgv.Rows(dgv.RowCount - 1).Cells(1).Value = dtr("descr")
                    dgv.Rows(dgv.RowCount - 1).Cells(2).Value = CDbl(dtr("spess")).ToString("0.000")
                    dgv.Rows(dgv.RowCount - 1).Cells(3).Value = CDbl(dtr("rho")).ToString("0.0")
                    dgv.Rows(dgv.RowCount - 1).Cells(4).Value = CDbl(dtr("lambda")).ToString("0.000")
                    ' Surface mass and resistance are computed here from the stored thickness,
                    ' density and conductivity rather than read from the table.
                    dgv.Rows(dgv.RowCount - 1).Cells(5).Value = (CDbl(dtr("spess")) * CDbl(dtr("rho"))).ToString("0.0")
                    dgv.Rows(dgv.RowCount - 1).Cells(6).Value = (CDbl(dtr("spess")) / CDbl(dtr("lambda"))).ToString("0.00")
                    dgv.Rows(dgv.RowCount - 1).Cells(7).Value = CDbl(dtr("c")).ToString("0.00")
                    dgv.Rows(dgv.RowCount - 1).Cells(8).Value = dtr("mu")
                    dgv.Rows(dgv.RowCount - 1).Cells(9).Value = CDbl(dtr("rigDin"))
                End If
                riga += 1
            End While
            dtr.Close()
            ' riga counts rows read, including skipped ones, so subtracting iIni gives the rows
            ' shown. With 70 rows and iIni 50 the label reads 20, and the next button is disabled
            ' because 70 < 100.
            lblNrElem.Text = (riga - iIni).ToString & " elementi caricati"

            If riga < iIni + nRec Then
                btnSucc.Enabled = False
            End If
        End If
    End Sub

    Private Sub FrmArch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'carica la combo prodotto
        'aziende presenti in archivio
        Dim cmd As New SQLiteCommand("SELECT DISTINCT azienda FROM materiali ORDER BY azienda", ZenvozoIO.connUte)
        Try
            Dim dtr = cmd.ExecuteReader

            With cboAziende
                .Items.Clear()
                .Items.Add("Tutte le aziende")
                While dtr.Read
                    ' Empty and UTE company values are not listed by name. The user's own records
                    ' are reached through the "Materiali utente" entry added after the loop.
                    If (((dtr("azienda")).ToString = "" Or ((dtr("azienda")).ToString = "UTE"))) Then
                        'non la carica, verrà aggiunto dopo "materiali utente"
                    Else
                        .Items.Add(dtr("azienda"))
                    End If
                End While
                dtr.Close()
                .Items.Add("Materiali utente")
                ' Two fixed entries are always added, so the count test passes whenever the query
                ' runs. The panel is hidden when the query throws.
                If .Items.Count > 1 Then
                    pnlAziende.Visible = True
                Else
                    pnlAziende.Visible = False
                End If
            End With
        Catch ex As Exception
            pnlAziende.Visible = False
        End Try
    End Sub

    Public Sub New()
        InitializeComponent()
        ZenvozoForm.ColForm(Me, My.Resources.dalsanix, ApplCol)

        'colorazione campi obbligatori
        For Each item In grpMat.Controls
            ' Labels named lblAst* mark mandatory fields and are coloured red. The search goes one
            ' panel level deep, the same depth used by PulisciCampi.
            Select Case item.GetType.Name
                Case "Label"
                    If CType(item, Label).Name Like "lblAst*" Then
                        CType(item, Label).ForeColor = Color.Red
                    End If
                Case "Panel"
                    For Each subItem In CType(item, Panel).Controls
                        If subItem.GetType.Name = "Label" Then
                            If CType(subItem, Label).Name Like "lblAst*" Then
                                CType(subItem, Label).ForeColor = Color.Red
                            End If
                        End If
                    Next
            End Select
        Next

    End Sub

    Private Sub CboAziende_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboAziende.SelectedIndexChanged
        If cboAziende.SelectedIndex < 0 Then Return
        If cboAziende.SelectedIndex = 0 Then
            azienda = "" 'tutte le aziende
        Else
            azienda = cboAziende.SelectedItem.ToString
        End If
        ' Maps the display entry for the user's own materials to the UTE code stored in the
        ' azienda column.
        If azienda = "Materiali utente" Then
            azienda = "UTE"
        End If
        iIni = 0
        CaricaMat()
    End Sub

    Private Sub BtnPrec_Click(sender As Object, e As EventArgs) Handles btnPrec.Click
        ' Steps back one page and clamps the offset at 0. The previous button is disabled on the
        ' first page.
        iIni -= nRec
        If iIni <= 0 Then
            iIni = 0
            btnPrec.Enabled = False
        End If
        CaricaMat()
    End Sub
    Private Sub BtnSucc_Click(sender As Object, e As EventArgs) Handles btnSucc.Click
        iIni += nRec
        CaricaMat()
        ' Enabled after loading because the page shown now has at least one page before it.
        btnPrec.Enabled = True
    End Sub

    'gestione della selezione/desel. di tutti/e
    Private Sub ChkSelTutto_CheckedChanged(sender As Object, e As EventArgs) Handles chkSelTutto.CheckedChanged
        For Each cntrl As DataGridViewRow In GrdMat.Rows
            ' Only rows currently in the grid are affected, which means the visible page.
            cntrl.Cells(10).Value = chkSelTutto.Checked
        Next
    End Sub

    Private Sub TxtRigDin_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtRigDin.KeyUp
        ' Same parsing as the other fields: unreadable or empty text gives 0.
        mat.RigDin = CDbl(Val(VirgPunto(TxtRigDin.Text)))
    End Sub

    Private Sub TxtRigDin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtRigDin.KeyPress
        e.KeyChar = Reali(e.KeyChar)
    End Sub
End Class
