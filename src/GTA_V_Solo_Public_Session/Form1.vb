Namespace GTA_V_Solo_Public_Session
Public Class Form1

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If My.Settings.RememberSaveIP = True Then
            ' Splits the comma-joined SavedIPs setting back into Form2's whitelist.
            ' RemoveEmptyEntries means an empty setting adds no item. This runs before
            ' RemoteAddresses reads that list.
            Form2.ListBox1.Items.AddRange(My.Settings.SavedIPs.Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries))
        End If
        ' "True" sets the rules up including the whitelisted friends, "False" excluding them.
        If My.Settings.SetupFirewall = "True" Or My.Settings.SetupFirewall = "False" Then
            ' Removing the rules of the same names first makes a restart replace rules left from
            ' an earlier run instead of adding a second pair.
            RemoveFirewallRules()
            Dim Policy As INetFwPolicy2 = CreateObject("HNetCfg.FwPolicy2")
            Dim Addresses As String = RemoteAddresses()
            ' One rule is built per direction, and both rules get the same remote addresses and
            ' action.
            For Each Direction As NET_FW_RULE_DIRECTION_ In {NET_FW_RULE_DIRECTION_.NET_FW_RULE_DIR_IN, NET_FW_RULE_DIRECTION_.NET_FW_RULE_DIR_OUT}
                Dim Rule As INetFwRule2 = CreateObject("HNetCfg.FWRule")
                Rule.Name = RuleName(Direction)
                Rule.Description = "Limits the game's session port to the whitelisted friends."
                ' ProtocolType.Udp has the value 17, the UDP protocol number the firewall rule
                ' takes; the tests check for 17.
                Rule.Protocol = Net.Sockets.ProtocolType.Udp
                Rule.LocalPorts = "6672"
                Rule.RemoteAddresses = Addresses
                Rule.Direction = Direction
                Rule.Enabled = True
                Rule.Grouping = Text
                ' Integer.MaxValue sets every profile bit, so the rule applies under every
                ' firewall profile.
                Rule.Profiles = Integer.MaxValue
                ' Only the exact string "True" blocks. Any other value, unset included, allows.
                If My.Settings.BlockAllow = "True" Then
                    Rule.Action = NET_FW_ACTION_.NET_FW_ACTION_BLOCK
                Else
                    Rule.Action = NET_FW_ACTION_.NET_FW_ACTION_ALLOW
                End If
                Policy.Rules.Add(Rule)
            Next
        End If
    End Sub

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        If My.Settings.RememberSaveIP = True Then
            ' Joins the items in list order with the same comma that Form1_Load splits on, so the
            ' next start restores the same order.
            My.Settings.SavedIPs = String.Join(",", Form2.ListBox1.Items.Cast(Of String)())
            My.Settings.Save()
        End If
        If My.Settings.RemoveFirewall = True Then
            RemoveFirewallRules()
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Form2.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Form5.Show()
    End Sub

    Private Function RuleName(Direction As NET_FW_RULE_DIRECTION_) As String
        If Direction = NET_FW_RULE_DIRECTION_.NET_FW_RULE_DIR_IN Then
            ' Rule names come from the form's Text, so adding and removing find the same rules
            ' only while the caption stays the same.
            Return Text & " Inbound"
        End If
        Return Text & " Outbound"
    End Function

    Private Sub RemoveFirewallRules()
        Dim Policy As INetFwPolicy2 = CreateObject("HNetCfg.FwPolicy2")
        Policy.Rules.Remove(RuleName(NET_FW_RULE_DIRECTION_.NET_FW_RULE_DIR_IN))
        Policy.Rules.Remove(RuleName(NET_FW_RULE_DIRECTION_.NET_FW_RULE_DIR_OUT))
    End Sub

    ''' <summary>
    ''' "*" when excluding friends; else every IPv4 address but the whitelisted ones, as ranges.
    ''' </summary>
    Private Function RemoteAddresses() As String
        ' "False" excludes friends, so the rules cover every remote address.
        If My.Settings.SetupFirewall = "False" Then
            Return "*"
        End If
        Dim Friends As New List(Of Long)
        For Each IP As String In Form2.ListBox1.Items
            Dim Bytes As Byte() = Net.IPAddress.Parse(IP).GetAddressBytes()
            Friends.Add(Bytes(0) * 16777216L + Bytes(1) * 65536L + Bytes(2) * 256L + Bytes(3))
        Next
        Friends.Sort()
        Dim Ranges As New List(Of String)
        Dim First As Long = 0
        For Each Address As Long In Friends
            If Address > First Then
                Ranges.Add(ToIP(First) & "-" & ToIP(Address - 1))
            End If
            First = Address + 1
        Next
        If First <= UInteger.MaxValue Then
            Ranges.Add(ToIP(First) & "-255.255.255.255")
        End If
        Return String.Join(",", Ranges)
    End Function

    Private Function ToIP(Address As Long) As String
        Return (Address \ 16777216) & "." & (Address \ 65536 Mod 256) & "." & (Address \ 256 Mod 256) & "." & (Address Mod 256)
    End Function
End Class
End Namespace
