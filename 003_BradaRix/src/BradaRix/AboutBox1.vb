' About box: shows My.Application.Info (title, version, copyright, description).
Namespace BradaRix
Public Class AboutBox1
    Inherits System.Windows.Forms.Form

    Friend WithEvents InfoLabel As System.Windows.Forms.Label
    Friend WithEvents OKButton As System.Windows.Forms.Button

    ''' <summary>
    ''' The controls are built here in code. Because OKButton has DialogResult OK, clicking it
    ''' closes the box when it is opened with ShowDialog, and AcceptButton lets Enter do the same.
    ''' </summary>
    Public Sub New()
        Me.InfoLabel = New System.Windows.Forms.Label()
        Me.OKButton = New System.Windows.Forms.Button()
        Me.InfoLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OKButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.OKButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OKButton.Text = "OK"
        Me.AcceptButton = Me.OKButton
        Me.ClientSize = New System.Drawing.Size(360, 160)
        ' The Fill label comes first in the collection, so the button docks to the bottom first
        ' and the label fills the space left above it.
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.InfoLabel, Me.OKButton})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    End Sub

    ''' <summary>
    ''' Load runs each time the box is created, and the four info values are joined one per line
    ''' with vbCrLf.
    ''' </summary>
    Private Sub AboutBox1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "About " & My.Application.Info.Title
        Me.InfoLabel.Text = My.Application.Info.Title & vbCrLf & "Version " & My.Application.Info.Version.ToString & vbCrLf & My.Application.Info.Copyright & vbCrLf & My.Application.Info.Description
    End Sub
End Class
End Namespace
