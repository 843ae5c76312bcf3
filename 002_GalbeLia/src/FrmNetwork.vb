''' <summary>
''' Lists the computers found through the WinNT directory provider, grouped under their domains in
''' TreeView1, and lets the user message or ping one of them. Selecting a node copies its name into
''' txtcomputer and fills TextBox1 with the resolved address from GetIPAddress. The ping button
''' reads TextBox1, while the send buttons read txtcomputer and txtmessage and run shelled commands.
''' Errors are shown in the frmerror dialog.
''' </summary>
Public Class FrmNetwork

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub loadallcomputer(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim entry As New System.DirectoryServices.DirectoryEntry
        Dim Element As System.DirectoryServices.DirectoryEntry
        Dim NodeDomain, ADComputer As System.Windows.Forms.TreeNode
        Dim computers As System.DirectoryServices.DirectoryEntry
        Dim lType As String
        Try
            entry.Path = "WinNT://WorkGroup"
            For Each Element In entry.Children
                NodeDomain = New System.Windows.Forms.TreeNode(Element.Name)
                lType = Element.SchemaClassName
                If lType = "Domain" Then
                    ADComputer = New System.Windows.Forms.TreeNode(Element.Name)
                    TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {ADComputer})
                    computers = New System.DirectoryServices.DirectoryEntry
                    computers.Path = "WinNT://" & Element.Name
                    For Each Element2 As System.DirectoryServices.DirectoryEntry In computers.Children
                        Dim RootNode As System.Windows.Forms.TreeNode
                        RootNode = New System.Windows.Forms.TreeNode(Element2.Name)
                        Dim lType2 As String = Element2.SchemaClassName
                        ' The schema class is read into lType2 before disposing, and the node was
                        ' already built from the name.
                        Element2.Dispose()
                        If lType2 <> "Computer" Then Continue For
                        ADComputer.Nodes.Add(RootNode)
                    Next
                    computers.Dispose()
                End If
                Element.Dispose()
            Next
        Catch ex As Exception
            ' Any exception ends the whole enumeration, and nodes added before it stay in the
            ' tree.
            frmerror.err.Text = ex.ToString
            frmerror.ShowDialog()
        Finally
            entry.Dispose()
            entry = Nothing
        End Try
    End Sub
    Private Sub cmdsend_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSend.Click
        If txtcomputer.Text <> "" And txtmessage.Text <> "" Then
            ' Runs minimized and does not wait for the command to finish.
            Shell("net send " & txtcomputer.Text & " " & txtmessage.Text, AppWinStyle.MinimizedFocus)
            ' Clears the message but keeps the computer name, so another message can go to the
            ' same target.
            txtmessage.Text = ""
            txtmessage.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Also fires for domain nodes, so a domain name is resolved the same way.
    ''' </summary>
    Private Sub TreeView1_CLICK(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        txtcomputer.Text = (TreeView1.SelectedNode.Text)
        TextBox1.Text = GetIPAddress(txtcomputer.Text)
    End Sub
    Public Function GetIPAddress(ByVal CompName As String) As String
        Dim iPAddress As System.Net.IPAddress
        Try
            Dim IpEntry As System.Net.IPHostEntry
            IpEntry = System.Net.Dns.GetHostByName(CompName)
            ' Only the first resolved address is used.
            iPAddress = New System.Net.IPAddress(IpEntry.AddressList(0).Address)
            Dim hostname As String = iPAddress.ToString()
            IpEntry = Nothing
            Return hostname
        Catch ex As Exception
            frmerror.err.Text = ex.ToString
            frmerror.ShowDialog()
        Finally
        End Try
    End Function
    Private Sub CmdPing_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdPing.Click
        Shell("ping " & TextBox1.Text, AppWinStyle.MinimizedFocus)
    End Sub
    Private Sub CmdSendAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSendAll.Click
        ' Targets "*" instead of txtcomputer and sends even when the message is empty.
        Shell("net send * " & txtmessage.Text, AppWinStyle.MinimizedFocus)
    End Sub

End Class
