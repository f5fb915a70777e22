''' <summary>
''' Runs the application's message loop on the main form's shared default instance.
''' </summary>
Module Program

    Sub Main()
        Application.Run(AutoFillBrowserForm.DefInstance)
    End Sub

End Module
