' Shows the machine serial in a license dialog; for a non-demo viewer it also shows the stored
' registry key, marks the license as purchased and hides the buy button.
Namespace BradaRix
Public Class frmlicense

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Private Sub frmlicense_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MachineIdLabel.Text = Licensing.ViewerState.SerialNumber

        ' In demo mode the key and type labels keep their designer text and the buy button stays
        ' visible.
        If Licensing.ViewerState.IsDemoVersion = False Then
            Dim keys As String = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Selrelio\", "SerialNumber", ""))
            KeyLabel.Text = keys
            TypeLabel.Text = ("Purchased")
            BuyNowButton.Visible = False
        End If

    End Sub

    Private Sub BuyNowButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuyNowButton.Click
        ' Passes the address to the shell, which opens it in the default handler.
        System.Diagnostics.Process.Start("www.selrelio.com")
    End Sub


End Class
End Namespace
