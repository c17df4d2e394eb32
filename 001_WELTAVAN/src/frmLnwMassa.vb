Imports it.zenvozo.base
Public Class FrmLnwMassa

    Public acu As New ClsAcu

    Public Sub New()

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()
        ZenvozoForm.ColForm(Me, My.Resources.dalsanix, applCol)
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' This runs on every activation, so the labels show whatever acu holds when the form is shown
    ''' again.
    ''' </summary>
    Private Sub FrmLnwMassa_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated, MyBase.Shown

        lblMassa.Text = acu.MassaSup.ToString
        lblLnw.Text = Format(acu.Lnw, "0.0")

    End Sub

    Private Sub RbtForm_CheckedChanged(sender As Object, e As EventArgs) Handles RbtFormUni.CheckedChanged,
        RbtFrmBiblio.CheckedChanged,
        RbtFormBrosio.CheckedChanged

        Dim rb As RadioButton = sender

        If rb.Checked Then

            With acu

                ' The designer Tag values "1", "2" and "3" select the formula, so it is set before
                ' Lnw is read.
                .FormLnw = rb.Tag
                lblLnw.Text = Format(.Lnw, "0.0")

                ' The range check is skipped when either bound is zero or less.
                If .Mmin > 0 And .Mmax > 0 Then

                    If .MassaSup < .Mmin Or .MassaSup > .Mmax Then

                        Dim ris As DialogResult = MessageBox.Show("m'= " & .MassaSup &
                                                                  ". Formula valida per " & .Mmin &
                                                                  " < m'< " & .Mmax &
                                                                  ". Continuare?", "Formula non valida", MessageBoxButtons.YesNo)

                        If ris = Windows.Forms.DialogResult.No Then

                            ' Unchecking raises CheckedChanged again, but that call does nothing
                            ' because Checked is now False.
                            rb.Checked = False
                            .FormLnw = 0
                            lblLnw.Text = ""

                        End If

                    End If

                End If

            End With

        End If

    End Sub

    Private Sub BtnAnn_Click(sender As Object, e As EventArgs) Handles btnAnn.Click

        ' A zero Lnw tells the caller no value was chosen.
        acu.Lnw = 0
        ' Ends ShowDialog hiding the form, as Hide did; under Mono a Hide leaves the other windows disabled.
        Me.DialogResult = DialogResult.Cancel

    End Sub

    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click

        ' Ends ShowDialog hiding the form, as Hide did; under Mono a Hide leaves the other windows disabled.
        Me.DialogResult = DialogResult.OK

    End Sub
End Class
