<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Principal
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Principal))
        Me.chkStat2 = New System.Windows.Forms.CheckBox()
        Me.chkStat3 = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.chkStat6 = New System.Windows.Forms.CheckBox()
        Me.chkStat5 = New System.Windows.Forms.CheckBox()
        Me.chkStat1 = New System.Windows.Forms.CheckBox()
        Me.chkStat4 = New System.Windows.Forms.CheckBox()
        Me.chkStat7 = New System.Windows.Forms.CheckBox()
        Me.chkStat8 = New System.Windows.Forms.CheckBox()
        Me.txt_serial = New System.Windows.Forms.TextBox()
        Me.lstRelais = New System.Windows.Forms.ComboBox()
        Me.Button_Readserialnumber = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Aucune = New System.Windows.Forms.RadioButton()
        Me.GPIO0 = New System.Windows.Forms.RadioButton()
        Me.GPIO1 = New System.Windows.Forms.RadioButton()
        Me.GPIO2 = New System.Windows.Forms.RadioButton()
        Me.GPIO3 = New System.Windows.Forms.RadioButton()
        Me.GPIO4 = New System.Windows.Forms.RadioButton()
        Me.GPIO5 = New System.Windows.Forms.RadioButton()
        Me.GPIO6 = New System.Windows.Forms.RadioButton()
        Me.GPIO7 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.txt_product = New System.Windows.Forms.TextBox()
        Me.Button_Read_Productstring = New System.Windows.Forms.Button()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkStat2
        '
        Me.chkStat2.AutoCheck = False
        Me.chkStat2.AutoSize = True
        Me.chkStat2.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.chkStat2.Location = New System.Drawing.Point(32, 64)
        Me.chkStat2.Name = "chkStat2"
        Me.chkStat2.Size = New System.Drawing.Size(95, 20)
        Me.chkStat2.TabIndex = 1
        Me.chkStat2.Text = "Position 2"
        Me.chkStat2.UseVisualStyleBackColor = True
        '
        'chkStat3
        '
        Me.chkStat3.AutoCheck = False
        Me.chkStat3.AutoSize = True
        Me.chkStat3.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.chkStat3.Location = New System.Drawing.Point(32, 95)
        Me.chkStat3.Name = "chkStat3"
        Me.chkStat3.Size = New System.Drawing.Size(95, 20)
        Me.chkStat3.TabIndex = 2
        Me.chkStat3.Text = "Position 3"
        Me.chkStat3.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkStat6)
        Me.GroupBox3.Controls.Add(Me.chkStat5)
        Me.GroupBox3.Controls.Add(Me.chkStat1)
        Me.GroupBox3.Controls.Add(Me.chkStat2)
        Me.GroupBox3.Controls.Add(Me.chkStat4)
        Me.GroupBox3.Controls.Add(Me.chkStat3)
        Me.GroupBox3.Controls.Add(Me.chkStat7)
        Me.GroupBox3.Controls.Add(Me.chkStat8)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(448, 212)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(392, 159)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Indicator contacts position"
        '
        'chkStat6
        '
        Me.chkStat6.AutoCheck = False
        Me.chkStat6.AutoSize = True
        Me.chkStat6.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.chkStat6.Location = New System.Drawing.Point(225, 64)
        Me.chkStat6.Name = "chkStat6"
        Me.chkStat6.Size = New System.Drawing.Size(95, 20)
        Me.chkStat6.TabIndex = 5
        Me.chkStat6.Text = "Position 6"
        Me.chkStat6.UseVisualStyleBackColor = True
        '
        'chkStat5
        '
        Me.chkStat5.AutoCheck = False
        Me.chkStat5.AutoSize = True
        Me.chkStat5.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.chkStat5.Location = New System.Drawing.Point(225, 33)
        Me.chkStat5.Name = "chkStat5"
        Me.chkStat5.Size = New System.Drawing.Size(95, 20)
        Me.chkStat5.TabIndex = 4
        Me.chkStat5.Text = "Position 5"
        Me.chkStat5.UseVisualStyleBackColor = True
        '
        'chkStat1
        '
        Me.chkStat1.AutoCheck = False
        Me.chkStat1.AutoSize = True
        Me.chkStat1.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.chkStat1.Location = New System.Drawing.Point(32, 33)
        Me.chkStat1.Name = "chkStat1"
        Me.chkStat1.Size = New System.Drawing.Size(95, 20)
        Me.chkStat1.TabIndex = 0
        Me.chkStat1.Text = "Position 1"
        Me.chkStat1.UseVisualStyleBackColor = True
        '
        'chkStat4
        '
        Me.chkStat4.AutoCheck = False
        Me.chkStat4.AutoSize = True
        Me.chkStat4.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.chkStat4.Location = New System.Drawing.Point(32, 126)
        Me.chkStat4.Name = "chkStat4"
        Me.chkStat4.Size = New System.Drawing.Size(95, 20)
        Me.chkStat4.TabIndex = 3
        Me.chkStat4.Text = "Position 4"
        Me.chkStat4.UseVisualStyleBackColor = True
        '
        'chkStat7
        '
        Me.chkStat7.AutoCheck = False
        Me.chkStat7.AutoSize = True
        Me.chkStat7.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.chkStat7.Location = New System.Drawing.Point(225, 95)
        Me.chkStat7.Name = "chkStat7"
        Me.chkStat7.Size = New System.Drawing.Size(95, 20)
        Me.chkStat7.TabIndex = 3
        Me.chkStat7.Text = "Position 7"
        Me.chkStat7.UseVisualStyleBackColor = True
        '
        'chkStat8
        '
        Me.chkStat8.AutoCheck = False
        Me.chkStat8.AutoSize = True
        Me.chkStat8.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.chkStat8.Location = New System.Drawing.Point(225, 126)
        Me.chkStat8.Name = "chkStat8"
        Me.chkStat8.Size = New System.Drawing.Size(95, 20)
        Me.chkStat8.TabIndex = 3
        Me.chkStat8.Text = "Position 8"
        Me.chkStat8.UseVisualStyleBackColor = True
        '
        'txt_serial
        '
        Me.txt_serial.BackColor = System.Drawing.Color.White
        Me.txt_serial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_serial.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_serial.Location = New System.Drawing.Point(531, 50)
        Me.txt_serial.MaxLength = 42767
        Me.txt_serial.Multiline = True
        Me.txt_serial.Name = "txt_serial"
        Me.txt_serial.ReadOnly = True
        Me.txt_serial.Size = New System.Drawing.Size(313, 41)
        Me.txt_serial.TabIndex = 8
        Me.txt_serial.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lstRelais
        '
        Me.lstRelais.BackColor = System.Drawing.Color.White
        Me.lstRelais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstRelais.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lstRelais.FormattingEnabled = True
        Me.lstRelais.Location = New System.Drawing.Point(33, 12)
        Me.lstRelais.Name = "lstRelais"
        Me.lstRelais.Size = New System.Drawing.Size(131, 21)
        Me.lstRelais.TabIndex = 11
        '
        'Button_Readserialnumber
        '
        Me.Button_Readserialnumber.BackColor = System.Drawing.Color.White
        Me.Button_Readserialnumber.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button_Readserialnumber.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Readserialnumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Readserialnumber.Location = New System.Drawing.Point(409, 50)
        Me.Button_Readserialnumber.Name = "Button_Readserialnumber"
        Me.Button_Readserialnumber.Size = New System.Drawing.Size(112, 41)
        Me.Button_Readserialnumber.TabIndex = 20
        Me.Button_Readserialnumber.Text = "Serial Number"
        Me.Button_Readserialnumber.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(173, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "<- Board Selection"
        '
        'PictureBox1
        '
        Me.PictureBox1.ErrorImage = CType(resources.GetObject("PictureBox1.ErrorImage"), System.Drawing.Image)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(33, 50)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(330, 108)
        Me.PictureBox1.TabIndex = 18
        Me.PictureBox1.TabStop = False
        '
        'Aucune
        '
        Me.Aucune.Appearance = System.Windows.Forms.Appearance.Button
        Me.Aucune.AutoSize = True
        Me.Aucune.BackColor = System.Drawing.Color.White
        Me.Aucune.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Aucune.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Aucune.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Aucune.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Aucune.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Aucune.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.Aucune.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gray
        Me.Aucune.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Aucune.Location = New System.Drawing.Point(174, 9)
        Me.Aucune.Name = "Aucune"
        Me.Aucune.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Aucune.Size = New System.Drawing.Size(57, 28)
        Me.Aucune.TabIndex = 6
        Me.Aucune.Text = "None"
        Me.Aucune.UseVisualStyleBackColor = False
        '
        'GPIO0
        '
        Me.GPIO0.Appearance = System.Windows.Forms.Appearance.Button
        Me.GPIO0.AutoSize = True
        Me.GPIO0.BackColor = System.Drawing.Color.White
        Me.GPIO0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GPIO0.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.GPIO0.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.GPIO0.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gray
        Me.GPIO0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GPIO0.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.GPIO0.Location = New System.Drawing.Point(59, 35)
        Me.GPIO0.Name = "GPIO0"
        Me.GPIO0.Size = New System.Drawing.Size(87, 28)
        Me.GPIO0.TabIndex = 7
        Me.GPIO0.Text = "RF Path 1"
        Me.GPIO0.UseVisualStyleBackColor = False
        '
        'GPIO1
        '
        Me.GPIO1.Appearance = System.Windows.Forms.Appearance.Button
        Me.GPIO1.AutoSize = True
        Me.GPIO1.BackColor = System.Drawing.Color.White
        Me.GPIO1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GPIO1.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.GPIO1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.GPIO1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gray
        Me.GPIO1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GPIO1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.GPIO1.Location = New System.Drawing.Point(59, 66)
        Me.GPIO1.Name = "GPIO1"
        Me.GPIO1.Size = New System.Drawing.Size(87, 28)
        Me.GPIO1.TabIndex = 7
        Me.GPIO1.Text = "RF Path 2"
        Me.GPIO1.UseVisualStyleBackColor = False
        '
        'GPIO2
        '
        Me.GPIO2.Appearance = System.Windows.Forms.Appearance.Button
        Me.GPIO2.AutoSize = True
        Me.GPIO2.BackColor = System.Drawing.Color.White
        Me.GPIO2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GPIO2.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.GPIO2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.GPIO2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gray
        Me.GPIO2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GPIO2.Location = New System.Drawing.Point(59, 97)
        Me.GPIO2.Name = "GPIO2"
        Me.GPIO2.Size = New System.Drawing.Size(87, 28)
        Me.GPIO2.TabIndex = 8
        Me.GPIO2.Text = "RF Path 3"
        Me.GPIO2.UseVisualStyleBackColor = False
        '
        'GPIO3
        '
        Me.GPIO3.Appearance = System.Windows.Forms.Appearance.Button
        Me.GPIO3.AutoSize = True
        Me.GPIO3.BackColor = System.Drawing.Color.White
        Me.GPIO3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GPIO3.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.GPIO3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.GPIO3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gray
        Me.GPIO3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GPIO3.Location = New System.Drawing.Point(59, 128)
        Me.GPIO3.Name = "GPIO3"
        Me.GPIO3.Size = New System.Drawing.Size(87, 28)
        Me.GPIO3.TabIndex = 9
        Me.GPIO3.Text = "RF Path 4"
        Me.GPIO3.UseVisualStyleBackColor = False
        '
        'GPIO4
        '
        Me.GPIO4.Appearance = System.Windows.Forms.Appearance.Button
        Me.GPIO4.AutoSize = True
        Me.GPIO4.BackColor = System.Drawing.Color.White
        Me.GPIO4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GPIO4.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.GPIO4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.GPIO4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gray
        Me.GPIO4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GPIO4.Location = New System.Drawing.Point(256, 33)
        Me.GPIO4.Name = "GPIO4"
        Me.GPIO4.Size = New System.Drawing.Size(87, 28)
        Me.GPIO4.TabIndex = 10
        Me.GPIO4.Text = "RF Path 5"
        Me.GPIO4.UseVisualStyleBackColor = False
        '
        'GPIO5
        '
        Me.GPIO5.Appearance = System.Windows.Forms.Appearance.Button
        Me.GPIO5.AutoSize = True
        Me.GPIO5.BackColor = System.Drawing.Color.White
        Me.GPIO5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GPIO5.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.GPIO5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.GPIO5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gray
        Me.GPIO5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GPIO5.Location = New System.Drawing.Point(256, 64)
        Me.GPIO5.Name = "GPIO5"
        Me.GPIO5.Size = New System.Drawing.Size(87, 28)
        Me.GPIO5.TabIndex = 11
        Me.GPIO5.Text = "RF Path 6"
        Me.GPIO5.UseVisualStyleBackColor = False
        '
        'GPIO6
        '
        Me.GPIO6.Appearance = System.Windows.Forms.Appearance.Button
        Me.GPIO6.AutoSize = True
        Me.GPIO6.BackColor = System.Drawing.Color.White
        Me.GPIO6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GPIO6.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.GPIO6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.GPIO6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gray
        Me.GPIO6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GPIO6.Location = New System.Drawing.Point(256, 97)
        Me.GPIO6.Name = "GPIO6"
        Me.GPIO6.Size = New System.Drawing.Size(87, 28)
        Me.GPIO6.TabIndex = 11
        Me.GPIO6.Text = "RF Path 7"
        Me.GPIO6.UseVisualStyleBackColor = False
        '
        'GPIO7
        '
        Me.GPIO7.Appearance = System.Windows.Forms.Appearance.Button
        Me.GPIO7.AutoSize = True
        Me.GPIO7.BackColor = System.Drawing.Color.White
        Me.GPIO7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GPIO7.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.GPIO7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.GPIO7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gray
        Me.GPIO7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GPIO7.Location = New System.Drawing.Point(256, 128)
        Me.GPIO7.Name = "GPIO7"
        Me.GPIO7.Size = New System.Drawing.Size(87, 28)
        Me.GPIO7.TabIndex = 11
        Me.GPIO7.Text = "RF Path 8"
        Me.GPIO7.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GPIO0)
        Me.GroupBox1.Controls.Add(Me.GPIO1)
        Me.GroupBox1.Controls.Add(Me.GPIO2)
        Me.GroupBox1.Controls.Add(Me.GPIO3)
        Me.GroupBox1.Controls.Add(Me.GPIO4)
        Me.GroupBox1.Controls.Add(Me.GPIO5)
        Me.GroupBox1.Controls.Add(Me.GPIO6)
        Me.GroupBox1.Controls.Add(Me.GPIO7)
        Me.GroupBox1.Controls.Add(Me.Aucune)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 212)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(427, 159)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "RF Paths"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Location = New System.Drawing.Point(162, 172)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(125, 16)
        Me.LinkLabel1.TabIndex = 19
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "www.Telrenor.com"
        '
        'txt_product
        '
        Me.txt_product.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_product.BackColor = System.Drawing.Color.White
        Me.txt_product.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_product.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_product.Location = New System.Drawing.Point(531, 117)
        Me.txt_product.Multiline = True
        Me.txt_product.Name = "txt_product"
        Me.txt_product.ReadOnly = True
        Me.txt_product.Size = New System.Drawing.Size(313, 41)
        Me.txt_product.TabIndex = 12
        Me.txt_product.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button_Read_Productstring
        '
        Me.Button_Read_Productstring.AutoEllipsis = True
        Me.Button_Read_Productstring.BackColor = System.Drawing.Color.White
        Me.Button_Read_Productstring.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button_Read_Productstring.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Read_Productstring.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Read_Productstring.Location = New System.Drawing.Point(409, 117)
        Me.Button_Read_Productstring.Name = "Button_Read_Productstring"
        Me.Button_Read_Productstring.Size = New System.Drawing.Size(112, 41)
        Me.Button_Read_Productstring.TabIndex = 14
        Me.Button_Read_Productstring.Text = "Switch ID"
        Me.Button_Read_Productstring.UseVisualStyleBackColor = False
        '
        'Principal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.ClientSize = New System.Drawing.Size(856, 377)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button_Read_Productstring)
        Me.Controls.Add(Me.Button_Readserialnumber)
        Me.Controls.Add(Me.txt_product)
        Me.Controls.Add(Me.lstRelais)
        Me.Controls.Add(Me.txt_serial)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Principal"
        Me.Text = "SP8T USB rev1.0"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkStat2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkStat3 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chkStat1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkStat4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkStat7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkStat8 As System.Windows.Forms.CheckBox
    Friend WithEvents txt_serial As System.Windows.Forms.TextBox
    Friend WithEvents lstRelais As System.Windows.Forms.ComboBox
    Friend WithEvents Button_Readserialnumber As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Aucune As System.Windows.Forms.RadioButton
    Friend WithEvents GPIO0 As System.Windows.Forms.RadioButton
    Friend WithEvents GPIO1 As System.Windows.Forms.RadioButton
    Friend WithEvents GPIO2 As System.Windows.Forms.RadioButton
    Friend WithEvents GPIO3 As System.Windows.Forms.RadioButton
    Friend WithEvents GPIO4 As System.Windows.Forms.RadioButton
    Friend WithEvents GPIO5 As System.Windows.Forms.RadioButton
    Friend WithEvents GPIO6 As System.Windows.Forms.RadioButton
    Friend WithEvents GPIO7 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkStat6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkStat5 As System.Windows.Forms.CheckBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents txt_product As System.Windows.Forms.TextBox
    Friend WithEvents Button_Read_Productstring As System.Windows.Forms.Button

End Class
