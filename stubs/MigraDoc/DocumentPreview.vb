' STAND-IN: the preview control and zoom modes of MigraDoc's GDI (WinForms) build, which the
' PDFsharp-MigraDoc 6.2.4 core package does not hold. A renderer is not rebuilt here: the document
' is read from its DDL and laid out with the package's DocumentRenderer to learn its pages, and the
' current page is drawn plainly (a white sheet with the text of its paragraphs and table rows).

Imports MigraDoc.DocumentObjectModel
Imports MigraDoc.DocumentObjectModel.Tables
Imports MigraDoc.Rendering

Namespace Global.MigraDoc.Rendering.Forms

    ''' <summary>Zoom modes of the preview.</summary>
    Public Enum Zoom
        BestFit = -1
        FullPage = -3
    End Enum

    ''' <summary>Preview of a MigraDoc document, one page at a time.</summary>
    Public Class DocumentPreview
        Inherits System.Windows.Forms.Control

        Private mDocument As Document
        Private mRenderer As DocumentRenderer
        Private mZoom As Zoom = Zoom.BestFit
        Private mPage As Integer

        Public Sub New()
            DoubleBuffered = True
            ResizeRedraw = True
            BackColor = System.Drawing.Color.Gray
        End Sub

        ''' <summary>Reads the document from DDL text, lays it out and shows its first page.</summary>
        Public WriteOnly Property Ddl As String
            Set(value As String)
                mDocument = MigraDoc.DocumentObjectModel.IO.DdlReader.DocumentFromString(value)
                mRenderer = New DocumentRenderer(mDocument)
                mRenderer.PrepareDocument()
                Page = 1
            End Set
        End Property

        Public Property Zoom As Zoom
            Get
                Return mZoom
            End Get
            Set(value As Zoom)
                mZoom = value
                Invalidate()
            End Set
        End Property

        ''' <summary>The page shown, kept within 1..PageCount.</summary>
        Public Property Page As Integer
            Get
                Return mPage
            End Get
            Set(value As Integer)
                mPage = Math.Max(1, Math.Min(value, PageCount))
                Invalidate()
            End Set
        End Property

        ''' <summary>Number of pages of the laid-out document (0 before a document is loaded).</summary>
        Public ReadOnly Property PageCount As Integer
            Get
                If mRenderer Is Nothing Then Return 0
                Return mRenderer.FormattedDocument.PageCount
            End Get
        End Property

        Public ReadOnly Property Document As Document
            Get
                Return mDocument
            End Get
        End Property

        ''' <summary>The renderer that laid out the document; Nothing until a document is loaded.</summary>
        Public ReadOnly Property Renderer As DocumentRenderer
            Get
                Return mRenderer
            End Get
        End Property

        Public Sub FirstPage()
            Page = 1
        End Sub
        Public Sub LastPage()
            Page = PageCount
        End Sub
        Public Sub PrevPage()
            Page = mPage - 1
        End Sub
        Public Sub NextPage()
            Page = mPage + 1
        End Sub

        ''' <summary>Draws the current page: the sheet, then each paragraph's and table row's text in its area.</summary>
        Protected Overrides Sub OnPaint(e As System.Windows.Forms.PaintEventArgs)
            MyBase.OnPaint(e)
            If mRenderer Is Nothing OrElse PageCount = 0 Then Exit Sub
            Dim info As PageInfo = mRenderer.FormattedDocument.GetPageInfo(mPage)
            Dim scala As Single = CSng((Width - 20) / info.Width.Point)
            If mZoom = Zoom.FullPage Then scala = Math.Min(scala, CSng((Height - 20) / info.Height.Point))
            If scala <= 0 Then Exit Sub
            e.Graphics.TranslateTransform(CSng(Math.Max(10, (Width - info.Width.Point * scala) / 2)), 10)
            e.Graphics.ScaleTransform(scala, scala)
            DisegnaPagina(e.Graphics, mRenderer, mPage)
        End Sub

        ''' <summary>
        ''' Draws a page plainly in points from (0, 0): a white sheet with the text of its paragraphs
        ''' and of its table rows where the layout put them. Also used by MigraDocPrintDocument.
        ''' </summary>
        Friend Shared Sub DisegnaPagina(g As System.Drawing.Graphics, ren As DocumentRenderer, pag As Integer)
            Dim info As PageInfo = ren.FormattedDocument.GetPageInfo(pag)
            Dim larg As Single = CSng(info.Width.Point)
            Dim alt As Single = CSng(info.Height.Point)
            g.FillRectangle(System.Drawing.Brushes.White, 0, 0, larg, alt)
            g.DrawRectangle(System.Drawing.Pens.Black, 0, 0, larg, alt)
            Using car As New System.Drawing.Font("Arial", 9, System.Drawing.GraphicsUnit.World)
                For Each ri As RenderInfo In ren.GetRenderInfoFromPage(pag)
                    Dim a As Area = ri.LayoutInfo.ContentArea
                    Dim x As Single = CSng(a.X.Point), y As Single = CSng(a.Y.Point)
                    If TypeOf ri.DocumentObject Is Paragraph Then
                        g.DrawString(Testo(CType(ri.DocumentObject, Paragraph).Elements), car, System.Drawing.Brushes.Black,
                                     New System.Drawing.RectangleF(x, y, CSng(a.Width.Point), CSng(a.Height.Point) + 2))
                    ElseIf TypeOf ri.DocumentObject Is Table Then
                        Dim tab As Table = CType(ri.DocumentObject, Table)
                        Dim fi As TableFormatInfo = CType(ri.FormatInfo, TableFormatInfo)
                        For r As Integer = Math.Max(fi.StartRow, 0) To Math.Min(fi.EndRow, tab.Rows.Count - 1)
                            Dim cx As Single = x
                            For c As Integer = 0 To tab.Columns.Count - 1
                                For Each o As DocumentObject In tab.Rows(r).Cells(c).Elements
                                    If TypeOf o Is Paragraph Then g.DrawString(Testo(CType(o, Paragraph).Elements), car, System.Drawing.Brushes.Black, cx, y)
                                Next
                                cx += CSng(tab.Columns(c).Width.Point)
                            Next
                            y += car.Size * 1.3F
                            If y > a.Y.Point + a.Height.Point Then Exit For
                        Next
                    End If
                Next
            End Using
        End Sub
        ''' <summary>The plain text of paragraph elements (fields and pictures left out).</summary>
        Private Shared Function Testo(elementi As ParagraphElements) As String
            Dim sb As New System.Text.StringBuilder
            For Each o As DocumentObject In elementi
                If TypeOf o Is Text Then
                    sb.Append(CType(o, Text).Content)
                ElseIf TypeOf o Is FormattedText Then
                    sb.Append(Testo(CType(o, FormattedText).Elements))
                ElseIf TypeOf o Is Character Then
                    sb.Append(" "c)
                End If
            Next
            Return sb.ToString
        End Function

    End Class

End Namespace
