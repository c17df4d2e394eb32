<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCampione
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
    'Può essere modificata con Progettazione Windows Form.  
    'Non modificarla con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDescr = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtMh = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.numCh = New System.Windows.Forms.NumericUpDown()
        Me.grdX = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblXe = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblSs = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblXh = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblUs = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnAggiungi = New System.Windows.Forms.Button()
        Me.numMui = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.pnlCamp = New System.Windows.Forms.Panel()
        Me.btnRel = New System.Windows.Forms.Button()
        CType(Me.numCh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMui, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCamp.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(30, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Descrizione"
        '
        'txtDescr
        '
        Me.txtDescr.Location = New System.Drawing.Point(30, 39)
        Me.txtDescr.Name = "txtDescr"
        Me.txtDescr.Size = New System.Drawing.Size(491, 20)
        Me.txtDescr.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(30, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(169, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Numero elementi tecnici omogenei"
        '
        'txtMh
        '
        Me.txtMh.Location = New System.Drawing.Point(208, 75)
        Me.txtMh.Name = "txtMh"
        Me.txtMh.Size = New System.Drawing.Size(30, 20)
        Me.txtMh.TabIndex = 3
        Me.txtMh.Text = "1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(266, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(173, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Numero elementi sottoposti a prova"
        '
        'numCh
        '
        Me.numCh.Enabled = False
        Me.numCh.Location = New System.Drawing.Point(445, 76)
        Me.numCh.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numCh.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numCh.Name = "numCh"
        Me.numCh.Size = New System.Drawing.Size(50, 20)
        Me.numCh.TabIndex = 5
        Me.numCh.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'grdX
        '
        Me.grdX.AllowUserToAddRows = False
        Me.grdX.AllowUserToDeleteRows = False
        Me.grdX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdX.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdX.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        Me.grdX.Location = New System.Drawing.Point(30, 126)
        Me.grdX.Name = "grdX"
        Me.grdX.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.grdX.Size = New System.Drawing.Size(208, 295)
        Me.grdX.TabIndex = 6
        '
        'Column1
        '
        Me.Column1.HeaderText = "Valore misurato"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 60
        '
        'Column2
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column2.HeaderText = "Valore utile"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 60
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(355, 182)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Media aritmetica"
        '
        'lblXe
        '
        Me.lblXe.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblXe.Location = New System.Drawing.Point(445, 179)
        Me.lblXe.Name = "lblXe"
        Me.lblXe.Size = New System.Drawing.Size(50, 20)
        Me.lblXe.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(501, 182)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(20, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "dB"
        '
        'lblSs
        '
        Me.lblSs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs.Location = New System.Drawing.Point(198, 11)
        Me.lblSs.Name = "lblSs"
        Me.lblSs.Size = New System.Drawing.Size(50, 20)
        Me.lblSs.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(45, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(147, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Scarto tipo di campionamento"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(254, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(20, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "dB"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(501, 312)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(20, 13)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "dB"
        '
        'lblXh
        '
        Me.lblXh.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblXh.Location = New System.Drawing.Point(445, 311)
        Me.lblXh.Name = "lblXh"
        Me.lblXh.Size = New System.Drawing.Size(50, 20)
        Me.lblXh.TabIndex = 17
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(13, 58)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(179, 13)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "Incertezza estesa di campionamento"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(254, 58)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(20, 13)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "dB"
        '
        'lblUs
        '
        Me.lblUs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUs.Location = New System.Drawing.Point(198, 55)
        Me.lblUs.Name = "lblUs"
        Me.lblUs.Size = New System.Drawing.Size(50, 20)
        Me.lblUs.TabIndex = 14
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(273, 312)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(166, 13)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "Valore rappresentativo del gruppo"
        '
        'btnAggiungi
        '
        Me.btnAggiungi.Enabled = False
        Me.btnAggiungi.Location = New System.Drawing.Point(441, 379)
        Me.btnAggiungi.Name = "btnAggiungi"
        Me.btnAggiungi.Size = New System.Drawing.Size(80, 40)
        Me.btnAggiungi.TabIndex = 20
        Me.btnAggiungi.Text = "OK"
        Me.btnAggiungi.UseVisualStyleBackColor = True
        '
        'numMui
        '
        Me.numMui.Enabled = False
        Me.numMui.Location = New System.Drawing.Point(445, 116)
        Me.numMui.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numMui.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numMui.Name = "numMui"
        Me.numMui.Size = New System.Drawing.Size(50, 20)
        Me.numMui.TabIndex = 22
        Me.numMui.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(280, 118)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(159, 13)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Appartenenti all'unità immobiliare"
        '
        'pnlCamp
        '
        Me.pnlCamp.Controls.Add(Me.Label10)
        Me.pnlCamp.Controls.Add(Me.Label11)
        Me.pnlCamp.Controls.Add(Me.lblUs)
        Me.pnlCamp.Controls.Add(Me.Label6)
        Me.pnlCamp.Controls.Add(Me.lblSs)
        Me.pnlCamp.Controls.Add(Me.Label7)
        Me.pnlCamp.Location = New System.Drawing.Point(247, 212)
        Me.pnlCamp.Name = "pnlCamp"
        Me.pnlCamp.Size = New System.Drawing.Size(304, 89)
        Me.pnlCamp.TabIndex = 23
        Me.pnlCamp.Visible = False
        '
        'btnRel
        '
        Me.btnRel.Location = New System.Drawing.Point(269, 379)
        Me.btnRel.Name = "btnRel"
        Me.btnRel.Size = New System.Drawing.Size(80, 40)
        Me.btnRel.TabIndex = 24
        Me.btnRel.Text = "Relazione"
        Me.btnRel.UseVisualStyleBackColor = True
        '
        'FrmCampione
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(558, 449)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnRel)
        Me.Controls.Add(Me.numMui)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.btnAggiungi)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblXh)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblXe)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.grdX)
        Me.Controls.Add(Me.numCh)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtMh)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtDescr)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pnlCamp)
        Me.Name = "FrmCampione"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Elemento tecnico"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.numCh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMui, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCamp.ResumeLayout(False)
        Me.pnlCamp.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDescr As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtMh As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents numCh As System.Windows.Forms.NumericUpDown
    Friend WithEvents grdX As System.Windows.Forms.DataGridView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblXe As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblSs As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblXh As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblUs As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnAggiungi As System.Windows.Forms.Button
    Friend WithEvents numMui As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents pnlCamp As System.Windows.Forms.Panel
    Friend WithEvents btnRel As System.Windows.Forms.Button

End Class
