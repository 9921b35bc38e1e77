' Loads four saved firewall options into radio buttons and checkboxes, checks each choice as it is
' made, and saves them only when Button1 is pressed, then closes. SetupFirewall and BlockAllow are
' strings that hold "True", "False" or empty. Each is shown as a pair of radio buttons, and empty
' leaves both unchecked. The CheckedChanged handlers enforce an order: a block/allow choice needs
' a setup choice first, and RadioButton3 needs an entry in Form2's ListBox1.
Namespace GTA_V_Solo_Public_Session
Public Class Form5

    Private Sub Form5_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The setup buttons go first, so that the block/allow checks let a saved choice through.
        RadioButton3.Checked = My.Settings.SetupFirewall = "True"
        RadioButton4.Checked = My.Settings.SetupFirewall = "False"
        CheckBox2.Checked = My.Settings.RemoveFirewall
        CheckBox1.Checked = My.Settings.RememberSaveIP
        ' If SetupFirewall is empty, the handler refuses a saved BlockAllow and leaves it
        ' unchecked.
        RadioButton1.Checked = My.Settings.BlockAllow = "True"
        RadioButton2.Checked = My.Settings.BlockAllow = "False"
    End Sub

    ''' <summary>
    ''' Resets the controls only; nothing is stored unless Button1 is pressed afterwards.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        RadioButton1.Checked = False
        RadioButton2.Checked = False
        RadioButton3.Checked = False
        RadioButton4.Checked = False
        CheckBox1.Checked = False
        CheckBox2.Checked = True

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        If RadioButton3.Checked = True Then
            My.Settings.SetupFirewall = "True"
        Else
            If RadioButton4.Checked = True Then
                My.Settings.SetupFirewall = "False"
            Else
                ' When neither button is selected, an empty string is stored, and Load turns that
                ' back into both buttons unchecked.
                My.Settings.SetupFirewall = ""
            End If
        End If
        If CheckBox2.Checked = True Then
            My.Settings.RemoveFirewall = True
        Else
            My.Settings.RemoveFirewall = False
        End If
        If CheckBox1.Checked = True Then
            My.Settings.RememberSaveIP = True
        Else
            My.Settings.RememberSaveIP = False
        End If
        If RadioButton1.Checked = True Then
            My.Settings.BlockAllow = "True"
        Else
            If RadioButton2.Checked = True Then
                My.Settings.BlockAllow = "False"
            Else
                My.Settings.BlockAllow = ""
            End If
        End If
        My.Settings.Save()
        Close()
    End Sub

    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked = True Then
            If Form2.ListBox1.Items.Count > 0 Then
                CheckBox1.Checked = True
            Else
                MsgBox("Friend's IP address needs to be added to the whitelist first!", 48, "Error!")
                ' Unchecking re-enters this handler, which then does nothing because Checked is
                ' false.
                RadioButton3.Checked = False
            End If
        End If
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True And RadioButton3.Checked = False And RadioButton4.Checked = False Then
            MsgBox("One of 'Setup Firewall' settings must be selected first!", 48, "Error!")
            RadioButton1.Checked = False
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True And RadioButton3.Checked = False And RadioButton4.Checked = False Then
            MsgBox("One of 'Setup Firewall' settings must be selected first!", 48, "Error!")
            RadioButton2.Checked = False
        End If
    End Sub
End Class
End Namespace
