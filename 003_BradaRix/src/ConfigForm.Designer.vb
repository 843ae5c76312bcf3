<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConfigForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConfigForm))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Imagepath = New System.Windows.Forms.TextBox()
        Me.CineMode = New System.Windows.Forms.TextBox()
        Me.Bestfit = New System.Windows.Forms.TextBox()
        Me.TotalFrames = New System.Windows.Forms.TextBox()
        Me.currentFrame = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.colorscheme = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.rows = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cols = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 15)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Imagepath"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 41)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "CineMode"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 67)
        Me.Label3.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Bestfit"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 93)
        Me.Label4.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "TotalFrames"
        '
        'Imagepath
        '
        Me.Imagepath.Location = New System.Drawing.Point(100, 12)
        Me.Imagepath.Name = "Imagepath"
        Me.Imagepath.ReadOnly = True
        Me.Imagepath.Size = New System.Drawing.Size(260, 20)
        Me.Imagepath.TabIndex = 4
        '
        'CineMode
        '
        Me.CineMode.Location = New System.Drawing.Point(100, 38)
        Me.CineMode.Name = "CineMode"
        Me.CineMode.ReadOnly = True
        Me.CineMode.Size = New System.Drawing.Size(260, 20)
        Me.CineMode.TabIndex = 5
        '
        'Bestfit
        '
        Me.Bestfit.Location = New System.Drawing.Point(100, 64)
        Me.Bestfit.Name = "Bestfit"
        Me.Bestfit.ReadOnly = True
        Me.Bestfit.Size = New System.Drawing.Size(260, 20)
        Me.Bestfit.TabIndex = 6
        '
        'TotalFrames
        '
        Me.TotalFrames.Location = New System.Drawing.Point(100, 90)
        Me.TotalFrames.Name = "TotalFrames"
        Me.TotalFrames.ReadOnly = True
        Me.TotalFrames.Size = New System.Drawing.Size(260, 20)
        Me.TotalFrames.TabIndex = 7
        '
        'currentFrame
        '
        Me.currentFrame.Location = New System.Drawing.Point(100, 116)
        Me.currentFrame.Name = "currentFrame"
        Me.currentFrame.ReadOnly = True
        Me.currentFrame.Size = New System.Drawing.Size(260, 20)
        Me.currentFrame.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 119)
        Me.Label5.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "CurrentFrame"
        '
        'colorscheme
        '
        Me.colorscheme.Location = New System.Drawing.Point(100, 142)
        Me.colorscheme.Name = "colorscheme"
        Me.colorscheme.ReadOnly = True
        Me.colorscheme.Size = New System.Drawing.Size(260, 20)
        Me.colorscheme.TabIndex = 11
        Me.colorscheme.Text = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 145)
        Me.Label6.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(71, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "colorscheme"
        '
        'rows
        '
        Me.rows.Location = New System.Drawing.Point(137, 168)
        Me.rows.Name = "rows"
        Me.rows.ReadOnly = True
        Me.rows.Size = New System.Drawing.Size(64, 20)
        Me.rows.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 171)
        Me.Label7.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Rows:"
        '
        'cols
        '
        Me.cols.Location = New System.Drawing.Point(282, 168)
        Me.cols.Name = "cols"
        Me.cols.ReadOnly = True
        Me.cols.Size = New System.Drawing.Size(64, 20)
        Me.cols.TabIndex = 14
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(97, 175)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(34, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Cols:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(235, 175)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Label9"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(293, 205)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(67, 39)
        Me.Button1.TabIndex = 17
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ConfigForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(366, 246)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cols)
        Me.Controls.Add(Me.rows)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.colorscheme)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.currentFrame)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TotalFrames)
        Me.Controls.Add(Me.Bestfit)
        Me.Controls.Add(Me.CineMode)
        Me.Controls.Add(Me.Imagepath)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(382, 262)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(382, 262)
        Me.Name = "info"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Imagepath As System.Windows.Forms.TextBox
    Friend WithEvents CineMode As System.Windows.Forms.TextBox
    Friend WithEvents Bestfit As System.Windows.Forms.TextBox
    Friend WithEvents TotalFrames As System.Windows.Forms.TextBox
    Friend WithEvents currentFrame As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents colorscheme As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents rows As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cols As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
