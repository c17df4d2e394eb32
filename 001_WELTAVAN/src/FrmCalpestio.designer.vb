Partial Class FrmCalpestio
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCalpestio))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Collegamento rigido a croce tra strutture omogenee", "1", "2"}, 0, System.Drawing.Color.Empty, System.Drawing.Color.White, Nothing)
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Collegamento rigido a T tra strutture omogenee (caso A)", 1)
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Collegamento rigido a T tra strutture omogenee (caso B)", 2)
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Collegamento a croce tra strutture omogenee con strati flessibili interposti, trasmissione su stratura omogenea", 3)
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Collegamento a croce tra strutture omogenee con strati flessibili interposti, trasmissione su strati flessibili"}, 4, System.Drawing.Color.Empty, System.Drawing.Color.White, Nothing)
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Collegamento a T tra strutture omogenee con strati flessibili interposti (caso A)", 5)
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Collegamento a T tra strutture omogenee con strati flessibili interposti (caso B)", 6)
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Collegamento a T tra strutture omogenee con strati flessibili interposti (caso C)", 7)
        Dim ListViewItem9 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Collegamento a T tra strutture omogenee con strati flessibili interposti (caso D)", 8)
        Dim ListViewItem10 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Collegamento a croce tra strutture omogenee e pareti leggere, trasmissione attraverso struttura omogenea", 9)
        Dim ListViewItem11 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Collegamento a croce tra strutture omogenee e pareti leggere, trasmissione attraverso pareti leggere", 10)
        Dim ListViewItem12 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Collegamento a T tra strutture omogenee e pareti leggere (caso A)", 11)
        Dim ListViewItem13 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Collegamento a T tra strutture omogenee e pareti leggere (caso B)", 12)
        Dim ListViewItem14 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Struttura omogenea con angolo", 13)
        Dim ListViewItem15 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Struttura omogenea con cambio di spessore", 14)
        Dim ListViewItem16 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Collegamento a croce tra elementi leggeri in legno", 0)
        Dim ListViewItem17 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Collegamento a T tra elementi leggeri in legno (caso A)", 1)
        Dim ListViewItem18 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Collegamento a T tra elementi leggeri in legno (caso B)", 2)
        Dim ListViewItem19 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("UNI TR 11175 - Collegamento a croce tra elementi leggeri", 3)
        Dim ListViewItem20 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("UNI TR 11175 - Collegamento a T tra elementi leggeri (caso A)", 4)
        Dim ListViewItem21 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("UNI TR 11175 - Collegamento a T tra elementi leggeri (caso B)", 5)
        Dim ListViewItem22 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Collegamento a croce tra elementi in CLT (caso A)", "1", "2"}, 0, System.Drawing.Color.Empty, System.Drawing.Color.White, Nothing)
        Dim ListViewItem23 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Collegamento a croce tra elementi in CLT (caso B)", 1)
        Dim ListViewItem24 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Collegamento a T tra elementi in CLT (caso A)", 2)
        Dim ListViewItem25 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Collegamento a T tra elementi in CLT (caso B)", 3)
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.picDivInt = New System.Windows.Forms.PictureBox()
        Me.imlParetiD = New System.Windows.Forms.ImageList(Me.components)
        Me.txtDescr = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtArea = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.imlLatiParD = New System.Windows.Forms.ImageList(Me.components)
        Me.GrdElem = New System.Windows.Forms.DataGridView()
        Me.tabCalp = New System.Windows.Forms.TabControl()
        Me.tabElem = New System.Windows.Forms.TabPage()
        Me.btnStrati = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LblLnwElem = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblRwElem = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtDescrDett = New System.Windows.Forms.TextBox()
        Me.txtTitolo = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblMassaSup = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblCat = New System.Windows.Forms.Label()
        Me.btnSel = New System.Windows.Forms.Button()
        Me.tabGiunti = New System.Windows.Forms.TabPage()
        Me.GrdLati = New System.Windows.Forms.DataGridView()
        Me.colImg = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrdKij = New System.Windows.Forms.DataGridView()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RbtGiuntiCLT = New System.Windows.Forms.RadioButton()
        Me.RbtGiuntiMis = New System.Windows.Forms.RadioButton()
        Me.RbtGiuntiLegg = New System.Windows.Forms.RadioButton()
        Me.RbtGiuntiPes = New System.Windows.Forms.RadioButton()
        Me.PnlDnfij = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RbtLabDnfij = New System.Windows.Forms.RadioButton()
        Me.RbtLabDvij = New System.Windows.Forms.RadioButton()
        Me.RbtLabKij = New System.Windows.Forms.RadioButton()
        Me.GrdLnfw = New System.Windows.Forms.DataGridView()
        Me.Column3 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LvwGiuntiPes = New System.Windows.Forms.ListView()
        Me.ImlGiuntiPes = New System.Windows.Forms.ImageList(Me.components)
        Me.LvwGiuntiLegg = New System.Windows.Forms.ListView()
        Me.ImlGiuntiLegg = New System.Windows.Forms.ImageList(Me.components)
        Me.LvwGiuntiCLT = New System.Windows.Forms.ListView()
        Me.ImlGiuntiCLT = New System.Windows.Forms.ImageList(Me.components)
        Me.tabRis = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.BtnC = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LblULw = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.cboDestUso = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.LblLnwLim = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.LblLnw = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblRij = New System.Windows.Forms.Label()
        Me.GrdLij = New System.Windows.Forms.DataGridView()
        Me.colImgPerc = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.imlParetiG = New System.Windows.Forms.ImageList(Me.components)
        Me.imlLatiParG = New System.Windows.Forms.ImageList(Me.components)
        Me.imlPiccoleD = New System.Windows.Forms.ImageList(Me.components)
        Me.imlPiccoleG = New System.Windows.Forms.ImageList(Me.components)
        Me.btnRelC = New System.Windows.Forms.Button()
        Me.imlPercD = New System.Windows.Forms.ImageList(Me.components)
        Me.imlPercG = New System.Windows.Forms.ImageList(Me.components)
        Me.colImgPar = New System.Windows.Forms.DataGridViewImageColumn()
        Me.colAggPar = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ColDescr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMassaSup = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colArea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colLnw = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRw = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colStrAdd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDLw = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDRw = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAggAdd = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.colCalcAdd = New System.Windows.Forms.DataGridViewButtonColumn()
        CType(Me.picDivInt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdElem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCalp.SuspendLayout()
        Me.tabElem.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tabGiunti.SuspendLayout()
        CType(Me.GrdLati, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdKij, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlDnfij.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.GrdLnfw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabRis.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.GrdLij, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picDivInt
        '
        Me.picDivInt.Image = CType(resources.GetObject("picDivInt.Image"), System.Drawing.Image)
        Me.picDivInt.Location = New System.Drawing.Point(523, -8)
        Me.picDivInt.Name = "picDivInt"
        Me.picDivInt.Size = New System.Drawing.Size(200, 200)
        Me.picDivInt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picDivInt.TabIndex = 0
        Me.picDivInt.TabStop = False
        '
        'imlParetiD
        '
        Me.imlParetiD.ImageStream = CType(resources.GetObject("imlParetiD.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlParetiD.TransparentColor = System.Drawing.Color.Transparent
        Me.imlParetiD.Images.SetKeyName(0, "parS.png")
        Me.imlParetiD.Images.SetKeyName(1, "par1.png")
        Me.imlParetiD.Images.SetKeyName(2, "par2.png")
        '
        'txtDescr
        '
        Me.txtDescr.Location = New System.Drawing.Point(12, 37)
        Me.txtDescr.Multiline = True
        Me.txtDescr.Name = "txtDescr"
        Me.txtDescr.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescr.Size = New System.Drawing.Size(492, 34)
        Me.txtDescr.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Descrizione"
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(1153, 68)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(18, 13)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "m²"
        '
        'txtArea
        '
        Me.txtArea.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtArea.Location = New System.Drawing.Point(1097, 65)
        Me.txtArea.Name = "txtArea"
        Me.txtArea.Size = New System.Drawing.Size(50, 20)
        Me.txtArea.TabIndex = 13
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(1062, 47)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(98, 13)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Area del pavimento"
        '
        'imlLatiParD
        '
        Me.imlLatiParD.ImageStream = CType(resources.GetObject("imlLatiParD.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlLatiParD.TransparentColor = System.Drawing.Color.Transparent
        Me.imlLatiParD.Images.SetKeyName(0, "lato 2.png")
        '
        'GrdElem
        '
        Me.GrdElem.AllowUserToAddRows = False
        Me.GrdElem.AllowUserToDeleteRows = False
        Me.GrdElem.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdElem.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.GrdElem.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdElem.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GrdElem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdElem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colImgPar, Me.colAggPar, Me.ColDescr, Me.colMassaSup, Me.colArea, Me.colLnw, Me.colRw, Me.colStrAdd, Me.colDLw, Me.colDRw, Me.colAggAdd, Me.colCalcAdd})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrdElem.DefaultCellStyle = DataGridViewCellStyle2
        Me.GrdElem.Location = New System.Drawing.Point(12, 101)
        Me.GrdElem.Name = "GrdElem"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdElem.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GrdElem.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.GrdElem.Size = New System.Drawing.Size(1164, 448)
        Me.GrdElem.TabIndex = 5
        '
        'tabCalp
        '
        Me.tabCalp.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabCalp.Controls.Add(Me.tabElem)
        Me.tabCalp.Controls.Add(Me.tabGiunti)
        Me.tabCalp.Controls.Add(Me.tabRis)
        Me.tabCalp.Location = New System.Drawing.Point(12, 178)
        Me.tabCalp.Name = "tabCalp"
        Me.tabCalp.SelectedIndex = 0
        Me.tabCalp.Size = New System.Drawing.Size(1192, 588)
        Me.tabCalp.TabIndex = 8
        '
        'tabElem
        '
        Me.tabElem.AutoScroll = True
        Me.tabElem.Controls.Add(Me.Label11)
        Me.tabElem.Controls.Add(Me.btnStrati)
        Me.tabElem.Controls.Add(Me.GroupBox1)
        Me.tabElem.Controls.Add(Me.txtArea)
        Me.tabElem.Controls.Add(Me.Label12)
        Me.tabElem.Controls.Add(Me.btnSel)
        Me.tabElem.Controls.Add(Me.GrdElem)
        Me.tabElem.Location = New System.Drawing.Point(4, 22)
        Me.tabElem.Name = "tabElem"
        Me.tabElem.Padding = New System.Windows.Forms.Padding(3)
        Me.tabElem.Size = New System.Drawing.Size(1184, 562)
        Me.tabElem.TabIndex = 0
        Me.tabElem.Text = "Selezione elementi"
        Me.tabElem.UseVisualStyleBackColor = True
        '
        'btnStrati
        '
        Me.btnStrati.Enabled = False
        Me.btnStrati.Location = New System.Drawing.Point(12, 55)
        Me.btnStrati.Name = "btnStrati"
        Me.btnStrati.Size = New System.Drawing.Size(80, 40)
        Me.btnStrati.TabIndex = 20
        Me.btnStrati.Text = "Visualizza stratigrafia"
        Me.btnStrati.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.LblLnwElem)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.lblRwElem)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtDescrDett)
        Me.GroupBox1.Controls.Add(Me.txtTitolo)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.lblMassaSup)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.lblCat)
        Me.GroupBox1.Location = New System.Drawing.Point(98, 9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(955, 86)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(806, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 13)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "Ln,eq,w"
        '
        'LblLnwElem
        '
        Me.LblLnwElem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblLnwElem.BackColor = System.Drawing.SystemColors.Control
        Me.LblLnwElem.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblLnwElem.Location = New System.Drawing.Point(857, 56)
        Me.LblLnwElem.Name = "LblLnwElem"
        Me.LblLnwElem.Size = New System.Drawing.Size(50, 20)
        Me.LblLnwElem.TabIndex = 31
        Me.LblLnwElem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(912, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(20, 13)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "dB"
        '
        'lblRwElem
        '
        Me.lblRwElem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRwElem.BackColor = System.Drawing.SystemColors.Control
        Me.lblRwElem.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRwElem.Location = New System.Drawing.Point(857, 16)
        Me.lblRwElem.Name = "lblRwElem"
        Me.lblRwElem.Size = New System.Drawing.Size(50, 20)
        Me.lblRwElem.TabIndex = 19
        Me.lblRwElem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(912, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(20, 13)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "dB"
        '
        'txtDescrDett
        '
        Me.txtDescrDett.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescrDett.Location = New System.Drawing.Point(387, 13)
        Me.txtDescrDett.Multiline = True
        Me.txtDescrDett.Name = "txtDescrDett"
        Me.txtDescrDett.ReadOnly = True
        Me.txtDescrDett.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescrDett.Size = New System.Drawing.Size(260, 67)
        Me.txtDescrDett.TabIndex = 27
        '
        'txtTitolo
        '
        Me.txtTitolo.Location = New System.Drawing.Point(198, 38)
        Me.txtTitolo.Multiline = True
        Me.txtTitolo.Name = "txtTitolo"
        Me.txtTitolo.ReadOnly = True
        Me.txtTitolo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTitolo.Size = New System.Drawing.Size(172, 42)
        Me.txtTitolo.TabIndex = 26
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(828, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(23, 13)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Rw"
        '
        'lblMassaSup
        '
        Me.lblMassaSup.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMassaSup.BackColor = System.Drawing.SystemColors.Control
        Me.lblMassaSup.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMassaSup.Location = New System.Drawing.Point(692, 56)
        Me.lblMassaSup.Name = "lblMassaSup"
        Me.lblMassaSup.Size = New System.Drawing.Size(50, 20)
        Me.lblMassaSup.TabIndex = 25
        Me.lblMassaSup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(747, 60)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(35, 13)
        Me.Label24.TabIndex = 24
        Me.Label24.Text = "kg/m²"
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(657, 42)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(94, 13)
        Me.Label25.TabIndex = 23
        Me.Label25.Text = "Massa superficiale"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(195, 19)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(62, 13)
        Me.Label18.TabIndex = 22
        Me.Label18.Text = "Descrizione"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 19)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(85, 13)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "Tipo di elemento"
        '
        'lblCat
        '
        Me.lblCat.BackColor = System.Drawing.SystemColors.Control
        Me.lblCat.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCat.Location = New System.Drawing.Point(9, 38)
        Me.lblCat.Name = "lblCat"
        Me.lblCat.Size = New System.Drawing.Size(172, 20)
        Me.lblCat.TabIndex = 20
        Me.lblCat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSel
        '
        Me.btnSel.Location = New System.Drawing.Point(12, 9)
        Me.btnSel.Name = "btnSel"
        Me.btnSel.Size = New System.Drawing.Size(80, 40)
        Me.btnSel.TabIndex = 15
        Me.btnSel.Text = "Seleziona elemento"
        Me.btnSel.UseVisualStyleBackColor = True
        '
        'tabGiunti
        '
        Me.tabGiunti.AutoScroll = True
        Me.tabGiunti.Controls.Add(Me.GrdLati)
        Me.tabGiunti.Controls.Add(Me.GrdKij)
        Me.tabGiunti.Controls.Add(Me.RbtGiuntiCLT)
        Me.tabGiunti.Controls.Add(Me.RbtGiuntiMis)
        Me.tabGiunti.Controls.Add(Me.RbtGiuntiLegg)
        Me.tabGiunti.Controls.Add(Me.RbtGiuntiPes)
        Me.tabGiunti.Controls.Add(Me.PnlDnfij)
        Me.tabGiunti.Controls.Add(Me.LvwGiuntiPes)
        Me.tabGiunti.Controls.Add(Me.LvwGiuntiLegg)
        Me.tabGiunti.Controls.Add(Me.LvwGiuntiCLT)
        Me.tabGiunti.Location = New System.Drawing.Point(4, 22)
        Me.tabGiunti.Name = "tabGiunti"
        Me.tabGiunti.Padding = New System.Windows.Forms.Padding(3)
        Me.tabGiunti.Size = New System.Drawing.Size(1184, 562)
        Me.tabGiunti.TabIndex = 1
        Me.tabGiunti.Text = "Selezione giunti"
        Me.tabGiunti.UseVisualStyleBackColor = True
        '
        'GrdLati
        '
        Me.GrdLati.AllowUserToAddRows = False
        Me.GrdLati.AllowUserToDeleteRows = False
        Me.GrdLati.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdLati.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.GrdLati.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdLati.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GrdLati.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdLati.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colImg, Me.DataGridViewButtonColumn1, Me.DataGridViewTextBoxColumn1, Me.Column1, Me.Column7, Me.Column8, Me.Column9})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrdLati.DefaultCellStyle = DataGridViewCellStyle5
        Me.GrdLati.Location = New System.Drawing.Point(10, 325)
        Me.GrdLati.Name = "GrdLati"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdLati.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GrdLati.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.GrdLati.Size = New System.Drawing.Size(1168, 230)
        Me.GrdLati.TabIndex = 6
        '
        'colImg
        '
        Me.colImg.HeaderText = "Lato"
        Me.colImg.Name = "colImg"
        Me.colImg.ReadOnly = True
        Me.colImg.Width = 40
        '
        'DataGridViewButtonColumn1
        '
        Me.DataGridViewButtonColumn1.HeaderText = ""
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewButtonColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewButtonColumn1.Width = 80
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn1.HeaderText = "Tipo di collegamento"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 400
        '
        'Column1
        '
        Me.Column1.HeaderText = "Lunghezza [m]"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 80
        '
        'Column7
        '
        Me.Column7.HeaderText = "Rigidità dinamica [MN/m³]"
        Me.Column7.Name = "Column7"
        Me.Column7.Width = 80
        '
        'Column8
        '
        Me.Column8.HeaderText = "Carico sul materiale resiliente [kN/m²]"
        Me.Column8.Name = "Column8"
        Me.Column8.Width = 80
        '
        'Column9
        '
        Me.Column9.HeaderText = "Delta l [dB]"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Width = 80
        '
        'GrdKij
        '
        Me.GrdKij.AllowUserToAddRows = False
        Me.GrdKij.AllowUserToDeleteRows = False
        Me.GrdKij.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdKij.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GrdKij.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdKij.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewImageColumn1, Me.Column4, Me.DataGridViewTextBoxColumn2})
        Me.GrdKij.Location = New System.Drawing.Point(888, 51)
        Me.GrdKij.Name = "GrdKij"
        Me.GrdKij.ReadOnly = True
        Me.GrdKij.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.GrdKij.Size = New System.Drawing.Size(290, 265)
        Me.GrdKij.TabIndex = 21
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.HeaderText = ""
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.ReadOnly = True
        Me.DataGridViewImageColumn1.Width = 40
        '
        'Column4
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column4.HeaderText = "M"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 80
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn2.HeaderText = "Kij/Dv,ij,n"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'RbtGiuntiCLT
        '
        Me.RbtGiuntiCLT.AutoSize = True
        Me.RbtGiuntiCLT.Location = New System.Drawing.Point(190, 26)
        Me.RbtGiuntiCLT.Name = "RbtGiuntiCLT"
        Me.RbtGiuntiCLT.Size = New System.Drawing.Size(127, 17)
        Me.RbtGiuntiCLT.TabIndex = 18
        Me.RbtGiuntiCLT.TabStop = True
        Me.RbtGiuntiCLT.Tag = "2"
        Me.RbtGiuntiCLT.Text = "Giunti in edifici in CLT"
        Me.RbtGiuntiCLT.UseVisualStyleBackColor = True
        '
        'RbtGiuntiMis
        '
        Me.RbtGiuntiMis.AutoSize = True
        Me.RbtGiuntiMis.Location = New System.Drawing.Point(503, 26)
        Me.RbtGiuntiMis.Name = "RbtGiuntiMis"
        Me.RbtGiuntiMis.Size = New System.Drawing.Size(107, 17)
        Me.RbtGiuntiMis.TabIndex = 16
        Me.RbtGiuntiMis.TabStop = True
        Me.RbtGiuntiMis.Tag = "10"
        Me.RbtGiuntiMis.Text = "Dati di laboratorio"
        Me.RbtGiuntiMis.UseVisualStyleBackColor = True
        '
        'RbtGiuntiLegg
        '
        Me.RbtGiuntiLegg.AutoSize = True
        Me.RbtGiuntiLegg.Location = New System.Drawing.Point(343, 26)
        Me.RbtGiuntiLegg.Name = "RbtGiuntiLegg"
        Me.RbtGiuntiLegg.Size = New System.Drawing.Size(134, 17)
        Me.RbtGiuntiLegg.TabIndex = 13
        Me.RbtGiuntiLegg.TabStop = True
        Me.RbtGiuntiLegg.Tag = "3"
        Me.RbtGiuntiLegg.Text = "Giunti in edifici a secco"
        Me.RbtGiuntiLegg.UseVisualStyleBackColor = True
        '
        'RbtGiuntiPes
        '
        Me.RbtGiuntiPes.AutoSize = True
        Me.RbtGiuntiPes.Location = New System.Drawing.Point(34, 26)
        Me.RbtGiuntiPes.Name = "RbtGiuntiPes"
        Me.RbtGiuntiPes.Size = New System.Drawing.Size(130, 17)
        Me.RbtGiuntiPes.TabIndex = 12
        Me.RbtGiuntiPes.TabStop = True
        Me.RbtGiuntiPes.Tag = "1"
        Me.RbtGiuntiPes.Text = "Giunti in edifici pesanti"
        Me.RbtGiuntiPes.UseVisualStyleBackColor = True
        '
        'PnlDnfij
        '
        Me.PnlDnfij.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PnlDnfij.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlDnfij.Controls.Add(Me.GroupBox2)
        Me.PnlDnfij.Controls.Add(Me.GrdLnfw)
        Me.PnlDnfij.Location = New System.Drawing.Point(10, 51)
        Me.PnlDnfij.Name = "PnlDnfij"
        Me.PnlDnfij.Size = New System.Drawing.Size(512, 268)
        Me.PnlDnfij.TabIndex = 17
        Me.PnlDnfij.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RbtLabDnfij)
        Me.GroupBox2.Controls.Add(Me.RbtLabDvij)
        Me.GroupBox2.Controls.Add(Me.RbtLabKij)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 23)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(128, 106)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Dati misurati"
        '
        'RbtLabDnfij
        '
        Me.RbtLabDnfij.AutoSize = True
        Me.RbtLabDnfij.Location = New System.Drawing.Point(33, 75)
        Me.RbtLabDnfij.Name = "RbtLabDnfij"
        Me.RbtLabDnfij.Size = New System.Drawing.Size(61, 17)
        Me.RbtLabDnfij.TabIndex = 2
        Me.RbtLabDnfij.TabStop = True
        Me.RbtLabDnfij.Tag = "3"
        Me.RbtLabDnfij.Text = "Ln,f,ij,w"
        Me.RbtLabDnfij.UseVisualStyleBackColor = True
        '
        'RbtLabDvij
        '
        Me.RbtLabDvij.AutoSize = True
        Me.RbtLabDvij.Location = New System.Drawing.Point(33, 50)
        Me.RbtLabDvij.Name = "RbtLabDvij"
        Me.RbtLabDvij.Size = New System.Drawing.Size(55, 17)
        Me.RbtLabDvij.TabIndex = 1
        Me.RbtLabDvij.TabStop = True
        Me.RbtLabDvij.Tag = "2"
        Me.RbtLabDvij.Text = "Dv,ij,n"
        Me.RbtLabDvij.UseVisualStyleBackColor = True
        '
        'RbtLabKij
        '
        Me.RbtLabKij.AutoSize = True
        Me.RbtLabKij.Location = New System.Drawing.Point(33, 25)
        Me.RbtLabKij.Name = "RbtLabKij"
        Me.RbtLabKij.Size = New System.Drawing.Size(36, 17)
        Me.RbtLabKij.TabIndex = 0
        Me.RbtLabKij.TabStop = True
        Me.RbtLabKij.Tag = "1"
        Me.RbtLabKij.Text = "Kij"
        Me.RbtLabKij.UseVisualStyleBackColor = True
        '
        'GrdLnfw
        '
        Me.GrdLnfw.AllowUserToAddRows = False
        Me.GrdLnfw.AllowUserToDeleteRows = False
        Me.GrdLnfw.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GrdLnfw.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.GrdLnfw.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GrdLnfw.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdLnfw.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column3, Me.Column2})
        Me.GrdLnfw.Location = New System.Drawing.Point(165, 23)
        Me.GrdLnfw.Name = "GrdLnfw"
        Me.GrdLnfw.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.GrdLnfw.Size = New System.Drawing.Size(312, 240)
        Me.GrdLnfw.TabIndex = 0
        '
        'Column3
        '
        Me.Column3.HeaderText = ""
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 40
        '
        'Column2
        '
        Me.Column2.HeaderText = "Kij"
        Me.Column2.Name = "Column2"
        '
        'LvwGiuntiPes
        '
        Me.LvwGiuntiPes.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.LvwGiuntiPes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LvwGiuntiPes.BackColor = System.Drawing.Color.White
        Me.LvwGiuntiPes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LvwGiuntiPes.GridLines = True
        Me.LvwGiuntiPes.HideSelection = False
        Me.LvwGiuntiPes.ImeMode = System.Windows.Forms.ImeMode.NoControl
        ListViewItem1.StateImageIndex = 0
        ListViewItem2.StateImageIndex = 0
        ListViewItem3.StateImageIndex = 0
        ListViewItem4.StateImageIndex = 0
        ListViewItem5.StateImageIndex = 0
        ListViewItem6.StateImageIndex = 0
        ListViewItem7.StateImageIndex = 0
        ListViewItem10.StateImageIndex = 0
        ListViewItem11.StateImageIndex = 0
        ListViewItem12.StateImageIndex = 0
        Me.LvwGiuntiPes.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6, ListViewItem7, ListViewItem8, ListViewItem9, ListViewItem10, ListViewItem11, ListViewItem12, ListViewItem13, ListViewItem14, ListViewItem15})
        Me.LvwGiuntiPes.LargeImageList = Me.ImlGiuntiPes
        Me.LvwGiuntiPes.Location = New System.Drawing.Point(10, 51)
        Me.LvwGiuntiPes.Margin = New System.Windows.Forms.Padding(0)
        Me.LvwGiuntiPes.MultiSelect = False
        Me.LvwGiuntiPes.Name = "LvwGiuntiPes"
        Me.LvwGiuntiPes.Size = New System.Drawing.Size(866, 268)
        Me.LvwGiuntiPes.TabIndex = 19
        Me.LvwGiuntiPes.Tag = "1"
        Me.LvwGiuntiPes.UseCompatibleStateImageBehavior = False
        Me.LvwGiuntiPes.Visible = False
        '
        'ImlGiuntiPes
        '
        Me.ImlGiuntiPes.ImageStream = CType(resources.GetObject("ImlGiuntiPes.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImlGiuntiPes.TransparentColor = System.Drawing.Color.Transparent
        Me.ImlGiuntiPes.Images.SetKeyName(0, "01.BMP")
        Me.ImlGiuntiPes.Images.SetKeyName(1, "02.BMP")
        Me.ImlGiuntiPes.Images.SetKeyName(2, "03.BMP")
        Me.ImlGiuntiPes.Images.SetKeyName(3, "04.BMP")
        Me.ImlGiuntiPes.Images.SetKeyName(4, "05.BMP")
        Me.ImlGiuntiPes.Images.SetKeyName(5, "06.BMP")
        Me.ImlGiuntiPes.Images.SetKeyName(6, "07.BMP")
        Me.ImlGiuntiPes.Images.SetKeyName(7, "08.bmp")
        Me.ImlGiuntiPes.Images.SetKeyName(8, "09.bmp")
        Me.ImlGiuntiPes.Images.SetKeyName(9, "10.BMP")
        Me.ImlGiuntiPes.Images.SetKeyName(10, "11.BMP")
        Me.ImlGiuntiPes.Images.SetKeyName(11, "12.BMP")
        Me.ImlGiuntiPes.Images.SetKeyName(12, "13.BMP")
        Me.ImlGiuntiPes.Images.SetKeyName(13, "14.BMP")
        Me.ImlGiuntiPes.Images.SetKeyName(14, "15.BMP")
        '
        'LvwGiuntiLegg
        '
        Me.LvwGiuntiLegg.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.LvwGiuntiLegg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LvwGiuntiLegg.BackColor = System.Drawing.Color.White
        Me.LvwGiuntiLegg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LvwGiuntiLegg.GridLines = True
        Me.LvwGiuntiLegg.HideSelection = False
        Me.LvwGiuntiLegg.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LvwGiuntiLegg.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem16, ListViewItem17, ListViewItem18, ListViewItem19, ListViewItem20, ListViewItem21})
        Me.LvwGiuntiLegg.LargeImageList = Me.ImlGiuntiLegg
        Me.LvwGiuntiLegg.Location = New System.Drawing.Point(10, 51)
        Me.LvwGiuntiLegg.Margin = New System.Windows.Forms.Padding(0)
        Me.LvwGiuntiLegg.MultiSelect = False
        Me.LvwGiuntiLegg.Name = "LvwGiuntiLegg"
        Me.LvwGiuntiLegg.Size = New System.Drawing.Size(866, 268)
        Me.LvwGiuntiLegg.TabIndex = 19
        Me.LvwGiuntiLegg.Tag = "20"
        Me.LvwGiuntiLegg.UseCompatibleStateImageBehavior = False
        Me.LvwGiuntiLegg.Visible = False
        '
        'ImlGiuntiLegg
        '
        Me.ImlGiuntiLegg.ImageStream = CType(resources.GetObject("ImlGiuntiLegg.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImlGiuntiLegg.TransparentColor = System.Drawing.Color.Transparent
        Me.ImlGiuntiLegg.Images.SetKeyName(0, "20.bmp")
        Me.ImlGiuntiLegg.Images.SetKeyName(1, "21.BMP")
        Me.ImlGiuntiLegg.Images.SetKeyName(2, "22.BMP")
        Me.ImlGiuntiLegg.Images.SetKeyName(3, "23.bmp")
        Me.ImlGiuntiLegg.Images.SetKeyName(4, "24.BMP")
        Me.ImlGiuntiLegg.Images.SetKeyName(5, "25.BMP")
        '
        'LvwGiuntiCLT
        '
        Me.LvwGiuntiCLT.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.LvwGiuntiCLT.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LvwGiuntiCLT.BackColor = System.Drawing.Color.White
        Me.LvwGiuntiCLT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LvwGiuntiCLT.GridLines = True
        Me.LvwGiuntiCLT.HideSelection = False
        Me.LvwGiuntiCLT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        ListViewItem22.StateImageIndex = 0
        ListViewItem23.StateImageIndex = 0
        ListViewItem24.StateImageIndex = 0
        Me.LvwGiuntiCLT.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem22, ListViewItem23, ListViewItem24, ListViewItem25})
        Me.LvwGiuntiCLT.LargeImageList = Me.ImlGiuntiCLT
        Me.LvwGiuntiCLT.Location = New System.Drawing.Point(10, 51)
        Me.LvwGiuntiCLT.Margin = New System.Windows.Forms.Padding(0)
        Me.LvwGiuntiCLT.MultiSelect = False
        Me.LvwGiuntiCLT.Name = "LvwGiuntiCLT"
        Me.LvwGiuntiCLT.Size = New System.Drawing.Size(866, 268)
        Me.LvwGiuntiCLT.TabIndex = 20
        Me.LvwGiuntiCLT.Tag = "16"
        Me.LvwGiuntiCLT.UseCompatibleStateImageBehavior = False
        Me.LvwGiuntiCLT.Visible = False
        '
        'ImlGiuntiCLT
        '
        Me.ImlGiuntiCLT.ImageStream = CType(resources.GetObject("ImlGiuntiCLT.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImlGiuntiCLT.TransparentColor = System.Drawing.Color.Transparent
        Me.ImlGiuntiCLT.Images.SetKeyName(0, "16.BMP")
        Me.ImlGiuntiCLT.Images.SetKeyName(1, "17.bmp")
        Me.ImlGiuntiCLT.Images.SetKeyName(2, "18.BMP")
        Me.ImlGiuntiCLT.Images.SetKeyName(3, "19.BMP")
        '
        'tabRis
        '
        Me.tabRis.AutoScroll = True
        Me.tabRis.Controls.Add(Me.GroupBox5)
        Me.tabRis.Controls.Add(Me.lblRij)
        Me.tabRis.Controls.Add(Me.GrdLij)
        Me.tabRis.Location = New System.Drawing.Point(4, 22)
        Me.tabRis.Name = "tabRis"
        Me.tabRis.Size = New System.Drawing.Size(1184, 562)
        Me.tabRis.TabIndex = 2
        Me.tabRis.Text = "Risultati"
        Me.tabRis.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.BtnC)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.LblULw)
        Me.GroupBox5.Controls.Add(Me.Label27)
        Me.GroupBox5.Controls.Add(Me.cboDestUso)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.GroupBox5.Controls.Add(Me.Label20)
        Me.GroupBox5.Controls.Add(Me.LblLnwLim)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.LblLnw)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Location = New System.Drawing.Point(808, 34)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(366, 215)
        Me.GroupBox5.TabIndex = 5
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Indice di valutazione"
        '
        'BtnC
        '
        Me.BtnC.Location = New System.Drawing.Point(218, 90)
        Me.BtnC.Name = "BtnC"
        Me.BtnC.Size = New System.Drawing.Size(115, 40)
        Me.BtnC.TabIndex = 58
        Me.BtnC.Text = "Visualizza coefficienti di sensibilità"
        Me.BtnC.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(153, 94)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(20, 13)
        Me.Label5.TabIndex = 57
        Me.Label5.Text = "dB"
        '
        'LblULw
        '
        Me.LblULw.BackColor = System.Drawing.SystemColors.Control
        Me.LblULw.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblULw.Location = New System.Drawing.Point(97, 90)
        Me.LblULw.Name = "LblULw"
        Me.LblULw.Size = New System.Drawing.Size(50, 20)
        Me.LblULw.TabIndex = 56
        Me.LblULw.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(35, 94)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(56, 13)
        Me.Label27.TabIndex = 55
        Me.Label27.Text = "Incertezza"
        '
        'cboDestUso
        '
        Me.cboDestUso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDestUso.FormattingEnabled = True
        Me.cboDestUso.Items.AddRange(New Object() {"Edifici adibiti a residenza", "Edifici adibiti ad alberghi o pensioni", "Edifici adibiti ad uffici, attività commerciali, ricreative o di culto", "Edifici adibiti ad ospedali, cliniche o case di cura", "Edifici adibiti ad attività scolastiche a tutti i livelli"})
        Me.cboDestUso.Location = New System.Drawing.Point(17, 161)
        Me.cboDestUso.Name = "cboDestUso"
        Me.cboDestUso.Size = New System.Drawing.Size(316, 21)
        Me.cboDestUso.TabIndex = 49
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(17, 145)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 13)
        Me.Label8.TabIndex = 48
        Me.Label8.Text = "Destinazione d'uso"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(68, 42)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(24, 13)
        Me.Label23.TabIndex = 17
        Me.Label23.Text = "n,w"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(313, 39)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(20, 13)
        Me.Label20.TabIndex = 16
        Me.Label20.Text = "dB"
        '
        'LblLnwLim
        '
        Me.LblLnwLim.BackColor = System.Drawing.SystemColors.Control
        Me.LblLnwLim.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblLnwLim.Location = New System.Drawing.Point(257, 35)
        Me.LblLnwLim.Name = "LblLnwLim"
        Me.LblLnwLim.Size = New System.Drawing.Size(50, 20)
        Me.LblLnwLim.TabIndex = 15
        Me.LblLnwLim.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(195, 39)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(63, 13)
        Me.Label22.TabIndex = 14
        Me.Label22.Text = "Valore limite"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(153, 39)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(20, 13)
        Me.Label17.TabIndex = 13
        Me.Label17.Text = "dB"
        '
        'LblLnw
        '
        Me.LblLnw.BackColor = System.Drawing.SystemColors.Control
        Me.LblLnw.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblLnw.Location = New System.Drawing.Point(97, 35)
        Me.LblLnw.Name = "LblLnw"
        Me.LblLnw.Size = New System.Drawing.Size(50, 20)
        Me.LblLnw.TabIndex = 12
        Me.LblLnw.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(52, 37)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(18, 16)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "L'"
        '
        'lblRij
        '
        Me.lblRij.BackColor = System.Drawing.SystemColors.Control
        Me.lblRij.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRij.Location = New System.Drawing.Point(22, 34)
        Me.lblRij.Name = "lblRij"
        Me.lblRij.Size = New System.Drawing.Size(588, 20)
        Me.lblRij.TabIndex = 1
        Me.lblRij.Text = "Lij - Livello di rumore da calpestio per trasmissione laterale relativo al percors" & _
            "o i-j"
        Me.lblRij.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GrdLij
        '
        Me.GrdLij.AllowUserToAddRows = False
        Me.GrdLij.AllowUserToDeleteRows = False
        Me.GrdLij.AllowUserToResizeColumns = False
        Me.GrdLij.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdLij.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.GrdLij.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdLij.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.GrdLij.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdLij.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colImgPerc, Me.Column5, Me.Column6})
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdLij.DefaultCellStyle = DataGridViewCellStyle11
        Me.GrdLij.Location = New System.Drawing.Point(22, 54)
        Me.GrdLij.Name = "GrdLij"
        Me.GrdLij.ReadOnly = True
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdLij.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.GrdLij.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.GrdLij.Size = New System.Drawing.Size(769, 494)
        Me.GrdLij.TabIndex = 0
        '
        'colImgPerc
        '
        Me.colImgPerc.HeaderText = ""
        Me.colImgPerc.Name = "colImgPerc"
        Me.colImgPerc.ReadOnly = True
        Me.colImgPerc.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colImgPerc.Width = 40
        '
        'Column5
        '
        Me.Column5.HeaderText = "Tipo di collegamento"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column5.Width = 400
        '
        'Column6
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle13
        Me.Column6.HeaderText = "Lij [dB]"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column6.Width = 60
        '
        'imlParetiG
        '
        Me.imlParetiG.ImageStream = CType(resources.GetObject("imlParetiG.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlParetiG.TransparentColor = System.Drawing.Color.Transparent
        Me.imlParetiG.Images.SetKeyName(0, "S.png")
        Me.imlParetiG.Images.SetKeyName(1, "5.png")
        Me.imlParetiG.Images.SetKeyName(2, "6.png")
        Me.imlParetiG.Images.SetKeyName(3, "7.png")
        Me.imlParetiG.Images.SetKeyName(4, "8.png")
        '
        'imlLatiParG
        '
        Me.imlLatiParG.ImageStream = CType(resources.GetObject("imlLatiParG.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlLatiParG.TransparentColor = System.Drawing.Color.Transparent
        Me.imlLatiParG.Images.SetKeyName(0, "lato 1.png")
        Me.imlLatiParG.Images.SetKeyName(1, "lato 2.png")
        Me.imlLatiParG.Images.SetKeyName(2, "lato 3.png")
        Me.imlLatiParG.Images.SetKeyName(3, "lato 4.png")
        '
        'imlPiccoleD
        '
        Me.imlPiccoleD.ImageStream = CType(resources.GetObject("imlPiccoleD.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlPiccoleD.TransparentColor = System.Drawing.Color.Transparent
        Me.imlPiccoleD.Images.SetKeyName(0, "parS.png")
        Me.imlPiccoleD.Images.SetKeyName(1, "par1.png")
        Me.imlPiccoleD.Images.SetKeyName(2, "par2.png")
        Me.imlPiccoleD.Images.SetKeyName(3, "lato 2.png")
        Me.imlPiccoleD.Images.SetKeyName(4, "percS-1.png")
        Me.imlPiccoleD.Images.SetKeyName(5, "percS-2.png")
        '
        'imlPiccoleG
        '
        Me.imlPiccoleG.ImageStream = CType(resources.GetObject("imlPiccoleG.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlPiccoleG.TransparentColor = System.Drawing.Color.Transparent
        Me.imlPiccoleG.Images.SetKeyName(0, "S.png")
        Me.imlPiccoleG.Images.SetKeyName(1, "5.png")
        Me.imlPiccoleG.Images.SetKeyName(2, "6.png")
        Me.imlPiccoleG.Images.SetKeyName(3, "7.png")
        Me.imlPiccoleG.Images.SetKeyName(4, "8.png")
        Me.imlPiccoleG.Images.SetKeyName(5, "lato 1.png")
        Me.imlPiccoleG.Images.SetKeyName(6, "lato 2.png")
        Me.imlPiccoleG.Images.SetKeyName(7, "lato 3.png")
        Me.imlPiccoleG.Images.SetKeyName(8, "lato 4.png")
        Me.imlPiccoleG.Images.SetKeyName(9, "percS-5.png")
        Me.imlPiccoleG.Images.SetKeyName(10, "percS-6.png")
        Me.imlPiccoleG.Images.SetKeyName(11, "percS-7.png")
        Me.imlPiccoleG.Images.SetKeyName(12, "percS-8.png")
        '
        'btnRelC
        '
        Me.btnRelC.Location = New System.Drawing.Point(12, 92)
        Me.btnRelC.Name = "btnRelC"
        Me.btnRelC.Size = New System.Drawing.Size(80, 40)
        Me.btnRelC.TabIndex = 14
        Me.btnRelC.Text = "Relazione"
        Me.btnRelC.UseVisualStyleBackColor = True
        Me.btnRelC.Visible = False
        '
        'imlPercD
        '
        Me.imlPercD.ImageStream = CType(resources.GetObject("imlPercD.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlPercD.TransparentColor = System.Drawing.Color.Transparent
        Me.imlPercD.Images.SetKeyName(0, "parS.png")
        Me.imlPercD.Images.SetKeyName(1, "percS-1.png")
        Me.imlPercD.Images.SetKeyName(2, "percS-2.png")
        '
        'imlPercG
        '
        Me.imlPercG.ImageStream = CType(resources.GetObject("imlPercG.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlPercG.TransparentColor = System.Drawing.Color.Transparent
        Me.imlPercG.Images.SetKeyName(0, "diretto.png")
        Me.imlPercG.Images.SetKeyName(1, "s-5.png")
        Me.imlPercG.Images.SetKeyName(2, "s-6.png")
        Me.imlPercG.Images.SetKeyName(3, "s-7.png")
        Me.imlPercG.Images.SetKeyName(4, "s-8.png")
        '
        'colImgPar
        '
        Me.colImgPar.HeaderText = ""
        Me.colImgPar.Name = "colImgPar"
        Me.colImgPar.ReadOnly = True
        Me.colImgPar.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colImgPar.Width = 40
        '
        'colAggPar
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colAggPar.DefaultCellStyle = DataGridViewCellStyle14
        Me.colAggPar.HeaderText = ""
        Me.colAggPar.Name = "colAggPar"
        Me.colAggPar.ReadOnly = True
        Me.colAggPar.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colAggPar.Width = 80
        '
        'ColDescr
        '
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColDescr.DefaultCellStyle = DataGridViewCellStyle15
        Me.ColDescr.HeaderText = "Struttura di base"
        Me.ColDescr.Name = "ColDescr"
        Me.ColDescr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColDescr.Width = 200
        '
        'colMassaSup
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colMassaSup.DefaultCellStyle = DataGridViewCellStyle16
        Me.colMassaSup.HeaderText = "MassaSup. [kg/m²]"
        Me.colMassaSup.Name = "colMassaSup"
        Me.colMassaSup.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colMassaSup.Width = 60
        '
        'colArea
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colArea.DefaultCellStyle = DataGridViewCellStyle17
        Me.colArea.HeaderText = "Area [m²]"
        Me.colArea.Name = "colArea"
        Me.colArea.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colArea.Visible = False
        Me.colArea.Width = 60
        '
        'colLnw
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colLnw.DefaultCellStyle = DataGridViewCellStyle18
        Me.colLnw.HeaderText = "Ln,eq,0,w [dB]"
        Me.colLnw.Name = "colLnw"
        Me.colLnw.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colLnw.Width = 60
        '
        'colRw
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colRw.DefaultCellStyle = DataGridViewCellStyle19
        Me.colRw.HeaderText = "Rw [dB]"
        Me.colRw.Name = "colRw"
        Me.colRw.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colRw.Width = 60
        '
        'colStrAdd
        '
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colStrAdd.DefaultCellStyle = DataGridViewCellStyle20
        Me.colStrAdd.HeaderText = "Strato addizionale"
        Me.colStrAdd.Name = "colStrAdd"
        Me.colStrAdd.Width = 160
        '
        'colDLw
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colDLw.DefaultCellStyle = DataGridViewCellStyle21
        Me.colDLw.HeaderText = "DLw [dB]"
        Me.colDLw.Name = "colDLw"
        Me.colDLw.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colDLw.Width = 60
        '
        'colDRw
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colDRw.DefaultCellStyle = DataGridViewCellStyle22
        Me.colDRw.HeaderText = "DRw [dB]"
        Me.colDRw.Name = "colDRw"
        Me.colDRw.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colDRw.Width = 60
        '
        'colAggAdd
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colAggAdd.DefaultCellStyle = DataGridViewCellStyle23
        Me.colAggAdd.HeaderText = "Strati addizionali"
        Me.colAggAdd.Name = "colAggAdd"
        Me.colAggAdd.ReadOnly = True
        Me.colAggAdd.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colAggAdd.Width = 60
        '
        'colCalcAdd
        '
        Me.colCalcAdd.HeaderText = "Strati addizionali"
        Me.colCalcAdd.Name = "colCalcAdd"
        Me.colCalcAdd.ReadOnly = True
        Me.colCalcAdd.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colCalcAdd.Width = 60
        '
        'FrmCalpestio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1216, 773)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnRelC)
        Me.Controls.Add(Me.txtDescr)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.picDivInt)
        Me.Controls.Add(Me.tabCalp)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmCalpestio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "L'n,w - Livello di rumore da calpestio"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.picDivInt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdElem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCalp.ResumeLayout(False)
        Me.tabElem.ResumeLayout(False)
        Me.tabElem.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tabGiunti.ResumeLayout(False)
        Me.tabGiunti.PerformLayout()
        CType(Me.GrdLati, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdKij, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlDnfij.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.GrdLnfw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabRis.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.GrdLij, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
