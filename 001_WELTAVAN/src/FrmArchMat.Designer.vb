<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmArchMat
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
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmArchMat))
        Me.GrdMat = New System.Windows.Forms.DataGridView()
        Me.colCat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRho = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colLambda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMassa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRigDin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.grpMat = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TxtRigDin = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblAst4 = New System.Windows.Forms.Label()
        Me.lblAst3 = New System.Windows.Forms.Label()
        Me.lblAst = New System.Windows.Forms.Label()
        Me.btnSalva = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtCJ = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtC = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtMu = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtSpess = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDescr = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblAst1 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.pnlR = New System.Windows.Forms.Panel()
        Me.lblAst5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtR = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtMassaSup = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pnlLambda = New System.Windows.Forms.Panel()
        Me.lblAst2 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtLambda = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtRho = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnElim = New System.Windows.Forms.Button()
        Me.cboCat = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cboAziende = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.pnlAziende = New System.Windows.Forms.Panel()
        Me.btnSucc = New System.Windows.Forms.Button()
        Me.btnPrec = New System.Windows.Forms.Button()
        Me.lblNrElem = New System.Windows.Forms.Label()
        Me.chkSelTutto = New System.Windows.Forms.CheckBox()
        CType(Me.GrdMat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMat.SuspendLayout()
        Me.pnlR.SuspendLayout()
        Me.pnlLambda.SuspendLayout()
        Me.pnlAziende.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrdMat
        '
        Me.GrdMat.AllowUserToAddRows = False
        Me.GrdMat.AllowUserToDeleteRows = False
        Me.GrdMat.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.GrdMat.BackgroundColor = System.Drawing.SystemColors.ControlDark
        Me.GrdMat.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GrdMat.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdMat.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colCat, Me.Column1, Me.Column2, Me.colRho, Me.colLambda, Me.colMassa, Me.colR, Me.Column8, Me.Column7, Me.colRigDin, Me.Column3})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdMat.DefaultCellStyle = DataGridViewCellStyle5
        Me.GrdMat.Location = New System.Drawing.Point(12, 97)
        Me.GrdMat.Name = "GrdMat"
        Me.GrdMat.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.GrdMat.Size = New System.Drawing.Size(702, 234)
        Me.GrdMat.TabIndex = 0
        '
        'colCat
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.colCat.DefaultCellStyle = DataGridViewCellStyle6
        Me.colCat.HeaderText = "Tipo di materiale"
        Me.colCat.Name = "colCat"
        Me.colCat.ReadOnly = True
        Me.colCat.Visible = False
        Me.colCat.Width = 60
        '
        'Column1
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column1.HeaderText = "Descrizione"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 300
        '
        'Column2
        '
        Me.Column2.HeaderText = "Spessore [m]"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 80
        '
        'colRho
        '
        Me.colRho.HeaderText = "Densità [kg/m³]"
        Me.colRho.Name = "colRho"
        Me.colRho.ReadOnly = True
        Me.colRho.Width = 80
        '
        'colLambda
        '
        Me.colLambda.HeaderText = "Conduttività [W/mK]"
        Me.colLambda.Name = "colLambda"
        Me.colLambda.ReadOnly = True
        Me.colLambda.Visible = False
        Me.colLambda.Width = 60
        '
        'colMassa
        '
        Me.colMassa.HeaderText = "Massa sup.[kg/m²]"
        Me.colMassa.Name = "colMassa"
        Me.colMassa.ReadOnly = True
        Me.colMassa.Visible = False
        Me.colMassa.Width = 80
        '
        'colR
        '
        Me.colR.HeaderText = "Resistenza [m²K/W]"
        Me.colR.Name = "colR"
        Me.colR.ReadOnly = True
        Me.colR.Visible = False
        Me.colR.Width = 60
        '
        'Column8
        '
        Me.Column8.HeaderText = "Cal.spec. [kcal/kgK]"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Visible = False
        Me.Column8.Width = 60
        '
        'Column7
        '
        Me.Column7.HeaderText = "Fattore res.vap."
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Visible = False
        Me.Column7.Width = 60
        '
        'colRigDin
        '
        Me.colRigDin.HeaderText = "Rigidità dinamica [MN/m³]"
        Me.colRigDin.Name = "colRigDin"
        Me.colRigDin.ReadOnly = True
        Me.colRigDin.Width = 80
        '
        'Column3
        '
        Me.Column3.HeaderText = "Elimina"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 60
        '
        'grpMat
        '
        Me.grpMat.Controls.Add(Me.Label18)
        Me.grpMat.Controls.Add(Me.TxtRigDin)
        Me.grpMat.Controls.Add(Me.Label19)
        Me.grpMat.Controls.Add(Me.lblAst4)
        Me.grpMat.Controls.Add(Me.lblAst3)
        Me.grpMat.Controls.Add(Me.lblAst)
        Me.grpMat.Controls.Add(Me.btnSalva)
        Me.grpMat.Controls.Add(Me.Label16)
        Me.grpMat.Controls.Add(Me.txtCJ)
        Me.grpMat.Controls.Add(Me.Label14)
        Me.grpMat.Controls.Add(Me.txtC)
        Me.grpMat.Controls.Add(Me.Label15)
        Me.grpMat.Controls.Add(Me.txtMu)
        Me.grpMat.Controls.Add(Me.Label3)
        Me.grpMat.Controls.Add(Me.TxtSpess)
        Me.grpMat.Controls.Add(Me.Label2)
        Me.grpMat.Controls.Add(Me.txtDescr)
        Me.grpMat.Controls.Add(Me.Label1)
        Me.grpMat.Controls.Add(Me.lblAst1)
        Me.grpMat.Controls.Add(Me.Label13)
        Me.grpMat.Controls.Add(Me.pnlR)
        Me.grpMat.Controls.Add(Me.pnlLambda)
        Me.grpMat.ForeColor = System.Drawing.Color.Black
        Me.grpMat.Location = New System.Drawing.Point(12, 354)
        Me.grpMat.Name = "grpMat"
        Me.grpMat.Size = New System.Drawing.Size(702, 239)
        Me.grpMat.TabIndex = 1
        Me.grpMat.TabStop = False
        Me.grpMat.Text = "Dati materiale"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(498, 188)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(40, 13)
        Me.Label18.TabIndex = 43
        Me.Label18.Text = "MN/m³"
        '
        'TxtRigDin
        '
        Me.TxtRigDin.Location = New System.Drawing.Point(442, 185)
        Me.TxtRigDin.Name = "TxtRigDin"
        Me.TxtRigDin.Size = New System.Drawing.Size(50, 20)
        Me.TxtRigDin.TabIndex = 42
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(334, 188)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(87, 13)
        Me.Label19.TabIndex = 41
        Me.Label19.Text = "Rigidità dinamica"
        '
        'lblAst4
        '
        Me.lblAst4.AutoSize = True
        Me.lblAst4.Location = New System.Drawing.Point(431, 162)
        Me.lblAst4.Name = "lblAst4"
        Me.lblAst4.Size = New System.Drawing.Size(11, 13)
        Me.lblAst4.TabIndex = 40
        Me.lblAst4.Text = "*"
        '
        'lblAst3
        '
        Me.lblAst3.AutoSize = True
        Me.lblAst3.Location = New System.Drawing.Point(431, 136)
        Me.lblAst3.Name = "lblAst3"
        Me.lblAst3.Size = New System.Drawing.Size(11, 13)
        Me.lblAst3.TabIndex = 36
        Me.lblAst3.Text = "*"
        '
        'lblAst
        '
        Me.lblAst.AutoSize = True
        Me.lblAst.Location = New System.Drawing.Point(556, 127)
        Me.lblAst.Name = "lblAst"
        Me.lblAst.Size = New System.Drawing.Size(140, 52)
        Me.lblAst.TabIndex = 34
        Me.lblAst.Text = "* dati necessari per utilizzare" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   il materiale nelle verifiche" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   termo-ig" &
    "rometriche" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   (software PAN e LETO)"
        '
        'btnSalva
        '
        Me.btnSalva.Location = New System.Drawing.Point(184, 139)
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Size = New System.Drawing.Size(80, 40)
        Me.btnSalva.TabIndex = 26
        Me.btnSalva.Text = "Salva"
        Me.btnSalva.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(498, 162)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(39, 13)
        Me.Label16.TabIndex = 25
        Me.Label16.Text = "J/kg K"
        '
        'txtCJ
        '
        Me.txtCJ.Location = New System.Drawing.Point(442, 159)
        Me.txtCJ.Name = "txtCJ"
        Me.txtCJ.Size = New System.Drawing.Size(50, 20)
        Me.txtCJ.TabIndex = 24
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(498, 136)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(54, 13)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "kcal/kg K"
        '
        'txtC
        '
        Me.txtC.Location = New System.Drawing.Point(442, 133)
        Me.txtC.Name = "txtC"
        Me.txtC.Size = New System.Drawing.Size(50, 20)
        Me.txtC.TabIndex = 21
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(334, 133)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(92, 52)
        Me.Label15.TabIndex = 20
        Me.Label15.Text = "Calore specifico (inserire il valore in kcal/kg K oppure in J/kg K)"
        '
        'txtMu
        '
        Me.txtMu.Location = New System.Drawing.Point(442, 107)
        Me.txtMu.Name = "txtMu"
        Me.txtMu.Size = New System.Drawing.Size(50, 20)
        Me.txtMu.TabIndex = 18
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(498, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(15, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "m"
        '
        'TxtSpess
        '
        Me.TxtSpess.Location = New System.Drawing.Point(442, 27)
        Me.TxtSpess.Name = "TxtSpess"
        Me.TxtSpess.Size = New System.Drawing.Size(50, 20)
        Me.TxtSpess.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(334, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Spessore"
        '
        'txtDescr
        '
        Me.txtDescr.Location = New System.Drawing.Point(14, 48)
        Me.txtDescr.Multiline = True
        Me.txtDescr.Name = "txtDescr"
        Me.txtDescr.Size = New System.Drawing.Size(250, 80)
        Me.txtDescr.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Descrizione"
        '
        'lblAst1
        '
        Me.lblAst1.AutoSize = True
        Me.lblAst1.Location = New System.Drawing.Point(431, 113)
        Me.lblAst1.Name = "lblAst1"
        Me.lblAst1.Size = New System.Drawing.Size(11, 13)
        Me.lblAst1.TabIndex = 35
        Me.lblAst1.Text = "*"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(334, 101)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(102, 26)
        Me.Label13.TabIndex = 17
        Me.Label13.Text = "Fattore di resistenza al vapore"
        '
        'pnlR
        '
        Me.pnlR.Controls.Add(Me.lblAst5)
        Me.pnlR.Controls.Add(Me.Label8)
        Me.pnlR.Controls.Add(Me.txtR)
        Me.pnlR.Controls.Add(Me.Label9)
        Me.pnlR.Controls.Add(Me.Label4)
        Me.pnlR.Controls.Add(Me.txtMassaSup)
        Me.pnlR.Controls.Add(Me.Label5)
        Me.pnlR.Location = New System.Drawing.Point(324, 49)
        Me.pnlR.Name = "pnlR"
        Me.pnlR.Size = New System.Drawing.Size(234, 53)
        Me.pnlR.TabIndex = 28
        Me.pnlR.Visible = False
        '
        'lblAst5
        '
        Me.lblAst5.AutoSize = True
        Me.lblAst5.Location = New System.Drawing.Point(107, 34)
        Me.lblAst5.Name = "lblAst5"
        Me.lblAst5.Size = New System.Drawing.Size(11, 13)
        Me.lblAst5.TabIndex = 41
        Me.lblAst5.Text = "*"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(174, 34)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 13)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "m²K/W"
        '
        'txtR
        '
        Me.txtR.Location = New System.Drawing.Point(118, 31)
        Me.txtR.Name = "txtR"
        Me.txtR.Size = New System.Drawing.Size(50, 20)
        Me.txtR.TabIndex = 12
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 34)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(59, 13)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Resistenza"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(174, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "kg/m²"
        '
        'txtMassaSup
        '
        Me.txtMassaSup.Location = New System.Drawing.Point(118, 5)
        Me.txtMassaSup.Name = "txtMassaSup"
        Me.txtMassaSup.Size = New System.Drawing.Size(50, 20)
        Me.txtMassaSup.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Massa supeficiale"
        '
        'pnlLambda
        '
        Me.pnlLambda.Controls.Add(Me.lblAst2)
        Me.pnlLambda.Controls.Add(Me.Label10)
        Me.pnlLambda.Controls.Add(Me.txtLambda)
        Me.pnlLambda.Controls.Add(Me.Label11)
        Me.pnlLambda.Controls.Add(Me.Label6)
        Me.pnlLambda.Controls.Add(Me.txtRho)
        Me.pnlLambda.Controls.Add(Me.Label7)
        Me.pnlLambda.Location = New System.Drawing.Point(324, 48)
        Me.pnlLambda.Name = "pnlLambda"
        Me.pnlLambda.Size = New System.Drawing.Size(372, 53)
        Me.pnlLambda.TabIndex = 27
        '
        'lblAst2
        '
        Me.lblAst2.AutoSize = True
        Me.lblAst2.Location = New System.Drawing.Point(107, 35)
        Me.lblAst2.Name = "lblAst2"
        Me.lblAst2.Size = New System.Drawing.Size(11, 13)
        Me.lblAst2.TabIndex = 32
        Me.lblAst2.Text = "*"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(175, 34)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 13)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "W/m K"
        '
        'txtLambda
        '
        Me.txtLambda.Location = New System.Drawing.Point(118, 31)
        Me.txtLambda.Name = "txtLambda"
        Me.txtLambda.Size = New System.Drawing.Size(50, 20)
        Me.txtLambda.TabIndex = 15
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(11, 34)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(63, 13)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "Conduttività"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(175, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "kg/m³"
        '
        'txtRho
        '
        Me.txtRho.Location = New System.Drawing.Point(118, 5)
        Me.txtRho.Name = "txtRho"
        Me.txtRho.Size = New System.Drawing.Size(50, 20)
        Me.txtRho.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(11, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Densità"
        '
        'btnElim
        '
        Me.btnElim.Location = New System.Drawing.Point(628, 599)
        Me.btnElim.Name = "btnElim"
        Me.btnElim.Size = New System.Drawing.Size(80, 40)
        Me.btnElim.TabIndex = 27
        Me.btnElim.Text = "Elimina"
        Me.btnElim.UseVisualStyleBackColor = True
        '
        'cboCat
        '
        Me.cboCat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCat.FormattingEnabled = True
        Me.cboCat.Items.AddRange(New Object() {"Tutti i materiali utente", "CLS - Calcestruzzi", "GOM - Gomme", "IMP - Impermeabilizzanti", "INA - Intercapedini d'aria", "INT - Intonaci", "ISO - Isolanti", "LEG - Legni", "MET - Metalli", "MUR - Murature", "PAV - Pavimentazioni", "PLA - Plastiche", "RES - Materiali resilienti", "ROC - Rocce", "SIG - Sigillanti", "SOL - Solai", "VAR - Materiali vari"})
        Me.cboCat.Location = New System.Drawing.Point(102, 18)
        Me.cboCat.Name = "cboCat"
        Me.cboCat.Size = New System.Drawing.Size(252, 21)
        Me.cboCat.TabIndex = 30
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 21)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(84, 13)
        Me.Label12.TabIndex = 29
        Me.Label12.Text = "Tipo di materiale"
        '
        'cboAziende
        '
        Me.cboAziende.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAziende.FormattingEnabled = True
        Me.cboAziende.Items.AddRange(New Object() {"Tutti le aziende"})
        Me.cboAziende.Location = New System.Drawing.Point(65, 10)
        Me.cboAziende.Name = "cboAziende"
        Me.cboAziende.Size = New System.Drawing.Size(252, 21)
        Me.cboAziende.TabIndex = 34
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(14, 13)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(34, 13)
        Me.Label17.TabIndex = 33
        Me.Label17.Text = "Fonte"
        '
        'pnlAziende
        '
        Me.pnlAziende.Controls.Add(Me.cboAziende)
        Me.pnlAziende.Controls.Add(Me.Label17)
        Me.pnlAziende.Location = New System.Drawing.Point(386, 8)
        Me.pnlAziende.Name = "pnlAziende"
        Me.pnlAziende.Size = New System.Drawing.Size(336, 40)
        Me.pnlAziende.TabIndex = 35
        '
        'btnSucc
        '
        Me.btnSucc.Enabled = False
        Me.btnSucc.Location = New System.Drawing.Point(279, 55)
        Me.btnSucc.Name = "btnSucc"
        Me.btnSucc.Size = New System.Drawing.Size(75, 23)
        Me.btnSucc.TabIndex = 38
        Me.btnSucc.Text = "successivi"
        Me.btnSucc.UseVisualStyleBackColor = True
        '
        'btnPrec
        '
        Me.btnPrec.Enabled = False
        Me.btnPrec.Location = New System.Drawing.Point(199, 55)
        Me.btnPrec.Name = "btnPrec"
        Me.btnPrec.Size = New System.Drawing.Size(75, 23)
        Me.btnPrec.TabIndex = 37
        Me.btnPrec.Text = "precedenti"
        Me.btnPrec.UseVisualStyleBackColor = True
        '
        'lblNrElem
        '
        Me.lblNrElem.AutoSize = True
        Me.lblNrElem.Location = New System.Drawing.Point(93, 60)
        Me.lblNrElem.Name = "lblNrElem"
        Me.lblNrElem.Size = New System.Drawing.Size(92, 13)
        Me.lblNrElem.TabIndex = 36
        Me.lblNrElem.Text = "0 elementi caricati"
        '
        'chkSelTutto
        '
        Me.chkSelTutto.AutoSize = True
        Me.chkSelTutto.Location = New System.Drawing.Point(581, 68)
        Me.chkSelTutto.Name = "chkSelTutto"
        Me.chkSelTutto.Size = New System.Drawing.Size(133, 30)
        Me.chkSelTutto.TabIndex = 39
        Me.chkSelTutto.Text = "Selezione/deseleziona" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "tutti per eliminazione"
        Me.chkSelTutto.UseVisualStyleBackColor = True
        '
        'FrmArchMat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(726, 670)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnSucc)
        Me.Controls.Add(Me.btnPrec)
        Me.Controls.Add(Me.lblNrElem)
        Me.Controls.Add(Me.pnlAziende)
        Me.Controls.Add(Me.cboCat)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.btnElim)
        Me.Controls.Add(Me.grpMat)
        Me.Controls.Add(Me.GrdMat)
        Me.Controls.Add(Me.chkSelTutto)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmArchMat"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Materiali utente"
        CType(Me.GrdMat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMat.ResumeLayout(False)
        Me.grpMat.PerformLayout()
        Me.pnlR.ResumeLayout(False)
        Me.pnlR.PerformLayout()
        Me.pnlLambda.ResumeLayout(False)
        Me.pnlLambda.PerformLayout()
        Me.pnlAziende.ResumeLayout(False)
        Me.pnlAziende.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GrdMat As System.Windows.Forms.DataGridView
    Friend WithEvents grpMat As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtCJ As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtC As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtMu As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtLambda As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtR As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtRho As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtMassaSup As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtSpess As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDescr As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnSalva As System.Windows.Forms.Button
    Friend WithEvents btnElim As System.Windows.Forms.Button
    Friend WithEvents cboCat As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents pnlR As System.Windows.Forms.Panel
    Friend WithEvents pnlLambda As System.Windows.Forms.Panel
    Friend WithEvents cboAziende As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents pnlAziende As System.Windows.Forms.Panel
    Friend WithEvents btnSucc As System.Windows.Forms.Button
    Friend WithEvents btnPrec As System.Windows.Forms.Button
    Friend WithEvents lblNrElem As System.Windows.Forms.Label
    Friend WithEvents chkSelTutto As System.Windows.Forms.CheckBox
    Friend WithEvents lblAst As System.Windows.Forms.Label
    Friend WithEvents lblAst4 As System.Windows.Forms.Label
    Friend WithEvents lblAst3 As System.Windows.Forms.Label
    Friend WithEvents lblAst2 As System.Windows.Forms.Label
    Friend WithEvents lblAst1 As System.Windows.Forms.Label
    Friend WithEvents lblAst5 As System.Windows.Forms.Label
    Friend WithEvents colCat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRho As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colLambda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMassa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRigDin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TxtRigDin As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
End Class
