<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class artikly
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(artikly))
        Me.Label13 = New System.Windows.Forms.Label()
        Me.kalibhm = New System.Windows.Forms.TextBox()
        Me.kalib = New System.Windows.Forms.CheckBox()
        Me.bsave = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.ebuttcol = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.aPorazeno = New System.Windows.Forms.TextBox()
        Me.aVykrmeno = New System.Windows.Forms.TextBox()
        Me.aNarozeno = New System.Windows.Forms.TextBox()
        Me.sarzepevna = New System.Windows.Forms.CheckBox()
        Me.sarze = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.bcol = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.stitek = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.aTara = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.vbaleni = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.trvanl = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cena = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.koef = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.zmj = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.mj = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ean = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.typean = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.intcislo = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.skupina = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.popis = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.plu = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.poznamka3 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.poznamka2 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.poznamka1 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.slozeni = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.myPrinter = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Enabled = False
        Me.Label13.Location = New System.Drawing.Point(117, 454)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(109, 13)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "Kalibrovaná hmotnost"
        Me.Label13.Visible = False
        '
        'kalibhm
        '
        Me.kalibhm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kalibhm.Enabled = False
        Me.kalibhm.Location = New System.Drawing.Point(232, 452)
        Me.kalibhm.Name = "kalibhm"
        Me.kalibhm.ReadOnly = True
        Me.kalibhm.Size = New System.Drawing.Size(79, 20)
        Me.kalibhm.TabIndex = 13
        Me.kalibhm.Text = "0"
        Me.kalibhm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.kalibhm.Visible = False
        '
        'kalib
        '
        Me.kalib.AutoSize = True
        Me.kalib.Enabled = False
        Me.kalib.Location = New System.Drawing.Point(117, 434)
        Me.kalib.Name = "kalib"
        Me.kalib.Size = New System.Drawing.Size(122, 17)
        Me.kalib.TabIndex = 12
        Me.kalib.Text = "Kalibrovaná položka"
        Me.kalib.UseVisualStyleBackColor = True
        Me.kalib.Visible = False
        '
        'bsave
        '
        Me.bsave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.bsave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bsave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.bsave.Image = My.Resources.Resources.tick_icone_7522_32
        Me.bsave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bsave.Location = New System.Drawing.Point(12, 434)
        Me.bsave.Name = "bsave"
        Me.bsave.Size = New System.Drawing.Size(99, 38)
        Me.bsave.TabIndex = 20
        Me.bsave.Text = "Uložit"
        Me.bsave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bsave.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button4.Image = My.Resources.Resources.door_icone_6183_32
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(673, 434)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(99, 38)
        Me.Button4.TabIndex = 21
        Me.Button4.Text = "Konec"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button4.UseVisualStyleBackColor = True
        '
        'ebuttcol
        '
        Me.ebuttcol.Enabled = False
        Me.ebuttcol.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ebuttcol.Location = New System.Drawing.Point(317, 451)
        Me.ebuttcol.Name = "ebuttcol"
        Me.ebuttcol.ReadOnly = True
        Me.ebuttcol.Size = New System.Drawing.Size(71, 21)
        Me.ebuttcol.TabIndex = 9
        Me.ebuttcol.Visible = False
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button2.Image = My.Resources.Resources.keyboard16x16
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(536, 434)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(99, 38)
        Me.Button2.TabIndex = 22
        Me.Button2.Text = "Kláv."
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(2, 1)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(784, 427)
        Me.TabControl1.TabIndex = 23
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox7)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.bcol)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(776, 401)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Základní"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.aPorazeno)
        Me.GroupBox7.Controls.Add(Me.aVykrmeno)
        Me.GroupBox7.Controls.Add(Me.aNarozeno)
        Me.GroupBox7.Controls.Add(Me.sarzepevna)
        Me.GroupBox7.Controls.Add(Me.sarze)
        Me.GroupBox7.Controls.Add(Me.Label19)
        Me.GroupBox7.Controls.Add(Me.Label20)
        Me.GroupBox7.Controls.Add(Me.Label21)
        Me.GroupBox7.Controls.Add(Me.Label22)
        Me.GroupBox7.Location = New System.Drawing.Point(434, 62)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(236, 139)
        Me.GroupBox7.TabIndex = 30
        Me.GroupBox7.TabStop = False
        '
        'aPorazeno
        '
        Me.aPorazeno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.aPorazeno.Location = New System.Drawing.Point(87, 59)
        Me.aPorazeno.Name = "aPorazeno"
        Me.aPorazeno.Size = New System.Drawing.Size(121, 20)
        Me.aPorazeno.TabIndex = 43
        '
        'aVykrmeno
        '
        Me.aVykrmeno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.aVykrmeno.Location = New System.Drawing.Point(87, 37)
        Me.aVykrmeno.Name = "aVykrmeno"
        Me.aVykrmeno.Size = New System.Drawing.Size(121, 20)
        Me.aVykrmeno.TabIndex = 42
        '
        'aNarozeno
        '
        Me.aNarozeno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.aNarozeno.Location = New System.Drawing.Point(87, 16)
        Me.aNarozeno.Name = "aNarozeno"
        Me.aNarozeno.Size = New System.Drawing.Size(121, 20)
        Me.aNarozeno.TabIndex = 41
        '
        'sarzepevna
        '
        Me.sarzepevna.AutoSize = True
        Me.sarzepevna.Location = New System.Drawing.Point(87, 110)
        Me.sarzepevna.Name = "sarzepevna"
        Me.sarzepevna.Size = New System.Drawing.Size(105, 17)
        Me.sarzepevna.TabIndex = 20
        Me.sarzepevna.Text = "Šarži nelze měnit"
        Me.sarzepevna.UseVisualStyleBackColor = True
        '
        'sarze
        '
        Me.sarze.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.sarze.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.sarze.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sarze.Location = New System.Drawing.Point(87, 84)
        Me.sarze.Name = "sarze"
        Me.sarze.Size = New System.Drawing.Size(134, 20)
        Me.sarze.TabIndex = 18
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(14, 86)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(34, 13)
        Me.Label19.TabIndex = 19
        Me.Label19.Text = "Šarže"
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label20.Location = New System.Drawing.Point(7, 62)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(74, 20)
        Me.Label20.TabIndex = 37
        Me.Label20.Text = "Poraženo:"
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label21.Location = New System.Drawing.Point(7, 40)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(71, 20)
        Me.Label21.TabIndex = 36
        Me.Label21.Text = "Vykrmeno:"
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label22.Location = New System.Drawing.Point(7, 19)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(74, 20)
        Me.Label22.TabIndex = 35
        Me.Label22.Text = "Narozeno:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label17.Location = New System.Drawing.Point(448, 287)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(82, 15)
        Me.Label17.TabIndex = 29
        Me.Label17.Text = "Barva tlačítka:"
        '
        'bcol
        '
        Me.bcol.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.bcol.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.bcol.Location = New System.Drawing.Point(536, 283)
        Me.bcol.Name = "bcol"
        Me.bcol.Size = New System.Drawing.Size(111, 23)
        Me.bcol.TabIndex = 27
        Me.bcol.Text = "Vyberte barvu"
        Me.bcol.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label24)
        Me.GroupBox5.Controls.Add(Me.myPrinter)
        Me.GroupBox5.Controls.Add(Me.Button3)
        Me.GroupBox5.Controls.Add(Me.Button1)
        Me.GroupBox5.Controls.Add(Me.stitek)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 268)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(411, 114)
        Me.GroupBox5.TabIndex = 28
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Vlastní štítek položky"
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Location = New System.Drawing.Point(9, 48)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(111, 23)
        Me.Button3.TabIndex = 15
        Me.Button3.Text = "Smazat štítek"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(294, 45)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(111, 23)
        Me.Button1.TabIndex = 14
        Me.Button1.Text = "Vybrat štítek"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'stitek
        '
        Me.stitek.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.stitek.Location = New System.Drawing.Point(9, 19)
        Me.stitek.Name = "stitek"
        Me.stitek.ReadOnly = True
        Me.stitek.Size = New System.Drawing.Size(396, 20)
        Me.stitek.TabIndex = 0
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.aTara)
        Me.GroupBox6.Controls.Add(Me.Label23)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Controls.Add(Me.vbaleni)
        Me.GroupBox6.Controls.Add(Me.Label14)
        Me.GroupBox6.Controls.Add(Me.trvanl)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 186)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(411, 78)
        Me.GroupBox6.TabIndex = 26
        Me.GroupBox6.TabStop = False
        '
        'aTara
        '
        Me.aTara.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.aTara.Location = New System.Drawing.Point(306, 18)
        Me.aTara.Name = "aTara"
        Me.aTara.Size = New System.Drawing.Size(82, 20)
        Me.aTara.TabIndex = 19
        Me.aTara.Text = "0"
        Me.aTara.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(211, 20)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(91, 13)
        Me.Label23.TabIndex = 18
        Me.Label23.Text = "Automatická Tára"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 46)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(117, 13)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "Počet položek v balení"
        '
        'vbaleni
        '
        Me.vbaleni.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.vbaleni.Location = New System.Drawing.Point(131, 44)
        Me.vbaleni.Name = "vbaleni"
        Me.vbaleni.Size = New System.Drawing.Size(67, 20)
        Me.vbaleni.TabIndex = 11
        Me.vbaleni.Text = "0"
        Me.vbaleni.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 20)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(84, 13)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "Trvanlivost (dní)"
        '
        'trvanl
        '
        Me.trvanl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.trvanl.Location = New System.Drawing.Point(116, 18)
        Me.trvanl.Name = "trvanl"
        Me.trvanl.Size = New System.Drawing.Size(82, 20)
        Me.trvanl.TabIndex = 10
        Me.trvanl.Text = "0"
        Me.trvanl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cena)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.koef)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.zmj)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.mj)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Location = New System.Drawing.Point(207, 62)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(210, 118)
        Me.GroupBox3.TabIndex = 24
        Me.GroupBox3.TabStop = False
        '
        'cena
        '
        Me.cena.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cena.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.cena.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cena.Location = New System.Drawing.Point(97, 14)
        Me.cena.Name = "cena"
        Me.cena.Size = New System.Drawing.Size(90, 20)
        Me.cena.TabIndex = 6
        Me.cena.Text = "0"
        Me.cena.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(10, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(63, 13)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "Cena za MJ"
        '
        'koef
        '
        Me.koef.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.koef.Location = New System.Drawing.Point(121, 93)
        Me.koef.Name = "koef"
        Me.koef.Size = New System.Drawing.Size(66, 20)
        Me.koef.TabIndex = 9
        Me.koef.Text = "1"
        Me.koef.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 95)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 13)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Koeficient"
        '
        'zmj
        '
        Me.zmj.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.zmj.Location = New System.Drawing.Point(97, 67)
        Me.zmj.Name = "zmj"
        Me.zmj.Size = New System.Drawing.Size(90, 20)
        Me.zmj.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 69)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 13)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "MJ základní"
        '
        'mj
        '
        Me.mj.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.mj.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.mj.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mj.Location = New System.Drawing.Point(97, 41)
        Me.mj.Name = "mj"
        Me.mj.Size = New System.Drawing.Size(90, 20)
        Me.mj.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 43)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(21, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "MJ"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ean)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.typean)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 62)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(195, 118)
        Me.GroupBox2.TabIndex = 23
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "EAN"
        '
        'ean
        '
        Me.ean.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ean.Location = New System.Drawing.Point(6, 74)
        Me.ean.Name = "ean"
        Me.ean.Size = New System.Drawing.Size(164, 20)
        Me.ean.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 57)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "EAN"
        '
        'typean
        '
        Me.typean.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.typean.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.typean.FormattingEnabled = True
        Me.typean.Items.AddRange(New Object() {"Vlastní EAN", "21 - Gener. cenový interní kód", "27 - Gener. cenový", "28 - Gener. hmotnost interní kód", "29 - Gener. hmotnost"})
        Me.typean.Location = New System.Drawing.Point(6, 33)
        Me.typean.Name = "typean"
        Me.typean.Size = New System.Drawing.Size(164, 21)
        Me.typean.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Tvorba EAN"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.intcislo)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.skupina)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.popis)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.plu)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, -3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(762, 61)
        Me.GroupBox1.TabIndex = 22
        Me.GroupBox1.TabStop = False
        '
        'intcislo
        '
        Me.intcislo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.intcislo.Location = New System.Drawing.Point(78, 32)
        Me.intcislo.Name = "intcislo"
        Me.intcislo.Size = New System.Drawing.Size(90, 20)
        Me.intcislo.TabIndex = 2
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(75, 16)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(80, 13)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "Interní č. (PLU)"
        '
        'skupina
        '
        Me.skupina.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.skupina.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.skupina.FormattingEnabled = True
        Me.skupina.Location = New System.Drawing.Point(515, 32)
        Me.skupina.Name = "skupina"
        Me.skupina.Size = New System.Drawing.Size(241, 21)
        Me.skupina.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(512, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Skupina"
        '
        'popis
        '
        Me.popis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.popis.Location = New System.Drawing.Point(174, 32)
        Me.popis.Name = "popis"
        Me.popis.Size = New System.Drawing.Size(332, 20)
        Me.popis.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(171, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Popis"
        '
        'plu
        '
        Me.plu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.plu.Location = New System.Drawing.Point(9, 32)
        Me.plu.Name = "plu"
        Me.plu.Size = New System.Drawing.Size(60, 20)
        Me.plu.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "EAN ID"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(776, 401)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Texty"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.poznamka3)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.poznamka2)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.poznamka1)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.slozeni)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(764, 345)
        Me.GroupBox4.TabIndex = 26
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Texty"
        '
        'poznamka3
        '
        Me.poznamka3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.poznamka3.Location = New System.Drawing.Point(9, 274)
        Me.poznamka3.Multiline = True
        Me.poznamka3.Name = "poznamka3"
        Me.poznamka3.Size = New System.Drawing.Size(749, 61)
        Me.poznamka3.TabIndex = 18
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 258)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(66, 13)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "Poznámka 3"
        '
        'poznamka2
        '
        Me.poznamka2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.poznamka2.Location = New System.Drawing.Point(9, 194)
        Me.poznamka2.Multiline = True
        Me.poznamka2.Name = "poznamka2"
        Me.poznamka2.Size = New System.Drawing.Size(749, 61)
        Me.poznamka2.TabIndex = 17
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 178)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(66, 13)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "Poznámka 2"
        '
        'poznamka1
        '
        Me.poznamka1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.poznamka1.Location = New System.Drawing.Point(9, 113)
        Me.poznamka1.Multiline = True
        Me.poznamka1.Name = "poznamka1"
        Me.poznamka1.Size = New System.Drawing.Size(749, 61)
        Me.poznamka1.TabIndex = 16
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 97)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(66, 13)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "Poznámka 1"
        '
        'slozeni
        '
        Me.slozeni.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.slozeni.Location = New System.Drawing.Point(9, 33)
        Me.slozeni.Multiline = True
        Me.slozeni.Name = "slozeni"
        Me.slozeni.Size = New System.Drawing.Size(749, 61)
        Me.slozeni.TabIndex = 15
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 17)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(43, 13)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Složení"
        '
        'myPrinter
        '
        Me.myPrinter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.myPrinter.FormattingEnabled = True
        Me.myPrinter.Location = New System.Drawing.Point(63, 77)
        Me.myPrinter.Name = "myPrinter"
        Me.myPrinter.Size = New System.Drawing.Size(342, 21)
        Me.myPrinter.TabIndex = 16
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(6, 80)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(51, 13)
        Me.Label24.TabIndex = 17
        Me.Label24.Text = "Tiskárna:"
        '
        'artikly
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 484)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.kalibhm)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.ebuttcol)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.kalib)
        Me.Controls.Add(Me.bsave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "artikly"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Artikly"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents kalibhm As System.Windows.Forms.TextBox
    Friend WithEvents kalib As System.Windows.Forms.CheckBox
    Friend WithEvents bsave As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents ebuttcol As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents bcol As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents stitek As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents sarzepevna As System.Windows.Forms.CheckBox
    Friend WithEvents sarze As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents vbaleni As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents trvanl As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cena As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents koef As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents zmj As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents mj As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ean As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents typean As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents intcislo As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents skupina As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents popis As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents plu As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents poznamka3 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents poznamka2 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents poznamka1 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents slozeni As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents aTara As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents aNarozeno As System.Windows.Forms.TextBox
    Friend WithEvents aPorazeno As System.Windows.Forms.TextBox
    Friend WithEvents aVykrmeno As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents myPrinter As System.Windows.Forms.ComboBox
End Class
