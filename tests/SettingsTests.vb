''' <summary>
''' Checks the Settings form against the DefaultBrowser value under the registry key. Each test
''' seeds the value through Open, then reads the combo box text or sets it and clicks a menu item.
''' Afterwards it checks the stored value and that the form is hidden.
''' </summary>
Public Class SettingsTests

    Const Key As String = "HKEY_LOCAL_MACHINE\SOFTWARE\JALTARA\DA"

    Public Sub New()
        ' xUnit builds a new instance for each test, so every test starts with the key gone; False
        ' skips the error when it is already absent.
        Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\JALTARA\DA", False)
    End Sub

    ' Opens the form so that its Load runs, as ShowDialog does in the program.
    Private Shared Function Open(ByVal Stored As String) As Settings
        ' With Nothing nothing is written, so Load finds no stored browser.
        If Stored IsNot Nothing Then Registry.SetValue(Key, "DefaultBrowser", Stored)
        Dim Form As New Settings()
        Form.Show()
        Return Form
    End Function

    Private Shared Function Combo(ByVal Form As Settings) As ComboBox
        ' Single throws unless the form has exactly one ComboBox.
        Return Form.Controls.OfType(Of ComboBox)().Single()
    End Function

    <Theory>
    <InlineData("iexplore.exe", "Internet Explorer")>
    <InlineData("opera.exe", "Opera")>
    <InlineData("netfront33.exe", "NetFront 3.3")>
    <InlineData(Nothing, "")>
    Public Sub OpeningShowsStoredBrowser(ByVal Stored As String, ByVal Shown As String)
        Using Form = Open(Stored)
            Assert.Equal(Shown, Combo(Form).Text)
        End Using
    End Sub

    <Theory>
    <InlineData("Internet Explorer", "iexplore.exe")>
    <InlineData("Opera", "opera.exe")>
    <InlineData("NetFront 3.3", "netfront33.exe")>
    Public Sub SaveWritesPickedBrowser(ByVal Picked As String, ByVal Saved As String)
        Using Form = Open(Nothing)
            Combo(Form).Text = Picked
            Form.Menu.MenuItems(0).PerformClick()
            Assert.Equal(Saved, Registry.GetValue(Key, "DefaultBrowser", Nothing))
            Assert.False(Form.Visible)
        End Using
    End Sub

    <Theory>
    <InlineData(0, "Firefox")>
    <InlineData(1, "NetFront 3.3")>
    Public Sub SaveOfUnknownTextOrCancelKeepsStoredBrowser(ByVal Item As Integer, ByVal Picked As String)
        Using Form = Open("opera.exe")
            Combo(Form).Text = Picked
            ' Item 0 saves the unknown name Firefox; item 1 cancels a valid pick; neither changes
            ' the stored opera.exe.
            Form.Menu.MenuItems(Item).PerformClick()
            Assert.Equal("opera.exe", Registry.GetValue(Key, "DefaultBrowser", Nothing))
            Assert.False(Form.Visible)
        End Using
    End Sub

End Class
