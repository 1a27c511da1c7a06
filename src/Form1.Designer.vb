<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.edasisammtekst = New System.Windows.Forms.Label()
        Me.tagasisammtekst = New System.Windows.Forms.Label()
        Me.edasisamm = New System.Windows.Forms.NumericUpDown()
        Me.tagasisamm = New System.Windows.Forms.NumericUpDown()
        Me.oigeCombo = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.valeCombo = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.kysitaksecheck = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.vastus4oige = New System.Windows.Forms.RadioButton()
        Me.vastus3oige = New System.Windows.Forms.RadioButton()
        Me.vastus2oige = New System.Windows.Forms.RadioButton()
        Me.vastus1oige = New System.Windows.Forms.RadioButton()
        Me.vastus4kast = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.vastus3kast = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.vastus2kast = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.vastus1kast = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.kysimuskast = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.kysimusenrkast = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AvaKüsimustikToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalvestaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalvestaNimegaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.VäljuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.salvestaDialoog = New System.Windows.Forms.SaveFileDialog()
        Me.avaDialoog = New System.Windows.Forms.OpenFileDialog()
        Me.pilt = New System.Windows.Forms.PictureBox()
        Me.taustnupp = New System.Windows.Forms.Label()
        Me.raamnupp = New System.Windows.Forms.Label()
        Me.numbernupp = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.eelmisenupp = New System.Windows.Forms.Label()
        CType(Me.edasisamm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tagasisamm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kysimusenrkast, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.pilt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'edasisammtekst
        '
        Me.edasisammtekst.AutoSize = True
        Me.edasisammtekst.Location = New System.Drawing.Point(313, 205)
        Me.edasisammtekst.Name = "edasisammtekst"
        Me.edasisammtekst.Size = New System.Drawing.Size(40, 13)
        Me.edasisammtekst.TabIndex = 61
        Me.edasisammtekst.Text = "sammu"
        '
        'tagasisammtekst
        '
        Me.tagasisammtekst.AutoSize = True
        Me.tagasisammtekst.Location = New System.Drawing.Point(314, 234)
        Me.tagasisammtekst.Name = "tagasisammtekst"
        Me.tagasisammtekst.Size = New System.Drawing.Size(40, 13)
        Me.tagasisammtekst.TabIndex = 60
        Me.tagasisammtekst.Text = "sammu"
        '
        'edasisamm
        '
        Me.edasisamm.Location = New System.Drawing.Point(267, 203)
        Me.edasisamm.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.edasisamm.Name = "edasisamm"
        Me.edasisamm.Size = New System.Drawing.Size(40, 20)
        Me.edasisamm.TabIndex = 57
        Me.edasisamm.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'tagasisamm
        '
        Me.tagasisamm.Location = New System.Drawing.Point(268, 232)
        Me.tagasisamm.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.tagasisamm.Name = "tagasisamm"
        Me.tagasisamm.Size = New System.Drawing.Size(40, 20)
        Me.tagasisamm.TabIndex = 56
        Me.tagasisamm.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'oigeCombo
        '
        Me.oigeCombo.FormattingEnabled = True
        Me.oigeCombo.Items.AddRange(New Object() {"Jää paigale", "Liigu edasi", "Uus vise", "Liigu lõppu"})
        Me.oigeCombo.Location = New System.Drawing.Point(118, 202)
        Me.oigeCombo.Name = "oigeCombo"
        Me.oigeCombo.Size = New System.Drawing.Size(143, 21)
        Me.oigeCombo.TabIndex = 55
        Me.oigeCombo.Text = "Jää paigale"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(11, 205)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(101, 13)
        Me.Label9.TabIndex = 54
        Me.Label9.Text = "Õige vastuse korral:"
        '
        'valeCombo
        '
        Me.valeCombo.DisplayMember = "1"
        Me.valeCombo.Items.AddRange(New Object() {"Liigu tagasi täringu järgi", "Liigu tagasi", "Liigu algusse", "Jää paigale"})
        Me.valeCombo.Location = New System.Drawing.Point(119, 231)
        Me.valeCombo.Name = "valeCombo"
        Me.valeCombo.Size = New System.Drawing.Size(143, 21)
        Me.valeCombo.TabIndex = 53
        Me.valeCombo.Text = "Liigu tagasi täringu järgi"
        Me.valeCombo.ValueMember = "1"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(13, 234)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 13)
        Me.Label8.TabIndex = 52
        Me.Label8.Text = "Vale vastuse korral:"
        '
        'kysitaksecheck
        '
        Me.kysitaksecheck.AutoSize = True
        Me.kysitaksecheck.Location = New System.Drawing.Point(148, 36)
        Me.kysitaksecheck.Name = "kysitaksecheck"
        Me.kysitaksecheck.Size = New System.Drawing.Size(113, 17)
        Me.kysitaksecheck.TabIndex = 51
        Me.kysitaksecheck.Text = "Küsimus küsitakse"
        Me.kysitaksecheck.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(612, 67)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 13)
        Me.Label7.TabIndex = 50
        Me.Label7.Text = "Õige"
        '
        'vastus4oige
        '
        Me.vastus4oige.AutoSize = True
        Me.vastus4oige.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.vastus4oige.Location = New System.Drawing.Point(620, 171)
        Me.vastus4oige.Name = "vastus4oige"
        Me.vastus4oige.Size = New System.Drawing.Size(14, 13)
        Me.vastus4oige.TabIndex = 46
        Me.vastus4oige.TabStop = True
        Me.vastus4oige.UseVisualStyleBackColor = True
        '
        'vastus3oige
        '
        Me.vastus3oige.AutoSize = True
        Me.vastus3oige.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.vastus3oige.Location = New System.Drawing.Point(620, 145)
        Me.vastus3oige.Name = "vastus3oige"
        Me.vastus3oige.Size = New System.Drawing.Size(14, 13)
        Me.vastus3oige.TabIndex = 44
        Me.vastus3oige.TabStop = True
        Me.vastus3oige.UseVisualStyleBackColor = True
        '
        'vastus2oige
        '
        Me.vastus2oige.AutoSize = True
        Me.vastus2oige.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.vastus2oige.Location = New System.Drawing.Point(620, 119)
        Me.vastus2oige.Name = "vastus2oige"
        Me.vastus2oige.Size = New System.Drawing.Size(14, 13)
        Me.vastus2oige.TabIndex = 42
        Me.vastus2oige.TabStop = True
        Me.vastus2oige.UseVisualStyleBackColor = True
        '
        'vastus1oige
        '
        Me.vastus1oige.AutoSize = True
        Me.vastus1oige.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.vastus1oige.Checked = True
        Me.vastus1oige.Location = New System.Drawing.Point(620, 93)
        Me.vastus1oige.Name = "vastus1oige"
        Me.vastus1oige.Size = New System.Drawing.Size(14, 13)
        Me.vastus1oige.TabIndex = 41
        Me.vastus1oige.TabStop = True
        Me.vastus1oige.UseVisualStyleBackColor = True
        '
        'vastus4kast
        '
        Me.vastus4kast.Location = New System.Drawing.Point(67, 168)
        Me.vastus4kast.Name = "vastus4kast"
        Me.vastus4kast.Size = New System.Drawing.Size(537, 20)
        Me.vastus4kast.TabIndex = 39
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 171)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 13)
        Me.Label6.TabIndex = 45
        Me.Label6.Text = "Vastus4:"
        '
        'vastus3kast
        '
        Me.vastus3kast.Location = New System.Drawing.Point(67, 142)
        Me.vastus3kast.Name = "vastus3kast"
        Me.vastus3kast.Size = New System.Drawing.Size(537, 20)
        Me.vastus3kast.TabIndex = 38
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 145)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 13)
        Me.Label5.TabIndex = 43
        Me.Label5.Text = "Vastus3:"
        '
        'vastus2kast
        '
        Me.vastus2kast.Location = New System.Drawing.Point(67, 116)
        Me.vastus2kast.Name = "vastus2kast"
        Me.vastus2kast.Size = New System.Drawing.Size(537, 20)
        Me.vastus2kast.TabIndex = 36
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 119)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 13)
        Me.Label4.TabIndex = 40
        Me.Label4.Text = "Vastus2:"
        '
        'vastus1kast
        '
        Me.vastus1kast.Location = New System.Drawing.Point(67, 90)
        Me.vastus1kast.Name = "vastus1kast"
        Me.vastus1kast.Size = New System.Drawing.Size(537, 20)
        Me.vastus1kast.TabIndex = 35
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 13)
        Me.Label3.TabIndex = 37
        Me.Label3.Text = "Vastus1:"
        '
        'kysimuskast
        '
        Me.kysimuskast.Location = New System.Drawing.Point(67, 64)
        Me.kysimuskast.Name = "kysimuskast"
        Me.kysimuskast.Size = New System.Drawing.Size(537, 20)
        Me.kysimuskast.TabIndex = 33
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 34
        Me.Label2.Text = "Küsimus:"
        '
        'kysimusenrkast
        '
        Me.kysimusenrkast.Location = New System.Drawing.Point(67, 35)
        Me.kysimusenrkast.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.kysimusenrkast.Name = "kysimusenrkast"
        Me.kysimusenrkast.Size = New System.Drawing.Size(51, 20)
        Me.kysimusenrkast.TabIndex = 32
        Me.kysimusenrkast.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 13)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "Küsimus:"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FailToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(650, 24)
        Me.MenuStrip1.TabIndex = 62
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FailToolStripMenuItem
        '
        Me.FailToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UusToolStripMenuItem, Me.AvaKüsimustikToolStripMenuItem, Me.SalvestaToolStripMenuItem, Me.SalvestaNimegaToolStripMenuItem, Me.ToolStripSeparator1, Me.VäljuToolStripMenuItem})
        Me.FailToolStripMenuItem.Name = "FailToolStripMenuItem"
        Me.FailToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FailToolStripMenuItem.Text = "Fail"
        '
        'UusToolStripMenuItem
        '
        Me.UusToolStripMenuItem.Name = "UusToolStripMenuItem"
        Me.UusToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.UusToolStripMenuItem.Text = "Uus küsimustik"
        '
        'AvaKüsimustikToolStripMenuItem
        '
        Me.AvaKüsimustikToolStripMenuItem.Name = "AvaKüsimustikToolStripMenuItem"
        Me.AvaKüsimustikToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.AvaKüsimustikToolStripMenuItem.Text = "Ava küsimustik"
        '
        'SalvestaToolStripMenuItem
        '
        Me.SalvestaToolStripMenuItem.Name = "SalvestaToolStripMenuItem"
        Me.SalvestaToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.SalvestaToolStripMenuItem.Text = "Salvesta"
        '
        'SalvestaNimegaToolStripMenuItem
        '
        Me.SalvestaNimegaToolStripMenuItem.Name = "SalvestaNimegaToolStripMenuItem"
        Me.SalvestaNimegaToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.SalvestaNimegaToolStripMenuItem.Text = "Salvesta uude faili..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(181, 6)
        '
        'VäljuToolStripMenuItem
        '
        Me.VäljuToolStripMenuItem.Name = "VäljuToolStripMenuItem"
        Me.VäljuToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.VäljuToolStripMenuItem.Text = "Välju"
        '
        'salvestaDialoog
        '
        Me.salvestaDialoog.Filter = "Täringumängu küsimused (*.kys)|*.kys|Kõik failid|*.*"
        '
        'avaDialoog
        '
        Me.avaDialoog.Filter = "Täringumängu küsimused (*.kys)|*.kys|Kõik failid|*.*"
        '
        'pilt
        '
        Me.pilt.Location = New System.Drawing.Point(6, 15)
        Me.pilt.Name = "pilt"
        Me.pilt.Size = New System.Drawing.Size(41, 40)
        Me.pilt.TabIndex = 63
        Me.pilt.TabStop = False
        '
        'taustnupp
        '
        Me.taustnupp.AutoSize = True
        Me.taustnupp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.taustnupp.Location = New System.Drawing.Point(98, 16)
        Me.taustnupp.Name = "taustnupp"
        Me.taustnupp.Size = New System.Drawing.Size(39, 13)
        Me.taustnupp.TabIndex = 64
        Me.taustnupp.Text = "Taust"
        '
        'raamnupp
        '
        Me.raamnupp.AutoSize = True
        Me.raamnupp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.raamnupp.Location = New System.Drawing.Point(53, 16)
        Me.raamnupp.Name = "raamnupp"
        Me.raamnupp.Size = New System.Drawing.Size(39, 13)
        Me.raamnupp.TabIndex = 65
        Me.raamnupp.Text = "Raam"
        '
        'numbernupp
        '
        Me.numbernupp.AutoSize = True
        Me.numbernupp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.numbernupp.Location = New System.Drawing.Point(143, 16)
        Me.numbernupp.Name = "numbernupp"
        Me.numbernupp.Size = New System.Drawing.Size(50, 13)
        Me.numbernupp.TabIndex = 66
        Me.numbernupp.Text = "Number"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.eelmisenupp)
        Me.GroupBox1.Controls.Add(Me.pilt)
        Me.GroupBox1.Controls.Add(Me.numbernupp)
        Me.GroupBox1.Controls.Add(Me.taustnupp)
        Me.GroupBox1.Controls.Add(Me.raamnupp)
        Me.GroupBox1.Location = New System.Drawing.Point(394, 194)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(210, 58)
        Me.GroupBox1.TabIndex = 67
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Asukohamärgi värv"
        '
        'eelmisenupp
        '
        Me.eelmisenupp.AutoSize = True
        Me.eelmisenupp.Location = New System.Drawing.Point(66, 35)
        Me.eelmisenupp.Name = "eelmisenupp"
        Me.eelmisenupp.Size = New System.Drawing.Size(117, 13)
        Me.eelmisenupp.TabIndex = 67
        Me.eelmisenupp.Text = "Sama värvi mis eelmine"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(650, 262)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.edasisammtekst)
        Me.Controls.Add(Me.tagasisammtekst)
        Me.Controls.Add(Me.edasisamm)
        Me.Controls.Add(Me.tagasisamm)
        Me.Controls.Add(Me.oigeCombo)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.valeCombo)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.kysitaksecheck)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.vastus4oige)
        Me.Controls.Add(Me.vastus3oige)
        Me.Controls.Add(Me.vastus2oige)
        Me.Controls.Add(Me.vastus1oige)
        Me.Controls.Add(Me.vastus4kast)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.vastus3kast)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.vastus2kast)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.vastus1kast)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.kysimuskast)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.kysimusenrkast)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.ShowIcon = False
        Me.Text = "Küsimuste koostaja"
        CType(Me.edasisamm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tagasisamm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kysimusenrkast, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.pilt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents edasisammtekst As System.Windows.Forms.Label
    Friend WithEvents tagasisammtekst As System.Windows.Forms.Label
    Friend WithEvents edasisamm As System.Windows.Forms.NumericUpDown
    Friend WithEvents tagasisamm As System.Windows.Forms.NumericUpDown
    Friend WithEvents oigeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents valeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents kysitaksecheck As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents vastus4oige As System.Windows.Forms.RadioButton
    Friend WithEvents vastus3oige As System.Windows.Forms.RadioButton
    Friend WithEvents vastus2oige As System.Windows.Forms.RadioButton
    Friend WithEvents vastus1oige As System.Windows.Forms.RadioButton
    Friend WithEvents vastus4kast As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents vastus3kast As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents vastus2kast As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents vastus1kast As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents kysimuskast As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents kysimusenrkast As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalvestaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalvestaNimegaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents VäljuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AvaKüsimustikToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents salvestaDialoog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents avaDialoog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents pilt As System.Windows.Forms.PictureBox
    Friend WithEvents taustnupp As System.Windows.Forms.Label
    Friend WithEvents raamnupp As System.Windows.Forms.Label
    Friend WithEvents numbernupp As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents eelmisenupp As System.Windows.Forms.Label

End Class
