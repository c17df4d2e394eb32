''' <summary>
''' Small helpers for numbers typed by the user and text written into SQL.
''' </summary>
Public NotInheritable Class ZenvozoUtil

    ''' <summary>Factor from kcal to J (the catalogue keeps specific heat in kcal/(kg K)).</summary>
    Public Const CalToJ As Double = 4186.8

    ''' <summary>Turns the decimal comma into a point, for Val() and SQL text.</summary>
    Public Shared Function VirgPunto(ByVal s As String) As String
        If s Is Nothing Then Return ""
        Return s.Replace(",", ".")
    End Function

    ''' <summary>Doubles each apostrophe, for a string literal in SQL.</summary>
    Public Shared Function Apo2(ByVal s As String) As String
        If s Is Nothing Then Return ""
        Return s.Replace("'", "''")
    End Function

    ''' <summary>
    ''' KeyPress filter of a real number: digits, one decimal sign, minus and control keys pass;
    ''' any other key becomes Chr(0), which the text box ignores.
    ''' </summary>
    Public Shared Function Reali(ByVal c As Char) As Char
        If Char.IsDigit(c) Or Char.IsControl(c) Or c = ","c Or c = "."c Or c = "-"c Then Return c
        Return Chr(0)
    End Function

    ''' <summary>KeyPress filter of an integer: digits and control keys pass, anything else becomes Chr(0).</summary>
    Public Shared Function Interi(ByVal c As Char) As Char
        If Char.IsDigit(c) Or Char.IsControl(c) Then Return c
        Return Chr(0)
    End Function

End Class
