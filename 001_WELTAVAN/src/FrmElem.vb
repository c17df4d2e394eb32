' A modal dialog for picking a building element by category, then reading its acoustic figures and
' area. When activated it rebuilds the manufacturer subnodes of three category trees from connUte
' and shows one tree, chosen by tipoCalc. Selecting a tree node resets the detail panel and fills
' GrdElem through CaricaElementi; entering a grid row loads that element into the shared elem
' through ApriParete. The area and inner-wall Rw boxes write straight into elem. Insert and Cancel
' only set DialogResult, and Cancel also empties elem.cat, so elem holds whatever the dialog last
' left in it.
Imports it.zenvozo.base

Public Class FrmElem
    ''' <summary>
    ''' One ClsParete is reused for every selection and changed in place by all handlers, so values
    ''' from an earlier row stay in it unless a handler overwrites them.
    ''' </summary>
    Public elem As New ClsParete(Nothing)
    ''' <summary>
    ''' Selects the mode. 2 and 3 show trvElemDiv, offer the double-wall option and hide the area
    ''' panel; 10 shows trvPar and hides both the Rw and area panels; any other value shows
    ''' trvElemFacc. Only mode 1 lets the area text alone enable Insert, and only mode 3 passes 0
    ''' instead of 1 to CaricaElementi.
    ''' </summary>
    Public tipoCalc As Integer
    Private Sub TrvElem_AfterSelect(sender As Object, e As EventArgs) Handles trvElemFacc.AfterSelect, trvElemDiv.AfterSelect, trvPar.AfterSelect
        Dim trvelem As TreeView = CType(sender, TreeView)
        elem.cat = trvelem.SelectedNode.Name
        elem.cat = trvelem.SelectedNode.Name
        elem.azienda = ""
        ' Manufacturer nodes are named with a three-letter category plus the manufacturer, so a
        ' node named "TPAXyz" gives cat "TPA" and azienda "Xyz"; plain category nodes leave
        ' azienda empty.
        If elem.cat.Length > 3 Then
            elem.azienda = elem.cat.Substring(3)
            elem.cat = elem.cat.Substring(0, 3)
        End If

        grpParDoppia.Visible = False
        ' The inner-wall flag is cleared on every selection, and the double-wall group is shown
        ' only for TPD or TPU in modes 2 and 3.
        elem.acu.bRwInt = False
        If elem.cat = "TPD" Or elem.cat = "TPU" Then
            If tipoCalc = 2 Or tipoCalc = 3 Then
                grpParDoppia.Visible = True
                chkParEst.Checked = False

            End If

        End If

        txtCerca.Text = ""
        If tipoCalc = 3 Then
            CaricaElementi(elem.cat, GrdElem, 0, 0, 0, "", elem.azienda)
        Else
            CaricaElementi(elem.cat, GrdElem, 0, 0, 1, "", elem.azienda)
        End If
        elem.acu.Rw = 0
        picPar.Image = Nothing
        txtDescrPar.Text = ""
        ' Emptying the area box fires TxtArea_TextChanged, which recomputes Area(0) from the new
        ' text.
        txtArea.Text = ""
        btnIns.Enabled = False
        ' The label follows the figure CaricaParete shows: Dnew for P categories, Rs for G, Rw for
        ' the rest.
        If elem.cat Like "P*" Then
            lblRwDnew.Text = "Dnew"
        ElseIf elem.cat Like "G*" Then
            lblRwDnew.Text = "Rs"
        Else
            lblRwDnew.Text = "Rw"
        End If

        ' G categories are measured by length in metres instead of by area.
        If elem.cat Like "G*" Then
            LblArea.Text = "Lunghezza"
            LblM2.Text = "m"
        Else
            LblArea.Text = "Area"
            LblM2.Text = "m²"
        End If

        ' A categories and mode 10 hide both the Rw and area panels.
        If elem.cat Like "A*" Or tipoCalc = 10 Then
            PnlRw.Visible = False
            PnlArea.Visible = False
        Else
            PnlRw.Visible = True
            If tipoCalc = 2 Or tipoCalc = 3 Then
                PnlArea.Visible = False
            Else
                PnlArea.Visible = True
            End If

        End If
    End Sub
    Private Sub GrdElem_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles GrdElem.RowEnter
        If e.RowIndex < 0 Then Exit Sub
        ' The row header value is the key passed to ApriParete, and a value of 0 is treated as no
        ' element.
        If GrdElem.Rows(e.RowIndex).HeaderCell.Value = 0 Then Exit Sub
        ' Above mode 1, a valid row is enough to allow Insert; in mode 1 CaricaParete enables it
        ' only once Area(0) is above 0.
        If tipoCalc > 1 Then btnIns.Enabled = True
        Dim cn As New SQLite.SQLiteConnection

        ' Categories ending in U or A are read from connUte, the same connection the Activated
        ' handler queries for manufacturer categories; all others come from conn.
        If elem.cat Like "*U" Or elem.cat Like "*A" Then
            cn = connUte
        Else
            cn = conn
        End If

        ApriParete(elem, GrdElem.Rows(e.RowIndex).HeaderCell.Value, cn, elem.cat, "pareti", Nothing)
        CaricaParete()
    End Sub
    Private Sub CaricaParete()
        ' P categories show Lnw with two decimals, and the rest show Rw with one.
        If elem.cat Like "P*" Then
            lblRw.Text = Format(elem.acu.Lnw, "0.00")
        Else
            lblRw.Text = Format(elem.acu.Rw, "0.0")
        End If

        ' Only these exact categories copy Area(0) back into the text box, which fires
        ' TxtArea_TextChanged again with the same value.
        If elem.cat = "SU" Or elem.cat = "PU" Or elem.cat = "SE" Or elem.cat = "PE" Or elem.cat = "GU" Then
            txtArea.Text = elem.Area(0).ToString
        End If
        MostraImg(elem, picPar, "")
        If picPar.Image Is Nothing Then
            picPar.Visible = False
        Else
            picPar.Visible = True
        End If

        txtDescrPar.Text = elem.descr
        ' A loaded element with a positive area enables Insert in every mode.
        If elem.Area(0) > 0 Then btnIns.Enabled = True
    End Sub

    Private Sub TxtArea_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtArea.KeyPress
        e.KeyChar = Reali(e.KeyChar)
    End Sub
    Private Sub TxtArea_TextChanged(sender As Object, e As EventArgs) Handles txtArea.TextChanged
        ' VirgPunto runs before Val because Val takes only a point as the decimal separator and
        ' stops at a comma, so "12,5" would give 12.
        elem.Area(0) = Val(VirgPunto(txtArea.Text))
        If tipoCalc = 1 Then
            If elem.Area(0) = 0 Then
                btnIns.Enabled = False
            Else
                btnIns.Enabled = True
            End If

        End If

    End Sub
    Private Sub BtnAnn_Click(sender As Object, e As EventArgs) Handles btnAnn.Click
        ' An empty cat is how a cancelled choice shows in elem.
        elem.cat = ""
        ' Ends ShowDialog hiding the form, as Hide did; under Mono a Hide leaves the other windows disabled.
        Me.DialogResult = DialogResult.Cancel
    End Sub
    Private Sub BtnIns_Click(sender As Object, e As EventArgs) Handles btnIns.Click
        ' With the double-wall option ticked, an inner Rw of 0, from an empty or unparsable box,
        ' blocks Insert.
        If elem.acu.bRwInt And elem.acu.RwInt = 0 Then
            MessageBox.Show("Inserire Rw della parete interna")
            txtRwInt.Focus()
            Exit Sub
        End If
        ' Ends ShowDialog hiding the form, as Hide did; under Mono a Hide leaves the other windows disabled.
        Me.DialogResult = DialogResult.OK
    End Sub
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        ColForm(Me, My.Resources.dalsanix, ApplCol)
    End Sub
    ''' <summary>Shown too: Mono raises no Activated when no window manager hands the dialog the focus.</summary>
    Private Sub FrmElem_Activated(sender As Object, e As EventArgs) Handles Me.Activated, Me.Shown
        Try
            ' aggiorna fonti trasmissione aeroportate
            Dim comm As New SQLite.SQLiteCommand("SELECT DISTINCT azienda FROM pareti WHERE cat = 'TPA' AND azienda <> ''", connUte)
            ' This runs on both Activated and Shown, so each manufacturer list is cleared before
            ' it is filled again to avoid duplicate nodes.
            Dim r As SQLite.SQLiteDataReader = comm.ExecuteReader
            Dim azi As TreeNode

            ' The index path must match the designer tree order: root, "Tamponamenti opachi",
            ' "Pareti", then the third child "Pareti aziende ZENVOZO". Reordering the nodes in the
            ' designer breaks this path in all three trees.
            trvElemDiv.Nodes(0).Nodes(0).Nodes(0).Nodes(2).Nodes.Clear()
            trvElemFacc.Nodes(0).Nodes(0).Nodes(0).Nodes(2).Nodes.Clear()
            trvPar.Nodes(0).Nodes(0).Nodes(0).Nodes(2).Nodes.Clear()
            While r.Read
                azi = New TreeNode(r("azienda").ToString)
                azi.Name = "TPA" & azi.Text
                ' A TreeNode can belong to only one tree, so each tree gets its own clone.
                trvElemDiv.Nodes(0).Nodes(0).Nodes(0).Nodes(2).Nodes.Add(azi.Clone)
                trvElemFacc.Nodes(0).Nodes(0).Nodes(0).Nodes(2).Nodes.Add(azi.Clone)
                trvPar.Nodes(0).Nodes(0).Nodes(0).Nodes(2).Nodes.Add(azi.Clone)
            End While
            r.Close()

            ' aggiorna solai aziende
            comm.CommandText = "SELECT DISTINCT azienda FROM pareti WHERE cat = 'TSA' AND azienda <> ''"
            r = comm.ExecuteReader
            ' This path leads to "Solai", then "Solai aziende ZENVOZO".
            trvElemDiv.Nodes(0).Nodes(0).Nodes(1).Nodes(2).Nodes.Clear()
            trvElemFacc.Nodes(0).Nodes(0).Nodes(1).Nodes(2).Nodes.Clear()
            trvPar.Nodes(0).Nodes(0).Nodes(1).Nodes(2).Nodes.Clear()
            While r.Read
                azi = New TreeNode(r("azienda").ToString)
                azi.Name = "TSA" & azi.Text
                trvElemDiv.Nodes(0).Nodes(0).Nodes(1).Nodes(2).Nodes.Add(azi.Clone)
                trvElemFacc.Nodes(0).Nodes(0).Nodes(1).Nodes(2).Nodes.Add(azi.Clone)
                trvPar.Nodes(0).Nodes(0).Nodes(1).Nodes(2).Nodes.Add(azi.Clone)
            End While
            r.Close()

            ' aggiorna contropareti aziende
            comm.CommandText = "SELECT DISTINCT azienda FROM pareti WHERE cat = 'APA' AND azienda <> ''"
            r = comm.ExecuteReader
            Dim aziAdd As TreeNode

            ' Only trvElemDiv has "Strati addizionali". The path is "Contropareti", then
            ' "Contropareti aziende ZENVOZO".
            trvElemDiv.Nodes(0).Nodes(1).Nodes(0).Nodes(1).Nodes.Clear()
            While r.Read
                aziAdd = New TreeNode(r("azienda").ToString)
                aziAdd.Name = "APA" & aziAdd.Text
                trvElemDiv.Nodes(0).Nodes(1).Nodes(0).Nodes(1).Nodes.Add(aziAdd.Clone)
            End While
            r.Close()

            ' aggiorna anticalpestio aziende
            comm.CommandText = "SELECT DISTINCT azienda FROM pareti WHERE cat = 'AMA' AND azienda <> ''"
            r = comm.ExecuteReader

            ' This path leads to "Rivestimenti anticalpestio", then "Anticalpestio aziende ZENVOZO".
            trvElemDiv.Nodes(0).Nodes(1).Nodes(2).Nodes(2).Nodes.Clear()
            While r.Read
                aziAdd = New TreeNode(r("azienda").ToString)
                aziAdd.Name = "AMA" & aziAdd.Text
                trvElemDiv.Nodes(0).Nodes(1).Nodes(2).Nodes(2).Nodes.Add(aziAdd.Clone)
            End While
            r.Close()

        Catch ex As Exception

        End Try


        ' Exactly one of the three trees is made visible, and it is expanded in full.
        Select Case tipoCalc
            Case 2, 3
                trvElemDiv.Visible = True
                trvElemDiv.ExpandAll()
            Case 10
                trvPar.Visible = True
                trvPar.ExpandAll()
            Case Else
                trvElemFacc.Visible = True
                trvElemFacc.ExpandAll()
        End Select

    End Sub

    Private Sub GrdElem_SizeChanged(sender As Object, e As EventArgs) Handles GrdElem.SizeChanged
        With GrdElem
            If .Columns(0).Visible Then
                ' Column 1 takes the width left over after the row headers and the fixed 120 and
                ' 30 columns, plus 70 when column 0 is shown. For example, a width of 600 with 40
                ' for the headers gives 600-40-70-120-30 = 340.
                .Columns(1).Width = .Width - .RowHeadersWidth - 70 - 120 - 30
            Else
                .Columns(1).Width = .Width - .RowHeadersWidth - 120 - 30
            End If
        End With
    End Sub

    Private Sub ChkParEst_CheckedChanged(sender As Object, e As EventArgs) Handles chkParEst.CheckedChanged
        ' The panel and elem.acu.bRwInt follow the checkbox, and BtnIns_Click reads that flag.
        pnlRwInt.Visible = chkParEst.Checked
        elem.acu.bRwInt = chkParEst.Checked
    End Sub

    Private Sub BtnInfo_Click(sender As Object, e As EventArgs) Handles btnInfo.Click
        frmInfoRw.ShowDialog()
    End Sub

    Private Sub TxtRwInt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRwInt.KeyPress
        e.KeyChar = Reali(e.KeyChar)
    End Sub
    Private Sub TxtRwInt_TextChanged(sender As Object, e As EventArgs) Handles txtRwInt.TextChanged
        ' The inner-wall Rw is parsed the same way as the area.
        elem.acu.RwInt = Val(VirgPunto(txtRwInt.Text))
    End Sub

    Private Sub TxtCerca_TextChanged(sender As Object, e As EventArgs) Handles txtCerca.TextChanged
        ' Searching repeats the reload made on node selection with the typed text as filter,
        ' keeping the same category, manufacturer and mode argument.
        If tipoCalc = 3 Then
            CaricaElementi(elem.cat, GrdElem, 0, 0, 0, txtCerca.Text, elem.azienda)
        Else
            CaricaElementi(elem.cat, GrdElem, 0, 0, 1, txtCerca.Text, elem.azienda)
        End If

    End Sub

    Private Sub GrdElem_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdElem.CellContentClick

    End Sub
    Private Sub FrmElem_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
