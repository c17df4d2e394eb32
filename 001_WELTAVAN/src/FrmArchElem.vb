' A form for browsing and editing an archive of building elements stored in SQLite. Choosing a
' tree node sets a category code in elem and decides which value panels and calculation buttons
' are shown. It then fills the grid through CaricaElementi. Entering a grid row loads that element
' with ApriParete, and Carica copies it into the text boxes. From there, key-up handlers write
' each edit straight back into elem, and the calculation dialogs work on clones that replace elem
' or its acu only when accepted. elem and IDpar are shared by every handler, and saving or
' deleting always goes to the user connection connUte.
Imports it.zenvozo.base

Public Class FrmArchElem
    ''' <summary>
    ''' The one element being shown and edited. NuovoElem replaces it with an empty one, and
    ''' accepted dialogs replace it with their clone, so other code must not keep a reference to it.
    ''' </summary>
    Dim elem As New ClsParete()
    ''' <summary>
    ''' Id of the grid row last entered, taken from its header cell. 0 means no stored element is
    ''' selected. BtnSalva_Click overwrites it with the id it saves under.
    ''' </summary>
    Dim IDpar As Integer

    Sub New()
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Call ColForm(Me, My.Resources.dalsanix, ApplCol)
        Me.MdiParent = FrmMainEcho
        ' Mono moves only the visible anchored controls when the form takes its size: the value boxes, hidden
        ' until a node is chosen, are shown till the form is, so that they move too.
        Dim valori As Control() = {pnlMassaSpess, pnlRw, pnlArea, pnlLnw, pnlDeltaLw, PnlDeltaRw, pnlDne, btnDeltaRw}
        Array.ForEach(valori, Sub(c) c.Show())
        AddHandler Shown, Sub() Array.ForEach(valori, Sub(c) c.Hide())
        ' The size is taken from the main window only after the hidden panels were made visible,
        ' so that they follow their anchors too.
        Me.Size = FrmMainEcho.MisuraInt
        Me.trvElem.ExpandAll()
    End Sub

    ''' <summary>
    ''' Every panel, button and label is first reset, then re-enabled by prefix tests on the
    ''' category code, so no state is left over from the previous node.
    ''' </summary>
    Private Sub TrvElem_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvElem.AfterSelect
        'Carica i parametri delle pareti in base alla selezione sulla treeview

        pnlArea.Visible = False
        pnlMassaSpess.Visible = False
        pnlRw.Visible = False
        pnlLnw.Visible = False
        PnlDeltaRw.Visible = False
        pnlDeltaLw.Visible = False
        pnlDne.Visible = False
        picPar.Visible = False
        LblArea.Text = "Area"
        LblM2.Text = "m²"
        LblRw.Text = "Rw"

        GrdElem.Rows.Clear()

        btnMassaSup.Visible = False
        btnRw.Visible = False
        btnLnw.Visible = False
        btnDeltaLw.Visible = False
        btnDnew.Visible = False
        btnDeltaRw.Visible = False
        lblCat.Text = trvElem.SelectedNode.Text
        ' The root node carries no category: everything stays hidden and elem is not replaced.
        If trvElem.SelectedNode.Name = "root" Then Exit Sub
        ' NuovoElem runs before Cat is set, so the fresh element is the one that receives the
        ' category.
        Call NuovoElem()

        elem.Cat = trvElem.SelectedNode.Name
        ' Producer nodes built in FrmArchElem_Activated are named as a three-letter code plus the
        ' producer name. For example, "TPA" followed by a name splits into Cat "TPA" and Azienda
        ' set to that name.
        If elem.Cat.Length > 3 Then
            elem.Azienda = elem.Cat.Substring(3)
            elem.Cat = elem.Cat.Substring(0, 3)
        End If

        ' T and A categories are described by thickness and mass. All other categories are
        ' described by area, or by length for G.
        If elem.Cat Like "T*" Or elem.Cat Like "A*" Then
            'tamponamenti o strati addizionali
            pnlMassaSpess.Visible = True
            btnMassaSup.Visible = True
        Else
            'tutto il resto
            pnlArea.Visible = True
            If elem.Cat Like "G*" Then
                'schiume e sigillanti
                LblArea.Text = "Lunghezza"
                LblM2.Text = "m"
                LblRw.Text = "Rs"
                pnlRw.Visible = True
            End If
        End If
        ' G categories already showed pnlRw above, relabelled as Rs. Predefined windows show Rw without
        ' the calculation button; user windows get it (frmRwSerr).
        If Not (elem.Cat Like "A*" Or elem.Cat Like "P*" Or elem.Cat Like "G*") Then
            pnlRw.Visible = True
            ' Category "SE" shows Rw without the calculation button.
            If elem.Cat <> "SE" Then btnRw.Visible = True
        End If
        ' Only TS categories show Lnw with its calculation button.
        If elem.Cat Like "TS*" Then
            pnlLnw.Visible = True
            btnLnw.Visible = True

        End If
        If elem.Cat Like "P*" Then
            pnlDne.Visible = True
            btnDnew.Visible = True
        End If
        ' AM categories show DeltaLw and get both the DeltaLw and the DeltaRw buttons, but no
        ' DeltaRw panel.
        If elem.Cat Like "AM*" Then
            pnlDeltaLw.Visible = True
            btnDeltaLw.Visible = True
            btnDeltaRw.Visible = True
        End If
        If elem.Cat Like "AP*" Or elem.Cat Like "AS*" Or elem.Cat Like "AC*" Then
            PnlDeltaRw.Visible = True
            btnDeltaRw.Visible = True
        End If

        txtCerca.Text = ""

        ' Reloads the grid for the category and producer with an empty search text. The search box
        ' was cleared just before.
        Call CaricaElementi(elem.Cat, GrdElem, 0, 0, 0, "", elem.Azienda)
        ' The grid rows were replaced, so no element is selected and deletion is disabled.
        IDpar = 0
        btnElim.Enabled = False
    End Sub

    ''' <summary>
    ''' Maps the legacy category names "Parete" and "Solaio" to TPU and TSU before choosing the
    ''' database.
    ''' </summary>
    Private Sub GrdElem_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdElem.RowEnter
        Dim strCat As String = elem.Cat
        If strCat = "Parete" Then strCat = "TPU"
        If strCat = "Solaio" Then strCat = "TSU"

        ' A negative row index is not a data row.
        If e.RowIndex < 0 Then Exit Sub
        IDpar = CInt(GrdElem.Rows(e.RowIndex).HeaderCell.Value)
        btnElim.Enabled = False
        If IDpar = 0 Then Exit Sub

        ' Categories ending in U or A, such as "TPU" or "APA", live in the user database connUte
        ' and may be deleted. Everything else is read from conn and stays read-only.
        If (strCat Like "*U" Or strCat Like "*A") Then btnElim.Enabled = True
        Dim cnPar As New SQLite.SQLiteConnection
        If (strCat Like "*U" Or strCat Like "*A") Then
            cnPar = connUte
        Else
            cnPar = conn
        End If
        Call ApriParete(elem, IDpar, cnPar, strCat, "pareti", Nothing)
        ' After ApriParete, cat is set back to the mapped code, so later prefix tests and saving
        ' see that code.
        elem.cat = strCat
        Call Carica()

    End Sub

    ''' <summary>
    ''' Copies elem into the controls. It is called after loading a row and after the mass dialog
    ''' returns.
    ''' </summary>
    Private Sub Carica()
        'Apre l'elemento scelto dalla griglia. Carica dati sulla pnlpar.

        txtDescr.Text = elem.descr
        txtDescrDett.Text = elem.descrDett

        With elem
            ' S and P elements show only their first area. The others show thickness and surface
            ' mass.
            If .cat Like "S*" Or .cat Like "P*" Then
                txtArea.Text = .Area(0).ToString
            Else
                ' Spess is held in metres and shown in centimetres: 0.25 shows as 25.
                ' TxtSpess_KeyUp divides by 100 to match.
                txtSpess.Text = (.Spess * 100).ToString
                txtMassaSup.Text = .MassaSup.ToString("0.0")
                ' With no material layers, thickness and mass can be typed by hand. With layers,
                ' the boxes are locked.
                If .materiali.Count = 0 Then
                    txtMassaSup.ReadOnly = False
                    txtSpess.ReadOnly = False
                Else
                    txtMassaSup.ReadOnly = True
                    txtSpess.ReadOnly = True
                End If
            End If

            txtRw.Text = .acu.Rw.ToString("0.0")
            If .cat Like "TS*" Then
                txtLnw.Text = .acu.Lnw.ToString("0.0")
            End If
            If .cat Like "AM*" Then
                txtDeltaLw.Text = .acu.DeltaLw.ToString("0.0")
            End If
            If .cat Like "P*" Then
                ' For P elements, Dne is kept in acu.Lnw, the same field that holds Lnw for
                ' floors.
                txtDnew.Text = .acu.Lnw.ToString("0.0")
            End If
            If .cat Like "A*" Then
                ' DeltaRw is shown in a label, so it can only change through FrmDeltaRw.
                LblDeltaRw.Text = .acu.DeltaRw.ToString("0.0")
            End If

            ' The picture box is shown only when MostraImg produced an image for the element.
            Call MostraImg(elem, picPar)
            If picPar.Image Is Nothing Then
                picPar.Visible = False
            Else
                picPar.Visible = True
                picPar.SizeMode = PictureBoxSizeMode.Zoom
            End If

        End With

    End Sub

    Private Sub BtnSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalva.Click
        'Salva la parete nell'archivio delle pareti utente
        If elem.descr = "" Then
            MessageBox.Show("Inserire la descrizione della struttura da salvare", "Salva")
            txtDescr.Focus()
            Exit Sub
        End If

        ' Each known category is moved to its user counterpart: "TPA" becomes "TPU" and "SE"
        ' becomes "SU". Codes with no mapping here, such as AC* or G*, reach the check below
        ' unchanged, as does the empty code of a new element.
        If elem.cat Like "TP*" Then elem.cat = "TPU"
        If elem.cat Like "TS*" Then elem.cat = "TSU"
        If elem.cat Like "S*" Then elem.cat = "SU"
        If elem.cat Like "P*" Then elem.cat = "PU"
        If elem.cat Like "AP*" Then elem.cat = "APU"
        If elem.cat Like "AM*" Then elem.cat = "AMU"
        If elem.cat Like "AS*" Then elem.cat = "ASU"

        If Not elem.cat Like "*U" Then
            MsgBox("Selezionare la categoria")
            Exit Sub
        End If
        ' The heading follows the user category the element is now saved under.
        Select Case elem.cat
            Case "TPU"
                lblCat.Text = "Pareti utente"
            Case "TSU"
                lblCat.Text = "Solai utente"
            Case "SU"
                lblCat.Text = "Serramenti utente"
            Case "PU"
                lblCat.Text = "Piccoli elementi utente"
            Case "APU"
                lblCat.Text = "Contropareti utente"
            Case "AMU"
                lblCat.Text = "Massetti galleggianti utente"
            Case "ASU"
                lblCat.Text = "Controsoffitti utente"
        End Select

        ' Descriptions differing only in ASCII case count as the same element within a category;
        ' % and _ in a description are plain characters.
        Dim cmd = New SQLite.SQLiteCommand("SELECT * FROM pareti WHERE descr = @descr COLLATE NOCASE AND cat=@cat", connUte)
        cmd.Parameters.AddWithValue("@descr", elem.descr)
        cmd.Parameters.AddWithValue("@cat", elem.cat)
        Dim rd As SQLite.SQLiteDataReader = cmd.ExecuteReader
        Dim ris As DialogResult

        ' On overwrite, the old row is deleted and its IDpar is reused, so the element keeps its
        ' id.
        If rd.HasRows Then
            ris = MessageBox.Show("Elemento già presente, sovrascrivere?", "Salva", MessageBoxButtons.YesNo)
            If ris = DialogResult.No Then
                rd.Close()
                Exit Sub
            Else
                rd.Read()
                IDpar = CInt(rd("IDpar"))
                rd.Close()
                cmd.Parameters.Clear()
                cmd.CommandText = "DELETE FROM pareti WHERE IDpar=" & IDpar
                cmd.ExecuteNonQuery()
            End If
        Else
            rd.Close()

            cmd.Parameters.Clear()
            ' A new id is MAX plus 1. On an empty table MAX returns NULL, CInt throws on it, and
            ' the catch starts the ids at 1.
            cmd.CommandText = "SELECT MAX(IDpar) FROM pareti"
            Try
                IDpar = CInt(cmd.ExecuteScalar) + 1
            Catch ex As Exception
                IDpar = 1
            End Try

        End If

        ' The element is written to the user database under IDpar.
        Call SalvaParete(connUte, elem, IDpar)

        ' The grid is reloaded for the user category with no search text and no producer.
        Call CaricaElementi(elem.Cat, GrdElem, 0, 0, 0, "", "")

        MsgBox("Struttura salvata")


    End Sub

    ''' <summary>
    ''' Deletion works only on connUte. RowEnter enables the button only for U and A categories.
    ''' </summary>
    Private Sub BtnElim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnElim.Click
        'Se previsto, elimina l'elemento selezionato
        If IDpar = 0 Then
            MessageBox.Show("Selezionare l'elemento da eliminare")
            btnElim.Enabled = False
            Exit Sub
        End If

        Dim ris As DialogResult = MessageBox.Show("Eliminare l'elemento " & elem.descr & "?", "Elimina", MessageBoxButtons.YesNo)
        ' The category is saved for reloading the grid once the rows are gone.
        Dim strCat As String = elem.cat
        If ris <> DialogResult.Yes Then Exit Sub

        Dim cmd As New SQLite.SQLiteCommand("DELETE FROM pareti WHERE IDPar=" & IDpar, connUte)
        cmd.ExecuteNonQuery()
        ' The material layer rows with the same id are removed together with the element.
        cmd.CommandText = "DELETE FROM paretiMat WHERE IDpar = " & IDpar
        cmd.ExecuteNonQuery()
        Call CaricaElementi(strCat, GrdElem, 0, 0, 0, "", "")
        ' The deleted id must not stay selected, or a second click would issue another delete.
        IDpar = 0
        btnElim.Enabled = False

    End Sub

    Private Sub TxtDescrDett_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDescrDett.KeyUp
        elem.descrDett = Trim(txtDescrDett.Text)
    End Sub

    Private Sub Txt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSpess.KeyPress, txtMassaSup.KeyPress, txtArea.KeyPress, txtRw.KeyPress, txtDnew.KeyPress, txtLnw.KeyPress
        ' Every numeric box passes each typed character through Reali, which may replace it.
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    Private Sub TxtSpess_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSpess.KeyUp
        ' Val reads up to the first character it cannot parse and returns 0 for empty text, so
        ' clearing the box sets thickness 0. Typing 25 stores 0.25.
        elem.Spess = Val(VirgPunto(txtSpess.Text)) / 100
    End Sub

    Private Sub TxtMassaSup_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMassaSup.KeyUp
        elem.MassaSup = Val(VirgPunto(txtMassaSup.Text))
        ' The DeltaLw box is refreshed from acu each time the mass changes.
        txtDeltaLw.Text = elem.acu.DeltaLw.ToString("0.0")
    End Sub

    Private Sub TxtArea_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtArea.KeyUp
        elem.Area(0) = Val(VirgPunto(txtArea.Text))

    End Sub

    Private Sub TxtRw_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRw.KeyUp
        elem.acu.Rw = Val(VirgPunto(txtRw.Text))
    End Sub

    Private Sub TxtDnew_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDnew.KeyUp
        ' Dne is stored in acu.Lnw, matching how Carica reads it back for P elements.
        elem.acu.Lnw = Val(VirgPunto(txtDnew.Text))
    End Sub

    Private Sub TxtLnw_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLnw.KeyUp
        elem.acu.Lnw = Val(VirgPunto(txtLnw.Text))
    End Sub

    Private Sub BtnMassaSup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMassaSup.Click
        ' Any existing default instance of FrmParete is closed and disposed, so the dialog below
        ' starts from a fresh form.
        If My.Forms.m_FrmParete IsNot Nothing Then
            FrmParete.Close()
            FrmParete.Dispose()
        End If

        With FrmParete
            .WindowState = FormWindowState.Normal
            ' The dialog edits a clone, so closing it without a positive mass leaves elem
            ' untouched.
            .parete = elem.Clone

            .cboTipo.Enabled = False
            .txtDescrDett.Enabled = False
            .pnlApriSalva.Visible = False
            .pnlOkAnn.Visible = True
            .ShowDialog(Me)

            ' The result is accepted only with a positive mass. The totals are then recomputed on
            ' the new element.
            If .parete.MassaSup > 0 Then
                elem = .parete.Clone
                .Close()
                .Dispose()
                elem.CalcTot()
            End If
            ' Carica runs in both cases so the controls match elem again.
            Call Carica()

        End With
    End Sub

    Private Sub BtnRw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRw.Click
        ' S categories use frmRwSerr. Its description, detail and Rw are copied back only when Rw
        ' is positive.
        If elem.cat Like "S*" Then
            'serramenti predefiniti
            With frmRwSerr
                .ShowDialog()
                If .elem.acu.Rw > 0 Then
                    elem.descr = .elem.descr
                    elem.descrDett = .elem.descrDett
                    elem.acu.Rw = .elem.acu.Rw
                    txtDescr.Text = .elem.descr
                    txtDescrDett.Text = elem.descrDett
                    txtRw.Text = elem.acu.Rw.ToString("0.0")
                End If
                .Close() : .Dispose()
            End With
        Else
            'Altri elementi
            With FrmRwMassa
                ' The dialog gets a clone of acu. The new acu and mass are taken back only when it
                ' returns a positive Rw.
                .acu = elem.acu.Clone
                ' The formulas read the mass from acu; the one the user gives there comes back to elem.
                .acu.MassaSup = elem.MassaSup
                .ShowDialog()
                If .acu.Rw > 0 Then
                    elem.acu = .acu.Clone
                    elem.MassaSup = .acu.MassaSup
                    txtMassaSup.Text = elem.MassaSup.ToString
                    txtRw.Text = elem.acu.Rw.ToString("0.0")
                End If

                .Close()
                .Dispose()
            End With

        End If
    End Sub

    Private Sub BtnNuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuovo.Click
        ' The save prompt appears only when the element has a description. Cancel leaves
        ' everything as it is.
        If elem.descr <> "" Then
            Dim ris As DialogResult = MessageBox.Show("Salvare l'elemento corrente?", "Nuovo elemento", MessageBoxButtons.YesNoCancel)
            If ris = DialogResult.Cancel Then Exit Sub
            ' The save handler does not use its arguments, so it is called directly. If it stops for
            ' a missing category, the element is kept.
            If ris = DialogResult.Yes Then
                Call BtnSalva_Click(Nothing, Nothing)
                If Not elem.cat Like "*U" Then Exit Sub
            End If
        End If

        ' Selecting the root runs TrvElem_AfterSelect, which hides the panels and clears the grid
        ' before its root check.
        trvElem.SelectedNode = trvElem.Nodes(0)
        trvElem.CollapseAll()
        Call NuovoElem()
    End Sub

    ''' <summary>
    ''' Starts an empty element and unlocks thickness and mass. IDpar is not touched here.
    ''' </summary>
    Private Sub NuovoElem()
        elem = New ClsParete
        txtMassaSup.Text = ""
        txtSpess.Text = ""
        txtMassaSup.ReadOnly = False
        txtSpess.ReadOnly = False
        txtArea.Text = ""
        txtRw.Text = ""
        txtLnw.Text = ""
        LblDeltaRw.Text = ""
        txtDeltaLw.Text = ""
        txtDnew.Text = ""
        txtDescrDett.Text = ""
        txtDescr.Text = ""
        picPar.Image = Nothing


    End Sub

    Private Sub BtnLnw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLnw.Click
        With FrmLnwMassa
            .acu = elem.acu.Clone
            .acu.MassaSup = elem.MassaSup
            .ShowDialog()
            ' The Lnw result is taken back only when it is positive.
            If .acu.Lnw > 0 Then
                elem.acu = .acu.Clone
                txtLnw.Text = elem.acu.Lnw.ToString("0.0")
            End If
        End With
    End Sub
    Private Sub BtnDeltaLw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeltaLw.Click

        With FrmDeltaLw
            .acu = elem.acu.Clone
            .acu.MassaSup = elem.MassaSup
            .ShowDialog()
            ' The result is taken unless the dialog leaves its acu as Nothing. Mass and DeltaLw
            ' then come back together.
            If Not .acu Is Nothing Then
                elem.acu = .acu.Clone
                elem.MassaSup = .acu.MassaSup
                txtMassaSup.Text = elem.MassaSup.ToString
                txtDeltaLw.Text = elem.acu.DeltaLw.ToString("0.0")
            End If
            .Close() : .Dispose()
        End With

    End Sub

    Private Sub BtnDnew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDnew.Click
        ' A zero area would make the logarithm negative infinity.
        If elem.Area(0) = 0 Then
            MsgBox("Inserire l'area del piccolo elemento")
            txtArea.Focus()
            Exit Sub
        End If
        ' Dne is -10·log10(A/10), with Math.Log(x)/Math.Log(10) giving log10. For example, A = 0.1
        ' m² gives -10·log10(0.01) = 20.0, and A = 1 m² gives 10.0.
        elem.acu.Lnw = -10 * Math.Log(elem.Area(0) / 10) / Math.Log(10)
        txtDnew.Text = elem.acu.Lnw.ToString("0.0")
    End Sub

    Private Sub TxtArea_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtArea.Validating
        ' For P elements over 1 m² this only warns. The value is kept because Cancel is never set.
        If elem.cat Like "P*" And elem.Area(0) > 1 Then
            MsgBox("Superficie del piccolo elemento superiore a 1 m².", MsgBoxStyle.Exclamation, "Piccoli elementi")
        End If
    End Sub

    Private Sub TxtDescr_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDescr.KeyUp
        elem.descr = Trim(txtDescr.Text)
    End Sub

    Private Sub TxtDeltaLw_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDeltaLw.KeyPress
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    Private Sub TxtDeltaLw_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDeltaLw.KeyUp
        ' A hand-typed DeltaLw sets TipoDeltaL to 0 along with the value.
        elem.acu.TipoDeltaL = 0
        elem.acu.DeltaLw = Val(VirgPunto(txtDeltaLw.Text))
    End Sub

    Private Sub TxtCerca_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCerca.TextChanged
        ' Each change re-queries the grid with the current category, producer and search text.
        CaricaElementi(elem.Cat, GrdElem, 0, 0, 0, txtCerca.Text, elem.Azienda)
    End Sub

    Private Sub BtnRep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRep.Click
        ' The report is built from the current in-memory element, including unsaved edits.
        FrmRTFrep.CreaDocPar(elem)
        FrmRTFrep.Show()
    End Sub

    Private Sub FrmArchElem_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Rebuilds the producer sub-nodes from connUte on every activation. Any exception ends the
        ' rebuild without a message, keeping the nodes added so far.
        Try
            Dim dt As SQLite.SQLiteCommand = New SQLite.SQLiteCommand("SELECT DISTINCT azienda FROM pareti WHERE cat = 'TPA' AND azienda <> ''", connUte)
            Dim dr As SQLite.SQLiteDataReader = dt.ExecuteReader

            ' The index paths follow the designer tree order (root, Tamponamenti opachi, Pareti,
            ' Pareti aziende ZENVOZO); reordering those nodes breaks this. Clearing first keeps
            ' repeated activations from adding duplicates.
            trvElem.Nodes(0).Nodes(0).Nodes(0).Nodes(2).Nodes.Clear()
            While dr.Read
                Dim trn As New TreeNode(dr("azienda").ToString)
                ' The node name is the category code plus the producer, which TrvElem_AfterSelect
                ' splits at three characters.
                trn.Name = "TPA" & trn.Text
                trvElem.Nodes(0).Nodes(0).Nodes(0).Nodes(2).Nodes.Add(trn)
            End While
            dr.Close()

            ' The same rebuild for TSA producers, whose parent sits at index path 0, 0, 1, 2.
            dt.CommandText = "SELECT DISTINCT azienda FROM pareti WHERE cat = 'TSA' AND azienda <> ''"
            dr = dt.ExecuteReader

            trvElem.Nodes(0).Nodes(0).Nodes(1).Nodes(2).Nodes.Clear()
            While dr.Read
                Dim trn As New TreeNode(dr("azienda").ToString)
                trn.Name = "TSA" & trn.Text
                trvElem.Nodes(0).Nodes(0).Nodes(1).Nodes(2).Nodes.Add(trn)
            End While
            dr.Close()

            dt.CommandText = "SELECT DISTINCT azienda FROM pareti WHERE cat = 'APA' AND azienda <> ''"
            dr = dt.ExecuteReader

            ' Root, Strati addizionali, Contropareti, Contropareti aziende ZENVOZO.
            trvElem.Nodes(0).Nodes(1).Nodes(0).Nodes(1).Nodes.Clear()
            While dr.Read
                Dim trn As New TreeNode(dr("azienda").ToString)
                trn.Name = "APA" & trn.Text
                trvElem.Nodes(0).Nodes(1).Nodes(0).Nodes(1).Nodes.Add(trn)
            End While
            dr.Close()

            dt.CommandText = "SELECT DISTINCT azienda FROM pareti WHERE cat = 'AMA' AND azienda <> ''"
            dr = dt.ExecuteReader

            ' Root, Strati addizionali, Rivestimenti anticalpestio, Anticalpestio aziende ZENVOZO.
            trvElem.Nodes(0).Nodes(1).Nodes(2).Nodes(2).Nodes.Clear()
            While dr.Read
                Dim trn As New TreeNode(dr("azienda").ToString)
                trn.Name = "AMA" & trn.Text
                trvElem.Nodes(0).Nodes(1).Nodes(2).Nodes(2).Nodes.Add(trn)
            End While
            dr.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The dialog gets a clone of the whole element, and its type choice is fixed here with the
    ''' radio buttons hidden.
    ''' </summary>
    Private Sub BtnDeltaRw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeltaRw.Click
        With FrmDeltaRw
            .strAdd = elem.Clone
            .RbtTipoDeltaRwEst.Visible = False
            .RbtTipoDeltaRwInt.Visible = False

            ' AC categories use the external DeltaRw type. All other categories use the internal
            ' one.
            If elem.cat Like "AC*" Then
                .RbtTipoDeltaRwEst.Checked = True
            Else
                .RbtTipoDeltaRwInt.Checked = True
            End If
            .ShowDialog()
            ' When the dialog leaves strAdd set, its clone replaces the whole element, including
            ' the mass.
            If Not .strAdd Is Nothing Then
                elem = .strAdd.Clone
                txtMassaSup.Text = elem.MassaSup.ToString
                LblDeltaRw.Text = elem.acu.DeltaRw.ToString("0.0")
            End If

            .Close() : .Dispose()
        End With

    End Sub
End Class
