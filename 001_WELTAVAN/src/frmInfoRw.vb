' Builds frmInfoRw and then passes it to ZenvozoForm.ColForm along with a resource and ApplCol.
Imports it.zenvozo.base

Public Class frmInfoRw

    Public Sub New()
        InitializeComponent()

        ' Called after InitializeComponent, so the form's controls already exist when ColForm
        ' receives it.
        ZenvozoForm.ColForm(Me, My.Resources.dalsanix, ApplCol)

    End Sub

End Class
