''' <summary>
''' Opens About from the main menu, checks the product name and version labels against the assembly,
''' then confirms that OK closes the window and clears MyAbout.
''' </summary>
Public Class AboutTests
    Inherits ProgramTest

    <Fact>
    Public Sub AboutShowsTheProgramAndItsVersionAndOkClosesIt()
        StartProgram().mnuabout.PerformClick()
        Assert.Equal("TelvaDex", MyAbout.lblproductname.Text)
        Assert.Equal("Version " & GetType(About).Assembly.GetName().Version.ToString(), MyAbout.lblversion.Text)
        MyAbout.btnok.PerformClick()
        Assert.Null(MyAbout)
    End Sub
End Class
