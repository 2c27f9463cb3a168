<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cenik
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cenik))
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.id = New System.Windows.Forms.ColumnHeader()
        Me.plu = New System.Windows.Forms.ColumnHeader()
        Me.intid = New System.Windows.Forms.ColumnHeader()
        Me.popis = New System.Windows.Forms.ColumnHeader()
        Me.skupina = New System.Windows.Forms.ColumnHeader()
        Me.Cena = New System.Windows.Forms.ColumnHeader()
        Me.mj = New System.Windows.Forms.ColumnHeader()
        Me.seachBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.sButton = New tools.MyButton()
        Me.Button4 = New tools.MyButton()
        Me.Button3 = New tools.MyButton()
        Me.Button2 = New tools.MyButton()
        Me.Button1 = New tools.MyButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.sTrvan = New System.Windows.Forms.CheckBox()
        Me.sCena = New System.Windows.Forms.CheckBox()
        Me.sMJ = New System.Windows.Forms.CheckBox()
        Me.sSkupina = New System.Windows.Forms.CheckBox()
        Me.sPopis = New System.Windows.Forms.CheckBox()
        Me.sPLU = New System.Windows.Forms.CheckBox()
        Me.sEANID = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ListView1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.id, Me.plu, Me.intid, Me.popis, Me.skupina, Me.Cena, Me.mj})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.Location = New System.Drawing.Point(3, 32)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(928, 401)
        Me.ListView1.TabIndex = 28
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'id
        '
        Me.id.Text = "ID"
        Me.id.Width = 40
        '
        'plu
        '
        Me.plu.Text = "EAN ID"
        '
        'intid
        '
        Me.intid.Text = "Int.číslo (PLU)"
        Me.intid.Width = 90
        '
        'popis
        '
        Me.popis.Text = "Popis"
        Me.popis.Width = 240
        '
        'skupina
        '
        Me.skupina.Text = "Skupina"
        Me.skupina.Width = 190
        '
        'Cena
        '
        Me.Cena.Text = "Cena"
        Me.Cena.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Cena.Width = 80
        '
        'mj
        '
        Me.mj.Text = "MJ"
        '
        'seachBox
        '
        Me.seachBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.seachBox.Enabled = False
        Me.seachBox.Location = New System.Drawing.Point(60, 6)
        Me.seachBox.Name = "seachBox"
        Me.seachBox.Size = New System.Drawing.Size(374, 20)
        Me.seachBox.TabIndex = 34
        Me.seachBox.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Enabled = False
        Me.Label1.Location = New System.Drawing.Point(13, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "Hledat:"
        Me.Label1.Visible = False
        '
        'sButton
        '
        Me.sButton.Enabled = False
        Me.sButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.sButton.Location = New System.Drawing.Point(440, 4)
        Me.sButton.Name = "sButton"
        Me.sButton.Size = New System.Drawing.Size(75, 23)
        Me.sButton.TabIndex = 35
        Me.sButton.Text = "Hledej"
        Me.sButton.UseVisualStyleBackColor = False
        Me.sButton.Visible = False
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Image = My.Resources.Resources.door_icone_6183_32
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(847, 464)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(84, 38)
        Me.Button4.TabIndex = 32
        Me.Button4.Text = "Konec"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Image = My.Resources.Resources.cross_icone_5804_32
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(187, 464)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(84, 38)
        Me.Button3.TabIndex = 31
        Me.Button3.Text = "Smazat"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Image = My.Resources.Resources.add_icone_9220_32
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(3, 464)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(86, 38)
        Me.Button2.TabIndex = 30
        Me.Button2.Text = "Nový"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Image = My.Resources.Resources.pencil_icone_6552_32
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(95, 464)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(86, 38)
        Me.Button1.TabIndex = 29
        Me.Button1.Text = "Oprava"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.sTrvan)
        Me.GroupBox1.Controls.Add(Me.sCena)
        Me.GroupBox1.Controls.Add(Me.sMJ)
        Me.GroupBox1.Controls.Add(Me.sSkupina)
        Me.GroupBox1.Controls.Add(Me.sPopis)
        Me.GroupBox1.Controls.Add(Me.sPLU)
        Me.GroupBox1.Controls.Add(Me.sEANID)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Location = New System.Drawing.Point(284, 439)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(529, 62)
        Me.GroupBox1.TabIndex = 36
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Zobrazení"
        Me.GroupBox1.Visible = False
        '
        'sTrvan
        '
        Me.sTrvan.AutoSize = True
        Me.sTrvan.Location = New System.Drawing.Point(354, 19)
        Me.sTrvan.Name = "sTrvan"
        Me.sTrvan.Size = New System.Drawing.Size(78, 17)
        Me.sTrvan.TabIndex = 6
        Me.sTrvan.Text = "Trvanlivost"
        Me.sTrvan.UseVisualStyleBackColor = True
        '
        'sCena
        '
        Me.sCena.AutoSize = True
        Me.sCena.Location = New System.Drawing.Point(297, 19)
        Me.sCena.Name = "sCena"
        Me.sCena.Size = New System.Drawing.Size(51, 17)
        Me.sCena.TabIndex = 5
        Me.sCena.Text = "Cena"
        Me.sCena.UseVisualStyleBackColor = True
        '
        'sMJ
        '
        Me.sMJ.AutoSize = True
        Me.sMJ.Location = New System.Drawing.Point(251, 19)
        Me.sMJ.Name = "sMJ"
        Me.sMJ.Size = New System.Drawing.Size(40, 17)
        Me.sMJ.TabIndex = 4
        Me.sMJ.Text = "MJ"
        Me.sMJ.UseVisualStyleBackColor = True
        '
        'sSkupina
        '
        Me.sSkupina.AutoSize = True
        Me.sSkupina.Location = New System.Drawing.Point(180, 19)
        Me.sSkupina.Name = "sSkupina"
        Me.sSkupina.Size = New System.Drawing.Size(65, 17)
        Me.sSkupina.TabIndex = 3
        Me.sSkupina.Text = "Skupina"
        Me.sSkupina.UseVisualStyleBackColor = True
        '
        'sPopis
        '
        Me.sPopis.AutoSize = True
        Me.sPopis.Location = New System.Drawing.Point(122, 19)
        Me.sPopis.Name = "sPopis"
        Me.sPopis.Size = New System.Drawing.Size(52, 17)
        Me.sPopis.TabIndex = 2
        Me.sPopis.Text = "Popis"
        Me.sPopis.UseVisualStyleBackColor = True
        '
        'sPLU
        '
        Me.sPLU.AutoSize = True
        Me.sPLU.Location = New System.Drawing.Point(69, 19)
        Me.sPLU.Name = "sPLU"
        Me.sPLU.Size = New System.Drawing.Size(47, 17)
        Me.sPLU.TabIndex = 1
        Me.sPLU.Text = "PLU"
        Me.sPLU.UseVisualStyleBackColor = True
        '
        'sEANID
        '
        Me.sEANID.AutoSize = True
        Me.sEANID.Location = New System.Drawing.Point(6, 19)
        Me.sEANID.Name = "sEANID"
        Me.sEANID.Size = New System.Drawing.Size(62, 17)
        Me.sEANID.TabIndex = 0
        Me.sEANID.Text = "EAN ID"
        Me.sEANID.UseVisualStyleBackColor = True
        '
        'cenik
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(934, 512)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.seachBox)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.sButton)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "cenik"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Artikly"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents id As System.Windows.Forms.ColumnHeader
    Friend WithEvents popis As System.Windows.Forms.ColumnHeader
    Friend WithEvents seachBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents sButton As tools.MyButton
    Friend WithEvents Button4 As tools.MyButton
    Friend WithEvents Button3 As tools.MyButton
    Friend WithEvents Button2 As tools.MyButton
    Friend WithEvents Button1 As tools.MyButton
    Friend WithEvents plu As System.Windows.Forms.ColumnHeader
    Friend WithEvents skupina As System.Windows.Forms.ColumnHeader
    Friend WithEvents mj As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cena As System.Windows.Forms.ColumnHeader
    Friend WithEvents intid As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents sTrvan As System.Windows.Forms.CheckBox
    Friend WithEvents sCena As System.Windows.Forms.CheckBox
    Friend WithEvents sMJ As System.Windows.Forms.CheckBox
    Friend WithEvents sSkupina As System.Windows.Forms.CheckBox
    Friend WithEvents sPopis As System.Windows.Forms.CheckBox
    Friend WithEvents sPLU As System.Windows.Forms.CheckBox
    Friend WithEvents sEANID As System.Windows.Forms.CheckBox
End Class
