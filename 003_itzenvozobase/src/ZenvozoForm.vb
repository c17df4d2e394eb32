''' <summary>Kind of value a grid cell holds, for ZenvozoForm.ValCella.</summary>
Public Enum VALUTA As Integer
    NONINTERO = 0
End Enum

''' <summary>Kind of value a grid cell holds, for ZenvozoForm.ValCella.</summary>
Public Enum enTipoCella As Integer
    ct_Numero = 0
End Enum

''' <summary>
''' Look of the program's forms and checks of the values typed into their grids.
''' </summary>
Public NotInheritable Class ZenvozoForm

    ''' <summary>
    ''' Gives a form its icon and the colours of the scheme, then the same colours to its
    ''' controls and to theirs.
    ''' </summary>
    Public Shared Sub ColForm(ByVal frm As Form, ByVal ico As Icon, ByVal col As clsSistCol)
        If ico IsNot Nothing Then frm.Icon = ico
        frm.BackColor = col.colSfondo
        ColControlli(frm.Controls, col)
    End Sub

    Private Shared Sub ColControlli(ByVal controlli As Control.ControlCollection, ByVal col As clsSistCol)
        For Each ctl As Control In controlli
            If TypeOf ctl Is Button Then
                Dim btn As Button = CType(ctl, Button)
                btn.FlatStyle = FlatStyle.Flat
                btn.FlatAppearance.BorderColor = col.colBordo
                btn.BackColor = col.colPulsanti
                btn.ForeColor = col.colTesti
            ElseIf TypeOf ctl Is ToolStrip Then
                ctl.BackColor = col.colBarra
            ElseIf TypeOf ctl Is DataGridView Then
                With CType(ctl, DataGridView)
                    .BackgroundColor = col.colSfondo
                    .EnableHeadersVisualStyles = False
                    .ColumnHeadersDefaultCellStyle.BackColor = col.colBarra
                    .ColumnHeadersDefaultCellStyle.ForeColor = col.colPulsanti
                    .DefaultCellStyle.ForeColor = col.colTesti
                End With
            End If
            If ctl.HasChildren Then ColControlli(ctl.Controls, col)
        Next
    End Sub

    ''' <summary>
    ''' Checks a grid cell's value in place: tipo 0 a real number, 1 an integer, between min and
    ''' max (max -1 = no upper bound). Text that is no number becomes min, a value out of bounds
    ''' the bound, a fraction in an integer cell the nearest integer.
    ''' </summary>
    Public Shared Sub ValCella(ByRef valore As Object, ByVal tipo As Integer, Optional ByVal max As Double = -1, Optional ByVal min As Double = 0)
        Dim n As Double
        Dim s As String = ZenvozoUtil.VirgPunto(If(valore Is Nothing, "", valore.ToString).Trim)
        Dim ok As Boolean = Double.TryParse(s, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, n)
        If Not ok Then n = min
        If tipo = 1 And n <> Math.Round(n) Then n = Math.Round(n) : ok = False
        If n < min Then n = min : ok = False
        If max <> -1 And n > max Then n = max : ok = False
        ' A valid value is left as typed; anything else becomes the number it was turned into.
        If Not ok Then valore = n.ToString
    End Sub

End Class
