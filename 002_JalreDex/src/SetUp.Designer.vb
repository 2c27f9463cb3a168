<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SetUp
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

  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SetUp))
    Me.Button1 = New JalreDex.tools.MyButton()
    Me.cAdresa = New System.Windows.Forms.TextBox()
    Me.regist = New System.Windows.Forms.TextBox()
    Me.Label9 = New System.Windows.Forms.Label()
    Me.cUcet = New System.Windows.Forms.TextBox()
    Me.Label8 = New System.Windows.Forms.Label()
    Me.TaxIdBox = New System.Windows.Forms.TextBox()
    Me.Label7 = New System.Windows.Forms.Label()
    Me.cICO = New System.Windows.Forms.TextBox()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.SQLPass = New System.Windows.Forms.TextBox()
    Me.DatabaseUserBox = New System.Windows.Forms.TextBox()
    Me.DatabaseServerBox = New System.Windows.Forms.TextBox()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.cFIRMA = New System.Windows.Forms.TextBox()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.TabControl1 = New System.Windows.Forms.TabControl()
    Me.ComPort = New System.Windows.Forms.TabPage()
    Me.GroupBox5 = New System.Windows.Forms.GroupBox()
    Me.autoProc = New System.Windows.Forms.TextBox()
    Me.autoTime = New System.Windows.Forms.NumericUpDown()
    Me.Label25 = New System.Windows.Forms.Label()
    Me.autoMin = New System.Windows.Forms.TextBox()
    Me.Label24 = New System.Windows.Forms.Label()
    Me.Label23 = New System.Windows.Forms.Label()
    Me.autoTisk = New System.Windows.Forms.CheckBox()
    Me.GroupBox4 = New System.Windows.Forms.GroupBox()
    Me.ChRVstup = New System.Windows.Forms.CheckBox()
    Me.addPLU = New System.Windows.Forms.CheckBox()
    Me.addEAN = New System.Windows.Forms.CheckBox()
    Me.Label19 = New System.Windows.Forms.Label()
    Me.sortOrder = New System.Windows.Forms.ComboBox()
    Me.cMaxim = New System.Windows.Forms.CheckBox()
    Me.GroupBox3 = New System.Windows.Forms.GroupBox()
    Me.kodyZeme = New System.Windows.Forms.TextBox()
    Me.Label22 = New System.Windows.Forms.Label()
    Me.Label21 = New System.Windows.Forms.Label()
    Me.saveZeme = New System.Windows.Forms.CheckBox()
    Me.saveSarze = New System.Windows.Forms.CheckBox()
    Me.GroupBox2 = New System.Windows.Forms.GroupBox()
    Me.WriteAlibi = New System.Windows.Forms.CheckBox()
    Me.CasTime = New System.Windows.Forms.NumericUpDown()
    Me.Label20 = New System.Windows.Forms.Label()
    Me.Proto = New System.Windows.Forms.ComboBox()
    Me.Label18 = New System.Windows.Forms.Label()
    Me.PortNo = New System.Windows.Forms.NumericUpDown()
    Me.Label17 = New System.Windows.Forms.Label()
    Me.TabPage2 = New System.Windows.Forms.TabPage()
    Me.Button6 = New System.Windows.Forms.Button()
    Me.Button5 = New System.Windows.Forms.Button()
    Me.Button4 = New System.Windows.Forms.Button()
    Me.Button3 = New System.Windows.Forms.Button()
    Me.Button2 = New System.Windows.Forms.Button()
    Me.exStitek = New System.Windows.Forms.TextBox()
    Me.obStitek = New System.Windows.Forms.TextBox()
    Me.paStitek = New System.Windows.Forms.TextBox()
    Me.kaStitek = New System.Windows.Forms.TextBox()
    Me.bastitek = New System.Windows.Forms.TextBox()
    Me.MyButton1 = New JalreDex.tools.MyButton()
    Me.exPrinter = New System.Windows.Forms.ComboBox()
    Me.obPrinter = New System.Windows.Forms.ComboBox()
    Me.paPrinter = New System.Windows.Forms.ComboBox()
    Me.kaPrinter = New System.Windows.Forms.ComboBox()
    Me.baPrinter = New System.Windows.Forms.ComboBox()
    Me.Label16 = New System.Windows.Forms.Label()
    Me.Label15 = New System.Windows.Forms.Label()
    Me.Label14 = New System.Windows.Forms.Label()
    Me.Label13 = New System.Windows.Forms.Label()
    Me.Label12 = New System.Windows.Forms.Label()
    Me.Label11 = New System.Windows.Forms.Label()
    Me.Label10 = New System.Windows.Forms.Label()
    Me.ComSpeed = New System.Windows.Forms.ComboBox()
    Me.Label26 = New System.Windows.Forms.Label()
    Me.GroupBox1.SuspendLayout()
    Me.TabControl1.SuspendLayout()
    Me.ComPort.SuspendLayout()
    Me.GroupBox5.SuspendLayout()
    CType(Me.autoTime, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GroupBox4.SuspendLayout()
    Me.GroupBox3.SuspendLayout()
    Me.GroupBox2.SuspendLayout()
    CType(Me.CasTime, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PortNo, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.TabPage2.SuspendLayout()
    Me.SuspendLayout()
    '
    'Button1
    '
    Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
    Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.Button1.Image = My.Resources.Resources.tick_icone_7522_32
    Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Button1.Location = New System.Drawing.Point(735, 492)
    Me.Button1.Name = "Button1"
    Me.Button1.Size = New System.Drawing.Size(84, 40)
    Me.Button1.TabIndex = 30
    Me.Button1.Text = "Ulož"
    Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Button1.UseVisualStyleBackColor = True
    '
    'cAdresa
    '
    Me.cAdresa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.cAdresa.Location = New System.Drawing.Point(86, 43)
    Me.cAdresa.Multiline = True
    Me.cAdresa.Name = "cAdresa"
    Me.cAdresa.Size = New System.Drawing.Size(205, 74)
    Me.cAdresa.TabIndex = 2
    '
    'regist
    '
    Me.regist.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.regist.Location = New System.Drawing.Point(86, 123)
    Me.regist.Name = "regist"
    Me.regist.Size = New System.Drawing.Size(471, 20)
    Me.regist.TabIndex = 6
    '
    'Label9
    '
    Me.Label9.AutoSize = True
    Me.Label9.BackColor = System.Drawing.Color.Transparent
    Me.Label9.Location = New System.Drawing.Point(19, 125)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(61, 13)
    Me.Label9.TabIndex = 71
    Me.Label9.Text = "Registrace:"
    '
    'cUcet
    '
    Me.cUcet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.cUcet.Location = New System.Drawing.Point(369, 97)
    Me.cUcet.Name = "cUcet"
    Me.cUcet.Size = New System.Drawing.Size(188, 20)
    Me.cUcet.TabIndex = 5
    '
    'Label8
    '
    Me.Label8.AutoSize = True
    Me.Label8.BackColor = System.Drawing.Color.Transparent
    Me.Label8.Location = New System.Drawing.Point(303, 99)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(58, 13)
    Me.Label8.TabIndex = 70
    Me.Label8.Text = "Číslo účtu:"
    '
    'TaxIdBox
    '
    Me.TaxIdBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.TaxIdBox.Location = New System.Drawing.Point(369, 69)
    Me.TaxIdBox.Name = "TaxIdBox"
    Me.TaxIdBox.Size = New System.Drawing.Size(188, 20)
    Me.TaxIdBox.TabIndex = 4
    '
    'Label7
    '
    Me.Label7.AutoSize = True
    Me.Label7.BackColor = System.Drawing.Color.Transparent
    Me.Label7.Location = New System.Drawing.Point(303, 72)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(28, 13)
    Me.Label7.TabIndex = 69
    Me.Label7.Text = "DIČ:"
    '
    'cICO
    '
    Me.cICO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.cICO.Location = New System.Drawing.Point(369, 43)
    Me.cICO.Name = "cICO"
    Me.cICO.Size = New System.Drawing.Size(188, 20)
    Me.cICO.TabIndex = 3
    '
    'Label6
    '
    Me.Label6.AutoSize = True
    Me.Label6.BackColor = System.Drawing.Color.Transparent
    Me.Label6.Location = New System.Drawing.Point(303, 46)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(28, 13)
    Me.Label6.TabIndex = 68
    Me.Label6.Text = "IČO:"
    '
    'GroupBox1
    '
    Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
    Me.GroupBox1.Controls.Add(Me.SQLPass)
    Me.GroupBox1.Controls.Add(Me.DatabaseUserBox)
    Me.GroupBox1.Controls.Add(Me.DatabaseServerBox)
    Me.GroupBox1.Controls.Add(Me.Label5)
    Me.GroupBox1.Controls.Add(Me.Label4)
    Me.GroupBox1.Controls.Add(Me.Label3)
    Me.GroupBox1.Enabled = False
    Me.GroupBox1.Location = New System.Drawing.Point(590, 346)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(120, 107)
    Me.GroupBox1.TabIndex = 67
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "Nastavení databáze"
    Me.GroupBox1.Visible = False
    '
    'SQLPass
    '
    Me.SQLPass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.SQLPass.Enabled = False
    Me.SQLPass.Location = New System.Drawing.Point(99, 76)
    Me.SQLPass.Name = "SQLPass"
    Me.SQLPass.Size = New System.Drawing.Size(120, 20)
    Me.SQLPass.TabIndex = 12
    '
    'DatabaseUserBox
    '
    Me.DatabaseUserBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.DatabaseUserBox.Enabled = False
    Me.DatabaseUserBox.Location = New System.Drawing.Point(99, 51)
    Me.DatabaseUserBox.Name = "DatabaseUserBox"
    Me.DatabaseUserBox.Size = New System.Drawing.Size(120, 20)
    Me.DatabaseUserBox.TabIndex = 11
    '
    'DatabaseServerBox
    '
    Me.DatabaseServerBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.DatabaseServerBox.Enabled = False
    Me.DatabaseServerBox.Location = New System.Drawing.Point(99, 29)
    Me.DatabaseServerBox.Name = "DatabaseServerBox"
    Me.DatabaseServerBox.Size = New System.Drawing.Size(186, 20)
    Me.DatabaseServerBox.TabIndex = 10
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.Location = New System.Drawing.Point(12, 79)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(37, 13)
    Me.Label5.TabIndex = 2
    Me.Label5.Text = "Heslo:"
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.Location = New System.Drawing.Point(12, 54)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(48, 13)
    Me.Label4.TabIndex = 1
    Me.Label4.Text = "Uživatel:"
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Location = New System.Drawing.Point(12, 32)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(81, 13)
    Me.Label3.TabIndex = 0
    Me.Label3.Text = "Adresa serveru:"
    '
    'cFIRMA
    '
    Me.cFIRMA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.cFIRMA.Location = New System.Drawing.Point(86, 19)
    Me.cFIRMA.Name = "cFIRMA"
    Me.cFIRMA.Size = New System.Drawing.Size(471, 20)
    Me.cFIRMA.TabIndex = 1
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.BackColor = System.Drawing.Color.Transparent
    Me.Label2.Location = New System.Drawing.Point(17, 46)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(43, 13)
    Me.Label2.TabIndex = 66
    Me.Label2.Text = "Adresa:"
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.BackColor = System.Drawing.Color.Transparent
    Me.Label1.Location = New System.Drawing.Point(17, 22)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(35, 13)
    Me.Label1.TabIndex = 65
    Me.Label1.Text = "Firma:"
    '
    'TabControl1
    '
    Me.TabControl1.Controls.Add(Me.ComPort)
    Me.TabControl1.Controls.Add(Me.TabPage2)
    Me.TabControl1.Location = New System.Drawing.Point(0, 1)
    Me.TabControl1.Name = "TabControl1"
    Me.TabControl1.SelectedIndex = 0
    Me.TabControl1.Size = New System.Drawing.Size(829, 485)
    Me.TabControl1.TabIndex = 73
    '
    'ComPort
    '
    Me.ComPort.Controls.Add(Me.GroupBox5)
    Me.ComPort.Controls.Add(Me.GroupBox4)
    Me.ComPort.Controls.Add(Me.GroupBox3)
    Me.ComPort.Controls.Add(Me.GroupBox2)
    Me.ComPort.Controls.Add(Me.Label1)
    Me.ComPort.Controls.Add(Me.cAdresa)
    Me.ComPort.Controls.Add(Me.Label2)
    Me.ComPort.Controls.Add(Me.regist)
    Me.ComPort.Controls.Add(Me.cFIRMA)
    Me.ComPort.Controls.Add(Me.Label9)
    Me.ComPort.Controls.Add(Me.GroupBox1)
    Me.ComPort.Controls.Add(Me.Label6)
    Me.ComPort.Controls.Add(Me.cUcet)
    Me.ComPort.Controls.Add(Me.cICO)
    Me.ComPort.Controls.Add(Me.Label8)
    Me.ComPort.Controls.Add(Me.Label7)
    Me.ComPort.Controls.Add(Me.TaxIdBox)
    Me.ComPort.Location = New System.Drawing.Point(4, 22)
    Me.ComPort.Name = "ComPort"
    Me.ComPort.Padding = New System.Windows.Forms.Padding(3)
    Me.ComPort.Size = New System.Drawing.Size(821, 459)
    Me.ComPort.TabIndex = 0
    Me.ComPort.Text = "Obecné"
    Me.ComPort.UseVisualStyleBackColor = True
    '
    'GroupBox5
    '
    Me.GroupBox5.Controls.Add(Me.autoProc)
    Me.GroupBox5.Controls.Add(Me.autoTime)
    Me.GroupBox5.Controls.Add(Me.Label25)
    Me.GroupBox5.Controls.Add(Me.autoMin)
    Me.GroupBox5.Controls.Add(Me.Label24)
    Me.GroupBox5.Controls.Add(Me.Label23)
    Me.GroupBox5.Controls.Add(Me.autoTisk)
    Me.GroupBox5.Location = New System.Drawing.Point(325, 324)
    Me.GroupBox5.Name = "GroupBox5"
    Me.GroupBox5.Size = New System.Drawing.Size(302, 114)
    Me.GroupBox5.TabIndex = 80
    Me.GroupBox5.TabStop = False
    Me.GroupBox5.Text = "Automatický tisk"
    '
    'autoProc
    '
    Me.autoProc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.autoProc.Location = New System.Drawing.Point(243, 36)
    Me.autoProc.Name = "autoProc"
    Me.autoProc.Size = New System.Drawing.Size(50, 20)
    Me.autoProc.TabIndex = 7
    Me.autoProc.Text = "0"
    '
    'autoTime
    '
    Me.autoTime.Location = New System.Drawing.Point(243, 88)
    Me.autoTime.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
    Me.autoTime.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
    Me.autoTime.Name = "autoTime"
    Me.autoTime.Size = New System.Drawing.Size(50, 20)
    Me.autoTime.TabIndex = 6
    Me.autoTime.Value = New Decimal(New Integer() {10, 0, 0, 0})
    '
    'Label25
    '
    Me.Label25.AutoSize = True
    Me.Label25.Location = New System.Drawing.Point(6, 90)
    Me.Label25.Name = "Label25"
    Me.Label25.Size = New System.Drawing.Size(175, 13)
    Me.Label25.TabIndex = 5
    Me.Label25.Text = "Časová prodleva pro kontrolu (sec):"
    '
    'autoMin
    '
    Me.autoMin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.autoMin.Location = New System.Drawing.Point(243, 62)
    Me.autoMin.Name = "autoMin"
    Me.autoMin.Size = New System.Drawing.Size(50, 20)
    Me.autoMin.TabIndex = 4
    Me.autoMin.Text = "0"
    '
    'Label24
    '
    Me.Label24.AutoSize = True
    Me.Label24.Location = New System.Drawing.Point(6, 65)
    Me.Label24.Name = "Label24"
    Me.Label24.Size = New System.Drawing.Size(178, 13)
    Me.Label24.TabIndex = 3
    Me.Label24.Text = "Minimální hodnota vážení (hmot mj):"
    '
    'Label23
    '
    Me.Label23.AutoSize = True
    Me.Label23.Location = New System.Drawing.Point(6, 41)
    Me.Label23.Name = "Label23"
    Me.Label23.Size = New System.Drawing.Size(235, 13)
    Me.Label23.TabIndex = 1
    Me.Label23.Text = "Odchylka tolerance hmotnosti pro tisk (hmot mj) :"
    '
    'autoTisk
    '
    Me.autoTisk.AutoSize = True
    Me.autoTisk.Location = New System.Drawing.Point(8, 17)
    Me.autoTisk.Name = "autoTisk"
    Me.autoTisk.Size = New System.Drawing.Size(213, 17)
    Me.autoTisk.TabIndex = 0
    Me.autoTisk.Text = "Tisknout automaticky štítek po ustálení"
    Me.autoTisk.UseVisualStyleBackColor = True
    '
    'GroupBox4
    '
    Me.GroupBox4.Controls.Add(Me.ChRVstup)
    Me.GroupBox4.Controls.Add(Me.addPLU)
    Me.GroupBox4.Controls.Add(Me.addEAN)
    Me.GroupBox4.Controls.Add(Me.Label19)
    Me.GroupBox4.Controls.Add(Me.sortOrder)
    Me.GroupBox4.Controls.Add(Me.cMaxim)
    Me.GroupBox4.Location = New System.Drawing.Point(20, 319)
    Me.GroupBox4.Name = "GroupBox4"
    Me.GroupBox4.Size = New System.Drawing.Size(299, 114)
    Me.GroupBox4.TabIndex = 79
    Me.GroupBox4.TabStop = False
    '
    'ChRVstup
    '
    Me.ChRVstup.AutoSize = True
    Me.ChRVstup.BackColor = System.Drawing.Color.Transparent
    Me.ChRVstup.Location = New System.Drawing.Point(9, 73)
    Me.ChRVstup.Name = "ChRVstup"
    Me.ChRVstup.Size = New System.Drawing.Size(115, 17)
    Me.ChRVstup.TabIndex = 81
    Me.ChRVstup.Text = "Povolit ruční vstup"
    Me.ChRVstup.UseVisualStyleBackColor = False
    '
    'addPLU
    '
    Me.addPLU.AutoSize = True
    Me.addPLU.BackColor = System.Drawing.Color.Transparent
    Me.addPLU.Location = New System.Drawing.Point(9, 54)
    Me.addPLU.Name = "addPLU"
    Me.addPLU.Size = New System.Drawing.Size(164, 17)
    Me.addPLU.TabIndex = 80
    Me.addPLU.Text = "Do tlačítka artiklu přidat PLU"
    Me.addPLU.UseVisualStyleBackColor = False
    '
    'addEAN
    '
    Me.addEAN.AutoSize = True
    Me.addEAN.BackColor = System.Drawing.Color.Transparent
    Me.addEAN.Location = New System.Drawing.Point(9, 37)
    Me.addEAN.Name = "addEAN"
    Me.addEAN.Size = New System.Drawing.Size(179, 17)
    Me.addEAN.TabIndex = 79
    Me.addEAN.Text = "Do tlačítka artiklu přidat EAN ID"
    Me.addEAN.UseVisualStyleBackColor = False
    '
    'Label19
    '
    Me.Label19.AutoSize = True
    Me.Label19.Location = New System.Drawing.Point(6, 16)
    Me.Label19.Name = "Label19"
    Me.Label19.Size = New System.Drawing.Size(96, 13)
    Me.Label19.TabIndex = 76
    Me.Label19.Text = "Řazení sortimentu:"
    '
    'sortOrder
    '
    Me.sortOrder.FormattingEnabled = True
    Me.sortOrder.Items.AddRange(New Object() {"EAN ID", "PLU", "NÁZEV"})
    Me.sortOrder.Location = New System.Drawing.Point(110, 13)
    Me.sortOrder.Name = "sortOrder"
    Me.sortOrder.Size = New System.Drawing.Size(174, 21)
    Me.sortOrder.TabIndex = 77
    '
    'cMaxim
    '
    Me.cMaxim.AutoSize = True
    Me.cMaxim.BackColor = System.Drawing.Color.Transparent
    Me.cMaxim.Location = New System.Drawing.Point(9, 91)
    Me.cMaxim.Name = "cMaxim"
    Me.cMaxim.Size = New System.Drawing.Size(190, 17)
    Me.cMaxim.TabIndex = 78
    Me.cMaxim.Text = "Spouštět aplikaci maximalizovanou"
    Me.cMaxim.UseVisualStyleBackColor = False
    '
    'GroupBox3
    '
    Me.GroupBox3.Controls.Add(Me.kodyZeme)
    Me.GroupBox3.Controls.Add(Me.Label22)
    Me.GroupBox3.Controls.Add(Me.Label21)
    Me.GroupBox3.Controls.Add(Me.saveZeme)
    Me.GroupBox3.Controls.Add(Me.saveSarze)
    Me.GroupBox3.Location = New System.Drawing.Point(291, 156)
    Me.GroupBox3.Name = "GroupBox3"
    Me.GroupBox3.Size = New System.Drawing.Size(409, 121)
    Me.GroupBox3.TabIndex = 78
    Me.GroupBox3.TabStop = False
    '
    'kodyZeme
    '
    Me.kodyZeme.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.kodyZeme.Location = New System.Drawing.Point(114, 67)
    Me.kodyZeme.Name = "kodyZeme"
    Me.kodyZeme.Size = New System.Drawing.Size(285, 20)
    Me.kodyZeme.TabIndex = 13
    '
    'Label22
    '
    Me.Label22.AutoSize = True
    Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.Label22.Location = New System.Drawing.Point(4, 92)
    Me.Label22.Name = "Label22"
    Me.Label22.Size = New System.Drawing.Size(395, 13)
    Me.Label22.TabIndex = 79
    Me.Label22.Text = "Kódy zemí pro narozeno, vykrmeno, poraženo oddělené čárkou. Např.: CZ,SK,EU"
    '
    'Label21
    '
    Me.Label21.AutoSize = True
    Me.Label21.Location = New System.Drawing.Point(4, 69)
    Me.Label21.Name = "Label21"
    Me.Label21.Size = New System.Drawing.Size(104, 13)
    Me.Label21.TabIndex = 78
    Me.Label21.Text = "Implicitní kódy zemí:"
    '
    'saveZeme
    '
    Me.saveZeme.AutoSize = True
    Me.saveZeme.BackColor = System.Drawing.Color.Transparent
    Me.saveZeme.Location = New System.Drawing.Point(7, 41)
    Me.saveZeme.Name = "saveZeme"
    Me.saveZeme.Size = New System.Drawing.Size(157, 17)
    Me.saveZeme.TabIndex = 77
    Me.saveZeme.Text = "Přepisovat kódy zemí tisku "
    Me.saveZeme.UseVisualStyleBackColor = False
    '
    'saveSarze
    '
    Me.saveSarze.AutoSize = True
    Me.saveSarze.BackColor = System.Drawing.Color.Transparent
    Me.saveSarze.Location = New System.Drawing.Point(7, 18)
    Me.saveSarze.Name = "saveSarze"
    Me.saveSarze.Size = New System.Drawing.Size(144, 17)
    Me.saveSarze.TabIndex = 76
    Me.saveSarze.Text = "Přepisovat šarži po tisku "
    Me.saveSarze.UseVisualStyleBackColor = False
    '
    'GroupBox2
    '
    Me.GroupBox2.Controls.Add(Me.ComSpeed)
    Me.GroupBox2.Controls.Add(Me.Label26)
    Me.GroupBox2.Controls.Add(Me.WriteAlibi)
    Me.GroupBox2.Controls.Add(Me.CasTime)
    Me.GroupBox2.Controls.Add(Me.Label20)
    Me.GroupBox2.Controls.Add(Me.Proto)
    Me.GroupBox2.Controls.Add(Me.Label18)
    Me.GroupBox2.Controls.Add(Me.PortNo)
    Me.GroupBox2.Controls.Add(Me.Label17)
    Me.GroupBox2.Location = New System.Drawing.Point(20, 156)
    Me.GroupBox2.Name = "GroupBox2"
    Me.GroupBox2.Size = New System.Drawing.Size(255, 157)
    Me.GroupBox2.TabIndex = 73
    Me.GroupBox2.TabStop = False
    Me.GroupBox2.Text = "Nastavení váhy"
    '
    'WriteAlibi
    '
    Me.WriteAlibi.AutoSize = True
    Me.WriteAlibi.BackColor = System.Drawing.Color.Transparent
    Me.WriteAlibi.Location = New System.Drawing.Point(9, 131)
    Me.WriteAlibi.Name = "WriteAlibi"
    Me.WriteAlibi.Size = New System.Drawing.Size(206, 17)
    Me.WriteAlibi.TabIndex = 82
    Me.WriteAlibi.Text = "Zapisovat do Alibi paměti (pouze ASK)"
    Me.WriteAlibi.UseVisualStyleBackColor = False
    '
    'CasTime
    '
    Me.CasTime.Location = New System.Drawing.Point(102, 105)
    Me.CasTime.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
    Me.CasTime.Minimum = New Decimal(New Integer() {150, 0, 0, 0})
    Me.CasTime.Name = "CasTime"
    Me.CasTime.Size = New System.Drawing.Size(53, 20)
    Me.CasTime.TabIndex = 10
    Me.CasTime.Value = New Decimal(New Integer() {150, 0, 0, 0})
    '
    'Label20
    '
    Me.Label20.AutoSize = True
    Me.Label20.Location = New System.Drawing.Point(6, 108)
    Me.Label20.Name = "Label20"
    Me.Label20.Size = New System.Drawing.Size(90, 13)
    Me.Label20.TabIndex = 9
    Me.Label20.Text = "Timeout pro CAS:"
    '
    'Proto
    '
    Me.Proto.FormattingEnabled = True
    Me.Proto.Items.AddRange(New Object() {"CAS", "CAS Continous", "Continous", "ASK", "DINI ARGEO"})
    Me.Proto.Location = New System.Drawing.Point(66, 43)
    Me.Proto.Name = "Proto"
    Me.Proto.Size = New System.Drawing.Size(174, 21)
    Me.Proto.TabIndex = 8
    '
    'Label18
    '
    Me.Label18.AutoSize = True
    Me.Label18.Location = New System.Drawing.Point(6, 47)
    Me.Label18.Name = "Label18"
    Me.Label18.Size = New System.Drawing.Size(49, 13)
    Me.Label18.TabIndex = 8
    Me.Label18.Text = "Protokol:"
    '
    'PortNo
    '
    Me.PortNo.Location = New System.Drawing.Point(66, 20)
    Me.PortNo.Name = "PortNo"
    Me.PortNo.Size = New System.Drawing.Size(53, 20)
    Me.PortNo.TabIndex = 7
    '
    'Label17
    '
    Me.Label17.AutoSize = True
    Me.Label17.Location = New System.Drawing.Point(6, 22)
    Me.Label17.Name = "Label17"
    Me.Label17.Size = New System.Drawing.Size(56, 13)
    Me.Label17.TabIndex = 0
    Me.Label17.Text = "COM Port:"
    '
    'TabPage2
    '
    Me.TabPage2.Controls.Add(Me.Button6)
    Me.TabPage2.Controls.Add(Me.Button5)
    Me.TabPage2.Controls.Add(Me.Button4)
    Me.TabPage2.Controls.Add(Me.Button3)
    Me.TabPage2.Controls.Add(Me.Button2)
    Me.TabPage2.Controls.Add(Me.exStitek)
    Me.TabPage2.Controls.Add(Me.obStitek)
    Me.TabPage2.Controls.Add(Me.paStitek)
    Me.TabPage2.Controls.Add(Me.kaStitek)
    Me.TabPage2.Controls.Add(Me.bastitek)
    Me.TabPage2.Controls.Add(Me.MyButton1)
    Me.TabPage2.Controls.Add(Me.exPrinter)
    Me.TabPage2.Controls.Add(Me.obPrinter)
    Me.TabPage2.Controls.Add(Me.paPrinter)
    Me.TabPage2.Controls.Add(Me.kaPrinter)
    Me.TabPage2.Controls.Add(Me.baPrinter)
    Me.TabPage2.Controls.Add(Me.Label16)
    Me.TabPage2.Controls.Add(Me.Label15)
    Me.TabPage2.Controls.Add(Me.Label14)
    Me.TabPage2.Controls.Add(Me.Label13)
    Me.TabPage2.Controls.Add(Me.Label12)
    Me.TabPage2.Controls.Add(Me.Label11)
    Me.TabPage2.Controls.Add(Me.Label10)
    Me.TabPage2.Location = New System.Drawing.Point(4, 22)
    Me.TabPage2.Name = "TabPage2"
    Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
    Me.TabPage2.Size = New System.Drawing.Size(821, 459)
    Me.TabPage2.TabIndex = 1
    Me.TabPage2.Text = "Tisk a štítky"
    Me.TabPage2.UseVisualStyleBackColor = True
    '
    'Button6
    '
    Me.Button6.Enabled = False
    Me.Button6.Location = New System.Drawing.Point(528, 146)
    Me.Button6.Name = "Button6"
    Me.Button6.Size = New System.Drawing.Size(45, 23)
    Me.Button6.TabIndex = 26
    Me.Button6.Text = "->"
    Me.Button6.UseVisualStyleBackColor = True
    Me.Button6.Visible = False
    '
    'Button5
    '
    Me.Button5.Enabled = False
    Me.Button5.Location = New System.Drawing.Point(528, 122)
    Me.Button5.Name = "Button5"
    Me.Button5.Size = New System.Drawing.Size(45, 23)
    Me.Button5.TabIndex = 23
    Me.Button5.Text = "->"
    Me.Button5.UseVisualStyleBackColor = True
    Me.Button5.Visible = False
    '
    'Button4
    '
    Me.Button4.Location = New System.Drawing.Point(528, 93)
    Me.Button4.Name = "Button4"
    Me.Button4.Size = New System.Drawing.Size(45, 23)
    Me.Button4.TabIndex = 20
    Me.Button4.Text = "->"
    Me.Button4.UseVisualStyleBackColor = True
    '
    'Button3
    '
    Me.Button3.Location = New System.Drawing.Point(528, 65)
    Me.Button3.Name = "Button3"
    Me.Button3.Size = New System.Drawing.Size(45, 23)
    Me.Button3.TabIndex = 16
    Me.Button3.Text = "->"
    Me.Button3.UseVisualStyleBackColor = True
    '
    'Button2
    '
    Me.Button2.Location = New System.Drawing.Point(528, 38)
    Me.Button2.Name = "Button2"
    Me.Button2.Size = New System.Drawing.Size(45, 23)
    Me.Button2.TabIndex = 14
    Me.Button2.Text = "->"
    Me.Button2.UseVisualStyleBackColor = True
    '
    'exStitek
    '
    Me.exStitek.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.exStitek.Enabled = False
    Me.exStitek.Location = New System.Drawing.Point(112, 148)
    Me.exStitek.Name = "exStitek"
    Me.exStitek.ReadOnly = True
    Me.exStitek.Size = New System.Drawing.Size(410, 20)
    Me.exStitek.TabIndex = 25
    Me.exStitek.Visible = False
    '
    'obStitek
    '
    Me.obStitek.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.obStitek.Enabled = False
    Me.obStitek.Location = New System.Drawing.Point(112, 122)
    Me.obStitek.Name = "obStitek"
    Me.obStitek.ReadOnly = True
    Me.obStitek.Size = New System.Drawing.Size(410, 20)
    Me.obStitek.TabIndex = 22
    Me.obStitek.Visible = False
    '
    'paStitek
    '
    Me.paStitek.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.paStitek.Location = New System.Drawing.Point(112, 96)
    Me.paStitek.Name = "paStitek"
    Me.paStitek.ReadOnly = True
    Me.paStitek.Size = New System.Drawing.Size(410, 20)
    Me.paStitek.TabIndex = 19
    '
    'kaStitek
    '
    Me.kaStitek.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.kaStitek.Location = New System.Drawing.Point(112, 68)
    Me.kaStitek.Name = "kaStitek"
    Me.kaStitek.ReadOnly = True
    Me.kaStitek.Size = New System.Drawing.Size(410, 20)
    Me.kaStitek.TabIndex = 16
    '
    'bastitek
    '
    Me.bastitek.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.bastitek.Location = New System.Drawing.Point(112, 41)
    Me.bastitek.Name = "bastitek"
    Me.bastitek.ReadOnly = True
    Me.bastitek.Size = New System.Drawing.Size(410, 20)
    Me.bastitek.TabIndex = 13
    '
    'MyButton1
    '
    Me.MyButton1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
    Me.MyButton1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.MyButton1.Image = My.Resources.Resources.pencil_icone_6552_32
    Me.MyButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.MyButton1.Location = New System.Drawing.Point(22, 215)
    Me.MyButton1.Name = "MyButton1"
    Me.MyButton1.Size = New System.Drawing.Size(114, 40)
    Me.MyButton1.TabIndex = 28
    Me.MyButton1.Text = "Editor štítků"
    Me.MyButton1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.MyButton1.UseVisualStyleBackColor = True
    '
    'exPrinter
    '
    Me.exPrinter.Enabled = False
    Me.exPrinter.FormattingEnabled = True
    Me.exPrinter.Location = New System.Drawing.Point(579, 148)
    Me.exPrinter.Name = "exPrinter"
    Me.exPrinter.Size = New System.Drawing.Size(221, 21)
    Me.exPrinter.TabIndex = 27
    Me.exPrinter.Visible = False
    '
    'obPrinter
    '
    Me.obPrinter.Enabled = False
    Me.obPrinter.FormattingEnabled = True
    Me.obPrinter.Location = New System.Drawing.Point(579, 122)
    Me.obPrinter.Name = "obPrinter"
    Me.obPrinter.Size = New System.Drawing.Size(221, 21)
    Me.obPrinter.TabIndex = 24
    Me.obPrinter.Visible = False
    '
    'paPrinter
    '
    Me.paPrinter.FormattingEnabled = True
    Me.paPrinter.Location = New System.Drawing.Point(579, 95)
    Me.paPrinter.Name = "paPrinter"
    Me.paPrinter.Size = New System.Drawing.Size(221, 21)
    Me.paPrinter.TabIndex = 21
    '
    'kaPrinter
    '
    Me.kaPrinter.FormattingEnabled = True
    Me.kaPrinter.Location = New System.Drawing.Point(579, 67)
    Me.kaPrinter.Name = "kaPrinter"
    Me.kaPrinter.Size = New System.Drawing.Size(221, 21)
    Me.kaPrinter.TabIndex = 18
    '
    'baPrinter
    '
    Me.baPrinter.FormattingEnabled = True
    Me.baPrinter.Location = New System.Drawing.Point(579, 40)
    Me.baPrinter.Name = "baPrinter"
    Me.baPrinter.Size = New System.Drawing.Size(221, 21)
    Me.baPrinter.TabIndex = 15
    '
    'Label16
    '
    Me.Label16.AutoSize = True
    Me.Label16.Enabled = False
    Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.Label16.Location = New System.Drawing.Point(19, 149)
    Me.Label16.Name = "Label16"
    Me.Label16.Size = New System.Drawing.Size(70, 15)
    Me.Label16.TabIndex = 6
    Me.Label16.Text = "Expedice:"
    Me.Label16.Visible = False
    '
    'Label15
    '
    Me.Label15.AutoSize = True
    Me.Label15.Enabled = False
    Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.Label15.Location = New System.Drawing.Point(19, 123)
    Me.Label15.Name = "Label15"
    Me.Label15.Size = New System.Drawing.Size(86, 15)
    Me.Label15.TabIndex = 5
    Me.Label15.Text = "Objednávka:"
    Me.Label15.Visible = False
    '
    'Label14
    '
    Me.Label14.AutoSize = True
    Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.Label14.Location = New System.Drawing.Point(19, 96)
    Me.Label14.Name = "Label14"
    Me.Label14.Size = New System.Drawing.Size(52, 15)
    Me.Label14.TabIndex = 4
    Me.Label14.Text = "Paleta:"
    '
    'Label13
    '
    Me.Label13.AutoSize = True
    Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.Label13.Location = New System.Drawing.Point(19, 68)
    Me.Label13.Name = "Label13"
    Me.Label13.Size = New System.Drawing.Size(53, 15)
    Me.Label13.TabIndex = 3
    Me.Label13.Text = "Karton:"
    '
    'Label12
    '
    Me.Label12.AutoSize = True
    Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.Label12.Location = New System.Drawing.Point(576, 17)
    Me.Label12.Name = "Label12"
    Me.Label12.Size = New System.Drawing.Size(62, 15)
    Me.Label12.TabIndex = 2
    Me.Label12.Text = "Tiskárna"
    '
    'Label11
    '
    Me.Label11.AutoSize = True
    Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.Label11.Location = New System.Drawing.Point(109, 17)
    Me.Label11.Name = "Label11"
    Me.Label11.Size = New System.Drawing.Size(43, 15)
    Me.Label11.TabIndex = 1
    Me.Label11.Text = "Štítek"
    '
    'Label10
    '
    Me.Label10.AutoSize = True
    Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.Label10.Location = New System.Drawing.Point(19, 43)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.Size(52, 15)
    Me.Label10.TabIndex = 0
    Me.Label10.Text = "Balení:"
    '
    'ComSpeed
    '
    Me.ComSpeed.FormattingEnabled = True
    Me.ComSpeed.Items.AddRange(New Object() {"9600", "115200"})
    Me.ComSpeed.Location = New System.Drawing.Point(66, 70)
    Me.ComSpeed.Name = "ComSpeed"
    Me.ComSpeed.Size = New System.Drawing.Size(76, 21)
    Me.ComSpeed.TabIndex = 83
    '
    'Label26
    '
    Me.Label26.AutoSize = True
    Me.Label26.Location = New System.Drawing.Point(6, 74)
    Me.Label26.Name = "Label26"
    Me.Label26.Size = New System.Drawing.Size(51, 13)
    Me.Label26.TabIndex = 84
    Me.Label26.Text = "Rychlost:"
    '
    'SetUp
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(831, 544)
    Me.Controls.Add(Me.TabControl1)
    Me.Controls.Add(Me.Button1)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Name = "SetUp"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Nastavení"
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox1.PerformLayout()
    Me.TabControl1.ResumeLayout(False)
    Me.ComPort.ResumeLayout(False)
    Me.ComPort.PerformLayout()
    Me.GroupBox5.ResumeLayout(False)
    Me.GroupBox5.PerformLayout()
    CType(Me.autoTime, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupBox4.ResumeLayout(False)
    Me.GroupBox4.PerformLayout()
    Me.GroupBox3.ResumeLayout(False)
    Me.GroupBox3.PerformLayout()
    Me.GroupBox2.ResumeLayout(False)
    Me.GroupBox2.PerformLayout()
    CType(Me.CasTime, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PortNo, System.ComponentModel.ISupportInitialize).EndInit()
    Me.TabPage2.ResumeLayout(False)
    Me.TabPage2.PerformLayout()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents Button1 As JalreDex.tools.MyButton
  Friend WithEvents cAdresa As System.Windows.Forms.TextBox
  Friend WithEvents regist As System.Windows.Forms.TextBox
  Friend WithEvents Label9 As System.Windows.Forms.Label
  Friend WithEvents cUcet As System.Windows.Forms.TextBox
  Friend WithEvents Label8 As System.Windows.Forms.Label
  Friend WithEvents TaxIdBox As System.Windows.Forms.TextBox
  Friend WithEvents Label7 As System.Windows.Forms.Label
  Friend WithEvents cICO As System.Windows.Forms.TextBox
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents SQLPass As System.Windows.Forms.TextBox
  Friend WithEvents DatabaseUserBox As System.Windows.Forms.TextBox
  Friend WithEvents DatabaseServerBox As System.Windows.Forms.TextBox
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents cFIRMA As System.Windows.Forms.TextBox
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
  Friend WithEvents ComPort As System.Windows.Forms.TabPage
  Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
  Friend WithEvents Label12 As System.Windows.Forms.Label
  Friend WithEvents Label11 As System.Windows.Forms.Label
  Friend WithEvents Label10 As System.Windows.Forms.Label
  Friend WithEvents Label13 As System.Windows.Forms.Label
  Friend WithEvents Label15 As System.Windows.Forms.Label
  Friend WithEvents Label14 As System.Windows.Forms.Label
  Friend WithEvents exPrinter As System.Windows.Forms.ComboBox
  Friend WithEvents obPrinter As System.Windows.Forms.ComboBox
  Friend WithEvents paPrinter As System.Windows.Forms.ComboBox
  Friend WithEvents kaPrinter As System.Windows.Forms.ComboBox
  Friend WithEvents baPrinter As System.Windows.Forms.ComboBox
  Friend WithEvents Label16 As System.Windows.Forms.Label
  Friend WithEvents MyButton1 As JalreDex.tools.MyButton
  Friend WithEvents exStitek As System.Windows.Forms.TextBox
  Friend WithEvents obStitek As System.Windows.Forms.TextBox
  Friend WithEvents paStitek As System.Windows.Forms.TextBox
  Friend WithEvents kaStitek As System.Windows.Forms.TextBox
  Friend WithEvents bastitek As System.Windows.Forms.TextBox
  Friend WithEvents Button6 As System.Windows.Forms.Button
  Friend WithEvents Button5 As System.Windows.Forms.Button
  Friend WithEvents Button4 As System.Windows.Forms.Button
  Friend WithEvents Button3 As System.Windows.Forms.Button
  Friend WithEvents Button2 As System.Windows.Forms.Button
  Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
  Friend WithEvents Proto As System.Windows.Forms.ComboBox
  Friend WithEvents Label18 As System.Windows.Forms.Label
  Friend WithEvents PortNo As System.Windows.Forms.NumericUpDown
  Friend WithEvents Label17 As System.Windows.Forms.Label
  Friend WithEvents CasTime As System.Windows.Forms.NumericUpDown
  Friend WithEvents Label20 As System.Windows.Forms.Label
  Friend WithEvents saveSarze As System.Windows.Forms.CheckBox
  Friend WithEvents saveZeme As System.Windows.Forms.CheckBox
  Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
  Friend WithEvents kodyZeme As System.Windows.Forms.TextBox
  Friend WithEvents Label22 As System.Windows.Forms.Label
  Friend WithEvents Label21 As System.Windows.Forms.Label
  Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
  Friend WithEvents autoMin As System.Windows.Forms.TextBox
  Friend WithEvents Label24 As System.Windows.Forms.Label
  Friend WithEvents Label23 As System.Windows.Forms.Label
  Friend WithEvents autoTisk As System.Windows.Forms.CheckBox
  Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
  Friend WithEvents addPLU As System.Windows.Forms.CheckBox
  Friend WithEvents addEAN As System.Windows.Forms.CheckBox
  Friend WithEvents Label19 As System.Windows.Forms.Label
  Friend WithEvents sortOrder As System.Windows.Forms.ComboBox
  Friend WithEvents cMaxim As System.Windows.Forms.CheckBox
  Friend WithEvents autoTime As System.Windows.Forms.NumericUpDown
  Friend WithEvents Label25 As System.Windows.Forms.Label
  Friend WithEvents ChRVstup As System.Windows.Forms.CheckBox
  Friend WithEvents autoProc As System.Windows.Forms.TextBox
  Friend WithEvents WriteAlibi As System.Windows.Forms.CheckBox
  Friend WithEvents ComSpeed As System.Windows.Forms.ComboBox
  Friend WithEvents Label26 As System.Windows.Forms.Label
End Class
