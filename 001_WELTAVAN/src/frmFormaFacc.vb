Imports it.zenvozo.base

Public Class frmFormaFacc
    Public facc As New ClsFacciata()


    Sub New()
        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        it.zenvozo.base.ZenvozoForm.ColForm(Me, My.Resources.dalsanix, modCom.ApplCol)
        btnInfo.BackColor = Color.White
    End Sub


    Private Sub btnInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo.Click
        Dim message As String
        message = "La forma si individua su una sezione verticale della facciata in cui le eventuali barriere (parapetti di balcone, etc.) sono indicati solo se a sezione piena." & vbCrLf
        message += "L'assorbimento si riferisce all'indice di valutazione dell'assorbimento sonoro come definito dalla ISO/DIS 11654." & vbCrLf
        message += "La direzione dell'onda sonora incidente si caratterizza mediante l'altezza definita dalla intersezione tra la linea di veduta dalla sorgente ed il piano della facciata."
        MessageBox.Show(message, "Forma di facciata", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Clear() in Activated raises this with nothing selected, hence the count check. The item
    ''' position is used as the form index (0 to 9), so the list order must stay as it is.
    ''' </summary>
    Private Sub lvwFacc_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwFacc.SelectedIndexChanged
        If lvwFacc.SelectedIndices.Count > 0 Then
            facc.IndForma = CByte(lvwFacc.SelectedIndices.Item(0))
            lblDeltaL.Text = facc.DeltaLfs.ToString
        End If
    End Sub

    ''' <summary>
    ''' Both the unchecked and the checked button raise this; only the checked one applies its Tag,
    ''' which must stay "0", "1" or "2" to match Activated.
    ''' </summary>
    Private Sub rbtH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtH2.CheckedChanged, rbtH1.CheckedChanged, rbtH0.CheckedChanged
        Dim rbt As RadioButton = CType(sender, RadioButton)
        If rbt.Checked Then
            facc.IndH = CByte(rbt.Tag)
            lblDeltaL.Text = facc.DeltaLfs.ToString
        End If
    End Sub

    Private Sub rbtAlpha_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtAlpha2.CheckedChanged, rbtAlpha1.CheckedChanged, rbtAlpha0.CheckedChanged
        Dim rbt As RadioButton = CType(sender, RadioButton)
        If rbt.Checked Then
            facc.IndAlpha = CByte(rbt.Tag)
            lblDeltaL.Text = facc.DeltaLfs.ToString
        End If
    End Sub

    ''' <summary>
    ''' Runs on every activation and pushes facc back into the controls; the handlers this triggers
    ''' write the same values back. Shown too: Mono raises no Activated when no window manager
    ''' hands the dialog the focus.
    ''' </summary>
    Private Sub frmFormaFacc_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated, Me.Shown
        lvwFacc.SelectedIndices.Clear()
        lvwFacc.SelectedIndices.Add(facc.IndForma)
        Select Case facc.IndH
            Case 0
                rbtH0.Checked = True
            Case 1
                rbtH1.Checked = True
            Case 2
                rbtH2.Checked = True
        End Select
        Select Case facc.IndAlpha
            Case 0
                rbtAlpha0.Checked = True
            Case 1
                rbtAlpha1.Checked = True
            Case 2
                rbtAlpha2.Checked = True
        End Select
    End Sub

    Private Sub btnAnn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnn.Click
        ' -1 marks the choice as cancelled; Hide keeps the form and facc readable afterwards.
        facc.IndForma = -1
        ' Ends ShowDialog hiding the form, as Hide did; under Mono a Hide leaves the other windows disabled.
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Ends ShowDialog hiding the form, as Hide did; under Mono a Hide leaves the other windows disabled.
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
