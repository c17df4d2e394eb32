Imports it.zenvozo.base

Public Class FrmTipoCalp
    ''' <summary>
    ''' 2 means nothing chosen yet; the radio buttons set 0 or 1 from their Tag.
    ''' </summary>
    Public TipoCalp As Byte = 2
    Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        ColForm(Me, My.Resources.dalsanix, ApplCol)

    End Sub

    Private Sub FrmTipoCalp_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub RbtTipoCalp_CheckedChanged(sender As Object, e As EventArgs) Handles RbtTipoCalp0.CheckedChanged, RbtTipoCalp1.CheckedChanged
        Dim rbt As RadioButton = sender
        If rbt.Checked Then
            TipoCalp = rbt.Tag
        End If

    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        If TipoCalp = 2 Then
            MessageBox.Show("Selezionare la posizione degli ambienti")
        Else
            ' Hides rather than closes, so the caller can still read TipoCalp afterwards.
            ' Ends ShowDialog hiding the form, as Hide did; under Mono a Hide leaves the other windows disabled.
            Me.DialogResult = DialogResult.OK
        End If


    End Sub
End Class
