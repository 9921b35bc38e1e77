' Stand-in for the Windows Firewall, a host that this machine lacks. Not the firewall: it keeps the
' rules in one list and prints each change on standard output, so that a run shows what the
' firewall was given. App.vbproj compiles it only where the OS is not Windows.

''' <summary>
''' The policy that CreateObject("HNetCfg.FwPolicy2") makes.
''' </summary>
<ProgId("HNetCfg.FwPolicy2")>
Public Class FirewallPolicy
    Implements INetFwPolicy2

    Public ReadOnly Property Rules As INetFwRules Implements INetFwPolicy2.Rules
        Get
            Return New FirewallRules()
        End Get
    End Property
End Class

''' <summary>
''' The rules of the machine: one list shared by every policy object.
''' </summary>
Public Class FirewallRules
    Implements INetFwRules

    Public Shared ReadOnly List As New List(Of FirewallRule)

    Public Sub Add(rule As INetFwRule) Implements INetFwRules.Add
        List.Add(rule)
        Print("added", rule)
    End Sub

    Public Sub Remove(Name As String) Implements INetFwRules.Remove
        Dim Rule As FirewallRule = List.Find(Function(R) R.Name = Name)
        If Rule IsNot Nothing Then
            List.Remove(Rule)
            Print("removed", Rule)
        End If
    End Sub

    Private Shared Sub Print(Change As String, Rule As INetFwRule2)
        Console.WriteLine("Firewall: " & Change & " """ & Rule.Name & """ " & Rule.Direction.ToString() & " " &
                          Rule.Action.ToString() & " " & Rule.RemoteAddresses)
    End Sub
End Class

''' <summary>
''' The rule that CreateObject("HNetCfg.FWRule") makes.
''' </summary>
<ProgId("HNetCfg.FWRule")>
Public Class FirewallRule
    Implements INetFwRule2

    Public Property Name As String Implements INetFwRule2.Name
    Public Property Description As String Implements INetFwRule2.Description
    Public Property Protocol As Integer Implements INetFwRule2.Protocol
    Public Property LocalPorts As String Implements INetFwRule2.LocalPorts
    Public Property RemoteAddresses As String Implements INetFwRule2.RemoteAddresses
    Public Property Direction As NET_FW_RULE_DIRECTION_ Implements INetFwRule2.Direction
    Public Property Enabled As Boolean Implements INetFwRule2.Enabled
    Public Property Grouping As String Implements INetFwRule2.Grouping
    Public Property Profiles As Integer Implements INetFwRule2.Profiles
    Public Property Action As NET_FW_ACTION_ Implements INetFwRule2.Action
End Class
