<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CopyCountDialog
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CopyCountDialog))
        Me.PanelSearch = New System.Windows.Forms.Panel()
        Me.NumC = New System.Windows.Forms.Button()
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
        Me.pocetk = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.PanelSearch.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelSearch
        '
        Me.PanelSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelSearch.Controls.Add(Me.NumC)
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
        Me.PanelSearch.Location = New System.Drawing.Point(18, 95)
        Me.PanelSearch.Name = "PanelSearch"
        Me.PanelSearch.Size = New System.Drawing.Size(211, 254)
        Me.PanelSearch.TabIndex = 4
        '
        'NumC
        '
        Me.NumC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NumC.Location = New System.Drawing.Point(136, 185)
        Me.NumC.Name = "NumC"
        Me.NumC.Size = New System.Drawing.Size(64, 58)
        Me.NumC.TabIndex = 11
        Me.NumC.Text = "DEL"
        Me.NumC.UseVisualStyleBackColor = True
        '
        'Num0
        '
        Me.Num0.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Num0.Location = New System.Drawing.Point(70, 185)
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
        'pocetk
        '
        Me.pocetk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pocetk.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.pocetk.Location = New System.Drawing.Point(73, 47)
        Me.pocetk.Name = "pocetk"
        Me.pocetk.ReadOnly = True
        Me.pocetk.Size = New System.Drawing.Size(100, 29)
        Me.pocetk.TabIndex = 5
        Me.pocetk.Text = "1"
        Me.pocetk.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(67, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 24)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Počet kopií"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button1.Location = New System.Drawing.Point(3, 31)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(64, 58)
        Me.Button1.TabIndex = 12
        Me.Button1.Tag = "7"
        Me.Button1.Text = "-"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button2.Location = New System.Drawing.Point(179, 31)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(64, 58)
        Me.Button2.TabIndex = 12
        Me.Button2.Tag = "7"
        Me.Button2.Text = "+"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button3.Location = New System.Drawing.Point(18, 355)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(211, 58)
        Me.Button3.TabIndex = 13
        Me.Button3.Tag = ""
        Me.Button3.Text = "OK"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'CopyCountDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(246, 433)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pocetk)
        Me.Controls.Add(Me.PanelSearch)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "CopyCountDialog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Zadejte počet kopií"
        Me.PanelSearch.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelSearch As System.Windows.Forms.Panel
    Friend WithEvents NumC As System.Windows.Forms.Button
    Friend WithEvents Num0 As System.Windows.Forms.Button
    Friend WithEvents Num3 As System.Windows.Forms.Button
    Friend WithEvents Num6 As System.Windows.Forms.Button
    Friend WithEvents Num9 As System.Windows.Forms.Button
    Friend WithEvents Num2 As System.Windows.Forms.Button
    Friend WithEvents Num5 As System.Windows.Forms.Button
    Friend WithEvents Num8 As System.Windows.Forms.Button
    Friend WithEvents Num1 As System.Windows.Forms.Button
    Friend WithEvents Num4 As System.Windows.Forms.Button
    Friend WithEvents Num7 As System.Windows.Forms.Button
    Friend WithEvents pocetk As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
End Class
