<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSplashEcho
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSplashEcho))
        Me.btnAcc = New System.Windows.Forms.Button()
        Me.lblVers = New System.Windows.Forms.Label()
        Me.BtnRifiuto = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnAcc
        '
        Me.btnAcc.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnAcc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAcc.ForeColor = System.Drawing.Color.Black
        Me.btnAcc.Location = New System.Drawing.Point(398, 310)
        Me.btnAcc.Name = "btnAcc"
        Me.btnAcc.Size = New System.Drawing.Size(100, 30)
        Me.btnAcc.TabIndex = 0
        Me.btnAcc.Text = "Accetto"
        Me.btnAcc.UseVisualStyleBackColor = False
        '
        'lblVers
        '
        Me.lblVers.AutoSize = True
        Me.lblVers.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.lblVers.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVers.ForeColor = System.Drawing.Color.White
        Me.lblVers.Location = New System.Drawing.Point(12, 99)
        Me.lblVers.Name = "lblVers"
        Me.lblVers.Size = New System.Drawing.Size(168, 15)
        Me.lblVers.TabIndex = 2
        Me.lblVers.Text = "Release 7.0 - Edizione marzo 2018  "
        Me.lblVers.Visible = False
        '
        'BtnRifiuto
        '
        Me.BtnRifiuto.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.BtnRifiuto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRifiuto.ForeColor = System.Drawing.Color.Black
        Me.BtnRifiuto.Location = New System.Drawing.Point(533, 310)
        Me.BtnRifiuto.Name = "BtnRifiuto"
        Me.BtnRifiuto.Size = New System.Drawing.Size(100, 30)
        Me.BtnRifiuto.TabIndex = 40
        Me.BtnRifiuto.Text = "Non accetto"
        Me.BtnRifiuto.UseVisualStyleBackColor = False
        '
        'FrmSplashEcho
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackgroundImage = My.Resources.Resources.weltavan
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(785, 349)
        Me.ControlBox = False
        Me.Controls.Add(Me.BtnRifiuto)
        Me.Controls.Add(Me.lblVers)
        Me.Controls.Add(Me.btnAcc)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmSplashEcho"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAcc As System.Windows.Forms.Button
    Friend WithEvents lblVers As System.Windows.Forms.Label
    Friend WithEvents BtnRifiuto As System.Windows.Forms.Button
End Class
