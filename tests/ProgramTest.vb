<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test starts from the defaults: the settings, the whitelist and the firewall stand-in are
''' shared by the whole run, as in the program.
''' </summary>
Public MustInherit Class ProgramTest

    Friend ReadOnly Settings As Global.My.MySettings = Global.My.MySettings.Default
    Friend ReadOnly Forms As Global.My.MyProject.MyForms = Global.My.MyProject.Forms

    Protected Sub New()
        Settings.Reset()
        Forms.Form2.ListBox1.Items.Clear()
        FirewallRules.List.Clear()
    End Sub

    ''' <summary>
    ''' Runs the action, closing each message box it shows; returns how many it showed.
    ''' </summary>
    Protected Shared Function MessageBoxes(Action As Action) As Integer
        Dim Count As Integer = 0
        Dim Timer As New Timer With {.Interval = 50}
        AddHandler Timer.Tick, Sub()
                                   For Each Box As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If Box.GetType().Name = "MessageBoxForm" Then
                                           Box.Close()
                                           Count += 1
                                       End If
                                   Next
                               End Sub
        Timer.Start()
        Action()
        Timer.Stop()
        Return Count
    End Function
End Class
