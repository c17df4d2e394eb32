<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRwSerr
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRwSerr))
        Me.grdRw = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkKf3 = New System.Windows.Forms.CheckBox()
        Me.chkKgb = New System.Windows.Forms.CheckBox()
        Me.chkKf15 = New System.Windows.Forms.CheckBox()
        Me.chkKfg = New System.Windows.Forms.CheckBox()
        Me.chkKds = New System.Windows.Forms.CheckBox()
        Me.chkKra = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblRwRif = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbtKpPorta = New System.Windows.Forms.RadioButton()
        Me.rbtKpFin = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblRw = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnAnn = New System.Windows.Forms.Button()
        CType(Me.grdRw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdRw
        '
        Me.grdRw.AllowUserToAddRows = False
        Me.grdRw.AllowUserToDeleteRows = False
        Me.grdRw.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.grdRw.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdRw.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdRw.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        Me.grdRw.Location = New System.Drawing.Point(12, 12)
        Me.grdRw.Name = "grdRw"
        Me.grdRw.ReadOnly = True
        Me.grdRw.Size = New System.Drawing.Size(566, 313)
        Me.grdRw.TabIndex = 0
        '
        'Column1
        '
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column1.HeaderText = "Descrizione"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 400
        '
        'Column2
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column2.HeaderText = "Rw [dB]"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 60
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkKf3)
        Me.GroupBox1.Controls.Add(Me.chkKgb)
        Me.GroupBox1.Controls.Add(Me.chkKf15)
        Me.GroupBox1.Controls.Add(Me.chkKfg)
        Me.GroupBox1.Controls.Add(Me.chkKds)
        Me.GroupBox1.Controls.Add(Me.chkKra)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.lblRwRif)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 337)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(566, 164)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Aggiustamenti"
        '
        'chkKf3
        '
        Me.chkKf3.AutoSize = True
        Me.chkKf3.Location = New System.Drawing.Point(156, 124)
        Me.chkKf3.Name = "chkKf3"
        Me.chkKf3.Size = New System.Drawing.Size(200, 17)
        Me.chkKf3.TabIndex = 8
        Me.chkKf3.Tag = "4"
        Me.chkKf3.Text = "serramento con lastre di vetro >=3 m²"
        Me.chkKf3.UseVisualStyleBackColor = True
        '
        'chkKgb
        '
        Me.chkKgb.AutoSize = True
        Me.chkKgb.Location = New System.Drawing.Point(365, 122)
        Me.chkKgb.Name = "chkKgb"
        Me.chkKgb.Size = New System.Drawing.Size(119, 17)
        Me.chkKgb.TabIndex = 9
        Me.chkKgb.Tag = "5"
        Me.chkKgb.Text = "serramento a nastro"
        Me.chkKgb.UseVisualStyleBackColor = True
        '
        'chkKf15
        '
        Me.chkKf15.AutoSize = True
        Me.chkKf15.Location = New System.Drawing.Point(365, 82)
        Me.chkKf15.Name = "chkKf15"
        Me.chkKf15.Size = New System.Drawing.Size(185, 17)
        Me.chkKf15.TabIndex = 7
        Me.chkKf15.Tag = "3"
        Me.chkKf15.Text = "serramento con superficie <1,5 m²"
        Me.chkKf15.UseVisualStyleBackColor = True
        '
        'chkKfg
        '
        Me.chkKfg.AutoSize = True
        Me.chkKfg.Location = New System.Drawing.Point(156, 75)
        Me.chkKfg.Name = "chkKfg"
        Me.chkKfg.Size = New System.Drawing.Size(195, 30)
        Me.chkKfg.TabIndex = 6
        Me.chkKfg.Tag = "2"
        Me.chkKfg.Text = "Serramento con telaio non in vista e" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "con maggiore superficie trasparente"
        Me.chkKfg.UseVisualStyleBackColor = True
        '
        'chkKds
        '
        Me.chkKds.AutoSize = True
        Me.chkKds.Location = New System.Drawing.Point(365, 26)
        Me.chkKds.Name = "chkKds"
        Me.chkKds.Size = New System.Drawing.Size(195, 30)
        Me.chkKds.TabIndex = 5
        Me.chkKds.Tag = "1"
        Me.chkKds.Text = "serramento con doppio telaio mobile" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "e senza montante centrale"
        Me.chkKds.UseVisualStyleBackColor = True
        '
        'chkKra
        '
        Me.chkKra.AutoSize = True
        Me.chkKra.Location = New System.Drawing.Point(156, 26)
        Me.chkKra.Name = "chkKra"
        Me.chkKra.Size = New System.Drawing.Size(184, 30)
        Me.chkKra.TabIndex = 4
        Me.chkKra.Tag = "0"
        Me.chkKra.Text = "telaio <30% rispetto alla superficie" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "totale del serramento"
        Me.chkKra.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(98, 123)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(20, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "dB"
        '
        'lblRwRif
        '
        Me.lblRwRif.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRwRif.Location = New System.Drawing.Point(42, 122)
        Me.lblRwRif.Name = "lblRwRif"
        Me.lblRwRif.Size = New System.Drawing.Size(50, 20)
        Me.lblRwRif.TabIndex = 2
        Me.lblRwRif.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 103)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Rw di riferimento"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbtKpPorta)
        Me.GroupBox2.Controls.Add(Me.rbtKpFin)
        Me.GroupBox2.Location = New System.Drawing.Point(15, 19)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(103, 72)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'rbtKpPorta
        '
        Me.rbtKpPorta.AutoSize = True
        Me.rbtKpPorta.Location = New System.Drawing.Point(20, 43)
        Me.rbtKpPorta.Name = "rbtKpPorta"
        Me.rbtKpPorta.Size = New System.Drawing.Size(50, 17)
        Me.rbtKpPorta.TabIndex = 1
        Me.rbtKpPorta.Tag = "1"
        Me.rbtKpPorta.Text = "Porta"
        Me.rbtKpPorta.UseVisualStyleBackColor = True
        '
        'rbtKpFin
        '
        Me.rbtKpFin.AutoSize = True
        Me.rbtKpFin.Checked = True
        Me.rbtKpFin.Location = New System.Drawing.Point(20, 20)
        Me.rbtKpFin.Name = "rbtKpFin"
        Me.rbtKpFin.Size = New System.Drawing.Size(62, 17)
        Me.rbtKpFin.TabIndex = 0
        Me.rbtKpFin.TabStop = True
        Me.rbtKpFin.Tag = "0"
        Me.rbtKpFin.Text = "Finestra"
        Me.rbtKpFin.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(110, 526)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(20, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "dB"
        '
        'lblRw
        '
        Me.lblRw.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRw.Location = New System.Drawing.Point(54, 525)
        Me.lblRw.Name = "lblRw"
        Me.lblRw.Size = New System.Drawing.Size(50, 20)
        Me.lblRw.TabIndex = 5
        Me.lblRw.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(24, 526)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Rw"
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(498, 512)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(80, 40)
        Me.btnOk.TabIndex = 22
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnAnn
        '
        Me.btnAnn.Location = New System.Drawing.Point(402, 512)
        Me.btnAnn.Name = "btnAnn"
        Me.btnAnn.Size = New System.Drawing.Size(80, 40)
        Me.btnAnn.TabIndex = 21
        Me.btnAnn.Text = "Annulla"
        Me.btnAnn.UseVisualStyleBackColor = True
        '
        'frmRwSerr
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(592, 562)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnAnn)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblRw)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grdRw)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmRwSerr"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rw serramenti"
        CType(Me.grdRw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdRw As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtKpPorta As System.Windows.Forms.RadioButton
    Friend WithEvents rbtKpFin As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblRwRif As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkKf3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkKgb As System.Windows.Forms.CheckBox
    Friend WithEvents chkKf15 As System.Windows.Forms.CheckBox
    Friend WithEvents chkKfg As System.Windows.Forms.CheckBox
    Friend WithEvents chkKds As System.Windows.Forms.CheckBox
    Friend WithEvents chkKra As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblRw As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnAnn As System.Windows.Forms.Button
End Class
