<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFormaFacc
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
        Me.components = New System.ComponentModel.Container()
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Facciata piana", "1", "2"}, 0, System.Drawing.Color.Empty, System.Drawing.Color.White, Nothing)
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Ballatoio*", 1)
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Ballatoio*", 2)
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Ballatoio*", 3)
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Ballatoio*"}, 4, System.Drawing.Color.Empty, System.Drawing.Color.White, Nothing)
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Balcone**", 5)
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Balcone**", 6)
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Balcone**", 7)
        Dim ListViewItem9 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Terrazza", 8)
        Dim ListViewItem10 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Terrazza", 9)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFormaFacc))
        Me.lvwFacc = New System.Windows.Forms.ListView()
        Me.imlFacc = New System.Windows.Forms.ImageList(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbtH2 = New System.Windows.Forms.RadioButton()
        Me.rbtH1 = New System.Windows.Forms.RadioButton()
        Me.rbtH0 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rbtAlpha2 = New System.Windows.Forms.RadioButton()
        Me.rbtAlpha1 = New System.Windows.Forms.RadioButton()
        Me.rbtAlpha0 = New System.Windows.Forms.RadioButton()
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblDeltaL = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnAnn = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvwFacc
        '
        Me.lvwFacc.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lvwFacc.BackColor = System.Drawing.Color.White
        Me.lvwFacc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lvwFacc.GridLines = True
        Me.lvwFacc.HideSelection = False
        Me.lvwFacc.ImeMode = System.Windows.Forms.ImeMode.NoControl
        ListViewItem1.StateImageIndex = 0
        ListViewItem2.StateImageIndex = 0
        ListViewItem2.ToolTipText = "Ballatoio, terrazza continua"
        ListViewItem3.StateImageIndex = 0
        ListViewItem3.ToolTipText = "Ballatoio, terrazza continua"
        ListViewItem4.StateImageIndex = 0
        ListViewItem4.ToolTipText = "Ballatoio, terrazza continua"
        ListViewItem5.StateImageIndex = 0
        ListViewItem5.ToolTipText = "Ballatoio, terrazza continua"
        ListViewItem6.StateImageIndex = 0
        ListViewItem6.ToolTipText = "Balcone, terrazza discontinua limitata lateralmente"
        ListViewItem7.StateImageIndex = 0
        ListViewItem7.ToolTipText = "Balcone, terrazza discontinua limitata lateralmente"
        ListViewItem8.StateImageIndex = 0
        ListViewItem8.ToolTipText = "Balcone, terrazza discontinua limitata lateralmente"
        ListViewItem9.StateImageIndex = 0
        ListViewItem10.StateImageIndex = 0
        Me.lvwFacc.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6, ListViewItem7, ListViewItem8, ListViewItem9, ListViewItem10})
        Me.lvwFacc.LargeImageList = Me.imlFacc
        Me.lvwFacc.Location = New System.Drawing.Point(9, 9)
        Me.lvwFacc.Margin = New System.Windows.Forms.Padding(0)
        Me.lvwFacc.MultiSelect = False
        Me.lvwFacc.Name = "lvwFacc"
        Me.lvwFacc.Size = New System.Drawing.Size(723, 315)
        Me.lvwFacc.TabIndex = 0
        Me.lvwFacc.UseCompatibleStateImageBehavior = False
        '
        'imlFacc
        '
        Me.imlFacc.ImageStream = CType(resources.GetObject("imlFacc.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlFacc.TransparentColor = System.Drawing.Color.Transparent
        Me.imlFacc.Images.SetKeyName(0, "Balc0.jpg")
        Me.imlFacc.Images.SetKeyName(1, "Balc1.jpg")
        Me.imlFacc.Images.SetKeyName(2, "Balc2.jpg")
        Me.imlFacc.Images.SetKeyName(3, "Balc3.jpg")
        Me.imlFacc.Images.SetKeyName(4, "Balc4.jpg")
        Me.imlFacc.Images.SetKeyName(5, "Balc5.jpg")
        Me.imlFacc.Images.SetKeyName(6, "Balc6.jpg")
        Me.imlFacc.Images.SetKeyName(7, "Balc7.jpg")
        Me.imlFacc.Images.SetKeyName(8, "Balc8.jpg")
        Me.imlFacc.Images.SetKeyName(9, "Balc9.jpg")
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Image = My.Resources.Resources.facciata_bianca
        Me.PictureBox1.Location = New System.Drawing.Point(9, 330)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(429, 245)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbtH2)
        Me.GroupBox1.Controls.Add(Me.rbtH1)
        Me.GroupBox1.Controls.Add(Me.rbtH0)
        Me.GroupBox1.Location = New System.Drawing.Point(446, 337)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(169, 86)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Altezza h"
        '
        'rbtH2
        '
        Me.rbtH2.AutoSize = True
        Me.rbtH2.Location = New System.Drawing.Point(14, 65)
        Me.rbtH2.Name = "rbtH2"
        Me.rbtH2.Size = New System.Drawing.Size(69, 17)
        Me.rbtH2.TabIndex = 2
        Me.rbtH2.TabStop = True
        Me.rbtH2.Tag = "2"
        Me.rbtH2.Text = "h > 2.5 m"
        Me.rbtH2.UseVisualStyleBackColor = True
        '
        'rbtH1
        '
        Me.rbtH1.AutoSize = True
        Me.rbtH1.Location = New System.Drawing.Point(14, 42)
        Me.rbtH1.Name = "rbtH1"
        Me.rbtH1.Size = New System.Drawing.Size(119, 17)
        Me.rbtH1.TabIndex = 1
        Me.rbtH1.TabStop = True
        Me.rbtH1.Tag = "1"
        Me.rbtH1.Text = "1.5 m <= h <= 2.5 m"
        Me.rbtH1.UseVisualStyleBackColor = True
        '
        'rbtH0
        '
        Me.rbtH0.AutoSize = True
        Me.rbtH0.Location = New System.Drawing.Point(14, 19)
        Me.rbtH0.Name = "rbtH0"
        Me.rbtH0.Size = New System.Drawing.Size(69, 17)
        Me.rbtH0.TabIndex = 0
        Me.rbtH0.TabStop = True
        Me.rbtH0.Tag = "0"
        Me.rbtH0.Text = "h < 1.5 m"
        Me.rbtH0.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.rbtAlpha2)
        Me.GroupBox2.Controls.Add(Me.rbtAlpha1)
        Me.GroupBox2.Controls.Add(Me.rbtAlpha0)
        Me.GroupBox2.Location = New System.Drawing.Point(446, 427)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(169, 88)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Assorbimento"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(42, 70)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(15, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "w"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label8.Location = New System.Drawing.Point(31, 64)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(16, 16)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "a"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(69, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(15, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "w"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label6.Location = New System.Drawing.Point(58, 42)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(16, 16)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "a"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(40, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(15, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "w"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label4.Location = New System.Drawing.Point(29, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 16)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "a"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(84, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(15, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "w"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label1.Location = New System.Drawing.Point(73, -2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(16, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "a"
        '
        'rbtAlpha2
        '
        Me.rbtAlpha2.AutoSize = True
        Me.rbtAlpha2.Location = New System.Drawing.Point(14, 64)
        Me.rbtAlpha2.Name = "rbtAlpha2"
        Me.rbtAlpha2.Size = New System.Drawing.Size(73, 17)
        Me.rbtAlpha2.TabIndex = 2
        Me.rbtAlpha2.TabStop = True
        Me.rbtAlpha2.Tag = "2"
        Me.rbtAlpha2.Text = "        > 0.9"
        Me.rbtAlpha2.UseVisualStyleBackColor = True
        '
        'rbtAlpha1
        '
        Me.rbtAlpha1.AutoSize = True
        Me.rbtAlpha1.Location = New System.Drawing.Point(14, 42)
        Me.rbtAlpha1.Name = "rbtAlpha1"
        Me.rbtAlpha1.Size = New System.Drawing.Size(106, 17)
        Me.rbtAlpha1.TabIndex = 1
        Me.rbtAlpha1.TabStop = True
        Me.rbtAlpha1.Tag = "1"
        Me.rbtAlpha1.Text = "0.3 <         <= 0.9"
        Me.rbtAlpha1.UseVisualStyleBackColor = True
        '
        'rbtAlpha0
        '
        Me.rbtAlpha0.AutoSize = True
        Me.rbtAlpha0.Location = New System.Drawing.Point(14, 19)
        Me.rbtAlpha0.Name = "rbtAlpha0"
        Me.rbtAlpha0.Size = New System.Drawing.Size(79, 17)
        Me.rbtAlpha0.TabIndex = 0
        Me.rbtAlpha0.TabStop = True
        Me.rbtAlpha0.Tag = "0"
        Me.rbtAlpha0.Text = "        <= 0.3"
        Me.rbtAlpha0.UseVisualStyleBackColor = True
        '
        'btnInfo
        '
        Me.btnInfo.BackColor = System.Drawing.SystemColors.Control
        Me.btnInfo.Image = My.Resources.Resources.Information
        Me.btnInfo.Location = New System.Drawing.Point(634, 344)
        Me.btnInfo.Name = "btnInfo"
        Me.btnInfo.Size = New System.Drawing.Size(32, 32)
        Me.btnInfo.TabIndex = 4
        Me.btnInfo.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(654, 398)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(15, 13)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "fs"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(642, 392)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(15, 16)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "L"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(701, 395)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(20, 13)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "dB"
        '
        'lblDeltaL
        '
        Me.lblDeltaL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDeltaL.Location = New System.Drawing.Point(675, 391)
        Me.lblDeltaL.Name = "lblDeltaL"
        Me.lblDeltaL.Size = New System.Drawing.Size(20, 20)
        Me.lblDeltaL.TabIndex = 11
        Me.lblDeltaL.Text = "0"
        Me.lblDeltaL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Symbol", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label13.Location = New System.Drawing.Point(629, 390)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(18, 19)
        Me.Label13.TabIndex = 10
        Me.Label13.Text = "D"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(633, 428)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.TabIndex = 15
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnAnn
        '
        Me.btnAnn.Location = New System.Drawing.Point(633, 475)
        Me.btnAnn.Name = "btnAnn"
        Me.btnAnn.Size = New System.Drawing.Size(80, 40)
        Me.btnAnn.TabIndex = 16
        Me.btnAnn.Text = "Annulla"
        Me.btnAnn.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(468, 288)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(144, 13)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "*  Ballatoio, terrazza continua"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(468, 302)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(252, 13)
        Me.Label14.TabIndex = 18
        Me.Label14.Text = "** Balcone, terrazza discontinua limitata lateralmente"
        '
        'frmFormaFacc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(743, 596)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.btnAnn)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lblDeltaL)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.btnInfo)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lvwFacc)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmFormaFacc"
        Me.Text = "Forma della facciata"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lvwFacc As System.Windows.Forms.ListView
    Friend WithEvents imlFacc As System.Windows.Forms.ImageList
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtH1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtH0 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtH2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rbtAlpha2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtAlpha1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtAlpha0 As System.Windows.Forms.RadioButton
    Friend WithEvents btnInfo As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblDeltaL As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnAnn As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
End Class
