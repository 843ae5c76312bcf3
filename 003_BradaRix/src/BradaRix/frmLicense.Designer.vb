Namespace BradaRix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmlicense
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
        Me.BottomPanel = New System.Windows.Forms.Panel
        Me.BuyNowButton = New System.Windows.Forms.Button
        Me.KeyLabel = New System.Windows.Forms.Label
        Me.KeyCaptionLabel = New System.Windows.Forms.Label
        Me.CloseButton = New System.Windows.Forms.Button
        Me.MachineIdLabel = New System.Windows.Forms.Label
        Me.DescriptionLabel = New System.Windows.Forms.Label
        Me.TypeLabel = New System.Windows.Forms.Label
        Me.TitleLabel = New System.Windows.Forms.Label
        Me.BackgroundPanel = New System.Windows.Forms.Panel
        Me.EnterLicenseButton = New System.Windows.Forms.Button
        Me.BottomPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'BottomPanel
        '
        Me.BottomPanel.Controls.Add(Me.EnterLicenseButton)
        Me.BottomPanel.Controls.Add(Me.BuyNowButton)
        Me.BottomPanel.Controls.Add(Me.KeyLabel)
        Me.BottomPanel.Controls.Add(Me.KeyCaptionLabel)
        Me.BottomPanel.Controls.Add(Me.CloseButton)
        Me.BottomPanel.Controls.Add(Me.MachineIdLabel)
        Me.BottomPanel.Controls.Add(Me.DescriptionLabel)
        Me.BottomPanel.Controls.Add(Me.TypeLabel)
        Me.BottomPanel.Controls.Add(Me.TitleLabel)
        Me.BottomPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomPanel.Location = New System.Drawing.Point(0, 270)
        Me.BottomPanel.Name = "Panel1"
        Me.BottomPanel.Size = New System.Drawing.Size(298, 160)
        Me.BottomPanel.TabIndex = 0
        '
        'BuyNowButton
        '
        Me.BuyNowButton.Image = Global.My.Resources.Resources.Buynow12
        Me.BuyNowButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BuyNowButton.Location = New System.Drawing.Point(10, 93)
        Me.BuyNowButton.Name = "Button1"
        Me.BuyNowButton.Size = New System.Drawing.Size(88, 63)
        Me.BuyNowButton.TabIndex = 9
        Me.BuyNowButton.Text = "Buy"
        Me.BuyNowButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BuyNowButton.UseVisualStyleBackColor = True
        '
        'KeyLabel
        '
        Me.KeyLabel.AutoSize = True
        Me.KeyLabel.Location = New System.Drawing.Point(58, 31)
        Me.KeyLabel.Name = "lblkey"
        Me.KeyLabel.Size = New System.Drawing.Size(27, 13)
        Me.KeyLabel.TabIndex = 8
        Me.KeyLabel.Text = "Key"
        '
        'KeyCaptionLabel
        '
        Me.KeyCaptionLabel.AutoSize = True
        Me.KeyCaptionLabel.Location = New System.Drawing.Point(12, 31)
        Me.KeyCaptionLabel.Name = "Label4"
        Me.KeyCaptionLabel.Size = New System.Drawing.Size(40, 13)
        Me.KeyCaptionLabel.TabIndex = 7
        Me.KeyCaptionLabel.Text = "Key No:"
        '
        'CloseButton
        '
        Me.CloseButton.Location = New System.Drawing.Point(215, 125)
        Me.CloseButton.Name = "Button2"
        Me.CloseButton.Size = New System.Drawing.Size(75, 23)
        Me.CloseButton.TabIndex = 6
        Me.CloseButton.Text = "Close"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'MachineIdLabel
        '
        Me.MachineIdLabel.AutoSize = True
        Me.MachineIdLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MachineIdLabel.Location = New System.Drawing.Point(178, 63)
        Me.MachineIdLabel.Name = "lblmachineid"
        Me.MachineIdLabel.Size = New System.Drawing.Size(79, 20)
        Me.MachineIdLabel.TabIndex = 5
        Me.MachineIdLabel.Text = "Machine ID"
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.AutoSize = True
        Me.DescriptionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescriptionLabel.Location = New System.Drawing.Point(57, 63)
        Me.DescriptionLabel.Name = "Label5"
        Me.DescriptionLabel.Size = New System.Drawing.Size(115, 20)
        Me.DescriptionLabel.TabIndex = 4
        Me.DescriptionLabel.Text = "Serial number:"
        '
        'TypeLabel
        '
        Me.TypeLabel.AutoSize = True
        Me.TypeLabel.Location = New System.Drawing.Point(101, 3)
        Me.TypeLabel.Name = "lbltype"
        Me.TypeLabel.Size = New System.Drawing.Size(27, 13)
        Me.TypeLabel.TabIndex = 1
        Me.TypeLabel.Text = "Free"
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Location = New System.Drawing.Point(12, 3)
        Me.TitleLabel.Name = "Label1"
        Me.TitleLabel.Size = New System.Drawing.Size(83, 13)
        Me.TitleLabel.TabIndex = 0
        Me.TitleLabel.Text = "License Status:"
        '
        'BackgroundPanel
        '
        Me.BackgroundPanel.BackgroundImage = Global.My.Resources.Resources.gearhearta1
        Me.BackgroundPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BackgroundPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BackgroundPanel.Location = New System.Drawing.Point(0, 0)
        Me.BackgroundPanel.Name = "Panel2"
        Me.BackgroundPanel.Size = New System.Drawing.Size(298, 270)
        Me.BackgroundPanel.TabIndex = 1
        '
        'EnterLicenseButton
        '
        Me.EnterLicenseButton.Image = Global.My.Resources.Resources.license32
        Me.EnterLicenseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.EnterLicenseButton.Location = New System.Drawing.Point(104, 93)
        Me.EnterLicenseButton.Name = "Button3"
        Me.EnterLicenseButton.Size = New System.Drawing.Size(105, 63)
        Me.EnterLicenseButton.TabIndex = 10
        Me.EnterLicenseButton.Text = "Register"
        Me.EnterLicenseButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EnterLicenseButton.UseVisualStyleBackColor = True
        '
        'frmlicense
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(298, 430)
        Me.ControlBox = False
        Me.Controls.Add(Me.BackgroundPanel)
        Me.Controls.Add(Me.BottomPanel)
        Me.DoubleBuffered = True
        Me.Name = "frmlicense"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.BottomPanel.ResumeLayout(False)
        Me.BottomPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BottomPanel As System.Windows.Forms.Panel
    Friend WithEvents MachineIdLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents TypeLabel As System.Windows.Forms.Label
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents BackgroundPanel As System.Windows.Forms.Panel
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents KeyLabel As System.Windows.Forms.Label
    Friend WithEvents KeyCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents BuyNowButton As System.Windows.Forms.Button
    Friend WithEvents EnterLicenseButton As System.Windows.Forms.Button
End Class
End Namespace
