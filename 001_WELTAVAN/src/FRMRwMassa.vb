' Lets the user pick a calculation formula for the ClsAcu held in acu, and shows acu.Rw with one
' decimal in lblRw. Three family buttons each show a group of formula buttons. Those buttons set
' acu.FormRw, mostly from their Tag, and the "other" family opens a second level of groups. When a
' formula is chosen, acu.MassaSup is checked against acu.Mmin and acu.Mmax. Declining the prompt
' unchecks the button and puts FormRw back to 0. The mass and thickness boxes write acu directly
' and refresh the label on each change. OK and Cancel end the modal dialog through DialogResult.
Imports it.zenvozo.base
Public Class FrmRwMassa
    ''' <summary>
    ''' True until Load runs, so the CheckedChanged handlers that test it ignore the events raised
    ''' while InitializeComponent applies the designer's checked states. The TextChanged handlers
    ''' and RbtSolai_CheckedChanged do not test it.
    ''' </summary>
    Private bLoading As Boolean = True
    ''' <summary>
    ''' Public so the code that shows the form can reach it. Every handler here reads or writes it,
    ''' and it already exists when InitializeComponent runs.
    ''' </summary>
    Public acu As New ClsAcu
    Private Sub FrmRw_Activated(sender As Object, e As EventArgs) Handles Me.Activated, Me.Shown
        ' Activated fires on every activation, including when a message box closes, so these
        ' fields are rewritten from acu each time. When this text changes, TxtMassa_TextChanged
        ' parses the one-decimal text back into MassaSup, so the unrounded mass is put back after it.
        Dim m As Double = acu.MassaSup
        Me.TxtMassa.Text = acu.MassaSup.ToString("0.0")
        acu.MassaSup = m
        Me.lblRw.Text = acu.Rw.ToString("0.0")
    End Sub

    Private Sub FrmRw_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Load comes before the first Activated and Shown, so the handlers are live by the time
        ' those write into the controls.
        bLoading = False
    End Sub

    Public Sub New()
        InitializeComponent()
        ZenvozoForm.ColForm(Me, My.Resources.dalsanix, ApplCol)
    End Sub


    ''' <summary>
    ''' Tags 0, 1 and 2 on the three buttons pick the UNI, other and 12354 groups. Each change first
    ''' hides every group and clears FormRw and the label, so a family switch does not carry over
    ''' the previous family's formula.
    ''' </summary>
    Private Sub RbtForm_CheckedChanged(sender As Object, e As EventArgs) Handles rbtFormAltre.CheckedChanged, rbtFormUNI.CheckedChanged, RbtForm12354.CheckedChanged
        If bLoading Then Return

        Dim rbt As RadioButton = sender
        ' Unchecking also raises this event, so only the newly checked button goes on.
        If rbt.Checked = True Then

            Me.grpUNI.Visible = False
            Me.grpAltre.Visible = False
            Me.grpMono.Visible = False
            Me.grpDoppie.Visible = False
            Me.grpGesso.Visible = False

            Me.picGesso.Visible = False
            Me.grpSolai.Visible = False

            Me.Grp12354.Visible = False
            Me.lblRw.Text = ""
            acu.FormRw = 0

            Select Case CInt(rbt.Tag)
                Case 0
                    Me.grpUNI.Visible = True
                    ' A button that was already checked raises no CheckedChanged when its group is
                    ' shown again, so its handler is run here, as in the other groups, to set FormRw
                    ' and the result.
                    For Each ctrl As Control In Me.grpUNI.Controls
                        If ctrl.GetType.Name = "RadioButton" Then
                            If CType(ctrl, RadioButton).Checked Then
                                RbtUNI_CheckedChanged((ctrl), Nothing)
                            End If
                        End If
                    Next
                Case 1
                    Me.grpAltre.Visible = True
                    For Each ctrl As Control In Me.grpAltre.Controls
                        If CType(ctrl, RadioButton).Checked Then RbtAltre_CheckedChanged((ctrl), Nothing)
                    Next
                Case 2
                    Me.Grp12354.Visible = True
                    For Each ctrl As Control In Me.Grp12354.Controls
                        ' The 12354 group's buttons go through the mono handler, which takes
                        ' FormRw from their Tag and applies the same mass limits.
                        If CType(ctrl, RadioButton).Checked Then RbtMono_CheckedChanged((ctrl), Nothing)
                    Next
            End Select

        End If


    End Sub

    ''' <summary>
    ''' FormRw is the button's Tag plus one when chkUNI is checked; for example, a Tag of N with the
    ''' box checked gives N+1. Only the lower limit Mmin is tested here, and it is read after FormRw
    ''' is set.
    ''' </summary>
    Private Sub RbtUNI_CheckedChanged(sender As Object, e As EventArgs) Handles rbtUNI80.CheckedChanged, rbtUNI150.CheckedChanged
        If bLoading Then Return
        Dim rbt As RadioButton = sender

        If rbt.Checked = True Then
            With acu
                .FormRw = rbt.Tag
                If Me.chkUNI.Checked Then
                    .FormRw += 1
                End If

                If .MassaSup < .Mmin Then
                    Dim DlR As DialogResult
                    DlR = MessageBox.Show("m'= " & .MassaSup & ". " & "Formula valida per strutture di base monolitiche aventi massa m' > " & .Mmin & "." & Chr(13) & Chr(10) & "Continuare?", "Formula non valida", MessageBoxButtons.YesNo)
                    If DlR = Windows.Forms.DialogResult.No Then
                        ' Unchecking raises this handler again, but with Checked False it does
                        ' nothing. Resetting FormRw and the label leaves the group with no formula
                        ' chosen.
                        rbt.Checked = False
                        .FormRw = 0
                        Me.lblRw.Text = ""
                        Return
                    End If
                End If
                Me.lblRw.Text = .Rw.ToString("0.0")
            End With
        End If
    End Sub

    Private Sub ChkUNI_CheckedChanged(sender As Object, e As EventArgs) Handles chkUNI.CheckedChanged
        If bLoading Then Return

        With acu
            ' Sets the code from the checked UNI button, plus one for the -2 dB variant. The checkbox
            ' can only be reached while the UNI group is shown.
            If Me.rbtUNI80.Checked Then
                .FormRw = Me.rbtUNI80.Tag
            ElseIf Me.rbtUNI150.Checked Then
                .FormRw = Me.rbtUNI150.Tag
            Else
                ' With neither UNI button checked, FormRw and the label are left as they are.
                Return
            End If
            If Me.chkUNI.Checked Then
                .FormRw += 1
            End If
            Me.lblRw.Text = .Rw.ToString("0.0")
        End With
    End Sub

    Private Sub BtnAnnulla_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Tags 0 to 3 pick grpMono, grpDoppie, grpGesso or grpSolai, and picGesso is shown only with
    ''' grpGesso.
    ''' </summary>
    Private Sub RbtAltre_CheckedChanged(sender As Object, e As EventArgs) Handles rbtAltreMono.CheckedChanged, rbtAltreDoppie.CheckedChanged, rbtAltreGesso.CheckedChanged, rbtAltreSolai.CheckedChanged
        If bLoading Then Return
        Dim rbt As RadioButton = sender

        If rbt.Checked = True Then
            Me.grpMono.Visible = False
            Me.grpDoppie.Visible = False
            Me.grpGesso.Visible = False
            Me.picGesso.Visible = False
            Me.grpSolai.Visible = False

            ' A Tag outside 0 to 3 leaves grp as this new, unattached box, so no group appears and
            ' no handler is replayed.
            Dim grp As New GroupBox
            Select Case CInt(rbt.Tag)
                Case 0
                    grp = Me.grpMono
                Case 1
                    grp = Me.grpDoppie
                Case 2
                    grp = Me.grpGesso
                    Me.picGesso.Visible = True
                Case 3
                    grp = Me.grpSolai
            End Select
            grp.Visible = True
            Me.lblRw.Text = ""
            For Each ctrl As Control In grp.Controls
                If ctrl.GetType.Name = "RadioButton" Then
                    If CType(ctrl, RadioButton).Checked Then
                        ' The same Tag that chose the group picks which handler replays its
                        ' checked button.
                        Select Case CInt(rbt.Tag)
                            Case 0
                                RbtMono_CheckedChanged((ctrl), Nothing)
                            Case 1
                                RbtDoppie_CheckedChanged((ctrl), Nothing)
                            Case 2
                                RbtGesso_CheckedChanged((ctrl), Nothing)
                            Case 3
                                RbtSolai_CheckedChanged((ctrl), Nothing)
                        End Select

                    End If
                End If
            Next


        End If
    End Sub

    ''' <summary>
    ''' The allowed range for MassaSup depends on which of Mmin and Mmax are positive, both read
    ''' after FormRw is set. Both positive gives an open range. Mmax of zero gives only a lower
    ''' bound. Otherwise there is only an upper bound, and Mmax itself is outside it.
    ''' </summary>
    Private Sub RbtMono_CheckedChanged(sender As Object, e As EventArgs) Handles rbtMono0.CheckedChanged, rbtMono1.CheckedChanged, rbtMono2.CheckedChanged, rbtMono3.CheckedChanged, rbtMono4.CheckedChanged, rbtMono5.CheckedChanged, rbtMono6.CheckedChanged, rbtMono7.CheckedChanged, rbtMono8.CheckedChanged, RbtMonoI.CheckedChanged, rbtMono9.CheckedChanged, RbtMonoF.CheckedChanged, RbtMonoD.CheckedChanged, RbtMonoGB.CheckedChanged, RbtMonoA.CheckedChanged, RbtMono12354.CheckedChanged
        If bLoading Then Return
        Dim rbt As RadioButton = sender
        If rbt.Checked = True Then
            With acu
                Dim DlR As DialogResult
                .FormRw = rbt.Tag
                ' With Mmin 100 and Mmax 0, the lower-bound branch warns for m' 80. With Mmin 0
                ' and Mmax 150, the last branch warns for any m' of 150 or more.
                If .Mmin > 0 And .Mmax > 0 Then
                    If .MassaSup < .Mmin Or .MassaSup > .Mmax Then
                        ' The message shows MassaSup through default string conversion, unrounded,
                        ' so it can differ from the one-decimal text in TxtMassa.
                        DlR = MessageBox.Show("m'= " & .MassaSup & ". " & "Formula valida per " & .Mmin & " < m'< " & .Mmax & ". Continuare?", "Formula non valida", MessageBoxButtons.YesNo)
                        If DlR = Windows.Forms.DialogResult.No Then
                            rbt.Checked = False
                            .FormRw = 0
                            Me.lblRw.Text = ""
                            Return
                        End If
                    End If
                Else
                    If .Mmax = 0 Then
                        If .MassaSup < .Mmin Then
                            DlR = MessageBox.Show("m'= " & .MassaSup & ". " & "Formula valida per m' > " & .Mmin & ". Continuare?", "Formula non valida", MessageBoxButtons.YesNo)
                            If DlR = Windows.Forms.DialogResult.No Then
                                rbt.Checked = False
                                .FormRw = 0
                                Me.lblRw.Text = ""
                                Return
                            End If
                        End If
                    Else
                        If .MassaSup >= .Mmax Then
                            DlR = MessageBox.Show("m'= " & .MassaSup & ". " & "Formula valida per m' < " & .Mmax & ". Continuare?", "Formula non valida", MessageBoxButtons.YesNo)
                            If DlR = Windows.Forms.DialogResult.No Then
                                rbt.Checked = False
                                .FormRw = 0
                                Me.lblRw.Text = ""
                                Return
                            End If
                        End If
                    End If

                End If

                Me.lblRw.Text = .Rw.ToString("0.0")
            End With
        End If

    End Sub

    Private Sub RbtDoppie_CheckedChanged(sender As Object, e As EventArgs) Handles rbtDoppie0.CheckedChanged, rbtDoppie1.CheckedChanged, rbtDoppie2.CheckedChanged
        If bLoading Then Return
        Dim rbt As RadioButton = sender
        If rbt.Checked = True Then
            ' pnlSpess belongs only to the formula whose Tag makes FormRw 14. For that formula,
            ' SpessD(1) is reloaded from txtSpess so acu.Rw uses that box's value.
            Me.pnlSpess.Visible = False
            With acu
                .FormRw = rbt.Tag
                If .FormRw = 14 Then
                    Me.pnlSpess.Visible = True
                    .SpessD(1) = Val(ZenvozoUtil.VirgPunto(txtSpess.Text))
                End If

                ' Both limits are compared as they stand, so with Mmax 0 any positive m' brings up
                ' the prompt.
                If .MassaSup < .Mmin Or .MassaSup > .Mmax Then
                    Dim DlR As DialogResult
                    DlR = MessageBox.Show("m'= " & .MassaSup & ". " & "Formula valida per " & .Mmin & " < m'< " & .Mmax & ". Continuare?", "Formula non valida", MessageBoxButtons.YesNo)
                    If DlR = Windows.Forms.DialogResult.No Then
                        rbt.Checked = False
                        .FormRw = 0
                        Me.lblRw.Text = ""
                        Return
                    End If
                End If

                Me.lblRw.Text = .Rw.ToString("0.0")
            End With
        End If
    End Sub

    Private Sub TxtSpess_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSpess.KeyPress
        ' Each typed character is swapped for whatever ZenvozoUtil.Reali returns for it before the
        ' box receives it.
        e.KeyChar = ZenvozoUtil.Reali(e.KeyChar)
    End Sub

    Private Sub TxtSpess_TextChanged(sender As Object, e As EventArgs) Handles txtSpess.TextChanged
        ' txtSpess and txtD both write SpessD(1); choosing a formula reloads it from that formula's box.
        acu.SpessD(1) = Val(ZenvozoUtil.VirgPunto(txtSpess.Text))
        ' Runs on every keystroke and refreshes the label from whatever FormRw is current at the
        ' time.
        Me.lblRw.Text = acu.Rw.ToString("0.0")
    End Sub

    Private Sub RbtGesso_CheckedChanged(sender As Object, e As EventArgs) Handles rbtGessoSing.CheckedChanged, rbtGessoDopp.CheckedChanged
        If bLoading Then Return
        Dim rbt As RadioButton = sender
        If rbt.Checked = True Then
            ' Val gives 0 for empty or non-numeric text, so an empty d counts as missing. The
            ' button is unchecked, so the user must check it again after entering d.
            If Val(ZenvozoUtil.VirgPunto(txtD.Text)) = 0 Then
                MessageBox.Show("Inserire d")
                txtD.Focus()
                rbt.Checked = False
                Return
            End If
            With acu
                ' Reloaded from txtD because txtSpess may have written SpessD(1) last.
                .SpessD(1) = Val(ZenvozoUtil.VirgPunto(txtD.Text))
                .FormRw = rbt.Tag
                Me.lblRw.Text = .Rw.ToString("0.0")
            End With

        End If
    End Sub

    Private Sub TxtDE_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtD.KeyPress, txtE.KeyPress
        e.KeyChar = ZenvozoUtil.Reali(e.KeyChar)
    End Sub

    Private Sub TxtDE_TextChanged(sender As Object, e As EventArgs) Handles txtD.TextChanged, txtE.TextChanged
        Dim txt As TextBox = sender
        ' A box whose Tag is "e" writes SpessE, and any other Tag writes SpessD(1). The Tag must
        ' be set on both boxes, since calling ToString on a Nothing Tag throws.
        If txt.Tag.ToString = "e" Then
            acu.SpessE = Val(ZenvozoUtil.VirgPunto(txt.Text))
        Else
            acu.SpessD(1) = Val(ZenvozoUtil.VirgPunto(txt.Text))
        End If
        Me.lblRw.Text = acu.Rw.ToString("0.0")
    End Sub

    Private Sub RbtSolai_CheckedChanged(sender As Object, e As EventArgs) Handles rbtSolai.CheckedChanged
        ' FormRw is fixed at 20 here rather than read from a Tag, and the Checked test is the only
        ' guard on entry.
        If Not Me.rbtSolai.Checked Then Return
        With acu
            Dim DlR As DialogResult
            .FormRw = 20
            If .MassaSup < .Mmin Or .MassaSup > .Mmax Then
                DlR = MessageBox.Show("m'= " & .MassaSup & ". " & "Formula valida per " & .Mmin & " < m'< " & .Mmax & ". Continuare?", "Formula non valida", MessageBoxButtons.YesNo)
                If DlR = Windows.Forms.DialogResult.No Then
                    Me.rbtSolai.Checked = False
                    .FormRw = 0
                    Me.lblRw.Text = ""
                    Return
                End If
            End If
            Me.lblRw.Text = .Rw.ToString("0.0")
        End With
    End Sub

    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' A zero acu.Rw is taken to mean no formula was chosen, and the dialog stays open.
        If acu.Rw = 0 Then
            MessageBox.Show("Selezionare la formula di calcolo")
        Else
            ' Ends ShowDialog hiding the form, as Hide did; under Mono a Hide leaves the other windows disabled.
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub BtnAnn_Click(sender As Object, e As EventArgs) Handles btnAnn.Click
        ' acu.Rw is zeroed first, so the code holding acu sees no result after a cancel.
        acu.Rw = 0
        ' Ends ShowDialog hiding the form, as Hide did; under Mono a Hide leaves the other windows disabled.
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub TxtMassa_TextChanged(sender As Object, e As EventArgs) Handles TxtMassa.TextChanged
        ' Val reads only a leading number, so text like "12a" gives a mass of 12 and empty text
        ' gives 0. This also runs when the Activated handler writes the box.
        acu.MassaSup = Val(ZenvozoUtil.VirgPunto(TxtMassa.Text))
        Me.lblRw.Text = acu.Rw.ToString("0.0")
    End Sub

    Private Sub TxtMassa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtMassa.KeyPress
        e.KeyChar = ZenvozoUtil.Reali(e.KeyChar)
    End Sub
End Class
