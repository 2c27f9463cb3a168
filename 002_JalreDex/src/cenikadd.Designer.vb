<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cenikadd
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cenikadd))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ePopis = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cenans = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dphnak = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cenanbez = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cena3bez = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cena3s = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cena2bez = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cena2s = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cena1bez = New System.Windows.Forms.TextBox()
        Me.cenapbez = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cena1s = New System.Windows.Forms.TextBox()
        Me.dphp = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cenaps = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button4 = New tools.MyButton()
        Me.Button1 = New tools.MyButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ecol = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.emj = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.bCol = New System.Windows.Forms.TextBox()
        Me.PuvID = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.ePozn = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.eSloz = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.eTPoz1 = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.eTPoz2 = New System.Windows.Forms.TextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.eTolProcVal = New System.Windows.Forms.TextBox()
        Me.eTolProc = New System.Windows.Forms.RadioButton()
        Me.eTolHmotVal = New System.Windows.Forms.TextBox()
        Me.eTolHmot = New System.Windows.Forms.RadioButton()
        Me.eNormVaha = New System.Windows.Forms.TextBox()
        Me.eNorm = New System.Windows.Forms.CheckBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.eTara = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.eTrvan = New System.Windows.Forms.NumericUpDown()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.eDefSarze = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.eE13Def = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.eBarCode = New System.Windows.Forms.TextBox()
        Me.eAutoBC = New System.Windows.Forms.CheckBox()
        Me.eBCType = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.eQRText = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ePLU = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.eTrvan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(117, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Popis:"
        '
        'ePopis
        '
        Me.ePopis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ePopis.Location = New System.Drawing.Point(159, 14)
        Me.ePopis.Name = "ePopis"
        Me.ePopis.Size = New System.Drawing.Size(453, 20)
        Me.ePopis.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Cena nákupní s DPH:"
        '
        'cenans
        '
        Me.cenans.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cenans.Location = New System.Drawing.Point(125, 17)
        Me.cenans.Name = "cenans"
        Me.cenans.Size = New System.Drawing.Size(75, 20)
        Me.cenans.TabIndex = 3
        Me.cenans.Text = "0"
        Me.cenans.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(220, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "DPH Nákup:"
        '
        'dphnak
        '
        Me.dphnak.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dphnak.FormattingEnabled = True
        Me.dphnak.Location = New System.Drawing.Point(294, 16)
        Me.dphnak.Name = "dphnak"
        Me.dphnak.Size = New System.Drawing.Size(56, 21)
        Me.dphnak.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(366, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(124, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Cena nákupní bez DPH:"
        '
        'cenanbez
        '
        Me.cenanbez.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cenanbez.Location = New System.Drawing.Point(496, 17)
        Me.cenanbez.Name = "cenanbez"
        Me.cenanbez.Size = New System.Drawing.Size(75, 20)
        Me.cenanbez.TabIndex = 7
        Me.cenanbez.Text = "0"
        Me.cenanbez.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.cenanbez)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.dphnak)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cenans)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 47)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(607, 47)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.cena3bez)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.cena3s)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.cena2bez)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.cena2s)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.cena1bez)
        Me.GroupBox2.Controls.Add(Me.cenapbez)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.cena1s)
        Me.GroupBox2.Controls.Add(Me.dphp)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.cenaps)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 99)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(603, 128)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        '
        'cena3bez
        '
        Me.cena3bez.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cena3bez.Location = New System.Drawing.Point(495, 91)
        Me.cena3bez.Name = "cena3bez"
        Me.cena3bez.Size = New System.Drawing.Size(75, 20)
        Me.cena3bez.TabIndex = 25
        Me.cena3bez.Text = "0"
        Me.cena3bez.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(365, 93)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(122, 13)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Cena dealer 3 bez DPH:"
        '
        'cena3s
        '
        Me.cena3s.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cena3s.Location = New System.Drawing.Point(124, 91)
        Me.cena3s.Name = "cena3s"
        Me.cena3s.Size = New System.Drawing.Size(75, 20)
        Me.cena3s.TabIndex = 23
        Me.cena3s.Text = "0"
        Me.cena3s.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 93)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(110, 13)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "Cena dealer 3 s DPH:"
        '
        'cena2bez
        '
        Me.cena2bez.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cena2bez.Location = New System.Drawing.Point(495, 65)
        Me.cena2bez.Name = "cena2bez"
        Me.cena2bez.Size = New System.Drawing.Size(75, 20)
        Me.cena2bez.TabIndex = 21
        Me.cena2bez.Text = "0"
        Me.cena2bez.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(365, 67)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(122, 13)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Cena dealer 2 bez DPH:"
        '
        'cena2s
        '
        Me.cena2s.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cena2s.Location = New System.Drawing.Point(124, 65)
        Me.cena2s.Name = "cena2s"
        Me.cena2s.Size = New System.Drawing.Size(75, 20)
        Me.cena2s.TabIndex = 19
        Me.cena2s.Text = "0"
        Me.cena2s.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 67)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(110, 13)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "Cena dealer 2 s DPH:"
        '
        'cena1bez
        '
        Me.cena1bez.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cena1bez.Location = New System.Drawing.Point(495, 38)
        Me.cena1bez.Name = "cena1bez"
        Me.cena1bez.Size = New System.Drawing.Size(75, 20)
        Me.cena1bez.TabIndex = 17
        Me.cena1bez.Text = "0"
        Me.cena1bez.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cenapbez
        '
        Me.cenapbez.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cenapbez.Location = New System.Drawing.Point(495, 13)
        Me.cenapbez.Name = "cenapbez"
        Me.cenapbez.Size = New System.Drawing.Size(75, 20)
        Me.cenapbez.TabIndex = 13
        Me.cenapbez.Text = "0"
        Me.cenapbez.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(365, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(122, 13)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Cena dealer 1 bez DPH:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(365, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(123, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Cena prodejní bez DPH:"
        '
        'cena1s
        '
        Me.cena1s.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cena1s.Location = New System.Drawing.Point(124, 38)
        Me.cena1s.Name = "cena1s"
        Me.cena1s.Size = New System.Drawing.Size(75, 20)
        Me.cena1s.TabIndex = 15
        Me.cena1s.Text = "0"
        Me.cena1s.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dphp
        '
        Me.dphp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dphp.FormattingEnabled = True
        Me.dphp.Location = New System.Drawing.Point(292, 12)
        Me.dphp.Name = "dphp"
        Me.dphp.Size = New System.Drawing.Size(55, 21)
        Me.dphp.TabIndex = 11
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(110, 13)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Cena dealer 1 s DPH:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(218, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(66, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "DPH Prodej:"
        '
        'cenaps
        '
        Me.cenaps.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cenaps.Location = New System.Drawing.Point(124, 13)
        Me.cenaps.Name = "cenaps"
        Me.cenaps.Size = New System.Drawing.Size(75, 20)
        Me.cenaps.TabIndex = 9
        Me.cenaps.Text = "0"
        Me.cenaps.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(111, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Cena prodejní s DPH:"
        '
        'Button4
        '
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Image = My.Resources.Resources.door_icone_6183_32
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(104, 474)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(84, 40)
        Me.Button4.TabIndex = 42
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
        Me.Button1.Location = New System.Drawing.Point(6, 474)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(84, 40)
        Me.Button1.TabIndex = 41
        Me.Button1.Text = "Ulož"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.ecol)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.emj)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 230)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(199, 90)
        Me.GroupBox3.TabIndex = 43
        Me.GroupBox3.TabStop = False
        '
        'ecol
        '
        Me.ecol.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ecol.Location = New System.Drawing.Point(93, 39)
        Me.ecol.Name = "ecol"
        Me.ecol.Size = New System.Drawing.Size(100, 23)
        Me.ecol.TabIndex = 5
        Me.ecol.Text = "Klikni pro výběr"
        Me.ecol.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 39)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(77, 13)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Barva tlačítka:"
        '
        'emj
        '
        Me.emj.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.emj.FormattingEnabled = True
        Me.emj.Location = New System.Drawing.Point(96, 13)
        Me.emj.Name = "emj"
        Me.emj.Size = New System.Drawing.Size(97, 21)
        Me.emj.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(84, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Měrná jednotka:"
        '
        'bCol
        '
        Me.bCol.Enabled = False
        Me.bCol.Location = New System.Drawing.Point(194, 474)
        Me.bCol.Name = "bCol"
        Me.bCol.Size = New System.Drawing.Size(100, 20)
        Me.bCol.TabIndex = 6
        Me.bCol.Visible = False
        '
        'PuvID
        '
        Me.PuvID.Enabled = False
        Me.PuvID.Location = New System.Drawing.Point(194, 494)
        Me.PuvID.Name = "PuvID"
        Me.PuvID.Size = New System.Drawing.Size(100, 20)
        Me.PuvID.TabIndex = 4
        Me.PuvID.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.ePozn)
        Me.GroupBox4.Location = New System.Drawing.Point(629, 14)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(301, 113)
        Me.GroupBox4.TabIndex = 44
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Poznámka"
        '
        'ePozn
        '
        Me.ePozn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ePozn.Location = New System.Drawing.Point(6, 19)
        Me.ePozn.Multiline = True
        Me.ePozn.Name = "ePozn"
        Me.ePozn.Size = New System.Drawing.Size(285, 82)
        Me.ePozn.TabIndex = 1
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.eSloz)
        Me.GroupBox5.Location = New System.Drawing.Point(629, 133)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(301, 113)
        Me.GroupBox5.TabIndex = 45
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Složení"
        '
        'eSloz
        '
        Me.eSloz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.eSloz.Location = New System.Drawing.Point(6, 19)
        Me.eSloz.Multiline = True
        Me.eSloz.Name = "eSloz"
        Me.eSloz.Size = New System.Drawing.Size(285, 82)
        Me.eSloz.TabIndex = 1
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.eTPoz1)
        Me.GroupBox6.Location = New System.Drawing.Point(629, 257)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(301, 113)
        Me.GroupBox6.TabIndex = 46
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Tisknutelná poznámka 1"
        '
        'eTPoz1
        '
        Me.eTPoz1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.eTPoz1.Location = New System.Drawing.Point(6, 19)
        Me.eTPoz1.Multiline = True
        Me.eTPoz1.Name = "eTPoz1"
        Me.eTPoz1.Size = New System.Drawing.Size(285, 82)
        Me.eTPoz1.TabIndex = 1
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox7.Controls.Add(Me.eTPoz2)
        Me.GroupBox7.Location = New System.Drawing.Point(629, 376)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(301, 113)
        Me.GroupBox7.TabIndex = 47
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Tisknutelná poznámka 2"
        '
        'eTPoz2
        '
        Me.eTPoz2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.eTPoz2.Location = New System.Drawing.Point(6, 19)
        Me.eTPoz2.Multiline = True
        Me.eTPoz2.Name = "eTPoz2"
        Me.eTPoz2.Size = New System.Drawing.Size(285, 82)
        Me.eTPoz2.TabIndex = 1
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox8.Controls.Add(Me.eTolProcVal)
        Me.GroupBox8.Controls.Add(Me.eTolProc)
        Me.GroupBox8.Controls.Add(Me.eTolHmotVal)
        Me.GroupBox8.Controls.Add(Me.eTolHmot)
        Me.GroupBox8.Controls.Add(Me.eNormVaha)
        Me.GroupBox8.Controls.Add(Me.eNorm)
        Me.GroupBox8.Location = New System.Drawing.Point(213, 230)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(252, 90)
        Me.GroupBox8.TabIndex = 48
        Me.GroupBox8.TabStop = False
        '
        'eTolProcVal
        '
        Me.eTolProcVal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.eTolProcVal.Location = New System.Drawing.Point(159, 60)
        Me.eTolProcVal.Name = "eTolProcVal"
        Me.eTolProcVal.ReadOnly = True
        Me.eTolProcVal.Size = New System.Drawing.Size(75, 20)
        Me.eTolProcVal.TabIndex = 5
        Me.eTolProcVal.Text = "0"
        Me.eTolProcVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'eTolProc
        '
        Me.eTolProc.AutoSize = True
        Me.eTolProc.Enabled = False
        Me.eTolProc.Location = New System.Drawing.Point(6, 60)
        Me.eTolProc.Name = "eTolProc"
        Me.eTolProc.Size = New System.Drawing.Size(112, 17)
        Me.eTolProc.TabIndex = 4
        Me.eTolProc.Text = "Tolerance procent"
        Me.eTolProc.UseVisualStyleBackColor = True
        '
        'eTolHmotVal
        '
        Me.eTolHmotVal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.eTolHmotVal.Location = New System.Drawing.Point(159, 37)
        Me.eTolHmotVal.Name = "eTolHmotVal"
        Me.eTolHmotVal.ReadOnly = True
        Me.eTolHmotVal.Size = New System.Drawing.Size(75, 20)
        Me.eTolHmotVal.TabIndex = 3
        Me.eTolHmotVal.Text = "0"
        Me.eTolHmotVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'eTolHmot
        '
        Me.eTolHmot.AutoSize = True
        Me.eTolHmot.Checked = True
        Me.eTolHmot.Enabled = False
        Me.eTolHmot.Location = New System.Drawing.Point(6, 35)
        Me.eTolHmot.Name = "eTolHmot"
        Me.eTolHmot.Size = New System.Drawing.Size(119, 17)
        Me.eTolHmot.TabIndex = 2
        Me.eTolHmot.TabStop = True
        Me.eTolHmot.Text = "Tolerance hmotnost"
        Me.eTolHmot.UseVisualStyleBackColor = True
        '
        'eNormVaha
        '
        Me.eNormVaha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.eNormVaha.Location = New System.Drawing.Point(159, 14)
        Me.eNormVaha.Name = "eNormVaha"
        Me.eNormVaha.ReadOnly = True
        Me.eNormVaha.Size = New System.Drawing.Size(75, 20)
        Me.eNormVaha.TabIndex = 1
        Me.eNormVaha.Text = "0"
        Me.eNormVaha.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'eNorm
        '
        Me.eNorm.AutoSize = True
        Me.eNorm.Location = New System.Drawing.Point(6, 15)
        Me.eNorm.Name = "eNorm"
        Me.eNorm.Size = New System.Drawing.Size(149, 17)
        Me.eNorm.TabIndex = 0
        Me.eNorm.Text = "Normovaná váha výrobku"
        Me.eNorm.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox9.Controls.Add(Me.eTara)
        Me.GroupBox9.Controls.Add(Me.Label16)
        Me.GroupBox9.Location = New System.Drawing.Point(471, 230)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(141, 90)
        Me.GroupBox9.TabIndex = 49
        Me.GroupBox9.TabStop = False
        '
        'eTara
        '
        Me.eTara.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.eTara.Location = New System.Drawing.Point(60, 14)
        Me.eTara.Name = "eTara"
        Me.eTara.Size = New System.Drawing.Size(75, 20)
        Me.eTara.TabIndex = 2
        Me.eTara.Text = "0"
        Me.eTara.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Auto.tára:"
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox10.Controls.Add(Me.eTrvan)
        Me.GroupBox10.Controls.Add(Me.Label19)
        Me.GroupBox10.Controls.Add(Me.eDefSarze)
        Me.GroupBox10.Controls.Add(Me.Label18)
        Me.GroupBox10.Location = New System.Drawing.Point(8, 323)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(199, 90)
        Me.GroupBox10.TabIndex = 50
        Me.GroupBox10.TabStop = False
        '
        'eTrvan
        '
        Me.eTrvan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.eTrvan.Location = New System.Drawing.Point(93, 14)
        Me.eTrvan.Name = "eTrvan"
        Me.eTrvan.Size = New System.Drawing.Size(77, 20)
        Me.eTrvan.TabIndex = 1
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 16)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(62, 13)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Trvanlivost:"
        '
        'eDefSarze
        '
        Me.eDefSarze.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.eDefSarze.FormattingEnabled = True
        Me.eDefSarze.Location = New System.Drawing.Point(9, 55)
        Me.eDefSarze.Name = "eDefSarze"
        Me.eDefSarze.Size = New System.Drawing.Size(184, 21)
        Me.eDefSarze.TabIndex = 5
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 39)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(77, 13)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "Definice šarže:"
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox11.Controls.Add(Me.Button3)
        Me.GroupBox11.Controls.Add(Me.eE13Def)
        Me.GroupBox11.Controls.Add(Me.Label21)
        Me.GroupBox11.Controls.Add(Me.eBarCode)
        Me.GroupBox11.Controls.Add(Me.eAutoBC)
        Me.GroupBox11.Controls.Add(Me.eBCType)
        Me.GroupBox11.Controls.Add(Me.Label17)
        Me.GroupBox11.Location = New System.Drawing.Point(213, 323)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(398, 90)
        Me.GroupBox11.TabIndex = 49
        Me.GroupBox11.TabStop = False
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Location = New System.Drawing.Point(318, 58)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 10
        Me.Button3.Text = "Náhled"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'eE13Def
        '
        Me.eE13Def.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.eE13Def.Enabled = False
        Me.eE13Def.FormattingEnabled = True
        Me.eE13Def.Items.AddRange(New Object() {"PLU(6)/VAHA(5 XXXXX)", "PLU(6)/VAHA(4 X.XXX)", "PLU(6)/VAHA(4 XX.XX)", "PLU(6)/VAHA(5 XX.XXX)", "PLU(6)/VAHA(5 XXXX.X)"})
        Me.eE13Def.Location = New System.Drawing.Point(98, 60)
        Me.eE13Def.Name = "eE13Def"
        Me.eE13Def.Size = New System.Drawing.Size(154, 21)
        Me.eE13Def.TabIndex = 9
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(6, 63)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(86, 13)
        Me.Label21.TabIndex = 8
        Me.Label21.Text = "EAN13 Definice:"
        '
        'eBarCode
        '
        Me.eBarCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.eBarCode.Location = New System.Drawing.Point(258, 36)
        Me.eBarCode.Name = "eBarCode"
        Me.eBarCode.Size = New System.Drawing.Size(134, 20)
        Me.eBarCode.TabIndex = 7
        '
        'eAutoBC
        '
        Me.eAutoBC.AutoSize = True
        Me.eAutoBC.Location = New System.Drawing.Point(8, 14)
        Me.eAutoBC.Name = "eAutoBC"
        Me.eAutoBC.Size = New System.Drawing.Size(191, 17)
        Me.eAutoBC.TabIndex = 6
        Me.eAutoBC.Text = "Automaticky generovat čárový kód"
        Me.eAutoBC.UseVisualStyleBackColor = True
        '
        'eBCType
        '
        Me.eBCType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.eBCType.FormattingEnabled = True
        Me.eBCType.Items.AddRange(New Object() {"UPC-A", "UPC-E", "UPC 2 Digit Ext.", "UPC 5 Digit Ext.", "EAN-13", "JAN-13", "EAN-8", "ITF-14", "Interleaved 2 of 5", "Standard 2 of 5", "Codabar", "PostNet", "Bookland/ISBN", "Code 11", "Code 39", "Code 39 Extended", "Code 93", "Code 128", "Code 128-A", "Code 128-B", "Code 128-C", "LOGMARS", "MSI", "Telepen", "FIM"})
        Me.eBCType.Location = New System.Drawing.Point(65, 36)
        Me.eBCType.Name = "eBCType"
        Me.eBCType.Size = New System.Drawing.Size(187, 21)
        Me.eBCType.TabIndex = 2
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(5, 39)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(54, 13)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Bar Code:"
        '
        'GroupBox12
        '
        Me.GroupBox12.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox12.Controls.Add(Me.Button2)
        Me.GroupBox12.Controls.Add(Me.eQRText)
        Me.GroupBox12.Controls.Add(Me.Label20)
        Me.GroupBox12.Location = New System.Drawing.Point(6, 415)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(604, 39)
        Me.GroupBox12.TabIndex = 51
        Me.GroupBox12.TabStop = False
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(514, 10)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "Náhled"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'eQRText
        '
        Me.eQRText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.eQRText.Location = New System.Drawing.Point(82, 13)
        Me.eQRText.Name = "eQRText"
        Me.eQRText.Size = New System.Drawing.Size(426, 20)
        Me.eQRText.TabIndex = 1
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(8, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(71, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "QRCode text:"
        '
        'ePLU
        '
        Me.ePLU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ePLU.Location = New System.Drawing.Point(50, 14)
        Me.ePLU.Name = "ePLU"
        Me.ePLU.Size = New System.Drawing.Size(61, 20)
        Me.ePLU.TabIndex = 53
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(13, 16)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(31, 13)
        Me.Label22.TabIndex = 52
        Me.Label22.Text = "PLU:"
        '
        'cenikadd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(944, 526)
        Me.Controls.Add(Me.ePLU)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.GroupBox12)
        Me.Controls.Add(Me.GroupBox11)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.bCol)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.PuvID)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ePopis)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "cenikadd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Editace ceníkové položky"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.eTrvan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ePopis As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cenans As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dphnak As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cenanbez As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cenapbez As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dphp As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cenaps As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cena3bez As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cena3s As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cena2bez As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cena2s As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cena1bez As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cena1s As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Button4 As tools.MyButton
    Friend WithEvents Button1 As tools.MyButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents emj As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ePozn As System.Windows.Forms.TextBox
    Friend WithEvents PuvID As System.Windows.Forms.TextBox
    Friend WithEvents ecol As System.Windows.Forms.Label
    Friend WithEvents bCol As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents eSloz As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents eTPoz1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents eTPoz2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents eTolProcVal As System.Windows.Forms.TextBox
    Friend WithEvents eTolProc As System.Windows.Forms.RadioButton
    Friend WithEvents eTolHmotVal As System.Windows.Forms.TextBox
    Friend WithEvents eTolHmot As System.Windows.Forms.RadioButton
    Friend WithEvents eNormVaha As System.Windows.Forms.TextBox
    Friend WithEvents eNorm As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents eTara As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents eTrvan As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents eBCType As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents eDefSarze As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents eQRText As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents eAutoBC As System.Windows.Forms.CheckBox
    Friend WithEvents eBarCode As System.Windows.Forms.TextBox
    Friend WithEvents eE13Def As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ePLU As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
End Class
