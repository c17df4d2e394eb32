Imports it.zenvozo.base

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmParete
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
    'Non modificarla mediante l'editor del codice..
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboCat = New System.Windows.Forms.ComboBox()
        Me.txtSpess = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.grdMat = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grdStrati = New System.Windows.Forms.DataGridView()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbtSost = New System.Windows.Forms.RadioButton()
        Me.rbtIns = New System.Windows.Forms.RadioButton()
        Me.updNr = New System.Windows.Forms.NumericUpDown()
        Me.btnAgg = New System.Windows.Forms.Button()
        Me.btnElim = New System.Windows.Forms.Button()
        Me.picGraf = New System.Windows.Forms.PictureBox()
        Me.btnSu = New System.Windows.Forms.Button()
        Me.btnGiu = New System.Windows.Forms.Button()
        Me.grpDati = New System.Windows.Forms.GroupBox()
        Me.rbtDalsanix = New System.Windows.Forms.RadioButton()
        Me.rbtDato10351 = New System.Windows.Forms.RadioButton()
        Me.rbtDato10351n = New System.Windows.Forms.RadioButton()
        Me.rbtDatoUte = New System.Windows.Forms.RadioButton()
        Me.rbtDato6946 = New System.Windows.Forms.RadioButton()
        Me.rbtDato10355 = New System.Windows.Forms.RadioButton()
        Me.rbtDato10456 = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtDescr = New System.Windows.Forms.TextBox()
        Me.txtDescrDett = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pnlApriSalva = New System.Windows.Forms.Panel()
        Me.btnNuovo = New System.Windows.Forms.Button()
        Me.btnSalva = New System.Windows.Forms.Button()
        Me.btnApri = New System.Windows.Forms.Button()
        Me.pnlOkAnn = New System.Windows.Forms.Panel()
        Me.btnSalvaArch = New System.Windows.Forms.Button()
        Me.btnAnn = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.cboTipo = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.grpAcu = New System.Windows.Forms.GroupBox()
        Me.pnlLnw = New System.Windows.Forms.Panel()
        Me.btnLnw = New System.Windows.Forms.Button()
        Me.txtLnw = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtRw = New System.Windows.Forms.TextBox()
        Me.btnRw = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblMassaSup = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblSpess = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnSucc = New System.Windows.Forms.Button()
        Me.BtnPrec = New System.Windows.Forms.Button()
        Me.LblNrElem = New System.Windows.Forms.Label()
        Me.pnlImpTelsatix = New System.Windows.Forms.Panel()
        Me.cboImp = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CboSpess = New System.Windows.Forms.ComboBox()
        CType(Me.grdMat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdStrati, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.updNr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGraf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDati.SuspendLayout()
        Me.pnlApriSalva.SuspendLayout()
        Me.pnlOkAnn.SuspendLayout()
        Me.grpAcu.SuspendLayout()
        Me.pnlLnw.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.pnlImpTelsatix.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Tipo di materiale"
        '
        'cboCat
        '
        Me.cboCat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCat.FormattingEnabled = True
        Me.cboCat.Items.AddRange(New Object() {"CLS - Calcestruzzi", "GEO - Geotessili", "GOM - Gomme", "IMP - Impermeabilizzanti", "INA - Intercapedini d'aria", "INT - Intonaci", "ISO - Isolanti", "LEG - Legni", "MET - Metalli", "MUR - Laterizi", "PAV - Pavimentazioni", "PCM - Materiali a cambiamento di fase", "PLA - Plastiche", "RES - Materiali resilienti", "ROC - Rocce", "SIG - Sigillanti", "SOL - Solai", "VAR - Materiali vari"})
        Me.cboCat.Location = New System.Drawing.Point(10, 84)
        Me.cboCat.Name = "cboCat"
        Me.cboCat.Size = New System.Drawing.Size(241, 21)
        Me.cboCat.TabIndex = 4
        '
        'txtSpess
        '
        Me.txtSpess.Location = New System.Drawing.Point(185, 315)
        Me.txtSpess.Name = "txtSpess"
        Me.txtSpess.Size = New System.Drawing.Size(50, 20)
        Me.txtSpess.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(184, 299)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Spessore"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(241, 318)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(15, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "m"
        '
        'grdMat
        '
        Me.grdMat.AllowUserToAddRows = False
        Me.grdMat.AllowUserToDeleteRows = False
        Me.grdMat.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.grdMat.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdMat.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdMat.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdMat.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column7, Me.Column8, Me.Column4, Me.Column5})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdMat.DefaultCellStyle = DataGridViewCellStyle2
        Me.grdMat.EnableHeadersVisualStyles = False
        Me.grdMat.Location = New System.Drawing.Point(261, 87)
        Me.grdMat.Name = "grdMat"
        Me.grdMat.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdMat.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.grdMat.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        Me.grdMat.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.grdMat.Size = New System.Drawing.Size(700, 251)
        Me.grdMat.TabIndex = 8
        '
        'Column1
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column1.HeaderText = "Descrizione"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 500
        '
        'Column2
        '
        Me.Column2.HeaderText = "Densità [kg/m³]"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 60
        '
        'Column3
        '
        Me.Column3.HeaderText = "Conduttività  [W/mK]"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Visible = False
        Me.Column3.Width = 60
        '
        'Column7
        '
        Me.Column7.HeaderText = "Massa superficiale [kg/m²]"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Visible = False
        Me.Column7.Width = 60
        '
        'Column8
        '
        Me.Column8.HeaderText = "Resistenza [m²K/W]"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Visible = False
        Me.Column8.Width = 60
        '
        'Column4
        '
        Me.Column4.HeaderText = "Calore specifico [kcal/kgK]"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Visible = False
        Me.Column4.Width = 60
        '
        'Column5
        '
        Me.Column5.HeaderText = "Fattore resistenza vapore"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Visible = False
        Me.Column5.Width = 60
        '
        'grdStrati
        '
        Me.grdStrati.AllowUserToAddRows = False
        Me.grdStrati.AllowUserToDeleteRows = False
        Me.grdStrati.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.grdStrati.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdStrati.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdStrati.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column6, Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn4, Me.Column12, Me.Column11, Me.Column13, Me.Column14, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn5, Me.Column15})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdStrati.DefaultCellStyle = DataGridViewCellStyle6
        Me.grdStrati.Location = New System.Drawing.Point(261, 344)
        Me.grdStrati.Name = "grdStrati"
        Me.grdStrati.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.grdStrati.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdStrati.Size = New System.Drawing.Size(700, 301)
        Me.grdStrati.TabIndex = 9
        '
        'Column6
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column6.HeaderText = "Tipo"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column6.Width = 50
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn1.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 300
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Spessore [m]"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 60
        '
        'Column12
        '
        Me.Column12.HeaderText = "Densità [kg/m³]"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column12.Width = 60
        '
        'Column11
        '
        Me.Column11.HeaderText = "Conduttività [W/m K]"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column11.Visible = False
        Me.Column11.Width = 60
        '
        'Column13
        '
        Me.Column13.HeaderText = "Calore specifico [J/kg K]"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        Me.Column13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column13.Visible = False
        Me.Column13.Width = 60
        '
        'Column14
        '
        Me.Column14.HeaderText = "Fattore resistenza vapore"
        Me.Column14.Name = "Column14"
        Me.Column14.ReadOnly = True
        Me.Column14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column14.Visible = False
        Me.Column14.Width = 60
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Massa superficiale [kg/m²]"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 60
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Resistenza  [m²K/W]"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 60
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Spessore equivalente aria[m]"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Visible = False
        Me.DataGridViewTextBoxColumn5.Width = 60
        '
        'Column15
        '
        Me.Column15.HeaderText = "Diffusività [m²/Ms]"
        Me.Column15.Name = "Column15"
        Me.Column15.ReadOnly = True
        Me.Column15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column15.Visible = False
        Me.Column15.Width = 60
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbtSost)
        Me.GroupBox1.Controls.Add(Me.rbtIns)
        Me.GroupBox1.Controls.Add(Me.updNr)
        Me.GroupBox1.Controls.Add(Me.btnAgg)
        Me.GroupBox1.Controls.Add(Me.btnElim)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 344)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(243, 92)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        '
        'rbtSost
        '
        Me.rbtSost.AutoSize = True
        Me.rbtSost.Location = New System.Drawing.Point(78, 65)
        Me.rbtSost.Name = "rbtSost"
        Me.rbtSost.Size = New System.Drawing.Size(72, 17)
        Me.rbtSost.TabIndex = 4
        Me.rbtSost.Text = "Sostituisci"
        Me.rbtSost.UseVisualStyleBackColor = True
        '
        'rbtIns
        '
        Me.rbtIns.AutoSize = True
        Me.rbtIns.Checked = True
        Me.rbtIns.Location = New System.Drawing.Point(10, 65)
        Me.rbtIns.Name = "rbtIns"
        Me.rbtIns.Size = New System.Drawing.Size(63, 17)
        Me.rbtIns.TabIndex = 3
        Me.rbtIns.TabStop = True
        Me.rbtIns.Text = "Inserisci"
        Me.rbtIns.UseVisualStyleBackColor = True
        '
        'updNr
        '
        Me.updNr.Location = New System.Drawing.Point(101, 31)
        Me.updNr.Name = "updNr"
        Me.updNr.Size = New System.Drawing.Size(40, 20)
        Me.updNr.TabIndex = 2
        Me.updNr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.updNr.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnAgg
        '
        Me.btnAgg.Location = New System.Drawing.Point(11, 19)
        Me.btnAgg.Name = "btnAgg"
        Me.btnAgg.Size = New System.Drawing.Size(80, 40)
        Me.btnAgg.TabIndex = 1
        Me.btnAgg.Text = "Aggiungi strato"
        Me.btnAgg.UseVisualStyleBackColor = True
        '
        'btnElim
        '
        Me.btnElim.Location = New System.Drawing.Point(152, 19)
        Me.btnElim.Name = "btnElim"
        Me.btnElim.Size = New System.Drawing.Size(80, 40)
        Me.btnElim.TabIndex = 11
        Me.btnElim.Text = "Elimina strato"
        Me.btnElim.UseVisualStyleBackColor = True
        '
        'picGraf
        '
        Me.picGraf.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picGraf.Location = New System.Drawing.Point(7, 445)
        Me.picGraf.Name = "picGraf"
        Me.picGraf.Size = New System.Drawing.Size(200, 200)
        Me.picGraf.TabIndex = 12
        Me.picGraf.TabStop = False
        '
        'btnSu
        '
        Me.btnSu.Enabled = False
        Me.btnSu.Image = My.Resources.frecciaSu
        Me.btnSu.Location = New System.Drawing.Point(225, 445)
        Me.btnSu.Name = "btnSu"
        Me.btnSu.Size = New System.Drawing.Size(28, 25)
        Me.btnSu.TabIndex = 23
        Me.btnSu.UseVisualStyleBackColor = True
        '
        'btnGiu
        '
        Me.btnGiu.Enabled = False
        Me.btnGiu.Image = My.Resources.frecciaGiu
        Me.btnGiu.Location = New System.Drawing.Point(225, 476)
        Me.btnGiu.Name = "btnGiu"
        Me.btnGiu.Size = New System.Drawing.Size(28, 25)
        Me.btnGiu.TabIndex = 24
        Me.btnGiu.UseVisualStyleBackColor = True
        '
        'grpDati
        '
        Me.grpDati.Controls.Add(Me.rbtDalsanix)
        Me.grpDati.Controls.Add(Me.rbtDato10351)
        Me.grpDati.Controls.Add(Me.rbtDato10351n)
        Me.grpDati.Controls.Add(Me.rbtDatoUte)
        Me.grpDati.Controls.Add(Me.rbtDato6946)
        Me.grpDati.Controls.Add(Me.rbtDato10355)
        Me.grpDati.Controls.Add(Me.rbtDato10456)
        Me.grpDati.Location = New System.Drawing.Point(7, 112)
        Me.grpDati.Name = "grpDati"
        Me.grpDati.Size = New System.Drawing.Size(249, 115)
        Me.grpDati.TabIndex = 36
        Me.grpDati.TabStop = False
        Me.grpDati.Text = "Provenienza dei dati"
        '
        'rbtDalsanix
        '
        Me.rbtDalsanix.AutoSize = True
        Me.rbtDalsanix.Enabled = False
        Me.rbtDalsanix.Location = New System.Drawing.Point(7, 18)
        Me.rbtDalsanix.Name = "rbtDalsanix"
        Me.rbtDalsanix.Size = New System.Drawing.Size(117, 17)
        Me.rbtDalsanix.TabIndex = 51
        Me.rbtDalsanix.TabStop = True
        Me.rbtDalsanix.Tag = "telsatix"
        Me.rbtDalsanix.Text = "Prodotti DALSANIX"
        Me.rbtDalsanix.UseVisualStyleBackColor = True
        '
        'rbtDato10351
        '
        Me.rbtDato10351.AutoSize = True
        Me.rbtDato10351.Enabled = False
        Me.rbtDato10351.Location = New System.Drawing.Point(121, 41)
        Me.rbtDato10351.Name = "rbtDato10351"
        Me.rbtDato10351.Size = New System.Drawing.Size(125, 17)
        Me.rbtDato10351.TabIndex = 0
        Me.rbtDato10351.TabStop = True
        Me.rbtDato10351.Tag = "10351"
        Me.rbtDato10351.Text = "UNI 10351 prosp.A.1"
        Me.rbtDato10351.UseVisualStyleBackColor = True
        '
        'rbtDato10351n
        '
        Me.rbtDato10351n.AutoSize = True
        Me.rbtDato10351n.Enabled = False
        Me.rbtDato10351n.Location = New System.Drawing.Point(7, 41)
        Me.rbtDato10351n.Name = "rbtDato10351n"
        Me.rbtDato10351n.Size = New System.Drawing.Size(115, 17)
        Me.rbtDato10351n.TabIndex = 6
        Me.rbtDato10351n.TabStop = True
        Me.rbtDato10351n.Tag = "10351n"
        Me.rbtDato10351n.Text = "UNI 10351 prosp.2"
        Me.rbtDato10351n.UseVisualStyleBackColor = True
        '
        'rbtDatoUte
        '
        Me.rbtDatoUte.AutoSize = True
        Me.rbtDatoUte.Enabled = False
        Me.rbtDatoUte.Location = New System.Drawing.Point(7, 87)
        Me.rbtDatoUte.Name = "rbtDatoUte"
        Me.rbtDatoUte.Size = New System.Drawing.Size(97, 17)
        Me.rbtDatoUte.TabIndex = 5
        Me.rbtDatoUte.TabStop = True
        Me.rbtDatoUte.Tag = "ute"
        Me.rbtDatoUte.Text = "Materiali utente"
        Me.rbtDatoUte.UseVisualStyleBackColor = True
        '
        'rbtDato6946
        '
        Me.rbtDato6946.AutoSize = True
        Me.rbtDato6946.Enabled = False
        Me.rbtDato6946.Location = New System.Drawing.Point(121, 87)
        Me.rbtDato6946.Name = "rbtDato6946"
        Me.rbtDato6946.Size = New System.Drawing.Size(110, 17)
        Me.rbtDato6946.TabIndex = 3
        Me.rbtDato6946.TabStop = True
        Me.rbtDato6946.Tag = "6946"
        Me.rbtDato6946.Text = "UNI EN ISO 6946"
        Me.rbtDato6946.UseVisualStyleBackColor = True
        '
        'rbtDato10355
        '
        Me.rbtDato10355.AutoSize = True
        Me.rbtDato10355.Enabled = False
        Me.rbtDato10355.Location = New System.Drawing.Point(7, 64)
        Me.rbtDato10355.Name = "rbtDato10355"
        Me.rbtDato10355.Size = New System.Drawing.Size(77, 17)
        Me.rbtDato10355.TabIndex = 2
        Me.rbtDato10355.TabStop = True
        Me.rbtDato10355.Tag = "10355"
        Me.rbtDato10355.Text = "UNI 10355"
        Me.rbtDato10355.UseVisualStyleBackColor = True
        '
        'rbtDato10456
        '
        Me.rbtDato10456.AutoSize = True
        Me.rbtDato10456.Enabled = False
        Me.rbtDato10456.Location = New System.Drawing.Point(121, 64)
        Me.rbtDato10456.Name = "rbtDato10456"
        Me.rbtDato10456.Size = New System.Drawing.Size(116, 17)
        Me.rbtDato10456.TabIndex = 1
        Me.rbtDato10456.TabStop = True
        Me.rbtDato10456.Tag = "10456"
        Me.rbtDato10456.Text = "UNI EN ISO 10456"
        Me.rbtDato10456.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(479, 42)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(114, 13)
        Me.Label10.TabIndex = 42
        Me.Label10.Text = "Descrizione dettagliata" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDescr
        '
        Me.txtDescr.Location = New System.Drawing.Point(599, 12)
        Me.txtDescr.Name = "txtDescr"
        Me.txtDescr.Size = New System.Drawing.Size(362, 20)
        Me.txtDescr.TabIndex = 41
        '
        'txtDescrDett
        '
        Me.txtDescrDett.Location = New System.Drawing.Point(599, 39)
        Me.txtDescrDett.Multiline = True
        Me.txtDescrDett.Name = "txtDescrDett"
        Me.txtDescrDett.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescrDett.Size = New System.Drawing.Size(362, 32)
        Me.txtDescrDett.TabIndex = 38
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(489, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 13)
        Me.Label6.TabIndex = 37
        Me.Label6.Text = "Descrizione sintetica"
        '
        'pnlApriSalva
        '
        Me.pnlApriSalva.Controls.Add(Me.btnNuovo)
        Me.pnlApriSalva.Controls.Add(Me.btnSalva)
        Me.pnlApriSalva.Controls.Add(Me.btnApri)
        Me.pnlApriSalva.Location = New System.Drawing.Point(0, 0)
        Me.pnlApriSalva.Name = "pnlApriSalva"
        Me.pnlApriSalva.Size = New System.Drawing.Size(270, 60)
        Me.pnlApriSalva.TabIndex = 39
        '
        'btnNuovo
        '
        Me.btnNuovo.Location = New System.Drawing.Point(183, 12)
        Me.btnNuovo.Name = "btnNuovo"
        Me.btnNuovo.Size = New System.Drawing.Size(80, 40)
        Me.btnNuovo.TabIndex = 26
        Me.btnNuovo.Text = "Nuovo"
        Me.btnNuovo.UseVisualStyleBackColor = True
        '
        'btnSalva
        '
        Me.btnSalva.Location = New System.Drawing.Point(96, 12)
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Size = New System.Drawing.Size(80, 40)
        Me.btnSalva.TabIndex = 25
        Me.btnSalva.Text = "Salva"
        Me.btnSalva.UseVisualStyleBackColor = True
        '
        'btnApri
        '
        Me.btnApri.Location = New System.Drawing.Point(10, 12)
        Me.btnApri.Name = "btnApri"
        Me.btnApri.Size = New System.Drawing.Size(80, 40)
        Me.btnApri.TabIndex = 24
        Me.btnApri.Text = "Apri"
        Me.btnApri.UseVisualStyleBackColor = True
        '
        'pnlOkAnn
        '
        Me.pnlOkAnn.Controls.Add(Me.btnSalvaArch)
        Me.pnlOkAnn.Controls.Add(Me.btnAnn)
        Me.pnlOkAnn.Controls.Add(Me.btnOK)
        Me.pnlOkAnn.Location = New System.Drawing.Point(0, 0)
        Me.pnlOkAnn.Name = "pnlOkAnn"
        Me.pnlOkAnn.Size = New System.Drawing.Size(270, 60)
        Me.pnlOkAnn.TabIndex = 40
        Me.pnlOkAnn.Visible = False
        '
        'btnSalvaArch
        '
        Me.btnSalvaArch.Location = New System.Drawing.Point(183, 12)
        Me.btnSalvaArch.Name = "btnSalvaArch"
        Me.btnSalvaArch.Size = New System.Drawing.Size(80, 40)
        Me.btnSalvaArch.TabIndex = 33
        Me.btnSalvaArch.Text = "Salva in archivio"
        Me.btnSalvaArch.UseVisualStyleBackColor = True
        Me.btnSalvaArch.Visible = False
        '
        'btnAnn
        '
        Me.btnAnn.Location = New System.Drawing.Point(96, 12)
        Me.btnAnn.Name = "btnAnn"
        Me.btnAnn.Size = New System.Drawing.Size(80, 40)
        Me.btnAnn.TabIndex = 32
        Me.btnAnn.Text = "Annulla"
        Me.btnAnn.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(10, 12)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.TabIndex = 31
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'cboTipo
        '
        Me.cboTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTipo.FormattingEnabled = True
        Me.cboTipo.Items.AddRange(New Object() {"Parete", "Solaio", "Controparete", "Massetto galleggiante", "Controsoffitto"})
        Me.cboTipo.Location = New System.Drawing.Point(291, 31)
        Me.cboTipo.Name = "cboTipo"
        Me.cboTipo.Size = New System.Drawing.Size(128, 21)
        Me.cboTipo.TabIndex = 44
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(288, 15)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(85, 13)
        Me.Label18.TabIndex = 43
        Me.Label18.Text = "Tipo di elemento"
        '
        'grpAcu
        '
        Me.grpAcu.Controls.Add(Me.pnlLnw)
        Me.grpAcu.Controls.Add(Me.txtRw)
        Me.grpAcu.Controls.Add(Me.btnRw)
        Me.grpAcu.Controls.Add(Me.Label15)
        Me.grpAcu.Controls.Add(Me.Label16)
        Me.grpAcu.Location = New System.Drawing.Point(327, 651)
        Me.grpAcu.Name = "grpAcu"
        Me.grpAcu.Size = New System.Drawing.Size(456, 67)
        Me.grpAcu.TabIndex = 45
        Me.grpAcu.TabStop = False
        Me.grpAcu.Text = "Parametri acustici"
        Me.grpAcu.Visible = False
        '
        'pnlLnw
        '
        Me.pnlLnw.Controls.Add(Me.btnLnw)
        Me.pnlLnw.Controls.Add(Me.txtLnw)
        Me.pnlLnw.Controls.Add(Me.Label12)
        Me.pnlLnw.Controls.Add(Me.Label13)
        Me.pnlLnw.Location = New System.Drawing.Point(225, 16)
        Me.pnlLnw.Name = "pnlLnw"
        Me.pnlLnw.Size = New System.Drawing.Size(222, 45)
        Me.pnlLnw.TabIndex = 16
        '
        'btnLnw
        '
        Me.btnLnw.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnLnw.Location = New System.Drawing.Point(139, 2)
        Me.btnLnw.Name = "btnLnw"
        Me.btnLnw.Size = New System.Drawing.Size(80, 40)
        Me.btnLnw.TabIndex = 18
        Me.btnLnw.Text = "Calcola Lnw,eq"
        Me.btnLnw.UseVisualStyleBackColor = True
        '
        'txtLnw
        '
        Me.txtLnw.Location = New System.Drawing.Point(53, 13)
        Me.txtLnw.Name = "txtLnw"
        Me.txtLnw.Size = New System.Drawing.Size(50, 20)
        Me.txtLnw.TabIndex = 15
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(109, 17)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(20, 13)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "dB"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 17)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(42, 13)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "Lnw,eq"
        '
        'txtRw
        '
        Me.txtRw.Location = New System.Drawing.Point(42, 29)
        Me.txtRw.Name = "txtRw"
        Me.txtRw.Size = New System.Drawing.Size(50, 20)
        Me.txtRw.TabIndex = 14
        '
        'btnRw
        '
        Me.btnRw.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRw.Location = New System.Drawing.Point(124, 18)
        Me.btnRw.Name = "btnRw"
        Me.btnRw.Size = New System.Drawing.Size(80, 40)
        Me.btnRw.TabIndex = 17
        Me.btnRw.Text = "Calcola Rw"
        Me.btnRw.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(97, 32)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(20, 13)
        Me.Label15.TabIndex = 10
        Me.Label15.Text = "dB"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(13, 32)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(23, 13)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "Rw"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblMassaSup)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.lblSpess)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Location = New System.Drawing.Point(10, 651)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(311, 67)
        Me.GroupBox3.TabIndex = 46
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Risultati"
        '
        'lblMassaSup
        '
        Me.lblMassaSup.BackColor = System.Drawing.SystemColors.Control
        Me.lblMassaSup.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMassaSup.Location = New System.Drawing.Point(217, 28)
        Me.lblMassaSup.Name = "lblMassaSup"
        Me.lblMassaSup.Size = New System.Drawing.Size(50, 20)
        Me.lblMassaSup.TabIndex = 14
        Me.lblMassaSup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(270, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(35, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "kg/m²"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(156, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 26)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Massa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "superficiale"
        '
        'lblSpess
        '
        Me.lblSpess.BackColor = System.Drawing.SystemColors.Control
        Me.lblSpess.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSpess.Location = New System.Drawing.Point(72, 27)
        Me.lblSpess.Name = "lblSpess"
        Me.lblSpess.Size = New System.Drawing.Size(50, 20)
        Me.lblSpess.TabIndex = 11
        Me.lblSpess.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(125, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(15, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "m"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Spessore"
        '
        'BtnSucc
        '
        Me.BtnSucc.Enabled = False
        Me.BtnSucc.Location = New System.Drawing.Point(91, 315)
        Me.BtnSucc.Name = "BtnSucc"
        Me.BtnSucc.Size = New System.Drawing.Size(75, 23)
        Me.BtnSucc.TabIndex = 49
        Me.BtnSucc.Text = "successivi"
        Me.BtnSucc.UseVisualStyleBackColor = True
        '
        'BtnPrec
        '
        Me.BtnPrec.Enabled = False
        Me.BtnPrec.Location = New System.Drawing.Point(10, 315)
        Me.BtnPrec.Name = "BtnPrec"
        Me.BtnPrec.Size = New System.Drawing.Size(75, 23)
        Me.BtnPrec.TabIndex = 48
        Me.BtnPrec.Text = "precedenti"
        Me.BtnPrec.UseVisualStyleBackColor = True
        '
        'LblNrElem
        '
        Me.LblNrElem.AutoSize = True
        Me.LblNrElem.Location = New System.Drawing.Point(17, 299)
        Me.LblNrElem.Name = "LblNrElem"
        Me.LblNrElem.Size = New System.Drawing.Size(92, 13)
        Me.LblNrElem.TabIndex = 47
        Me.LblNrElem.Text = "0 elementi caricati"
        '
        'pnlImpTelsatix
        '
        Me.pnlImpTelsatix.Controls.Add(Me.cboImp)
        Me.pnlImpTelsatix.Controls.Add(Me.Label9)
        Me.pnlImpTelsatix.Location = New System.Drawing.Point(10, 240)
        Me.pnlImpTelsatix.Name = "pnlImpTelsatix"
        Me.pnlImpTelsatix.Size = New System.Drawing.Size(248, 47)
        Me.pnlImpTelsatix.TabIndex = 50
        Me.pnlImpTelsatix.Visible = False
        '
        'cboImp
        '
        Me.cboImp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboImp.FormattingEnabled = True
        Me.cboImp.Items.AddRange(New Object() {"Bitume-polimero Poliestere 3 kg/mq", "Bitume-polimero Poliestere 4 kg/mq", "Bitume-polimero Poliestere Ardesiato 3,5 kg/mq", "Bitume-polimero Velovetro 2 kg/mq", "Bitume-polimero Velovetro 3 kg/mq"})
        Me.cboImp.Location = New System.Drawing.Point(3, 20)
        Me.cboImp.Name = "cboImp"
        Me.cboImp.Size = New System.Drawing.Size(234, 21)
        Me.cboImp.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(0, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(157, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Selezionare l'impermeabilizzante"
        '
        'CboSpess
        '
        Me.CboSpess.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboSpess.FormattingEnabled = True
        Me.CboSpess.Location = New System.Drawing.Point(187, 314)
        Me.CboSpess.Name = "CboSpess"
        Me.CboSpess.Size = New System.Drawing.Size(50, 21)
        Me.CboSpess.TabIndex = 51
        Me.CboSpess.Visible = False
        '
        'FrmParete
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(966, 730)
        Me.Controls.Add(Me.CboSpess)
        Me.Controls.Add(Me.pnlImpTelsatix)
        Me.Controls.Add(Me.BtnSucc)
        Me.Controls.Add(Me.BtnPrec)
        Me.Controls.Add(Me.LblNrElem)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.grpAcu)
        Me.Controls.Add(Me.cboTipo)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtDescr)
        Me.Controls.Add(Me.txtDescrDett)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.grpDati)
        Me.Controls.Add(Me.txtSpess)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btnGiu)
        Me.Controls.Add(Me.btnSu)
        Me.Controls.Add(Me.picGraf)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grdStrati)
        Me.Controls.Add(Me.grdMat)
        Me.Controls.Add(Me.cboCat)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.pnlApriSalva)
        Me.Controls.Add(Me.pnlOkAnn)
        Me.Name = "FrmParete"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nuovo elemento"
        CType(Me.grdMat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdStrati, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.updNr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGraf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDati.ResumeLayout(False)
        Me.grpDati.PerformLayout()
        Me.pnlApriSalva.ResumeLayout(False)
        Me.pnlOkAnn.ResumeLayout(False)
        Me.grpAcu.ResumeLayout(False)
        Me.grpAcu.PerformLayout()
        Me.pnlLnw.ResumeLayout(False)
        Me.pnlLnw.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.pnlImpTelsatix.ResumeLayout(False)
        Me.pnlImpTelsatix.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboCat As System.Windows.Forms.ComboBox
    Friend WithEvents txtSpess As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents grdStrati As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents updNr As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnAgg As System.Windows.Forms.Button
    Friend WithEvents rbtIns As System.Windows.Forms.RadioButton
    Friend WithEvents rbtSost As System.Windows.Forms.RadioButton
    Friend WithEvents btnElim As System.Windows.Forms.Button
    Friend WithEvents picGraf As System.Windows.Forms.PictureBox
    Friend WithEvents grdMat As System.Windows.Forms.DataGridView
    Friend WithEvents btnSu As System.Windows.Forms.Button
    Friend WithEvents btnGiu As System.Windows.Forms.Button
    Friend WithEvents grpDati As System.Windows.Forms.GroupBox
    Friend WithEvents rbtDatoUte As System.Windows.Forms.RadioButton
    Friend WithEvents rbtDato6946 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtDato10355 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtDato10456 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtDato10351 As System.Windows.Forms.RadioButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtDescr As System.Windows.Forms.TextBox
    Friend WithEvents txtDescrDett As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pnlApriSalva As System.Windows.Forms.Panel
    Friend WithEvents btnNuovo As System.Windows.Forms.Button
    Friend WithEvents btnSalva As System.Windows.Forms.Button
    Friend WithEvents btnApri As System.Windows.Forms.Button
    Friend WithEvents pnlOkAnn As System.Windows.Forms.Panel
    Friend WithEvents btnSalvaArch As System.Windows.Forms.Button
    Friend WithEvents btnAnn As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents cboTipo As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents grpAcu As System.Windows.Forms.GroupBox
    Friend WithEvents pnlLnw As System.Windows.Forms.Panel
    Friend WithEvents btnLnw As System.Windows.Forms.Button
    Friend WithEvents txtLnw As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtRw As System.Windows.Forms.TextBox
    Friend WithEvents btnRw As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblMassaSup As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblSpess As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rbtDato10351n As System.Windows.Forms.RadioButton
    Friend WithEvents BtnSucc As System.Windows.Forms.Button
    Friend WithEvents BtnPrec As System.Windows.Forms.Button
    Friend WithEvents LblNrElem As System.Windows.Forms.Label
    Friend WithEvents pnlImpTelsatix As System.Windows.Forms.Panel
    Friend WithEvents cboImp As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents rbtDalsanix As System.Windows.Forms.RadioButton
    Friend WithEvents CboSpess As ComboBox
End Class
