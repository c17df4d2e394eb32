<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDeltaLw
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.grpMassetto = New System.Windows.Forms.GroupBox()
        Me.TxtMassaSup = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbtTipoMassSecco = New System.Windows.Forms.RadioButton()
        Me.rbtTipoMassCls = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rbtResUte = New System.Windows.Forms.RadioButton()
        Me.rbtResPred = New System.Windows.Forms.RadioButton()
        Me.pnlResUte = New System.Windows.Forms.Panel()
        Me.BtnMulti = New System.Windows.Forms.Button()
        Me.btnElim = New System.Windows.Forms.Button()
        Me.btnSalva = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDescr = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtRigDin = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.grdRigUte = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlResPred = New System.Windows.Forms.Panel()
        Me.grdRigPred = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblDeltaL = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnAnn = New System.Windows.Forms.Button()
        Me.grpMassetto.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.pnlResUte.SuspendLayout()
        CType(Me.grdRigUte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlResPred.SuspendLayout()
        CType(Me.grdRigPred, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpMassetto
        '
        Me.grpMassetto.Controls.Add(Me.TxtMassaSup)
        Me.grpMassetto.Controls.Add(Me.Label13)
        Me.grpMassetto.Controls.Add(Me.Label12)
        Me.grpMassetto.Controls.Add(Me.GroupBox1)
        Me.grpMassetto.Controls.Add(Me.txtRigDin)
        Me.grpMassetto.Controls.Add(Me.Label2)
        Me.grpMassetto.Controls.Add(Me.Label3)
        Me.grpMassetto.Location = New System.Drawing.Point(12, 30)
        Me.grpMassetto.Name = "grpMassetto"
        Me.grpMassetto.Size = New System.Drawing.Size(177, 220)
        Me.grpMassetto.TabIndex = 27
        Me.grpMassetto.TabStop = False
        Me.grpMassetto.Text = "Massetto"
        '
        'TxtMassaSup
        '
        Me.TxtMassaSup.Location = New System.Drawing.Point(58, 131)
        Me.TxtMassaSup.Name = "TxtMassaSup"
        Me.TxtMassaSup.Size = New System.Drawing.Size(50, 20)
        Me.TxtMassaSup.TabIndex = 31
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(114, 134)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(35, 13)
        Me.Label13.TabIndex = 28
        Me.Label13.Text = "kg/m²"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(27, 115)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(94, 13)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "Massa superficiale"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbtTipoMassSecco)
        Me.GroupBox1.Controls.Add(Me.rbtTipoMassCls)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 19)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(150, 78)
        Me.GroupBox1.TabIndex = 25
        Me.GroupBox1.TabStop = False
        '
        'rbtTipoMassSecco
        '
        Me.rbtTipoMassSecco.AutoSize = True
        Me.rbtTipoMassSecco.Location = New System.Drawing.Point(22, 46)
        Me.rbtTipoMassSecco.Name = "rbtTipoMassSecco"
        Me.rbtTipoMassSecco.Size = New System.Drawing.Size(63, 17)
        Me.rbtTipoMassSecco.TabIndex = 1
        Me.rbtTipoMassSecco.TabStop = True
        Me.rbtTipoMassSecco.Tag = "2"
        Me.rbtTipoMassSecco.Text = "a secco"
        Me.rbtTipoMassSecco.UseVisualStyleBackColor = True
        '
        'rbtTipoMassCls
        '
        Me.rbtTipoMassCls.AutoSize = True
        Me.rbtTipoMassCls.Location = New System.Drawing.Point(22, 19)
        Me.rbtTipoMassCls.Name = "rbtTipoMassCls"
        Me.rbtTipoMassCls.Size = New System.Drawing.Size(95, 17)
        Me.rbtTipoMassCls.TabIndex = 0
        Me.rbtTipoMassCls.TabStop = True
        Me.rbtTipoMassCls.Tag = "1"
        Me.rbtTipoMassCls.Text = "in calcestruzzo"
        Me.rbtTipoMassCls.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rbtResUte)
        Me.GroupBox3.Controls.Add(Me.rbtResPred)
        Me.GroupBox3.Controls.Add(Me.pnlResPred)
        Me.GroupBox3.Controls.Add(Me.pnlResUte)
        Me.GroupBox3.Location = New System.Drawing.Point(208, 30)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(472, 372)
        Me.GroupBox3.TabIndex = 39
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Materiale resiliente"
        '
        'rbtResUte
        '
        Me.rbtResUte.AutoSize = True
        Me.rbtResUte.Location = New System.Drawing.Point(194, 27)
        Me.rbtResUte.Name = "rbtResUte"
        Me.rbtResUte.Size = New System.Drawing.Size(97, 17)
        Me.rbtResUte.TabIndex = 36
        Me.rbtResUte.Tag = "2"
        Me.rbtResUte.Text = "Materiali utente"
        Me.rbtResUte.UseVisualStyleBackColor = True
        '
        'rbtResPred
        '
        Me.rbtResPred.AutoSize = True
        Me.rbtResPred.Checked = True
        Me.rbtResPred.Location = New System.Drawing.Point(37, 27)
        Me.rbtResPred.Name = "rbtResPred"
        Me.rbtResPred.Size = New System.Drawing.Size(112, 17)
        Me.rbtResPred.TabIndex = 35
        Me.rbtResPred.TabStop = True
        Me.rbtResPred.Tag = "1"
        Me.rbtResPred.Text = "Materiali predefiniti"
        Me.rbtResPred.UseVisualStyleBackColor = True
        '
        'pnlResUte
        '
        Me.pnlResUte.Controls.Add(Me.BtnMulti)
        Me.pnlResUte.Controls.Add(Me.btnElim)
        Me.pnlResUte.Controls.Add(Me.btnSalva)
        Me.pnlResUte.Controls.Add(Me.Label1)
        Me.pnlResUte.Controls.Add(Me.txtDescr)
        Me.pnlResUte.Controls.Add(Me.grdRigUte)
        Me.pnlResUte.Location = New System.Drawing.Point(6, 50)
        Me.pnlResUte.Name = "pnlResUte"
        Me.pnlResUte.Size = New System.Drawing.Size(462, 312)
        Me.pnlResUte.TabIndex = 38
        Me.pnlResUte.Visible = False
        '
        'BtnMulti
        '
        Me.BtnMulti.Location = New System.Drawing.Point(264, 268)
        Me.BtnMulti.Name = "BtnMulti"
        Me.BtnMulti.Size = New System.Drawing.Size(102, 40)
        Me.BtnMulti.TabIndex = 43
        Me.BtnMulti.Text = "Materiale resiliente multistrato"
        Me.BtnMulti.UseVisualStyleBackColor = True
        '
        'btnElim
        '
        Me.btnElim.Location = New System.Drawing.Point(372, 268)
        Me.btnElim.Name = "btnElim"
        Me.btnElim.Size = New System.Drawing.Size(80, 40)
        Me.btnElim.TabIndex = 42
        Me.btnElim.Text = "Elimina"
        Me.btnElim.UseVisualStyleBackColor = True
        '
        'btnSalva
        '
        Me.btnSalva.Location = New System.Drawing.Point(8, 268)
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Size = New System.Drawing.Size(80, 40)
        Me.btnSalva.TabIndex = 41
        Me.btnSalva.Text = "Salva"
        Me.btnSalva.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 231)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "Descrizione"
        '
        'txtDescr
        '
        Me.txtDescr.Location = New System.Drawing.Point(80, 228)
        Me.txtDescr.Multiline = True
        Me.txtDescr.Name = "txtDescr"
        Me.txtDescr.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescr.Size = New System.Drawing.Size(372, 32)
        Me.txtDescr.TabIndex = 35
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(27, 164)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 13)
        Me.Label2.TabIndex = 34
        Me.Label2.Text = "Rigidità dinamica"
        '
        'txtRigDin
        '
        Me.txtRigDin.Location = New System.Drawing.Point(58, 180)
        Me.txtRigDin.Name = "txtRigDin"
        Me.txtRigDin.Size = New System.Drawing.Size(50, 20)
        Me.txtRigDin.TabIndex = 30
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(114, 183)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 13)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "MN/m³"
        '
        'grdRigUte
        '
        Me.grdRigUte.AllowUserToAddRows = False
        Me.grdRigUte.AllowUserToDeleteRows = False
        Me.grdRigUte.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.grdRigUte.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdRigUte.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdRigUte.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
        Me.grdRigUte.Location = New System.Drawing.Point(8, 11)
        Me.grdRigUte.MultiSelect = False
        Me.grdRigUte.Name = "grdRigUte"
        Me.grdRigUte.ReadOnly = True
        Me.grdRigUte.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.grdRigUte.Size = New System.Drawing.Size(444, 204)
        Me.grdRigUte.TabIndex = 33
        Me.grdRigUte.Tag = "2"
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn1.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 300
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn2.HeaderText = "Rigidità dinamica [MN/m³]"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 60
        '
        'pnlResPred
        '
        Me.pnlResPred.Controls.Add(Me.grdRigPred)
        Me.pnlResPred.Location = New System.Drawing.Point(6, 50)
        Me.pnlResPred.Name = "pnlResPred"
        Me.pnlResPred.Size = New System.Drawing.Size(460, 313)
        Me.pnlResPred.TabIndex = 37
        '
        'grdRigPred
        '
        Me.grdRigPred.AllowUserToAddRows = False
        Me.grdRigPred.AllowUserToDeleteRows = False
        Me.grdRigPred.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.grdRigPred.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdRigPred.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdRigPred.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        Me.grdRigPred.Location = New System.Drawing.Point(8, 11)
        Me.grdRigPred.MultiSelect = False
        Me.grdRigPred.Name = "grdRigPred"
        Me.grdRigPred.ReadOnly = True
        Me.grdRigPred.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.grdRigPred.Size = New System.Drawing.Size(445, 297)
        Me.grdRigPred.TabIndex = 33
        Me.grdRigPred.Tag = "1"
        '
        'Column1
        '
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column1.HeaderText = "Descrizione"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 300
        '
        'Column2
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column2.HeaderText = "Rigidità dinamica [MN/m³]"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 60
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(126, 289)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(20, 13)
        Me.Label16.TabIndex = 34
        Me.Label16.Text = "dB"
        '
        'lblDeltaL
        '
        Me.lblDeltaL.BackColor = System.Drawing.SystemColors.Control
        Me.lblDeltaL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDeltaL.Location = New System.Drawing.Point(70, 286)
        Me.lblDeltaL.Name = "lblDeltaL"
        Me.lblDeltaL.Size = New System.Drawing.Size(50, 20)
        Me.lblDeltaL.TabIndex = 33
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(47, 288)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(21, 13)
        Me.Label18.TabIndex = 32
        Me.Label18.Text = "Lw"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label22.Location = New System.Drawing.Point(36, 286)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(16, 16)
        Me.Label22.TabIndex = 38
        Me.Label22.Text = "D"
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(109, 348)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(80, 40)
        Me.btnOk.TabIndex = 41
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnAnn
        '
        Me.btnAnn.Location = New System.Drawing.Point(11, 348)
        Me.btnAnn.Name = "btnAnn"
        Me.btnAnn.Size = New System.Drawing.Size(80, 40)
        Me.btnAnn.TabIndex = 40
        Me.btnAnn.Text = "Annulla"
        Me.btnAnn.UseVisualStyleBackColor = True
        '
        'FrmDeltaLw
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(687, 410)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnAnn)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.lblDeltaL)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.grpMassetto)
        Me.Controls.Add(Me.Label22)
        Me.Name = "FrmDeltaLw"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DLw"
        Me.grpMassetto.ResumeLayout(False)
        Me.grpMassetto.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.pnlResUte.ResumeLayout(False)
        Me.pnlResUte.PerformLayout()
        CType(Me.grdRigUte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlResPred.ResumeLayout(False)
        CType(Me.grdRigPred, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpMassetto As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtTipoMassSecco As System.Windows.Forms.RadioButton
    Friend WithEvents rbtTipoMassCls As System.Windows.Forms.RadioButton
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lblDeltaL As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents grdRigPred As System.Windows.Forms.DataGridView
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnAnn As System.Windows.Forms.Button
    Friend WithEvents pnlResPred As System.Windows.Forms.Panel
    Friend WithEvents rbtResUte As System.Windows.Forms.RadioButton
    Friend WithEvents rbtResPred As System.Windows.Forms.RadioButton
    Friend WithEvents pnlResUte As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtRigDin As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents grdRigUte As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDescr As System.Windows.Forms.TextBox
    Friend WithEvents btnElim As System.Windows.Forms.Button
    Friend WithEvents btnSalva As System.Windows.Forms.Button
    Friend WithEvents TxtMassaSup As System.Windows.Forms.TextBox
    Friend WithEvents BtnMulti As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
