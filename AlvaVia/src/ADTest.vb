Public Class ADTest
    Private Sub btnLogin_Click(sender As Object, e As EventArgs) Handles btnLogin.Click
        ' Clearing first means an exception from the call below leaves the box empty rather than
        ' showing the previous attempt's result.
        txtResult.Text = ""
        Dim result As String
        result = myActiveDirectory.AuthenticateUser(txtPath.Text, txtUser.Text, txtPassword.Text)
        txtResult.Text = result
    End Sub

    Private Sub ADTest_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The three inputs are pre-filled on load, so clicking login right away sends these
        ' defaults.
        txtUser.Text = "TestUser01"
        txtPassword.Text = "<password>"
        txtPath.Text = "LDAP://ldap2.example"

    End Sub
End Class
