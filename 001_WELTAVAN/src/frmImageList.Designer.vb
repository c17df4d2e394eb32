<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmImageList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmImageList))
        Me.imlTPS = New System.Windows.Forms.ImageList(Me.components)
        Me.imlTPD = New System.Windows.Forms.ImageList(Me.components)
        Me.imlTPC = New System.Windows.Forms.ImageList(Me.components)
        Me.imlTPL = New System.Windows.Forms.ImageList(Me.components)
        Me.imlTSL = New System.Windows.Forms.ImageList(Me.components)
        Me.imlTSP = New System.Windows.Forms.ImageList(Me.components)
        Me.imlAME = New System.Windows.Forms.ImageList(Me.components)
        Me.imlAzienda = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'imlTPS
        '
        Me.imlTPS.ImageStream = CType(resources.GetObject("imlTPS.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlTPS.TransparentColor = System.Drawing.Color.Transparent
        Me.imlTPS.Images.SetKeyName(0, "TPS1.png")
        Me.imlTPS.Images.SetKeyName(1, "TPS2.png")
        Me.imlTPS.Images.SetKeyName(2, "TPS3.png")
        Me.imlTPS.Images.SetKeyName(3, "TPS4.png")
        Me.imlTPS.Images.SetKeyName(4, "TPS5.png")
        Me.imlTPS.Images.SetKeyName(5, "TPS6.png")
        Me.imlTPS.Images.SetKeyName(6, "TPS7.png")
        Me.imlTPS.Images.SetKeyName(7, "TPS8.png")
        Me.imlTPS.Images.SetKeyName(8, "TPS9.png")
        Me.imlTPS.Images.SetKeyName(9, "TPS10.png")
        Me.imlTPS.Images.SetKeyName(10, "TPS11.png")
        Me.imlTPS.Images.SetKeyName(11, "TPS12.png")
        Me.imlTPS.Images.SetKeyName(12, "TPS13.png")
        Me.imlTPS.Images.SetKeyName(13, "TPS14.png")
        Me.imlTPS.Images.SetKeyName(14, "TPS15.png")
        Me.imlTPS.Images.SetKeyName(15, "TPS16.png")
        Me.imlTPS.Images.SetKeyName(16, "TPS17.png")
        Me.imlTPS.Images.SetKeyName(17, "TPS18.png")
        Me.imlTPS.Images.SetKeyName(18, "TPS19.png")
        Me.imlTPS.Images.SetKeyName(19, "TPS20.png")
        Me.imlTPS.Images.SetKeyName(20, "TPS21.png")
        Me.imlTPS.Images.SetKeyName(21, "TPS22.png")
        Me.imlTPS.Images.SetKeyName(22, "TPS23.png")
        Me.imlTPS.Images.SetKeyName(23, "TPS24.png")
        '
        'imlTPD
        '
        Me.imlTPD.ImageStream = CType(resources.GetObject("imlTPD.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlTPD.TransparentColor = System.Drawing.Color.Transparent
        Me.imlTPD.Images.SetKeyName(0, "TPD1.png")
        Me.imlTPD.Images.SetKeyName(1, "TPD2.png")
        Me.imlTPD.Images.SetKeyName(2, "TPD3.png")
        Me.imlTPD.Images.SetKeyName(3, "TPD4.png")
        Me.imlTPD.Images.SetKeyName(4, "TPD5.png")
        Me.imlTPD.Images.SetKeyName(5, "TPD6.png")
        Me.imlTPD.Images.SetKeyName(6, "TPD7.png")
        Me.imlTPD.Images.SetKeyName(7, "TPD8.png")
        Me.imlTPD.Images.SetKeyName(8, "TPD9.png")
        Me.imlTPD.Images.SetKeyName(9, "TPD10.png")
        Me.imlTPD.Images.SetKeyName(10, "TPD11.png")
        Me.imlTPD.Images.SetKeyName(11, "TPD12.png")
        Me.imlTPD.Images.SetKeyName(12, "TPD13.png")
        Me.imlTPD.Images.SetKeyName(13, "TPD14.png")
        Me.imlTPD.Images.SetKeyName(14, "TPD15.png")
        Me.imlTPD.Images.SetKeyName(15, "TPD16.png")
        Me.imlTPD.Images.SetKeyName(16, "TPD17.png")
        Me.imlTPD.Images.SetKeyName(17, "TPD18.png")
        Me.imlTPD.Images.SetKeyName(18, "TPD19.png")
        Me.imlTPD.Images.SetKeyName(19, "TPD20.png")
        Me.imlTPD.Images.SetKeyName(20, "TPD21.png")
        Me.imlTPD.Images.SetKeyName(21, "TPD22.png")
        Me.imlTPD.Images.SetKeyName(22, "TPD23.png")
        Me.imlTPD.Images.SetKeyName(23, "TPD24.png")
        Me.imlTPD.Images.SetKeyName(24, "TPD25.png")
        Me.imlTPD.Images.SetKeyName(25, "TPD26.png")
        Me.imlTPD.Images.SetKeyName(26, "TPD27.png")
        Me.imlTPD.Images.SetKeyName(27, "TPD31.png")
        Me.imlTPD.Images.SetKeyName(28, "TPD32.png")
        Me.imlTPD.Images.SetKeyName(29, "TPD33.png")
        Me.imlTPD.Images.SetKeyName(30, "TPD34.png")
        Me.imlTPD.Images.SetKeyName(31, "TPD35.png")
        Me.imlTPD.Images.SetKeyName(32, "TPD36.png")
        Me.imlTPD.Images.SetKeyName(33, "TPD37.png")
        Me.imlTPD.Images.SetKeyName(34, "TPD38.png")
        Me.imlTPD.Images.SetKeyName(35, "TPD41.png")
        Me.imlTPD.Images.SetKeyName(36, "TPD42.png")
        Me.imlTPD.Images.SetKeyName(37, "TPD43.png")
        Me.imlTPD.Images.SetKeyName(38, "TPD44.png")
        Me.imlTPD.Images.SetKeyName(39, "TPD45.png")
        Me.imlTPD.Images.SetKeyName(40, "TPD47.png")
        Me.imlTPD.Images.SetKeyName(41, "TPD48.png")
        Me.imlTPD.Images.SetKeyName(42, "TPD49.png")
        Me.imlTPD.Images.SetKeyName(43, "TPD50.png")
        Me.imlTPD.Images.SetKeyName(44, "TPD54.png")
        Me.imlTPD.Images.SetKeyName(45, "TPD60.png")
        Me.imlTPD.Images.SetKeyName(46, "TPD61.png")
        Me.imlTPD.Images.SetKeyName(47, "TPD62.png")
        '
        'imlTPC
        '
        Me.imlTPC.ImageStream = CType(resources.GetObject("imlTPC.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlTPC.TransparentColor = System.Drawing.Color.Transparent
        Me.imlTPC.Images.SetKeyName(0, "TPC1.png")
        Me.imlTPC.Images.SetKeyName(1, "TPC2.png")
        Me.imlTPC.Images.SetKeyName(2, "TPC3.png")
        Me.imlTPC.Images.SetKeyName(3, "TPC4.png")
        Me.imlTPC.Images.SetKeyName(4, "TPC5.png")
        Me.imlTPC.Images.SetKeyName(5, "TPC6.png")
        Me.imlTPC.Images.SetKeyName(6, "TPC7.png")
        Me.imlTPC.Images.SetKeyName(7, "TPC8.png")
        Me.imlTPC.Images.SetKeyName(8, "TPC9.png")
        Me.imlTPC.Images.SetKeyName(9, "TPC10.png")
        Me.imlTPC.Images.SetKeyName(10, "TPC11.png")
        Me.imlTPC.Images.SetKeyName(11, "TPC12.png")
        Me.imlTPC.Images.SetKeyName(12, "TPC13.png")
        Me.imlTPC.Images.SetKeyName(13, "TPC14.png")
        Me.imlTPC.Images.SetKeyName(14, "TPC15.png")
        Me.imlTPC.Images.SetKeyName(15, "TPC18.png")
        Me.imlTPC.Images.SetKeyName(16, "TPC19.png")
        Me.imlTPC.Images.SetKeyName(17, "TPC22.png")
        Me.imlTPC.Images.SetKeyName(18, "TPC23.png")
        Me.imlTPC.Images.SetKeyName(19, "TPC27.png")
        Me.imlTPC.Images.SetKeyName(20, "TPC28.png")
        Me.imlTPC.Images.SetKeyName(21, "TPC34.png")
        Me.imlTPC.Images.SetKeyName(22, "TPC35.png")
        Me.imlTPC.Images.SetKeyName(23, "TPC36.png")
        Me.imlTPC.Images.SetKeyName(24, "TPC37.png")
        Me.imlTPC.Images.SetKeyName(25, "TPC38.png")
        Me.imlTPC.Images.SetKeyName(26, "TPC39.png")
        Me.imlTPC.Images.SetKeyName(27, "TPC40.png")
        Me.imlTPC.Images.SetKeyName(28, "TPC41.png")
        Me.imlTPC.Images.SetKeyName(29, "TPC42.png")
        Me.imlTPC.Images.SetKeyName(30, "TPC43.png")
        Me.imlTPC.Images.SetKeyName(31, "TPC46.png")
        Me.imlTPC.Images.SetKeyName(32, "TPC47.png")
        Me.imlTPC.Images.SetKeyName(33, "TPC48.png")
        Me.imlTPC.Images.SetKeyName(34, "TPC49.png")
        '
        'imlTPL
        '
        Me.imlTPL.ImageStream = CType(resources.GetObject("imlTPL.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlTPL.TransparentColor = System.Drawing.Color.Transparent
        Me.imlTPL.Images.SetKeyName(0, "TPL1.png")
        Me.imlTPL.Images.SetKeyName(1, "TPL2.png")
        Me.imlTPL.Images.SetKeyName(2, "TPL3.png")
        Me.imlTPL.Images.SetKeyName(3, "TPL4.png")
        Me.imlTPL.Images.SetKeyName(4, "TPL5.png")
        Me.imlTPL.Images.SetKeyName(5, "TPL6.png")
        Me.imlTPL.Images.SetKeyName(6, "TPL7.png")
        Me.imlTPL.Images.SetKeyName(7, "TPL8.png")
        Me.imlTPL.Images.SetKeyName(8, "TPL9.png")
        Me.imlTPL.Images.SetKeyName(9, "TPL10.png")
        Me.imlTPL.Images.SetKeyName(10, "TPL11.png")
        Me.imlTPL.Images.SetKeyName(11, "TPL12.png")
        Me.imlTPL.Images.SetKeyName(12, "TPL13.png")
        Me.imlTPL.Images.SetKeyName(13, "TPL14.png")
        Me.imlTPL.Images.SetKeyName(14, "TPL15.png")
        Me.imlTPL.Images.SetKeyName(15, "TPL16.png")
        Me.imlTPL.Images.SetKeyName(16, "TPL17.png")
        Me.imlTPL.Images.SetKeyName(17, "TPL18.png")
        Me.imlTPL.Images.SetKeyName(18, "TPL19.png")
        Me.imlTPL.Images.SetKeyName(19, "TPL20.png")
        Me.imlTPL.Images.SetKeyName(20, "TPL21.png")
        Me.imlTPL.Images.SetKeyName(21, "TPL22.png")
        Me.imlTPL.Images.SetKeyName(22, "TPL23.png")
        Me.imlTPL.Images.SetKeyName(23, "TPL24.png")
        Me.imlTPL.Images.SetKeyName(24, "TPL25.png")
        Me.imlTPL.Images.SetKeyName(25, "TPL26.png")
        Me.imlTPL.Images.SetKeyName(26, "TPL27.png")
        Me.imlTPL.Images.SetKeyName(27, "TPL28.png")
        Me.imlTPL.Images.SetKeyName(28, "TPL29.png")
        Me.imlTPL.Images.SetKeyName(29, "TPL30.png")
        Me.imlTPL.Images.SetKeyName(30, "TPL31.png")
        '
        'imlTSL
        '
        Me.imlTSL.ImageStream = CType(resources.GetObject("imlTSL.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlTSL.TransparentColor = System.Drawing.Color.Transparent
        Me.imlTSL.Images.SetKeyName(0, "TSL1.jpg")
        Me.imlTSL.Images.SetKeyName(1, "TSL2.jpg")
        Me.imlTSL.Images.SetKeyName(2, "TSL3.jpg")
        Me.imlTSL.Images.SetKeyName(3, "TSL4.jpg")
        Me.imlTSL.Images.SetKeyName(4, "TSL5.jpg")
        Me.imlTSL.Images.SetKeyName(5, "TSL6.jpg")
        Me.imlTSL.Images.SetKeyName(6, "TSL7.jpg")
        Me.imlTSL.Images.SetKeyName(7, "TSL9.jpg")
        Me.imlTSL.Images.SetKeyName(8, "TSL12.jpg")
        Me.imlTSL.Images.SetKeyName(9, "TSL13.jpg")
        Me.imlTSL.Images.SetKeyName(10, "TSL20.jpg")
        '
        'imlTSP
        '
        Me.imlTSP.ImageStream = CType(resources.GetObject("imlTSP.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlTSP.TransparentColor = System.Drawing.Color.Transparent
        Me.imlTSP.Images.SetKeyName(0, "TSP1.jpg")
        Me.imlTSP.Images.SetKeyName(1, "TSP2.jpg")
        '
        'imlAME
        '
        Me.imlAME.ImageStream = CType(resources.GetObject("imlAME.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlAME.TransparentColor = System.Drawing.Color.Transparent
        Me.imlAME.Images.SetKeyName(0, "AME1.png")
        Me.imlAME.Images.SetKeyName(1, "AME2.png")
        Me.imlAME.Images.SetKeyName(2, "AME3.png")
        Me.imlAME.Images.SetKeyName(3, "AME4.png")
        Me.imlAME.Images.SetKeyName(4, "AME5.png")
        Me.imlAME.Images.SetKeyName(5, "AME6.png")
        Me.imlAME.Images.SetKeyName(6, "AME7.png")
        Me.imlAME.Images.SetKeyName(7, "AME8.png")
        '
        'imlAzienda
        '
        Me.imlAzienda.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.imlAzienda.ImageSize = New System.Drawing.Size(70, 70)
        Me.imlAzienda.TransparentColor = System.Drawing.Color.Transparent
        '
        'frmImageList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 262)
        Me.Name = "frmImageList"
        Me.Text = "frmImageList"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents imlTPS As System.Windows.Forms.ImageList
    Friend WithEvents imlTPD As System.Windows.Forms.ImageList
    Friend WithEvents imlTPC As System.Windows.Forms.ImageList
    Friend WithEvents imlTPL As System.Windows.Forms.ImageList
    Friend WithEvents imlTSL As System.Windows.Forms.ImageList
    Friend WithEvents imlTSP As System.Windows.Forms.ImageList
    Friend WithEvents imlAME As System.Windows.Forms.ImageList
    Friend WithEvents imlAzienda As System.Windows.Forms.ImageList
End Class
