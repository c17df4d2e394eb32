<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmImpianto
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblL = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtDescr = New System.Windows.Forms.TextBox()
        Me.txtLi = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtMui = New System.Windows.Forms.TextBox()
        Me.btnIns = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Descrizione"
        '
        'lblL
        '
        Me.lblL.AutoSize = True
        Me.lblL.Location = New System.Drawing.Point(95, 113)
        Me.lblL.Name = "lblL"
        Me.lblL.Size = New System.Drawing.Size(35, 13)
        Me.lblL.TabIndex = 1
        Me.lblL.Text = "L Aeq"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(17, 161)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(124, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Numero di impianti uguali"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDescr
        '
        Me.txtDescr.Location = New System.Drawing.Point(12, 49)
        Me.txtDescr.Multiline = True
        Me.txtDescr.Name = "txtDescr"
        Me.txtDescr.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescr.Size = New System.Drawing.Size(400, 33)
        Me.txtDescr.TabIndex = 3
        '
        'txtLi
        '
        Me.txtLi.Location = New System.Drawing.Point(147, 110)
        Me.txtLi.Name = "txtLi"
        Me.txtLi.Size = New System.Drawing.Size(50, 20)
        Me.txtLi.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(203, 113)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(20, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "dB"
        '
        'txtMui
        '
        Me.txtMui.Location = New System.Drawing.Point(147, 158)
        Me.txtMui.Name = "txtMui"
        Me.txtMui.Size = New System.Drawing.Size(50, 20)
        Me.txtMui.TabIndex = 6
        Me.txtMui.Text = "1"
        '
        'btnIns
        '
        Me.btnIns.Location = New System.Drawing.Point(339, 146)
        Me.btnIns.Name = "btnIns"
        Me.btnIns.Size = New System.Drawing.Size(80, 40)
        Me.btnIns.TabIndex = 8
        Me.btnIns.Text = "OK"
        Me.btnIns.UseVisualStyleBackColor = True
        '
        'FrmImpianto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(441, 207)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnIns)
        Me.Controls.Add(Me.txtMui)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtLi)
        Me.Controls.Add(Me.txtDescr)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblL)
        Me.Controls.Add(Me.Label1)
        Me.Name = "FrmImpianto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Impianti a funzionamento continuo"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblL As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtDescr As System.Windows.Forms.TextBox
    Friend WithEvents txtLi As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtMui As System.Windows.Forms.TextBox
    Friend WithEvents btnIns As System.Windows.Forms.Button
End Class
