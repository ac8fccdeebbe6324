''' <summary>
''' Fills the About box from the application's assembly info on load and closes it on OK.
''' </summary>
Public Class Form2

    'Functions About Form Load'
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "About " & My.Application.Info.Title
        LabelProductName.Text = My.Application.Info.ProductName
        LabelVersion.Text = "Version " & My.Application.Info.Version.ToString(2)
        TextBoxDescription.Text = My.Application.Info.Description
    End Sub

    'Function Close for Button OK'
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
