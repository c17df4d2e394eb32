Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMainEcho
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container()
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMainEcho))
Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("D 2m,n,T,w - Isolamento acustico di facciata")
Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("R'w - Potere fonoisolante dei divisori - Pareti")
Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("R'w - Potere fonoisolante dei divisori - Solai")
Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("L'nw - Livello di rumore da calpestio")
Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("L Aeq - Impianti a funzionamento continuo ")
Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("L ASmax - Impianti a funzionamento discontinuo ")
Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("T60 - Tempo di riverberazione")
Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Progetto", New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3, TreeNode4, TreeNode5, TreeNode6, TreeNode7})
Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Sintetica")
Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Con dettaglio calcoli")
Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Con dettaglio stratigrafie")
Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Relazione", New System.Windows.Forms.TreeNode() {TreeNode9, TreeNode10, TreeNode11})
Me.MenuStrip = New System.Windows.Forms.MenuStrip()
Me.ProgMenu = New System.Windows.Forms.ToolStripMenuItem()
Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
Me.RapProgToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
Me.ClassProgToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
Me.ClassCollToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
Me.RelazioneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
Me.SinteticaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
Me.ConDettaglioCalcoliToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
Me.ConDettaglioStratigrafieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
Me.ArchMenu = New System.Windows.Forms.ToolStripMenuItem()
Me.ImportaDaDatabaseEsterniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
Me.ModificaPercorsoArchivioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
Me.ArchivioElementiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
Me.ArchivioStratigrafieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
Me.ArchivioMaterialiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
Me.ArchivioMaterialeFonoassorbentiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
Me.RapMenu = New System.Windows.Forms.ToolStripMenuItem()
Me.D2mnTwToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
Me.RwParetiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
Me.RwSolaiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
Me.LnwToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
Me.T60ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
Me.ManualeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
Me.MetodiStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
Me.pnlZenvozo = New System.Windows.Forms.Panel()
Me.lblTep = New System.Windows.Forms.Label()
Me.PictureBox2 = New System.Windows.Forms.PictureBox()
Me.pnlLeft = New System.Windows.Forms.Panel()
Me.TvwEcho = New System.Windows.Forms.TreeView()
Me.ImlTree = New System.Windows.Forms.ImageList(Me.components)
Me.MenuStrip.SuspendLayout()
Me.pnlZenvozo.SuspendLayout()
CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
Me.pnlLeft.SuspendLayout()
Me.SuspendLayout()
'
'MenuStrip
'
Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProgMenu, Me.ArchMenu, Me.RapMenu, Me.HelpMenu})
Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
Me.MenuStrip.Name = "MenuStrip"
Me.MenuStrip.Size = New System.Drawing.Size(979, 24)
Me.MenuStrip.TabIndex = 5
Me.MenuStrip.Text = "MenuStrip"
'
'ProgMenu
'
Me.ProgMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripSeparator3, Me.RelazioneToolStripMenuItem, Me.ToolStripSeparator4, Me.ExitToolStripMenuItem})
Me.ProgMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
Me.ProgMenu.Name = "ProgMenu"
Me.ProgMenu.Size = New System.Drawing.Size(65, 20)
Me.ProgMenu.Text = "Progetto"
'
'NewToolStripMenuItem
'
Me.NewToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
Me.NewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RapProgToolStripMenuItem, Me.ClassProgToolStripMenuItem, Me.ClassCollToolStripMenuItem})
Me.NewToolStripMenuItem.Image = CType(resources.GetObject("NewToolStripMenuItem.Image"), System.Drawing.Image)
Me.NewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
Me.NewToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
Me.NewToolStripMenuItem.Text = "&Nuovo"
'
'RapProgToolStripMenuItem
'
Me.RapProgToolStripMenuItem.Name = "RapProgToolStripMenuItem"
Me.RapProgToolStripMenuItem.Size = New System.Drawing.Size(380, 22)
Me.RapProgToolStripMenuItem.Text = "Progetto requisiti acustici passivi (DPCM 5-12-97)"
'
'ClassProgToolStripMenuItem
'
Me.ClassProgToolStripMenuItem.Name = "ClassProgToolStripMenuItem"
Me.ClassProgToolStripMenuItem.Size = New System.Drawing.Size(380, 22)
Me.ClassProgToolStripMenuItem.Text = "Classificazione acustica (UNI 11367) - da progetto"
'
'ClassCollToolStripMenuItem
'
Me.ClassCollToolStripMenuItem.Name = "ClassCollToolStripMenuItem"
Me.ClassCollToolStripMenuItem.Size = New System.Drawing.Size(380, 22)
Me.ClassCollToolStripMenuItem.Text = "Classificazione acustica (UNI 11367) - da collaudo in opera"
'
'OpenToolStripMenuItem
'
Me.OpenToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
Me.OpenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
Me.OpenToolStripMenuItem.ShortcutKeyDisplayString = ""
Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
Me.OpenToolStripMenuItem.Text = "&Apri"
'
'SaveToolStripMenuItem
'
Me.SaveToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
Me.SaveToolStripMenuItem.Enabled = False
Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
Me.SaveToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
Me.SaveToolStripMenuItem.Text = "&Salva"
'
'SaveAsToolStripMenuItem
'
Me.SaveAsToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
Me.SaveAsToolStripMenuItem.Enabled = False
Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
Me.SaveAsToolStripMenuItem.Text = "Salva &con nome"
'
'ToolStripSeparator3
'
Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
Me.ToolStripSeparator3.Size = New System.Drawing.Size(155, 6)
'
'RelazioneToolStripMenuItem
'
Me.RelazioneToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SinteticaToolStripMenuItem, Me.ConDettaglioCalcoliToolStripMenuItem, Me.ConDettaglioStratigrafieToolStripMenuItem})
Me.RelazioneToolStripMenuItem.Enabled = False
Me.RelazioneToolStripMenuItem.Name = "RelazioneToolStripMenuItem"
Me.RelazioneToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
Me.RelazioneToolStripMenuItem.Text = "Relazione"
Me.RelazioneToolStripMenuItem.Visible = False
'
'SinteticaToolStripMenuItem
'
Me.SinteticaToolStripMenuItem.Name = "SinteticaToolStripMenuItem"
Me.SinteticaToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
Me.SinteticaToolStripMenuItem.Text = "Sintetica"
'
'ConDettaglioCalcoliToolStripMenuItem
'
Me.ConDettaglioCalcoliToolStripMenuItem.Name = "ConDettaglioCalcoliToolStripMenuItem"
Me.ConDettaglioCalcoliToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
Me.ConDettaglioCalcoliToolStripMenuItem.Text = "Con dettaglio calcoli"
'
'ConDettaglioStratigrafieToolStripMenuItem
'
Me.ConDettaglioStratigrafieToolStripMenuItem.Name = "ConDettaglioStratigrafieToolStripMenuItem"
Me.ConDettaglioStratigrafieToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
Me.ConDettaglioStratigrafieToolStripMenuItem.Text = "Con dettaglio stratigrafie"
Me.ConDettaglioStratigrafieToolStripMenuItem.Visible = False
'
'ToolStripSeparator4
'
Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
Me.ToolStripSeparator4.Size = New System.Drawing.Size(155, 6)
Me.ToolStripSeparator4.Visible = False
'
'ExitToolStripMenuItem
'
Me.ExitToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
Me.ExitToolStripMenuItem.Text = "E&sci"
'
'ArchMenu
'
Me.ArchMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportaDaDatabaseEsterniToolStripMenuItem, Me.ModificaPercorsoArchivioToolStripMenuItem, Me.ToolStripMenuItem1, Me.ArchivioElementiToolStripMenuItem, Me.ArchivioStratigrafieToolStripMenuItem, Me.ArchivioMaterialiToolStripMenuItem, Me.ArchivioMaterialeFonoassorbentiToolStripMenuItem})
Me.ArchMenu.Name = "ArchMenu"
Me.ArchMenu.Size = New System.Drawing.Size(56, 20)
Me.ArchMenu.Text = "&Archivi"
'
'ImportaDaDatabaseEsterniToolStripMenuItem
'
Me.ImportaDaDatabaseEsterniToolStripMenuItem.Name = "ImportaDaDatabaseEsterniToolStripMenuItem"
Me.ImportaDaDatabaseEsterniToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
Me.ImportaDaDatabaseEsterniToolStripMenuItem.Text = "Importa da database esterni"
Me.ImportaDaDatabaseEsterniToolStripMenuItem.Visible = False
'
'ModificaPercorsoArchivioToolStripMenuItem
'
Me.ModificaPercorsoArchivioToolStripMenuItem.Name = "ModificaPercorsoArchivioToolStripMenuItem"
Me.ModificaPercorsoArchivioToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
Me.ModificaPercorsoArchivioToolStripMenuItem.Text = "Modifica percorso archivio"
Me.ModificaPercorsoArchivioToolStripMenuItem.Visible = False
'
'ToolStripMenuItem1
'
Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
Me.ToolStripMenuItem1.Size = New System.Drawing.Size(249, 6)
Me.ToolStripMenuItem1.Visible = False
'
'ArchivioElementiToolStripMenuItem
'
Me.ArchivioElementiToolStripMenuItem.Name = "ArchivioElementiToolStripMenuItem"
Me.ArchivioElementiToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
Me.ArchivioElementiToolStripMenuItem.Text = "Archivio elementi"
'
'ArchivioStratigrafieToolStripMenuItem
'
Me.ArchivioStratigrafieToolStripMenuItem.Name = "ArchivioStratigrafieToolStripMenuItem"
Me.ArchivioStratigrafieToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
Me.ArchivioStratigrafieToolStripMenuItem.Text = "Archivio stratigrafie"
'
'ArchivioMaterialiToolStripMenuItem
'
Me.ArchivioMaterialiToolStripMenuItem.Name = "ArchivioMaterialiToolStripMenuItem"
Me.ArchivioMaterialiToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
Me.ArchivioMaterialiToolStripMenuItem.Text = "Archivio materiali"
'
'ArchivioMaterialeFonoassorbentiToolStripMenuItem
'
Me.ArchivioMaterialeFonoassorbentiToolStripMenuItem.Name = "ArchivioMaterialeFonoassorbentiToolStripMenuItem"
Me.ArchivioMaterialeFonoassorbentiToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
Me.ArchivioMaterialeFonoassorbentiToolStripMenuItem.Text = "Archivio materiale fonoassorbenti"
'
'RapMenu
'
Me.RapMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.D2mnTwToolStripMenuItem, Me.RwParetiToolStripMenuItem, Me.RwSolaiToolStripMenuItem, Me.LnwToolStripMenuItem, Me.T60ToolStripMenuItem})
Me.RapMenu.Name = "RapMenu"
Me.RapMenu.Size = New System.Drawing.Size(209, 20)
Me.RapMenu.Text = "&Calcoli su singoli elementi/ambienti"
Me.RapMenu.Visible = False
'
'D2mnTwToolStripMenuItem
'
Me.D2mnTwToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
Me.D2mnTwToolStripMenuItem.Name = "D2mnTwToolStripMenuItem"
Me.D2mnTwToolStripMenuItem.Size = New System.Drawing.Size(308, 22)
Me.D2mnTwToolStripMenuItem.Text = "D 2m,nT,w - Isolamento acustico di facciata"
'
'RwParetiToolStripMenuItem
'
Me.RwParetiToolStripMenuItem.Name = "RwParetiToolStripMenuItem"
Me.RwParetiToolStripMenuItem.Size = New System.Drawing.Size(308, 22)
Me.RwParetiToolStripMenuItem.Text = "R'w - Potere fonoisolante dei divisori - Pareti"
'
'RwSolaiToolStripMenuItem
'
Me.RwSolaiToolStripMenuItem.Name = "RwSolaiToolStripMenuItem"
Me.RwSolaiToolStripMenuItem.Size = New System.Drawing.Size(308, 22)
Me.RwSolaiToolStripMenuItem.Text = "R'w - Potere fonoisolante dei divisori - Solai"
'
'LnwToolStripMenuItem
'
Me.LnwToolStripMenuItem.Name = "LnwToolStripMenuItem"
Me.LnwToolStripMenuItem.Size = New System.Drawing.Size(308, 22)
Me.LnwToolStripMenuItem.Text = "L' nw - Livello di rumore da calpestio"
'
'T60ToolStripMenuItem
'
Me.T60ToolStripMenuItem.Name = "T60ToolStripMenuItem"
Me.T60ToolStripMenuItem.Size = New System.Drawing.Size(308, 22)
Me.T60ToolStripMenuItem.Text = "T60 - Tempo di riverberazione"
'
'HelpMenu
'
Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ManualeToolStripMenuItem, Me.MetodiStripMenuItem2, Me.AboutToolStripMenuItem})
Me.HelpMenu.Name = "HelpMenu"
Me.HelpMenu.Size = New System.Drawing.Size(24, 20)
Me.HelpMenu.Text = "&?"
'
'ManualeToolStripMenuItem
'
Me.ManualeToolStripMenuItem.Name = "ManualeToolStripMenuItem"
Me.ManualeToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
Me.ManualeToolStripMenuItem.Text = "Manuale del software"
'
'MetodiStripMenuItem2
'
Me.MetodiStripMenuItem2.Name = "MetodiStripMenuItem2"
Me.MetodiStripMenuItem2.Size = New System.Drawing.Size(187, 22)
Me.MetodiStripMenuItem2.Text = "Metodi di calcolo"
Me.MetodiStripMenuItem2.Visible = False
'
'AboutToolStripMenuItem
'
Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
Me.AboutToolStripMenuItem.Text = "&Informazioni su..."
'
'pnlZenvozo
'
Me.pnlZenvozo.BackColor = System.Drawing.Color.White
Me.pnlZenvozo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
Me.pnlZenvozo.Controls.Add(Me.lblTep)
Me.pnlZenvozo.Controls.Add(Me.PictureBox2)
Me.pnlZenvozo.Dock = System.Windows.Forms.DockStyle.Bottom
Me.pnlZenvozo.Location = New System.Drawing.Point(0, 470)
Me.pnlZenvozo.Name = "pnlZenvozo"
Me.pnlZenvozo.Size = New System.Drawing.Size(979, 47)
Me.pnlZenvozo.TabIndex = 26
'
'lblTep
'
Me.lblTep.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.lblTep.AutoSize = True
Me.lblTep.BackColor = System.Drawing.Color.Transparent
Me.lblTep.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblTep.Location = New System.Drawing.Point(811, 34)
Me.lblTep.Name = "lblTep"
Me.lblTep.Size = New System.Drawing.Size(153, 26)
Me.lblTep.TabIndex = 28
Me.lblTep.Text = "Distribuito da Distributore Esempio srl" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tutti i diritti sono riservati"
Me.lblTep.TextAlign = System.Drawing.ContentAlignment.MiddleRight
Me.lblTep.Visible = False
'
'PictureBox2
'
Me.PictureBox2.BackgroundImage = My.Resources.Resources.TPC1
Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
Me.PictureBox2.Image = My.Resources.Resources.DALSANIXgroup
Me.PictureBox2.Location = New System.Drawing.Point(0, 0)
Me.PictureBox2.Name = "PictureBox2"
Me.PictureBox2.Size = New System.Drawing.Size(197, 44)
Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
Me.PictureBox2.TabIndex = 24
Me.PictureBox2.TabStop = False
'
'pnlLeft
'
Me.pnlLeft.Controls.Add(Me.TvwEcho)
Me.pnlLeft.Dock = System.Windows.Forms.DockStyle.Left
Me.pnlLeft.Location = New System.Drawing.Point(0, 24)
Me.pnlLeft.Name = "pnlLeft"
Me.pnlLeft.Size = New System.Drawing.Size(237, 446)
Me.pnlLeft.TabIndex = 28
Me.pnlLeft.Visible = False
'
'TvwEcho
'
Me.TvwEcho.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.TvwEcho.ImageIndex = 0
Me.TvwEcho.ImageList = Me.ImlTree
Me.TvwEcho.Location = New System.Drawing.Point(11, 0)
Me.TvwEcho.Name = "TvwEcho"
TreeNode1.Name = "ndD2mn"
TreeNode1.Tag = "0"
TreeNode1.Text = "D 2m,n,T,w - Isolamento acustico di facciata"
TreeNode2.Name = "ndRwPar"
TreeNode2.Tag = "0"
TreeNode2.Text = "R'w - Potere fonoisolante dei divisori - Pareti"
TreeNode3.Name = "ndRwSol"
TreeNode3.Tag = "0"
TreeNode3.Text = "R'w - Potere fonoisolante dei divisori - Solai"
TreeNode4.Name = "ndLnw"
TreeNode4.Tag = "0"
TreeNode4.Text = "L'nw - Livello di rumore da calpestio"
TreeNode5.Name = "ndLc"
TreeNode5.Tag = "0"
TreeNode5.Text = "L Aeq - Impianti a funzionamento continuo "
TreeNode6.Name = "ndLd"
TreeNode6.Tag = "0"
TreeNode6.Text = "L ASmax - Impianti a funzionamento discontinuo "
TreeNode7.Name = "ndT60"
TreeNode7.Tag = "0"
TreeNode7.Text = "T60 - Tempo di riverberazione"
TreeNode8.Name = "ndProg"
TreeNode8.Tag = "-1"
TreeNode8.Text = "Progetto"
TreeNode9.Name = "ndRel"
TreeNode9.Tag = "0"
TreeNode9.Text = "Sintetica"
TreeNode10.Name = "ndRel"
TreeNode10.Tag = "1"
TreeNode10.Text = "Con dettaglio calcoli"
TreeNode11.Name = "ndRel"
TreeNode11.Tag = "2"
TreeNode11.Text = "Con dettaglio stratigrafie"
TreeNode12.Name = "ndRel"
TreeNode12.Tag = "-1"
TreeNode12.Text = "Relazione"
Me.TvwEcho.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode8, TreeNode12})
Me.TvwEcho.SelectedImageIndex = 1
Me.TvwEcho.Size = New System.Drawing.Size(215, 437)
Me.TvwEcho.TabIndex = 0
'
'ImlTree
'
Me.ImlTree.ImageStream = CType(resources.GetObject("ImlTree.ImageStream"), System.Windows.Forms.ImageListStreamer)
Me.ImlTree.TransparentColor = System.Drawing.Color.Transparent
Me.ImlTree.Images.SetKeyName(0, "biancoGrigio.png")
Me.ImlTree.Images.SetKeyName(1, "azzurro.png")
'
'FrmMainEcho
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.ClientSize = New System.Drawing.Size(979, 517)
Me.Controls.Add(Me.pnlLeft)
Me.Controls.Add(Me.pnlZenvozo)
Me.Controls.Add(Me.MenuStrip)
Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
Me.IsMdiContainer = True
Me.MainMenuStrip = Me.MenuStrip
Me.Name = "FrmMainEcho"
Me.Text = "WELTAVAN 7"
Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
Me.MenuStrip.ResumeLayout(False)
Me.MenuStrip.PerformLayout()
Me.pnlZenvozo.ResumeLayout(False)
Me.pnlZenvozo.PerformLayout()
CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
Me.pnlLeft.ResumeLayout(False)
Me.ResumeLayout(False)
Me.PerformLayout()

End Sub
    Friend WithEvents ManualeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents pnlZenvozo As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblTep As System.Windows.Forms.Label
    Friend WithEvents ArchMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArchivioElementiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArchivioStratigrafieToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArchivioMaterialiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RapMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents D2mnTwToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RwParetiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LnwToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T60ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RapProgToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClassCollToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClassProgToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RwSolaiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelazioneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MetodiStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SinteticaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConDettaglioCalcoliToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConDettaglioStratigrafieToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportaDaDatabaseEsterniToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModificaPercorsoArchivioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents pnlLeft As System.Windows.Forms.Panel
    Friend WithEvents TvwEcho As System.Windows.Forms.TreeView
    Friend WithEvents ImlTree As System.Windows.Forms.ImageList
    Friend WithEvents ArchivioMaterialeFonoassorbentiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
