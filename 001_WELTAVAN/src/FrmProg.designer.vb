<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmProg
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmProg))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtCommitt = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtIndir = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtTel = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtEmail = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtEsecut = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtComm = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtDescr = New System.Windows.Forms.TextBox()
        Me.CboDestUso = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.pnlMis = New System.Windows.Forms.Panel()
        Me.CboBfiducia = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.RbtVerDPCM = New System.Windows.Forms.RadioButton()
        Me.GrpDpcm = New System.Windows.Forms.GroupBox()
        Me.GrdLim = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlMis.SuspendLayout()
        Me.GrpDpcm.SuspendLayout()
        CType(Me.GrdLim, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(25, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(187, 25)
        Me.Label1.TabIndex = 69
        Me.Label1.Text = "Dati del progetto"
        '
        'TxtCommitt
        '
        Me.TxtCommitt.Location = New System.Drawing.Point(175, 228)
        Me.TxtCommitt.Name = "TxtCommitt"
        Me.TxtCommitt.Size = New System.Drawing.Size(500, 20)
        Me.TxtCommitt.TabIndex = 71
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(100, 231)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 70
        Me.Label2.Text = "Committente"
        '
        'TxtIndir
        '
        Me.TxtIndir.Location = New System.Drawing.Point(175, 270)
        Me.TxtIndir.Name = "TxtIndir"
        Me.TxtIndir.Size = New System.Drawing.Size(500, 20)
        Me.TxtIndir.TabIndex = 73
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(120, 273)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 72
        Me.Label3.Text = "Indirizzo"
        '
        'TxtTel
        '
        Me.TxtTel.Location = New System.Drawing.Point(175, 312)
        Me.TxtTel.Name = "TxtTel"
        Me.TxtTel.Size = New System.Drawing.Size(200, 20)
        Me.TxtTel.TabIndex = 75
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(116, 315)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.TabIndex = 74
        Me.Label4.Text = "Telefono"
        '
        'TxtEmail
        '
        Me.TxtEmail.Location = New System.Drawing.Point(475, 312)
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.Size = New System.Drawing.Size(200, 20)
        Me.TxtEmail.TabIndex = 77
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(426, 315)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 13)
        Me.Label5.TabIndex = 76
        Me.Label5.Text = "E-mail"
        '
        'TxtEsecut
        '
        Me.TxtEsecut.Location = New System.Drawing.Point(175, 354)
        Me.TxtEsecut.Name = "TxtEsecut"
        Me.TxtEsecut.Size = New System.Drawing.Size(500, 20)
        Me.TxtEsecut.TabIndex = 79
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(65, 357)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 13)
        Me.Label6.TabIndex = 78
        Me.Label6.Text = "Calcolo eseguito da"
        '
        'TxtComm
        '
        Me.TxtComm.Location = New System.Drawing.Point(175, 397)
        Me.TxtComm.Multiline = True
        Me.TxtComm.Name = "TxtComm"
        Me.TxtComm.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtComm.Size = New System.Drawing.Size(500, 50)
        Me.TxtComm.TabIndex = 81
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(108, 397)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(57, 13)
        Me.Label7.TabIndex = 80
        Me.Label7.Text = "Commento"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(67, 75)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(102, 26)
        Me.Label8.TabIndex = 86
        Me.Label8.Text = "Descrizione" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "dell'unità immobiliare"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtDescr
        '
        Me.TxtDescr.Location = New System.Drawing.Point(175, 75)
        Me.TxtDescr.Multiline = True
        Me.TxtDescr.Name = "TxtDescr"
        Me.TxtDescr.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtDescr.Size = New System.Drawing.Size(500, 50)
        Me.TxtDescr.TabIndex = 85
        '
        'CboDestUso
        '
        Me.CboDestUso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboDestUso.FormattingEnabled = True
        Me.CboDestUso.Items.AddRange(New Object() {"Edifici adibiti a residenza", "Edifici adibiti ad alberghi o pensioni", "Edifici adibiti ad uffici, attività commerciali, ricreative o di culto", "Edifici adibiti ad ospedali, cliniche o case di cura", "Edifici adibiti ad attività scolastiche a tutti i livelli"})
        Me.CboDestUso.Location = New System.Drawing.Point(175, 140)
        Me.CboDestUso.Name = "CboDestUso"
        Me.CboDestUso.Size = New System.Drawing.Size(500, 21)
        Me.CboDestUso.TabIndex = 84
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(73, 146)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 13)
        Me.Label10.TabIndex = 83
        Me.Label10.Text = "Destinazione d'uso"
        '
        'pnlMis
        '
        Me.pnlMis.Controls.Add(Me.CboBfiducia)
        Me.pnlMis.Controls.Add(Me.Label11)
        Me.pnlMis.Location = New System.Drawing.Point(17, 174)
        Me.pnlMis.Name = "pnlMis"
        Me.pnlMis.Size = New System.Drawing.Size(684, 37)
        Me.pnlMis.TabIndex = 82
        Me.pnlMis.Visible = False
        '
        'CboBfiducia
        '
        Me.CboBfiducia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboBfiducia.FormattingEnabled = True
        Me.CboBfiducia.Items.AddRange(New Object() {"Misurazione di tutti gli elementi", "Campionamento con livello di fiducia 50%", "Campionamento con livello di fiducia 55%", "Campionamento con livello di fiducia 60%", "Campionamento con livello di fiducia 65%", "Campionamento con livello di fiducia 70%", "Campionamento con livello di fiducia 75%", "Campionamento con livello di fiducia 80%", "Campionamento con livello di fiducia 85%", "Campionamento con livello di fiducia 90%", "Campionamento con livello di fiducia 95%", "Campionamento con livello di fiducia 99%"})
        Me.CboBfiducia.Location = New System.Drawing.Point(158, 7)
        Me.CboBfiducia.Name = "CboBfiducia"
        Me.CboBfiducia.Size = New System.Drawing.Size(500, 21)
        Me.CboBfiducia.TabIndex = 43
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(36, 10)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(116, 13)
        Me.Label11.TabIndex = 42
        Me.Label11.Text = "Modalità di misurazione"
        '
        'RbtVerDPCM
        '
        Me.RbtVerDPCM.AutoSize = True
        Me.RbtVerDPCM.Location = New System.Drawing.Point(731, 33)
        Me.RbtVerDPCM.Name = "RbtVerDPCM"
        Me.RbtVerDPCM.Size = New System.Drawing.Size(194, 17)
        Me.RbtVerDPCM.TabIndex = 88
        Me.RbtVerDPCM.TabStop = True
        Me.RbtVerDPCM.Tag = "0"
        Me.RbtVerDPCM.Text = "Valori limite secondo DPCM 5-12-97"
        Me.RbtVerDPCM.UseVisualStyleBackColor = True
        Me.RbtVerDPCM.Visible = False
        '
        'GrpDpcm
        '
        Me.GrpDpcm.Controls.Add(Me.GrdLim)
        Me.GrpDpcm.Location = New System.Drawing.Point(731, 75)
        Me.GrpDpcm.Name = "GrpDpcm"
        Me.GrpDpcm.Size = New System.Drawing.Size(285, 239)
        Me.GrpDpcm.TabIndex = 87
        Me.GrpDpcm.TabStop = False
        Me.GrpDpcm.Text = "Valori limite secondo DPCM 5-12-97"
        '
        'GrdLim
        '
        Me.GrdLim.AllowUserToAddRows = False
        Me.GrdLim.AllowUserToDeleteRows = False
        Me.GrdLim.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.GrdLim.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GrdLim.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdLim.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn25})
        Me.GrdLim.Location = New System.Drawing.Point(30, 38)
        Me.GrdLim.Name = "GrdLim"
        Me.GrdLim.ReadOnly = True
        Me.GrdLim.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.GrdLim.Size = New System.Drawing.Size(224, 177)
        Me.GrdLim.TabIndex = 56
        '
        'DataGridViewTextBoxColumn25
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn25.HeaderText = "Valore limite [dB]"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn25.Width = 65
        '
        'FrmProg
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1280, 878)
        Me.ControlBox = False
        Me.Controls.Add(Me.RbtVerDPCM)
        Me.Controls.Add(Me.GrpDpcm)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TxtDescr)
        Me.Controls.Add(Me.CboDestUso)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.pnlMis)
        Me.Controls.Add(Me.TxtComm)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TxtEsecut)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TxtEmail)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TxtTel)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TxtIndir)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TxtCommitt)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmProg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Progetto"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.pnlMis.ResumeLayout(False)
        Me.pnlMis.PerformLayout()
        Me.GrpDpcm.ResumeLayout(False)
        CType(Me.GrdLim, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents TxtCommitt As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TxtIndir As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TxtTel As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents TxtEmail As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents TxtEsecut As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents TxtComm As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents TxtDescr As TextBox
    Friend WithEvents CboDestUso As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents pnlMis As System.Windows.Forms.Panel
    Friend WithEvents CboBfiducia As ComboBox
    Friend WithEvents Label11 As Label
    Friend WithEvents RbtVerDPCM As System.Windows.Forms.RadioButton
    Friend WithEvents GrpDpcm As System.Windows.Forms.GroupBox
    Friend WithEvents GrdLim As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
