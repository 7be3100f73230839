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
        Assert.IsFalse(Forms.Form1.Visible)
    End Sub
End Class
