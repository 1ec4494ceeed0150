''' <summary>
''' Form that reads a browser executable name from a machine-wide registry value on load, shows it
''' as a display name in ComboBox1, and writes the choice back when MenuItem1 is clicked.
''' </summary>
Public Class Settings

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' Hides without writing the registry, so an edit in ComboBox1 is not saved.
        Hide()
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' Text matching none of the three cases writes nothing and leaves the stored value
        ' unchanged; the form still hides.
        Select Case ComboBox1.Text
            Case "Internet Explorer"
                Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\JALTARA\DA", "DefaultBrowser", "iexplore.exe", Microsoft.Win32.RegistryValueKind.String)
            Case "Opera"
                Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\JALTARA\DA", "DefaultBrowser", "opera.exe", Microsoft.Win32.RegistryValueKind.String)
            Case "NetFront 3.3"
                Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\JALTARA\DA", "DefaultBrowser", "netfront33.exe", Microsoft.Win32.RegistryValueKind.String)
        End Select
        Hide()
    End Sub

    Private Sub Settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A missing key or value yields Nothing, which matches no case below, leaving ComboBox1 as
        ' it was.
        Dim Browser As String = CStr(Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\JALTARA\DA", "DefaultBrowser", Nothing))

        Select Case Browser
            Case "iexplore.exe"
                ComboBox1.Text = "Internet Explorer"
            Case "opera.exe"
                ComboBox1.Text = "Opera"
            Case "netfront33.exe"
                ComboBox1.Text = "NetFront 3.3"
        End Select
    End Sub

End Class
