' STAND-IN: the maker's activation (licence) check, whose server and keys can't be had here.
' It always refuses: VerifAttiv returns 0, and no key, setting or date makes it accept.

''' <summary>Licence (activation) check of the program.</summary>
Public NotInheritable Class ZenvozoAttiv

    ''' <summary>Returns the activation state handed to AvviaSoftware; this stand-in always refuses (0).</summary>
    Public Shared Function VerifAttiv() As Integer
        Return 0
    End Function

End Class
