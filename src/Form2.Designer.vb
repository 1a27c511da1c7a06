<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.salvestanupp = New System.Windows.Forms.Button()
        Me.arasalvestanupp = New System.Windows.Forms.Button()
        Me.tyhistanupp = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(247, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Kas salvestada küsimustikus tehtud muudatused?"
        '
        'salvestanupp
        '
        Me.salvestanupp.Location = New System.Drawing.Point(12, 45)
        Me.salvestanupp.Name = "salvestanupp"
        Me.salvestanupp.Size = New System.Drawing.Size(85, 23)
        Me.salvestanupp.TabIndex = 1
        Me.salvestanupp.Text = "Salvesta"
        Me.salvestanupp.UseVisualStyleBackColor = True
        '
        'arasalvestanupp
        '
        Me.arasalvestanupp.Location = New System.Drawing.Point(103, 45)
        Me.arasalvestanupp.Name = "arasalvestanupp"
        Me.arasalvestanupp.Size = New System.Drawing.Size(85, 23)
        Me.arasalvestanupp.TabIndex = 2
        Me.arasalvestanupp.Text = "Ära salvesta"
        Me.arasalvestanupp.UseVisualStyleBackColor = True
        '
        'tyhistanupp
        '
        Me.tyhistanupp.Location = New System.Drawing.Point(194, 45)
        Me.tyhistanupp.Name = "tyhistanupp"
        Me.tyhistanupp.Size = New System.Drawing.Size(85, 23)
        Me.tyhistanupp.TabIndex = 3
        Me.tyhistanupp.Text = "Tühista"
        Me.tyhistanupp.UseVisualStyleBackColor = True
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(291, 80)
        Me.Controls.Add(Me.tyhistanupp)
        Me.Controls.Add(Me.arasalvestanupp)
        Me.Controls.Add(Me.salvestanupp)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Küsimuste koostaja"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents salvestanupp As System.Windows.Forms.Button
    Friend WithEvents arasalvestanupp As System.Windows.Forms.Button
    Friend WithEvents tyhistanupp As System.Windows.Forms.Button

End Class
