Imports it.zenvozo.base
Public Class FrmImpianto
    ''' <summary>
    ''' Receives every edit from the text handlers; Activated replaces it with the entry
    ''' Prog.calcoli(TipoRap)(ID) whenever ID is nonzero.
    ''' </summary>
    Private imp As New ClsImpianto
    Public ID As Integer
    Public TipoRap As Byte
    ''' <summary>
    ''' Stays True until Load, so TxtMui_TextChanged ignores text set before the form is loaded.
    ''' </summary>
    Private bLoading As Boolean = True

    Public Sub New()
        InitializeComponent()
        ZenvozoForm.ColForm(Me, My.Resources.dalsanix, ApplCol)

        Me.MdiParent = FrmMainEcho

        Me.Size = FrmMainEcho.MisuraInt
    End Sub

    Private Sub TxtDescr_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescr.TextChanged
        ' Trimming makes a blank-only description count as empty in the check in BtnIns_Click.
        imp.descr = Trim(txtDescr.Text)
    End Sub

    Private Sub TxtLi_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLi.KeyPress
        e.KeyChar = ZenvozoUtil.Reali(e.KeyChar)
    End Sub

    Private Sub TxtLi_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLi.TextChanged
        ' Val yields 0 when the text has no leading number, which BtnIns_Click treats as a missing
        ' index.
        imp.Li = Val(ZenvozoUtil.VirgPunto(txtLi.Text))
    End Sub

    Private Sub TxtMui_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMui.KeyPress
        e.KeyChar = ZenvozoUtil.Interi(e.KeyChar)
    End Sub

    Private Sub TxtMui_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMui.TextChanged
        If bLoading Then Exit Sub

        ' Empty or unparseable text gives 1, and any value below 1, such as "0", is raised to 1.
        If txtMui.Text = "" Then
            imp.Mui = 1
        Else
            Dim n As Integer
            If Integer.TryParse(txtMui.Text, n) Then imp.Mui = n Else imp.Mui = 1
        End If
        If imp.Mui < 1 Then imp.Mui = 1

    End Sub

    Private Sub BtnAnn_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        imp.descr = ""
        Me.Hide()
    End Sub

    Private Sub BtnIns_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIns.Click
        ' The description is checked before the index; on failure the field gets focus and the
        ' form stays open.
        If imp.descr = "" Then
            MessageBox.Show("Inserire la descrizione")
            txtDescr.Focus()
            Exit Sub
        End If

        If imp.Li = 0.0 Then
            MessageBox.Show("Inserire l'indice")
            txtLi.Focus()
            Exit Sub
        End If

        ' Hiding rather than closing lets the form be shown again, which reloads it through
        ' VisibleChanged.
        Me.Hide()
        FrmRap.Show()
    End Sub

    Private Sub FrmImp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        bLoading = False
    End Sub

    ''' <summary>
    ''' Mono raises no Activated when an MDI child that was hidden (PulisciForm, a detail form's OK)
    ''' is shown again, so showing it reloads it as activating does.
    ''' </summary>
    Private Sub FrmImpianto_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Visible Then FrmImpianto_Activated(sender, e)
    End Sub
    Private Sub FrmImpianto_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' With ID 0 nothing is loaded and the current imp is kept.
        If ID = 0 Then
            Exit Sub
        End If

        imp = CType(Prog.calcoli(TipoRap)(ID), ClsImpianto)

        Carica()
    End Sub

    Private Sub Carica()
        ' For example, Bclass 1 with TipoRap 4 gives "Lic", while Bclass 2 with TipoRap 3 gives "L
        ' ASmax".
        If Prog.Bclass = 1 Then
            If TipoRap = 4 Then
                lblL.Text = "Lic"
            Else
                lblL.Text = "Lid"
            End If
        Else
            If TipoRap = 4 Then
                lblL.Text = "L Aeq"
            Else
                lblL.Text = "L ASmax"
            End If
        End If

        ' Setting these texts raises the TextChanged handlers, which write the values back into
        ' imp.
        txtDescr.Text = imp.descr
        txtLi.Text = imp.Li.ToString
        txtMui.Text = imp.Mui.ToString
    End Sub

End Class
