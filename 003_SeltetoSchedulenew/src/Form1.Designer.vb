<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.file = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.d7 = New System.Windows.Forms.Button()
        Me.d6 = New System.Windows.Forms.Button()
        Me.d5 = New System.Windows.Forms.Button()
        Me.d4 = New System.Windows.Forms.Button()
        Me.d3 = New System.Windows.Forms.Button()
        Me.d2 = New System.Windows.Forms.Button()
        Me.d1 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.saved = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.RichTextBox3 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox4 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.file.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.Color.White
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RichTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox1.Font = New System.Drawing.Font("Segoe UI Light", 12.25!)
        Me.RichTextBox1.Location = New System.Drawing.Point(0, 76)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(1006, 285)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'file
        '
        Me.file.BackColor = System.Drawing.Color.White
        Me.file.Controls.Add(Me.Button3)
        Me.file.Controls.Add(Me.Button2)
        Me.file.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.file.Location = New System.Drawing.Point(0, 411)
        Me.file.Name = "file"
        Me.file.Size = New System.Drawing.Size(1006, 73)
        Me.file.TabIndex = 107
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.White
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.PaleGreen
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Segoe UI Light", 13.75!)
        Me.Button3.ForeColor = System.Drawing.Color.Gray
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button3.Location = New System.Drawing.Point(94, 0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(215, 73)
        Me.Button3.TabIndex = 112
        Me.Button3.Text = "BUG? PLEASE REPORT!"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.White
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.PaleGreen
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Segoe UI Light", 13.75!)
        Me.Button2.ForeColor = System.Drawing.Color.Gray
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button2.Location = New System.Drawing.Point(0, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(94, 73)
        Me.Button2.TabIndex = 103
        Me.Button2.Text = "PRINT"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.LightGray
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel8.Location = New System.Drawing.Point(0, 409)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1006, 2)
        Me.Panel8.TabIndex = 108
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.d7)
        Me.Panel1.Controls.Add(Me.d6)
        Me.Panel1.Controls.Add(Me.d5)
        Me.Panel1.Controls.Add(Me.d4)
        Me.Panel1.Controls.Add(Me.d3)
        Me.Panel1.Controls.Add(Me.d2)
        Me.Panel1.Controls.Add(Me.d1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.MinimumSize = New System.Drawing.Size(0, 76)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1006, 76)
        Me.Panel1.TabIndex = 116
        '
        'd7
        '
        Me.d7.AutoSize = True
        Me.d7.Dock = System.Windows.Forms.DockStyle.Left
        Me.d7.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.d7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.d7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.d7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.d7.Font = New System.Drawing.Font("Segoe UI Light", 23.25!)
        Me.d7.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.d7.Location = New System.Drawing.Point(853, 0)
        Me.d7.Name = "d7"
        Me.d7.Size = New System.Drawing.Size(142, 76)
        Me.d7.TabIndex = 124
        Me.d7.Text = "Saturday"
        Me.d7.UseVisualStyleBackColor = True
        '
        'd6
        '
        Me.d6.AutoSize = True
        Me.d6.Dock = System.Windows.Forms.DockStyle.Left
        Me.d6.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.d6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.d6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.d6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.d6.Font = New System.Drawing.Font("Segoe UI Light", 23.25!)
        Me.d6.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.d6.Location = New System.Drawing.Point(728, 0)
        Me.d6.Name = "d6"
        Me.d6.Size = New System.Drawing.Size(125, 76)
        Me.d6.TabIndex = 123
        Me.d6.Text = "Friday"
        Me.d6.UseVisualStyleBackColor = True
        '
        'd5
        '
        Me.d5.AutoSize = True
        Me.d5.Dock = System.Windows.Forms.DockStyle.Left
        Me.d5.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.d5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.d5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.d5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.d5.Font = New System.Drawing.Font("Segoe UI Light", 23.25!)
        Me.d5.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.d5.Location = New System.Drawing.Point(580, 0)
        Me.d5.Name = "d5"
        Me.d5.Size = New System.Drawing.Size(148, 76)
        Me.d5.TabIndex = 122
        Me.d5.Text = "Thursday"
        Me.d5.UseVisualStyleBackColor = True
        '
        'd4
        '
        Me.d4.AutoSize = True
        Me.d4.Dock = System.Windows.Forms.DockStyle.Left
        Me.d4.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.d4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.d4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.d4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.d4.Font = New System.Drawing.Font("Segoe UI Light", 23.25!)
        Me.d4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.d4.Location = New System.Drawing.Point(398, 0)
        Me.d4.Name = "d4"
        Me.d4.Size = New System.Drawing.Size(182, 76)
        Me.d4.TabIndex = 121
        Me.d4.Text = "Wedensday"
        Me.d4.UseVisualStyleBackColor = True
        '
        'd3
        '
        Me.d3.AutoSize = True
        Me.d3.Dock = System.Windows.Forms.DockStyle.Left
        Me.d3.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.d3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.d3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.d3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.d3.Font = New System.Drawing.Font("Segoe UI Light", 23.25!)
        Me.d3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.d3.Location = New System.Drawing.Point(261, 0)
        Me.d3.Name = "d3"
        Me.d3.Size = New System.Drawing.Size(137, 76)
        Me.d3.TabIndex = 120
        Me.d3.Text = "Tuesday"
        Me.d3.UseVisualStyleBackColor = True
        '
        'd2
        '
        Me.d2.AutoSize = True
        Me.d2.Dock = System.Windows.Forms.DockStyle.Left
        Me.d2.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.d2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.d2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.d2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.d2.Font = New System.Drawing.Font("Segoe UI Light", 23.25!)
        Me.d2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.d2.Location = New System.Drawing.Point(125, 0)
        Me.d2.Name = "d2"
        Me.d2.Size = New System.Drawing.Size(136, 76)
        Me.d2.TabIndex = 119
        Me.d2.Text = "Monday"
        Me.d2.UseVisualStyleBackColor = True
        '
        'd1
        '
        Me.d1.AutoSize = True
        Me.d1.Dock = System.Windows.Forms.DockStyle.Left
        Me.d1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.d1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.d1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.d1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.d1.Font = New System.Drawing.Font("Segoe UI Light", 23.25!)
        Me.d1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.d1.Location = New System.Drawing.Point(0, 0)
        Me.d1.Name = "d1"
        Me.d1.Size = New System.Drawing.Size(125, 76)
        Me.d1.TabIndex = 118
        Me.d1.Text = "Sunday"
        Me.d1.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.saved)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 361)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1006, 48)
        Me.Panel2.TabIndex = 117
        '
        'saved
        '
        Me.saved.AutoSize = True
        Me.saved.Dock = System.Windows.Forms.DockStyle.Right
        Me.saved.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Italic)
        Me.saved.ForeColor = System.Drawing.Color.Gray
        Me.saved.Location = New System.Drawing.Point(914, 0)
        Me.saved.Name = "saved"
        Me.saved.Size = New System.Drawing.Size(92, 37)
        Me.saved.TabIndex = 109
        Me.saved.Text = "Saved."
        Me.saved.Visible = False
        '
        'Button1
        '
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightGreen
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Segoe UI Light", 13.75!)
        Me.Button1.ForeColor = System.Drawing.Color.Gray
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(0, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(114, 48)
        Me.Button1.TabIndex = 108
        Me.Button1.Text = "        SAVE"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'RichTextBox3
        '
        Me.RichTextBox3.Location = New System.Drawing.Point(302, 194)
        Me.RichTextBox3.Name = "RichTextBox3"
        Me.RichTextBox3.Size = New System.Drawing.Size(402, 96)
        Me.RichTextBox3.TabIndex = 118
        Me.RichTextBox3.Text = ""
        Me.RichTextBox3.Visible = False
        '
        'RichTextBox4
        '
        Me.RichTextBox4.Font = New System.Drawing.Font("Segoe UI Light", 12.25!)
        Me.RichTextBox4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.RichTextBox4.Location = New System.Drawing.Point(261, 140)
        Me.RichTextBox4.Name = "RichTextBox4"
        Me.RichTextBox4.Size = New System.Drawing.Size(352, 48)
        Me.RichTextBox4.TabIndex = 119
        Me.RichTextBox4.Text = "Printed by Selteto Timetable 2.0. By Harbor Lane Apps 2014."
        Me.RichTextBox4.Visible = False
        '
        'RichTextBox2
        '
        Me.RichTextBox2.Font = New System.Drawing.Font("Segoe UI Light", 22.25!)
        Me.RichTextBox2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.RichTextBox2.Location = New System.Drawing.Point(327, 218)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Size = New System.Drawing.Size(352, 48)
        Me.RichTextBox2.TabIndex = 120
        Me.RichTextBox2.Text = "Your timetable for XXX:"
        Me.RichTextBox2.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1006, 484)
        Me.Controls.Add(Me.RichTextBox2)
        Me.Controls.Add(Me.RichTextBox4)
        Me.Controls.Add(Me.RichTextBox3)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.file)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "Selteto Timetable"
        Me.file.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents file As System.Windows.Forms.Panel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents d7 As System.Windows.Forms.Button
    Friend WithEvents d6 As System.Windows.Forms.Button
    Friend WithEvents d5 As System.Windows.Forms.Button
    Friend WithEvents d4 As System.Windows.Forms.Button
    Friend WithEvents d3 As System.Windows.Forms.Button
    Friend WithEvents d2 As System.Windows.Forms.Button
    Friend WithEvents d1 As System.Windows.Forms.Button
    Friend WithEvents saved As System.Windows.Forms.Label
    Friend WithEvents RichTextBox3 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox4 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox

End Class
