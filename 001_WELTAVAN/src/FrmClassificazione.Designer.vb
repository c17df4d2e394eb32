<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmClassificazione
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
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmClassificazione))
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblClasse = New System.Windows.Forms.Label()
        Me.lblUI = New System.Windows.Forms.Label()
        Me.grdClasse = New System.Windows.Forms.DataGridView()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblAvv = New System.Windows.Forms.Label()
        CType(Me.grdClasse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(647, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 30)
        Me.Label4.TabIndex = 31
        Me.Label4.Text = "CLASSE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "GLOBALE"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblClasse
        '
        Me.lblClasse.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblClasse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClasse.Location = New System.Drawing.Point(642, 75)
        Me.lblClasse.Name = "lblClasse"
        Me.lblClasse.Size = New System.Drawing.Size(80, 30)
        Me.lblClasse.TabIndex = 32
        Me.lblClasse.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUI
        '
        Me.lblUI.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUI.Location = New System.Drawing.Point(487, 26)
        Me.lblUI.Name = "lblUI"
        Me.lblUI.Size = New System.Drawing.Size(140, 20)
        Me.lblUI.TabIndex = 40
        Me.lblUI.Text = "Tra ambienti della stessa UI"
        Me.lblUI.Visible = False
        '
        'grdClasse
        '
        Me.grdClasse.AllowUserToAddRows = False
        Me.grdClasse.AllowUserToDeleteRows = False
        Me.grdClasse.AllowUserToResizeColumns = False
        Me.grdClasse.AllowUserToResizeRows = False
        Me.grdClasse.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdClasse.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.grdClasse.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdClasse.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column4, Me.Column3, Me.Column5, Me.Column6, Me.Column7, Me.Column9, Me.Column10})
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdClasse.DefaultCellStyle = DataGridViewCellStyle10
        Me.grdClasse.Location = New System.Drawing.Point(30, 43)
        Me.grdClasse.Name = "grdClasse"
        Me.grdClasse.ReadOnly = True
        Me.grdClasse.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.grdClasse.Size = New System.Drawing.Size(597, 88)
        Me.grdClasse.TabIndex = 27
        '
        'Column4
        '
        Me.Column4.HeaderText = "D2m,nT,w"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column4.Width = 70
        '
        'Column3
        '
        Me.Column3.HeaderText = "R'w"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column3.Width = 70
        '
        'Column5
        '
        Me.Column5.HeaderText = "L'nw"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column5.Width = 70
        '
        'Column6
        '
        Me.Column6.HeaderText = "Lic"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column6.Width = 70
        '
        'Column7
        '
        Me.Column7.HeaderText = "Lid"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column7.Width = 70
        '
        'Column9
        '
        Me.Column9.HeaderText = "Dn,Tw"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Visible = False
        Me.Column9.Width = 70
        '
        'Column10
        '
        Me.Column10.HeaderText = "L'nw"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Visible = False
        Me.Column10.Width = 70
        '
        'lblAvv
        '
        Me.lblAvv.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAvv.Location = New System.Drawing.Point(746, 44)
        Me.lblAvv.Name = "lblAvv"
        Me.lblAvv.Size = New System.Drawing.Size(285, 120)
        Me.lblAvv.TabIndex = 62
        Me.lblAvv.Text = resources.GetString("lblAvv.Text")
        Me.lblAvv.Visible = False
        '
        'FrmClass
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1121, 732)
        Me.ControlBox = False
        Me.Controls.Add(Me.grdClasse)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblClasse)
        Me.Controls.Add(Me.lblAvv)
        Me.Controls.Add(Me.lblUI)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmClass"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Classificazione acustica"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdClasse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As Label
    Friend WithEvents lblClasse As Label
    Friend WithEvents lblUI As Label
    Friend WithEvents grdClasse As DataGridView
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents Column9 As DataGridViewTextBoxColumn
    Friend WithEvents Column10 As DataGridViewTextBoxColumn
    Friend WithEvents lblAvv As Label

End Class
