' Shows the coefficient array C of a ClsCalpestio in two grids: GrdR holds C(0) to C(11) and GrdK
' holds C(12) onward. The caller assigns Calp before the form is shown. Load then builds the rows
' for Calp.Tipo and calls CaricaR and CaricaK to fill them. Tipo 1 gives two numbered rows and any
' other Tipo gives four.
Imports it.zenvozo.base
Public Class FrmCcalp

    ''' <summary>
    ''' Set by the caller before the form is shown, because Load dereferences it.
    ''' </summary>
    Public Calp As ClsCalpestio

    Public Sub New()

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        ColForm(Me, My.Resources.dalsanix, ApplCol)
    End Sub

    ''' <summary>
    ''' Rows are cleared first so that showing the default instance again does not add to the old
    ''' rows. In the four-row layout, row 1 has no header and the numbered rows start at row 2; row
    ''' 1 holds C(2).
    ''' </summary>
    Private Sub FrmCcalp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GrdR.Rows.Clear()
        GrdK.Rows.Clear()

        If Calp.Tipo = 1 Then '2 pareti
            With GrdR
                .Rows.Add(3)
                .Rows(0).HeaderCell.Value = "S"
                For i = 1 To 2
                    .Rows(i).HeaderCell.Value = i.ToString
                Next
            End With
            With GrdK
                .Rows.Add(2)
                For i = 1 To 2
                    .Rows(i - 1).HeaderCell.Value = "S-" & i.ToString
                Next
            End With
        Else
            With GrdR
                .Rows.Add(6)
                .Rows(0).HeaderCell.Value = "S"
                For i = 1 To 4
                    .Rows(i + 1).HeaderCell.Value = i.ToString
                Next
            End With
            With GrdK
                .Rows.Add(4)
                For i = 1 To 4
                    .Rows(i - 1).HeaderCell.Value = "S-" & i.ToString
                Next
            End With

        End If
        CaricaR()
        CaricaK()
    End Sub

    ''' <summary>
    ''' Zero values in columns 1 and 3 are shown as '-'. With Tipo 1, row i-3 gets C(i) and C(i+4)
    ''' for i = 4 and 5, so row 2 shows C(5) and C(9), while C(2), C(6), C(7), C(10) and C(11) are
    ''' not shown. Otherwise rows 2 to 5 show C(4) to C(7) and C(8) to C(11), and row 1, column 1
    ''' shows C(2).
    ''' </summary>
    Private Sub CaricaR()
        If Calp.Tipo = 1 Then
            With GrdR
                .Rows(0).Cells(0).Value = Calp.C(0).ToString("0.0000")
                If Calp.C(1) <> 0 Then
                    .Rows(0).Cells(1).Value = Calp.C(1).ToString("0.0000")
                Else
                    .Rows(0).Cells(1).Value = "-"
                End If
                .Rows(0).Cells(2).Value = Calp.C(3).ToString("0.0000")
                For i = 4 To 5
                    .Rows(i - 3).Cells(2).Value = Calp.C(i).ToString("0.0000")
                    If Calp.C(i + 4) <> 0 Then
                        .Rows(i - 3).Cells(3).Value = Calp.C(i + 4).ToString("0.0000")
                    Else
                        .Rows(i - 3).Cells(3).Value = "-"
                    End If
                Next
            End With
        Else
            With GrdR
                .Rows(0).Cells(0).Value = Calp.C(0).ToString("0.0000")
                If Calp.C(1) <> 0 Then
                    .Rows(0).Cells(1).Value = Calp.C(1).ToString("0.0000")
                Else
                    .Rows(0).Cells(1).Value = "-"
                End If
                If Calp.C(2) <> 0 Then
                    .Rows(1).Cells(1).Value = Calp.C(2).ToString("0.0000")
                Else
                    .Rows(1).Cells(1).Value = "-"
                End If
                .Rows(0).Cells(2).Value = Calp.C(3).ToString("0.0000")
                For i = 4 To 7
                    .Rows(i - 2).Cells(2).Value = Calp.C(i).ToString("0.0000")
                    If Calp.C(i + 4) <> 0 Then
                        .Rows(i - 2).Cells(3).Value = Calp.C(i + 4).ToString("0.0000")
                    Else
                        .Rows(i - 2).Cells(3).Value = "-"
                    End If
                Next
            End With
        End If
    End Sub

    ''' <summary>
    ''' Row i-1 shows C(i+11): C(12) and C(13) for Tipo 1, and C(12) to C(15) otherwise.
    ''' </summary>
    Private Sub CaricaK()
        If Calp.Tipo = 1 Then
            With GrdK
                For i = 1 To 2
                    .Rows(i - 1).Cells(0).Value = Calp.C(i + 11).ToString("0.0000")
                Next
            End With
        Else
            With GrdK
                For i = 1 To 4
                    .Rows(i - 1).Cells(0).Value = Calp.C(i + 11).ToString("0.0000")
                Next
            End With
        End If
    End Sub

End Class
