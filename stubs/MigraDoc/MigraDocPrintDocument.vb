' STAND-IN: the print document of MigraDoc's GDI (WinForms) build, which the PDFsharp-MigraDoc
' 6.2.4 core package does not hold. A printer is not rebuilt here: the pages laid out by the
' renderer are handed on to System.Drawing.Printing, each drawn plainly as the preview draws it.

Namespace Global.MigraDoc.Rendering.Printing

    ''' <summary>Prints the pages of a laid-out MigraDoc document.</summary>
    Public Class MigraDocPrintDocument
        Inherits System.Drawing.Printing.PrintDocument

        Private mPagina As Integer

        Public Property Renderer As MigraDoc.Rendering.DocumentRenderer
        ''' <summary>The one page to print (0 = all).</summary>
        Public Property SelectedPage As Integer

        Protected Overrides Sub OnBeginPrint(e As System.Drawing.Printing.PrintEventArgs)
            MyBase.OnBeginPrint(e)
            mPagina = If(SelectedPage > 0, SelectedPage, 1)
        End Sub

        ''' <summary>Draws the next page (printer units are hundredths of an inch, the page's points).</summary>
        Protected Overrides Sub OnPrintPage(e As System.Drawing.Printing.PrintPageEventArgs)
            MyBase.OnPrintPage(e)
            e.Graphics.ScaleTransform(100.0F / 72.0F, 100.0F / 72.0F)
            MigraDoc.Rendering.Forms.DocumentPreview.DisegnaPagina(e.Graphics, Renderer, mPagina)
            mPagina += 1
            e.HasMorePages = SelectedPage = 0 AndAlso mPagina <= Renderer.FormattedDocument.PageCount
        End Sub

    End Class

End Namespace
