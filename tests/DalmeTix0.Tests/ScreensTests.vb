Imports DalmeTix._0

Public Class ScreensTests
    <Fact>
    Public Sub Login_EnablesTheMenuOnlyForAMatchingUser()
        Using folder As New TempFolder(), boxes As New Dialogs()
            Dim utama = Global.DalmeTix._0.My.MyProject.Forms.Main
            utama.Show()
            Dim masuk = utama.MdiChildren.OfType(Of login)().Single()
            masuk.usernameTxt.Text = "admin"
            masuk.passwordTxt.Text = "salah"
            masuk.loginbtn.PerformClick()
            Assert.False(utama.TopMenu.Enabled)
            Assert.Equal({"Username atau password salah"}, boxes.Texts)
            masuk.passwordTxt.Text = "admin"
            masuk.loginbtn.PerformClick()
            Assert.True(utama.TopMenu.Enabled)
            Assert.Equal("Administrator", utama.TS_name.Text)
            Assert.IsType(Of Home)(utama.MdiChildren.Single())
            utama.Close()
        End Using
    End Sub
End Class
