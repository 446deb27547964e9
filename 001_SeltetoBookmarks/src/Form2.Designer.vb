<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.name1 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Light", 27.0!)
        Me.Label1.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.Label1.Location = New System.Drawing.Point(10, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(415, 48)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Stage 1 - Bookmark target"
        '
        'name1
        '
        Me.name1.BackColor = System.Drawing.Color.White
        Me.name1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.name1.Font = New System.Drawing.Font("Segoe UI Light", 20.25!)
        Me.name1.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.name1.Location = New System.Drawing.Point(17, 70)
        Me.name1.Multiline = True
        Me.name1.Name = "name1"
        Me.name1.Size = New System.Drawing.Size(593, 43)
        Me.name1.TabIndex = 1
        Me.name1.Text = "Click here to write the web address."
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button1.Font = New System.Drawing.Font("Segoe UI Light", 12.0!)
        Me.Button1.ForeColor = System.Drawing.Color.Gray
        Me.Button1.Location = New System.Drawing.Point(17, 119)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(593, 35)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Or bookmark a file on this computer..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.BackColor = System.Drawing.Color.White
        Me.Button20.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Button20.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button20.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Button20.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.Button20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button20.Font = New System.Drawing.Font("Segoe UI Light", 13.75!)
        Me.Button20.ForeColor = System.Drawing.Color.Gray
        Me.Button20.Location = New System.Drawing.Point(0, 162)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(620, 73)
        Me.Button20.TabIndex = 3
        Me.Button20.Text = "NEXT"
        Me.Button20.UseVisualStyleBackColor = False
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(620, 235)
        Me.Controls.Add(Me.Button20)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.name1)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.Name = "Form2"
        Me.Text = "Add bookmark - Stage 1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents name1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
