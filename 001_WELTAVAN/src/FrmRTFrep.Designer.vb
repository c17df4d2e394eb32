Imports MigraDoc.DocumentObjectModel
Imports MigraDoc.DocumentObjectModel.Tables
Imports MigraDoc.Rendering
Imports MigraDoc.RtfRendering

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRTFrep
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmRTFrep))
        Me.pnlView = New System.Windows.Forms.Panel()
        Me.btnRTF = New System.Windows.Forms.Button()
        Me.btnPDF = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblPagTot = New System.Windows.Forms.Label()
        Me.txtPag = New System.Windows.Forms.TextBox()
        Me.btnFirst = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnLast = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnZoomPiu = New System.Windows.Forms.Button()
        Me.btnZoomMeno = New System.Windows.Forms.Button()
        Me.imlPiccoleD = New System.Windows.Forms.ImageList(Me.components)
        Me.imlPiccoleG = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'pnlView
        '
        Me.pnlView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlView.BackColor = System.Drawing.Color.White
        Me.pnlView.Location = New System.Drawing.Point(0, 0)
        Me.pnlView.Name = "pnlView"
        Me.pnlView.Size = New System.Drawing.Size(681, 512)
        Me.pnlView.TabIndex = 0
        '
        'btnRTF
        '
        Me.btnRTF.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRTF.BackColor = System.Drawing.Color.White
        Me.btnRTF.Location = New System.Drawing.Point(692, 12)
        Me.btnRTF.Name = "btnRTF"
        Me.btnRTF.Size = New System.Drawing.Size(80, 40)
        Me.btnRTF.TabIndex = 1
        Me.btnRTF.Text = "Esporta RTF"
        Me.btnRTF.UseVisualStyleBackColor = False
        '
        'btnPDF
        '
        Me.btnPDF.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPDF.BackColor = System.Drawing.Color.White
        Me.btnPDF.Location = New System.Drawing.Point(692, 68)
        Me.btnPDF.Name = "btnPDF"
        Me.btnPDF.Size = New System.Drawing.Size(80, 40)
        Me.btnPDF.TabIndex = 2
        Me.btnPDF.Text = "Esporta PDF"
        Me.btnPDF.UseVisualStyleBackColor = False
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.BackColor = System.Drawing.Color.White
        Me.btnPrint.Location = New System.Drawing.Point(692, 123)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(80, 40)
        Me.btnPrint.TabIndex = 3
        Me.btnPrint.Text = "Stampa"
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 531)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Pagina"
        '
        'lblPagTot
        '
        Me.lblPagTot.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblPagTot.AutoSize = True
        Me.lblPagTot.Location = New System.Drawing.Point(90, 532)
        Me.lblPagTot.Name = "lblPagTot"
        Me.lblPagTot.Size = New System.Drawing.Size(12, 13)
        Me.lblPagTot.TabIndex = 5
        Me.lblPagTot.Text = "/"
        '
        'txtPag
        '
        Me.txtPag.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtPag.Location = New System.Drawing.Point(56, 529)
        Me.txtPag.Name = "txtPag"
        Me.txtPag.Size = New System.Drawing.Size(31, 20)
        Me.txtPag.TabIndex = 6
        Me.txtPag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnFirst
        '
        Me.btnFirst.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnFirst.BackColor = System.Drawing.Color.White
        Me.btnFirst.Image = My.Resources.Move_First
        Me.btnFirst.Location = New System.Drawing.Point(141, 529)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(20, 20)
        Me.btnFirst.TabIndex = 7
        Me.btnFirst.UseVisualStyleBackColor = False
        '
        'btnBack
        '
        Me.btnBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnBack.BackColor = System.Drawing.Color.White
        Me.btnBack.Image = My.Resources.Move_Back
        Me.btnBack.Location = New System.Drawing.Point(167, 529)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(20, 20)
        Me.btnBack.TabIndex = 8
        Me.btnBack.UseVisualStyleBackColor = False
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNext.BackColor = System.Drawing.Color.White
        Me.btnNext.Image = My.Resources.Move_Next
        Me.btnNext.Location = New System.Drawing.Point(193, 529)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(20, 20)
        Me.btnNext.TabIndex = 9
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'btnLast
        '
        Me.btnLast.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnLast.BackColor = System.Drawing.Color.White
        Me.btnLast.Image = My.Resources.Move_Last
        Me.btnLast.Location = New System.Drawing.Point(219, 529)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(20, 20)
        Me.btnLast.TabIndex = 10
        Me.btnLast.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(692, 472)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(80, 40)
        Me.Button1.TabIndex = 28
        Me.Button1.Text = "Chiudi"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(301, 533)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 34
        Me.Label2.Text = "Zoom"
        '
        'btnZoomPiu
        '
        Me.btnZoomPiu.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnZoomPiu.BackColor = System.Drawing.Color.White
        Me.btnZoomPiu.Image = My.Resources.Zoom_Piu
        Me.btnZoomPiu.Location = New System.Drawing.Point(341, 527)
        Me.btnZoomPiu.Name = "btnZoomPiu"
        Me.btnZoomPiu.Size = New System.Drawing.Size(25, 25)
        Me.btnZoomPiu.TabIndex = 33
        Me.btnZoomPiu.UseVisualStyleBackColor = False
        '
        'btnZoomMeno
        '
        Me.btnZoomMeno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnZoomMeno.BackColor = System.Drawing.Color.White
        Me.btnZoomMeno.Image = My.Resources.Zoom_Meno
        Me.btnZoomMeno.Location = New System.Drawing.Point(372, 527)
        Me.btnZoomMeno.Name = "btnZoomMeno"
        Me.btnZoomMeno.Size = New System.Drawing.Size(25, 25)
        Me.btnZoomMeno.TabIndex = 32
        Me.btnZoomMeno.UseVisualStyleBackColor = False
        '
        'imlPiccoleD
        '
        Me.imlPiccoleD.ImageStream = CType(resources.GetObject("imlPiccoleD.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlPiccoleD.TransparentColor = System.Drawing.Color.Transparent
        Me.imlPiccoleD.Images.SetKeyName(0, "S.png")
        Me.imlPiccoleD.Images.SetKeyName(1, "1.png")
        Me.imlPiccoleD.Images.SetKeyName(2, "2.png")
        Me.imlPiccoleD.Images.SetKeyName(3, "3.png")
        Me.imlPiccoleD.Images.SetKeyName(4, "4.png")
        Me.imlPiccoleD.Images.SetKeyName(5, "5.png")
        Me.imlPiccoleD.Images.SetKeyName(6, "6.png")
        Me.imlPiccoleD.Images.SetKeyName(7, "7.png")
        Me.imlPiccoleD.Images.SetKeyName(8, "8.png")
        '
        'imlPiccoleG
        '
        Me.imlPiccoleG.ImageStream = CType(resources.GetObject("imlPiccoleG.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlPiccoleG.TransparentColor = System.Drawing.Color.Transparent
        Me.imlPiccoleG.Images.SetKeyName(0, "S.png")
        Me.imlPiccoleG.Images.SetKeyName(1, "1.png")
        Me.imlPiccoleG.Images.SetKeyName(2, "2.png")
        Me.imlPiccoleG.Images.SetKeyName(3, "3.png")
        Me.imlPiccoleG.Images.SetKeyName(4, "4.png")
        Me.imlPiccoleG.Images.SetKeyName(5, "5.png")
        Me.imlPiccoleG.Images.SetKeyName(6, "6.png")
        Me.imlPiccoleG.Images.SetKeyName(7, "7.png")
        Me.imlPiccoleG.Images.SetKeyName(8, "8.png")
        '
        'FrmRTFrep
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnZoomPiu)
        Me.Controls.Add(Me.btnZoomMeno)
        Me.Controls.Add(Me.btnLast)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnFirst)
        Me.Controls.Add(Me.txtPag)
        Me.Controls.Add(Me.lblPagTot)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnPDF)
        Me.Controls.Add(Me.btnRTF)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.pnlView)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmRTFrep"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relazione"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlView As System.Windows.Forms.Panel
    Friend WithEvents btnRTF As System.Windows.Forms.Button
    Friend WithEvents btnPDF As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblPagTot As System.Windows.Forms.Label
    Friend WithEvents txtPag As System.Windows.Forms.TextBox
    Friend WithEvents btnFirst As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnLast As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnZoomPiu As System.Windows.Forms.Button
    Friend WithEvents btnZoomMeno As System.Windows.Forms.Button
    Friend WithEvents imlPiccoleD As System.Windows.Forms.ImageList
    Friend WithEvents imlPiccoleG As System.Windows.Forms.ImageList
End Class
