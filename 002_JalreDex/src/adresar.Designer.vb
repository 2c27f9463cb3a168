<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class adresar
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(adresar))
        Me.Button4 = New tools.MyButton
        Me.Button3 = New tools.MyButton
        Me.Button2 = New tools.MyButton
        Me.Button1 = New tools.MyButton
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.id = New System.Windows.Forms.ColumnHeader
        Me.ico = New System.Windows.Forms.ColumnHeader
        Me.dic = New System.Windows.Forms.ColumnHeader
        Me.firma = New System.Windows.Forms.ColumnHeader
        Me.typ = New System.Windows.Forms.ColumnHeader
        Me.adr = New System.Windows.Forms.ColumnHeader
        Me.dadr = New System.Windows.Forms.ColumnHeader
        Me.kont = New System.Windows.Forms.ColumnHeader
        Me.tel = New System.Windows.Forms.ColumnHeader
        Me.tel2 = New System.Windows.Forms.ColumnHeader
        Me.Label1 = New System.Windows.Forms.Label
        Me.seachBox = New System.Windows.Forms.TextBox
        Me.sButton = New tools.MyButton
        Me.SuspendLayout()
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Image = My.Resources.Resources.door_icone_6183_32
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(676, 421)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(84, 38)
        Me.Button4.TabIndex = 24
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
        Me.Button3.Location = New System.Drawing.Point(186, 421)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(84, 38)
        Me.Button3.TabIndex = 23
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
        Me.Button2.Location = New System.Drawing.Point(2, 421)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(86, 38)
        Me.Button2.TabIndex = 22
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
        Me.Button1.Location = New System.Drawing.Point(94, 421)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(86, 38)
        Me.Button1.TabIndex = 21
        Me.Button1.Text = "Oprava"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.BackColor = System.Drawing.SystemColors.Control
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.id, Me.ico, Me.dic, Me.firma, Me.typ, Me.adr, Me.dadr, Me.kont, Me.tel, Me.tel2})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.Location = New System.Drawing.Point(2, 31)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(758, 384)
        Me.ListView1.TabIndex = 20
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'id
        '
        Me.id.Text = "ID"
        '
        'ico
        '
        Me.ico.Text = "IČO"
        Me.ico.Width = 120
        '
        'dic
        '
        Me.dic.Text = "DIČ"
        Me.dic.Width = 120
        '
        'firma
        '
        Me.firma.Text = "Firma"
        Me.firma.Width = 220
        '
        'typ
        '
        Me.typ.Text = "Typ"
        '
        'adr
        '
        Me.adr.Text = "Adresa"
        Me.adr.Width = 360
        '
        'dadr
        '
        Me.dadr.DisplayIndex = 9
        Me.dadr.Text = "Dod.adresa"
        Me.dadr.Width = 360
        '
        'kont
        '
        Me.kont.DisplayIndex = 8
        Me.kont.Text = "Kont.osoba"
        Me.kont.Width = 200
        '
        'tel
        '
        Me.tel.DisplayIndex = 6
        Me.tel.Text = "Telefon 1"
        Me.tel.Width = 180
        '
        'tel2
        '
        Me.tel2.DisplayIndex = 7
        Me.tel2.Text = "Telefon 2"
        Me.tel2.Width = 180
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Hledat:"
        '
        'seachBox
        '
        Me.seachBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.seachBox.Location = New System.Drawing.Point(59, 6)
        Me.seachBox.Name = "seachBox"
        Me.seachBox.Size = New System.Drawing.Size(374, 20)
        Me.seachBox.TabIndex = 26
        '
        'sButton
        '
        Me.sButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.sButton.Location = New System.Drawing.Point(439, 4)
        Me.sButton.Name = "sButton"
        Me.sButton.Size = New System.Drawing.Size(75, 23)
        Me.sButton.TabIndex = 27
        Me.sButton.Text = "Hledej"
        Me.sButton.UseVisualStyleBackColor = False
        '
        'adresar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(764, 462)
        Me.Controls.Add(Me.sButton)
        Me.Controls.Add(Me.seachBox)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ListView1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "adresar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Adresář"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button4 As tools.MyButton
    Friend WithEvents Button3 As tools.MyButton
    Friend WithEvents Button2 As tools.MyButton
    Friend WithEvents Button1 As tools.MyButton
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents id As System.Windows.Forms.ColumnHeader
    Friend WithEvents ico As System.Windows.Forms.ColumnHeader
    Friend WithEvents dic As System.Windows.Forms.ColumnHeader
    Friend WithEvents firma As System.Windows.Forms.ColumnHeader
    Friend WithEvents typ As System.Windows.Forms.ColumnHeader
    Friend WithEvents adr As System.Windows.Forms.ColumnHeader
    Friend WithEvents dadr As System.Windows.Forms.ColumnHeader
    Friend WithEvents kont As System.Windows.Forms.ColumnHeader
    Friend WithEvents tel As System.Windows.Forms.ColumnHeader
    Friend WithEvents tel2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents seachBox As System.Windows.Forms.TextBox
    Friend WithEvents sButton As tools.MyButton
End Class
