<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRwMassa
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
    'Non modificarla mai nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblRw = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.grpFormula = New System.Windows.Forms.GroupBox()
        Me.RbtForm12354 = New System.Windows.Forms.RadioButton()
        Me.rbtFormAltre = New System.Windows.Forms.RadioButton()
        Me.rbtFormUNI = New System.Windows.Forms.RadioButton()
        Me.grpUNI = New System.Windows.Forms.GroupBox()
        Me.chkUNI = New System.Windows.Forms.CheckBox()
        Me.rbtUNI150 = New System.Windows.Forms.RadioButton()
        Me.rbtUNI80 = New System.Windows.Forms.RadioButton()
        Me.grpAltre = New System.Windows.Forms.GroupBox()
        Me.rbtAltreSolai = New System.Windows.Forms.RadioButton()
        Me.rbtAltreGesso = New System.Windows.Forms.RadioButton()
        Me.rbtAltreDoppie = New System.Windows.Forms.RadioButton()
        Me.rbtAltreMono = New System.Windows.Forms.RadioButton()
        Me.grpMono = New System.Windows.Forms.GroupBox()
        Me.rbtMono8 = New System.Windows.Forms.RadioButton()
        Me.rbtMono9 = New System.Windows.Forms.RadioButton()
        Me.rbtMono7 = New System.Windows.Forms.RadioButton()
        Me.rbtMono6 = New System.Windows.Forms.RadioButton()
        Me.rbtMono5 = New System.Windows.Forms.RadioButton()
        Me.rbtMono4 = New System.Windows.Forms.RadioButton()
        Me.rbtMono3 = New System.Windows.Forms.RadioButton()
        Me.rbtMono2 = New System.Windows.Forms.RadioButton()
        Me.rbtMono1 = New System.Windows.Forms.RadioButton()
        Me.rbtMono0 = New System.Windows.Forms.RadioButton()
        Me.grpDoppie = New System.Windows.Forms.GroupBox()
        Me.pnlSpess = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtSpess = New System.Windows.Forms.TextBox()
        Me.rbtDoppie1 = New System.Windows.Forms.RadioButton()
        Me.rbtDoppie0 = New System.Windows.Forms.RadioButton()
        Me.rbtDoppie2 = New System.Windows.Forms.RadioButton()
        Me.grpGesso = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtE = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.picGesso = New System.Windows.Forms.PictureBox()
        Me.txtD = New System.Windows.Forms.TextBox()
        Me.rbtGessoDopp = New System.Windows.Forms.RadioButton()
        Me.rbtGessoSing = New System.Windows.Forms.RadioButton()
        Me.grpSolai = New System.Windows.Forms.GroupBox()
        Me.rbtSolai = New System.Windows.Forms.RadioButton()
        Me.grpRw = New System.Windows.Forms.GroupBox()
        Me.Grp12354 = New System.Windows.Forms.GroupBox()
        Me.RbtMonoD = New System.Windows.Forms.RadioButton()
        Me.RbtMonoI = New System.Windows.Forms.RadioButton()
        Me.RbtMonoGB = New System.Windows.Forms.RadioButton()
        Me.RbtMonoF = New System.Windows.Forms.RadioButton()
        Me.RbtMonoA = New System.Windows.Forms.RadioButton()
        Me.RbtMono12354 = New System.Windows.Forms.RadioButton()
        Me.btnAnn = New System.Windows.Forms.Button()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.TxtMassa = New System.Windows.Forms.TextBox()
        Me.grpFormula.SuspendLayout()
        Me.grpUNI.SuspendLayout()
        Me.grpAltre.SuspendLayout()
        Me.grpMono.SuspendLayout()
        Me.grpDoppie.SuspendLayout()
        Me.pnlSpess.SuspendLayout()
        Me.grpGesso.SuspendLayout()
        CType(Me.picGesso, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSolai.SuspendLayout()
        Me.grpRw.SuspendLayout()
        Me.Grp12354.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(351, 65)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(20, 13)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "dB"
        '
        'lblRw
        '
        Me.lblRw.BackColor = System.Drawing.SystemColors.Control
        Me.lblRw.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRw.Location = New System.Drawing.Point(291, 62)
        Me.lblRw.Name = "lblRw"
        Me.lblRw.Size = New System.Drawing.Size(50, 20)
        Me.lblRw.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(262, 63)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(23, 13)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Rw"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(194, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "kg/m²"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(24, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(107, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Massa superficiale m'"
        '
        'grpFormula
        '
        Me.grpFormula.Controls.Add(Me.RbtForm12354)
        Me.grpFormula.Controls.Add(Me.rbtFormAltre)
        Me.grpFormula.Controls.Add(Me.rbtFormUNI)
        Me.grpFormula.Location = New System.Drawing.Point(10, 30)
        Me.grpFormula.Name = "grpFormula"
        Me.grpFormula.Size = New System.Drawing.Size(229, 104)
        Me.grpFormula.TabIndex = 11
        Me.grpFormula.TabStop = False
        Me.grpFormula.Text = "Formula da utilizzare"
        '
        'RbtForm12354
        '
        Me.RbtForm12354.AutoSize = True
        Me.RbtForm12354.Location = New System.Drawing.Point(22, 22)
        Me.RbtForm12354.Name = "RbtForm12354"
        Me.RbtForm12354.Size = New System.Drawing.Size(198, 17)
        Me.RbtForm12354.TabIndex = 0
        Me.RbtForm12354.TabStop = True
        Me.RbtForm12354.Tag = "2"
        Me.RbtForm12354.Text = "Formule da UNI EN ISO 12354:2017"
        Me.RbtForm12354.UseVisualStyleBackColor = True
        '
        'rbtFormAltre
        '
        Me.rbtFormAltre.AutoSize = True
        Me.rbtFormAltre.Location = New System.Drawing.Point(22, 72)
        Me.rbtFormAltre.Name = "rbtFormAltre"
        Me.rbtFormAltre.Size = New System.Drawing.Size(83, 17)
        Me.rbtFormAltre.TabIndex = 1
        Me.rbtFormAltre.TabStop = True
        Me.rbtFormAltre.Tag = "1"
        Me.rbtFormAltre.Text = "Altre formule"
        Me.rbtFormAltre.UseVisualStyleBackColor = True
        '
        'rbtFormUNI
        '
        Me.rbtFormUNI.AutoSize = True
        Me.rbtFormUNI.Location = New System.Drawing.Point(22, 47)
        Me.rbtFormUNI.Name = "rbtFormUNI"
        Me.rbtFormUNI.Size = New System.Drawing.Size(150, 17)
        Me.rbtFormUNI.TabIndex = 2
        Me.rbtFormUNI.TabStop = True
        Me.rbtFormUNI.Tag = "0"
        Me.rbtFormUNI.Text = "Formule da UNI TR 11175"
        Me.rbtFormUNI.UseVisualStyleBackColor = True
        '
        'grpUNI
        '
        Me.grpUNI.Controls.Add(Me.chkUNI)
        Me.grpUNI.Controls.Add(Me.rbtUNI150)
        Me.grpUNI.Controls.Add(Me.rbtUNI80)
        Me.grpUNI.Location = New System.Drawing.Point(10, 151)
        Me.grpUNI.Name = "grpUNI"
        Me.grpUNI.Size = New System.Drawing.Size(377, 171)
        Me.grpUNI.TabIndex = 12
        Me.grpUNI.TabStop = False
        Me.grpUNI.Text = "Formule da UNI TR 11175"
        Me.grpUNI.Visible = False
        '
        'chkUNI
        '
        Me.chkUNI.AutoSize = True
        Me.chkUNI.Location = New System.Drawing.Point(50, 127)
        Me.chkUNI.Name = "chkUNI"
        Me.chkUNI.Size = New System.Drawing.Size(254, 17)
        Me.chkUNI.TabIndex = 2
        Me.chkUNI.Text = "Utilizza fattore cautelativo -2 dB (UNI TR 11175)"
        Me.chkUNI.UseVisualStyleBackColor = True
        '
        'rbtUNI150
        '
        Me.rbtUNI150.AutoSize = True
        Me.rbtUNI150.Location = New System.Drawing.Point(22, 91)
        Me.rbtUNI150.Name = "rbtUNI150"
        Me.rbtUNI150.Size = New System.Drawing.Size(264, 17)
        Me.rbtUNI150.TabIndex = 1
        Me.rbtUNI150.TabStop = True
        Me.rbtUNI150.Tag = "3"
        Me.rbtUNI150.Text = "Strutture di base monolitiche aventi m' > 150 kg/m²"
        Me.rbtUNI150.UseVisualStyleBackColor = True
        '
        'rbtUNI80
        '
        Me.rbtUNI80.AutoSize = True
        Me.rbtUNI80.Location = New System.Drawing.Point(22, 29)
        Me.rbtUNI80.Name = "rbtUNI80"
        Me.rbtUNI80.Size = New System.Drawing.Size(339, 43)
        Me.rbtUNI80.TabIndex = 0
        Me.rbtUNI80.TabStop = True
        Me.rbtUNI80.Tag = "1"
        Me.rbtUNI80.Text = "Partizioni orizzontali e verticali (singole e doppie) con m' >80 kg/m²." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Nel caso di " &
    "pareti doppie l'intercapedine deve essere priva di " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "riempimento e di spessore <= 5 " &
    "cm."
        Me.rbtUNI80.UseVisualStyleBackColor = True
        '
        'grpAltre
        '
        Me.grpAltre.Controls.Add(Me.rbtAltreSolai)
        Me.grpAltre.Controls.Add(Me.rbtAltreGesso)
        Me.grpAltre.Controls.Add(Me.rbtAltreDoppie)
        Me.grpAltre.Controls.Add(Me.rbtAltreMono)
        Me.grpAltre.Location = New System.Drawing.Point(10, 150)
        Me.grpAltre.Name = "grpAltre"
        Me.grpAltre.Size = New System.Drawing.Size(217, 171)
        Me.grpAltre.TabIndex = 13
        Me.grpAltre.TabStop = False
        Me.grpAltre.Text = "Altre formule"
        Me.grpAltre.Visible = False
        '
        'rbtAltreSolai
        '
        Me.rbtAltreSolai.AutoSize = True
        Me.rbtAltreSolai.Location = New System.Drawing.Point(22, 135)
        Me.rbtAltreSolai.Name = "rbtAltreSolai"
        Me.rbtAltreSolai.Size = New System.Drawing.Size(48, 17)
        Me.rbtAltreSolai.TabIndex = 3
        Me.rbtAltreSolai.TabStop = True
        Me.rbtAltreSolai.Tag = "3"
        Me.rbtAltreSolai.Text = "Solai"
        Me.rbtAltreSolai.UseVisualStyleBackColor = True
        '
        'rbtAltreGesso
        '
        Me.rbtAltreGesso.AutoSize = True
        Me.rbtAltreGesso.Location = New System.Drawing.Point(22, 104)
        Me.rbtAltreGesso.Name = "rbtAltreGesso"
        Me.rbtAltreGesso.Size = New System.Drawing.Size(91, 17)
        Me.rbtAltreGesso.TabIndex = 2
        Me.rbtAltreGesso.TabStop = True
        Me.rbtAltreGesso.Tag = "2"
        Me.rbtAltreGesso.Text = "Pareti in lastre"
        Me.rbtAltreGesso.UseVisualStyleBackColor = True
        '
        'rbtAltreDoppie
        '
        Me.rbtAltreDoppie.AutoSize = True
        Me.rbtAltreDoppie.Location = New System.Drawing.Point(22, 73)
        Me.rbtAltreDoppie.Name = "rbtAltreDoppie"
        Me.rbtAltreDoppie.Size = New System.Drawing.Size(87, 17)
        Me.rbtAltreDoppie.TabIndex = 1
        Me.rbtAltreDoppie.TabStop = True
        Me.rbtAltreDoppie.Tag = "1"
        Me.rbtAltreDoppie.Text = "Pareti doppie"
        Me.rbtAltreDoppie.UseVisualStyleBackColor = True
        '
        'rbtAltreMono
        '
        Me.rbtAltreMono.AutoSize = True
        Me.rbtAltreMono.Location = New System.Drawing.Point(22, 42)
        Me.rbtAltreMono.Name = "rbtAltreMono"
        Me.rbtAltreMono.Size = New System.Drawing.Size(107, 17)
        Me.rbtAltreMono.TabIndex = 0
        Me.rbtAltreMono.TabStop = True
        Me.rbtAltreMono.Tag = "0"
        Me.rbtAltreMono.Text = "Pareti monostrato"
        Me.rbtAltreMono.UseVisualStyleBackColor = True
        '
        'grpMono
        '
        Me.grpMono.Controls.Add(Me.rbtMono8)
        Me.grpMono.Controls.Add(Me.rbtMono9)
        Me.grpMono.Controls.Add(Me.rbtMono7)
        Me.grpMono.Controls.Add(Me.rbtMono6)
        Me.grpMono.Controls.Add(Me.rbtMono5)
        Me.grpMono.Controls.Add(Me.rbtMono4)
        Me.grpMono.Controls.Add(Me.rbtMono3)
        Me.grpMono.Controls.Add(Me.rbtMono2)
        Me.grpMono.Controls.Add(Me.rbtMono1)
        Me.grpMono.Controls.Add(Me.rbtMono0)
        Me.grpMono.Location = New System.Drawing.Point(403, 30)
        Me.grpMono.Name = "grpMono"
        Me.grpMono.Size = New System.Drawing.Size(355, 320)
        Me.grpMono.TabIndex = 13
        Me.grpMono.TabStop = False
        Me.grpMono.Text = "Pareti monostrato"
        Me.grpMono.Visible = False
        '
        'rbtMono8
        '
        Me.rbtMono8.AutoSize = True
        Me.rbtMono8.Location = New System.Drawing.Point(22, 256)
        Me.rbtMono8.Name = "rbtMono8"
        Me.rbtMono8.Size = New System.Drawing.Size(298, 17)
        Me.rbtMono8.TabIndex = 8
        Me.rbtMono8.TabStop = True
        Me.rbtMono8.Tag = "13"
        Me.rbtMono8.Text = "Pareti in calcestruzzo aerato autoclavato (m’ < 150 kg/m²)"
        Me.rbtMono8.UseVisualStyleBackColor = True
        '
        'rbtMono9
        '
        Me.rbtMono9.AutoSize = True
        Me.rbtMono9.Location = New System.Drawing.Point(22, 283)
        Me.rbtMono9.Name = "rbtMono9"
        Me.rbtMono9.Size = New System.Drawing.Size(304, 17)
        Me.rbtMono9.TabIndex = 10
        Me.rbtMono9.TabStop = True
        Me.rbtMono9.Tag = "17"
        Me.rbtMono9.Text = "Pareti in calcestruzzo aerato autoclavato (m’  ≥  150 kg/m²)"
        Me.rbtMono9.UseVisualStyleBackColor = True
        '
        'rbtMono7
        '
        Me.rbtMono7.AutoSize = True
        Me.rbtMono7.Location = New System.Drawing.Point(22, 216)
        Me.rbtMono7.Name = "rbtMono7"
        Me.rbtMono7.Size = New System.Drawing.Size(309, 30)
        Me.rbtMono7.TabIndex = 7
        Me.rbtMono7.TabStop = True
        Me.rbtMono7.Tag = "12"
        Me.rbtMono7.Text = "Laboratori italiani - pareti in blocchi di argilla espansa, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "intercapedine senza m" &
    "ateriale fibroso (115 < m' < 400 kg/m²)"
        Me.rbtMono7.UseVisualStyleBackColor = True
        '
        'rbtMono6
        '
        Me.rbtMono6.AutoSize = True
        Me.rbtMono6.Location = New System.Drawing.Point(22, 189)
        Me.rbtMono6.Name = "rbtMono6"
        Me.rbtMono6.Size = New System.Drawing.Size(292, 17)
        Me.rbtMono6.TabIndex = 6
        Me.rbtMono6.TabStop = True
        Me.rbtMono6.Tag = "11"
        Me.rbtMono6.Text = "Laboratori italiani - pareti in laterizio (80 < m' < 400 kg/m²)"
        Me.rbtMono6.UseVisualStyleBackColor = True
        '
        'rbtMono5
        '
        Me.rbtMono5.AutoSize = True
        Me.rbtMono5.Location = New System.Drawing.Point(22, 162)
        Me.rbtMono5.Name = "rbtMono5"
        Me.rbtMono5.Size = New System.Drawing.Size(319, 17)
        Me.rbtMono5.TabIndex = 5
        Me.rbtMono5.TabStop = True
        Me.rbtMono5.Tag = "10"
        Me.rbtMono5.Text = "Laboratori italiani - pareti in laterizio alleggerito (m' > 100 kg/m²)"
        Me.rbtMono5.UseVisualStyleBackColor = True
        '
        'rbtMono4
        '
        Me.rbtMono4.AutoSize = True
        Me.rbtMono4.Location = New System.Drawing.Point(22, 135)
        Me.rbtMono4.Name = "rbtMono4"
        Me.rbtMono4.Size = New System.Drawing.Size(171, 17)
        Me.rbtMono4.TabIndex = 4
        Me.rbtMono4.TabStop = True
        Me.rbtMono4.Tag = "9"
        Me.rbtMono4.Text = "Gran Bretagna (m' >100 kg/m²)"
        Me.rbtMono4.UseVisualStyleBackColor = True
        '
        'rbtMono3
        '
        Me.rbtMono3.AutoSize = True
        Me.rbtMono3.Location = New System.Drawing.Point(22, 108)
        Me.rbtMono3.Name = "rbtMono3"
        Me.rbtMono3.Size = New System.Drawing.Size(140, 17)
        Me.rbtMono3.TabIndex = 3
        Me.rbtMono3.TabStop = True
        Me.rbtMono3.Tag = "8"
        Me.rbtMono3.Text = "Francia (m' < 150 kg/m²)"
        Me.rbtMono3.UseVisualStyleBackColor = True
        '
        'rbtMono2
        '
        Me.rbtMono2.AutoSize = True
        Me.rbtMono2.Location = New System.Drawing.Point(22, 81)
        Me.rbtMono2.Name = "rbtMono2"
        Me.rbtMono2.Size = New System.Drawing.Size(140, 17)
        Me.rbtMono2.TabIndex = 2
        Me.rbtMono2.TabStop = True
        Me.rbtMono2.Tag = "7"
        Me.rbtMono2.Text = "Francia (m' > 150 kg/m²)"
        Me.rbtMono2.UseVisualStyleBackColor = True
        '
        'rbtMono1
        '
        Me.rbtMono1.AutoSize = True
        Me.rbtMono1.Location = New System.Drawing.Point(22, 54)
        Me.rbtMono1.Name = "rbtMono1"
        Me.rbtMono1.Size = New System.Drawing.Size(137, 17)
        Me.rbtMono1.TabIndex = 1
        Me.rbtMono1.TabStop = True
        Me.rbtMono1.Tag = "6"
        Me.rbtMono1.Text = "Austria (m' > 150 kg/m²)"
        Me.rbtMono1.UseVisualStyleBackColor = True
        '
        'rbtMono0
        '
        Me.rbtMono0.AutoSize = True
        Me.rbtMono0.Location = New System.Drawing.Point(22, 27)
        Me.rbtMono0.Name = "rbtMono0"
        Me.rbtMono0.Size = New System.Drawing.Size(150, 17)
        Me.rbtMono0.TabIndex = 0
        Me.rbtMono0.TabStop = True
        Me.rbtMono0.Tag = "5"
        Me.rbtMono0.Text = "Germania (m' > 150 kg/m²)"
        Me.rbtMono0.UseVisualStyleBackColor = True
        '
        'grpDoppie
        '
        Me.grpDoppie.Controls.Add(Me.pnlSpess)
        Me.grpDoppie.Controls.Add(Me.rbtDoppie1)
        Me.grpDoppie.Controls.Add(Me.rbtDoppie0)
        Me.grpDoppie.Controls.Add(Me.rbtDoppie2)
        Me.grpDoppie.Location = New System.Drawing.Point(403, 30)
        Me.grpDoppie.Name = "grpDoppie"
        Me.grpDoppie.Size = New System.Drawing.Size(355, 171)
        Me.grpDoppie.TabIndex = 14
        Me.grpDoppie.TabStop = False
        Me.grpDoppie.Text = "Pareti doppie"
        Me.grpDoppie.Visible = False
        '
        'pnlSpess
        '
        Me.pnlSpess.Controls.Add(Me.Label5)
        Me.pnlSpess.Controls.Add(Me.txtSpess)
        Me.pnlSpess.Location = New System.Drawing.Point(246, 116)
        Me.pnlSpess.Name = "pnlSpess"
        Me.pnlSpess.Size = New System.Drawing.Size(85, 36)
        Me.pnlSpess.TabIndex = 13
        Me.pnlSpess.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(60, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(21, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "cm"
        '
        'txtSpess
        '
        Me.txtSpess.Location = New System.Drawing.Point(4, 7)
        Me.txtSpess.Name = "txtSpess"
        Me.txtSpess.Size = New System.Drawing.Size(50, 20)
        Me.txtSpess.TabIndex = 11
        '
        'rbtDoppie1
        '
        Me.rbtDoppie1.AutoSize = True
        Me.rbtDoppie1.Location = New System.Drawing.Point(22, 75)
        Me.rbtDoppie1.Name = "rbtDoppie1"
        Me.rbtDoppie1.Size = New System.Drawing.Size(309, 30)
        Me.rbtDoppie1.TabIndex = 9
        Me.rbtDoppie1.TabStop = True
        Me.rbtDoppie1.Tag = "16"
        Me.rbtDoppie1.Text = "Laboratori italiani - pareti in blocchi di argilla espansa, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "intercapedine senza m" &
    "ateriale fibroso (115 < m' < 400 kg/m²)"
        Me.rbtDoppie1.UseVisualStyleBackColor = True
        '
        'rbtDoppie0
        '
        Me.rbtDoppie0.AutoSize = True
        Me.rbtDoppie0.Location = New System.Drawing.Point(22, 32)
        Me.rbtDoppie0.Name = "rbtDoppie0"
        Me.rbtDoppie0.Size = New System.Drawing.Size(293, 30)
        Me.rbtDoppie0.TabIndex = 8
        Me.rbtDoppie0.TabStop = True
        Me.rbtDoppie0.Tag = "15"
        Me.rbtDoppie0.Text = "Laboratori italiani - pareti in laterizio, intercapedine > 5 cm" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "con materiale fib" &
    "roso"
        Me.rbtDoppie0.UseVisualStyleBackColor = True
        '
        'rbtDoppie2
        '
        Me.rbtDoppie2.AutoSize = True
        Me.rbtDoppie2.Location = New System.Drawing.Point(22, 116)
        Me.rbtDoppie2.Name = "rbtDoppie2"
        Me.rbtDoppie2.Size = New System.Drawing.Size(183, 30)
        Me.rbtDoppie2.TabIndex = 0
        Me.rbtDoppie2.TabStop = True
        Me.rbtDoppie2.Tag = "14"
        Me.rbtDoppie2.Text = "Formula ricavata da bibliografia." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Inserire spessore materiale" &
    " fibroso"
        Me.rbtDoppie2.UseVisualStyleBackColor = True
        '
        'grpGesso
        '
        Me.grpGesso.Controls.Add(Me.Label9)
        Me.grpGesso.Controls.Add(Me.Label8)
        Me.grpGesso.Controls.Add(Me.Label4)
        Me.grpGesso.Controls.Add(Me.txtE)
        Me.grpGesso.Controls.Add(Me.Label2)
        Me.grpGesso.Controls.Add(Me.picGesso)
        Me.grpGesso.Controls.Add(Me.txtD)
        Me.grpGesso.Controls.Add(Me.rbtGessoDopp)
        Me.grpGesso.Controls.Add(Me.rbtGessoSing)
        Me.grpGesso.Location = New System.Drawing.Point(403, 30)
        Me.grpGesso.Name = "grpGesso"
        Me.grpGesso.Size = New System.Drawing.Size(355, 395)
        Me.grpGesso.TabIndex = 15
        Me.grpGesso.TabStop = False
        Me.grpGesso.Text = "Pareti in lastre"
        Me.grpGesso.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(43, 71)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 13)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "e"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(43, 39)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 13)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "d"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(118, 71)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(21, 13)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "cm"
        '
        'txtE
        '
        Me.txtE.Location = New System.Drawing.Point(62, 68)
        Me.txtE.Name = "txtE"
        Me.txtE.Size = New System.Drawing.Size(50, 20)
        Me.txtE.TabIndex = 15
        Me.txtE.Tag = "e"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(118, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(21, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "cm"
        '
        'picGesso
        '
        Me.picGesso.Image = My.Resources.Resources.gesso
        Me.picGesso.Location = New System.Drawing.Point(21, 98)
        Me.picGesso.Name = "picGesso"
        Me.picGesso.Size = New System.Drawing.Size(272, 291)
        Me.picGesso.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picGesso.TabIndex = 17
        Me.picGesso.TabStop = False
        Me.picGesso.Visible = False
        '
        'txtD
        '
        Me.txtD.Location = New System.Drawing.Point(62, 38)
        Me.txtD.Name = "txtD"
        Me.txtD.Size = New System.Drawing.Size(50, 20)
        Me.txtD.TabIndex = 13
        Me.txtD.Tag = "d"
        '
        'rbtGessoDopp
        '
        Me.rbtGessoDopp.AutoSize = True
        Me.rbtGessoDopp.Location = New System.Drawing.Point(190, 66)
        Me.rbtGessoDopp.Name = "rbtGessoDopp"
        Me.rbtGessoDopp.Size = New System.Drawing.Size(100, 17)
        Me.rbtGessoDopp.TabIndex = 1
        Me.rbtGessoDopp.TabStop = True
        Me.rbtGessoDopp.Tag = "19"
        Me.rbtGessoDopp.Text = "Struttura doppia"
        Me.rbtGessoDopp.UseVisualStyleBackColor = True
        '
        'rbtGessoSing
        '
        Me.rbtGessoSing.AutoSize = True
        Me.rbtGessoSing.Location = New System.Drawing.Point(190, 39)
        Me.rbtGessoSing.Name = "rbtGessoSing"
        Me.rbtGessoSing.Size = New System.Drawing.Size(101, 17)
        Me.rbtGessoSing.TabIndex = 0
        Me.rbtGessoSing.TabStop = True
        Me.rbtGessoSing.Tag = "18"
        Me.rbtGessoSing.Text = "Struttura singola"
        Me.rbtGessoSing.UseVisualStyleBackColor = True
        '
        'grpSolai
        '
        Me.grpSolai.Controls.Add(Me.rbtSolai)
        Me.grpSolai.Location = New System.Drawing.Point(403, 30)
        Me.grpSolai.Name = "grpSolai"
        Me.grpSolai.Size = New System.Drawing.Size(355, 81)
        Me.grpSolai.TabIndex = 16
        Me.grpSolai.TabStop = False
        Me.grpSolai.Text = "Solai"
        Me.grpSolai.Visible = False
        '
        'rbtSolai
        '
        Me.rbtSolai.AutoSize = True
        Me.rbtSolai.Location = New System.Drawing.Point(22, 34)
        Me.rbtSolai.Name = "rbtSolai"
        Me.rbtSolai.Size = New System.Drawing.Size(322, 17)
        Me.rbtSolai.TabIndex = 1
        Me.rbtSolai.TabStop = True
        Me.rbtSolai.Tag = "20"
        Me.rbtSolai.Text = "Laboratori italiani - solai in laterocemento (250 < m'< 500 kg/m²)"
        Me.rbtSolai.UseVisualStyleBackColor = True
        '
        'grpRw
        '
        Me.grpRw.Controls.Add(Me.grpFormula)
        Me.grpRw.Controls.Add(Me.Label7)
        Me.grpRw.Controls.Add(Me.lblRw)
        Me.grpRw.Controls.Add(Me.Label6)
        Me.grpRw.Controls.Add(Me.grpDoppie)
        Me.grpRw.Controls.Add(Me.grpAltre)
        Me.grpRw.Controls.Add(Me.grpGesso)
        Me.grpRw.Controls.Add(Me.Grp12354)
        Me.grpRw.Controls.Add(Me.grpUNI)
        Me.grpRw.Controls.Add(Me.grpMono)
        Me.grpRw.Controls.Add(Me.grpSolai)
        Me.grpRw.Location = New System.Drawing.Point(9, 71)
        Me.grpRw.Name = "grpRw"
        Me.grpRw.Size = New System.Drawing.Size(767, 438)
        Me.grpRw.TabIndex = 18
        Me.grpRw.TabStop = False
        Me.grpRw.Text = "Calcolo di Rw da massa"
        '
        'Grp12354
        '
        Me.Grp12354.Controls.Add(Me.RbtMonoD)
        Me.Grp12354.Controls.Add(Me.RbtMonoI)
        Me.Grp12354.Controls.Add(Me.RbtMonoGB)
        Me.Grp12354.Controls.Add(Me.RbtMonoF)
        Me.Grp12354.Controls.Add(Me.RbtMonoA)
        Me.Grp12354.Controls.Add(Me.RbtMono12354)
        Me.Grp12354.Location = New System.Drawing.Point(10, 151)
        Me.Grp12354.Name = "Grp12354"
        Me.Grp12354.Size = New System.Drawing.Size(377, 199)
        Me.Grp12354.TabIndex = 17
        Me.Grp12354.TabStop = False
        Me.Grp12354.Text = "Formule da UNI EN ISO 12354:2017"
        Me.Grp12354.Visible = False
        '
        'RbtMonoD
        '
        Me.RbtMonoD.AutoSize = True
        Me.RbtMonoD.Location = New System.Drawing.Point(22, 159)
        Me.RbtMonoD.Name = "RbtMonoD"
        Me.RbtMonoD.Size = New System.Drawing.Size(302, 17)
        Me.RbtMonoD.TabIndex = 5
        Me.RbtMonoD.TabStop = True
        Me.RbtMonoD.Tag = "23"
        Me.RbtMonoD.Text = "Pareti monostrato Germania (65 kg/m² <= m' <= 720 kg/m²)"
        Me.RbtMonoD.UseVisualStyleBackColor = True
        '
        'RbtMonoI
        '
        Me.RbtMonoI.AutoSize = True
        Me.RbtMonoI.Location = New System.Drawing.Point(22, 133)
        Me.RbtMonoI.Name = "RbtMonoI"
        Me.RbtMonoI.Size = New System.Drawing.Size(206, 17)
        Me.RbtMonoI.TabIndex = 4
        Me.RbtMonoI.TabStop = True
        Me.RbtMonoI.Tag = "1"
        Me.RbtMonoI.Text = "Pareti monostrato Italia (m' > 80 kg/m²)"
        Me.RbtMonoI.UseVisualStyleBackColor = True
        '
        'RbtMonoGB
        '
        Me.RbtMonoGB.AutoSize = True
        Me.RbtMonoGB.Location = New System.Drawing.Point(22, 107)
        Me.RbtMonoGB.Name = "RbtMonoGB"
        Me.RbtMonoGB.Size = New System.Drawing.Size(253, 17)
        Me.RbtMonoGB.TabIndex = 3
        Me.RbtMonoGB.TabStop = True
        Me.RbtMonoGB.Tag = "22"
        Me.RbtMonoGB.Text = "Pareti monostrato Gran Bretagna (m' > 50 kg/m²)"
        Me.RbtMonoGB.UseVisualStyleBackColor = True
        '
        'RbtMonoF
        '
        Me.RbtMonoF.AutoSize = True
        Me.RbtMonoF.Location = New System.Drawing.Point(22, 81)
        Me.RbtMonoF.Name = "RbtMonoF"
        Me.RbtMonoF.Size = New System.Drawing.Size(225, 17)
        Me.RbtMonoF.TabIndex = 2
        Me.RbtMonoF.TabStop = True
        Me.RbtMonoF.Tag = "7"
        Me.RbtMonoF.Text = "Pareti monostrato Francia (m' > 150 kg/m²)"
        Me.RbtMonoF.UseVisualStyleBackColor = True
        '
        'RbtMonoA
        '
        Me.RbtMonoA.AutoSize = True
        Me.RbtMonoA.Location = New System.Drawing.Point(22, 55)
        Me.RbtMonoA.Name = "RbtMonoA"
        Me.RbtMonoA.Size = New System.Drawing.Size(222, 17)
        Me.RbtMonoA.TabIndex = 1
        Me.RbtMonoA.TabStop = True
        Me.RbtMonoA.Tag = "21"
        Me.RbtMonoA.Text = "Pareti monostrato Austria (m' > 100 kg/m²)"
        Me.RbtMonoA.UseVisualStyleBackColor = True
        '
        'RbtMono12354
        '
        Me.RbtMono12354.AutoSize = True
        Me.RbtMono12354.Location = New System.Drawing.Point(22, 29)
        Me.RbtMono12354.Name = "RbtMono12354"
        Me.RbtMono12354.Size = New System.Drawing.Size(187, 17)
        Me.RbtMono12354.TabIndex = 0
        Me.RbtMono12354.TabStop = True
        Me.RbtMono12354.Tag = "3"
        Me.RbtMono12354.Text = "Pareti monostrato (m' > 150 kg/m²)"
        Me.RbtMono12354.UseVisualStyleBackColor = True
        '
        'btnAnn
        '
        Me.btnAnn.Location = New System.Drawing.Point(316, 16)
        Me.btnAnn.Name = "btnAnn"
        Me.btnAnn.Size = New System.Drawing.Size(80, 40)
        Me.btnAnn.TabIndex = 19
        Me.btnAnn.Text = "Annulla"
        Me.btnAnn.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(412, 16)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(80, 40)
        Me.btnOk.TabIndex = 20
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'TxtMassa
        '
        Me.TxtMassa.Location = New System.Drawing.Point(136, 25)
        Me.TxtMassa.Name = "TxtMassa"
        Me.TxtMassa.Size = New System.Drawing.Size(50, 20)
        Me.TxtMassa.TabIndex = 21
        '
        'FrmRwMassa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 521)
        Me.ControlBox = False
        Me.Controls.Add(Me.TxtMassa)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnAnn)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.grpRw)
        Me.Name = "FrmRwMassa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rw"
        Me.grpFormula.ResumeLayout(False)
        Me.grpFormula.PerformLayout()
        Me.grpUNI.ResumeLayout(False)
        Me.grpUNI.PerformLayout()
        Me.grpAltre.ResumeLayout(False)
        Me.grpAltre.PerformLayout()
        Me.grpMono.ResumeLayout(False)
        Me.grpMono.PerformLayout()
        Me.grpDoppie.ResumeLayout(False)
        Me.grpDoppie.PerformLayout()
        Me.pnlSpess.ResumeLayout(False)
        Me.pnlSpess.PerformLayout()
        Me.grpGesso.ResumeLayout(False)
        Me.grpGesso.PerformLayout()
        CType(Me.picGesso, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSolai.ResumeLayout(False)
        Me.grpSolai.PerformLayout()
        Me.grpRw.ResumeLayout(False)
        Me.grpRw.PerformLayout()
        Me.Grp12354.ResumeLayout(False)
        Me.Grp12354.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label7 As Label
    Friend WithEvents lblRw As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents grpFormula As GroupBox
    Friend WithEvents rbtFormAltre As RadioButton
    Friend WithEvents rbtFormUNI As RadioButton
    Friend WithEvents grpUNI As GroupBox
    Friend WithEvents rbtUNI150 As RadioButton
    Friend WithEvents rbtUNI80 As RadioButton
    Friend WithEvents grpAltre As GroupBox
    Friend WithEvents rbtAltreMono As RadioButton
    Friend WithEvents grpMono As GroupBox
    Friend WithEvents rbtMono1 As RadioButton
    Friend WithEvents rbtMono0 As RadioButton
    Friend WithEvents grpDoppie As GroupBox
    Friend WithEvents rbtDoppie2 As RadioButton
    Friend WithEvents grpGesso As GroupBox
    Friend WithEvents rbtGessoDopp As RadioButton
    Friend WithEvents rbtGessoSing As RadioButton
    Friend WithEvents grpSolai As GroupBox
    Friend WithEvents rbtSolai As RadioButton
    Friend WithEvents picGesso As PictureBox
    Friend WithEvents chkUNI As CheckBox
    Friend WithEvents rbtAltreSolai As RadioButton
    Friend WithEvents rbtAltreGesso As RadioButton
    Friend WithEvents rbtAltreDoppie As RadioButton
    Friend WithEvents rbtMono8 As RadioButton
    Friend WithEvents rbtMono7 As RadioButton
    Friend WithEvents rbtMono6 As RadioButton
    Friend WithEvents rbtMono5 As RadioButton
    Friend WithEvents rbtMono4 As RadioButton
    Friend WithEvents rbtMono3 As RadioButton
    Friend WithEvents rbtMono2 As RadioButton
    Friend WithEvents rbtMono9 As RadioButton
    Friend WithEvents rbtDoppie1 As RadioButton
    Friend WithEvents rbtDoppie0 As RadioButton
    Friend WithEvents Label5 As Label
    Friend WithEvents txtSpess As TextBox
    Friend WithEvents pnlSpess As Panel
    Friend WithEvents Label4 As Label
    Friend WithEvents txtE As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtD As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents grpRw As GroupBox
    Friend WithEvents btnAnn As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents RbtForm12354 As RadioButton
    Friend WithEvents Grp12354 As GroupBox
    Friend WithEvents RbtMonoA As RadioButton
    Friend WithEvents RbtMono12354 As RadioButton
    Friend WithEvents RbtMonoF As RadioButton
    Friend WithEvents RbtMonoD As RadioButton
    Friend WithEvents RbtMonoI As RadioButton
    Friend WithEvents RbtMonoGB As RadioButton
    Friend WithEvents TxtMassa As TextBox
End Class
