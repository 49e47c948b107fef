<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form7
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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage18 = New System.Windows.Forms.TabPage()
        Me.TabPage14 = New System.Windows.Forms.TabPage()
        Me.TabPage15 = New System.Windows.Forms.TabPage()
        Me.TabPage16 = New System.Windows.Forms.TabPage()
        Me.TabPage17 = New System.Windows.Forms.TabPage()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage18.SuspendLayout()
        Me.TabPage14.SuspendLayout()
        Me.TabPage15.SuspendLayout()
        Me.TabPage16.SuspendLayout()
        Me.TabPage17.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage18)
        Me.TabControl1.Controls.Add(Me.TabPage14)
        Me.TabControl1.Controls.Add(Me.TabPage15)
        Me.TabControl1.Controls.Add(Me.TabPage16)
        Me.TabControl1.Controls.Add(Me.TabPage17)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(384, 100)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.Name = "TabControl1"
        '
        'TabPage18
        '
        Me.TabPage18.Controls.Add(Me.CheckBox1)
        Me.TabPage18.Controls.Add(Me.CheckBox3)
        Me.TabPage18.Location = New System.Drawing.Point(4, 22)
        Me.TabPage18.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage18.Size = New System.Drawing.Size(376, 74)
        Me.TabPage18.TabIndex = 0
        Me.TabPage18.Text = "Instellingen"
        Me.TabPage18.UseVisualStyleBackColor = True
        Me.TabPage18.Name = "TabPage18"
        '
        'TabPage14
        '
        Me.TabPage14.Controls.Add(Me.Label58)
        Me.TabPage14.Location = New System.Drawing.Point(4, 22)
        Me.TabPage14.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage14.Size = New System.Drawing.Size(376, 74)
        Me.TabPage14.TabIndex = 1
        Me.TabPage14.Text = "Bestemmingen"
        Me.TabPage14.UseVisualStyleBackColor = True
        Me.TabPage14.Name = "TabPage14"
        '
        'TabPage15
        '
        Me.TabPage15.Controls.Add(Me.Label55)
        Me.TabPage15.Location = New System.Drawing.Point(4, 22)
        Me.TabPage15.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage15.Size = New System.Drawing.Size(376, 74)
        Me.TabPage15.TabIndex = 2
        Me.TabPage15.Text = "Versie"
        Me.TabPage15.UseVisualStyleBackColor = True
        Me.TabPage15.Name = "TabPage15"
        '
        'TabPage16
        '
        Me.TabPage16.Controls.Add(Me.Label56)
        Me.TabPage16.Location = New System.Drawing.Point(4, 22)
        Me.TabPage16.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage16.Size = New System.Drawing.Size(376, 74)
        Me.TabPage16.TabIndex = 3
        Me.TabPage16.Text = "Editor openen"
        Me.TabPage16.UseVisualStyleBackColor = True
        Me.TabPage16.Name = "TabPage16"
        '
        'TabPage17
        '
        Me.TabPage17.Controls.Add(Me.Label57)
        Me.TabPage17.Location = New System.Drawing.Point(4, 22)
        Me.TabPage17.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage17.Size = New System.Drawing.Size(376, 74)
        Me.TabPage17.TabIndex = 4
        Me.TabPage17.Text = "Editor opslaan"
        Me.TabPage17.UseVisualStyleBackColor = True
        Me.TabPage17.Name = "TabPage17"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(6, 7)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "Monitoring"
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.CheckBox1.Name = "CheckBox1"
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(6, 30)
        Me.CheckBox3.TabIndex = 1
        Me.CheckBox3.Text = "Debug modus inschakelen"
        Me.CheckBox3.UseVisualStyleBackColor = True
        Me.CheckBox3.Name = "CheckBox3"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(6, 7)
        Me.Label58.TabIndex = 0
        Me.Label58.Text = "Bestand met bestemmingen:"
        Me.Label58.Name = "Label58"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(6, 7)
        Me.Label55.TabIndex = 0
        Me.Label55.Text = "Versienummer gedownload vanaf server:"
        Me.Label55.Name = "Label55"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(6, 7)
        Me.Label56.TabIndex = 0
        Me.Label56.Text = "Het te laden/gedecodeerde tekstbestand om te openen in de editor:"
        Me.Label56.Name = "Label56"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(6, 7)
        Me.Label57.TabIndex = 0
        Me.Label57.Text = "Het op te slaan/te coderen bestand om op te slaan in de editor:"
        Me.Label57.Name = "Label57"
        '
        'Form7
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(408, 124)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Text = "Debug"
        Me.Name = "Form7"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage18.ResumeLayout(False)
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage15.ResumeLayout(False)
        Me.TabPage16.ResumeLayout(False)
        Me.TabPage17.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage18 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage14 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage15 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage16 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage17 As System.Windows.Forms.TabPage
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
End Class
