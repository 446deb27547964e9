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
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.SAVE = New System.Windows.Forms.Button()
        Me.path = New System.Windows.Forms.Label()
        Me.path1 = New System.Windows.Forms.Label()
        Me.day = New System.Windows.Forms.Label()
        Me.month = New System.Windows.Forms.Label()
        Me.year = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Light", 20.25!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(584, 45)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Events and reminders:"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox1.Font = New System.Drawing.Font("Segoe UI Light", 12.75!)
        Me.RichTextBox1.Location = New System.Drawing.Point(0, 45)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(584, 248)
        Me.RichTextBox1.TabIndex = 1
        Me.RichTextBox1.Text = ""
        '
        'SAVE
        '
        Me.SAVE.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SAVE.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.SAVE.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.SAVE.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.SAVE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SAVE.Font = New System.Drawing.Font("Segoe UI Light", 12.75!)
        Me.SAVE.ForeColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.SAVE.Location = New System.Drawing.Point(0, 293)
        Me.SAVE.Name = "SAVE"
        Me.SAVE.Size = New System.Drawing.Size(584, 48)
        Me.SAVE.TabIndex = 2
        Me.SAVE.Text = "SAVE"
        Me.SAVE.UseVisualStyleBackColor = True
        '
        'path
        '
        Me.path.Name = "path"
        Me.path.Visible = False
        '
        'path1
        '
        Me.path1.Name = "path1"
        Me.path1.Visible = False
        '
        'day
        '
        Me.day.Name = "day"
        Me.day.Visible = False
        '
        'month
        '
        Me.month.Name = "month"
        Me.month.Visible = False
        '
        'year
        '
        Me.year.Name = "year"
        Me.year.Visible = False
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(584, 341)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.SAVE)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.path)
        Me.Controls.Add(Me.path1)
        Me.Controls.Add(Me.day)
        Me.Controls.Add(Me.month)
        Me.Controls.Add(Me.year)
        Me.Name = "Form2"
        Me.Text = "Selteto Calendar - Event"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents SAVE As System.Windows.Forms.Button
    Friend WithEvents path As System.Windows.Forms.Label
    Friend WithEvents path1 As System.Windows.Forms.Label
    Friend WithEvents day As System.Windows.Forms.Label
    Friend WithEvents month As System.Windows.Forms.Label
    Friend WithEvents year As System.Windows.Forms.Label
End Class
