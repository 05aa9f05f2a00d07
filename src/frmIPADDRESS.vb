''' <summary>
''' This machine's name (Label1) and its addresses (ListBox1).
''' </summary>
Public Class frmIPADDRESS
    Private Sub frmIPADDRESS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        Label1.Text = Net.Dns.GetHostName()
        ListBox1.Items.Clear()
        For Each ni As Net.NetworkInformation.NetworkInterface In Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
            For Each ip As Net.NetworkInformation.UnicastIPAddressInformation In ni.GetIPProperties().UnicastAddresses
                ListBox1.Items.Add(ip.Address.ToString & "   " & ni.Name)
            Next
        Next
    End Sub

    Private Sub frmIPADDRESS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        On Error Resume Next
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
End Class
