<TestFixture>
Public Class LoginTests

    <Test>
    Public Sub LoginWindowRefusesAnEmptyPrivilegePassword()
        Dim login = Forms.LoginForm1
        login.Show()
        login.txtCitNR.Text = "1"
        login.txtPW.Text = ""
        login.OK.PerformClick()
        Assert.AreEqual("Enter the Privilege Password!", login.ErrorProvider1.GetError(login.txtPW))
    End Sub
End Class
