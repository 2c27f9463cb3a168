<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class adresaradd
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(adresaradd))
        Me.Button4 = New tools.MyButton
        Me.Button1 = New tools.MyButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.eDodaci = New System.Windows.Forms.TextBox
        Me.eAdresa = New System.Windows.Forms.TextBox
        Me.eEmail = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.eTel2 = New System.Windows.Forms.TextBox
        Me.eTel = New System.Windows.Forms.TextBox
        Me.eteltelp = New System.Windows.Forms.Label
        Me.eKontOsoba = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.eJmeno = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.eDIC = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.eICO = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ePlatce = New System.Windows.Forms.CheckBox
        Me.eDodavatel = New System.Windows.Forms.CheckBox
        Me.eOdberatel = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.eSleva = New System.Windows.Forms.NumericUpDown
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.eCenaP = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.id = New System.Windows.Forms.TextBox
        Me.puvID = New System.Windows.Forms.TextBox
        Me.eCisloU = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.ePoznamka = New System.Windows.Forms.TextBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.eSleva, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button4
        '
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Image = My.Resources.Resources.door_icone_6183_32
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(538, 406)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(84, 38)
        Me.Button4.TabIndex = 40
        Me.Button4.Text = "Konec"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Image = My.Resources.Resources.tick_icone_7522_32
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(9, 404)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(84, 40)
        Me.Button1.TabIndex = 39
        Me.Button1.Text = "Ulož"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.eDodaci)
        Me.GroupBox1.Controls.Add(Me.eAdresa)
        Me.GroupBox1.Controls.Add(Me.eEmail)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.eTel2)
        Me.GroupBox1.Controls.Add(Me.eTel)
        Me.GroupBox1.Controls.Add(Me.eteltelp)
        Me.GroupBox1.Controls.Add(Me.eKontOsoba)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.eJmeno)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.eDIC)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.eICO)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 11)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(432, 295)
        Me.GroupBox1.TabIndex = 41
        Me.GroupBox1.TabStop = False
        '
        'eDodaci
        '
        Me.eDodaci.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.eDodaci.Location = New System.Drawing.Point(220, 92)
        Me.eDodaci.Multiline = True
        Me.eDodaci.Name = "eDodaci"
        Me.eDodaci.Size = New System.Drawing.Size(192, 86)
        Me.eDodaci.TabIndex = 18
        '
        'eAdresa
        '
        Me.eAdresa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.eAdresa.Location = New System.Drawing.Point(9, 92)
        Me.eAdresa.Multiline = True
        Me.eAdresa.Name = "eAdresa"
        Me.eAdresa.Size = New System.Drawing.Size(192, 86)
        Me.eAdresa.TabIndex = 17
        Me.eAdresa.Tag = "1"
        '
        'eEmail
        '
        Me.eEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.eEmail.Location = New System.Drawing.Point(53, 262)
        Me.eEmail.Name = "eEmail"
        Me.eEmail.Size = New System.Drawing.Size(373, 20)
        Me.eEmail.TabIndex = 9
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 265)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(38, 13)
        Me.Label12.TabIndex = 16
        Me.Label12.Text = "E-mail:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(217, 238)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(55, 13)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "Telefon 2:"
        '
        'eTel2
        '
        Me.eTel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.eTel2.Location = New System.Drawing.Point(278, 235)
        Me.eTel2.Name = "eTel2"
        Me.eTel2.Size = New System.Drawing.Size(148, 20)
        Me.eTel2.TabIndex = 8
        '
        'eTel
        '
        Me.eTel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.eTel.Location = New System.Drawing.Point(53, 235)
        Me.eTel.Name = "eTel"
        Me.eTel.Size = New System.Drawing.Size(148, 20)
        Me.eTel.TabIndex = 7
        '
        'eteltelp
        '
        Me.eteltelp.AutoSize = True
        Me.eteltelp.Location = New System.Drawing.Point(6, 238)
        Me.eteltelp.Name = "eteltelp"
        Me.eteltelp.Size = New System.Drawing.Size(46, 13)
        Me.eteltelp.TabIndex = 12
        Me.eteltelp.Text = "Telefon:"
        '
        'eKontOsoba
        '
        Me.eKontOsoba.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.eKontOsoba.Location = New System.Drawing.Point(101, 207)
        Me.eKontOsoba.Name = "eKontOsoba"
        Me.eKontOsoba.Size = New System.Drawing.Size(325, 20)
        Me.eKontOsoba.TabIndex = 6
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 210)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(89, 13)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Kontaktní osoba:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(219, 76)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(81, 13)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Dodací adresa:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 76)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Adresa:"
        '
        'eJmeno
        '
        Me.eJmeno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.eJmeno.Location = New System.Drawing.Point(53, 44)
        Me.eJmeno.Name = "eJmeno"
        Me.eJmeno.Size = New System.Drawing.Size(373, 20)
        Me.eJmeno.TabIndex = 3
        Me.eJmeno.Tag = "1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Jméno:"
        '
        'eDIC
        '
        Me.eDIC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.eDIC.Location = New System.Drawing.Point(280, 13)
        Me.eDIC.Name = "eDIC"
        Me.eDIC.Size = New System.Drawing.Size(146, 20)
        Me.eDIC.TabIndex = 2
        Me.eDIC.Tag = "1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(246, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "DIČ:"
        '
        'eICO
        '
        Me.eICO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.eICO.Location = New System.Drawing.Point(53, 13)
        Me.eICO.Name = "eICO"
        Me.eICO.Size = New System.Drawing.Size(100, 20)
        Me.eICO.TabIndex = 1
        Me.eICO.Tag = "1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "IČO:"
        '
        'ePlatce
        '
        Me.ePlatce.AutoSize = True
        Me.ePlatce.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ePlatce.Location = New System.Drawing.Point(6, 16)
        Me.ePlatce.Name = "ePlatce"
        Me.ePlatce.Size = New System.Drawing.Size(79, 17)
        Me.ePlatce.TabIndex = 10
        Me.ePlatce.Text = "Plátce DPH"
        Me.ePlatce.UseVisualStyleBackColor = True
        '
        'eDodavatel
        '
        Me.eDodavatel.AutoSize = True
        Me.eDodavatel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.eDodavatel.Location = New System.Drawing.Point(6, 39)
        Me.eDodavatel.Name = "eDodavatel"
        Me.eDodavatel.Size = New System.Drawing.Size(72, 17)
        Me.eDodavatel.TabIndex = 11
        Me.eDodavatel.Text = "Dodavatel"
        Me.eDodavatel.UseVisualStyleBackColor = True
        '
        'eOdberatel
        '
        Me.eOdberatel.AutoSize = True
        Me.eOdberatel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.eOdberatel.Location = New System.Drawing.Point(6, 62)
        Me.eOdberatel.Name = "eOdberatel"
        Me.eOdberatel.Size = New System.Drawing.Size(69, 17)
        Me.eOdberatel.TabIndex = 12
        Me.eOdberatel.Text = "Odběratel"
        Me.eOdberatel.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.eOdberatel)
        Me.GroupBox2.Controls.Add(Me.eSleva)
        Me.GroupBox2.Controls.Add(Me.ePlatce)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.eDodavatel)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.eCenaP)
        Me.GroupBox2.Location = New System.Drawing.Point(447, 11)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(175, 155)
        Me.GroupBox2.TabIndex = 42
        Me.GroupBox2.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(95, 118)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(15, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "%"
        '
        'eSleva
        '
        Me.eSleva.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.eSleva.Location = New System.Drawing.Point(49, 116)
        Me.eSleva.Name = "eSleva"
        Me.eSleva.Size = New System.Drawing.Size(40, 20)
        Me.eSleva.TabIndex = 14
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(6, 118)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Sleva:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(6, 88)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Cena:"
        '
        'eCenaP
        '
        Me.eCenaP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.eCenaP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.eCenaP.FormattingEnabled = True
        Me.eCenaP.Items.AddRange(New Object() {"Normální", "Cena 1", "Cena 2", "Cena 3"})
        Me.eCenaP.Location = New System.Drawing.Point(47, 85)
        Me.eCenaP.Name = "eCenaP"
        Me.eCenaP.Size = New System.Drawing.Size(121, 21)
        Me.eCenaP.TabIndex = 13
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(6, 309)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Poznámka:"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.id)
        Me.GroupBox3.Controls.Add(Me.puvID)
        Me.GroupBox3.Controls.Add(Me.eCisloU)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Location = New System.Drawing.Point(447, 172)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(175, 134)
        Me.GroupBox3.TabIndex = 43
        Me.GroupBox3.TabStop = False
        '
        'id
        '
        Me.id.Enabled = False
        Me.id.Location = New System.Drawing.Point(67, 60)
        Me.id.Name = "id"
        Me.id.Size = New System.Drawing.Size(55, 20)
        Me.id.TabIndex = 46
        Me.id.Visible = False
        '
        'puvID
        '
        Me.puvID.Enabled = False
        Me.puvID.Location = New System.Drawing.Point(6, 60)
        Me.puvID.Name = "puvID"
        Me.puvID.Size = New System.Drawing.Size(55, 20)
        Me.puvID.TabIndex = 45
        Me.puvID.Visible = False
        '
        'eCisloU
        '
        Me.eCisloU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.eCisloU.Location = New System.Drawing.Point(6, 34)
        Me.eCisloU.Name = "eCisloU"
        Me.eCisloU.Size = New System.Drawing.Size(163, 20)
        Me.eCisloU.TabIndex = 15
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(3, 18)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(58, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Číslo účtu:"
        '
        'ePoznamka
        '
        Me.ePoznamka.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ePoznamka.Location = New System.Drawing.Point(9, 325)
        Me.ePoznamka.Multiline = True
        Me.ePoznamka.Name = "ePoznamka"
        Me.ePoznamka.Size = New System.Drawing.Size(613, 73)
        Me.ePoznamka.TabIndex = 44
        '
        'adresaradd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(634, 456)
        Me.Controls.Add(Me.ePoznamka)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "adresaradd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Editace adresáře"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.eSleva, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button4 As tools.MyButton
    Friend WithEvents Button1 As tools.MyButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents eEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents eTel2 As System.Windows.Forms.TextBox
    Friend WithEvents eTel As System.Windows.Forms.TextBox
    Friend WithEvents eteltelp As System.Windows.Forms.Label
    Friend WithEvents eKontOsoba As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents eJmeno As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents eDIC As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents eICO As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ePlatce As System.Windows.Forms.CheckBox
    Friend WithEvents eDodavatel As System.Windows.Forms.CheckBox
    Friend WithEvents eOdberatel As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents eSleva As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents eCenaP As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents eCisloU As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents eDodaci As System.Windows.Forms.TextBox
    Friend WithEvents eAdresa As System.Windows.Forms.TextBox
    Friend WithEvents ePoznamka As System.Windows.Forms.TextBox
    Friend WithEvents puvID As System.Windows.Forms.TextBox
    Friend WithEvents id As System.Windows.Forms.TextBox
End Class
