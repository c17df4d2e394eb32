' STAND-IN: the print document of MigraDoc's GDI (WinForms) build, which the PDFsharp-MigraDoc
' 6.2.4 core package does not hold. A printer is not rebuilt here.

Namespace Global.MigraDoc.Rendering.Printing

    ''' <summary>Prints the pages of a laid-out MigraDoc document.</summary>
    Public Class MigraDocPrintDocument
        Inherits System.Drawing.Printing.PrintDocument

        Public Property Renderer As MigraDoc.Rendering.DocumentRenderer
        ''' <summary>The one page to print (0 = all).</summary>
        Public Property SelectedPage As Integer

    End Class

End Namespace
