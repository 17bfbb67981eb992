Imports ZenConversion

''' <summary>
''' Starts the program's main window the way the program does: My.Forms makes Main and the
''' application shows it, with no Welcome and no last project.
''' </summary>
Module Program
    Function StartMain() As Main
        ZenConversion.My.Settings.WelcomeAuto = False
        ZenConversion.My.Settings.LastProject = ""
        Dim Form As Main = ZenConversion.My.MyProject.Forms.Main
        Form.Show()
        Application.DoEvents()
        Return Form
    End Function

    Sub CloseForms()
        ZenConversion.My.MyProject.Forms.Welcome = Nothing
        ZenConversion.My.MyProject.Forms.QuickHelp = Nothing
        ZenConversion.My.MyProject.Forms.Main = Nothing
    End Sub
End Module
