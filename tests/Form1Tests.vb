Public Class Form1Tests
    Inherits ProgramTest

    Private Shared Function Rules() As IEnumerable(Of Object)
        ' Returns the stub's shared list itself, so each call sees the rules as they are at that
        ' moment.
        Return FirewallRules.List
    End Function

    <Fact>
    Public Sub IncludingFriendsWithBlockBlocksAllButTheFriends()
        Forms.Form2.ListBox1.Items.Add("5.6.7.8")
        Forms.Form2.ListBox1.Items.Add("1.2.3.4")
        Settings.SetupFirewall = "True"
        Settings.BlockAllow = "True"
        Forms.Form1.Show()
        Assert.Equal({"NET_FW_RULE_DIR_IN", "NET_FW_RULE_DIR_OUT"}, Rules.Select(Function(Rule) Rule.Direction.ToString()))
        For Each Rule In Rules()
            ' Friends added out of order still come out sorted, with each friend's single address
            ' left out between two ranges.
            Assert.Equal("0.0.0.0-1.2.3.3,1.2.3.5-5.6.7.7,5.6.7.9-255.255.255.255", Rule.RemoteAddresses)
            Assert.Equal("NET_FW_ACTION_BLOCK", Rule.Action.ToString())
            Assert.Equal(17, Rule.Protocol)
            Assert.Equal("6672", Rule.LocalPorts)
            Assert.True(Rule.Enabled)
        Next
        Forms.Form1.Close()
    End Sub

    <Fact>
    Public Sub ExcludingFriendsWithAllowAllowsEveryAddress()
        Forms.Form2.ListBox1.Items.Add("1.2.3.4")
        Settings.SetupFirewall = "False"
        Settings.BlockAllow = "False"
        Forms.Form1.Show()
        Assert.Equal(2, Rules.Count)
        Assert.All(Rules, Sub(Rule) Assert.Equal("*", Rule.RemoteAddresses))
        Assert.All(Rules, Sub(Rule) Assert.Equal("NET_FW_ACTION_ALLOW", Rule.Action.ToString()))
        Forms.Form1.Close()
    End Sub

    <Fact>
    Public Sub NoSetupModeSetsNoRule()
        Forms.Form1.Show()
        Assert.Empty(Rules)
        Forms.Form1.Close()
    End Sub

    <Fact>
    Public Sub ExitRemovesTheRulesOnlyWhenChosen()
        Settings.SetupFirewall = "False"
        Settings.RemoveFirewall = False
        Forms.Form1.Show()
        Forms.Form1.Close()
        ' With RemoveFirewall False, closing keeps both rules in place.
        Assert.Equal(2, Rules.Count)

        ' A restart replaces the rules that were left, and removes them at exit.
        Settings.RemoveFirewall = True
        Forms.Form1.Show()
        Assert.Equal(2, Rules.Count)
        Forms.Form1.Close()
        Assert.Empty(Rules)
    End Sub

    <Fact>
    Public Sub RememberedFriendsAreSavedAtExitAndBackAtTheNextStart()
        Settings.RememberSaveIP = True
        Forms.Form1.Show()
        Forms.Form2.ListBox1.Items.Add("1.2.3.4")
        Forms.Form2.ListBox1.Items.Add("5.6.7.8")
        Forms.Form1.Close()
        ' Reload rereads the stored settings, which shows that Save wrote them rather than only
        ' setting them in memory.
        Settings.Reload()
        Assert.Equal("1.2.3.4,5.6.7.8", Settings.SavedIPs)

        Forms.Form2.ListBox1.Items.Clear()
        Forms.Form1.Show()
        Assert.Equal({"1.2.3.4", "5.6.7.8"}, Forms.Form2.ListBox1.Items.Cast(Of String)())
        Forms.Form1.Close()
    End Sub

    <Fact>
    Public Sub RangesLeaveNoEmptyOrReversedRange()
        For Each Address In {"255.255.255.255", "9.9.9.9", "1.2.3.5", "9.9.9.9", "0.0.0.0", "1.2.3.4"}
            Forms.Form2.ListBox1.Items.Add(Address)
        Next
        Settings.SetupFirewall = "True"
        Forms.Form1.Show()
        Assert.Equal("0.0.0.1-1.2.3.3,1.2.3.6-9.9.9.8,9.9.9.10-255.255.255.254", Rules.First().RemoteAddresses)
        Forms.Form1.Close()
    End Sub
End Class
