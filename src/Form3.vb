Public Class Form3

    'Functions About Form Load'
    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextNotificationBox.Text = My.Settings.TextNotification
        TextRestoreBox.Text = My.Settings.TextRestore
    End Sub

    'Function Store Settings for Button OK'
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        My.Settings.TextNotification = TextNotificationBox.Text
        My.Settings.TextRestore = TextRestoreBox.Text
        My.Settings.Save()
        Me.Close()
    End Sub

    'Function Close for Button Cancel'
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

End Class
