''' <summary>
''' Tests Form2's Add button. A dotted IPv4 address joins the whitelist, clears the text box and
''' shows no message box, and the entry survives Close because closing only hides the form. An
''' empty, three-part, out-of-range or non-numeric entry shows one message box each and adds
''' nothing.
''' </summary>
Public Class Form2Tests
    Inherits ProgramTest

    <Fact>
    Public Sub AddTakesAnIPv4AddressAndKeepsItWhenClosed()
        Forms.Form2.Show()
        Forms.Form2.TextBox1.Text = "1.2.3.4"
        Assert.Equal(0, MessageBoxes(AddressOf Forms.Form2.Button1.PerformClick))
        Assert.Equal("", Forms.Form2.TextBox1.Text)
        Forms.Form2.Close()
        Assert.Equal({"1.2.3.4"}, Forms.Form2.ListBox1.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub AddRefusesWhatIsNotAnIPv4Address()
        Forms.Form2.Show()
        For Each Text As String In {"", "1.2.3", "1.2.3.400", "friend"}
            Forms.Form2.TextBox1.Text = Text
            Assert.Equal(1, MessageBoxes(AddressOf Forms.Form2.Button1.PerformClick))
        Next
        Assert.Empty(Forms.Form2.ListBox1.Items)
        Forms.Form2.Hide()
    End Sub
End Class
