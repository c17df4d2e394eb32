''' <summary>Client data of a project.</summary>
Public Class ClsAnagr
    ''' <summary>
    ''' Each field starts as an empty string instead of Nothing.
    ''' </summary>
    Public committente As String = ""
    Public indirizzo As String = ""
    Public telefono As String = ""
    Public email As String = ""
    Public esecutore As String = ""
    Public commento As String = ""
End Class
