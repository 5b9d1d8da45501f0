Imports System.IO

''' <summary>
''' Tests the device registration window against a temp folder seeded with a two-line unitid.dat and
''' no key.dat. Retrieving shows the last unit id and deletes the file, and sending writes the key
''' code plus a newline to key.dat. An empty folder path leaves both files as they were.
''' </summary>
Public Class RegisterDeviceTests
    Inherits ProgramTest

    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "telvadex-sync")

    Private Function OpenWindow(ByVal folderpath As String) As RegisterDevice
        Directory.CreateDirectory(folder)
        File.WriteAllText(Path.Combine(folder, "unitid.dat"), "UNIT-0001" & vbCrLf & "UNIT-0002" & vbCrLf)
        ' File.Delete does nothing when the file is absent, so this also works on a first run.
        File.Delete(Path.Combine(folder, "key.dat"))
        StartProgram().mnuregisterdevice.PerformClick()
        fregisterdevice.txtfolderpath.Text = folderpath
        fregisterdevice.txtkeycode.Text = "KEY-42"
        Return fregisterdevice
    End Function

    <Fact>
    Public Sub RetrieveShowsTheLastUnitIdAndDeletesTheFileAndSendWritesTheKey()
        Dim window As RegisterDevice = OpenWindow(folder)
        window.btnretrieveunitid.PerformClick()
        ' The last line is the one shown; the trailing line break does not produce an empty id.
        Assert.Equal("UNIT-0002", window.txtunitid.Text)
        Assert.False(File.Exists(Path.Combine(folder, "unitid.dat")))
        window.btnsendkeycodetodevice.PerformClick()
        Assert.Equal("KEY-42" & Environment.NewLine, File.ReadAllText(Path.Combine(folder, "key.dat")))
    End Sub

    <Fact>
    Public Sub AnEmptyFolderPathDoesNothing()
        Dim window As RegisterDevice = OpenWindow("")
        window.btnretrieveunitid.PerformClick()
        window.btnsendkeycodetodevice.PerformClick()
        Assert.Equal("", window.txtunitid.Text)
        Assert.True(File.Exists(Path.Combine(folder, "unitid.dat")))
        Assert.False(File.Exists(Path.Combine(folder, "key.dat")))
    End Sub
End Class
