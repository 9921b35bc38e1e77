''' <summary>
''' Tests Form5 through its default instance, with the settings and Form2's whitelist reset before
''' each test. Saving stores the checked choices, disposes the form, and after Reload gives
''' SetupFirewall and BlockAllow "True", RemoveFirewall False and RememberSaveIP True. Reset
''' unchecks all four radio buttons and CheckBox1 and checks CheckBox2. RadioButton3 needs a friend
''' in the whitelist, otherwise one message box appears and it stays unchecked. RadioButton1 and
''' RadioButton2 need a setup mode such as RadioButton4 first. Opening with saved settings shows
''' them without any message box.
''' </summary>
Public Class Form5Tests
    Inherits ProgramTest

    <Fact>
    Public Sub SaveAndCloseStoresTheFourChoices()
        Forms.Form2.ListBox1.Items.Add("1.2.3.4")
        Dim Form5 = Forms.Form5
        Form5.Show()
        Form5.RadioButton3.Checked = True
        Form5.RadioButton1.Checked = True
        Form5.CheckBox2.Checked = False
        Form5.Button1.PerformClick()
        Settings.Reload()
        Assert.True(Form5.IsDisposed)
        Assert.Equal("True", Settings.SetupFirewall)
        Assert.Equal("True", Settings.BlockAllow)
        Assert.False(Settings.RemoveFirewall)
        Assert.True(Settings.RememberSaveIP)
    End Sub

    <Fact>
    Public Sub ResetPutsTheControlsBackToTheDefaults()
        Settings.SetupFirewall = "False"
        Settings.BlockAllow = "False"
        Settings.RemoveFirewall = False
        Settings.RememberSaveIP = True
        Forms.Form5.Show()
        Forms.Form5.Button2.PerformClick()
        Assert.False(Forms.Form5.RadioButton1.Checked Or Forms.Form5.RadioButton2.Checked Or
                     Forms.Form5.RadioButton3.Checked Or Forms.Form5.RadioButton4.Checked)
        Assert.False(Forms.Form5.CheckBox1.Checked)
        Assert.True(Forms.Form5.CheckBox2.Checked)
        Forms.Form5.Close()
    End Sub

    <Fact>
    Public Sub IncludingFriendsNeedsAFriendInTheWhitelist()
        Forms.Form5.Show()
        Assert.Equal(1, MessageBoxes(Sub() Forms.Form5.RadioButton3.Checked = True))
        Assert.False(Forms.Form5.RadioButton3.Checked)
        Assert.False(Forms.Form5.CheckBox1.Checked)

        Forms.Form2.ListBox1.Items.Add("1.2.3.4")
        Assert.Equal(0, MessageBoxes(Sub() Forms.Form5.RadioButton3.Checked = True))
        Assert.True(Forms.Form5.RadioButton3.Checked)
        Assert.True(Forms.Form5.CheckBox1.Checked)
        Forms.Form5.Close()
    End Sub

    <Fact>
    Public Sub BlockOrAllowNeedsASetupModeFirst()
        Forms.Form5.Show()
        Assert.Equal(1, MessageBoxes(Sub() Forms.Form5.RadioButton1.Checked = True))
        Assert.Equal(1, MessageBoxes(Sub() Forms.Form5.RadioButton2.Checked = True))
        Assert.False(Forms.Form5.RadioButton1.Checked Or Forms.Form5.RadioButton2.Checked)

        Forms.Form5.RadioButton4.Checked = True
        Assert.Equal(0, MessageBoxes(Sub() Forms.Form5.RadioButton2.Checked = True))
        Assert.True(Forms.Form5.RadioButton2.Checked)
        Forms.Form5.Close()
    End Sub

    <Fact>
    Public Sub OpensShowingWhatWasSaved()
        Forms.Form2.ListBox1.Items.Add("1.2.3.4")
        Settings.SetupFirewall = "True"
        Settings.BlockAllow = "True"
        Settings.RemoveFirewall = False
        Settings.RememberSaveIP = True
        Assert.Equal(0, MessageBoxes(AddressOf Forms.Form5.Show))
        Assert.True(Forms.Form5.RadioButton3.Checked)
        Assert.True(Forms.Form5.RadioButton1.Checked)
        Assert.False(Forms.Form5.CheckBox2.Checked)
        Assert.True(Forms.Form5.CheckBox1.Checked)
        Forms.Form5.Close()
    End Sub
End Class
