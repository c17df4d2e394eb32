<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAssorb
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAssorb))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDescr = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtVol = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnUte = New System.Windows.Forms.Button()
        Me.btnAgg = New System.Windows.Forms.Button()
        Me.lblAlpha = New System.Windows.Forms.Label()
        Me.picAlpha = New System.Windows.Forms.PictureBox()
        Me.grdElem = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cboCat = New System.Windows.Forms.ComboBox()
        Me.pnlNr = New System.Windows.Forms.Panel()
        Me.txtNr = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.pnlArea = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtArea = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.pnlLinee = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblTrivM = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lblAreaTot = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.btnElim = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.picTriv = New System.Windows.Forms.PictureBox()
        Me.grdStrutt = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblVerTott = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.rbtAmbAltro = New System.Windows.Forms.RadioButton()
        Me.rbtAmbSport = New System.Windows.Forms.RadioButton()
        Me.rbtAmbParl = New System.Windows.Forms.RadioButton()
        Me.pnlVerTott = New System.Windows.Forms.Panel()
        Me.lblTmax = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lblTott = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.grpScuola = New System.Windows.Forms.GroupBox()
        Me.lblVerTlim = New System.Windows.Forms.Label()
        Me.rbtDestUsoAltro = New System.Windows.Forms.RadioButton()
        Me.rbtDestUsoScuola = New System.Windows.Forms.RadioButton()
        Me.pnlScuola = New System.Windows.Forms.Panel()
        Me.rbtScuolaAltro = New System.Windows.Forms.RadioButton()
        Me.rbtScuolaPalestre = New System.Windows.Forms.RadioButton()
        Me.rbtScuolaAule = New System.Windows.Forms.RadioButton()
        Me.pnlVerTlim = New System.Windows.Forms.Panel()
        Me.lblTlim = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.btnRel = New System.Windows.Forms.Button()
        CType(Me.picAlpha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdElem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNr.SuspendLayout()
        Me.pnlArea.SuspendLayout()
        Me.pnlLinee.SuspendLayout()
        CType(Me.picTriv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdStrutt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.pnlVerTott.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.grpScuola.SuspendLayout()
        Me.pnlScuola.SuspendLayout()
        Me.pnlVerTlim.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(365, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Descrizione"
        '
        'txtDescr
        '
        Me.txtDescr.Location = New System.Drawing.Point(365, 24)
        Me.txtDescr.Multiline = True
        Me.txtDescr.Name = "txtDescr"
        Me.txtDescr.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescr.Size = New System.Drawing.Size(524, 32)
        Me.txtDescr.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(909, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(106, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Volume dell'ambiente"
        '
        'txtVol
        '
        Me.txtVol.Location = New System.Drawing.Point(941, 36)
        Me.txtVol.Name = "txtVol"
        Me.txtVol.Size = New System.Drawing.Size(50, 20)
        Me.txtVol.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(997, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(18, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "m³"
        '
        'btnUte
        '
        Me.btnUte.Location = New System.Drawing.Point(484, 188)
        Me.btnUte.Name = "btnUte"
        Me.btnUte.Size = New System.Drawing.Size(104, 40)
        Me.btnUte.TabIndex = 13
        Me.btnUte.Text = "Superfici/elementi utente"
        Me.btnUte.UseVisualStyleBackColor = True
        '
        'btnAgg
        '
        Me.btnAgg.Location = New System.Drawing.Point(594, 188)
        Me.btnAgg.Name = "btnAgg"
        Me.btnAgg.Size = New System.Drawing.Size(80, 40)
        Me.btnAgg.TabIndex = 10
        Me.btnAgg.Text = "Aggiungi"
        Me.btnAgg.UseVisualStyleBackColor = True
        '
        'lblAlpha
        '
        Me.lblAlpha.AutoSize = True
        Me.lblAlpha.Location = New System.Drawing.Point(730, 12)
        Me.lblAlpha.Name = "lblAlpha"
        Me.lblAlpha.Size = New System.Drawing.Size(135, 13)
        Me.lblAlpha.TabIndex = 9
        Me.lblAlpha.Text = "Coefficienti di assorbimento"
        '
        'picAlpha
        '
        Me.picAlpha.BackColor = System.Drawing.Color.White
        Me.picAlpha.Location = New System.Drawing.Point(695, 31)
        Me.picAlpha.Name = "picAlpha"
        Me.picAlpha.Size = New System.Drawing.Size(318, 197)
        Me.picAlpha.TabIndex = 2
        Me.picAlpha.TabStop = False
        '
        'grdElem
        '
        Me.grdElem.AllowUserToAddRows = False
        Me.grdElem.AllowUserToDeleteRows = False
        Me.grdElem.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.grdElem.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdElem.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdElem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdElem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdElem.DefaultCellStyle = DataGridViewCellStyle2
        Me.grdElem.Location = New System.Drawing.Point(12, 43)
        Me.grdElem.Name = "grdElem"
        Me.grdElem.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdElem.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.grdElem.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.grdElem.Size = New System.Drawing.Size(665, 143)
        Me.grdElem.TabIndex = 1
        '
        'Column1
        '
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column1.HeaderText = "Descrizione"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 200
        '
        'Column2
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column2.HeaderText = "125Hz"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 60
        '
        'Column3
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column3.HeaderText = "250Hz"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 60
        '
        'Column4
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column4.HeaderText = "500Hz"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 60
        '
        'Column5
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column5.HeaderText = "1kHz"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 60
        '
        'Column6
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column6.HeaderText = "2kHz"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 60
        '
        'Column7
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column7.HeaderText = "4kHz"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Width = 60
        '
        'cboCat
        '
        Me.cboCat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCat.FormattingEnabled = True
        Me.cboCat.Items.AddRange(New Object() {"Pavimenti", "Soffitti", "Pareti", "Buffles", "Risuonatori", "Elementi umani", "Elementi di arredo", "Varie", "Materiali utente"})
        Me.cboCat.Location = New System.Drawing.Point(12, 19)
        Me.cboCat.Name = "cboCat"
        Me.cboCat.Size = New System.Drawing.Size(149, 21)
        Me.cboCat.TabIndex = 0
        '
        'pnlNr
        '
        Me.pnlNr.Controls.Add(Me.txtNr)
        Me.pnlNr.Controls.Add(Me.Label14)
        Me.pnlNr.Location = New System.Drawing.Point(15, 192)
        Me.pnlNr.Name = "pnlNr"
        Me.pnlNr.Size = New System.Drawing.Size(160, 34)
        Me.pnlNr.TabIndex = 12
        '
        'txtNr
        '
        Me.txtNr.Location = New System.Drawing.Point(70, 6)
        Me.txtNr.Name = "txtNr"
        Me.txtNr.Size = New System.Drawing.Size(50, 20)
        Me.txtNr.TabIndex = 6
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 1)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 26)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "Numero di" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "elementi"
        '
        'pnlArea
        '
        Me.pnlArea.Controls.Add(Me.Label11)
        Me.pnlArea.Controls.Add(Me.txtArea)
        Me.pnlArea.Controls.Add(Me.Label12)
        Me.pnlArea.Location = New System.Drawing.Point(14, 193)
        Me.pnlArea.Name = "pnlArea"
        Me.pnlArea.Size = New System.Drawing.Size(160, 34)
        Me.pnlArea.TabIndex = 11
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(126, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(18, 13)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "m²"
        '
        'txtArea
        '
        Me.txtArea.Location = New System.Drawing.Point(70, 6)
        Me.txtArea.Name = "txtArea"
        Me.txtArea.Size = New System.Drawing.Size(50, 20)
        Me.txtArea.TabIndex = 6
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(35, 9)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 13)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "Area"
        '
        'pnlLinee
        '
        Me.pnlLinee.BackColor = System.Drawing.Color.White
        Me.pnlLinee.Controls.Add(Me.Label20)
        Me.pnlLinee.Controls.Add(Me.Label19)
        Me.pnlLinee.Controls.Add(Me.Label16)
        Me.pnlLinee.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pnlLinee.Location = New System.Drawing.Point(790, 240)
        Me.pnlLinee.Name = "pnlLinee"
        Me.pnlLinee.Size = New System.Drawing.Size(225, 60)
        Me.pnlLinee.TabIndex = 19
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(3, 40)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(124, 13)
        Me.Label20.TabIndex = 2
        Me.Label20.Text = "T60 massimo UNI 11367"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(3, 23)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(120, 13)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "T60 ottimale UNI 11367"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(3, 6)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "T60 calcolato"
        '
        'lblTrivM
        '
        Me.lblTrivM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTrivM.Location = New System.Drawing.Point(476, 69)
        Me.lblTrivM.Name = "lblTrivM"
        Me.lblTrivM.Size = New System.Drawing.Size(50, 20)
        Me.lblTrivM.TabIndex = 17
        Me.lblTrivM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(532, 73)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(12, 13)
        Me.Label24.TabIndex = 16
        Me.Label24.Text = "s"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(419, 30)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(153, 26)
        Me.Label25.TabIndex = 15
        Me.Label25.Text = "T60 calcolato" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "valore medio 250 Hz - 2000 Hz"
        '
        'lblAreaTot
        '
        Me.lblAreaTot.BackColor = System.Drawing.SystemColors.Control
        Me.lblAreaTot.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAreaTot.Location = New System.Drawing.Point(95, 270)
        Me.lblAreaTot.Name = "lblAreaTot"
        Me.lblAreaTot.Size = New System.Drawing.Size(50, 20)
        Me.lblAreaTot.TabIndex = 14
        Me.lblAreaTot.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(151, 274)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(18, 13)
        Me.Label21.TabIndex = 13
        Me.Label21.Text = "m²"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(31, 274)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(58, 13)
        Me.Label22.TabIndex = 11
        Me.Label22.Text = "Area totale"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnElim
        '
        Me.btnElim.Enabled = False
        Me.btnElim.Location = New System.Drawing.Point(599, 260)
        Me.btnElim.Name = "btnElim"
        Me.btnElim.Size = New System.Drawing.Size(80, 40)
        Me.btnElim.TabIndex = 10
        Me.btnElim.Text = "Elimina"
        Me.btnElim.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(732, 13)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(95, 13)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "Tempo di riverbero"
        '
        'picTriv
        '
        Me.picTriv.BackColor = System.Drawing.Color.White
        Me.picTriv.Location = New System.Drawing.Point(699, 29)
        Me.picTriv.Name = "picTriv"
        Me.picTriv.Size = New System.Drawing.Size(316, 199)
        Me.picTriv.TabIndex = 2
        Me.picTriv.TabStop = False
        '
        'grdStrutt
        '
        Me.grdStrutt.AllowUserToAddRows = False
        Me.grdStrutt.AllowUserToDeleteRows = False
        Me.grdStrutt.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.grdStrutt.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdStrutt.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.grdStrutt.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdStrutt.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7})
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdStrutt.DefaultCellStyle = DataGridViewCellStyle12
        Me.grdStrutt.Location = New System.Drawing.Point(14, 29)
        Me.grdStrutt.Name = "grdStrutt"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdStrutt.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.grdStrutt.RowHeadersWidth = 200
        Me.grdStrutt.Size = New System.Drawing.Size(665, 225)
        Me.grdStrutt.TabIndex = 1
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn1.HeaderText = "Area/Nr"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 60
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn2.HeaderText = "125Hz"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 60
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn3.HeaderText = "250Hz"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 60
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn4.HeaderText = "500Hz"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 60
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn5.HeaderText = "1kHz"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 60
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn6.HeaderText = "2kHz"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 60
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn7.HeaderText = "4kHz"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 60
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblVerTott)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.rbtAmbAltro)
        Me.GroupBox3.Controls.Add(Me.rbtAmbSport)
        Me.GroupBox3.Controls.Add(Me.rbtAmbParl)
        Me.GroupBox3.Controls.Add(Me.pnlVerTott)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 78)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(436, 108)
        Me.GroupBox3.TabIndex = 9
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "UNI 11367 - T60 ottimale e massimo"
        '
        'lblVerTott
        '
        Me.lblVerTott.AutoSize = True
        Me.lblVerTott.ForeColor = System.Drawing.Color.Red
        Me.lblVerTott.Location = New System.Drawing.Point(250, 50)
        Me.lblVerTott.Name = "lblVerTott"
        Me.lblVerTott.Size = New System.Drawing.Size(164, 13)
        Me.lblVerTott.TabIndex = 26
        Me.lblVerTott.Text = "Verifica T60 ottimale non prevista"
        Me.lblVerTott.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 21)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(94, 13)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "Ambiente adibito a"
        '
        'rbtAmbAltro
        '
        Me.rbtAmbAltro.AutoSize = True
        Me.rbtAmbAltro.Location = New System.Drawing.Point(30, 85)
        Me.rbtAmbAltro.Name = "rbtAmbAltro"
        Me.rbtAmbAltro.Size = New System.Drawing.Size(80, 17)
        Me.rbtAmbAltro.TabIndex = 2
        Me.rbtAmbAltro.TabStop = True
        Me.rbtAmbAltro.Tag = "0"
        Me.rbtAmbAltro.Text = "Altre attività"
        Me.rbtAmbAltro.UseVisualStyleBackColor = True
        '
        'rbtAmbSport
        '
        Me.rbtAmbSport.AutoSize = True
        Me.rbtAmbSport.Location = New System.Drawing.Point(30, 62)
        Me.rbtAmbSport.Name = "rbtAmbSport"
        Me.rbtAmbSport.Size = New System.Drawing.Size(177, 17)
        Me.rbtAmbSport.TabIndex = 1
        Me.rbtAmbSport.TabStop = True
        Me.rbtAmbSport.Tag = "2"
        Me.rbtAmbSport.Text = "Attività sportive (2000-10000 m³)"
        Me.rbtAmbSport.UseVisualStyleBackColor = True
        '
        'rbtAmbParl
        '
        Me.rbtAmbParl.AutoSize = True
        Me.rbtAmbParl.Location = New System.Drawing.Point(30, 37)
        Me.rbtAmbParl.Name = "rbtAmbParl"
        Me.rbtAmbParl.Size = New System.Drawing.Size(177, 17)
        Me.rbtAmbParl.TabIndex = 0
        Me.rbtAmbParl.TabStop = True
        Me.rbtAmbParl.Tag = "1"
        Me.rbtAmbParl.Text = "Ascolto del parlato (50-2000 m³) "
        Me.rbtAmbParl.UseVisualStyleBackColor = True
        '
        'pnlVerTott
        '
        Me.pnlVerTott.Controls.Add(Me.lblTmax)
        Me.pnlVerTott.Controls.Add(Me.Label29)
        Me.pnlVerTott.Controls.Add(Me.lblTott)
        Me.pnlVerTott.Controls.Add(Me.Label18)
        Me.pnlVerTott.Controls.Add(Me.Label17)
        Me.pnlVerTott.Controls.Add(Me.Label28)
        Me.pnlVerTott.Location = New System.Drawing.Point(216, 13)
        Me.pnlVerTott.Name = "pnlVerTott"
        Me.pnlVerTott.Size = New System.Drawing.Size(209, 91)
        Me.pnlVerTott.TabIndex = 25
        '
        'lblTmax
        '
        Me.lblTmax.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTmax.Location = New System.Drawing.Point(133, 67)
        Me.lblTmax.Name = "lblTmax"
        Me.lblTmax.Size = New System.Drawing.Size(50, 20)
        Me.lblTmax.TabIndex = 24
        Me.lblTmax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(189, 71)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(12, 13)
        Me.Label29.TabIndex = 23
        Me.Label29.Text = "s"
        '
        'lblTott
        '
        Me.lblTott.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTott.Location = New System.Drawing.Point(133, 24)
        Me.lblTott.Name = "lblTott"
        Me.lblTott.Size = New System.Drawing.Size(50, 20)
        Me.lblTott.TabIndex = 20
        Me.lblTott.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(7, 7)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(151, 26)
        Me.Label18.TabIndex = 18
        Me.Label18.Text = "T60 ottimale 500 Hz - 1000 Hz" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(ambiente non occupato)"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(189, 28)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(12, 13)
        Me.Label17.TabIndex = 19
        Me.Label17.Text = "s"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(7, 50)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(155, 26)
        Me.Label28.TabIndex = 22
        Me.Label28.Text = "T60 massimo 250 Hz - 4000 Hz" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(ambiente non occupato)"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnUte)
        Me.GroupBox1.Controls.Add(Me.grdElem)
        Me.GroupBox1.Controls.Add(Me.cboCat)
        Me.GroupBox1.Controls.Add(Me.btnAgg)
        Me.GroupBox1.Controls.Add(Me.lblAlpha)
        Me.GroupBox1.Controls.Add(Me.pnlArea)
        Me.GroupBox1.Controls.Add(Me.pnlNr)
        Me.GroupBox1.Controls.Add(Me.picAlpha)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 195)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1035, 233)
        Me.GroupBox1.TabIndex = 23
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Definizione superfici ed elementi"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.pnlLinee)
        Me.GroupBox2.Controls.Add(Me.grdStrutt)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.btnElim)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.lblAreaTot)
        Me.GroupBox2.Controls.Add(Me.picTriv)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 435)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1035, 310)
        Me.GroupBox2.TabIndex = 24
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Tabella riassuntiva"
        '
        'grpScuola
        '
        Me.grpScuola.Controls.Add(Me.lblVerTlim)
        Me.grpScuola.Controls.Add(Me.rbtDestUsoAltro)
        Me.grpScuola.Controls.Add(Me.rbtDestUsoScuola)
        Me.grpScuola.Controls.Add(Me.Label24)
        Me.grpScuola.Controls.Add(Me.lblTrivM)
        Me.grpScuola.Controls.Add(Me.Label25)
        Me.grpScuola.Controls.Add(Me.pnlScuola)
        Me.grpScuola.Controls.Add(Me.pnlVerTlim)
        Me.grpScuola.Location = New System.Drawing.Point(465, 78)
        Me.grpScuola.Name = "grpScuola"
        Me.grpScuola.Size = New System.Drawing.Size(586, 108)
        Me.grpScuola.TabIndex = 25
        Me.grpScuola.TabStop = False
        Me.grpScuola.Text = "DPCM 5/12/97 - Limiti di legge"
        '
        'lblVerTlim
        '
        Me.lblVerTlim.AutoSize = True
        Me.lblVerTlim.ForeColor = System.Drawing.Color.Red
        Me.lblVerTlim.Location = New System.Drawing.Point(264, 50)
        Me.lblVerTlim.Name = "lblVerTlim"
        Me.lblVerTlim.Size = New System.Drawing.Size(129, 13)
        Me.lblVerTlim.TabIndex = 27
        Me.lblVerTlim.Text = "Verifica limite non prevista"
        Me.lblVerTlim.Visible = False
        '
        'rbtDestUsoAltro
        '
        Me.rbtDestUsoAltro.AutoSize = True
        Me.rbtDestUsoAltro.Location = New System.Drawing.Point(12, 79)
        Me.rbtDestUsoAltro.Name = "rbtDestUsoAltro"
        Me.rbtDestUsoAltro.Size = New System.Drawing.Size(136, 17)
        Me.rbtDestUsoAltro.TabIndex = 26
        Me.rbtDestUsoAltro.TabStop = True
        Me.rbtDestUsoAltro.Tag = "0"
        Me.rbtDestUsoAltro.Text = "Altra destinazione d'uso"
        Me.rbtDestUsoAltro.UseVisualStyleBackColor = True
        '
        'rbtDestUsoScuola
        '
        Me.rbtDestUsoScuola.AutoSize = True
        Me.rbtDestUsoScuola.Location = New System.Drawing.Point(12, 23)
        Me.rbtDestUsoScuola.Name = "rbtDestUsoScuola"
        Me.rbtDestUsoScuola.Size = New System.Drawing.Size(109, 17)
        Me.rbtDestUsoScuola.TabIndex = 25
        Me.rbtDestUsoScuola.TabStop = True
        Me.rbtDestUsoScuola.Tag = "5"
        Me.rbtDestUsoScuola.Text = "Edificio scolastico"
        Me.rbtDestUsoScuola.UseVisualStyleBackColor = True
        '
        'pnlScuola
        '
        Me.pnlScuola.Controls.Add(Me.rbtScuolaAltro)
        Me.pnlScuola.Controls.Add(Me.rbtScuolaPalestre)
        Me.pnlScuola.Controls.Add(Me.rbtScuolaAule)
        Me.pnlScuola.Location = New System.Drawing.Point(115, 16)
        Me.pnlScuola.Name = "pnlScuola"
        Me.pnlScuola.Size = New System.Drawing.Size(115, 63)
        Me.pnlScuola.TabIndex = 24
        Me.pnlScuola.Visible = False
        '
        'rbtScuolaAltro
        '
        Me.rbtScuolaAltro.AutoSize = True
        Me.rbtScuolaAltro.Location = New System.Drawing.Point(12, 40)
        Me.rbtScuolaAltro.Name = "rbtScuolaAltro"
        Me.rbtScuolaAltro.Size = New System.Drawing.Size(92, 17)
        Me.rbtScuolaAltro.TabIndex = 2
        Me.rbtScuolaAltro.TabStop = True
        Me.rbtScuolaAltro.Tag = "0"
        Me.rbtScuolaAltro.Text = "Altro ambiente"
        Me.rbtScuolaAltro.UseVisualStyleBackColor = True
        '
        'rbtScuolaPalestre
        '
        Me.rbtScuolaPalestre.AutoSize = True
        Me.rbtScuolaPalestre.Location = New System.Drawing.Point(12, 23)
        Me.rbtScuolaPalestre.Name = "rbtScuolaPalestre"
        Me.rbtScuolaPalestre.Size = New System.Drawing.Size(63, 17)
        Me.rbtScuolaPalestre.TabIndex = 1
        Me.rbtScuolaPalestre.TabStop = True
        Me.rbtScuolaPalestre.Tag = "2"
        Me.rbtScuolaPalestre.Text = "Palestra"
        Me.rbtScuolaPalestre.UseVisualStyleBackColor = True
        '
        'rbtScuolaAule
        '
        Me.rbtScuolaAule.AutoSize = True
        Me.rbtScuolaAule.Location = New System.Drawing.Point(12, 6)
        Me.rbtScuolaAule.Name = "rbtScuolaAule"
        Me.rbtScuolaAule.Size = New System.Drawing.Size(46, 17)
        Me.rbtScuolaAule.TabIndex = 0
        Me.rbtScuolaAule.TabStop = True
        Me.rbtScuolaAule.Tag = "1"
        Me.rbtScuolaAule.Text = "Aula"
        Me.rbtScuolaAule.UseVisualStyleBackColor = True
        '
        'pnlVerTlim
        '
        Me.pnlVerTlim.Controls.Add(Me.lblTlim)
        Me.pnlVerTlim.Controls.Add(Me.Label26)
        Me.pnlVerTlim.Controls.Add(Me.Label23)
        Me.pnlVerTlim.Location = New System.Drawing.Point(236, 22)
        Me.pnlVerTlim.Name = "pnlVerTlim"
        Me.pnlVerTlim.Size = New System.Drawing.Size(177, 79)
        Me.pnlVerTlim.TabIndex = 27
        Me.pnlVerTlim.Visible = False
        '
        'lblTlim
        '
        Me.lblTlim.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTlim.Location = New System.Drawing.Point(68, 47)
        Me.lblTlim.Name = "lblTlim"
        Me.lblTlim.Size = New System.Drawing.Size(50, 20)
        Me.lblTlim.TabIndex = 23
        Me.lblTlim.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(124, 51)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(12, 13)
        Me.Label26.TabIndex = 22
        Me.Label26.Text = "s"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(11, 10)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(156, 26)
        Me.Label23.TabIndex = 21
        Me.Label23.Text = "T60 massimo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "valore medio 250 Hz - 2000 Hz "
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnRel
        '
        Me.btnRel.Location = New System.Drawing.Point(14, 16)
        Me.btnRel.Name = "btnRel"
        Me.btnRel.Size = New System.Drawing.Size(80, 40)
        Me.btnRel.TabIndex = 26
        Me.btnRel.Text = "Relazione"
        Me.btnRel.UseVisualStyleBackColor = True
        Me.btnRel.Visible = False
        '
        'FrmAssorb
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1067, 760)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnRel)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtVol)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtDescr)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.grpScuola)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmAssorb"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tempo di riverberazione - T60"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.picAlpha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdElem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNr.ResumeLayout(False)
        Me.pnlNr.PerformLayout()
        Me.pnlArea.ResumeLayout(False)
        Me.pnlArea.PerformLayout()
        Me.pnlLinee.ResumeLayout(False)
        Me.pnlLinee.PerformLayout()
        CType(Me.picTriv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdStrutt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.pnlVerTott.ResumeLayout(False)
        Me.pnlVerTott.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.grpScuola.ResumeLayout(False)
        Me.grpScuola.PerformLayout()
        Me.pnlScuola.ResumeLayout(False)
        Me.pnlScuola.PerformLayout()
        Me.pnlVerTlim.ResumeLayout(False)
        Me.pnlVerTlim.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDescr As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtVol As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents grdElem As System.Windows.Forms.DataGridView
    Friend WithEvents cboCat As System.Windows.Forms.ComboBox
    Friend WithEvents picAlpha As System.Windows.Forms.PictureBox
    Friend WithEvents lblAlpha As System.Windows.Forms.Label
    Friend WithEvents btnAgg As System.Windows.Forms.Button
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pnlArea As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtArea As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents pnlNr As System.Windows.Forms.Panel
    Friend WithEvents txtNr As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents btnElim As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents picTriv As System.Windows.Forms.PictureBox
    Friend WithEvents grdStrutt As System.Windows.Forms.DataGridView
    Friend WithEvents lblAreaTot As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lblTrivM As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtAmbParl As System.Windows.Forms.RadioButton
    Friend WithEvents rbtAmbSport As System.Windows.Forms.RadioButton
    Friend WithEvents lblTott As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents pnlLinee As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents rbtAmbAltro As System.Windows.Forms.RadioButton
    Friend WithEvents btnUte As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents grpScuola As System.Windows.Forms.GroupBox
    Friend WithEvents rbtScuolaPalestre As System.Windows.Forms.RadioButton
    Friend WithEvents rbtScuolaAule As System.Windows.Forms.RadioButton
    Friend WithEvents rbtScuolaAltro As System.Windows.Forms.RadioButton
    Friend WithEvents lblTlim As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lblTmax As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents pnlVerTott As System.Windows.Forms.Panel
    Friend WithEvents lblVerTott As System.Windows.Forms.Label
    Friend WithEvents rbtDestUsoAltro As System.Windows.Forms.RadioButton
    Friend WithEvents rbtDestUsoScuola As System.Windows.Forms.RadioButton
    Friend WithEvents pnlScuola As System.Windows.Forms.Panel
    Friend WithEvents pnlVerTlim As System.Windows.Forms.Panel
    Friend WithEvents lblVerTlim As System.Windows.Forms.Label
    Friend WithEvents btnRel As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
