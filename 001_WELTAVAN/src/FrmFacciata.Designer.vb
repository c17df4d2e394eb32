<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFacciata
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFacciata))
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtVol = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDescr = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.BtnNuovoGiunto = New System.Windows.Forms.Button()
        Me.BtnNuovoPicc = New System.Windows.Forms.Button()
        Me.BtnNuovoSerr = New System.Windows.Forms.Button()
        Me.BtnNuovoOpa = New System.Windows.Forms.Button()
        Me.btnStrati = New System.Windows.Forms.Button()
        Me.btnAgg = New System.Windows.Forms.Button()
        Me.GrdElem = New System.Windows.Forms.DataGridView()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblK = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.rbtConnRig = New System.Windows.Forms.RadioButton()
        Me.rbtNonConn = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.btnCalcDeltaL = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblDeltaL = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.cboDestUso = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lblD2lim = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblD2 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblRw = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblAreaTot = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.grpRwFin = New System.Windows.Forms.GroupBox()
        Me.btnInsFin = New System.Windows.Forms.Button()
        Me.txtAreaFin = New System.Windows.Forms.TextBox()
        Me.lblAvv = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lblRwFin = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.chkRwSerr = New System.Windows.Forms.CheckBox()
        Me.btnRel = New System.Windows.Forms.Button()
        Me.colDescr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRw = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colArea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColElimina = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.GroupBox2.SuspendLayout()
        CType(Me.GrdElem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.grpRwFin.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(411, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(18, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "m³"
        '
        'txtVol
        '
        Me.txtVol.Location = New System.Drawing.Point(359, 25)
        Me.txtVol.Name = "txtVol"
        Me.txtVol.Size = New System.Drawing.Size(50, 20)
        Me.txtVol.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(247, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(106, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Volume dell'ambiente"
        '
        'txtDescr
        '
        Me.txtDescr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescr.Location = New System.Drawing.Point(61, 33)
        Me.txtDescr.Multiline = True
        Me.txtDescr.Name = "txtDescr"
        Me.txtDescr.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescr.Size = New System.Drawing.Size(876, 33)
        Me.txtDescr.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(34, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Descrizione"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.BtnNuovoGiunto)
        Me.GroupBox2.Controls.Add(Me.BtnNuovoPicc)
        Me.GroupBox2.Controls.Add(Me.BtnNuovoSerr)
        Me.GroupBox2.Controls.Add(Me.BtnNuovoOpa)
        Me.GroupBox2.Controls.Add(Me.btnStrati)
        Me.GroupBox2.Controls.Add(Me.btnAgg)
        Me.GroupBox2.Controls.Add(Me.GrdElem)
        Me.GroupBox2.Location = New System.Drawing.Point(21, 106)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(844, 283)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Elementi che compongono la facciata"
        '
        'BtnNuovoGiunto
        '
        Me.BtnNuovoGiunto.Location = New System.Drawing.Point(306, 23)
        Me.BtnNuovoGiunto.Name = "BtnNuovoGiunto"
        Me.BtnNuovoGiunto.Size = New System.Drawing.Size(91, 40)
        Me.BtnNuovoGiunto.TabIndex = 8
        Me.BtnNuovoGiunto.Tag = "GU"
        Me.BtnNuovoGiunto.Text = "Nuovo giunto sigillato"
        Me.BtnNuovoGiunto.UseVisualStyleBackColor = True
        '
        'BtnNuovoPicc
        '
        Me.BtnNuovoPicc.Location = New System.Drawing.Point(209, 23)
        Me.BtnNuovoPicc.Name = "BtnNuovoPicc"
        Me.BtnNuovoPicc.Size = New System.Drawing.Size(91, 40)
        Me.BtnNuovoPicc.TabIndex = 7
        Me.BtnNuovoPicc.Tag = "PU"
        Me.BtnNuovoPicc.Text = "Nuovo piccolo elemento"
        Me.BtnNuovoPicc.UseVisualStyleBackColor = True
        '
        'BtnNuovoSerr
        '
        Me.BtnNuovoSerr.Location = New System.Drawing.Point(112, 23)
        Me.BtnNuovoSerr.Name = "BtnNuovoSerr"
        Me.BtnNuovoSerr.Size = New System.Drawing.Size(91, 40)
        Me.BtnNuovoSerr.TabIndex = 6
        Me.BtnNuovoSerr.Tag = "SU"
        Me.BtnNuovoSerr.Text = "Nuovo serramento"
        Me.BtnNuovoSerr.UseVisualStyleBackColor = True
        '
        'BtnNuovoOpa
        '
        Me.BtnNuovoOpa.Location = New System.Drawing.Point(17, 23)
        Me.BtnNuovoOpa.Name = "BtnNuovoOpa"
        Me.BtnNuovoOpa.Size = New System.Drawing.Size(91, 40)
        Me.BtnNuovoOpa.TabIndex = 5
        Me.BtnNuovoOpa.Tag = "TPU"
        Me.BtnNuovoOpa.Text = "Nuovo elemento opaco"
        Me.BtnNuovoOpa.UseVisualStyleBackColor = True
        '
        'btnStrati
        '
        Me.btnStrati.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStrati.Enabled = False
        Me.btnStrati.Location = New System.Drawing.Point(544, 23)
        Me.btnStrati.Name = "btnStrati"
        Me.btnStrati.Size = New System.Drawing.Size(80, 40)
        Me.btnStrati.TabIndex = 4
        Me.btnStrati.Text = "Visualizza stratigrafia"
        Me.btnStrati.UseVisualStyleBackColor = True
        Me.btnStrati.Visible = False
        '
        'btnAgg
        '
        Me.btnAgg.Location = New System.Drawing.Point(670, 23)
        Me.btnAgg.Name = "btnAgg"
        Me.btnAgg.Size = New System.Drawing.Size(91, 40)
        Me.btnAgg.TabIndex = 1
        Me.btnAgg.Text = "Aggiungi da archivio"
        Me.btnAgg.UseVisualStyleBackColor = True
        '
        'GrdElem
        '
        Me.GrdElem.AllowUserToAddRows = False
        Me.GrdElem.AllowUserToDeleteRows = False
        Me.GrdElem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdElem.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.GrdElem.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdElem.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.GrdElem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdElem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colDescr, Me.colRw, Me.colArea, Me.ColElimina, Me.Column2})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdElem.DefaultCellStyle = DataGridViewCellStyle3
        Me.GrdElem.Location = New System.Drawing.Point(16, 69)
        Me.GrdElem.Name = "GrdElem"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdElem.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GrdElem.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.GrdElem.Size = New System.Drawing.Size(816, 198)
        Me.GrdElem.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.lblK)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.rbtConnRig)
        Me.GroupBox3.Controls.Add(Me.rbtNonConn)
        Me.GroupBox3.Location = New System.Drawing.Point(871, 106)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(164, 137)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Trasmissioni laterali"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(109, 106)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(20, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "dB"
        '
        'lblK
        '
        Me.lblK.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblK.Location = New System.Drawing.Point(83, 102)
        Me.lblK.Name = "lblK"
        Me.lblK.Size = New System.Drawing.Size(20, 20)
        Me.lblK.TabIndex = 3
        Me.lblK.Text = "0"
        Me.lblK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 106)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Correzione K"
        '
        'rbtConnRig
        '
        Me.rbtConnRig.AutoSize = True
        Me.rbtConnRig.Location = New System.Drawing.Point(17, 57)
        Me.rbtConnRig.Name = "rbtConnRig"
        Me.rbtConnRig.Size = New System.Drawing.Size(132, 30)
        Me.rbtConnRig.TabIndex = 1
        Me.rbtConnRig.TabStop = True
        Me.rbtConnRig.Tag = "2"
        Me.rbtConnRig.Text = "Elementi di facciata" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "pesanti con giunti rigidi"
        Me.rbtConnRig.UseVisualStyleBackColor = True
        '
        'rbtNonConn
        '
        Me.rbtNonConn.AutoSize = True
        Me.rbtNonConn.Location = New System.Drawing.Point(17, 21)
        Me.rbtNonConn.Name = "rbtNonConn"
        Me.rbtNonConn.Size = New System.Drawing.Size(117, 30)
        Me.rbtNonConn.TabIndex = 0
        Me.rbtNonConn.TabStop = True
        Me.rbtNonConn.Tag = "0"
        Me.rbtNonConn.Text = "Elementi di facciata" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "non connessi"
        Me.rbtNonConn.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.btnCalcDeltaL)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.lblDeltaL)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Location = New System.Drawing.Point(875, 260)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(160, 129)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Forma di facciata"
        '
        'btnCalcDeltaL
        '
        Me.btnCalcDeltaL.Location = New System.Drawing.Point(40, 70)
        Me.btnCalcDeltaL.Name = "btnCalcDeltaL"
        Me.btnCalcDeltaL.Size = New System.Drawing.Size(80, 40)
        Me.btnCalcDeltaL.TabIndex = 10
        Me.btnCalcDeltaL.Text = "Calcola"
        Me.btnCalcDeltaL.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(59, 38)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(15, 13)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "fs"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(47, 32)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(15, 16)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "L"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(106, 35)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(20, 13)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "dB"
        '
        'lblDeltaL
        '
        Me.lblDeltaL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDeltaL.Location = New System.Drawing.Point(80, 31)
        Me.lblDeltaL.Name = "lblDeltaL"
        Me.lblDeltaL.Size = New System.Drawing.Size(20, 20)
        Me.lblDeltaL.TabIndex = 6
        Me.lblDeltaL.Text = "0"
        Me.lblDeltaL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Symbol", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label9.Location = New System.Drawing.Point(34, 30)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(18, 19)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "D"
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.cboDestUso)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.txtVol)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.Label24)
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.GroupBox5.Controls.Add(Me.Label20)
        Me.GroupBox5.Controls.Add(Me.lblD2lim)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.lblD2)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.lblRw)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.lblAreaTot)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Location = New System.Drawing.Point(21, 402)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(707, 149)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Risultati"
        '
        'cboDestUso
        '
        Me.cboDestUso.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDestUso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDestUso.FormattingEnabled = True
        Me.cboDestUso.Items.AddRange(New Object() {"Edifici adibiti a residenza", "Edifici adibiti ad alberghi o pensioni", "Edifici adibiti ad uffici, attività commerciali, ricreative o di culto", "Edifici adibiti ad ospedali, cliniche o case di cura", "Edifici adibiti ad attività scolastiche a tutti i livelli"})
        Me.cboDestUso.Location = New System.Drawing.Point(43, 112)
        Me.cboDestUso.Name = "cboDestUso"
        Me.cboDestUso.Size = New System.Drawing.Size(622, 21)
        Me.cboDestUso.TabIndex = 47
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(303, 71)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(45, 13)
        Me.Label19.TabIndex = 19
        Me.Label19.Text = "2m,nTw"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(43, 96)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 13)
        Me.Label8.TabIndex = 46
        Me.Label8.Text = "Destinazione d'uso"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(290, 65)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(18, 16)
        Me.Label24.TabIndex = 18
        Me.Label24.Text = "D"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(55, 71)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(15, 13)
        Me.Label23.TabIndex = 17
        Me.Label23.Text = "w"
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(647, 67)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(20, 13)
        Me.Label20.TabIndex = 16
        Me.Label20.Text = "dB"
        '
        'lblD2lim
        '
        Me.lblD2lim.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblD2lim.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblD2lim.Location = New System.Drawing.Point(591, 63)
        Me.lblD2lim.Name = "lblD2lim"
        Me.lblD2lim.Size = New System.Drawing.Size(50, 20)
        Me.lblD2lim.TabIndex = 15
        Me.lblD2lim.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(522, 67)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(63, 13)
        Me.Label22.TabIndex = 14
        Me.Label22.Text = "Valore limite"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(415, 67)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(20, 13)
        Me.Label17.TabIndex = 13
        Me.Label17.Text = "dB"
        '
        'lblD2
        '
        Me.lblD2.BackColor = System.Drawing.Color.LawnGreen
        Me.lblD2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblD2.Location = New System.Drawing.Point(359, 63)
        Me.lblD2.Name = "lblD2"
        Me.lblD2.Size = New System.Drawing.Size(50, 20)
        Me.lblD2.TabIndex = 12
        Me.lblD2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(167, 67)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(20, 13)
        Me.Label13.TabIndex = 10
        Me.Label13.Text = "dB"
        '
        'lblRw
        '
        Me.lblRw.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRw.Location = New System.Drawing.Point(112, 63)
        Me.lblRw.Name = "lblRw"
        Me.lblRw.Size = New System.Drawing.Size(50, 20)
        Me.lblRw.TabIndex = 9
        Me.lblRw.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(39, 65)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(21, 16)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "R'"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(168, 29)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(18, 13)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "m²"
        '
        'lblAreaTot
        '
        Me.lblAreaTot.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAreaTot.Location = New System.Drawing.Point(112, 25)
        Me.lblAreaTot.Name = "lblAreaTot"
        Me.lblAreaTot.Size = New System.Drawing.Size(50, 20)
        Me.lblAreaTot.TabIndex = 6
        Me.lblAreaTot.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(39, 29)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(58, 13)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "Area totale"
        '
        'grpRwFin
        '
        Me.grpRwFin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpRwFin.Controls.Add(Me.btnInsFin)
        Me.grpRwFin.Controls.Add(Me.txtAreaFin)
        Me.grpRwFin.Controls.Add(Me.lblAvv)
        Me.grpRwFin.Controls.Add(Me.Label25)
        Me.grpRwFin.Controls.Add(Me.Label26)
        Me.grpRwFin.Controls.Add(Me.lblRwFin)
        Me.grpRwFin.Controls.Add(Me.Label29)
        Me.grpRwFin.Controls.Add(Me.Label31)
        Me.grpRwFin.Location = New System.Drawing.Point(755, 402)
        Me.grpRwFin.Name = "grpRwFin"
        Me.grpRwFin.Size = New System.Drawing.Size(280, 149)
        Me.grpRwFin.TabIndex = 5
        Me.grpRwFin.TabStop = False
        Me.grpRwFin.Visible = False
        '
        'btnInsFin
        '
        Me.btnInsFin.Location = New System.Drawing.Point(120, 93)
        Me.btnInsFin.Name = "btnInsFin"
        Me.btnInsFin.Size = New System.Drawing.Size(80, 40)
        Me.btnInsFin.TabIndex = 27
        Me.btnInsFin.Text = "Inserisci nella facciata"
        Me.btnInsFin.UseVisualStyleBackColor = True
        Me.btnInsFin.Visible = False
        '
        'txtAreaFin
        '
        Me.txtAreaFin.Location = New System.Drawing.Point(145, 26)
        Me.txtAreaFin.Name = "txtAreaFin"
        Me.txtAreaFin.Size = New System.Drawing.Size(50, 20)
        Me.txtAreaFin.TabIndex = 26
        '
        'lblAvv
        '
        Me.lblAvv.AutoSize = True
        Me.lblAvv.ForeColor = System.Drawing.Color.Red
        Me.lblAvv.Location = New System.Drawing.Point(31, 96)
        Me.lblAvv.Name = "lblAvv"
        Me.lblAvv.Size = New System.Drawing.Size(190, 13)
        Me.lblAvv.TabIndex = 25
        Me.lblAvv.Text = "Impossibile raggiungere il limite di legge"
        Me.lblAvv.Visible = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(30, 63)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(58, 13)
        Me.Label25.TabIndex = 24
        Me.Label25.Text = "Rw minimo"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(201, 63)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(20, 13)
        Me.Label26.TabIndex = 23
        Me.Label26.Text = "dB"
        '
        'lblRwFin
        '
        Me.lblRwFin.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRwFin.Location = New System.Drawing.Point(145, 59)
        Me.lblRwFin.Name = "lblRwFin"
        Me.lblRwFin.Size = New System.Drawing.Size(50, 20)
        Me.lblRwFin.TabIndex = 22
        Me.lblRwFin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(201, 30)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(18, 13)
        Me.Label29.TabIndex = 20
        Me.Label29.Text = "m²"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(30, 30)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(109, 13)
        Me.Label31.TabIndex = 18
        Me.Label31.Text = "Area totale serramenti"
        '
        'chkRwSerr
        '
        Me.chkRwSerr.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkRwSerr.AutoSize = True
        Me.chkRwSerr.Location = New System.Drawing.Point(764, 400)
        Me.chkRwSerr.Name = "chkRwSerr"
        Me.chkRwSerr.Size = New System.Drawing.Size(194, 17)
        Me.chkRwSerr.TabIndex = 6
        Me.chkRwSerr.Text = "Calcolo di Rw minimo dei serramenti"
        Me.chkRwSerr.UseVisualStyleBackColor = True
        '
        'btnRel
        '
        Me.btnRel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRel.Location = New System.Drawing.Point(954, 33)
        Me.btnRel.Name = "btnRel"
        Me.btnRel.Size = New System.Drawing.Size(80, 40)
        Me.btnRel.TabIndex = 14
        Me.btnRel.Text = "Relazione"
        Me.btnRel.UseVisualStyleBackColor = True
        Me.btnRel.Visible = False
        '
        'colDescr
        '
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colDescr.DefaultCellStyle = DataGridViewCellStyle5
        Me.colDescr.HeaderText = "Descrizione"
        Me.colDescr.Name = "colDescr"
        Me.colDescr.Width = 400
        '
        'colRw
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colRw.DefaultCellStyle = DataGridViewCellStyle6
        Me.colRw.HeaderText = "Rw/Dnew/Rs [dB]"
        Me.colRw.Name = "colRw"
        Me.colRw.Width = 80
        '
        'colArea
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colArea.DefaultCellStyle = DataGridViewCellStyle7
        Me.colArea.HeaderText = "Area [m²] / Lunghezza [m]"
        Me.colArea.Name = "colArea"
        Me.colArea.Width = 80
        '
        'ColElimina
        '
        Me.ColElimina.HeaderText = ""
        Me.ColElimina.Name = "ColElimina"
        Me.ColElimina.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColElimina.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColElimina.Width = 80
        '
        'Column2
        '
        Me.Column2.HeaderText = ""
        Me.Column2.Name = "Column2"
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column2.Width = 80
        '
        'FrmFacciata
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1053, 683)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnRel)
        Me.Controls.Add(Me.txtDescr)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkRwSerr)
        Me.Controls.Add(Me.grpRwFin)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmFacciata"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "D2mnTw - Isolamento acustico di facciata normalizzato"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.GrdElem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.grpRwFin.ResumeLayout(False)
        Me.grpRwFin.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtVol As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDescr As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GrdElem As System.Windows.Forms.DataGridView
    Friend WithEvents btnAgg As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblK As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents rbtConnRig As System.Windows.Forms.RadioButton
    Friend WithEvents rbtNonConn As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblDeltaL As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnCalcDeltaL As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblAreaTot As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lblD2lim As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lblD2 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblRw As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents grpRwFin As System.Windows.Forms.GroupBox
    Friend WithEvents chkRwSerr As System.Windows.Forms.CheckBox
    Friend WithEvents txtAreaFin As System.Windows.Forms.TextBox
    Friend WithEvents lblAvv As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lblRwFin As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents cboDestUso As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnRel As System.Windows.Forms.Button
    Friend WithEvents btnInsFin As System.Windows.Forms.Button
    Friend WithEvents btnStrati As System.Windows.Forms.Button
    Friend WithEvents BtnNuovoOpa As System.Windows.Forms.Button
    Friend WithEvents BtnNuovoPicc As System.Windows.Forms.Button
    Friend WithEvents BtnNuovoSerr As System.Windows.Forms.Button
    Friend WithEvents BtnNuovoGiunto As System.Windows.Forms.Button
    Friend WithEvents colDescr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRw As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colArea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColElimina As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewButtonColumn
End Class
