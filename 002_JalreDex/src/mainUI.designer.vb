Partial Class mainUI
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PanelVaha = New System.Windows.Forms.Panel()
        Me.chDatspo = New System.Windows.Forms.CheckBox()
        Me.zeroButt = New System.Windows.Forms.Button()
        Me.aDatum = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Tare = New System.Windows.Forms.TextBox()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.vahastat = New System.Windows.Forms.Label()
        Me.hmnetto = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.taraButt = New System.Windows.Forms.Button()
        Me.MessageLabel = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.hmotnost = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.hledej = New System.Windows.Forms.TextBox()
        Me.bSearch = New System.Windows.Forms.Button()
        Me.PanelSortiment = New System.Windows.Forms.Panel()
        Me.lNadpis = New System.Windows.Forms.Label()
        Me.GroupButton = New System.Windows.Forms.Button()
        Me.ForwardButton = New System.Windows.Forms.Button()
        Me.bBack = New System.Windows.Forms.Button()
        Me.StatusPanel = New System.Windows.Forms.Panel()
        Me.PanelHistorie = New System.Windows.Forms.Panel()
        Me.alibiText = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.aPorazeno = New System.Windows.Forms.TextBox()
        Me.Fattened = New System.Windows.Forms.TextBox()
        Me.aNarozeno = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.aSarze = New System.Windows.Forms.TextBox()
        Me.pocetk = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.mnPal = New System.Windows.Forms.TextBox()
        Me.mnKart = New System.Windows.Forms.TextBox()
        Me.mnBaleni = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.PolozkaName = New System.Windows.Forms.Label()
        Me.hmPal = New System.Windows.Forms.TextBox()
        Me.hmKart = New System.Windows.Forms.TextBox()
        Me.hmBaleni = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelSearch = New System.Windows.Forms.Panel()
        Me.NumC = New System.Windows.Forms.Button()
        Me.NumPoint = New System.Windows.Forms.Button()
        Me.Num0 = New System.Windows.Forms.Button()
        Me.Num3 = New System.Windows.Forms.Button()
        Me.Num6 = New System.Windows.Forms.Button()
        Me.Num9 = New System.Windows.Forms.Button()
        Me.Num2 = New System.Windows.Forms.Button()
        Me.Num5 = New System.Windows.Forms.Button()
        Me.Num8 = New System.Windows.Forms.Button()
        Me.Num1 = New System.Windows.Forms.Button()
        Me.Num4 = New System.Windows.Forms.Button()
        Me.Num7 = New System.Windows.Forms.Button()
        Me.PanelButts = New System.Windows.Forms.Panel()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.DataWorker = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.PanelVaha.SuspendLayout()
        Me.PanelSortiment.SuspendLayout()
        Me.PanelHistorie.SuspendLayout()
        Me.PanelSearch.SuspendLayout()
        Me.PanelButts.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelVaha
        '
        Me.PanelVaha.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelVaha.Controls.Add(Me.chDatspo)
        Me.PanelVaha.Controls.Add(Me.zeroButt)
        Me.PanelVaha.Controls.Add(Me.aDatum)
        Me.PanelVaha.Controls.Add(Me.Label4)
        Me.PanelVaha.Controls.Add(Me.Tare)
        Me.PanelVaha.Controls.Add(Me.Button11)
        Me.PanelVaha.Controls.Add(Me.Button9)
        Me.PanelVaha.Controls.Add(Me.Label14)
        Me.PanelVaha.Controls.Add(Me.vahastat)
        Me.PanelVaha.Controls.Add(Me.hmnetto)
        Me.PanelVaha.Controls.Add(Me.Label9)
        Me.PanelVaha.Controls.Add(Me.taraButt)
        Me.PanelVaha.Controls.Add(Me.MessageLabel)
        Me.PanelVaha.Controls.Add(Me.Label3)
        Me.PanelVaha.Controls.Add(Me.hmotnost)
        Me.PanelVaha.Controls.Add(Me.Label2)
        Me.PanelVaha.Location = New System.Drawing.Point(2, 2)
        Me.PanelVaha.Name = "PanelVaha"
        Me.PanelVaha.Size = New System.Drawing.Size(698, 186)
        Me.PanelVaha.TabIndex = 0
        '
        'chDatspo
        '
        Me.chDatspo.AutoSize = True
        Me.chDatspo.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold)
        Me.chDatspo.Location = New System.Drawing.Point(372, 117)
        Me.chDatspo.Name = "chDatspo"
        Me.chDatspo.Size = New System.Drawing.Size(135, 33)
        Me.chDatspo.TabIndex = 16
        Me.chDatspo.Text = "Dat.spot."
        Me.chDatspo.UseVisualStyleBackColor = True
        '
        'zeroButt
        '
        Me.zeroButt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.zeroButt.Enabled = False
        Me.zeroButt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.zeroButt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.zeroButt.Location = New System.Drawing.Point(304, 43)
        Me.zeroButt.Name = "zeroButt"
        Me.zeroButt.Size = New System.Drawing.Size(52, 38)
        Me.zeroButt.TabIndex = 15
        Me.zeroButt.Text = "Zero"
        Me.zeroButt.UseVisualStyleBackColor = True
        Me.zeroButt.Visible = False
        '
        'aDatum
        '
        Me.aDatum.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.aDatum.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.aDatum.Location = New System.Drawing.Point(152, 118)
        Me.aDatum.Name = "aDatum"
        Me.aDatum.Size = New System.Drawing.Size(214, 29)
        Me.aDatum.TabIndex = 14
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(5, 122)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 24)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Datum:"
        '
        'Tare
        '
        Me.Tare.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tare.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Tare.Location = New System.Drawing.Point(152, 48)
        Me.Tare.Name = "Tare"
        Me.Tare.Size = New System.Drawing.Size(81, 29)
        Me.Tare.TabIndex = 12
        Me.Tare.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button11
        '
        Me.Button11.Enabled = False
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button11.Image = My.Resources.Resources.customers_32
        Me.Button11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button11.Location = New System.Drawing.Point(526, 84)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(169, 40)
        Me.Button11.TabIndex = 11
        Me.Button11.Text = "Vybrat zákazníka"
        Me.Button11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button11.UseVisualStyleBackColor = True
        Me.Button11.Visible = False
        '
        'Button9
        '
        Me.Button9.Enabled = False
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button9.Image = My.Resources.Resources.checklist_32
        Me.Button9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button9.Location = New System.Drawing.Point(526, 43)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(169, 40)
        Me.Button9.TabIndex = 8
        Me.Button9.Text = "Vybrat objednávku"
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button9.UseVisualStyleBackColor = True
        Me.Button9.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label14.Location = New System.Drawing.Point(239, 84)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(35, 24)
        Me.Label14.TabIndex = 10
        Me.Label14.Text = "Kg"
        '
        'vahastat
        '
        Me.vahastat.AutoSize = True
        Me.vahastat.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.vahastat.Location = New System.Drawing.Point(109, 17)
        Me.vahastat.Name = "vahastat"
        Me.vahastat.Size = New System.Drawing.Size(37, 24)
        Me.vahastat.TabIndex = 9
        Me.vahastat.Text = "US"
        '
        'hmnetto
        '
        Me.hmnetto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.hmnetto.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.hmnetto.Location = New System.Drawing.Point(152, 82)
        Me.hmnetto.Name = "hmnetto"
        Me.hmnetto.ReadOnly = True
        Me.hmnetto.Size = New System.Drawing.Size(81, 29)
        Me.hmnetto.TabIndex = 8
        Me.hmnetto.Text = "0"
        Me.hmnetto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.Location = New System.Drawing.Point(5, 84)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(109, 24)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "Hm. Netto:"
        '
        'taraButt
        '
        Me.taraButt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.taraButt.Enabled = False
        Me.taraButt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.taraButt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.taraButt.Location = New System.Drawing.Point(243, 43)
        Me.taraButt.Name = "taraButt"
        Me.taraButt.Size = New System.Drawing.Size(52, 38)
        Me.taraButt.TabIndex = 6
        Me.taraButt.Text = "Tára"
        Me.taraButt.UseVisualStyleBackColor = True
        Me.taraButt.Visible = False
        '
        'MessageLabel
        '
        Me.MessageLabel.Location = New System.Drawing.Point(6, 157)
        Me.MessageLabel.Name = "MessageLabel"
        Me.MessageLabel.Size = New System.Drawing.Size(594, 23)
        Me.MessageLabel.TabIndex = 4
        Me.MessageLabel.Text = "Zprávy"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(5, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 24)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Tára:"
        '
        'hmotnost
        '
        Me.hmotnost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.hmotnost.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.hmotnost.Location = New System.Drawing.Point(152, 15)
        Me.hmotnost.Name = "hmotnost"
        Me.hmotnost.ReadOnly = True
        Me.hmotnost.Size = New System.Drawing.Size(81, 29)
        Me.hmotnost.TabIndex = 1
        Me.hmotnost.Text = "0"
        Me.hmotnost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Hmotnost:"
        '
        'hledej
        '
        Me.hledej.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.hledej.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.hledej.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.hledej.Location = New System.Drawing.Point(315, 291)
        Me.hledej.Name = "hledej"
        Me.hledej.Size = New System.Drawing.Size(107, 29)
        Me.hledej.TabIndex = 15
        Me.hledej.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'bSearch
        '
        Me.bSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.bSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.bSearch.Image = My.Resources.Resources.Search_icon
        Me.bSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bSearch.Location = New System.Drawing.Point(428, 287)
        Me.bSearch.Name = "bSearch"
        Me.bSearch.Size = New System.Drawing.Size(42, 40)
        Me.bSearch.TabIndex = 3
        Me.bSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bSearch.UseVisualStyleBackColor = True
        '
        'PanelSortiment
        '
        Me.PanelSortiment.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelSortiment.Controls.Add(Me.lNadpis)
        Me.PanelSortiment.Controls.Add(Me.bSearch)
        Me.PanelSortiment.Controls.Add(Me.hledej)
        Me.PanelSortiment.Controls.Add(Me.GroupButton)
        Me.PanelSortiment.Controls.Add(Me.ForwardButton)
        Me.PanelSortiment.Controls.Add(Me.bBack)
        Me.PanelSortiment.Controls.Add(Me.StatusPanel)
        Me.PanelSortiment.Location = New System.Drawing.Point(303, 194)
        Me.PanelSortiment.Name = "PanelSortiment"
        Me.PanelSortiment.Size = New System.Drawing.Size(678, 332)
        Me.PanelSortiment.TabIndex = 1
        '
        'lNadpis
        '
        Me.lNadpis.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lNadpis.AutoSize = True
        Me.lNadpis.Location = New System.Drawing.Point(487, 301)
        Me.lNadpis.Name = "lNadpis"
        Me.lNadpis.Size = New System.Drawing.Size(41, 13)
        Me.lNadpis.TabIndex = 4
        Me.lNadpis.Text = "Strana:"
        '
        'GroupButton
        '
        Me.GroupButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupButton.Image = My.Resources.Resources.sitemap_color_icone_4975_32
        Me.GroupButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupButton.Location = New System.Drawing.Point(208, 287)
        Me.GroupButton.Name = "GroupButton"
        Me.GroupButton.Size = New System.Drawing.Size(98, 40)
        Me.GroupButton.TabIndex = 5
        Me.GroupButton.Text = "Skupiny"
        Me.GroupButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GroupButton.UseVisualStyleBackColor = True
        '
        'ForwardButton
        '
        Me.ForwardButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ForwardButton.Enabled = False
        Me.ForwardButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForwardButton.Image = My.Resources.Resources.right
        Me.ForwardButton.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ForwardButton.Location = New System.Drawing.Point(104, 287)
        Me.ForwardButton.Name = "ForwardButton"
        Me.ForwardButton.Size = New System.Drawing.Size(98, 40)
        Me.ForwardButton.TabIndex = 2
        Me.ForwardButton.Text = "Vpřed"
        Me.ForwardButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ForwardButton.UseVisualStyleBackColor = True
        '
        'bBack
        '
        Me.bBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.bBack.Enabled = False
        Me.bBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.bBack.Image = My.Resources.Resources.left
        Me.bBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bBack.Location = New System.Drawing.Point(0, 287)
        Me.bBack.Name = "bBack"
        Me.bBack.Size = New System.Drawing.Size(98, 40)
        Me.bBack.TabIndex = 1
        Me.bBack.Text = "Zpět"
        Me.bBack.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bBack.UseVisualStyleBackColor = True
        '
        'StatusPanel
        '
        Me.StatusPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StatusPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StatusPanel.Location = New System.Drawing.Point(3, 3)
        Me.StatusPanel.Name = "StatusPanel"
        Me.StatusPanel.Size = New System.Drawing.Size(670, 276)
        Me.StatusPanel.TabIndex = 0
        '
        'PanelHistorie
        '
        Me.PanelHistorie.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelHistorie.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelHistorie.Controls.Add(Me.alibiText)
        Me.PanelHistorie.Controls.Add(Me.Label11)
        Me.PanelHistorie.Controls.Add(Me.aPorazeno)
        Me.PanelHistorie.Controls.Add(Me.Fattened)
        Me.PanelHistorie.Controls.Add(Me.aNarozeno)
        Me.PanelHistorie.Controls.Add(Me.Label10)
        Me.PanelHistorie.Controls.Add(Me.Label8)
        Me.PanelHistorie.Controls.Add(Me.Label7)
        Me.PanelHistorie.Controls.Add(Me.aSarze)
        Me.PanelHistorie.Controls.Add(Me.pocetk)
        Me.PanelHistorie.Controls.Add(Me.Label22)
        Me.PanelHistorie.Controls.Add(Me.Label20)
        Me.PanelHistorie.Controls.Add(Me.Label19)
        Me.PanelHistorie.Controls.Add(Me.mnPal)
        Me.PanelHistorie.Controls.Add(Me.mnKart)
        Me.PanelHistorie.Controls.Add(Me.mnBaleni)
        Me.PanelHistorie.Controls.Add(Me.Label18)
        Me.PanelHistorie.Controls.Add(Me.PolozkaName)
        Me.PanelHistorie.Controls.Add(Me.hmPal)
        Me.PanelHistorie.Controls.Add(Me.hmKart)
        Me.PanelHistorie.Controls.Add(Me.hmBaleni)
        Me.PanelHistorie.Controls.Add(Me.Label6)
        Me.PanelHistorie.Controls.Add(Me.Label5)
        Me.PanelHistorie.Controls.Add(Me.Label1)
        Me.PanelHistorie.Location = New System.Drawing.Point(0, 194)
        Me.PanelHistorie.Name = "PanelHistorie"
        Me.PanelHistorie.Size = New System.Drawing.Size(297, 332)
        Me.PanelHistorie.TabIndex = 2
        '
        'alibiText
        '
        Me.alibiText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.alibiText.Enabled = False
        Me.alibiText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.alibiText.Location = New System.Drawing.Point(68, 186)
        Me.alibiText.Name = "alibiText"
        Me.alibiText.ReadOnly = True
        Me.alibiText.Size = New System.Drawing.Size(224, 26)
        Me.alibiText.TabIndex = 39
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label11.Location = New System.Drawing.Point(6, 188)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(55, 20)
        Me.Label11.TabIndex = 38
        Me.Label11.Text = "Alibi:"
        '
        'aPorazeno
        '
        Me.aPorazeno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.aPorazeno.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.aPorazeno.Location = New System.Drawing.Point(171, 154)
        Me.aPorazeno.Name = "aPorazeno"
        Me.aPorazeno.Size = New System.Drawing.Size(121, 26)
        Me.aPorazeno.TabIndex = 37
        '
        'Fattened
        '
        Me.Fattened.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Fattened.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Fattened.Location = New System.Drawing.Point(171, 122)
        Me.Fattened.Name = "Fattened"
        Me.Fattened.Size = New System.Drawing.Size(121, 26)
        Me.Fattened.TabIndex = 36
        '
        'aNarozeno
        '
        Me.aNarozeno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.aNarozeno.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.aNarozeno.Location = New System.Drawing.Point(171, 91)
        Me.aNarozeno.Name = "aNarozeno"
        Me.aNarozeno.Size = New System.Drawing.Size(121, 26)
        Me.aNarozeno.TabIndex = 35
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 156)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(92, 20)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "Poraženo:"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 124)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(92, 20)
        Me.Label8.TabIndex = 30
        Me.Label8.Text = "Vykrmeno:"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 93)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(92, 20)
        Me.Label7.TabIndex = 29
        Me.Label7.Text = "Narozeno:"
        '
        'aSarze
        '
        Me.aSarze.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.aSarze.Enabled = False
        Me.aSarze.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.aSarze.Location = New System.Drawing.Point(68, 57)
        Me.aSarze.Name = "aSarze"
        Me.aSarze.Size = New System.Drawing.Size(224, 26)
        Me.aSarze.TabIndex = 28
        '
        'pocetk
        '
        Me.pocetk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pocetk.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.pocetk.Location = New System.Drawing.Point(204, 32)
        Me.pocetk.Name = "pocetk"
        Me.pocetk.Size = New System.Drawing.Size(88, 20)
        Me.pocetk.TabIndex = 27
        Me.pocetk.Text = "1"
        Me.pocetk.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label22.Location = New System.Drawing.Point(6, 32)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(162, 20)
        Me.Label22.TabIndex = 26
        Me.Label22.Text = "Počet kopií:"
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label20.Location = New System.Drawing.Point(217, 214)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(75, 20)
        Me.Label20.TabIndex = 25
        Me.Label20.Text = "Hmotnost"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label20.Visible = False
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label19.Location = New System.Drawing.Point(137, 214)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(75, 20)
        Me.Label19.TabIndex = 24
        Me.Label19.Text = "Počet"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label19.Visible = False
        '
        'mnPal
        '
        Me.mnPal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.mnPal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mnPal.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.mnPal.Location = New System.Drawing.Point(131, 295)
        Me.mnPal.Name = "mnPal"
        Me.mnPal.ReadOnly = True
        Me.mnPal.Size = New System.Drawing.Size(81, 29)
        Me.mnPal.TabIndex = 21
        Me.mnPal.Text = "0"
        Me.mnPal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'mnKart
        '
        Me.mnKart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.mnKart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mnKart.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.mnKart.Location = New System.Drawing.Point(131, 266)
        Me.mnKart.Name = "mnKart"
        Me.mnKart.ReadOnly = True
        Me.mnKart.Size = New System.Drawing.Size(81, 29)
        Me.mnKart.TabIndex = 20
        Me.mnKart.Text = "0"
        Me.mnKart.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'mnBaleni
        '
        Me.mnBaleni.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.mnBaleni.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mnBaleni.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.mnBaleni.Location = New System.Drawing.Point(131, 237)
        Me.mnBaleni.Name = "mnBaleni"
        Me.mnBaleni.ReadOnly = True
        Me.mnBaleni.Size = New System.Drawing.Size(81, 29)
        Me.mnBaleni.TabIndex = 19
        Me.mnBaleni.Text = "0"
        Me.mnBaleni.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label18.Location = New System.Drawing.Point(6, 59)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(55, 20)
        Me.Label18.TabIndex = 17
        Me.Label18.Text = "Šarže:"
        '
        'PolozkaName
        '
        Me.PolozkaName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.PolozkaName.Location = New System.Drawing.Point(6, 7)
        Me.PolozkaName.Name = "PolozkaName"
        Me.PolozkaName.Size = New System.Drawing.Size(286, 20)
        Me.PolozkaName.TabIndex = 10
        Me.PolozkaName.Text = "Vyberte položku"
        '
        'hmPal
        '
        Me.hmPal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.hmPal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.hmPal.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.hmPal.Location = New System.Drawing.Point(218, 295)
        Me.hmPal.Name = "hmPal"
        Me.hmPal.ReadOnly = True
        Me.hmPal.Size = New System.Drawing.Size(74, 29)
        Me.hmPal.TabIndex = 7
        Me.hmPal.Text = "0"
        Me.hmPal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'hmKart
        '
        Me.hmKart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.hmKart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.hmKart.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.hmKart.Location = New System.Drawing.Point(218, 266)
        Me.hmKart.Name = "hmKart"
        Me.hmKart.ReadOnly = True
        Me.hmKart.Size = New System.Drawing.Size(74, 29)
        Me.hmKart.TabIndex = 6
        Me.hmKart.Text = "0"
        Me.hmKart.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'hmBaleni
        '
        Me.hmBaleni.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.hmBaleni.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.hmBaleni.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.hmBaleni.Location = New System.Drawing.Point(218, 237)
        Me.hmBaleni.Name = "hmBaleni"
        Me.hmBaleni.ReadOnly = True
        Me.hmBaleni.Size = New System.Drawing.Size(74, 29)
        Me.hmBaleni.TabIndex = 5
        Me.hmBaleni.Text = "0"
        Me.hmBaleni.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 300)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 20)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Paleta:"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 271)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 20)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Karton:"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(2, 242)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Balení:"
        '
        'PanelSearch
        '
        Me.PanelSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelSearch.Controls.Add(Me.NumC)
        Me.PanelSearch.Controls.Add(Me.NumPoint)
        Me.PanelSearch.Controls.Add(Me.Num0)
        Me.PanelSearch.Controls.Add(Me.Num3)
        Me.PanelSearch.Controls.Add(Me.Num6)
        Me.PanelSearch.Controls.Add(Me.Num9)
        Me.PanelSearch.Controls.Add(Me.Num2)
        Me.PanelSearch.Controls.Add(Me.Num5)
        Me.PanelSearch.Controls.Add(Me.Num8)
        Me.PanelSearch.Controls.Add(Me.Num1)
        Me.PanelSearch.Controls.Add(Me.Num4)
        Me.PanelSearch.Controls.Add(Me.Num7)
        Me.PanelSearch.Location = New System.Drawing.Point(706, 3)
        Me.PanelSearch.Name = "PanelSearch"
        Me.PanelSearch.Size = New System.Drawing.Size(275, 185)
        Me.PanelSearch.TabIndex = 3
        '
        'NumC
        '
        Me.NumC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NumC.Location = New System.Drawing.Point(206, 3)
        Me.NumC.Name = "NumC"
        Me.NumC.Size = New System.Drawing.Size(64, 58)
        Me.NumC.TabIndex = 11
        Me.NumC.Text = "DEL"
        Me.NumC.UseVisualStyleBackColor = True
        '
        'NumPoint
        '
        Me.NumPoint.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NumPoint.Location = New System.Drawing.Point(206, 62)
        Me.NumPoint.Name = "NumPoint"
        Me.NumPoint.Size = New System.Drawing.Size(64, 58)
        Me.NumPoint.TabIndex = 9
        Me.NumPoint.Text = ","
        Me.NumPoint.UseVisualStyleBackColor = True
        '
        'Num0
        '
        Me.Num0.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Num0.Location = New System.Drawing.Point(206, 121)
        Me.Num0.Name = "Num0"
        Me.Num0.Size = New System.Drawing.Size(64, 58)
        Me.Num0.TabIndex = 8
        Me.Num0.Tag = "0"
        Me.Num0.Text = "0"
        Me.Num0.UseVisualStyleBackColor = True
        '
        'Num3
        '
        Me.Num3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Num3.Location = New System.Drawing.Point(136, 121)
        Me.Num3.Name = "Num3"
        Me.Num3.Size = New System.Drawing.Size(64, 58)
        Me.Num3.TabIndex = 7
        Me.Num3.Tag = "3"
        Me.Num3.Text = "3"
        Me.Num3.UseVisualStyleBackColor = True
        '
        'Num6
        '
        Me.Num6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Num6.Location = New System.Drawing.Point(136, 62)
        Me.Num6.Name = "Num6"
        Me.Num6.Size = New System.Drawing.Size(64, 58)
        Me.Num6.TabIndex = 6
        Me.Num6.Tag = "6"
        Me.Num6.Text = "6"
        Me.Num6.UseVisualStyleBackColor = True
        '
        'Num9
        '
        Me.Num9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Num9.Location = New System.Drawing.Point(136, 3)
        Me.Num9.Name = "Num9"
        Me.Num9.Size = New System.Drawing.Size(64, 58)
        Me.Num9.TabIndex = 5
        Me.Num9.Tag = "9"
        Me.Num9.Text = "9"
        Me.Num9.UseVisualStyleBackColor = True
        '
        'Num2
        '
        Me.Num2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Num2.Location = New System.Drawing.Point(70, 121)
        Me.Num2.Name = "Num2"
        Me.Num2.Size = New System.Drawing.Size(64, 58)
        Me.Num2.TabIndex = 4
        Me.Num2.Tag = "2"
        Me.Num2.Text = "2"
        Me.Num2.UseVisualStyleBackColor = True
        '
        'Num5
        '
        Me.Num5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Num5.Location = New System.Drawing.Point(70, 62)
        Me.Num5.Name = "Num5"
        Me.Num5.Size = New System.Drawing.Size(64, 58)
        Me.Num5.TabIndex = 3
        Me.Num5.Tag = "5"
        Me.Num5.Text = "5"
        Me.Num5.UseVisualStyleBackColor = True
        '
        'Num8
        '
        Me.Num8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Num8.Location = New System.Drawing.Point(70, 3)
        Me.Num8.Name = "Num8"
        Me.Num8.Size = New System.Drawing.Size(64, 58)
        Me.Num8.TabIndex = 2
        Me.Num8.Tag = "8"
        Me.Num8.Text = "8"
        Me.Num8.UseVisualStyleBackColor = True
        '
        'Num1
        '
        Me.Num1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Num1.Location = New System.Drawing.Point(3, 121)
        Me.Num1.Name = "Num1"
        Me.Num1.Size = New System.Drawing.Size(64, 58)
        Me.Num1.TabIndex = 1
        Me.Num1.Tag = "1"
        Me.Num1.Text = "1"
        Me.Num1.UseVisualStyleBackColor = True
        '
        'Num4
        '
        Me.Num4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Num4.Location = New System.Drawing.Point(3, 62)
        Me.Num4.Name = "Num4"
        Me.Num4.Size = New System.Drawing.Size(64, 58)
        Me.Num4.TabIndex = 0
        Me.Num4.Tag = "4"
        Me.Num4.Text = "4"
        Me.Num4.UseVisualStyleBackColor = True
        '
        'Num7
        '
        Me.Num7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Num7.Location = New System.Drawing.Point(3, 3)
        Me.Num7.Name = "Num7"
        Me.Num7.Size = New System.Drawing.Size(64, 58)
        Me.Num7.TabIndex = 0
        Me.Num7.Tag = "7"
        Me.Num7.Text = "7"
        Me.Num7.UseVisualStyleBackColor = True
        '
        'PanelButts
        '
        Me.PanelButts.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelButts.Controls.Add(Me.Button12)
        Me.PanelButts.Controls.Add(Me.Button8)
        Me.PanelButts.Controls.Add(Me.Button7)
        Me.PanelButts.Controls.Add(Me.Button6)
        Me.PanelButts.Controls.Add(Me.Button3)
        Me.PanelButts.Controls.Add(Me.Button2)
        Me.PanelButts.Controls.Add(Me.Button1)
        Me.PanelButts.Location = New System.Drawing.Point(0, 532)
        Me.PanelButts.Name = "PanelButts"
        Me.PanelButts.Size = New System.Drawing.Size(983, 81)
        Me.PanelButts.TabIndex = 4
        '
        'Button12
        '
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button12.Image = My.Resources.Resources.add_icone_9220_32
        Me.Button12.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button12.Location = New System.Drawing.Point(430, 1)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(98, 78)
        Me.Button12.TabIndex = 8
        Me.Button12.Text = "Počt kopií štítku"
        Me.Button12.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button8.Image = My.Resources.Resources.keyboard48x48
        Me.Button8.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button8.Location = New System.Drawing.Point(534, 1)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(98, 78)
        Me.Button8.TabIndex = 7
        Me.Button8.Text = "Klávesnice"
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button7.Image = My.Resources.Resources.exit32x32
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button7.Location = New System.Drawing.Point(878, 0)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(98, 78)
        Me.Button7.TabIndex = 6
        Me.Button7.Text = "Konec"
        Me.Button7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button6.Image = My.Resources.Resources.reprint_48
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button6.Location = New System.Drawing.Point(326, 1)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(98, 78)
        Me.Button6.TabIndex = 5
        Me.Button6.Text = "Opakovat tisk"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button3.Image = My.Resources.Resources.paleta_48
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button3.Location = New System.Drawing.Point(209, 1)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(98, 78)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "Paleta"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button2.Image = My.Resources.Resources.upbox_48
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button2.Location = New System.Drawing.Point(105, 1)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(98, 78)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Karton"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button1.Image = My.Resources.Resources.baleni_48
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.Location = New System.Drawing.Point(1, 1)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(98, 78)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Balení"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'mainUI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.Controls.Add(Me.PanelSortiment)
        Me.Controls.Add(Me.PanelButts)
        Me.Controls.Add(Me.PanelSearch)
        Me.Controls.Add(Me.PanelHistorie)
        Me.Controls.Add(Me.PanelVaha)
        Me.Name = "mainUI"
        Me.Size = New System.Drawing.Size(984, 614)
        Me.PanelVaha.ResumeLayout(False)
        Me.PanelVaha.PerformLayout()
        Me.PanelSortiment.ResumeLayout(False)
        Me.PanelSortiment.PerformLayout()
        Me.PanelHistorie.ResumeLayout(False)
        Me.PanelHistorie.PerformLayout()
        Me.PanelSearch.ResumeLayout(False)
        Me.PanelButts.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
