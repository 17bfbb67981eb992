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

    ''' <summary>Answers Yes to the message box that is open, as a user would.</summary>
    Sub AnswerYes()
        For Each Open As Form In Application.OpenForms
            If Open.GetType().Name = "MessageBoxForm" Then Open.DialogResult = DialogResult.Yes
        Next
    End Sub

    Sub CloseForms()
        ZenConversion.My.MyProject.Forms.Welcome = Nothing
        ZenConversion.My.MyProject.Forms.QuickHelp = Nothing
        ZenConversion.My.MyProject.Forms.Main = Nothing
    End Sub
End Module
