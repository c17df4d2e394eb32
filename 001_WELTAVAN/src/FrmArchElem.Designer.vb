<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmArchElem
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
        Dim TreeNode16 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pareti pesanti singole")
        Dim TreeNode17 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pareti pesanti doppie")
        Dim TreeNode18 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pareti leggere")
        Dim TreeNode19 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pareti con controparete")
        Dim TreeNode20 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pareti predefinite", New System.Windows.Forms.TreeNode() {TreeNode16, TreeNode17, TreeNode18, TreeNode19})
        Dim TreeNode21 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pareti utente")
        Dim TreeNode22 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pareti aziende ZENVOZO")
        Dim TreeNode23 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pareti", New System.Windows.Forms.TreeNode() {TreeNode20, TreeNode21, TreeNode22})
        Dim TreeNode24 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Solai in laterocemento")
        Dim TreeNode25 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Solai a predalles")
        Dim TreeNode26 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Solai predefiniti", New System.Windows.Forms.TreeNode() {TreeNode24, TreeNode25})
        Dim TreeNode27 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Solai utente")
        Dim TreeNode28 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Solai aziende ZENVOZO")
        Dim TreeNode29 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Solai", New System.Windows.Forms.TreeNode() {TreeNode26, TreeNode27, TreeNode28})
        Dim TreeNode30 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Tamponamenti opachi", New System.Windows.Forms.TreeNode() {TreeNode23, TreeNode29})
        Dim TreeNode31 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Contropareti utente")
        Dim TreeNode32 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Contropareti aziende ZENVOZO")
        Dim TreeNode33 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Contropareti", New System.Windows.Forms.TreeNode() {TreeNode31, TreeNode32})
        Dim TreeNode34 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Rivestimenti esterni utente")
        Dim TreeNode35 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Rivestimenti esterni", New System.Windows.Forms.TreeNode() {TreeNode34})
        Dim TreeNode36 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Anticalpestio predefiniti")
        Dim TreeNode37 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Anticalpestio utente")
        Dim TreeNode38 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Anticalpestio aziende ZENVOZO")
        Dim TreeNode39 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Rivestimenti anticalpestio", New System.Windows.Forms.TreeNode() {TreeNode36, TreeNode37, TreeNode38})
        Dim TreeNode40 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Controsoffitti utente")
        Dim TreeNode41 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Controsoffitti", New System.Windows.Forms.TreeNode() {TreeNode40})
        Dim TreeNode42 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Strati addizionali", New System.Windows.Forms.TreeNode() {TreeNode33, TreeNode35, TreeNode39, TreeNode41})
        Dim TreeNode43 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Serramenti predefiniti")
        Dim TreeNode44 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Serramenti utente")
        Dim TreeNode45 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Schiume e sigillanti")
        Dim TreeNode46 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Serramenti", New System.Windows.Forms.TreeNode() {TreeNode43, TreeNode44, TreeNode45})
        Dim TreeNode47 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Piccoli elementi predefiniti")
        Dim TreeNode48 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Piccoli elementi utente")
        Dim TreeNode49 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Piccoli elementi", New System.Windows.Forms.TreeNode() {TreeNode47, TreeNode48})
        Dim TreeNode50 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Selezionare il tipo di elemento", New System.Windows.Forms.TreeNode() {TreeNode30, TreeNode42, TreeNode46, TreeNode49})
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.trvElem = New System.Windows.Forms.TreeView()
        Me.pnlArea = New System.Windows.Forms.Panel()
        Me.LblM2 = New System.Windows.Forms.Label()
        Me.txtArea = New System.Windows.Forms.TextBox()
        Me.LblArea = New System.Windows.Forms.Label()
        Me.pnlMassaSpess = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtMassaSup = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSpess = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.pnlLnw = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtLnw = New System.Windows.Forms.TextBox()
        Me.lblLw = New System.Windows.Forms.Label()
        Me.txtDescrDett = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblCat = New System.Windows.Forms.Label()
        Me.btnMassaSup = New System.Windows.Forms.Button()
        Me.btnRw = New System.Windows.Forms.Button()
        Me.btnLnw = New System.Windows.Forms.Button()
        Me.btnDeltaLw = New System.Windows.Forms.Button()
        Me.btnDnew = New System.Windows.Forms.Button()
        Me.btnElim = New System.Windows.Forms.Button()
        Me.btnSalva = New System.Windows.Forms.Button()
        Me.btnNuovo = New System.Windows.Forms.Button()
        Me.picPar = New System.Windows.Forms.PictureBox()
        Me.txtDescr = New System.Windows.Forms.TextBox()
        Me.GrdElem = New System.Windows.Forms.DataGridView()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.colDescr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSpessPar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAreaPar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMassaSupPar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRwPar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colLnwPar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlDeltaLw = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtDeltaLw = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtCerca = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.btnRep = New System.Windows.Forms.Button()
        Me.btnDeltaRw = New System.Windows.Forms.Button()
        Me.PnlDeltaRw = New System.Windows.Forms.Panel()
        Me.LblDeltaRw = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtDnew = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.pnlDne = New System.Windows.Forms.Panel()
        Me.LblRw = New System.Windows.Forms.Label()
        Me.txtRw = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.pnlRw = New System.Windows.Forms.Panel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.pnlArea.SuspendLayout()
        Me.pnlMassaSpess.SuspendLayout()
        Me.pnlLnw.SuspendLayout()
        CType(Me.picPar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdElem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDeltaLw.SuspendLayout()
        Me.PnlDeltaRw.SuspendLayout()
        Me.pnlDne.SuspendLayout()
        Me.pnlRw.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'trvElem
        '
        Me.trvElem.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trvElem.Location = New System.Drawing.Point(10, 8)
        Me.trvElem.Name = "trvElem"
        TreeNode16.Name = "TPS"
        TreeNode16.Text = "Pareti pesanti singole"
        TreeNode17.Name = "TPD"
        TreeNode17.Text = "Pareti pesanti doppie"
        TreeNode18.Name = "TPL"
        TreeNode18.Text = "Pareti leggere"
        TreeNode19.Name = "TPC"
        TreeNode19.Text = "Pareti con controparete"
        TreeNode20.Name = "TPE"
        TreeNode20.Text = "Pareti predefinite"
        TreeNode21.Name = "TPU"
        TreeNode21.Text = "Pareti utente"
        TreeNode22.Name = "TPA"
        TreeNode22.Text = "Pareti aziende ZENVOZO"
        TreeNode23.Name = "TP"
        TreeNode23.Text = "Pareti"
        TreeNode24.Name = "TSL"
        TreeNode24.Text = "Solai in laterocemento"
        TreeNode25.Name = "TSP"
        TreeNode25.Text = "Solai a predalles"
        TreeNode26.Name = "TSE"
        TreeNode26.Text = "Solai predefiniti"
        TreeNode27.Name = "TSU"
        TreeNode27.Text = "Solai utente"
        TreeNode28.Name = "TSA"
        TreeNode28.Text = "Solai aziende ZENVOZO"
        TreeNode29.Name = "TS"
        TreeNode29.Text = "Solai"
        TreeNode30.Name = "T"
        TreeNode30.Text = "Tamponamenti opachi"
        TreeNode31.Name = "APU"
        TreeNode31.Text = "Contropareti utente"
        TreeNode32.Name = "APA"
        TreeNode32.Text = "Contropareti aziende ZENVOZO"
        TreeNode33.Name = "AP"
        TreeNode33.Text = "Contropareti"
        TreeNode34.Name = "ACU"
        TreeNode34.Text = "Rivestimenti esterni utente"
        TreeNode35.Name = "AC"
        TreeNode35.Text = "Rivestimenti esterni"
        TreeNode36.Name = "AME"
        TreeNode36.Text = "Anticalpestio predefiniti"
        TreeNode37.Name = "AMU"
        TreeNode37.Text = "Anticalpestio utente"
        TreeNode38.Name = "AMA"
        TreeNode38.Text = "Anticalpestio aziende ZENVOZO"
        TreeNode39.Name = "AM"
        TreeNode39.Text = "Rivestimenti anticalpestio"
        TreeNode40.Name = "ASU"
        TreeNode40.Text = "Controsoffitti utente"
        TreeNode41.Name = "AS"
        TreeNode41.Text = "Controsoffitti"
        TreeNode42.Name = "A"
        TreeNode42.Text = "Strati addizionali"
        TreeNode43.Name = "SE"
        TreeNode43.Text = "Serramenti predefiniti"
        TreeNode44.Name = "SU"
        TreeNode44.Text = "Serramenti utente"
        TreeNode45.Name = "GU"
        TreeNode45.Text = "Schiume e sigillanti"
        TreeNode46.Name = "S"
        TreeNode46.Text = "Serramenti"
        TreeNode47.Name = "PE"
        TreeNode47.Text = "Piccoli elementi predefiniti"
        TreeNode48.Name = "PU"
        TreeNode48.Text = "Piccoli elementi utente"
        TreeNode49.Name = "P"
        TreeNode49.Text = "Piccoli elementi"
        TreeNode50.Name = "root"
        TreeNode50.Text = "Selezionare il tipo di elemento"
        Me.trvElem.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode50})
        Me.trvElem.Size = New System.Drawing.Size(231, 714)
        Me.trvElem.TabIndex = 0
        '
        'pnlArea
        '
        Me.pnlArea.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlArea.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnlArea.Controls.Add(Me.LblM2)
        Me.pnlArea.Controls.Add(Me.txtArea)
        Me.pnlArea.Controls.Add(Me.LblArea)
        Me.pnlArea.Location = New System.Drawing.Point(563, 592)
        Me.pnlArea.Name = "pnlArea"
        Me.pnlArea.Size = New System.Drawing.Size(144, 31)
        Me.pnlArea.TabIndex = 2
        Me.pnlArea.Visible = False
        '
        'LblM2
        '
        Me.LblM2.AutoSize = True
        Me.LblM2.Location = New System.Drawing.Point(122, 10)
        Me.LblM2.Name = "LblM2"
        Me.LblM2.Size = New System.Drawing.Size(18, 13)
        Me.LblM2.TabIndex = 2
        Me.LblM2.Text = "m²"
        '
        'txtArea
        '
        Me.txtArea.Location = New System.Drawing.Point(66, 7)
        Me.txtArea.Name = "txtArea"
        Me.txtArea.Size = New System.Drawing.Size(50, 20)
        Me.txtArea.TabIndex = 1
        '
        'LblArea
        '
        Me.LblArea.Location = New System.Drawing.Point(3, 10)
        Me.LblArea.Name = "LblArea"
        Me.LblArea.Size = New System.Drawing.Size(60, 13)
        Me.LblArea.TabIndex = 0
        Me.LblArea.Text = "Area"
        Me.LblArea.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlMassaSpess
        '
        Me.pnlMassaSpess.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlMassaSpess.Controls.Add(Me.Label5)
        Me.pnlMassaSpess.Controls.Add(Me.txtMassaSup)
        Me.pnlMassaSpess.Controls.Add(Me.Label6)
        Me.pnlMassaSpess.Controls.Add(Me.Label3)
        Me.pnlMassaSpess.Controls.Add(Me.txtSpess)
        Me.pnlMassaSpess.Controls.Add(Me.Label4)
        Me.pnlMassaSpess.Location = New System.Drawing.Point(563, 559)
        Me.pnlMassaSpess.Name = "pnlMassaSpess"
        Me.pnlMassaSpess.Size = New System.Drawing.Size(161, 64)
        Me.pnlMassaSpess.TabIndex = 3
        Me.pnlMassaSpess.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(122, 43)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "kg/m²"
        '
        'txtMassaSup
        '
        Me.txtMassaSup.Location = New System.Drawing.Point(66, 40)
        Me.txtMassaSup.Name = "txtMassaSup"
        Me.txtMassaSup.Size = New System.Drawing.Size(50, 20)
        Me.txtMassaSup.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 35)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 26)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Massa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "superficiale"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(122, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(21, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "cm"
        Me.Label3.Visible = False
        '
        'txtSpess
        '
        Me.txtSpess.Location = New System.Drawing.Point(66, 7)
        Me.txtSpess.Name = "txtSpess"
        Me.txtSpess.Size = New System.Drawing.Size(50, 20)
        Me.txtSpess.TabIndex = 1
        Me.txtSpess.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Spessore"
        Me.Label4.Visible = False
        '
        'pnlLnw
        '
        Me.pnlLnw.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlLnw.Controls.Add(Me.Label9)
        Me.pnlLnw.Controls.Add(Me.txtLnw)
        Me.pnlLnw.Controls.Add(Me.lblLw)
        Me.pnlLnw.Location = New System.Drawing.Point(563, 667)
        Me.pnlLnw.Name = "pnlLnw"
        Me.pnlLnw.Size = New System.Drawing.Size(144, 34)
        Me.pnlLnw.TabIndex = 5
        Me.pnlLnw.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(122, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(20, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "dB"
        '
        'txtLnw
        '
        Me.txtLnw.Location = New System.Drawing.Point(66, 7)
        Me.txtLnw.Name = "txtLnw"
        Me.txtLnw.Size = New System.Drawing.Size(50, 20)
        Me.txtLnw.TabIndex = 1
        '
        'lblLw
        '
        Me.lblLw.AutoSize = True
        Me.lblLw.Location = New System.Drawing.Point(9, 10)
        Me.lblLw.Name = "lblLw"
        Me.lblLw.Size = New System.Drawing.Size(54, 13)
        Me.lblLw.TabIndex = 0
        Me.lblLw.Text = "Ln,eq,0,w"
        '
        'txtDescrDett
        '
        Me.txtDescrDett.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescrDett.Location = New System.Drawing.Point(212, 618)
        Me.txtDescrDett.Multiline = True
        Me.txtDescrDett.Name = "txtDescrDett"
        Me.txtDescrDett.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescrDett.Size = New System.Drawing.Size(343, 46)
        Me.txtDescrDett.TabIndex = 9
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(209, 597)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(62, 13)
        Me.Label17.TabIndex = 10
        Me.Label17.Text = "Descrizione"
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(209, 566)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(85, 13)
        Me.Label18.TabIndex = 11
        Me.Label18.Text = "Tipo di elemento"
        '
        'lblCat
        '
        Me.lblCat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCat.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCat.Location = New System.Drawing.Point(300, 562)
        Me.lblCat.Name = "lblCat"
        Me.lblCat.Size = New System.Drawing.Size(255, 20)
        Me.lblCat.TabIndex = 12
        '
        'btnMassaSup
        '
        Me.btnMassaSup.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnMassaSup.Location = New System.Drawing.Point(212, 670)
        Me.btnMassaSup.Name = "btnMassaSup"
        Me.btnMassaSup.Size = New System.Drawing.Size(83, 40)
        Me.btnMassaSup.TabIndex = 13
        Me.btnMassaSup.Text = "Calcola massa superficiale"
        Me.btnMassaSup.UseVisualStyleBackColor = True
        '
        'btnRw
        '
        Me.btnRw.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRw.Location = New System.Drawing.Point(475, 670)
        Me.btnRw.Name = "btnRw"
        Me.btnRw.Size = New System.Drawing.Size(80, 40)
        Me.btnRw.TabIndex = 14
        Me.btnRw.Text = "Calcola Rw"
        Me.btnRw.UseVisualStyleBackColor = True
        '
        'btnLnw
        '
        Me.btnLnw.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLnw.Location = New System.Drawing.Point(389, 671)
        Me.btnLnw.Name = "btnLnw"
        Me.btnLnw.Size = New System.Drawing.Size(80, 40)
        Me.btnLnw.TabIndex = 15
        Me.btnLnw.Text = "Calcola Ln,eq,0,w"
        Me.btnLnw.UseVisualStyleBackColor = True
        '
        'btnDeltaLw
        '
        Me.btnDeltaLw.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeltaLw.Location = New System.Drawing.Point(389, 670)
        Me.btnDeltaLw.Name = "btnDeltaLw"
        Me.btnDeltaLw.Size = New System.Drawing.Size(80, 40)
        Me.btnDeltaLw.TabIndex = 16
        Me.btnDeltaLw.Text = "Calcola DLw"
        Me.btnDeltaLw.UseVisualStyleBackColor = True
        '
        'btnDnew
        '
        Me.btnDnew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDnew.Location = New System.Drawing.Point(458, 671)
        Me.btnDnew.Name = "btnDnew"
        Me.btnDnew.Size = New System.Drawing.Size(97, 52)
        Me.btnDnew.TabIndex = 18
        Me.btnDnew.Text = "Calcola Dnew per aperture non insonorizzate"
        Me.btnDnew.UseVisualStyleBackColor = True
        '
        'btnElim
        '
        Me.btnElim.Location = New System.Drawing.Point(94, 10)
        Me.btnElim.Name = "btnElim"
        Me.btnElim.Size = New System.Drawing.Size(80, 40)
        Me.btnElim.TabIndex = 19
        Me.btnElim.Text = "Elimina"
        Me.btnElim.UseVisualStyleBackColor = True
        '
        'btnSalva
        '
        Me.btnSalva.Location = New System.Drawing.Point(8, 10)
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Size = New System.Drawing.Size(80, 40)
        Me.btnSalva.TabIndex = 20
        Me.btnSalva.Text = "Salva"
        Me.btnSalva.UseVisualStyleBackColor = True
        '
        'btnNuovo
        '
        Me.btnNuovo.Location = New System.Drawing.Point(180, 10)
        Me.btnNuovo.Name = "btnNuovo"
        Me.btnNuovo.Size = New System.Drawing.Size(80, 40)
        Me.btnNuovo.TabIndex = 21
        Me.btnNuovo.Text = "Nuovo elemento"
        Me.btnNuovo.UseVisualStyleBackColor = True
        '
        'picPar
        '
        Me.picPar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.picPar.BackColor = System.Drawing.Color.White
        Me.picPar.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picPar.Location = New System.Drawing.Point(3, 522)
        Me.picPar.Name = "picPar"
        Me.picPar.Size = New System.Drawing.Size(200, 200)
        Me.picPar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picPar.TabIndex = 22
        Me.picPar.TabStop = False
        '
        'txtDescr
        '
        Me.txtDescr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescr.Location = New System.Drawing.Point(300, 594)
        Me.txtDescr.Name = "txtDescr"
        Me.txtDescr.Size = New System.Drawing.Size(255, 20)
        Me.txtDescr.TabIndex = 23
        '
        'GrdElem
        '
        Me.GrdElem.AllowUserToAddRows = False
        Me.GrdElem.AllowUserToDeleteRows = False
        Me.GrdElem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GrdElem.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.GrdElem.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GrdElem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdElem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewImageColumn1, Me.colDescr, Me.colSpessPar, Me.colAreaPar, Me.colMassaSupPar, Me.colRwPar, Me.colLnwPar, Me.Column1})
        Me.GrdElem.Location = New System.Drawing.Point(3, 82)
        Me.GrdElem.Name = "GrdElem"
        Me.GrdElem.ReadOnly = True
        Me.GrdElem.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.GrdElem.Size = New System.Drawing.Size(724, 434)
        Me.GrdElem.TabIndex = 24
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.HeaderText = ""
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.ReadOnly = True
        Me.DataGridViewImageColumn1.Width = 70
        '
        'colDescr
        '
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colDescr.DefaultCellStyle = DataGridViewCellStyle5
        Me.colDescr.HeaderText = "Descrizione"
        Me.colDescr.Name = "colDescr"
        Me.colDescr.ReadOnly = True
        Me.colDescr.Width = 350
        '
        'colSpessPar
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colSpessPar.DefaultCellStyle = DataGridViewCellStyle6
        Me.colSpessPar.HeaderText = "Spessore [cm]"
        Me.colSpessPar.Name = "colSpessPar"
        Me.colSpessPar.ReadOnly = True
        Me.colSpessPar.Width = 60
        '
        'colAreaPar
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colAreaPar.DefaultCellStyle = DataGridViewCellStyle7
        Me.colAreaPar.HeaderText = "Area [m²]"
        Me.colAreaPar.Name = "colAreaPar"
        Me.colAreaPar.ReadOnly = True
        Me.colAreaPar.Width = 60
        '
        'colMassaSupPar
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colMassaSupPar.DefaultCellStyle = DataGridViewCellStyle8
        Me.colMassaSupPar.HeaderText = "Massa superficiale"
        Me.colMassaSupPar.Name = "colMassaSupPar"
        Me.colMassaSupPar.ReadOnly = True
        Me.colMassaSupPar.Visible = False
        Me.colMassaSupPar.Width = 60
        '
        'colRwPar
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colRwPar.DefaultCellStyle = DataGridViewCellStyle9
        Me.colRwPar.HeaderText = "Rw [dB]"
        Me.colRwPar.Name = "colRwPar"
        Me.colRwPar.ReadOnly = True
        Me.colRwPar.Width = 60
        '
        'colLnwPar
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colLnwPar.DefaultCellStyle = DataGridViewCellStyle10
        Me.colLnwPar.HeaderText = "Lnw [dB]"
        Me.colLnwPar.Name = "colLnwPar"
        Me.colLnwPar.ReadOnly = True
        Me.colLnwPar.Width = 60
        '
        'Column1
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle11
        Me.Column1.HeaderText = "Rigidità dinamica [MN/m³]"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Visible = False
        Me.Column1.Width = 60
        '
        'pnlDeltaLw
        '
        Me.pnlDeltaLw.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlDeltaLw.Controls.Add(Me.Label10)
        Me.pnlDeltaLw.Controls.Add(Me.txtDeltaLw)
        Me.pnlDeltaLw.Controls.Add(Me.Label19)
        Me.pnlDeltaLw.Controls.Add(Me.Label20)
        Me.pnlDeltaLw.Location = New System.Drawing.Point(563, 667)
        Me.pnlDeltaLw.Name = "pnlDeltaLw"
        Me.pnlDeltaLw.Size = New System.Drawing.Size(144, 34)
        Me.pnlDeltaLw.TabIndex = 25
        Me.pnlDeltaLw.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(122, 10)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(20, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "dB"
        '
        'txtDeltaLw
        '
        Me.txtDeltaLw.Location = New System.Drawing.Point(66, 7)
        Me.txtDeltaLw.Name = "txtDeltaLw"
        Me.txtDeltaLw.Size = New System.Drawing.Size(50, 20)
        Me.txtDeltaLw.TabIndex = 1
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(39, 10)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(21, 13)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Lw"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Symbol", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label20.Location = New System.Drawing.Point(26, 6)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(18, 19)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "D"
        '
        'txtCerca
        '
        Me.txtCerca.Location = New System.Drawing.Point(94, 56)
        Me.txtCerca.Name = "txtCerca"
        Me.txtCerca.Size = New System.Drawing.Size(427, 20)
        Me.txtCerca.TabIndex = 26
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(49, 59)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(35, 13)
        Me.Label21.TabIndex = 27
        Me.Label21.Text = "Cerca"
        '
        'btnRep
        '
        Me.btnRep.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRep.Location = New System.Drawing.Point(649, 10)
        Me.btnRep.Name = "btnRep"
        Me.btnRep.Size = New System.Drawing.Size(80, 40)
        Me.btnRep.TabIndex = 38
        Me.btnRep.Text = "Relazione"
        Me.btnRep.UseVisualStyleBackColor = True
        '
        'btnDeltaRw
        '
        Me.btnDeltaRw.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeltaRw.Location = New System.Drawing.Point(475, 670)
        Me.btnDeltaRw.Name = "btnDeltaRw"
        Me.btnDeltaRw.Size = New System.Drawing.Size(80, 40)
        Me.btnDeltaRw.TabIndex = 39
        Me.btnDeltaRw.Text = "Calcola DRw"
        Me.btnDeltaRw.UseVisualStyleBackColor = True
        Me.btnDeltaRw.Visible = False
        '
        'PnlDeltaRw
        '
        Me.PnlDeltaRw.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlDeltaRw.Controls.Add(Me.LblDeltaRw)
        Me.PnlDeltaRw.Controls.Add(Me.Label22)
        Me.PnlDeltaRw.Controls.Add(Me.Label23)
        Me.PnlDeltaRw.Controls.Add(Me.Label24)
        Me.PnlDeltaRw.Location = New System.Drawing.Point(563, 629)
        Me.PnlDeltaRw.Name = "PnlDeltaRw"
        Me.PnlDeltaRw.Size = New System.Drawing.Size(144, 34)
        Me.PnlDeltaRw.TabIndex = 40
        Me.PnlDeltaRw.Visible = False
        '
        'LblDeltaRw
        '
        Me.LblDeltaRw.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDeltaRw.Location = New System.Drawing.Point(65, 6)
        Me.LblDeltaRw.Name = "LblDeltaRw"
        Me.LblDeltaRw.Size = New System.Drawing.Size(50, 20)
        Me.LblDeltaRw.TabIndex = 4
        Me.LblDeltaRw.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(122, 10)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(20, 13)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "dB"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(39, 10)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(23, 13)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Rw"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Symbol", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label24.Location = New System.Drawing.Point(26, 6)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(18, 19)
        Me.Label24.TabIndex = 3
        Me.Label24.Text = "D"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(25, 10)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Dnew"
        '
        'txtDnew
        '
        Me.txtDnew.Location = New System.Drawing.Point(66, 7)
        Me.txtDnew.Name = "txtDnew"
        Me.txtDnew.Size = New System.Drawing.Size(50, 20)
        Me.txtDnew.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(122, 10)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(20, 13)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "dB"
        '
        'pnlDne
        '
        Me.pnlDne.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlDne.Controls.Add(Me.Label11)
        Me.pnlDne.Controls.Add(Me.txtDnew)
        Me.pnlDne.Controls.Add(Me.Label12)
        Me.pnlDne.Location = New System.Drawing.Point(563, 630)
        Me.pnlDne.Name = "pnlDne"
        Me.pnlDne.Size = New System.Drawing.Size(159, 34)
        Me.pnlDne.TabIndex = 6
        Me.pnlDne.Visible = False
        '
        'LblRw
        '
        Me.LblRw.AutoSize = True
        Me.LblRw.Location = New System.Drawing.Point(36, 10)
        Me.LblRw.Name = "LblRw"
        Me.LblRw.Size = New System.Drawing.Size(23, 13)
        Me.LblRw.TabIndex = 0
        Me.LblRw.Text = "Rw"
        '
        'txtRw
        '
        Me.txtRw.Location = New System.Drawing.Point(66, 7)
        Me.txtRw.Name = "txtRw"
        Me.txtRw.Size = New System.Drawing.Size(50, 20)
        Me.txtRw.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(122, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(20, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "dB"
        '
        'pnlRw
        '
        Me.pnlRw.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlRw.Controls.Add(Me.Label7)
        Me.pnlRw.Controls.Add(Me.txtRw)
        Me.pnlRw.Controls.Add(Me.LblRw)
        Me.pnlRw.Location = New System.Drawing.Point(563, 629)
        Me.pnlRw.Name = "pnlRw"
        Me.pnlRw.Size = New System.Drawing.Size(161, 34)
        Me.pnlRw.TabIndex = 4
        Me.pnlRw.Visible = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.trvElem)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.AutoScroll = True
        Me.SplitContainer1.Panel2.Controls.Add(Me.GrdElem)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnElim)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnNuovo)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtCerca)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnSalva)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtDescr)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnRep)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label21)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblCat)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnMassaSup)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label18)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label17)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtDescrDett)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnlArea)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnDeltaLw)
        Me.SplitContainer1.Panel2.Controls.Add(Me.PnlDeltaRw)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnlDne)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnLnw)
        Me.SplitContainer1.Panel2.Controls.Add(Me.picPar)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnlMassaSpess)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnlLnw)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnlDeltaLw)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnlRw)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnDeltaRw)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnRw)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnDnew)
        Me.SplitContainer1.Size = New System.Drawing.Size(994, 729)
        Me.SplitContainer1.SplitterDistance = 248
        Me.SplitContainer1.TabIndex = 41
        '
        'FrmArchElem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(994, 729)
        Me.ControlBox = False
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "FrmArchElem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Archivio elementi"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.pnlArea.ResumeLayout(False)
        Me.pnlArea.PerformLayout()
        Me.pnlMassaSpess.ResumeLayout(False)
        Me.pnlMassaSpess.PerformLayout()
        Me.pnlLnw.ResumeLayout(False)
        Me.pnlLnw.PerformLayout()
        CType(Me.picPar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdElem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDeltaLw.ResumeLayout(False)
        Me.pnlDeltaLw.PerformLayout()
        Me.PnlDeltaRw.ResumeLayout(False)
        Me.PnlDeltaRw.PerformLayout()
        Me.pnlDne.ResumeLayout(False)
        Me.pnlDne.PerformLayout()
        Me.pnlRw.ResumeLayout(False)
        Me.pnlRw.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents trvElem As System.Windows.Forms.TreeView
    Friend WithEvents pnlArea As System.Windows.Forms.Panel
    Friend WithEvents txtArea As System.Windows.Forms.TextBox
    Friend WithEvents LblArea As System.Windows.Forms.Label
    Friend WithEvents LblM2 As System.Windows.Forms.Label
    Friend WithEvents pnlMassaSpess As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtMassaSup As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSpess As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents pnlLnw As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtLnw As System.Windows.Forms.TextBox
    Friend WithEvents lblLw As System.Windows.Forms.Label
    Friend WithEvents txtDescrDett As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblCat As System.Windows.Forms.Label
    Friend WithEvents btnMassaSup As System.Windows.Forms.Button
    Friend WithEvents btnRw As System.Windows.Forms.Button
    Friend WithEvents btnLnw As System.Windows.Forms.Button
    Friend WithEvents btnDeltaLw As System.Windows.Forms.Button
    Friend WithEvents btnDnew As System.Windows.Forms.Button
    Friend WithEvents btnElim As System.Windows.Forms.Button
    Friend WithEvents btnSalva As System.Windows.Forms.Button
    Friend WithEvents btnNuovo As System.Windows.Forms.Button
    Friend WithEvents picPar As System.Windows.Forms.PictureBox
    Friend WithEvents txtDescr As System.Windows.Forms.TextBox
    Friend WithEvents GrdElem As System.Windows.Forms.DataGridView
    Friend WithEvents pnlDeltaLw As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtDeltaLw As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents colDescr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSpessPar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAreaPar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMassaSupPar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRwPar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colLnwPar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtCerca As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents btnRep As System.Windows.Forms.Button
    Friend WithEvents btnDeltaRw As System.Windows.Forms.Button
    Friend WithEvents PnlDeltaRw As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtDnew As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents pnlDne As System.Windows.Forms.Panel
    Friend WithEvents LblRw As System.Windows.Forms.Label
    Friend WithEvents txtRw As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents pnlRw As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents LblDeltaRw As System.Windows.Forms.Label
End Class
