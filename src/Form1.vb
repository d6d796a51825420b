Public Class Form1

    Private Sub ButtonSetting_Click(sender As Object, e As EventArgs) Handles ButtonSetting.Click
        ' Shown modeless: under a modal dialog Application.Restart would leave this process running.
        FormSetting.Show()
    End Sub

    ''' <summary>
    ''' Closes the main window, and with it this instance, before FormSetting restarts the application.
    ''' </summary>
    Public Sub CloseProcess()
        Me.Close()
    End Sub
End Class
