<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mosaicchild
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mosaicchild))
        Me.Dicommosaic = New AxezDICOMax.AxezDICOMX()
        CType(Me.Dicommosaic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Dicommosaic
        '
        Me.Dicommosaic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dicommosaic.Location = New System.Drawing.Point(0, 0)
        Me.Dicommosaic.Name = "Dicommosaic"
        Me.Dicommosaic.OcxState = CType(resources.GetObject("Dicommosaic.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Dicommosaic.Size = New System.Drawing.Size(582, 378)
        Me.Dicommosaic.TabIndex = 1
        '
        'mosaicchild
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(582, 378)
        Me.ControlBox = False
        Me.Controls.Add(Me.Dicommosaic)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "mosaicchild"
        CType(Me.Dicommosaic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Dicommosaic As AxezDICOMax.AxezDICOMX
End Class
