Imports System.IO

''' <summary>
''' Each test starts the program on a fresh database, changes its tables directly and then starts it
''' again, checking that the stored values, nulls included, are what the program loads.
''' </summary>
Public Class StartTests
    Inherits ProgramTest

    <Fact>
    Public Sub FirstStartCreatesTheDatabaseAndEveryStartLoadsTheStoredSettings()
        StartProgram().Close()
        Assert.True(File.Exists(DatabaseFile))
        Assert.Equal("Default", exportdescription)

        Scalar("update exportsettings set exportfilename=@p0,selectedexportid=@p1", "SCANS.TXT", 0)
        Scalar("update exportformats set datetimeformat=@p0 where id=0", "yyyyMMdd")
        Scalar("update couriersettings set courierfeatureenabled=1")
        ' This start keeps the database file, so the updates written above survive to be read.
        StartProgram(firstStart:=False)
        Assert.Equal("SCANS.TXT", exportfilename)
        Assert.Equal("yyyyMMdd", exportdatetimeformat)
        Assert.Equal(1, intcourierfeatureenabled)
    End Sub

    <Fact>
    Public Sub AFormatWhoseTextsAreNullLoadsThemAsEmptyAtStartAndInSettings()
        StartProgram().Close()
        ' Without this rebuild, the table's NOT NULL rules would reject the null update below.
        AllowNulls("exportformats")
        Scalar("update exportformats set postagetext=null,mattersuffix=null where id=0")
        Dim main As mainscreen = StartProgram(firstStart:=False)
        Assert.Equal("", exportpostagetext)
        Assert.Equal("C", exportcouriertext)
        main.mnusettings.PerformClick()
        Assert.Equal("", MySettings.txttypepostage.Text)
        Assert.Equal("", MySettings.txtmattersuffix.Text)
    End Sub
End Class
