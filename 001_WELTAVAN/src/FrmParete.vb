' The form edits one layered element held in `parete`. The user picks a `cat` and a data source
' (`provDato`), browses matching materials page by page in `grdMat`, clicks one, and adds it or
' swaps it in as a layer at position `updNr`. Material rows come from the SQLite connections
' `ZenvozoIO.conn` and `ZenvozoIO.connUte`, or from the OleDb `Database.connTelsatix`, depending
' on `provDato`. Every change to `parete.materiali` ends in `AggiornaDati`, which recomputes
' `parete` and redraws the layer grid, the totals and the graphic. Saving writes `parete` to the
' `pareti` table on `connUte`, replacing any record with the same description.
Imports it.zenvozo.telsatix
Imports it.zenvozo.base
Imports System.Data.OleDb
Imports System.Data.SQLite

Public Class FrmParete
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The element being edited. Every handler reads it, and BtnNuovo_Click swaps in a fresh
    ''' instance.
    ''' </summary>
    Public parete As ClsParete
    Dim cat As String
    ''' <summary>
    ''' Tag of the checked source radio button. "" means none, "ute" reads `connUte`, "telsatix"
    ''' reads the OleDb database, "azienda" loads nothing, and any other value is used as the
    ''' `norma` filter on `conn`.
    ''' </summary>
    Dim provDato As String
    Dim bUte As Byte
    ''' <summary>
    ''' ID taken from the header cell of the clicked `grdMat` row. 0 means no material is chosen,
    ''' and BtnAgg_Click refuses to add in that case.
    ''' </summary>
    Dim IDmat As Integer
    ''' <summary>
    ''' Row index in `grdStrati`. Row 0 is the outer surface row, so layer n sits at row n and at
    ''' list index n - 1.
    ''' </summary>
    Dim IDstrato As Integer
    Dim bLoading As Boolean = True
    Dim nomeMat As String
    ''' <summary>
    ''' Paging window over the material list: records i with iIni &lt; i &lt;= iIni + nRec are
    ''' shown, and iFin is the number of the last one shown.
    ''' </summary>
    Dim iIni, iFin As Integer
    ''' <summary>
    ''' Page size of `grdMat`.
    ''' </summary>
    Dim nRec As Integer = 50
    ''' <summary>
    ''' Thickness picked in CboSpess for the OleDb path, 0 when none has been picked.
    ''' </summary>
    Dim spessTelsatix As Double


    ''' <summary>
    ''' Resets the chosen material, enables only the source buttons that have data for the new
    ''' `cat`, and reloads the material list.
    ''' </summary>
    Private Sub CboCat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCat.SelectedIndexChanged
        If cboCat.SelectedIndex < 0 Then Return
        IDmat = 0
        Dim cmd As SQLiteCommand
        Dim contr As Control
        ' Every control in grpDati is disabled first, then re-enabled only when its Tag equals a
        ' `norma` found for this `cat` on `conn`.
        For Each contr In grpDati.Controls
            contr.Enabled = False
        Next
        ' `cat` is the first three characters of the item text, so every item must be at least
        ' three characters long.
        cat = cboCat.SelectedItem.ToString.Substring(0, 3)
        cmd = New SQLiteCommand("SELECT DISTINCT norma FROM materiali WHERE cat=@cat", ZenvozoIO.conn)
        cmd.Parameters.AddWithValue("@cat", cat)
        Dim rdrMateriali As SQLiteDataReader
        rdrMateriali = cmd.ExecuteReader
        Do While rdrMateriali.Read
            For Each contr In grpDati.Controls
                If contr.Tag.ToString = rdrMateriali.Item("norma").ToString Then contr.Enabled = True
            Next
        Loop
        rdrMateriali.Close()
        ' For these four categories the Dalsanix source is offered as well.
        If cat = "ISO" Or cat = "CLS" Or cat = "IMP" Or cat = "GEO" Then
            rbtDalsanix.Enabled = True
        End If

        ' The same command and its @cat parameter are reused against the user database.
        cmd.Connection = ZenvozoIO.connUte
        Dim strT As String
        Try
            cmd.CommandText = "SELECT DISTINCT azienda FROM materiali WHERE cat=@cat ORDER BY azienda"
            rdrMateriali = cmd.ExecuteReader
            Do While rdrMateriali.Read
                strT = rdrMateriali.Item("azienda").ToString
                ' The user source is enabled when any row for `cat` has an empty `azienda` or
                ' "UTE".
                If rdrMateriali.Item("azienda").ToString = "" Or rdrMateriali.Item("azienda").ToString = "UTE" Then
                    rbtDatoUte.Enabled = True
                Else
                End If
            Loop
            rdrMateriali.Close()
        Catch ex As Exception
            rbtDatoUte.Enabled = True
        End Try
        ' Unless the source is "azienda", the list restarts at its first page.
        If provDato = "azienda" Then
        Else
            iIni = 0
            CaricaMat()
        End If
        ' For INA, checking this button raises RbtDato_CheckedChanged, which sets `provDato` from
        ' its Tag and reloads. For every other category the user source is enabled regardless of
        ' the query above.
        If cat = "INA" Then
            rbtDato6946.Checked = True
        Else
            rbtDatoUte.Enabled = True
        End If
        ' A checked radio button that ended up disabled is unchecked and `provDato` is cleared.
        ' This keeps later loads from querying a source that has nothing for this `cat`.
        For Each contr In grpDati.Controls
            If Not contr.Enabled Then
                If contr.GetType.Name = "RadioButton" Then
                    If CType(contr, RadioButton).Checked = True Then
                        CType(contr, RadioButton).Checked = False
                        provDato = ""
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fills `grdMat` with one page of materials for `cat` from the source in `provDato`. The
    ''' reader is read to the end, so `i` finishes as the total record count used by the paging
    ''' label and buttons.
    ''' </summary>
    Private Sub CaricaMat()
        If cat = "" Then Return
        Dim sel As String
        Dim i As Integer
        ' With no source chosen the grid is emptied, and the label and paging buttons keep their
        ' previous state.
        If provDato = "" Then
            grdMat.Rows.Clear()
            Exit Sub
        End If
        With grdMat
            ' For MUR and SOL, column 3 (massaSup) is shown and column 1 (rho) is hidden; every
            ' other category gets the reverse.
            If cat = "MUR" Or cat = "SOL" Then
                .Columns(1).Visible = False
                .Columns(3).Visible = True
            Else
                .Columns(1).Visible = True
                .Columns(3).Visible = False
            End If
        End With
        If provDato = "telsatix" Then
            Dim cmdTelsatix As New OleDbCommand
            Dim rdrTelsatix As OleDb.OleDbDataReader
            ' OleDb parameters are positional, so the single ? is bound to the first parameter
            ' added, whatever its name.
            sel = "SELECT * FROM matTelsatix WHERE cat = ? ORDER BY ID"
            cmdTelsatix.Connection = Database.connTelsatix
            cmdTelsatix.CommandText = sel
            cmdTelsatix.Parameters.AddWithValue("@cat", cat)
            Try
                rdrTelsatix = cmdTelsatix.ExecuteReader
            Catch ex As Exception
                ZenvozoIO.CreaTabMateriali(ZenvozoIO.connUte)
                rdrTelsatix = cmdTelsatix.ExecuteReader
            End Try
            If Not rdrTelsatix.IsClosed Then
                With grdMat
                    .Rows.Clear()
                    i = 0
                    Do While rdrTelsatix.Read
                        i += 1
                        ' Only records inside the window get a grid row, at row i - iIni - 1.
                        ' Example: with iIni = 50 and nRec = 50, records 51 to 100 fill grid rows
                        ' 0 to 49.
                        If i > iIni And i <= iIni + nRec Then
                            .Rows.Add()
                            .Rows(i - iIni - 1).HeaderCell.Value = rdrTelsatix.Item("ID").ToString
                            .Rows(i - iIni - 1).Cells(0).Value = rdrTelsatix.Item("descr")
                            .Rows(i - iIni - 1).Cells(1).Value = rdrTelsatix.Item("rho")
                            .Rows(i - iIni - 1).Cells(2).Value = rdrTelsatix.Item("lambda")
                            .Rows(i - iIni - 1).Cells(3).Value = rdrTelsatix.Item("massaSup")
                            .Rows(i - iIni - 1).Cells(4).Value = rdrTelsatix.Item("res")
                            .Rows(i - iIni - 1).Cells(5).Value = CDbl(rdrTelsatix.Item("C")).ToString("0.00")
                            .Rows(i - iIni - 1).Cells(6).Value = rdrTelsatix.Item("mU")
                        End If
                    Loop
                End With
                rdrTelsatix.Close()
            End If
        Else
            Dim cmd As New SQLiteCommand
            If provDato = "ute" Then
                ' The user database is filtered by `cat` only; every other source is also filtered
                ' by `norma` on `conn`.
                sel = "SELECT * FROM materiali WHERE cat = @cat ORDER BY ID"
                cmd.Connection = ZenvozoIO.connUte
            Else
                sel = "SELECT * FROM materiali WHERE cat = @cat AND norma=@norma ORDER BY ID"
                cmd.Parameters.AddWithValue("@norma", provDato)
                cmd.Connection = ZenvozoIO.conn
            End If
            cmd.CommandText = sel
            cmd.Parameters.AddWithValue("@cat", cat)
            Dim rdrMateriali As SQLiteDataReader
            ' A failed query runs CreaTabMateriali on `connUte` and is retried once. A second
            ' failure propagates out of the method.
            Try
                rdrMateriali = cmd.ExecuteReader
            Catch ex As Exception
                ZenvozoIO.CreaTabMateriali(ZenvozoIO.connUte)
                rdrMateriali = cmd.ExecuteReader
            End Try
            If Not rdrMateriali.IsClosed Then
                With grdMat
                    .Rows.Clear()
                    i = 0
                    Do While rdrMateriali.Read
                        i += 1
                        If i > iIni And i <= iIni + nRec Then
                            .Rows.Add()
                            .Rows(i - iIni - 1).HeaderCell.Value = rdrMateriali.Item("ID").ToString
                            .Rows(i - iIni - 1).Cells(0).Value = rdrMateriali.Item("descr")
                            ' User records carry no surface mass or resistance, so both are
                            ' derived from thickness. Example: spess 0.2, rho 1800 and lambda 0.8
                            ' give 360.0 and 0.25.
                            If provDato = "ute" Then
                                .Rows(i - iIni - 1).Cells(1).Value = Format(rdrMateriali.Item("rho"), "0.00")
                                .Rows(i - iIni - 1).Cells(2).Value = Format(rdrMateriali.Item("lambda"), "0.000")
                                .Rows(i - iIni - 1).Cells(3).Value = (CDbl(rdrMateriali.Item("spess")) * CDbl(rdrMateriali.Item("rho"))).ToString("0.0")
                                .Rows(i - iIni - 1).Cells(4).Value = (CDbl(rdrMateriali.Item("spess")) / CDbl(rdrMateriali.Item("lambda"))).ToString("0.00")
                            Else
                                .Rows(i - iIni - 1).Cells(1).Value = rdrMateriali.Item("rho")
                                .Rows(i - iIni - 1).Cells(2).Value = rdrMateriali.Item("lambda")
                                .Rows(i - iIni - 1).Cells(3).Value = rdrMateriali.Item("massaSup")
                                .Rows(i - iIni - 1).Cells(4).Value = rdrMateriali.Item("res")
                            End If
                            .Rows(i - iIni - 1).Cells(5).Value = Format(rdrMateriali.Item("C"), "0.00")
                            .Rows(i - iIni - 1).Cells(6).Value = rdrMateriali.Item("mU")
                        End If
                    Loop
                End With
                rdrMateriali.Close()
            End If
        End If
        ' Example: with 120 records and iIni = 0, i ends at 120 >= 50, so Succ is enabled, iFin =
        ' 50 and the label reads "Elementi 1-50 su 120". With iIni = 100, i = 120 < 150, so Succ
        ' is disabled and iFin = 120.
        If i >= iIni + nRec Then
            BtnSucc.Enabled = True
            iFin = iIni + nRec
        Else
            BtnSucc.Enabled = False
            iFin = i
        End If
        LblNrElem.Text = "Elementi " & (iIni + 1).ToString & "-" & iFin & " su " & i
    End Sub

    Private Sub TxtEpsEst_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.KeyChar = ZenvozoUtil.Reali(e.KeyChar)
    End Sub

    Private Sub TxtEpsInt_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.KeyChar = ZenvozoUtil.Reali(e.KeyChar)
    End Sub

    ''' <summary>
    ''' The typed character is replaced by what ZenvozoUtil.Reali returns for it, the same filter
    ''' used on txtRw and txtLnw.
    ''' </summary>
    Private Sub TxtSpess_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSpess.KeyPress
        e.KeyChar = ZenvozoUtil.Reali(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Loads the full record of the clicked material into `IDmat`, `nomeMat` and the thickness
    ''' controls, clearing any thickness picked for the previous material.
    ''' </summary>
    Private Sub GrdMat_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdMat.CellClick
        If e.RowIndex < 0 Then Exit Sub
        Dim cmdTelsatix As OleDbCommand
        Dim cmd As SQLiteCommand
        Dim rdrTelsatix As OleDbDataReader
        Dim rdrMateriali As SQLiteDataReader
        ' The header cell holds the record ID written by CaricaMat, not the grid row number.
        IDmat = CInt(grdMat.Rows(e.RowIndex).HeaderCell.Value)
        If provDato = "telsatix" Then
            cmdTelsatix = New OleDbCommand
            ' For ISO, and for IMP with these ID values, thicknesses come from matTelsatixSpess,
            ' one row per thickness linked through `ind`. Every other material is a single
            ' matTelsatix row. The two parameters are bound in order, cat then ID.
            If cat = "ISO" Or (cat = "IMP" And (IDmat < 16 Or IDmat = 20 Or IDmat > 35)) Then
                cmdTelsatix.CommandText = "SELECT * FROM matTelsatixSpess WHERE cat = ? AND ind = ? ORDER BY ID"
            Else
                cmdTelsatix.CommandText = "SELECT * FROM matTelsatix WHERE cat = ? AND ID = ?"
            End If
            cmdTelsatix.Parameters.AddWithValue("@cat", cat)
            cmdTelsatix.Parameters.AddWithValue("@ID", IDmat)
            cmdTelsatix.Connection = Database.connTelsatix
            rdrTelsatix = cmdTelsatix.ExecuteReader
            rdrTelsatix.Read()
            txtSpess.Text = rdrTelsatix.Item("spess").ToString
            nomeMat = rdrTelsatix.Item("descr").ToString
            pnlImpTelsatix.Visible = False
            txtSpess.Visible = True
            CboSpess.Visible = False
            ' Reset so that a thickness picked for the previous material is not passed to
            ' ApriMatTelsatix for this one.
            spessTelsatix = 0
            If cat = "ISO" Or cat = "IMP" Then
                ' A description containing STIROBIT shows the panel whose cboImp chooses the
                ' waterproofing layer that BtnAgg_Click adds.
                If rdrTelsatix.Item("descr").ToString Like "*STIROBIT*" Then
                    pnlImpTelsatix.Visible = True
                End If
                ' A first-row thickness of 0 leaves the thickness to be typed. Otherwise the
                ' thicknesses of all returned rows fill CboSpess, and txtSpess is set to "0" so
                ' BtnAgg_Click refuses to add until one is picked.
                If CDbl(rdrTelsatix.Item("spess")) = 0 Then
                    txtSpess.Text = "0"
                Else
                    txtSpess.Visible = False
                    txtSpess.Text = "0"
                    CboSpess.Visible = True
                    CboSpess.Items.Clear()
                    CboSpess.Items.Add(rdrTelsatix.Item("spess"))
                    Do While rdrTelsatix.Read
                        CboSpess.Items.Add(rdrTelsatix.Item("spess"))
                    Loop
                    ' With two or more thicknesses nothing is preselected, and `spessTelsatix`
                    ' stays 0 until the user chooses.
                    If CboSpess.Items.Count = 1 Then
                        ' Selecting the single entry raises CboSpess_SelectedIndexChanged, which
                        ' sets spessTelsatix and txtSpess.
                        CboSpess.SelectedIndex = 0
                    End If
                End If
            Else
                txtSpess.Text = rdrTelsatix.Item("spess").ToString
            End If
            rdrTelsatix.Close()
        Else
            ' Same choice of connection and `norma` filter as CaricaMat, narrowed to the clicked
            ' ID.
            cmd = New SQLiteCommand
            If provDato = "ute" Then
                cmd.CommandText = "SELECT * FROM materiali WHERE cat = @cat AND ID = @ID"
                cmd.Connection = ZenvozoIO.connUte
            Else
                cmd.CommandText = "SELECT * FROM materiali WHERE cat = @cat AND norma=@norma AND ID = @ID"
                cmd.Parameters.AddWithValue("@norma", provDato)
                cmd.Connection = ZenvozoIO.conn
            End If
            cmd.Parameters.AddWithValue("@cat", cat)
            cmd.Parameters.AddWithValue("@ID", IDmat)
            rdrMateriali = cmd.ExecuteReader
            rdrMateriali.Read()
            txtSpess.Text = rdrMateriali.Item("spess").ToString
            nomeMat = rdrMateriali.Item("descr").ToString
            pnlImpTelsatix.Visible = False
            txtSpess.Visible = True
            CboSpess.Visible = False
            spessTelsatix = 0
            txtSpess.Text = rdrMateriali.Item("spess").ToString
            rdrMateriali.Close()
        End If
    End Sub

    ''' <summary>
    ''' Checks in order that a material is chosen, the thickness is non-zero and the position is at
    ''' least 1. Each failure stops before `parete` is touched.
    ''' </summary>
    Private Sub BtnAgg_Click(sender As Object, e As EventArgs) Handles btnAgg.Click
        If IDmat = 0 Then
            MsgBox("Selezionare il materiale")
            Exit Sub
        End If
        ' Text Val cannot read gives 0 and is refused like an empty field.
        If Val(ZenvozoUtil.VirgPunto(txtSpess.Text)) = 0 Then
            MsgBox("Inserire spessore")
            txtSpess.Focus()
            Exit Sub
        End If
        Dim Nr As Integer = updNr.Value
        If Nr < 1 Then
            MsgBox("Inserire posizione")
            updNr.Focus()
            Exit Sub
        End If
        Dim mat As ClsMateriale
        ' Insert mode always builds a new layer. Replace mode edits layer Nr, or builds a new one
        ' that is later appended when Nr is past the end.
        If rbtIns.Checked Then
            mat = New ClsMateriale
        Else
            If Nr <= parete.materiali.Count Then
                mat = parete.materiali.Item(Nr - 1)
            Else
                mat = New ClsMateriale
            End If
        End If
        mat.cat = cat
        mat.ID = IDmat
        If provDato = "ute" Then
            ' On the SQLite paths `mat` becomes the first object ApriMateriale returns, so the cat
            ' and ID set above serve only as arguments. The OleDb path fills `mat` in place, using
            ' the picked thickness.
            mat = ZenvozoIO.ApriMateriale(mat.cat, IDmat, ZenvozoIO.connUte, "", "")(0)
            mat.bUte = 1
        Else
            If provDato = "telsatix" Then
                Database.ApriMatTelsatix(mat, IDmat, Database.connTelsatix, spessTelsatix)
            Else
                mat = ZenvozoIO.ApriMateriale(mat.cat, IDmat, ZenvozoIO.conn, provDato, "")(0)
            End If
            mat.bUte = 0
            ' A STIROBIT layer needs its waterproofing choice before anything is added.
            If mat.descr Like "STIROBIT*" Then
                If cboImp.SelectedIndex < 0 Then
                    MessageBox.Show("Selezionare il materiale impermeabilizzante")
                    cboImp.Focus()
                    Exit Sub
                End If
            End If
        End If

        ' The typed thickness overrides the one read from the record.
        mat.Spess = Val(ZenvozoUtil.VirgPunto(txtSpess.Text))
        If mat.cat = "INA" Then mat.Orient = parete.Orient

        ' A zero density is refused here, before the layer list changes.
        If mat.Rho = 0 Then
            MessageBox.Show("Selezionare un materiale con densità maggiore di zero")
            Exit Sub
        End If

        ' Replace mode writes `mat` back at Nr - 1, because the SQLite paths produced a new object
        ' rather than editing the one in the list.
        If Not rbtIns.Checked And Nr <= parete.materiali.Count Then parete.materiali.Item(Nr - 1) = mat

        ' In insert mode this puts a STIRODACH layer at the top before the extra layer below is
        ' placed above it, leaving it second.
        If mat.descr Like "STIRODACH*" Then Nr = 1

        If rbtIns.Checked Then
            ' Example: with 3 layers, Nr = 4 appends, while Nr = 2 inserts at index 1 and shifts
            ' the rest down.
            If Nr > parete.materiali.Count Then
                parete.materiali.Add(mat)
            Else
                parete.materiali.Insert(Nr - 1, mat)
            End If
        End If

        ' Whatever the mode, an INA layer read as record 1 of norma "6946" is inserted at index 0
        ' with fixed thickness and emissivities.
        If mat.descr Like "STIRODACH*" Then
            ' inserisce sottotegola
            Dim piano As New ClsMateriale
            piano.cat = "INA"
            ' After this call piano holds the record read here, and the following lines set its
            ' thickness, orientation and emissivities.
            piano = ZenvozoIO.ApriMateriale(piano.cat, 1, ZenvozoIO.conn, "6946", "")(0)
            piano.Spess = 0.03
            piano.Orient = parete.Orient
            piano.EpsEst = 0.9
            piano.EpsInt = 0.07
            parete.materiali.Insert(0, piano)
            ' verifica orientamento
            If parete.Orient <> 0 Then
                Dim myDialogResult As DialogResult
                myDialogResult = MessageBox.Show("Il prodotto STIRODACH deve essere posato sottotegola. Modificare l'orientamento della struttura?", "STIRODACH", MessageBoxButtons.YesNo)
                If myDialogResult = DialogResult.Yes Then
                    cboTipo.SelectedIndex = 1
                End If
            End If
        End If
        ' This test sees the description of the layer added above.
        If mat.descr Like "STIROBIT*" Then
            ' inserisce impermeabilizzante
            Dim Strato As New ClsMateriale
            Strato.cat = "IMP"
            ' The record ID is the cboImp index plus 11, so the first entry reads ID 11.
            Database.ApriMatTelsatix(Strato, cboImp.SelectedIndex + 11, Database.connTelsatix, 0)
            ' Only in insert mode. Example: with 3 layers and Nr = 4, `mat` is appended at index
            ' 3, then this layer is inserted at index 3 and `mat` moves to index 4.
            If rbtIns.Checked Then
                If Nr > parete.materiali.Count Then
                    parete.materiali.Add(Strato)
                Else
                    parete.materiali.Insert(Nr - 1, Strato)
                End If
            End If
        End If


        AggiornaDati()
    End Sub

    ''' <summary>
    ''' Copies `parete` into the header controls and redraws the layer grid.
    ''' </summary>
    Sub Carica()

        txtDescr.Text = parete.descr
        txtDescrDett.Text = parete.descrDett

        ' Setting the index raises CboTipo_SelectedIndexChanged, which rewrites `parete.cat` and
        ' Orient from it. An unknown cat maps to TPU when Orient > 0 and to TSU otherwise.
        Select Case parete.cat
            Case "TPU"
                cboTipo.SelectedIndex = 0
            Case "TSU"
                cboTipo.SelectedIndex = 1
            Case "APU"
                cboTipo.SelectedIndex = 2
            Case "AMU"
                cboTipo.SelectedIndex = 3
            Case "ASU"
                cboTipo.SelectedIndex = 4
            Case Else
                If parete.Orient > 0 Then
                    cboTipo.SelectedIndex = 0
                Else
                    cboTipo.SelectedIndex = 1
                End If
        End Select

        ' Called explicitly, because the type handler does not run when the index is already the
        ' one being set.
        AggiornaDati()
        txtRw.Text = parete.acu.Rw.ToString("0.0")
        txtLnw.Text = parete.acu.Lnw.ToString("0.0")
        ' The Lnw panel is shown only for elements with Orient 0.
        If parete.Orient > 0 Then pnlLnw.Visible = False Else pnlLnw.Visible = True
    End Sub

    ''' <summary>
    ''' Writes layer Index (1-based, at list index Index - 1) into grid row Index.
    ''' </summary>
    Private Sub AggiornaRiga(ByVal Index As Integer)
        Dim Strato As ClsMateriale
        Dim Colore As Color
        Strato = parete.materiali.Item(Index - 1)
        With grdStrati
            Colore = Grafica.ColTelsatix(Strato.cat)
            .Rows(Index).HeaderCell.Value = Index.ToString
            .Rows(Index).Cells(0).Style.BackColor = Colore
            .Rows(Index).Cells(0).Value = Strato.cat
            If Strato.bUte = 1 Then
                .Rows(Index).Cells(1).Style.ForeColor = Color.Blue
            Else
                .Rows(Index).Cells(1).Style.ForeColor = ApplCol.colTesti
            End If
            .Rows(Index).Cells(1).Value = Strato.descr
            .Rows(Index).Cells(2).Value = Format(Strato.Spess, "0.000")
            .Rows(Index).Cells(3).Value = Format(Strato.Rho, "0")
            .Rows(Index).Cells(4).Value = Format(Strato.Lambda, "0.000")
            .Rows(Index).Cells(5).Value = Format(Strato.C, "0")
            .Rows(Index).Cells(6).Value = Format(Strato.Mu, "0")
            .Rows(Index).Cells(7).Value = Format(Strato.MassaSup, "0.0")
            ' Layers numbered below Bvent show "-" for resistance and SpEq. Example: with Bvent =
            ' 3, rows 1 and 2 show dashes.
            If parete.Bvent > Index Then
                .Rows(Index).Cells(8).Value = "-"
                .Rows(Index).Cells(9).Value = "-"
            Else
                ' A ventilated INA layer shows resDebVent instead of Res.
                If Strato.cat = "INA" And Strato.Vent = 1 Then
                    .Rows(Index).Cells(8).Value = Format(Strato.resDebVent, "0.000")
                Else
                    .Rows(Index).Cells(8).Value = Format(Strato.Res, "0.000")
                End If
                .Rows(Index).Cells(9).Value = Format(Strato.SpEq, "0.000")
            End If
            ' Diff is shown multiplied by 1,000,000.
            .Rows(Index).Cells(10).Value = Format(Strato.Diff * 1000000, "0.000")
        End With
    End Sub

    ''' <summary>
    ''' Recomputes `parete` and rebuilds `grdStrati` with Count + 2 rows: the outer surface row, one
    ''' row per layer, and the inner surface row last.
    ''' </summary>
    Private Sub AggiornaDati()
        Dim Strato As ClsMateriale
        Dim i As Integer
        parete.CalcTot()
        ' The rows below read Bvent, BsupE, Rse and Rsi, which CalcF sets.
        parete.CalcF()
        With grdStrati
            ' A failure while rebuilding the rows is swallowed, and the writes below still run.
            Try
                .Rows.Clear()
                For i = 1 To parete.materiali.Count + 2
                    .Rows.Add()
                Next
            Catch ex As Exception
            End Try
            i = 1
            For Each Strato In parete.materiali
                AggiornaRiga(i) : i += 1
            Next
            ' Row 0 is labelled as the inner or outer surface depending on whether BsupE is below
            ' 4.
            If parete.BsupE < 4 Then
                .Rows(0).Cells(1).Value = "Superficie interna"
            Else
                .Rows(0).Cells(1).Value = "Superficie esterna"
            End If
            If parete.Bvent > 0 Then
                .Rows(0).Cells(8).Value = "-"
            Else
                .Rows(0).Cells(8).Value = Format(parete.Rse, "0.000")
            End If
            .Rows(0).Cells(2).Style.BackColor = Color.White
            .Rows(.Rows.Count - 1).Cells(1).Value = "Superficie interna"
            .Rows(.Rows.Count - 1).Cells(8).Value = parete.Rsi
            .Rows(.Rows.Count - 1).Cells(2).Style.BackColor = Color.White
        End With

        ' The totals shown come from a CalcTot run after the grid rows were written.
        parete.CalcTot()
        lblSpess.Text = parete.Spess.ToString("0.000")
        lblMassaSup.Text = parete.MassaSup.ToString("0.00")
        Grafica.GrafTelsatix(picGraf, parete, 10, 20, 10, 20, 1, "", 0, 0, 100)
        ' In insert mode the position defaults to just past the last layer, so the next add
        ' appends.
        If rbtIns.Checked Then
            updNr.Value = parete.materiali.Count + 1
        End If
    End Sub

    ''' <summary>
    ''' Removes layer `updNr` after confirmation. RowEnter keeps `updNr` equal to the selected grid
    ''' row, which is the layer number.
    ''' </summary>
    Private Sub BtnElim_Click(sender As Object, e As EventArgs) Handles btnElim.Click
        Dim Nr As Integer = updNr.Value
        Dim myDialogResult As MsgBoxResult
        If Nr < 1 Or Nr > parete.materiali.Count Then
            MsgBox("Selezionare lo strato da eliminare")
        Else
            myDialogResult = MsgBox("Eliminare " & parete.materiali.Item(Nr - 1).descr & "?", MsgBoxStyle.YesNo)
            If myDialogResult = MsgBoxResult.No Then Exit Sub
            parete.materiali.RemoveAt(Nr - 1)
            AggiornaDati()
        End If
    End Sub

    Sub New()
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent() 

        ZenvozoForm.ColForm(Me, My.Resources.dalsanix, ApplCol)
        ' colore di sfondo bianco
        grdStrati.DefaultCellStyle.BackColor = Color.White
        ' colore giallino per celle spessore
        grdStrati.Columns(2).DefaultCellStyle.BackColor = Color.LightYellow
        ' An empty element exists from construction, so handlers that fire before Carica have an
        ' object to use.
        parete = New ClsParete(Nothing)
    End Sub

    Private Sub FrmParete_Activated(sender As Object, e As EventArgs) Handles Me.Activated, Me.Shown
        ' This runs on every activation, including the return from a dialog, so the controls are
        ' refilled from parete each time; and on Shown, as Mono raises no Activated for the dialog.
        Carica()
    End Sub

    ''' <summary>
    ''' An existing default instance of FrmArchMat is closed and disposed, so ShowDialog opens a
    ''' fresh one.
    ''' </summary>
    Private Sub BtnArch_Click(sender As Object, e As EventArgs)
        If My.Forms.m_FrmArchMat IsNot Nothing Then
            FrmArchMat.Close()
            FrmArchMat.Dispose()
        End If
        FrmArchMat.ShowDialog()
    End Sub

    ''' <summary>
    ''' Only the thickness column of layer rows is editable; the first and last rows are the surface
    ''' rows.
    ''' </summary>
    Private Sub GrdStrati_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles grdStrati.CellEndEdit
        If e.ColumnIndex <> 2 Then Exit Sub
        If e.RowIndex < 1 Or e.RowIndex = grdStrati.RowCount - 1 Then Exit Sub
        Dim cella As DataGridViewCell
        cella = grdStrati.Rows(e.RowIndex).Cells(e.ColumnIndex)
        ZenvozoForm.ValCella(cella.Value, 0, 1000, 0)
        ' The edited text is parsed and stored in layer RowIndex - 1, then everything is
        ' recomputed.
        parete.materiali.Item(e.RowIndex - 1).Spess = Val(ZenvozoUtil.VirgPunto(grdStrati.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString))
        AggiornaDati()
    End Sub

    ''' <summary>
    ''' Tracks the selected row in `IDstrato` and `updNr`. Up is enabled for rows 2 through Count,
    ''' and Down for rows below Count.
    ''' </summary>
    Private Sub GrdStrati_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles grdStrati.RowEnter
        Dim Strato As ClsMateriale
        IDstrato = e.RowIndex
        updNr.Value = IDstrato
        btnSu.Enabled = False : btnSu.Image = My.Resources.frecciaSuN
        btnGiu.Enabled = False : btnGiu.Image = My.Resources.frecciaGiuN
        If IDstrato > 1 And IDstrato <= parete.materiali.Count Then
            btnSu.Enabled = True : btnSu.Image = My.Resources.frecciaSu
        End If
        If IDstrato < parete.materiali.Count Then
            btnGiu.Enabled = True : btnGiu.Image = My.Resources.frecciaGiu
        End If

        If IDstrato = 0 Or IDstrato > parete.materiali.Count Then Exit Sub
        Strato = parete.materiali.Item(IDstrato - 1)
    End Sub

    ''' <summary>
    ''' Moves the selected layer up by one. Example: with IDstrato = 3, the clone is removed from
    ''' index 2, inserted at index 1, and the state is moved to row 2.
    ''' </summary>
    Private Sub BtnSu_Click(sender As Object, e As EventArgs) Handles btnSu.Click
        Dim e1 As DataGridViewCellEventArgs
        Dim Pos As Integer
        If IDstrato <= 1 Or IDstrato > parete.materiali.Count Then Exit Sub
        Dim Strato As ClsMateriale = parete.materiali.Item(IDstrato - 1).Clone
        parete.materiali.RemoveAt(IDstrato - 1)
        parete.materiali.Insert(IDstrato - 2, Strato)
        Pos = IDstrato
        AggiornaDati()
        e1 = New DataGridViewCellEventArgs(0, Pos - 1)
        GrdStrati_RowEnter(Nothing, e1)
    End Sub

    ''' <summary>
    ''' Moves the selected layer down by one. Example: with IDstrato = 2 of 4, the clone moves from
    ''' index 1 to index 2, and the state is moved to row 3.
    ''' </summary>
    Private Sub BtnGiu_Click(sender As Object, e As EventArgs) Handles btnGiu.Click
        Dim e1 As DataGridViewCellEventArgs
        Dim Pos As Integer
        If IDstrato = 0 Or IDstrato >= parete.materiali.Count Then Exit Sub
        Dim Strato As ClsMateriale = parete.materiali.Item(IDstrato - 1).Clone
        parete.materiali.RemoveAt(IDstrato - 1)
        parete.materiali.Insert(IDstrato, Strato)
        Pos = IDstrato
        AggiornaDati()
        e1 = New DataGridViewCellEventArgs(0, Pos + 1)
        GrdStrati_RowEnter(Nothing, e1)
    End Sub

    Private Sub FrmParete_Load(sender As Object, e As EventArgs) Handles Me.Load
        bLoading = False
    End Sub

    Private Sub TxtAreaVent_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.KeyChar = ZenvozoUtil.Reali(e.KeyChar)
    End Sub

    ''' <summary>
    ''' CheckedChanged also fires for the button being unchecked, so only the newly checked one
    ''' acts. Its Tag becomes `provDato`, and the list reloads from page 1 unless the Tag is
    ''' "azienda".
    ''' </summary>
    Private Sub RbtDato_CheckedChanged(sender As Object, e As EventArgs) Handles rbtDatoUte.CheckedChanged, rbtDato6946.CheckedChanged, rbtDato10355.CheckedChanged, rbtDato10456.CheckedChanged, rbtDato10351.CheckedChanged, rbtDato10351n.CheckedChanged, rbtDalsanix.CheckedChanged
        Dim rbtn As RadioButton
        rbtn = CType(sender, RadioButton)
        If rbtn.Checked = True Then
            provDato = rbtn.Tag.ToString
            If provDato = "azienda" Then
            Else
                iIni = 0
                CaricaMat()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Once the dialog closes, the controls are refilled from `parete`.
    ''' </summary>
    Private Sub BtnApri_Click(sender As Object, e As EventArgs) Handles btnApri.Click
        frmApriPar.ShowDialog()
        Carica()
    End Sub

    ''' <summary>
    ''' Requires a type, a description and at least one layer before touching the database.
    ''' </summary>
    Private Sub BtnSalva_Click(sender As Object, e As EventArgs) Handles btnSalva.Click, btnSalvaArch.Click
        If parete.cat = "" Then
            MessageBox.Show("Selezionare il tipo di elemento", "Salva")
            cboTipo.Focus()
            Exit Sub
        End If
        If parete.descr = "" Then
            MessageBox.Show("Inserire la descrizione", "Salva")
            txtDescr.Focus()
            Exit Sub
        End If
        If parete.materiali.Count = 0 Then
            MessageBox.Show("Inserire almeno un strato", "Salva")
            Exit Sub
        End If

        Dim cmd As SQLiteCommand
        Dim rdr As SQLiteDataReader
        Dim IDpar As Integer
        ' The description must match an existing element exactly.
        cmd = New SQLiteCommand("SELECT * FROM pareti WHERE descr = @descr", ZenvozoIO.connUte)
        cmd.Parameters.AddWithValue("@descr", parete.descr)
        Try
            rdr = cmd.ExecuteReader
        Catch ex As Exception
            ' A missing table is created and the query retried once. A second failure shows the
            ' error and leaves without saving.
            If ex.Message Like "*no such table*" Then ZenvozoIO.CreaTabPareti(ZenvozoIO.connUte)
            Try
                rdr = cmd.ExecuteReader
            Catch ex2 As Exception
                MessageBox.Show(ex2.Message, "Salva")
                Exit Sub
            End Try
        End Try
        ' When the description exists and the user agrees, that record is deleted and its IDpar
        ' reused, so the save replaces it.
        If rdr.HasRows Then
            Dim myDialogResult As DialogResult
            myDialogResult = MessageBox.Show("Elemento già presente, sovrascrivere?", "Salva", MessageBoxButtons.YesNo)
            If myDialogResult = DialogResult.No Then
                rdr.Close()
                Exit Sub
            End If
            rdr.Read()
            IDpar = CInt(rdr.Item("IDpar"))
            rdr.Close()
            cmd.CommandText = "DELETE FROM pareti WHERE IDpar=@IDpar"
            ' The @descr parameter is still attached and goes unused by the DELETE.
            cmd.Parameters.AddWithValue("@IDpar", IDpar)
            cmd.ExecuteNonQuery()
        Else
            rdr.Close()
            ' A new element gets the highest IDpar plus one (7 gives 8). On an empty table MAX
            ' returns NULL, CInt throws, and the ID becomes 1.
            cmd.CommandText = "SELECT MAX(IDpar) FROM pareti"
            Try
                IDpar = CInt(cmd.ExecuteScalar) + 1
            Catch ex As Exception
                IDpar = 1
            End Try
        End If
        ZenvozoIO.SalvaParete(ZenvozoIO.connUte, parete, IDpar)
        MessageBox.Show("Salvataggio effettuato")
    End Sub

    ''' <summary>
    ''' Offers to save a non-empty element, then starts a new empty one. Cancel keeps everything as
    ''' it is.
    ''' </summary>
    Private Sub BtnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        Dim myDialogResult As DialogResult
        If parete.materiali.Count > 0 Then
            myDialogResult = MessageBox.Show("Salvare l'elemento corrente?", "Nuovo elemento", MessageBoxButtons.YesNoCancel)
            If myDialogResult = DialogResult.Cancel Then
                Exit Sub
            ElseIf myDialogResult = Windows.Forms.DialogResult.Yes Then
                ' If that save stops for a missing type or description, the element is kept.
                BtnSalva_Click(Nothing, Nothing)
                If parete.cat = "" Or parete.descr = "" Then Exit Sub
            End If
        End If
        ' Carica then maps the new element's type and orientation into the controls.
        parete = New ClsParete(Nothing)
        Carica()
    End Sub

    Private Sub BtnAnn_Click(sender As Object, e As EventArgs) Handles btnAnn.Click
        ' The element's surface mass is zeroed when the form is cancelled.
        parete.MassaSup = 0
        ' Ends ShowDialog hiding the form, as Hide did; under Mono a Hide leaves the other windows disabled.
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' Ends ShowDialog hiding the form, as Hide did; under Mono a Hide leaves the other windows disabled.
        Me.DialogResult = DialogResult.OK
    End Sub

    ''' <summary>
    ''' The trimmed description is kept in `parete` on each edit; BtnSalva_Click requires it and
    ''' matches existing records by it.
    ''' </summary>
    Private Sub TxtDescr_TextChanged(sender As Object, e As EventArgs) Handles txtDescr.TextChanged
        parete.descr = Trim(txtDescr.Text)
    End Sub

    Private Sub TxtDescrDett_TextChanged(sender As Object, e As EventArgs) Handles txtDescrDett.TextChanged
        parete.descrDett = Trim(txtDescrDett.Text)

    End Sub

    ''' <summary>
    ''' Maps the type index to `parete.cat`; an index outside 0-4 leaves cat unchanged.
    ''' </summary>
    Private Sub CboTipo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTipo.SelectedIndexChanged
        If cboTipo.SelectedIndex < 0 Then Return
        Select Case cboTipo.SelectedIndex
            Case 0
                parete.cat = "TPU"
            Case 1
                parete.cat = "TSU"
            Case 2
                parete.cat = "APU"
            Case 3
                parete.cat = "AMU"
            Case 4
                parete.cat = "ASU"
            Case Else

        End Select
        ' TPU and APU (ending in PU) get Orient 1, and the other types get 0.
        If parete.cat Like "*PU" Then parete.Orient = 1 Else parete.Orient = 0
        AggiornaDati()
    End Sub

    ''' <summary>
    ''' Passes the surface mass and current Rw to FrmRwMassa and keeps only a positive result. The
    ''' form is then closed and disposed, so the next use starts fresh.
    ''' </summary>
    Private Sub BtnRw_Click(sender As Object, e As EventArgs) Handles btnRw.Click
        If parete.materiali.Count = 0 Then
            MessageBox.Show("Inserire almeno uno strato")
            Exit Sub
        End If
        With FrmRwMassa
            .acu.MassaSup = parete.MassaSup
            .acu.Rw = parete.acu.Rw
            .ShowDialog()
            If .acu.Rw > 0 Then
                parete.acu.Rw = .acu.Rw
                txtRw.Text = Format(parete.acu.Rw, "0.0")
            End If
            .Close()
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Same as BtnRw_Click for Lnw; only a positive result replaces the current value.
    ''' </summary>
    Private Sub BtnLnw_Click(sender As Object, e As EventArgs) Handles btnLnw.Click
        If parete.materiali.Count = 0 Then
            MessageBox.Show("Inserire almeno uno strato")
            Exit Sub
        End If
        With FrmLnwMassa
            .acu.MassaSup = parete.MassaSup
            .acu.Lnw = parete.acu.Lnw
            .ShowDialog()
            If .acu.Lnw > 0 Then
                parete.acu.Lnw = .acu.Lnw
                txtLnw.Text = Format(parete.acu.Lnw, "0.0")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Each key release stores the parsed text, so text Val cannot read sets Lnw to 0.
    ''' </summary>
    Private Sub TxtLnw_KeyUp(sender As Object, e As KeyEventArgs) Handles txtLnw.KeyUp
        parete.acu.Lnw = Val(ZenvozoUtil.VirgPunto(txtLnw.Text))
    End Sub

    ''' <summary>
    ''' Steps back one page, clamping at the start. Example: from iIni = 50 it goes to 0 and
    ''' disables Prec.
    ''' </summary>
    Private Sub BtnPrec_Click(sender As Object, e As EventArgs) Handles BtnPrec.Click
        iIni -= nRec
        If iIni <= 0 Then
            iIni = 0
            BtnPrec.Enabled = False
        End If
        CaricaMat()
    End Sub

    ''' <summary>
    ''' Steps forward one page; CaricaMat decides whether Succ stays enabled.
    ''' </summary>
    Private Sub BtnSucc_Click(sender As Object, e As EventArgs) Handles BtnSucc.Click
        iIni += nRec
        CaricaMat()
        BtnPrec.Enabled = True
    End Sub

    Private Sub CboSpess_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboSpess.SelectedIndexChanged
        If CboSpess.SelectedIndex < 0 Then Return
        ' Kept for ApriMatTelsatix in BtnAgg_Click.
        spessTelsatix = CDbl(CboSpess.SelectedItem)
        txtSpess.Text = spessTelsatix.ToString
    End Sub

    Private Sub grdMat_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdMat.CellContentClick

    End Sub

    Private Sub TxtRw_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRw.KeyPress, txtLnw.KeyPress
        e.KeyChar = ZenvozoUtil.Reali(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Each key release stores the parsed text, so text Val cannot read sets Rw to 0.
    ''' </summary>
    Private Sub TxtRw_KeyUp(sender As Object, e As KeyEventArgs) Handles txtRw.KeyUp
        parete.acu.Rw = Val(ZenvozoUtil.VirgPunto(txtRw.Text))
    End Sub

    Private Sub grdMat_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles grdMat.RowEnter
    End Sub
End Class
