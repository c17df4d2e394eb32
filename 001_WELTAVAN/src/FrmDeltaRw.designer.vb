<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDeltaRw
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TxtMsAdd = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.RbtDeltaRwLab = New System.Windows.Forms.RadioButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.RbtDeltaRwCalc = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RbtTipoDeltaRw2 = New System.Windows.Forms.RadioButton()
        Me.RbtTipoDeltaRw1 = New System.Windows.Forms.RadioButton()
        Me.lblF0 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.pnlRigDin = New System.Windows.Forms.Panel()
        Me.txtRigDin = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.pnlSpessCav = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtSpessCav = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GrpCalc = New System.Windows.Forms.GroupBox()
        Me.RbtTipoDeltaRwEst = New System.Windows.Forms.RadioButton()
        Me.RbtTipoDeltaRwInt = New System.Windows.Forms.RadioButton()
        Me.PnlEst = New System.Windows.Forms.Panel()
        Me.GrpIso = New System.Windows.Forms.GroupBox()
        Me.RbtTipoIsoPS = New System.Windows.Forms.RadioButton()
        Me.RbtTipoIsoLM = New System.Windows.Forms.RadioButton()
        Me.PnlCapp = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TxtS0 = New System.Windows.Forms.TextBox()
        Me.ChkAncor = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LblX = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.LblA = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TxtDeltaRwLab = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnArch = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtRw = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtMs = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblDeltaRw = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.PnlLab = New System.Windows.Forms.Panel()
        Me.PnlRef = New System.Windows.Forms.Panel()
        Me.LblDeltaRwRef = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.ChkCorr = New System.Windows.Forms.CheckBox()
        Me.PnlAX = New System.Windows.Forms.Panel()
        Me.BtnAnnulla = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.pnlRigDin.SuspendLayout()
        Me.pnlSpessCav.SuspendLayout()
        Me.GrpCalc.SuspendLayout()
        Me.PnlEst.SuspendLayout()
        Me.GrpIso.SuspendLayout()
        Me.PnlCapp.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.PnlLab.SuspendLayout()
        Me.PnlRef.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.PnlAX.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TxtMsAdd)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.RbtDeltaRwLab)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.RbtDeltaRwCalc)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.GrpCalc)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 99)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(568, 253)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Strato addizionale"
        '
        'TxtMsAdd
        '
        Me.TxtMsAdd.Location = New System.Drawing.Point(127, 33)
        Me.TxtMsAdd.Name = "TxtMsAdd"
        Me.TxtMsAdd.Size = New System.Drawing.Size(50, 20)
        Me.TxtMsAdd.TabIndex = 101
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label17.Location = New System.Drawing.Point(440, 31)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(19, 20)
        Me.Label17.TabIndex = 99
        Me.Label17.Text = "D"
        '
        'RbtDeltaRwLab
        '
        Me.RbtDeltaRwLab.AutoSize = True
        Me.RbtDeltaRwLab.Location = New System.Drawing.Point(427, 34)
        Me.RbtDeltaRwLab.Name = "RbtDeltaRwLab"
        Me.RbtDeltaRwLab.Size = New System.Drawing.Size(120, 17)
        Me.RbtDeltaRwLab.TabIndex = 97
        Me.RbtDeltaRwLab.Tag = "1"
        Me.RbtDeltaRwLab.Text = "    Rw da laboratorio"
        Me.RbtDeltaRwLab.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label7.Location = New System.Drawing.Point(306, 31)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(19, 20)
        Me.Label7.TabIndex = 98
        Me.Label7.Text = "D"
        '
        'RbtDeltaRwCalc
        '
        Me.RbtDeltaRwCalc.AutoSize = True
        Me.RbtDeltaRwCalc.Checked = True
        Me.RbtDeltaRwCalc.Location = New System.Drawing.Point(292, 34)
        Me.RbtDeltaRwCalc.Name = "RbtDeltaRwCalc"
        Me.RbtDeltaRwCalc.Size = New System.Drawing.Size(102, 17)
        Me.RbtDeltaRwCalc.TabIndex = 0
        Me.RbtDeltaRwCalc.TabStop = True
        Me.RbtDeltaRwCalc.Tag = "0"
        Me.RbtDeltaRwCalc.Text = "     Rw calcolato"
        Me.RbtDeltaRwCalc.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RbtTipoDeltaRw2)
        Me.GroupBox3.Controls.Add(Me.RbtTipoDeltaRw1)
        Me.GroupBox3.Controls.Add(Me.lblF0)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.pnlRigDin)
        Me.GroupBox3.Controls.Add(Me.pnlSpessCav)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 60)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(253, 182)
        Me.GroupBox3.TabIndex = 69
        Me.GroupBox3.TabStop = False
        '
        'RbtTipoDeltaRw2
        '
        Me.RbtTipoDeltaRw2.AutoSize = True
        Me.RbtTipoDeltaRw2.Location = New System.Drawing.Point(12, 42)
        Me.RbtTipoDeltaRw2.Name = "RbtTipoDeltaRw2"
        Me.RbtTipoDeltaRw2.Size = New System.Drawing.Size(188, 17)
        Me.RbtTipoDeltaRw2.TabIndex = 70
        Me.RbtTipoDeltaRw2.Tag = "2"
        Me.RbtTipoDeltaRw2.Text = "Elemento con struttura di sostegno"
        Me.RbtTipoDeltaRw2.UseVisualStyleBackColor = True
        '
        'RbtTipoDeltaRw1
        '
        Me.RbtTipoDeltaRw1.AutoSize = True
        Me.RbtTipoDeltaRw1.Location = New System.Drawing.Point(12, 19)
        Me.RbtTipoDeltaRw1.Name = "RbtTipoDeltaRw1"
        Me.RbtTipoDeltaRw1.Size = New System.Drawing.Size(126, 17)
        Me.RbtTipoDeltaRw1.TabIndex = 69
        Me.RbtTipoDeltaRw1.Tag = "1"
        Me.RbtTipoDeltaRw1.Text = "Elemento in adesione"
        Me.RbtTipoDeltaRw1.UseVisualStyleBackColor = True
        '
        'lblF0
        '
        Me.lblF0.BackColor = System.Drawing.SystemColors.Control
        Me.lblF0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblF0.Location = New System.Drawing.Point(121, 142)
        Me.lblF0.Name = "lblF0"
        Me.lblF0.Size = New System.Drawing.Size(50, 20)
        Me.lblF0.TabIndex = 67
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(49, 136)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(68, 26)
        Me.Label20.TabIndex = 68
        Me.Label20.Text = "Frequenza di" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "risonanza"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(90, 144)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(0, 13)
        Me.Label19.TabIndex = 65
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(177, 144)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(20, 13)
        Me.Label12.TabIndex = 66
        Me.Label12.Text = "Hz"
        '
        'pnlRigDin
        '
        Me.pnlRigDin.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnlRigDin.Controls.Add(Me.txtRigDin)
        Me.pnlRigDin.Controls.Add(Me.Label13)
        Me.pnlRigDin.Controls.Add(Me.Label14)
        Me.pnlRigDin.Location = New System.Drawing.Point(10, 73)
        Me.pnlRigDin.Name = "pnlRigDin"
        Me.pnlRigDin.Size = New System.Drawing.Size(217, 44)
        Me.pnlRigDin.TabIndex = 10
        Me.pnlRigDin.Visible = False
        '
        'txtRigDin
        '
        Me.txtRigDin.Location = New System.Drawing.Point(111, 14)
        Me.txtRigDin.Name = "txtRigDin"
        Me.txtRigDin.Size = New System.Drawing.Size(50, 20)
        Me.txtRigDin.TabIndex = 5
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(167, 17)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 13)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "MN/m³"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(-1, 11)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(110, 26)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Rigidità dinamica" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "del materiale resiliente"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlSpessCav
        '
        Me.pnlSpessCav.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnlSpessCav.Controls.Add(Me.Label15)
        Me.pnlSpessCav.Controls.Add(Me.Label16)
        Me.pnlSpessCav.Controls.Add(Me.txtSpessCav)
        Me.pnlSpessCav.Location = New System.Drawing.Point(50, 80)
        Me.pnlSpessCav.Name = "pnlSpessCav"
        Me.pnlSpessCav.Size = New System.Drawing.Size(167, 49)
        Me.pnlSpessCav.TabIndex = 11
        Me.pnlSpessCav.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(127, 10)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(21, 13)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "cm"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(4, 3)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(61, 26)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Spessore" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "della cavità" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSpessCav
        '
        Me.txtSpessCav.Location = New System.Drawing.Point(71, 7)
        Me.txtSpessCav.Name = "txtSpessCav"
        Me.txtSpessCav.Size = New System.Drawing.Size(50, 20)
        Me.txtSpessCav.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(183, 36)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "kg/m²"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(27, 36)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(94, 13)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Massa superficiale"
        '
        'GrpCalc
        '
        Me.GrpCalc.Controls.Add(Me.PnlEst)
        Me.GrpCalc.Controls.Add(Me.RbtTipoDeltaRwInt)
        Me.GrpCalc.Controls.Add(Me.RbtTipoDeltaRwEst)
        Me.GrpCalc.Location = New System.Drawing.Point(269, 60)
        Me.GrpCalc.Name = "GrpCalc"
        Me.GrpCalc.Size = New System.Drawing.Size(287, 182)
        Me.GrpCalc.TabIndex = 100
        Me.GrpCalc.TabStop = False
        '
        'RbtTipoDeltaRwEst
        '
        Me.RbtTipoDeltaRwEst.AutoSize = True
        Me.RbtTipoDeltaRwEst.Location = New System.Drawing.Point(158, 19)
        Me.RbtTipoDeltaRwEst.Name = "RbtTipoDeltaRwEst"
        Me.RbtTipoDeltaRwEst.Size = New System.Drawing.Size(107, 17)
        Me.RbtTipoDeltaRwEst.TabIndex = 72
        Me.RbtTipoDeltaRwEst.TabStop = True
        Me.RbtTipoDeltaRwEst.Tag = "10"
        Me.RbtTipoDeltaRwEst.Text = "Elemento esterno"
        Me.RbtTipoDeltaRwEst.UseVisualStyleBackColor = True
        '
        'RbtTipoDeltaRwInt
        '
        Me.RbtTipoDeltaRwInt.AutoSize = True
        Me.RbtTipoDeltaRwInt.Location = New System.Drawing.Point(23, 19)
        Me.RbtTipoDeltaRwInt.Name = "RbtTipoDeltaRwInt"
        Me.RbtTipoDeltaRwInt.Size = New System.Drawing.Size(104, 17)
        Me.RbtTipoDeltaRwInt.TabIndex = 71
        Me.RbtTipoDeltaRwInt.TabStop = True
        Me.RbtTipoDeltaRwInt.Tag = "0"
        Me.RbtTipoDeltaRwInt.Text = "Elemento interno"
        Me.RbtTipoDeltaRwInt.UseVisualStyleBackColor = True
        '
        'PnlEst
        '
        Me.PnlEst.Controls.Add(Me.GrpIso)
        Me.PnlEst.Controls.Add(Me.PnlCapp)
        Me.PnlEst.Location = New System.Drawing.Point(7, 38)
        Me.PnlEst.Name = "PnlEst"
        Me.PnlEst.Size = New System.Drawing.Size(274, 140)
        Me.PnlEst.TabIndex = 99
        Me.PnlEst.Visible = False
        '
        'GrpIso
        '
        Me.GrpIso.Controls.Add(Me.RbtTipoIsoPS)
        Me.GrpIso.Controls.Add(Me.RbtTipoIsoLM)
        Me.GrpIso.Location = New System.Drawing.Point(3, 4)
        Me.GrpIso.Name = "GrpIso"
        Me.GrpIso.Size = New System.Drawing.Size(259, 40)
        Me.GrpIso.TabIndex = 74
        Me.GrpIso.TabStop = False
        Me.GrpIso.Text = "Tipo di isolante"
        '
        'RbtTipoIsoPS
        '
        Me.RbtTipoIsoPS.AutoSize = True
        Me.RbtTipoIsoPS.Location = New System.Drawing.Point(148, 17)
        Me.RbtTipoIsoPS.Name = "RbtTipoIsoPS"
        Me.RbtTipoIsoPS.Size = New System.Drawing.Size(110, 17)
        Me.RbtTipoIsoPS.TabIndex = 1
        Me.RbtTipoIsoPS.TabStop = True
        Me.RbtTipoIsoPS.Tag = "2"
        Me.RbtTipoIsoPS.Text = "Materiale cellulare"
        Me.RbtTipoIsoPS.UseVisualStyleBackColor = True
        '
        'RbtTipoIsoLM
        '
        Me.RbtTipoIsoLM.AutoSize = True
        Me.RbtTipoIsoLM.Location = New System.Drawing.Point(13, 19)
        Me.RbtTipoIsoLM.Name = "RbtTipoIsoLM"
        Me.RbtTipoIsoLM.Size = New System.Drawing.Size(91, 17)
        Me.RbtTipoIsoLM.TabIndex = 0
        Me.RbtTipoIsoLM.TabStop = True
        Me.RbtTipoIsoLM.Tag = "1"
        Me.RbtTipoIsoLM.Text = "Lana minerale"
        Me.RbtTipoIsoLM.UseVisualStyleBackColor = True
        '
        'PnlCapp
        '
        Me.PnlCapp.Controls.Add(Me.Label21)
        Me.PnlCapp.Controls.Add(Me.TxtS0)
        Me.PnlCapp.Controls.Add(Me.ChkAncor)
        Me.PnlCapp.Controls.Add(Me.Label11)
        Me.PnlCapp.Location = New System.Drawing.Point(11, 50)
        Me.PnlCapp.Name = "PnlCapp"
        Me.PnlCapp.Size = New System.Drawing.Size(251, 88)
        Me.PnlCapp.TabIndex = 73
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(196, 54)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(15, 13)
        Me.Label21.TabIndex = 72
        Me.Label21.Text = "%"
        '
        'TxtS0
        '
        Me.TxtS0.Location = New System.Drawing.Point(140, 52)
        Me.TxtS0.Name = "TxtS0"
        Me.TxtS0.Size = New System.Drawing.Size(50, 20)
        Me.TxtS0.TabIndex = 71
        '
        'ChkAncor
        '
        Me.ChkAncor.AutoSize = True
        Me.ChkAncor.Location = New System.Drawing.Point(5, 12)
        Me.ChkAncor.Name = "ChkAncor"
        Me.ChkAncor.Size = New System.Drawing.Size(131, 17)
        Me.ChkAncor.TabIndex = 69
        Me.ChkAncor.Text = "Presenza di ancoraggi"
        Me.ChkAncor.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(2, 41)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(136, 39)
        Me.Label11.TabIndex = 70
        Me.Label11.Text = "Percentuale di area sulla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "quale il cappotto è incollato" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "all" & _
    "a struttura portante"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblX
        '
        Me.LblX.BackColor = System.Drawing.SystemColors.Control
        Me.LblX.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblX.Location = New System.Drawing.Point(123, 7)
        Me.LblX.Name = "LblX"
        Me.LblX.Size = New System.Drawing.Size(50, 20)
        Me.LblX.TabIndex = 100
        Me.LblX.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(104, 11)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(14, 13)
        Me.Label25.TabIndex = 101
        Me.Label25.Text = "X"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblA
        '
        Me.LblA.BackColor = System.Drawing.SystemColors.Control
        Me.LblA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblA.Location = New System.Drawing.Point(38, 7)
        Me.LblA.Name = "LblA"
        Me.LblA.Size = New System.Drawing.Size(50, 20)
        Me.LblA.TabIndex = 97
        Me.LblA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(19, 12)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(13, 13)
        Me.Label22.TabIndex = 98
        Me.Label22.Text = "a"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtDeltaRwLab
        '
        Me.TxtDeltaRwLab.Location = New System.Drawing.Point(76, 7)
        Me.TxtDeltaRwLab.Name = "TxtDeltaRwLab"
        Me.TxtDeltaRwLab.Size = New System.Drawing.Size(50, 20)
        Me.TxtDeltaRwLab.TabIndex = 95
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(23, 8)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(18, 16)
        Me.Label46.TabIndex = 93
        Me.Label46.Text = "R"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label47.Location = New System.Drawing.Point(9, 5)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(19, 20)
        Me.Label47.TabIndex = 61
        Me.Label47.Text = "D"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(38, 13)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(32, 13)
        Me.Label37.TabIndex = 59
        Me.Label37.Text = "w;lab"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(127, 11)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(20, 13)
        Me.Label33.TabIndex = 60
        Me.Label33.Text = "dB"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnArch)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtRw)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txtMs)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(14, 14)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(461, 70)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Struttura di base"
        '
        'btnArch
        '
        Me.btnArch.Location = New System.Drawing.Point(356, 19)
        Me.btnArch.Name = "btnArch"
        Me.btnArch.Size = New System.Drawing.Size(80, 40)
        Me.btnArch.TabIndex = 6
        Me.btnArch.Text = "Carica da archivio"
        Me.btnArch.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(330, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(20, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "dB"
        '
        'txtRw
        '
        Me.txtRw.Location = New System.Drawing.Point(274, 30)
        Me.txtRw.Name = "txtRw"
        Me.txtRw.Size = New System.Drawing.Size(50, 20)
        Me.txtRw.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(245, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Rw"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(183, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "kg/m²"
        '
        'txtMs
        '
        Me.txtMs.Location = New System.Drawing.Point(127, 31)
        Me.txtMs.Name = "txtMs"
        Me.txtMs.Size = New System.Drawing.Size(50, 20)
        Me.txtMs.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(27, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Massa superficiale"
        '
        'lblDeltaRw
        '
        Me.lblDeltaRw.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDeltaRw.Location = New System.Drawing.Point(431, 17)
        Me.lblDeltaRw.Name = "lblDeltaRw"
        Me.lblDeltaRw.Size = New System.Drawing.Size(50, 20)
        Me.lblDeltaRw.TabIndex = 9
        Me.lblDeltaRw.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(487, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(20, 13)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "dB"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(402, 21)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(23, 13)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "Rw"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Symbol", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label10.Location = New System.Drawing.Point(389, 18)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(18, 19)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "D"
        '
        'BtnOk
        '
        Me.BtnOk.Location = New System.Drawing.Point(500, 14)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(80, 40)
        Me.BtnOk.TabIndex = 11
        Me.BtnOk.Text = "OK"
        Me.BtnOk.UseVisualStyleBackColor = True
        '
        'PnlLab
        '
        Me.PnlLab.Controls.Add(Me.TxtDeltaRwLab)
        Me.PnlLab.Controls.Add(Me.Label46)
        Me.PnlLab.Controls.Add(Me.Label33)
        Me.PnlLab.Controls.Add(Me.Label47)
        Me.PnlLab.Controls.Add(Me.Label37)
        Me.PnlLab.Location = New System.Drawing.Point(5, 10)
        Me.PnlLab.Name = "PnlLab"
        Me.PnlLab.Size = New System.Drawing.Size(152, 34)
        Me.PnlLab.TabIndex = 99
        Me.PnlLab.Visible = False
        '
        'PnlRef
        '
        Me.PnlRef.Controls.Add(Me.LblDeltaRwRef)
        Me.PnlRef.Controls.Add(Me.Label27)
        Me.PnlRef.Controls.Add(Me.Label29)
        Me.PnlRef.Controls.Add(Me.Label30)
        Me.PnlRef.Controls.Add(Me.Label32)
        Me.PnlRef.Location = New System.Drawing.Point(5, 10)
        Me.PnlRef.Name = "PnlRef"
        Me.PnlRef.Size = New System.Drawing.Size(153, 34)
        Me.PnlRef.TabIndex = 100
        Me.PnlRef.Visible = False
        '
        'LblDeltaRwRef
        '
        Me.LblDeltaRwRef.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDeltaRwRef.Location = New System.Drawing.Point(74, 7)
        Me.LblDeltaRwRef.Name = "LblDeltaRwRef"
        Me.LblDeltaRwRef.Size = New System.Drawing.Size(50, 20)
        Me.LblDeltaRwRef.TabIndex = 102
        Me.LblDeltaRwRef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(23, 8)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(18, 16)
        Me.Label27.TabIndex = 93
        Me.Label27.Text = "R"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(127, 11)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(20, 13)
        Me.Label29.TabIndex = 60
        Me.Label29.Text = "dB"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label30.Location = New System.Drawing.Point(9, 5)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(19, 20)
        Me.Label30.TabIndex = 61
        Me.Label30.Text = "D"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(38, 13)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(30, 13)
        Me.Label32.TabIndex = 59
        Me.Label32.Text = "w;ref"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.ChkCorr)
        Me.GroupBox4.Controls.Add(Me.PnlAX)
        Me.GroupBox4.Controls.Add(Me.lblDeltaRw)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.PnlRef)
        Me.GroupBox4.Controls.Add(Me.PnlLab)
        Me.GroupBox4.Location = New System.Drawing.Point(14, 358)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(568, 72)
        Me.GroupBox4.TabIndex = 102
        Me.GroupBox4.TabStop = False
        '
        'ChkCorr
        '
        Me.ChkCorr.AutoSize = True
        Me.ChkCorr.Location = New System.Drawing.Point(393, 46)
        Me.ChkCorr.Name = "ChkCorr"
        Me.ChkCorr.Size = New System.Drawing.Size(169, 17)
        Me.ChkCorr.TabIndex = 103
        Me.ChkCorr.Text = "Applicare la correzione di -2dB"
        Me.ChkCorr.UseVisualStyleBackColor = True
        '
        'PnlAX
        '
        Me.PnlAX.Controls.Add(Me.LblX)
        Me.PnlAX.Controls.Add(Me.LblA)
        Me.PnlAX.Controls.Add(Me.Label25)
        Me.PnlAX.Controls.Add(Me.Label22)
        Me.PnlAX.Location = New System.Drawing.Point(171, 10)
        Me.PnlAX.Name = "PnlAX"
        Me.PnlAX.Size = New System.Drawing.Size(186, 32)
        Me.PnlAX.TabIndex = 102
        Me.PnlAX.Visible = False
        '
        'BtnAnnulla
        '
        Me.BtnAnnulla.Location = New System.Drawing.Point(500, 60)
        Me.BtnAnnulla.Name = "BtnAnnulla"
        Me.BtnAnnulla.Size = New System.Drawing.Size(80, 40)
        Me.BtnAnnulla.TabIndex = 103
        Me.BtnAnnulla.Text = "Annulla"
        Me.BtnAnnulla.UseVisualStyleBackColor = True
        '
        'FrmDeltaRw
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(596, 437)
        Me.Controls.Add(Me.BtnAnnulla)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.BtnOk)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Name = "FrmDeltaRw"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Delta Rw"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.pnlRigDin.ResumeLayout(False)
        Me.pnlRigDin.PerformLayout()
        Me.pnlSpessCav.ResumeLayout(False)
        Me.pnlSpessCav.PerformLayout()
        Me.GrpCalc.ResumeLayout(False)
        Me.GrpCalc.PerformLayout()
        Me.PnlEst.ResumeLayout(False)
        Me.GrpIso.ResumeLayout(False)
        Me.GrpIso.PerformLayout()
        Me.PnlCapp.ResumeLayout(False)
        Me.PnlCapp.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.PnlLab.ResumeLayout(False)
        Me.PnlLab.PerformLayout()
        Me.PnlRef.ResumeLayout(False)
        Me.PnlRef.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.PnlAX.ResumeLayout(False)
        Me.PnlAX.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnArch As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtRw As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtMs As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pnlRigDin As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents pnlSpessCav As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lblDeltaRw As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents txtRigDin As System.Windows.Forms.TextBox
    Friend WithEvents txtSpessCav As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TxtS0 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ChkAncor As System.Windows.Forms.CheckBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lblF0 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RbtTipoDeltaRw1 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtTipoDeltaRw2 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtTipoDeltaRwEst As System.Windows.Forms.RadioButton
    Friend WithEvents RbtTipoDeltaRwInt As System.Windows.Forms.RadioButton
    Friend WithEvents PnlCapp As System.Windows.Forms.Panel
    Friend WithEvents TxtDeltaRwLab As System.Windows.Forms.TextBox
    Friend WithEvents RbtDeltaRwCalc As System.Windows.Forms.RadioButton
    Friend WithEvents RbtDeltaRwLab As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents LblX As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents LblA As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents GrpCalc As System.Windows.Forms.GroupBox
    Friend WithEvents TxtMsAdd As System.Windows.Forms.TextBox
    Friend WithEvents GrpIso As System.Windows.Forms.GroupBox
    Friend WithEvents RbtTipoIsoPS As System.Windows.Forms.RadioButton
    Friend WithEvents RbtTipoIsoLM As System.Windows.Forms.RadioButton
    Friend WithEvents PnlEst As System.Windows.Forms.Panel
    Friend WithEvents PnlLab As System.Windows.Forms.Panel
    Friend WithEvents PnlRef As System.Windows.Forms.Panel
    Friend WithEvents LblDeltaRwRef As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents PnlAX As System.Windows.Forms.Panel
    Friend WithEvents ChkCorr As System.Windows.Forms.CheckBox
    Friend WithEvents BtnAnnulla As System.Windows.Forms.Button
End Class
