' Shows the array C of a ClsDivisorio in two grids with four decimals: GrdR takes indices 0 to 18
' and GrdK indices 19 to 30. Div must be assigned before the form is shown, as Load reads it.
Imports it.zenvozo.base

Public Class FrmCdiv
    Public Div As ClsDivisorio
    Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        ColForm(Me, My.Resources.dalsanix, ApplCol)

        With GrdR
            .Rows.Add(10)
            .Rows(0).HeaderCell.Value = "S"
            ' Rows 2 to 9 are labelled 1 to 8, and row 1 gets no header.
            For i = 1 To 8
                .Rows(i + 1).HeaderCell.Value = i.ToString
            Next
        End With
        With GrdK
            .Rows.Add(12)
            .Rows(0).HeaderCell.Value = "S"
            ' Final labels are 1-5 to 4-8 on rows 0-3, 1-S to 4-S on rows 4-7, and S-5 to S-8 on
            ' rows 8-11.
            For i = 1 To 4
                .Rows(i - 1).HeaderCell.Value = i.ToString & "-" & (i + 4).ToString
                .Rows(i + 3).HeaderCell.Value = i.ToString & "-S"
                .Rows(i + 7).HeaderCell.Value = "S-" & (i + 4).ToString
            Next

        End With

    End Sub

    Private Sub FrmC_Load(sender As Object, e As EventArgs) Handles Me.Load
        CaricaR()
        CaricaK()

    End Sub
    Private Sub CaricaR()
        With GrdR
            .Rows(0).Cells(0).Value = Div.C(0).ToString("0.0000")
            ' A zero or negative value shows as a dash in the second column.
            If Div.C(9) > 0 Then
                .Rows(0).Cells(1).Value = Div.C(9).ToString("0.0000")
            Else
                .Rows(0).Cells(1).Value = "-"

            End If
            If Div.C(10) > 0 Then
                .Rows(1).Cells(1).Value = Div.C(10).ToString("0.0000")
            Else
                .Rows(1).Cells(1).Value = "-"

            End If
            For i = 1 To 8
                .Rows(i + 1).Cells(0).Value = Div.C(i).ToString("0.0000")
                If Div.C(i + 10) > 0 Then
                    .Rows(i + 1).Cells(1).Value = Div.C(i + 10).ToString("0.0000")
                Else
                    .Rows(i + 1).Cells(1).Value = "-"

                End If
            Next

        End With

    End Sub
    Private Sub CaricaK()
        With GrdK
            For i = 1 To 12
                ' Row r shows C(r + 19), so row 0 gets C(19) and row 11 gets C(30).
                .Rows(i - 1).Cells(0).Value = Div.C(i + 18).ToString("0.0000")


            Next
        End With

    End Sub
End Class
