<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRap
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.BtnNuovo = New System.Windows.Forms.Button()
        Me.BtnAgg = New System.Windows.Forms.Button()
        Me.GrdRap = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.lblWarn = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LblRap = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LblDpcm = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LblClasse = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PnlClasse = New System.Windows.Forms.Panel()
        Me.PnlDPCM = New System.Windows.Forms.Panel()
        CType(Me.GrdRap, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlClasse.SuspendLayout()
        Me.PnlDPCM.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnNuovo
        '
        Me.BtnNuovo.Location = New System.Drawing.Point(25, 22)
        Me.BtnNuovo.Name = "BtnNuovo"
        Me.BtnNuovo.Size = New System.Drawing.Size(80, 40)
        Me.BtnNuovo.TabIndex = 47
        Me.BtnNuovo.Tag = "1"
        Me.BtnNuovo.Text = "Aggiungi nuovo"
        Me.BtnNuovo.UseVisualStyleBackColor = True
        '
        'BtnAgg
        '
        Me.BtnAgg.Location = New System.Drawing.Point(125, 22)
        Me.BtnAgg.Name = "BtnAgg"
        Me.BtnAgg.Size = New System.Drawing.Size(80, 40)
        Me.BtnAgg.TabIndex = 44
        Me.BtnAgg.Tag = "1"
        Me.BtnAgg.Text = "Aggiungi da archivio"
        Me.BtnAgg.UseVisualStyleBackColor = True
        '
        'GrdRap
        '
        Me.GrdRap.AllowUserToAddRows = False
        Me.GrdRap.AllowUserToDeleteRows = False
        Me.GrdRap.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GrdRap.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.GrdRap.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GrdRap.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdRap.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.Column11, Me.DataGridViewTextBoxColumn3, Me.Column1, Me.Column2, Me.Column3, Me.Column4})
        Me.GrdRap.Location = New System.Drawing.Point(25, 90)
        Me.GrdRap.Name = "GrdRap"
        Me.GrdRap.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.GrdRap.Size = New System.Drawing.Size(1050, 393)
        Me.GrdRap.TabIndex = 43
        Me.GrdRap.Tag = "1"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn1.HeaderText = "Facciate"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 260
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Nr prove"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'Column11
        '
        Me.Column11.HeaderText = "Nr elem.UI"
        Me.Column11.Name = "Column11"
        Me.Column11.Width = 80
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn3.HeaderText = "D2mnTw"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 80
        '
        'Column1
        '
        Me.Column1.HeaderText = ""
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 80
        '
        'Column2
        '
        Me.Column2.HeaderText = ""
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 80
        '
        'Column3
        '
        Me.Column3.HeaderText = ""
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 80
        '
        'Column4
        '
        Me.Column4.HeaderText = "Salva nell'archivio locale"
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 80
        '
        'lblWarn
        '
        Me.lblWarn.AutoSize = True
        Me.lblWarn.BackColor = System.Drawing.Color.Transparent
        Me.lblWarn.ForeColor = System.Drawing.Color.Red
        Me.lblWarn.Location = New System.Drawing.Point(463, 74)
        Me.lblWarn.Name = "lblWarn"
        Me.lblWarn.Size = New System.Drawing.Size(96, 13)
        Me.lblWarn.TabIndex = 67
        Me.lblWarn.Text = "*Inserire i valori utili"
        Me.lblWarn.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 13)
        Me.Label1.TabIndex = 68
        Me.Label1.Text = "Indice"
        '
        'LblRap
        '
        Me.LblRap.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblRap.Location = New System.Drawing.Point(45, 16)
        Me.LblRap.Name = "LblRap"
        Me.LblRap.Size = New System.Drawing.Size(50, 22)
        Me.LblRap.TabIndex = 69
        Me.LblRap.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(113, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(20, 13)
        Me.Label3.TabIndex = 70
        Me.Label3.Text = "dB"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(252, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(20, 13)
        Me.Label2.TabIndex = 73
        Me.Label2.Text = "dB"
        '
        'LblDpcm
        '
        Me.LblDpcm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDpcm.Location = New System.Drawing.Point(196, 10)
        Me.LblDpcm.Name = "LblDpcm"
        Me.LblDpcm.Size = New System.Drawing.Size(50, 22)
        Me.LblDpcm.TabIndex = 72
        Me.LblDpcm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(4, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(186, 13)
        Me.Label5.TabIndex = 71
        Me.Label5.Text = "Valore limite secondo DPCM 5-122-97"
        '
        'LblClasse
        '
        Me.LblClasse.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblClasse.Location = New System.Drawing.Point(207, 16)
        Me.LblClasse.Name = "LblClasse"
        Me.LblClasse.Size = New System.Drawing.Size(50, 22)
        Me.LblClasse.TabIndex = 75
        Me.LblClasse.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(164, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(38, 13)
        Me.Label8.TabIndex = 74
        Me.Label8.Text = "Classe"
        '
        'PnlClasse
        '
        Me.PnlClasse.Controls.Add(Me.LblClasse)
        Me.PnlClasse.Controls.Add(Me.Label8)
        Me.PnlClasse.Controls.Add(Me.Label3)
        Me.PnlClasse.Controls.Add(Me.LblRap)
        Me.PnlClasse.Controls.Add(Me.Label1)
        Me.PnlClasse.Location = New System.Drawing.Point(557, 15)
        Me.PnlClasse.Name = "PnlClasse"
        Me.PnlClasse.Size = New System.Drawing.Size(280, 46)
        Me.PnlClasse.TabIndex = 76
        '
        'PnlDPCM
        '
        Me.PnlDPCM.Controls.Add(Me.Label2)
        Me.PnlDPCM.Controls.Add(Me.LblDpcm)
        Me.PnlDPCM.Controls.Add(Me.Label5)
        Me.PnlDPCM.Location = New System.Drawing.Point(244, 21)
        Me.PnlDPCM.Name = "PnlDPCM"
        Me.PnlDPCM.Size = New System.Drawing.Size(282, 40)
        Me.PnlDPCM.TabIndex = 77
        '
        'FrmRap
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1087, 495)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlDPCM)
        Me.Controls.Add(Me.PnlClasse)
        Me.Controls.Add(Me.BtnNuovo)
        Me.Controls.Add(Me.lblWarn)
        Me.Controls.Add(Me.BtnAgg)
        Me.Controls.Add(Me.GrdRap)
        Me.Name = "FrmRap"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Requisiti acustici passivi"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.GrdRap, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlClasse.ResumeLayout(False)
        Me.PnlClasse.PerformLayout()
        Me.PnlDPCM.ResumeLayout(False)
        Me.PnlDPCM.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BtnNuovo As Button
    Friend WithEvents BtnAgg As Button
    Friend WithEvents GrdRap As DataGridView
    Friend WithEvents lblWarn As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents LblRap As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents LblDpcm As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents LblClasse As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents PnlClasse As Panel
    Friend WithEvents PnlDPCM As Panel
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents Column11 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents Column2 As DataGridViewButtonColumn
    Friend WithEvents Column3 As DataGridViewButtonColumn
    Friend WithEvents Column4 As DataGridViewButtonColumn
End Class
