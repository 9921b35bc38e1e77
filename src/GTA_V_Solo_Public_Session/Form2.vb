Namespace GTA_V_Solo_Public_Session
Public Class Form2

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim IP As Net.IPAddress = Nothing
        If TextBox1.Text.Split(".").Length = 4 And Net.IPAddress.TryParse(TextBox1.Text, IP) = True Then
            ListBox1.Items.Add(IP.ToString())
            TextBox1.Clear()
        Else
            MsgBox("Friend's IP address must be a valid IPv4 address, e.g. 1.2.3.4!", 48, "Error!")
        End If
    End Sub

    Private Sub Form2_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closing only hides the window, so that the default instance keeps the whitelist for Form5
        ' and for the firewall rules.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Hide()
        End If
    End Sub
End Class
End Namespace
