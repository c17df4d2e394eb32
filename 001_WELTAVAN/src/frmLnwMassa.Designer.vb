<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLnwMassa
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLnwMassa))
        Me.lblLnw = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblMassa = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RbtFormBrosio = New System.Windows.Forms.RadioButton()
        Me.RbtFrmBiblio = New System.Windows.Forms.RadioButton()
        Me.RbtFormUni = New System.Windows.Forms.RadioButton()
        Me.btnAnn = New System.Windows.Forms.Button()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblLnw
        '
        Me.lblLnw.BackColor = System.Drawing.SystemColors.Control
        Me.lblLnw.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLnw.Location = New System.Drawing.Point(259, 33)
        Me.lblLnw.Name = "lblLnw"
        Me.lblLnw.Size = New System.Drawing.Size(50, 20)
        Me.lblLnw.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(199, 34)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Ln,eq,0,w"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(143, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "kg/m²"
        '
        'lblMassa
        '
        Me.lblMassa.BackColor = System.Drawing.SystemColors.Control
        Me.lblMassa.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMassa.Location = New System.Drawing.Point(83, 33)
        Me.lblMassa.Name = "lblMassa"
        Me.lblMassa.Size = New System.Drawing.Size(50, 20)
        Me.lblMassa.TabIndex = 13
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(17, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 26)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Massa " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "superficiale"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(314, 36)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(20, 13)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "dB"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RbtFormBrosio)
        Me.GroupBox1.Controls.Add(Me.RbtFrmBiblio)
        Me.GroupBox1.Controls.Add(Me.RbtFormUni)
        Me.GroupBox1.Location = New System.Drawing.Point(20, 83)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(197, 138)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Tipo di solaio"
        '
        'RbtFormBrosio
        '
        Me.RbtFormBrosio.AutoSize = True
        Me.RbtFormBrosio.Location = New System.Drawing.Point(15, 100)
        Me.RbtFormBrosio.Name = "RbtFormBrosio"
        Me.RbtFormBrosio.Size = New System.Drawing.Size(105, 17)
        Me.RbtFormBrosio.TabIndex = 2
        Me.RbtFormBrosio.TabStop = True
        Me.RbtFormBrosio.Tag = "3"
        Me.RbtFormBrosio.Text = "Formula di Brosio"
        Me.RbtFormBrosio.UseVisualStyleBackColor = True
        '
        'RbtFrmBiblio
        '
        Me.RbtFrmBiblio.AutoSize = True
        Me.RbtFrmBiblio.Location = New System.Drawing.Point(15, 60)
        Me.RbtFrmBiblio.Name = "RbtFrmBiblio"
        Me.RbtFrmBiblio.Size = New System.Drawing.Size(156, 30)
        Me.RbtFrmBiblio.TabIndex = 1
        Me.RbtFrmBiblio.TabStop = True
        Me.RbtFrmBiblio.Tag = "2"
        Me.RbtFrmBiblio.Text = "Solaio in laterocemento" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "rivestito con CLS alleggerito"
        Me.RbtFrmBiblio.UseVisualStyleBackColor = True
        '
        'RbtFormUni
        '
        Me.RbtFormUni.AutoSize = True
        Me.RbtFormUni.Location = New System.Drawing.Point(15, 33)
        Me.RbtFormUni.Name = "RbtFormUni"
        Me.RbtFormUni.Size = New System.Drawing.Size(107, 17)
        Me.RbtFormUni.TabIndex = 0
        Me.RbtFormUni.TabStop = True
        Me.RbtFormUni.Tag = "1"
        Me.RbtFormUni.Text = "Solaio omogeneo"
        Me.RbtFormUni.UseVisualStyleBackColor = True
        '
        'btnAnn
        '
        Me.btnAnn.Location = New System.Drawing.Point(234, 133)
        Me.btnAnn.Name = "btnAnn"
        Me.btnAnn.Size = New System.Drawing.Size(80, 40)
        Me.btnAnn.TabIndex = 16
        Me.btnAnn.Text = "Annulla"
        Me.btnAnn.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(234, 181)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(80, 40)
        Me.btnOk.TabIndex = 17
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'frmLnwMassa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(340, 233)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnAnn)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblLnw)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblMassa)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label7)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmLnwMassa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ln,eq,0,w"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

	End Sub
    Friend WithEvents lblLnw As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label1 As Label
	Friend WithEvents lblMassa As Label
	Friend WithEvents Label3 As Label
	Friend WithEvents Label7 As Label
    Friend WithEvents GroupBox1 As GroupBox
	Friend WithEvents RbtFrmBiblio As RadioButton
	Friend WithEvents RbtFormUni As RadioButton
    Friend WithEvents btnAnn As Button
    Friend WithEvents btnOk As Button
	Friend WithEvents RbtFormBrosio As RadioButton
End Class
