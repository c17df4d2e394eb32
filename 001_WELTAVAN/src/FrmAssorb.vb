' Builds a calculation held in the ClsAssorb in assorb from elements picked out of the Alpha
' archive, each added with an area or a count. Choosing a category in cboCat fills grdElem through
' CaricaMat. Clicking a row loads it into elem, and BtnAgg adds elem.Clone to assorb.elemAss.
' Aggiorna then recalculates, redraws picTriv and rebuilds grdStrutt in list order, which the
' delete and edit handlers rely on. Each activation or reshow refreshes the company entries, picks
' assorb from ID and copies it into the controls through Carica.
Imports System.Data.SQLite
Imports it.zenvozo.base

Public Class FrmAssorb

    ''' <summary>
    ''' The calculation every handler reads and writes; activation replaces it, either with
    ''' assorbProprio or with the project's entry.
    ''' </summary>
    Dim assorb As New ClsAssorb
    ''' <summary>The room of the menu Calcoli su singoli elementi (ID 0), kept apart from the project's.</summary>
    Dim assorbProprio As ClsAssorb = assorb
    ''' <summary>
    ''' Index into modEcho.Prog.calcoli(9); 0 selects assorbProprio instead.
    ''' </summary>
    Public ID As Integer
    ''' <summary>
    ''' Category code set by cboCat: "UTE" and "azienda" are read from ZenvozoIO.connUte and
    ''' filtered on the azienda column, the other eight codes from ZenvozoIO.conn and filtered on
    ''' CAT.
    ''' </summary>
    Dim cat As String
    ''' <summary>
    ''' Company name taken from a "Prodotti &lt;name&gt;" combo entry; used only while cat is
    ''' "azienda".
    ''' </summary>
    Dim azienda As String
    ''' <summary>
    ''' Element last loaded from grdElem; Area and Nr are set by the text boxes, and BtnAgg adds
    ''' elem.Clone rather than elem itself.
    ''' </summary>
    Dim elem As New ClsElemAssorb
    ''' <summary>
    ''' Selected grdStrutt row plus one, so 0 means no selection and IDel - 1 indexes
    ''' assorb.elemAss.
    ''' </summary>
    Dim IDel As Integer

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' The report button, which the designer hides, is shown.
        btnRel.Visible = True

        ' Add any initialization after the InitializeComponent() call.

        ZenvozoForm.ColForm(Me, My.Resources.dalsanix, ApplCol)

        MdiParent = FrmMainEcho
        Size = FrmMainEcho.MisuraInt

        'blocco colonne paragrafate
        Dim i As Integer
        ' Columns 1 to 6 hold the six band coefficients; column 0 holds the area or count, the
        ' only column GrdStrutt_CellEndEdit acts on.
        For i = 1 To 6
            grdStrutt.Columns(i).DefaultCellStyle.BackColor = Color.White
        Next

        ' These red notices are shown in place of pnlVerTlim and pnlVerTott when there is no limit
        ' or no time to show.
        lblVerTlim.ForeColor = Color.Red
        lblVerTott.ForeColor = Color.Red

        'grafico
        Dim bm As New Bitmap(pnlLinee.Width, pnlLinee.Height)
        Dim g As Graphics = Graphics.FromImage(bm)

        ' Legend: three 70-pixel lines from x 140 to 210, at y 13, 30 and 47, in black, green and
        ' red.
        Dim x1 As Integer = 140
        Dim x2 As Integer = x1 + 70
        Dim y0 As Integer = 13
        Dim p As New Pen(Color.Black, 2)
        g.DrawLine(p, x1, y0, x2, y0)
        y0 += 17
        p.Color = Color.Green
        g.DrawLine(p, x1, y0, x2, y0)
        y0 += 17
        p.Color = Color.Red
        g.DrawLine(p, x1, y0, x2, y0)

        g.Flush()
        ' The panel gets a clone because bm is disposed two lines below.
        pnlLinee.BackgroundImage = bm.Clone
        g.Dispose()
        bm.Dispose()

    End Sub

    Private Sub CboCat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCat.SelectedIndexChanged

        ' SelectedIndex is -1 when the selected company entry was removed on activation.
        If cboCat.SelectedIndex < 0 Then Exit Sub

        Select Case cboCat.SelectedIndex
            Case 0 : cat = "PAV"
            Case 1 : cat = "SOF"
            Case 2 : cat = "PAR"
            Case 3 : cat = "BUF"
            Case 4 : cat = "RIS"
            Case 5 : cat = "UMA"
            Case 6 : cat = "ARR"
            Case 7 : cat = "VAR"
            Case 8 : cat = "UTE"
            Case Else
                cat = "azienda"
                ' "Prodotti " is 9 characters, so "Prodotti X" gives azienda "X".
                azienda = cboCat.SelectedItem.ToString.Substring(9)

        End Select

        CaricaMat()
        ' Stays disabled until a row of the new list is clicked.
        btnAgg.Enabled = False

    End Sub

    Private Sub CaricaMat()

        Dim comm As New SQLiteCommand
        If cat = "UTE" Or cat = "azienda" Then
            comm.Connection = ZenvozoIO.connUte
            If cat = "azienda" Then
                comm.CommandText = "SELECT * FROM Alpha WHERE azienda = @azienda ORDER BY nr"
                comm.Parameters.AddWithValue("@azienda", azienda)
            Else
                comm.CommandText = "SELECT * FROM Alpha WHERE azienda = 'UTE' ORDER BY nr"
            End If

        Else
            comm.Connection = ZenvozoIO.conn
            ' cat here is one of the eight fixed codes set by cboCat.
            comm.CommandText = "SELECT * FROM Alpha WHERE CAT = '" & cat & "' ORDER BY nr"
        End If

        Dim reader As SQLiteDataReader
        ' First failure: a missing table is created with CreaTabAlpha on connUte; an error naming
        ' azienda drops the filter; the query is then run once more. If that also fails, the
        ' method exits before clearing the grid, so the previous list stays.
        Try
            reader = comm.ExecuteReader
        Catch ex As Exception
            If ex.Message Like "*no such table*" Then CreaTabAlpha(ZenvozoIO.connUte)
            If ex.Message Like "*azienda*" Then comm.CommandText = "SELECT * FROM Alpha ORDER BY nr"
            Try
                reader = comm.ExecuteReader
            Catch
                Exit Sub
            End Try

        End Try

        With grdElem
            .Rows.Clear()
            Dim i As Integer
            Dim r As DataGridViewRow
            While reader.Read
                .Rows.Add()
                r = .Rows(.Rows.Count - 1)
                ' The header keeps nr, which GrdElem_CellClick reads to find the row again.
                r.HeaderCell.Value = reader.Item("nr").ToString
                r.Cells(0).Value = reader.Item("descr")
                For i = 1 To 6
                    If cat = "UTE" Or cat = "azienda" Then
                        ' In the user table the coefficients start at Hz125, one place earlier
                        ' where an older table got azienda appended. Cells 1 to 6 receive the
                        ' 125 Hz to 4 kHz values in both cases.
                        r.Cells(i).Value = reader.Item(reader.GetOrdinal("Hz125") + i - 1)
                    Else
                        ' In the built-in table Hz125 sits at ordinal 5, so cells 1 to 6 take
                        ' ordinals 5 to 10.
                        r.Cells(i).Value = reader.Item(i + 4)
                    End If
                Next
                r = Nothing
            End While
        End With

        reader.Close()

    End Sub


    Private Sub GrdElem_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdElem.CellClick

        ' A header-row click gives RowIndex -1.
        If e.RowIndex < 0 Then Exit Sub

        ' Both panels stay hidden until the element's tipo chooses one.
        pnlArea.Visible = False
        pnlNr.Visible = False

        Dim nr As Integer
        With grdElem
            ' The header string from CaricaMat is converted to Integer here.
            nr = .Rows(e.RowIndex).HeaderCell.Value
        End With

        'carica elemento da db
        Dim comm As New SQLiteCommand
        Dim sql As String

        ' Same source choice as CaricaMat, with nr added to the filter.
        If cat = "UTE" Or cat = "azienda" Then
            comm.Connection = ZenvozoIO.connUte
            If cat = "UTE" Then
                sql = "SELECT * FROM alpha WHERE azienda = 'UTE' AND nr = " & nr
            Else
                sql = "SELECT * FROM alpha WHERE azienda = @azienda AND nr = " & nr
                comm.Parameters.AddWithValue("@azienda", azienda)
            End If
        Else
            comm.Connection = ZenvozoIO.conn
            sql = "SELECT * FROM alpha WHERE CAT = '" & cat & "' AND nr = " & nr
        End If
        comm.CommandText = sql

        Dim reader As SQLiteDataReader
        Try
            reader = comm.ExecuteReader
        Catch ex As Exception
            ' Fallback for a table without the azienda or CAT column: only nr is matched.
            comm.CommandText = "SELECT * FROM alpha WHERE nr = " & nr
            reader = comm.ExecuteReader
        End Try

        ' A row deleted from the archive since the list was read is not found: nothing is loaded.
        If Not reader.Read() Then
            reader.Close()
            Exit Sub
        End If

        ' Area and Nr are not touched, so a value still typed for the previous element can enable
        ' btnAgg below straight away.
        With elem
            .descr = reader.Item("descr").ToString
            .Tipo = CByte(reader.Item("tipo"))
            .Aass(0) = reader.Item("Hz125")
            .Aass(1) = reader.Item("Hz250")
            .Aass(2) = reader.Item("Hz500")
            .Aass(3) = reader.Item("kHz1")
            .Aass(4) = reader.Item("kHz2")
            .Aass(5) = reader.Item("kHz4")
        End With

        reader.Close()

        elem.Grafico(picAlpha, "", 0, 0)
        btnAgg.Enabled = False

        ' Tipo 1 elements are counted (pnlNr), the others are measured by area, as in Aggiorna.
        If elem.Tipo = 1 Then
            pnlNr.Visible = True
            If elem.Nr > 0 Then btnAgg.Enabled = True

        Else
            pnlArea.Visible = True
            If elem.Area > 0 Then btnAgg.Enabled = True
        End If

    End Sub


    Private Sub TxtArea_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtArea.KeyPress
        e.KeyChar = ZenvozoUtil.Reali(e.KeyChar)
    End Sub

    Private Sub TxtArea_TextChanged(sender As Object, e As EventArgs) Handles txtArea.TextChanged
        ' An element carries either an area or a count, so typing one empties the other box; the
        ' other box emptied in turn leaves this one as typed.
        If txtArea.Text <> "" Then txtNr.Text = ""
        ' Val reads only "." as decimal point and stops at any other character, so "2,5" left
        ' unconverted would give 2.
        elem.Area = Val(ZenvozoUtil.VirgPunto(txtArea.Text))
        If elem.Area > 0 Then btnAgg.Enabled = True Else btnAgg.Enabled = False
    End Sub

    Private Sub BtnAgg_Click(sender As Object, e As EventArgs) Handles btnAgg.Click

        Dim s As ClsElemAssorb = elem.Clone
        assorb.elemAss.Add(s)
        Aggiorna()

    End Sub

    ''' <summary>
    ''' IndiceRif 0 means no limit: the label takes the neutral colour and the red notice replaces
    ''' the limit panel. Otherwise green if Indice is within the limit, red if above; e.g. Indice
    ''' 0.8 against IndiceRif 0.6 is red.
    ''' </summary>
    Private Sub Confr()
        If assorb.IndiceRif = 0 Then
            lblTrivM.BackColor = ApplCol.colDett
            pnlVerTlim.Visible = False
            lblVerTlim.Visible = True
        Else
            If assorb.Indice <= assorb.IndiceRif Then
                lblTrivM.BackColor = Color.LawnGreen
            Else
                lblTrivM.BackColor = Color.Red
            End If
            pnlVerTlim.Visible = True
            lblVerTlim.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Recalculates assorb and redraws everything that depends on elemAss.
    ''' </summary>
    Private Sub Aggiorna()
        assorb.CalcIndice()
        assorb.Grafico(picTriv, "", 0, 0)
        lblTrivM.Text = Format(assorb.Indice, "0.0")


        '--------grid strutture-----------
        Confr()
        Dim righ As DataGridViewRowCollection = grdStrutt.Rows
        Try
            righ.Clear()
        Catch ex As Exception

        End Try
        ' Rows.Add(count) throws for a count below 1, hence the guard for an empty list.
        If assorb.elemAss.Count > 0 Then righ.Add(assorb.elemAss.Count)

        Dim s As ClsElemAssorb
        Dim r As DataGridViewRow
        Dim i As Integer
        For Each s In assorb.elemAss
            ' Row i matches elemAss(i), which BtnElim_Click and GrdStrutt_CellEndEdit rely on.
            r = righ.Item(i)
            r.HeaderCell.Value = s.descr
            If s.Tipo = 0 Then
                r.Cells(0).Value = s.Area
            Else
                r.Cells(0).Value = s.Nr
            End If

            Dim t As Integer
            For t = 1 To 6
                r.Cells(t).Value = s.Aass(t - 1)
            Next
            r = Nothing
            i += 1
        Next

        righ = Nothing

        lblAreaTot.Text = assorb.AreaTot.ToString

    End Sub

    Private Sub Carica()

        ' Setting the text fires TxtDescr_TextChanged and TxtVol_TextChanged, which write the
        ' values back into assorb and refresh the time panel.
        txtDescr.Text = assorb.descr
        txtVol.Text = assorb.Vol.ToString

        Select Case assorb.Tipo

            ' Tipo 0, 1 and 2 map to these buttons; their Tag values must match, since
            ' RbtAmb_CheckedChanged stores Tag back into Tipo.
            Case 0 : rbtAmbAltro.Checked = True
            Case 1 : rbtAmbParl.Checked = True
            Case 2 : rbtAmbSport.Checked = True

        End Select

        ' DestUso 5 selects the school button and its sub-options.
        If assorb.DestUso = 5 Then
            rbtDestUsoScuola.Checked = True

            Select Case assorb.TipoScuola
                Case 0 : rbtScuolaAltro.Checked = True
                Case 1 : rbtScuolaAule.Checked = True
                Case 2 : rbtScuolaPalestre.Checked = True
            End Select
        Else
            rbtDestUsoAltro.Checked = True

        End If

        Aggiorna()

    End Sub

    Private Sub TxtVol_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtVol.KeyPress
        e.KeyChar = ZenvozoUtil.Reali(e.KeyChar)

    End Sub

    Private Sub TxtVol_TextChanged(sender As Object, e As EventArgs) Handles txtVol.TextChanged
        assorb.Vol = Val(ZenvozoUtil.VirgPunto(txtVol.Text))

        ' Tott at or below 0 hides the panel and shows the red notice instead.
        If assorb.Tott > 0 Then
            pnlVerTott.Visible = True
            lblTott.Text = Format(assorb.Tott, "0.00")
            lblTmax.Text = Format(assorb.Tmax, "0.00")
            lblVerTott.Visible = False

        Else
            pnlVerTott.Visible = False
            lblVerTott.Visible = True
        End If

        assorb.Grafico(picTriv, "", 0, 0)
        lblTrivM.Text = Format(assorb.Indice, "0.0")

    End Sub


    Private Sub RbtAmb_CheckedChanged(sender As Object, e As EventArgs) Handles rbtAmbParl.CheckedChanged, rbtAmbAltro.CheckedChanged, rbtAmbSport.CheckedChanged

        Dim r = DirectCast(sender, RadioButton)
        ' The button being unchecked also raises this event; only the newly checked one is
        ' handled.
        If Not r.Checked Then Exit Sub

        assorb.Tipo = r.Tag
        If assorb.Tott > 0 Then
            pnlVerTott.Visible = True
            lblTott.Text = Format(assorb.Tott, "0.00")
            lblTmax.Text = Format(assorb.Tmax, "0.00")
            lblVerTott.Visible = False

        Else
            pnlVerTott.Visible = False
            lblVerTott.Visible = True
        End If

        assorb.Grafico(picTriv, "", 0, 0)

    End Sub

    Private Sub GrdStrutt_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdStrutt.CellClick
        ' A header click gives RowIndex -1, so IDel becomes 0 and delete is disabled.
        IDel = e.RowIndex + 1
        If IDel > 0 Then btnElim.Enabled = True Else btnElim.Enabled = False

    End Sub

    Private Sub BtnElim_Click(sender As Object, e As EventArgs) Handles btnElim.Click

        If IDel = 0 Then
            MessageBox.Show("Selezionare l'elemento da eliminare")
            Exit Sub
        End If

        Dim e1 As ClsElemAssorb = assorb.elemAss.Item(IDel - 1)
        Dim rispo As Windows.Forms.DialogResult
        rispo = MessageBox.Show("Eliminare " & e1.descr & "?", "Elimina", MessageBoxButtons.YesNo)
        If rispo = Windows.Forms.DialogResult.Yes Then
            ' Removing by the same index keeps list and grid aligned once Aggiorna rebuilds the
            ' rows.
            assorb.elemAss.RemoveAt(IDel - 1)
            IDel = 0
            btnElim.Enabled = False
            Aggiorna()
        End If

    End Sub

    Private Sub BtnAnn_Click(sender As Object, e As EventArgs)
        If assorb.elementi.Count > 0 Then
            Dim r As Windows.Forms.DialogResult = MessageBox.Show("I dati non salvati verranno eliminati. Continuare?", "Nuovo", MessageBoxButtons.YesNo)
            If r = Windows.Forms.DialogResult.No Then Exit Sub
        End If

        assorb = New ClsAssorb
        Carica()

    End Sub

    Private Sub TxtDescr_TextChanged(sender As Object, e As EventArgs) Handles txtDescr.TextChanged
        assorb.descr = Trim(txtDescr.Text)
    End Sub

    ''' <summary>
    ''' Mono raises no Activated when an MDI child that was hidden (PulisciForm, a detail form's OK)
    ''' is shown again, so showing it reloads it as activating does.
    ''' </summary>
    Private Sub FrmAssorb_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Visible Then FrmT60_Activated(sender, e)
    End Sub
    Private Sub FrmT60_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Company names come from the user archive on connUte.
        Dim oCmd As New SQLiteCommand("SELECT DISTINCT azienda FROM alpha", ZenvozoIO.connUte)
        Dim oReader As SQLiteDataReader

        Try
            oReader = oCmd.ExecuteReader()

            With cboCat
                Dim aziend As String
                ' The first nine entries are the fixed categories; older company entries are
                ' removed from the end so indices stay valid, e.g. 12 items remove indices 11, 10
                ' and 9.
                If .Items.Count > 9 Then
                    Dim c = .Items.Count
                    Dim i As Integer
                    For i = c To 10 Step -1
                        .Items.RemoveAt(i - 1)
                    Next
                End If
                While oReader.Read()
                    Try
                        aziend = oReader.Item(0).ToString
                        ' "UTE" rows are already covered by the fixed entry at index 8.
                        If Not aziend Like "UTE" Then .Items.Add("Prodotti " & aziend)
                    Catch ex As Exception

                    End Try
                End While
            End With

            oReader.Close()

        Catch ex As Exception

        End Try

        ' ID 0 means the form's own calculation, never the project's one shown last. Otherwise the
        ' stored calculation replaces assorb on every activation.
        If ID = 0 Then
            assorb = assorbProprio
        Else
            ' The project's stored calculation is edited in place, so changes made here show in
            ' the project.
            assorb = CType(modEcho.Prog.calcoli(9)(ID), ClsAssorb)
        End If
        Carica()

    End Sub

    Private Sub TxtNr_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNr.KeyPress
        e.KeyChar = ZenvozoUtil.Interi(e.KeyChar)

    End Sub

    Private Sub TxtNr_TextChanged(sender As Object, e As EventArgs) Handles txtNr.TextChanged
        ' Mirrors TxtArea_TextChanged: a count empties the area box.
        If txtNr.Text <> "" Then txtArea.Text = ""

        If txtNr.Text = "" Then
            elem.Nr = 0
        Else
            Dim n As Integer
            ' TryParse fails on overflow, so "99999999999" gives Nr 0 and disables btnAgg.
            If Integer.TryParse(txtNr.Text, n) Then elem.Nr = n Else elem.Nr = 0
        End If
        If elem.Nr > 0 Then btnAgg.Enabled = True Else btnAgg.Enabled = False
    End Sub

    Private Sub BtnUte_Click(sender As Object, e As EventArgs) Handles btnUte.Click
        ' m_frmAssUte is the field behind the My.Forms default instance; closing and disposing it
        ' makes frmAssUte build a new form for ShowDialog.
        If My.Forms.m_frmAssUte IsNot Nothing Then
            frmAssUte.Close()
            frmAssUte.Dispose()
        End If

        frmAssUte.ShowDialog()

    End Sub

    Private Sub RbtDestUso_CheckedChanged(sender As Object, e As EventArgs) Handles rbtDestUsoScuola.CheckedChanged, rbtDestUsoAltro.CheckedChanged
        Dim r = DirectCast(sender, RadioButton)
        If Not r.Checked Then Exit Sub

        assorb.DestUso = r.Tag
        ' DestUso 5 is the school choice whose type options sit in pnlScuola.
        If assorb.DestUso = 5 Then pnlScuola.Visible = True Else pnlScuola.Visible = False
        Confr()
    End Sub


    Private Sub RbtScuola_CheckedChanged(sender As Object, e As EventArgs) Handles rbtScuolaAltro.CheckedChanged, rbtScuolaAule.CheckedChanged, rbtScuolaPalestre.CheckedChanged
        Dim r = DirectCast(sender, RadioButton)
        If Not r.Checked Then Exit Sub

        assorb.TipoScuola = r.Tag
        ' IndiceRif 0 is shown as "-", matching Confr's no-limit case.
        If assorb.IndiceRif > 0 Then lblTlim.Text = assorb.IndiceRif.ToString Else lblTlim.Text = "-"
        Confr()
    End Sub

    Private Sub BtnRel_Click(sender As Object, e As EventArgs) Handles btnRel.Click

        ' The report is built from the calculation currently in assorb.
        FrmRTFrep.CreaDocAss(assorb)
        FrmRTFrep.ShowDialog()

    End Sub

    Private Sub BtnAnn_Click_1(sender As Object, e As EventArgs)
        assorb.descr = ""
        Me.Hide()
    End Sub

    Private Sub BtnProg_Click(sender As Object, e As EventArgs)
        Me.Hide()
    End Sub

    Private Sub FrmAssorb_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub GrdStrutt_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles grdStrutt.CellEndEdit

        ' Only column 0, area or count, can change the element; the coefficient columns are
        ' ignored.
        If e.ColumnIndex <> 0 Then Exit Sub

        If e.RowIndex < 0 Or e.RowIndex >= grdStrutt.Rows.Count Then Exit Sub
        Dim s As ClsElemAssorb = assorb.elemAss(e.RowIndex)
        Dim c As DataGridViewCell = grdStrutt.Rows(e.RowIndex).Cells(e.ColumnIndex)

        ZenvozoForm.ValCella(c.Value, s.Tipo, 1000000, 0)

        If s.Tipo = 0 Then
            ' Tipo 0 elements take the cell as an area, read with the same decimal-point handling
            ' as txtArea; the others take it as Nr.
            s.Area = Val(ZenvozoUtil.VirgPunto(grdStrutt.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString))
        Else
            s.Nr = grdStrutt.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString
        End If

        ' After the grid has ended the edit: Aggiorna clears its rows.
        BeginInvoke(New MethodInvoker(AddressOf Aggiorna))

    End Sub

End Class
