' STAND-IN: the preview control and zoom modes of MigraDoc's GDI (WinForms) build, which the
' PDFsharp-MigraDoc 6.2.4 core package does not hold. A renderer is not rebuilt here.

Namespace Global.MigraDoc.Rendering.Forms

    ''' <summary>Zoom modes of the preview.</summary>
    Public Enum Zoom
        BestFit = -1
        FullPage = -3
    End Enum

    ''' <summary>Preview of a MigraDoc document, one page at a time.</summary>
    Public Class DocumentPreview
        Inherits System.Windows.Forms.Control

        Private Const NI As String = "Reports: preview, RTF, PDF and print"

        Public WriteOnly Property Ddl As String
            Set(value As String)
                Throw New NotImplementedException(NI)
            End Set
        End Property
        Public Property Zoom As Zoom
        Public Property Page As Integer
        Public ReadOnly Property Document As MigraDoc.DocumentObjectModel.Document
            Get
                Throw New NotImplementedException(NI)
            End Get
        End Property
        Public ReadOnly Property Renderer As MigraDoc.Rendering.DocumentRenderer
            Get
                Throw New NotImplementedException(NI)
            End Get
        End Property
        Public Sub FirstPage()
            Throw New NotImplementedException(NI)
        End Sub
        Public Sub LastPage()
            Throw New NotImplementedException(NI)
        End Sub
        Public Sub PrevPage()
            Throw New NotImplementedException(NI)
        End Sub
        Public Sub NextPage()
            Throw New NotImplementedException(NI)
        End Sub

    End Class

End Namespace
