''' <summary>
''' Checks that the courier email server window saves its fields with OK, both into shared values
''' and into the courieremailserver row, and loads them again when reopened. It also checks that
''' null columns show as empty text boxes.
''' </summary>
Public Class EmailServerTests
    Inherits ProgramTest

    <Fact>
    Public Sub EmailSettingsAreSavedByOkAndLoadedWhenTheWindowOpensAgain()
        Dim main As mainscreen = StartProgram()
        main.mnucourieremailserver.PerformClick()
        ' A new database starts with port 25.
        Assert.Equal("25", fcourieremailserver.txtsmtpport.Text)
        fcourieremailserver.txtsmtpemailaddress.Text = "scans@example.com"
        fcourieremailserver.txtsmtpemailpassword.Text = "secret"
        fcourieremailserver.txtsmtpemailserver.Text = "mail.example.com"
        fcourieremailserver.txtsmtpport.Text = "587"
        fcourieremailserver.chksmtpauthenticationrequired.Checked = True
        fcourieremailserver.txtdefaultemailaddress.Text = "desk@example.com"
        fcourieremailserver.btnok.PerformClick()
        Assert.Equal("mail.example.com", StrSmtpEmailServer)
        Assert.True(BolSmtpAuthentication)
        ' The port typed as text is stored as a number, which SQLite returns as a Long.
        Assert.Equal(587L, Scalar("select smtpport from courieremailserver"))

        main.mnucourieremailserver.PerformClick()
        Assert.Equal("scans@example.com", fcourieremailserver.txtsmtpemailaddress.Text)
        Assert.Equal("secret", fcourieremailserver.txtsmtpemailpassword.Text)
        Assert.Equal("mail.example.com", fcourieremailserver.txtsmtpemailserver.Text)
        Assert.Equal("587", fcourieremailserver.txtsmtpport.Text)
        Assert.True(fcourieremailserver.chksmtpauthenticationrequired.Checked)
        Assert.Equal("desk@example.com", fcourieremailserver.txtdefaultemailaddress.Text)
    End Sub

    <Fact>
    Public Sub NullSettingsShowAsBlankFields()
        ' The first start creates the database and is then closed, so its row can be changed
        ' before the second start reads it.
        StartProgram().Close()
        AllowNulls("courieremailserver")
        Scalar("update courieremailserver set smtpemailpassword=null,smtpport=null,defaultemailaddress=null")
        StartProgram(firstStart:=False).mnucourieremailserver.PerformClick()
        Assert.Equal("", fcourieremailserver.txtsmtpemailpassword.Text)
        Assert.Equal("", fcourieremailserver.txtsmtpport.Text)
        Assert.Equal("", fcourieremailserver.txtdefaultemailaddress.Text)
    End Sub
End Class
