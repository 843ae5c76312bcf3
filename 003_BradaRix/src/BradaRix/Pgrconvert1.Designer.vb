Namespace BradaRix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Pgrconvert1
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
        Me.pgb = New DevExpress.XtraEditors.ProgressBarControl()
        CType(Me.pgb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pgb
        '
        Me.pgb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pgb.EditValue = 1
        Me.pgb.Location = New System.Drawing.Point(0, 0)
        Me.pgb.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.pgb.Name = "pgb"
        Me.pgb.Properties.Minimum = 1
        Me.pgb.Size = New System.Drawing.Size(637, 67)
        Me.pgb.TabIndex = 0
        '
        'Pgrconvert1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(637, 67)
        Me.ControlBox = False
        Me.Controls.Add(Me.pgb)
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.MaximumSize = New System.Drawing.Size(653, 83)
        Me.MinimumSize = New System.Drawing.Size(653, 83)
        Me.Name = "Pgrconvert1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        CType(Me.pgb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pgb As DevExpress.XtraEditors.ProgressBarControl

End Class
End Namespace
