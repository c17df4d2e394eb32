''' <summary>
''' The About box: title, version, copyright, company and description from My.Application.Info.
''' </summary>
Public Class frmAbout

    ''' <summary>
    ''' On load, every label is filled from the assembly attributes that My.Application.Info
    ''' exposes, so the box shows whatever the project settings hold.
    ''' </summary>
    Private Sub FrmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With My.Application.Info
            Me.Text = "Informazioni su " & .Title
            lblTitolo.Text = .ProductName
            lblVersione.Text = "Versione " & .Version.ToString
            lblCopyright.Text = .Copyright
            lblAzienda.Text = .CompanyName
            txtDescr.Text = .Description
        End With
    End Sub

    ''' <summary>
    ''' Closing the form is all the OK button does.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

End Class
