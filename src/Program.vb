''' <summary>
''' Starts the program by showing the Settings form modally until closed.
''' </summary>
Module Program

    Sub Main()
        My.Forms.Settings.ShowDialog()
    End Sub

End Module
