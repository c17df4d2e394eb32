<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmElem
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pareti pesanti singole")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pareti pesanti doppie")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pareti leggere")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pareti con controparete")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pareti predefinite", New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3, TreeNode4})
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pareti utente")
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pareti aziende ZENVOZO")
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pareti", New System.Windows.Forms.TreeNode() {TreeNode5, TreeNode6, TreeNode7})
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Solai in laterocemento")
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Solai a predalles")
        Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Solai predefiniti", New System.Windows.Forms.TreeNode() {TreeNode9, TreeNode10})
        Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Solai utente")
        Dim TreeNode13 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Solai aziende ZENVOZO")
        Dim TreeNode14 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Solai", New System.Windows.Forms.TreeNode() {TreeNode11, TreeNode12, TreeNode13})
        Dim TreeNode15 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Tamponamenti opachi", New System.Windows.Forms.TreeNode() {TreeNode8, TreeNode14})
        Dim TreeNode16 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Serramenti predefiniti")
        Dim TreeNode17 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Serramenti utente")
        Dim TreeNode18 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Schiume e sigillanti")
        Dim TreeNode19 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Serramenti", New System.Windows.Forms.TreeNode() {TreeNode16, TreeNode17, TreeNode18})
        Dim TreeNode20 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Piccoli elementi predefiniti")
        Dim TreeNode21 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Piccoli elementi utente")
        Dim TreeNode22 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Piccoli elementi", New System.Windows.Forms.TreeNode() {TreeNode20, TreeNode21})
        Dim TreeNode23 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Selezionare il tipo di elemento", New System.Windows.Forms.TreeNode() {TreeNode15, TreeNode19, TreeNode22})
        Dim TreeNode24 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pareti pesanti singole")
        Dim TreeNode25 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pareti pesanti doppie")
        Dim TreeNode26 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pareti leggere")
        Dim TreeNode27 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pareti con controparete")
        Dim TreeNode28 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pareti predefinite", New System.Windows.Forms.TreeNode() {TreeNode24, TreeNode25, TreeNode26, TreeNode27})
        Dim TreeNode29 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pareti utente")
        Dim TreeNode30 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pareti aziende ZENVOZO")
        Dim TreeNode31 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pareti", New System.Windows.Forms.TreeNode() {TreeNode28, TreeNode29, TreeNode30})
        Dim TreeNode32 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Solai in laterocemento")
        Dim TreeNode33 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Solai a predalles")
        Dim TreeNode34 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Solai predefiniti", New System.Windows.Forms.TreeNode() {TreeNode32, TreeNode33})
        Dim TreeNode35 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Solai utente")
        Dim TreeNode36 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Solai aziende ZENVOZO")
        Dim TreeNode37 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Solai", New System.Windows.Forms.TreeNode() {TreeNode34, TreeNode35, TreeNode36})
        Dim TreeNode38 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Tamponamenti opachi", New System.Windows.Forms.TreeNode() {TreeNode31, TreeNode37})
        Dim TreeNode39 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Contropareti utente")
        Dim TreeNode40 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Contropareti aziende ZENVOZO")
        Dim TreeNode41 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Contropareti", New System.Windows.Forms.TreeNode() {TreeNode39, TreeNode40})
        Dim TreeNode42 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Rivestimenti esterni utente")
        Dim TreeNode43 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Rivestimenti esterni", New System.Windows.Forms.TreeNode() {TreeNode42})
        Dim TreeNode44 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Anticalpestio predefiniti")
        Dim TreeNode45 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Anticalpestio utente")
        Dim TreeNode46 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Anticalpestio aziende ZENVOZO")
        Dim TreeNode47 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Rivestimenti anticalpestio", New System.Windows.Forms.TreeNode() {TreeNode44, TreeNode45, TreeNode46})
        Dim TreeNode48 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Controsoffitti utente")
        Dim TreeNode49 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Controsoffitti", New System.Windows.Forms.TreeNode() {TreeNode48})
        Dim TreeNode50 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Strati addizionali", New System.Windows.Forms.TreeNode() {TreeNode41, TreeNode43, TreeNode47, TreeNode49})
        Dim TreeNode51 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Selezionare il tipo di elemento", New System.Windows.Forms.TreeNode() {TreeNode38, TreeNode50})
        Dim TreeNode52 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pareti pesanti singole")
        Dim TreeNode53 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pareti pesanti doppie")
        Dim TreeNode54 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pareti leggere")
        Dim TreeNode55 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pareti con controparete")
        Dim TreeNode56 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pareti predefinite", New System.Windows.Forms.TreeNode() {TreeNode52, TreeNode53, TreeNode54, TreeNode55})
        Dim TreeNode57 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pareti utente")
        Dim TreeNode58 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pareti aziende ZENVOZO")
        Dim TreeNode59 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pareti", New System.Windows.Forms.TreeNode() {TreeNode56, TreeNode57, TreeNode58})
        Dim TreeNode60 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Solai in laterocemento")
        Dim TreeNode61 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Solai a predalles")
        Dim TreeNode62 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Solai predefiniti", New System.Windows.Forms.TreeNode() {TreeNode60, TreeNode61})
        Dim TreeNode63 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Solai utente")
        Dim TreeNode64 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Solai aziende ZENVOZO")
        Dim TreeNode65 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Solai", New System.Windows.Forms.TreeNode() {TreeNode62, TreeNode63, TreeNode64})
        Dim TreeNode66 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Tamponamenti opachi", New System.Windows.Forms.TreeNode() {TreeNode59, TreeNode65})
        Dim TreeNode67 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Selezionare il tipo di elemento", New System.Windows.Forms.TreeNode() {TreeNode66})
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmElem))
        Me.btnAnn = New System.Windows.Forms.Button()
        Me.btnIns = New System.Windows.Forms.Button()
        Me.GrdElem = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.colDescr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSpessPar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAreaPar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMassaSupPar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRwPar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colLnwPar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtArea = New System.Windows.Forms.TextBox()
        Me.lblRwDnew = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lblRw = New System.Windows.Forms.Label()
        Me.LblM2 = New System.Windows.Forms.Label()
        Me.LblArea = New System.Windows.Forms.Label()
        Me.txtDescrPar = New System.Windows.Forms.TextBox()
        Me.picPar = New System.Windows.Forms.PictureBox()
        Me.chkParEst = New System.Windows.Forms.CheckBox()
        Me.pnlRwInt = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtRwInt = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.PnlRw = New System.Windows.Forms.Panel()
        Me.grpParDoppia = New System.Windows.Forms.GroupBox()
        Me.trvElemFacc = New System.Windows.Forms.TreeView()
        Me.trvElemDiv = New System.Windows.Forms.TreeView()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtCerca = New System.Windows.Forms.TextBox()
        Me.trvPar = New System.Windows.Forms.TreeView()
        Me.PnlArea = New System.Windows.Forms.Panel()
        CType(Me.GrdElem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRwInt.SuspendLayout()
        Me.PnlRw.SuspendLayout()
        Me.grpParDoppia.SuspendLayout()
        Me.PnlArea.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAnn
        '
        Me.btnAnn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAnn.Location = New System.Drawing.Point(816, 587)
        Me.btnAnn.Name = "btnAnn"
        Me.btnAnn.Size = New System.Drawing.Size(80, 40)
        Me.btnAnn.TabIndex = 14
        Me.btnAnn.Text = "Annulla"
        Me.btnAnn.UseVisualStyleBackColor = True
        '
        'btnIns
        '
        Me.btnIns.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnIns.Enabled = False
        Me.btnIns.Location = New System.Drawing.Point(816, 635)
        Me.btnIns.Name = "btnIns"
        Me.btnIns.Size = New System.Drawing.Size(80, 40)
        Me.btnIns.TabIndex = 13
        Me.btnIns.Text = "Inserisci"
        Me.btnIns.UseVisualStyleBackColor = True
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
        Me.GrdElem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.colDescr, Me.colSpessPar, Me.colAreaPar, Me.colMassaSupPar, Me.colRwPar, Me.colLnwPar, Me.Column2})
        Me.GrdElem.Location = New System.Drawing.Point(282, 46)
        Me.GrdElem.Name = "GrdElem"
        Me.GrdElem.ReadOnly = True
        Me.GrdElem.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.GrdElem.Size = New System.Drawing.Size(614, 361)
        Me.GrdElem.TabIndex = 16
        '
        'Column1
        '
        Me.Column1.HeaderText = ""
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 70
        '
        'colDescr
        '
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colDescr.DefaultCellStyle = DataGridViewCellStyle1
        Me.colDescr.HeaderText = "Descrizione"
        Me.colDescr.Name = "colDescr"
        Me.colDescr.ReadOnly = True
        Me.colDescr.Width = 400
        '
        'colSpessPar
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colSpessPar.DefaultCellStyle = DataGridViewCellStyle2
        Me.colSpessPar.HeaderText = "Spessore [cm]"
        Me.colSpessPar.Name = "colSpessPar"
        Me.colSpessPar.ReadOnly = True
        Me.colSpessPar.Width = 60
        '
        'colAreaPar
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colAreaPar.DefaultCellStyle = DataGridViewCellStyle3
        Me.colAreaPar.HeaderText = "Area [m²]"
        Me.colAreaPar.Name = "colAreaPar"
        Me.colAreaPar.ReadOnly = True
        Me.colAreaPar.Visible = False
        Me.colAreaPar.Width = 60
        '
        'colMassaSupPar
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colMassaSupPar.DefaultCellStyle = DataGridViewCellStyle4
        Me.colMassaSupPar.HeaderText = "Massa superficiale [kg/m²]"
        Me.colMassaSupPar.Name = "colMassaSupPar"
        Me.colMassaSupPar.ReadOnly = True
        Me.colMassaSupPar.Visible = False
        Me.colMassaSupPar.Width = 60
        '
        'colRwPar
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colRwPar.DefaultCellStyle = DataGridViewCellStyle5
        Me.colRwPar.HeaderText = "Rw [dB]"
        Me.colRwPar.Name = "colRwPar"
        Me.colRwPar.ReadOnly = True
        Me.colRwPar.Width = 60
        '
        'colLnwPar
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colLnwPar.DefaultCellStyle = DataGridViewCellStyle6
        Me.colLnwPar.HeaderText = "Lnw [dB]"
        Me.colLnwPar.Name = "colLnwPar"
        Me.colLnwPar.ReadOnly = True
        Me.colLnwPar.Visible = False
        Me.colLnwPar.Width = 60
        '
        'Column2
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column2.HeaderText = "Rigidità dinamica [MN/m³]"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Visible = False
        Me.Column2.Width = 60
        '
        'txtArea
        '
        Me.txtArea.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtArea.Location = New System.Drawing.Point(66, 9)
        Me.txtArea.Name = "txtArea"
        Me.txtArea.Size = New System.Drawing.Size(50, 20)
        Me.txtArea.TabIndex = 32
        '
        'lblRwDnew
        '
        Me.lblRwDnew.Location = New System.Drawing.Point(17, 18)
        Me.lblRwDnew.Name = "lblRwDnew"
        Me.lblRwDnew.Size = New System.Drawing.Size(44, 13)
        Me.lblRwDnew.TabIndex = 31
        Me.lblRwDnew.Text = "Rw"
        Me.lblRwDnew.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(121, 18)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(20, 13)
        Me.Label26.TabIndex = 30
        Me.Label26.Text = "dB"
        '
        'lblRw
        '
        Me.lblRw.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRw.Location = New System.Drawing.Point(65, 14)
        Me.lblRw.Name = "lblRw"
        Me.lblRw.Size = New System.Drawing.Size(50, 20)
        Me.lblRw.TabIndex = 29
        Me.lblRw.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblM2
        '
        Me.LblM2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblM2.AutoSize = True
        Me.LblM2.Location = New System.Drawing.Point(122, 13)
        Me.LblM2.Name = "LblM2"
        Me.LblM2.Size = New System.Drawing.Size(18, 13)
        Me.LblM2.TabIndex = 28
        Me.LblM2.Text = "m²"
        '
        'LblArea
        '
        Me.LblArea.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblArea.Location = New System.Drawing.Point(3, 11)
        Me.LblArea.Name = "LblArea"
        Me.LblArea.Size = New System.Drawing.Size(59, 15)
        Me.LblArea.TabIndex = 27
        Me.LblArea.Text = "Area"
        Me.LblArea.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDescrPar
        '
        Me.txtDescrPar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtDescrPar.Location = New System.Drawing.Point(550, 481)
        Me.txtDescrPar.Multiline = True
        Me.txtDescrPar.Name = "txtDescrPar"
        Me.txtDescrPar.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescrPar.Size = New System.Drawing.Size(346, 100)
        Me.txtDescrPar.TabIndex = 34
        '
        'picPar
        '
        Me.picPar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.picPar.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picPar.Location = New System.Drawing.Point(282, 424)
        Me.picPar.Name = "picPar"
        Me.picPar.Size = New System.Drawing.Size(256, 250)
        Me.picPar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picPar.TabIndex = 33
        Me.picPar.TabStop = False
        '
        'chkParEst
        '
        Me.chkParEst.AutoSize = True
        Me.chkParEst.Location = New System.Drawing.Point(5, 13)
        Me.chkParEst.Name = "chkParEst"
        Me.chkParEst.Size = New System.Drawing.Size(133, 30)
        Me.chkParEst.TabIndex = 35
        Me.chkParEst.Text = "riduzione Rw per" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ponte acustico laterale"
        Me.chkParEst.UseVisualStyleBackColor = True
        '
        'pnlRwInt
        '
        Me.pnlRwInt.Controls.Add(Me.Label4)
        Me.pnlRwInt.Controls.Add(Me.txtRwInt)
        Me.pnlRwInt.Controls.Add(Me.Label6)
        Me.pnlRwInt.Location = New System.Drawing.Point(141, 8)
        Me.pnlRwInt.Name = "pnlRwInt"
        Me.pnlRwInt.Size = New System.Drawing.Size(163, 37)
        Me.pnlRwInt.TabIndex = 36
        Me.pnlRwInt.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(139, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(20, 13)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "dB"
        '
        'txtRwInt
        '
        Me.txtRwInt.Location = New System.Drawing.Point(87, 10)
        Me.txtRwInt.Name = "txtRwInt"
        Me.txtRwInt.Size = New System.Drawing.Size(50, 20)
        Me.txtRwInt.TabIndex = 16
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(1, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 13)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Rw strato interno"
        '
        'btnInfo
        '
        Me.btnInfo.BackColor = System.Drawing.SystemColors.Control
        Me.btnInfo.Image = My.Resources.Resources.Information
        Me.btnInfo.Location = New System.Drawing.Point(306, 12)
        Me.btnInfo.Name = "btnInfo"
        Me.btnInfo.Size = New System.Drawing.Size(32, 32)
        Me.btnInfo.TabIndex = 38
        Me.btnInfo.UseVisualStyleBackColor = False
        '
        'PnlRw
        '
        Me.PnlRw.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PnlRw.Controls.Add(Me.lblRwDnew)
        Me.PnlRw.Controls.Add(Me.Label26)
        Me.PnlRw.Controls.Add(Me.lblRw)
        Me.PnlRw.Location = New System.Drawing.Point(550, 587)
        Me.PnlRw.Name = "PnlRw"
        Me.PnlRw.Size = New System.Drawing.Size(194, 40)
        Me.PnlRw.TabIndex = 40
        '
        'grpParDoppia
        '
        Me.grpParDoppia.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grpParDoppia.Controls.Add(Me.btnInfo)
        Me.grpParDoppia.Controls.Add(Me.pnlRwInt)
        Me.grpParDoppia.Controls.Add(Me.chkParEst)
        Me.grpParDoppia.Location = New System.Drawing.Point(550, 424)
        Me.grpParDoppia.Name = "grpParDoppia"
        Me.grpParDoppia.Size = New System.Drawing.Size(346, 51)
        Me.grpParDoppia.TabIndex = 41
        Me.grpParDoppia.TabStop = False
        Me.grpParDoppia.Visible = False
        '
        'trvElemFacc
        '
        Me.trvElemFacc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)), System.Windows.Forms.AnchorStyles)
        Me.trvElemFacc.Location = New System.Drawing.Point(18, 12)
        Me.trvElemFacc.Name = "trvElemFacc"
        TreeNode1.Name = "TPS"
        TreeNode1.Text = "Pareti pesanti singole"
        TreeNode2.Name = "TPD"
        TreeNode2.Text = "Pareti pesanti doppie"
        TreeNode3.Name = "TPL"
        TreeNode3.Text = "Pareti leggere"
        TreeNode4.Name = "TPC"
        TreeNode4.Text = "Pareti con controparete"
        TreeNode5.Name = "TPE"
        TreeNode5.Text = "Pareti predefinite"
        TreeNode6.Name = "TPU"
        TreeNode6.Text = "Pareti utente"
        TreeNode7.Name = "TPA"
        TreeNode7.Text = "Pareti aziende ZENVOZO"
        TreeNode8.Name = "TP"
        TreeNode8.Text = "Pareti"
        TreeNode9.Name = "TSL"
        TreeNode9.Text = "Solai in laterocemento"
        TreeNode10.Name = "TSP"
        TreeNode10.Text = "Solai a predalles"
        TreeNode11.Name = "TSE"
        TreeNode11.Text = "Solai predefiniti"
        TreeNode12.Name = "TSU"
        TreeNode12.Text = "Solai utente"
        TreeNode13.Name = "TSA"
        TreeNode13.Text = "Solai aziende ZENVOZO"
        TreeNode14.Name = "TS"
        TreeNode14.Text = "Solai"
        TreeNode15.Name = "T"
        TreeNode15.Text = "Tamponamenti opachi"
        TreeNode16.Name = "SE"
        TreeNode16.Text = "Serramenti predefiniti"
        TreeNode17.Name = "SU"
        TreeNode17.Text = "Serramenti utente"
        TreeNode18.Name = "GU"
        TreeNode18.Text = "Schiume e sigillanti"
        TreeNode19.Name = "S"
        TreeNode19.Text = "Serramenti"
        TreeNode20.Name = "PE"
        TreeNode20.Text = "Piccoli elementi predefiniti"
        TreeNode21.Name = "PU"
        TreeNode21.Text = "Piccoli elementi utente"
        TreeNode22.Name = "P"
        TreeNode22.Text = "Piccoli elementi"
        TreeNode23.Name = "root"
        TreeNode23.Text = "Selezionare il tipo di elemento"
        Me.trvElemFacc.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode23})
        Me.trvElemFacc.Size = New System.Drawing.Size(251, 663)
        Me.trvElemFacc.TabIndex = 42
        Me.trvElemFacc.Visible = False
        '
        'trvElemDiv
        '
        Me.trvElemDiv.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)), System.Windows.Forms.AnchorStyles)
        Me.trvElemDiv.Location = New System.Drawing.Point(18, 12)
        Me.trvElemDiv.Name = "trvElemDiv"
        TreeNode24.Name = "TPS"
        TreeNode24.Text = "Pareti pesanti singole"
        TreeNode25.Name = "TPD"
        TreeNode25.Text = "Pareti pesanti doppie"
        TreeNode26.Name = "TPL"
        TreeNode26.Text = "Pareti leggere"
        TreeNode27.Name = "TPC"
        TreeNode27.Text = "Pareti con controparete"
        TreeNode28.Name = "TPE"
        TreeNode28.Text = "Pareti predefinite"
        TreeNode29.Name = "TPU"
        TreeNode29.Text = "Pareti utente"
        TreeNode30.Name = "TPA"
        TreeNode30.Text = "Pareti aziende ZENVOZO"
        TreeNode31.Name = "TP"
        TreeNode31.Text = "Pareti"
        TreeNode32.Name = "TSL"
        TreeNode32.Text = "Solai in laterocemento"
        TreeNode33.Name = "TSP"
        TreeNode33.Text = "Solai a predalles"
        TreeNode34.Name = "TSE"
        TreeNode34.Text = "Solai predefiniti"
        TreeNode35.Name = "TSU"
        TreeNode35.Text = "Solai utente"
        TreeNode36.Name = "TSA"
        TreeNode36.Text = "Solai aziende ZENVOZO"
        TreeNode37.Name = "TS"
        TreeNode37.Text = "Solai"
        TreeNode38.Name = "T"
        TreeNode38.Text = "Tamponamenti opachi"
        TreeNode39.Name = "APU"
        TreeNode39.Text = "Contropareti utente"
        TreeNode40.Name = "APA"
        TreeNode40.Text = "Contropareti aziende ZENVOZO"
        TreeNode41.Name = "AP"
        TreeNode41.Text = "Contropareti"
        TreeNode42.Name = "ACU"
        TreeNode42.Text = "Rivestimenti esterni utente"
        TreeNode43.Name = "AC"
        TreeNode43.Text = "Rivestimenti esterni"
        TreeNode44.Name = "AME"
        TreeNode44.Text = "Anticalpestio predefiniti"
        TreeNode45.Name = "AMU"
        TreeNode45.Text = "Anticalpestio utente"
        TreeNode46.Name = "AMA"
        TreeNode46.Text = "Anticalpestio aziende ZENVOZO"
        TreeNode47.Name = "AM"
        TreeNode47.Text = "Rivestimenti anticalpestio"
        TreeNode48.Name = "ASU"
        TreeNode48.Text = "Controsoffitti utente"
        TreeNode49.Name = "AS"
        TreeNode49.Text = "Controsoffitti"
        TreeNode50.Name = "A"
        TreeNode50.Text = "Strati addizionali"
        TreeNode51.Name = "root"
        TreeNode51.Text = "Selezionare il tipo di elemento"
        Me.trvElemDiv.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode51})
        Me.trvElemDiv.Size = New System.Drawing.Size(251, 663)
        Me.trvElemDiv.TabIndex = 43
        Me.trvElemDiv.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(292, 15)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(35, 13)
        Me.Label21.TabIndex = 45
        Me.Label21.Text = "Cerca"
        '
        'txtCerca
        '
        Me.txtCerca.Location = New System.Drawing.Point(333, 12)
        Me.txtCerca.Name = "txtCerca"
        Me.txtCerca.Size = New System.Drawing.Size(427, 20)
        Me.txtCerca.TabIndex = 44
        '
        'trvPar
        '
        Me.trvPar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)), System.Windows.Forms.AnchorStyles)
        Me.trvPar.Location = New System.Drawing.Point(18, 12)
        Me.trvPar.Name = "trvPar"
        TreeNode52.Name = "TPS"
        TreeNode52.Text = "Pareti pesanti singole"
        TreeNode53.Name = "TPD"
        TreeNode53.Text = "Pareti pesanti doppie"
        TreeNode54.Name = "TPL"
        TreeNode54.Text = "Pareti leggere"
        TreeNode55.Name = "TPC"
        TreeNode55.Text = "Pareti con controparete"
        TreeNode56.Name = "TPE"
        TreeNode56.Text = "Pareti predefinite"
        TreeNode57.Name = "TPU"
        TreeNode57.Text = "Pareti utente"
        TreeNode58.Name = "TPA"
        TreeNode58.Text = "Pareti aziende ZENVOZO"
        TreeNode59.Name = "TP"
        TreeNode59.Text = "Pareti"
        TreeNode60.Name = "TSL"
        TreeNode60.Text = "Solai in laterocemento"
        TreeNode61.Name = "TSP"
        TreeNode61.Text = "Solai a predalles"
        TreeNode62.Name = "TSE"
        TreeNode62.Text = "Solai predefiniti"
        TreeNode63.Name = "TSU"
        TreeNode63.Text = "Solai utente"
        TreeNode64.Name = "TSA"
        TreeNode64.Text = "Solai aziende ZENVOZO"
        TreeNode65.Name = "TS"
        TreeNode65.Text = "Solai"
        TreeNode66.Name = "T"
        TreeNode66.Text = "Tamponamenti opachi"
        TreeNode67.Name = "root"
        TreeNode67.Text = "Selezionare il tipo di elemento"
        Me.trvPar.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode67})
        Me.trvPar.Size = New System.Drawing.Size(251, 662)
        Me.trvPar.TabIndex = 46
        Me.trvPar.Visible = False
        '
        'PnlArea
        '
        Me.PnlArea.Controls.Add(Me.txtArea)
        Me.PnlArea.Controls.Add(Me.LblArea)
        Me.PnlArea.Controls.Add(Me.LblM2)
        Me.PnlArea.Location = New System.Drawing.Point(549, 637)
        Me.PnlArea.Name = "PnlArea"
        Me.PnlArea.Size = New System.Drawing.Size(195, 37)
        Me.PnlArea.TabIndex = 47
        '
        'FrmElem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(917, 692)
        Me.Controls.Add(Me.PnlArea)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.txtCerca)
        Me.Controls.Add(Me.grpParDoppia)
        Me.Controls.Add(Me.PnlRw)
        Me.Controls.Add(Me.txtDescrPar)
        Me.Controls.Add(Me.picPar)
        Me.Controls.Add(Me.GrdElem)
        Me.Controls.Add(Me.btnAnn)
        Me.Controls.Add(Me.btnIns)
        Me.Controls.Add(Me.trvElemDiv)
        Me.Controls.Add(Me.trvPar)
        Me.Controls.Add(Me.trvElemFacc)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmElem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Selezione elementi"
        CType(Me.GrdElem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRwInt.ResumeLayout(False)
        Me.pnlRwInt.PerformLayout()
        Me.PnlRw.ResumeLayout(False)
        Me.PnlRw.PerformLayout()
        Me.grpParDoppia.ResumeLayout(False)
        Me.grpParDoppia.PerformLayout()
        Me.PnlArea.ResumeLayout(False)
        Me.PnlArea.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAnn As Button
    Friend WithEvents btnIns As Button
    Friend WithEvents GrdElem As DataGridView
    Friend WithEvents txtArea As TextBox
    Friend WithEvents lblRwDnew As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents lblRw As Label
    Friend WithEvents LblM2 As Label
    Friend WithEvents LblArea As Label
    Friend WithEvents txtDescrPar As TextBox
    Friend WithEvents picPar As PictureBox
    Friend WithEvents chkParEst As CheckBox
    Friend WithEvents pnlRwInt As Panel
    Friend WithEvents Label4 As Label
    Friend WithEvents txtRwInt As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents btnInfo As Button
    Friend WithEvents PnlRw As Panel
    Friend WithEvents grpParDoppia As GroupBox
    Friend WithEvents Column1 As DataGridViewImageColumn
    Friend WithEvents colDescr As DataGridViewTextBoxColumn
    Friend WithEvents colSpessPar As DataGridViewTextBoxColumn
    Friend WithEvents colAreaPar As DataGridViewTextBoxColumn
    Friend WithEvents colMassaSupPar As DataGridViewTextBoxColumn
    Friend WithEvents colRwPar As DataGridViewTextBoxColumn
    Friend WithEvents colLnwPar As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents trvElemFacc As TreeView
    Friend WithEvents trvElemDiv As TreeView
    Friend WithEvents Label21 As Label
    Friend WithEvents txtCerca As TextBox
    Friend WithEvents trvPar As TreeView
    Friend WithEvents PnlArea As Panel
End Class
