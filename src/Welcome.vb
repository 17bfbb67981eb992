' Welcome form offering three ways to begin: the default project stored next to the executable, a
' new empty data set, or a file chosen in Main's open dialog. Each path calls
' Main.CheckChangesQuerySave before loading, then Main.ProcessConversionUI, then closes the form.
' The show-on-startup checkbox is kept in step with My.Settings.WelcomeAuto.
Imports System.IO
Public Class Welcome

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The path is built by plain concatenation, so it is only right when BaseDirectory ends
        ' with a separator.
        Dim F As New FileInfo(AppDomain.CurrentDomain.BaseDirectory & "default.zvt")
        If F.Exists = True Then
            Main.CheckChangesQuerySave()
            Main.OpenData(AppDomain.CurrentDomain.BaseDirectory & "default.zvt")
            Main.ProcessConversionUI()
            Me.Close()
        Else
            MsgBox("Default project missing or damaged, please re-install ZenConversion")
        End If
    End Sub

    Private Sub Welcome_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CheckShowOnStartup.Checked = My.Settings.WelcomeAuto
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Main.CheckChangesQuerySave()
        Main.NewDataSet()
        Main.ProcessConversionUI()
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Main.CheckChangesQuerySave()
        ' A cancelled dialog leaves the form open, though the save prompt has already run.
        If Main.OpenFile.ShowDialog = Windows.Forms.DialogResult.OK Then

            Main.OpenData(Main.OpenFile.FileName)
            Main.ProcessConversionUI()
            Me.Close()
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Turns itself off at the first tick, so the timer fires once and does nothing else.
        Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' Load copies the saved value in, which may fire this and write that value back. The designer's
    ''' initial Checked fires it too, before the form is shown, and must not overwrite the saved value.
    ''' </summary>
    Private Sub CheckShowOnStartup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckShowOnStartup.CheckedChanged
        If Me.Visible Then My.Settings.WelcomeAuto = Me.CheckShowOnStartup.Checked
    End Sub
End Class
