' Edits an added layer (strAdd) laid over a base element (par), and shows the results of
' strAdd.acu.CalcDeltaRw. Carica copies both objects into the controls. Each control's change
' handler writes its value back into par or strAdd and calls Aggiorna, which recomputes and
' refreshes the result labels. Mode flags are bytes taken from the radio buttons' Tag values, and
' TipoDeltaR packs two choices into one number. OK and Cancel end the dialog through DialogResult;
' Cancel also clears strAdd.
Imports it.zenvozo.base


Public Class FrmDeltaRw
    ' strati aggiuntivi
    Public par As New ClsParete(Nothing)
    ''' <summary>
    ''' Its acu holds the layer's inputs and also receives the CalcDeltaRw results that Aggiorna
    ''' displays.
    ''' </summary>
    Public strAdd As New ClsParete(Nothing)

    Private Sub Carica()
        With par
            txtMs.Text = .MassaSup.ToString
            txtRw.Text = .acu.Rw.ToString
        End With

        With strAdd
            ' aggiorno massa
            TxtMsAdd.Text = .MassaSup.ToString
            ' aggiorno tipo di elemento incollato
            If strAdd.acu.TipoDeltaR = 2 Or strAdd.acu.TipoDeltaR = 12 Then
                RbtTipoDeltaRw2.Checked = True
                pnlSpessCav.Visible = True
                ' The box shows 100 times the stored value (0.05 appears as 5), and
                ' TxtSpessCav_TextChanged divides by 100 on the way back.
                txtSpessCav.Text = (100 * .acu.SpessD(0)).ToString
            Else  ' default 1
                RbtTipoDeltaRw1.Checked = True
                pnlRigDin.Visible = True
                txtRigDin.Text = .acu.RigDin.ToString
            End If
            ' aggiorno se applicato a elemento esterno
            If strAdd.acu.TipoDeltaR >= 10 Then
                RbtTipoDeltaRwEst.Checked = True
            Else
                RbtTipoDeltaRwInt.Checked = True
            End If
            ' aggiorno se definito da normativa/lab
            If .acu.BdeltaRwlab = 1 Then
                RbtDeltaRwLab.Checked = True
            Else
                RbtDeltaRwCalc.Checked = True
            End If

            If .acu.Bancor = 1 Then
                ChkAncor.Checked = True
            Else
                ChkAncor.Checked = False
            End If
            TxtS0.Text = .acu.S0.ToString
            TxtDeltaRwLab.Text = .acu.DeltaRwLab.ToString
            ' If TipoIso matches neither tag, neither button is touched and the previous selection
            ' stays on screen.
            If .acu.TipoIso = CByte(RbtTipoIsoLM.Tag) Then
                RbtTipoIsoLM.Checked = True
            ElseIf .acu.TipoIso = CByte(RbtTipoIsoPS.Tag) Then
                RbtTipoIsoPS.Checked = True
            End If
            ChkCorr.Checked = (.acu.BdeltaRwCorr = 1)
        End With
        ' Text and Checked only raise their handlers when the value actually changes, so this
        ' final call recalculates even when every control already held the loaded value.
        Aggiorna()
    End Sub

    ''' <summary>
    ''' Runs on every activation, not just the first. It reloads all fields from par and strAdd.
    ''' Setting each Text or Checked fires its change handler, which writes the value back and calls
    ''' Aggiorna again. Shown too: Mono raises no Activated when no window manager hands the
    ''' dialog the focus.
    ''' </summary>
    Private Sub FrmDeltaRw_Activated(sender As Object, e As EventArgs) Handles Me.Activated, Me.Shown
        Carica()
    End Sub

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ZenvozoForm.ColForm(Me, My.Resources.dalsanix, ApplCol)
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub BtnOk_Click(sender As System.Object, e As System.EventArgs) Handles BtnOk.Click
        ' Ends ShowDialog hiding the form, as Hide did; under Mono a Hide leaves the other windows disabled.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub Txt_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtRw.KeyPress, txtMs.KeyPress, TxtMsAdd.KeyPress
        e.KeyChar = ZenvozoUtil.Reali(e.KeyChar)
    End Sub

    Private Sub TxtMs_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtMs.TextChanged
        ' Val returns 0 for empty or non-numeric text, so clearing the box sets MassaSup to 0 and
        ' recalculates at once.
        par.MassaSup = Val(ZenvozoUtil.VirgPunto(txtMs.Text))
        Aggiorna()
    End Sub

    Private Sub TxtRw_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtRw.TextChanged
        par.acu.Rw = Val(ZenvozoUtil.VirgPunto(txtRw.Text))
        Aggiorna()
    End Sub

    Private Sub BtnArch_Click(sender As System.Object, e As System.EventArgs) Handles btnArch.Click
        FrmElem.tipoCalc = 10
        FrmElem.ShowDialog()
        ' An empty cat is taken as no selection and leaves par unchanged.
        If FrmElem.elem.cat <> "" Then
            par = FrmElem.elem.Clone()
            With par
                ' Writing the boxes fires TxtMs and TxtRw TextChanged, which store the values back
                ' into the new par and recompute.
                txtMs.Text = .MassaSup.ToString
                txtRw.Text = .acu.Rw.ToString
            End With
        End If
        ' Closing and disposing the default instance makes the next FrmElem reference create a
        ' fresh form.
        FrmElem.Close()
        FrmElem.Dispose()
    End Sub

    Private Sub TxtAdd_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtSpessCav.KeyPress, txtRigDin.KeyPress
        e.KeyChar = ZenvozoUtil.Reali(e.KeyChar)
    End Sub
    Private Sub TxtSpessCav_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtSpessCav.TextChanged
        strAdd.acu.SpessD(0) = Val(ZenvozoUtil.VirgPunto(txtSpessCav.Text)) / 100
        Aggiorna()
    End Sub

    Private Sub TxtRigDin_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtRigDin.TextChanged
        strAdd.acu.RigDin = Val(ZenvozoUtil.VirgPunto(txtRigDin.Text))
        Aggiorna()
    End Sub

    ''' <summary>
    ''' Gestisce la coperturato del rivestimento
    ''' </summary>
    Private Sub TxtS0_TextChanged(sender As Object, e As EventArgs) Handles TxtS0.TextChanged
        strAdd.acu.S0 = Val(ZenvozoUtil.VirgPunto(TxtS0.Text))
        Aggiorna()
    End Sub
    ''' <summary>
    ''' Gestisce la presenza di ganci
    ''' </summary>
    Private Sub ChkAncor_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAncor.CheckedChanged
        If ChkAncor.Checked Then
            strAdd.acu.Bancor = 1
        Else
            strAdd.acu.Bancor = 0
        End If
        Aggiorna()

    End Sub
    ''' <summary>
    ''' Gestisce la presenza di strato incollato o con struttura
    ''' </summary>
    Private Sub RbtTipoDeltaRw_CheckedChanged(sender As Object, e As EventArgs) Handles RbtTipoDeltaRw1.CheckedChanged, RbtTipoDeltaRw2.CheckedChanged
        Dim rbt As RadioButton
        rbt = CType(sender, RadioButton)
        ' CheckedChanged also fires on the button being unchecked; this guard lets only the newly
        ' checked one act.
        If rbt.Checked Then
            ' Keeps the external +10 offset: with TipoDeltaR at 12, checking kind 1 stores 11 and
            ' shows PnlEst; at 2 it stores 1.
            If strAdd.acu.TipoDeltaR < 10 Then
                strAdd.acu.TipoDeltaR = CByte(rbt.Tag)
            Else
                strAdd.acu.TipoDeltaR = CByte(CByte(rbt.Tag) + 10)
            End If

            If CByte(rbt.Tag) = 2 Then
                pnlRigDin.Visible = False
                pnlSpessCav.Visible = True
            Else
                pnlRigDin.Visible = True
                pnlSpessCav.Visible = False
            End If
            If strAdd.acu.TipoDeltaR = 11 Then
                PnlEst.Visible = True
            Else
                PnlEst.Visible = False
            End If
            Aggiorna()
        End If
    End Sub

    ''' <summary>
    ''' gestisce se estero/interno
    ''' </summary>
    Private Sub RbtTipoDeltaRwPos_CheckedChanged(sender As Object, e As EventArgs) Handles RbtTipoDeltaRwInt.CheckedChanged, RbtTipoDeltaRwEst.CheckedChanged
        Dim rbt As RadioButton
        rbt = CType(sender, RadioButton)
        If rbt.Checked Then
            PnlEst.Visible = False
            ' Tag 10 marks external. Ten is added only when below 10, so repeated events never
            ' reach 20 or more, and internal subtracts only above 10; for example 1 becomes 11 and
            ' shows PnlEst, and 12 becomes 2.
            If CByte(rbt.Tag) = 10 Then
                If strAdd.acu.TipoDeltaR < 10 Then
                    strAdd.acu.TipoDeltaR += 10
                End If
                If strAdd.acu.TipoDeltaR = 11 Then
                    PnlEst.Visible = True
                End If
                PnlAX.Visible = True
                PnlRef.Visible = True
            Else
                If strAdd.acu.TipoDeltaR > 10 Then
                    strAdd.acu.TipoDeltaR -= 10
                End If
                PnlAX.Visible = False
                PnlRef.Visible = False
            End If
            Aggiorna()
        End If

    End Sub

    Private Sub Aggiorna()
        ' Every handler ends here, after writing its input, because the results are read back from
        ' strAdd.acu as soon as the calculation returns.
        strAdd.acu.CalcDeltaRw(par.MassaSup, par.acu.Rw, 0)
        lblF0.Text = strAdd.acu.F0.ToString("0")
        LblA.Text = strAdd.acu.A.ToString("0.00")
        LblX.Text = strAdd.acu.X.ToString
        LblDeltaRwRef.Text = strAdd.acu.DeltaRwRif.ToString("0.0")
        lblDeltaRw.Text = strAdd.acu.DeltaRw.ToString("0.0")
    End Sub

    Private Sub RbtDeltaRw_CheckedChanged(sender As Object, e As EventArgs) Handles RbtDeltaRwCalc.CheckedChanged, RbtDeltaRwLab.CheckedChanged
        Dim rbt As RadioButton
        rbt = CType(sender, RadioButton)
        If rbt.Checked Then
            ' All three are hidden first, then one set is shown, so lab and calculation panels are
            ' never visible together; PnlRef is also toggled by the internal/external handler, and
            ' whichever runs last decides.
            GrpCalc.Visible = False
            PnlRef.Visible = False
            PnlLab.Visible = False
            strAdd.acu.BdeltaRwlab = CByte(rbt.Tag)
            If strAdd.acu.BdeltaRwlab = 1 Then
                PnlLab.Visible = True
            Else
                GrpCalc.Visible = True
                PnlRef.Visible = True
            End If
            Aggiorna()
        End If
    End Sub

    Private Sub TxtDeltaRwLab_TextChanged(sender As Object, e As EventArgs) Handles TxtDeltaRwLab.TextChanged
        strAdd.acu.DeltaRwLab = Val(ZenvozoUtil.VirgPunto(TxtDeltaRwLab.Text))
        Aggiorna()
    End Sub

    Private Sub FrmDeltaRw_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub BtnAnnulla_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub TxtMsAdd_TextChanged(sender As Object, e As EventArgs) Handles TxtMsAdd.TextChanged
        strAdd.MassaSup = Val(ZenvozoUtil.VirgPunto(TxtMsAdd.Text))
        ' ClsAcu.CalcDeltaRw reads the lining's own mass from acu.
        strAdd.acu.MassaSup = strAdd.MassaSup
        Aggiorna()
    End Sub

    Private Sub RbtTipoIso_CheckedChanged(sender As Object, e As EventArgs) Handles RbtTipoIsoLM.CheckedChanged, RbtTipoIsoPS.CheckedChanged
        Dim rbt As RadioButton
        rbt = CType(sender, RadioButton)
        If rbt.Checked Then
            strAdd.acu.TipoIso = CByte(rbt.Tag)
            Aggiorna()
        End If
    End Sub

    Private Sub TxtRw_Validated(sender As Object, e As EventArgs) Handles txtRw.Validated
        ' Runs when focus leaves the box. For example, 65 with Yes becomes 60 and the box is
        ' rewritten, which fires TxtRw_TextChanged and recalculates; No keeps 65.
        If par.acu.Rw < 20 Or par.acu.Rw > 60 Then
            Dim db As DialogResult
            db = MessageBox.Show("Formule valide per Rw compreso tra 20 e 60 dB. Correggere?", "Rw", MessageBoxButtons.YesNo)
            If db = DialogResult.Yes Then
                If par.acu.Rw < 20 Then
                    par.acu.Rw = 20
                End If
                If par.acu.Rw > 60 Then
                    par.acu.Rw = 60
                End If
                txtRw.Text = par.acu.Rw.ToString
            End If
        End If
    End Sub
    Private Sub ChkCorr_CheckedChanged(sender As Object, e As EventArgs) Handles ChkCorr.CheckedChanged
        ' Stored as a 1/0 byte, matching the equals-1 test Carica uses when loading.
        If ChkCorr.Checked Then
            strAdd.acu.BdeltaRwCorr = 1
        Else
            strAdd.acu.BdeltaRwCorr = 0
        End If
        Aggiorna()
    End Sub

    Private Sub BtnAnnulla_Click_1(sender As Object, e As EventArgs) Handles BtnAnnulla.Click
        ' A caller reading strAdd after Cancel gets Nothing instead of the edited layer.
        strAdd = Nothing
        ' Ends ShowDialog hiding the form, as Hide did; under Mono a Hide leaves the other windows disabled.
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub GroupBox4_Enter(sender As Object, e As EventArgs) Handles GroupBox4.Enter

    End Sub
End Class
