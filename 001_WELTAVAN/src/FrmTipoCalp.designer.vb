<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTipoCalp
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
        Me.RbtTipoCalp0 = New System.Windows.Forms.RadioButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.RbtTipoCalp1 = New System.Windows.Forms.RadioButton()
        Me.BtnOK = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RbtTipoCalp0
        '
        Me.RbtTipoCalp0.AutoSize = True
        Me.RbtTipoCalp0.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RbtTipoCalp0.Location = New System.Drawing.Point(27, 35)
        Me.RbtTipoCalp0.Name = "RbtTipoCalp0"
        Me.RbtTipoCalp0.Size = New System.Drawing.Size(122, 17)
        Me.RbtTipoCalp0.TabIndex = 0
        Me.RbtTipoCalp0.TabStop = True
        Me.RbtTipoCalp0.Tag = "0"
        Me.RbtTipoCalp0.Text = "Ambienti sovrapposti"
        Me.RbtTipoCalp0.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.neutraGirata
        Me.PictureBox1.Location = New System.Drawing.Point(27, 67)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(196, 200)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.neutraDritta
        Me.PictureBox2.Location = New System.Drawing.Point(263, 67)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(200, 200)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 3
        Me.PictureBox2.TabStop = False
        '
        'RbtTipoCalp1
        '
        Me.RbtTipoCalp1.AutoSize = True
        Me.RbtTipoCalp1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RbtTipoCalp1.Location = New System.Drawing.Point(263, 35)
        Me.RbtTipoCalp1.Name = "RbtTipoCalp1"
        Me.RbtTipoCalp1.Size = New System.Drawing.Size(111, 17)
        Me.RbtTipoCalp1.TabIndex = 2
        Me.RbtTipoCalp1.TabStop = True
        Me.RbtTipoCalp1.Tag = "1"
        Me.RbtTipoCalp1.Text = "Ambienti affiancati"
        Me.RbtTipoCalp1.UseVisualStyleBackColor = True
        '
        'BtnOK
        '
        Me.BtnOK.Location = New System.Drawing.Point(205, 291)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(80, 40)
        Me.BtnOK.TabIndex = 4
        Me.BtnOK.Text = "OK"
        Me.BtnOK.UseVisualStyleBackColor = True
        '
        'FrmTipoCalp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(490, 349)
        Me.Controls.Add(Me.BtnOK)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.RbtTipoCalp1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.RbtTipoCalp0)
        Me.Name = "FrmTipoCalp"
        Me.Tag = "0"
        Me.Text = "Posizione degli ambienti"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RbtTipoCalp0 As RadioButton
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents RbtTipoCalp1 As RadioButton
    Friend WithEvents BtnOK As Button
End Class
