''' <summary>
''' Drives the settings window and reads the exportsettings and exportformats tables back through
''' Scalar. It covers OK saving the settings row and shared values, and the folder button saving the
''' path at once. It also covers a user format being inserted, updated and deleted with a fallback
''' to the Default format with id 0, and checks that the predefined Default format and the New
''' placeholder are never written.
''' </summary>
Public Class SettingsTests
    Inherits ProgramTest

    Private Shared Function Stored(ByVal column As String) As Object
        ' This reads one value from exportsettings, which these tests treat as a single-row table.
        Return Scalar("select " & column & " from exportsettings")
    End Function

    <Fact>
    Public Sub OkSavesTheExportSettingsRowAndTheSharedValues()
        StartProgram().mnusettings.PerformClick()
        MySettings.txtexportpath.Text = "/srv/exports"
        MySettings.txtexportfilename.Text = "OUT.TXT"
        MySettings.chkfilenameprefixdatetimestamp.Checked = False
        MySettings.txtdexcolawyer.Text = "L7"
        MySettings.txtdexcofullusername.Text = "Jo Smith"
        MySettings.txtdexcouserid.Text = "JS"
        MySettings.btnok.PerformClick()
        Assert.Null(MySettings)
        Assert.Equal("OUT.TXT", exportfilename)
        Assert.Equal("Jo Smith", exportdexcofullusername)
        Assert.Equal("/srv/exports", Stored("exportpath"))
        Assert.Equal("OUT.TXT", Stored("exportfilename"))
        ' The unchecked box is stored as 0.
        Assert.Equal(0L, Stored("filenametimestamp"))
        Assert.Equal("L7", Stored("dexcolawyer"))
        Assert.Equal("JS", Stored("dexcouserid"))
    End Sub

    <Fact>
    Public Sub TheFolderButtonSavesThePathAtOnceAndCancelKeepsIt()
        Dim main As mainscreen = StartProgram()
        CloseDialogs()
        main.mnusettings.PerformClick()
        MySettings.txtexportpath.Text = "/srv/exports"
        MySettings.btnok.PerformClick()
        main.mnusettings.PerformClick()
        MySettings.btnexportpath.PerformClick()
        Assert.NotEmpty(DialogsClosed)
        ' After the dialog is dismissed without OK, both the text box and the stored path keep the
        ' value that OK saved.
        Assert.Equal("/srv/exports", MySettings.txtexportpath.Text)
        Assert.Equal("/srv/exports", Stored("exportpath"))

        MySettings.FolderBrowserDialog1.SelectedPath = IO.Path.GetTempPath()
        ' With a folder selected and the dialog closed by OK, the path is written to the table
        ' straight away, without pressing OK in the window.
        CloseDialogs(DialogResult.OK)
        MySettings.btnexportpath.PerformClick()
        ' This expects the temp folder to lie under /tmp.
        Assert.StartsWith("/tmp", MySettings.txtexportpath.Text)
        Assert.Equal(MySettings.txtexportpath.Text, Stored("exportpath"))
    End Sub

    <Fact>
    Public Sub ANewFormatIsInsertedThenUpdatedThenDeletedFallingBackToDefault()
        Dim main As mainscreen = StartProgram()
        main.mnusettings.PerformClick()
        MySettings.ComboBox1.Text = "Mine"
        MySettings.rbtabdelimited.PerformClick()
        MySettings.txtdatetimeformat.Text = "yyyyMMdd"
        MySettings.btnok.PerformClick()
        Dim id As Long = CLng(Scalar("select id from exportformats where description=@p0", "Mine"))
        ' The new format gets a nonzero id, because id 0 belongs to Default.
        Assert.NotEqual(0L, id)
        ' Choosing tab-delimited is stored as field separation 1.
        Assert.Equal(1L, Scalar("select fieldseparation from exportformats where id=@p0", id))
        Assert.Equal(id, Stored("selectedexportid"))
        ' Both the stored selection and the shared exportid follow the new format.
        Assert.Equal(CInt(id), exportid)

        main.mnusettings.PerformClick()
        Assert.Equal("Mine", MySettings.ComboBox1.Text)
        Assert.True(MySettings.rbtabdelimited.Checked)
        Assert.Equal("yyyyMMdd", MySettings.txtdatetimeformat.Text)
        MySettings.txtmatterprefix.Text = "M-"
        MySettings.btnok.PerformClick()
        ' The count stays at 2, Default plus Mine, because the second OK updated the row instead
        ' of inserting one.
        Assert.Equal(2L, Scalar("select count(*) from exportformats"))
        Assert.Equal("M-", Scalar("select matterprefix from exportformats where id=@p0", id))

        main.mnusettings.PerformClick()
        MySettings.ComboBox1.SelectedItem = "Default"
        ' Selecting Default loads its fixed date format into the box.
        Assert.Equal("yyyy-MM-dd HH:mm:ss", MySettings.txtdatetimeformat.Text)
        MySettings.ComboBox1.SelectedItem = "Mine"
        Assert.True(MySettings.btndelete.Visible)
        MySettings.btndelete.PerformClick()
        ' After the delete, the combo falls back to Default and the stored selection returns to 0.
        Assert.Equal("Default", MySettings.ComboBox1.Text)
        Assert.Equal("yyyy-MM-dd HH:mm:ss", MySettings.txtdatetimeformat.Text)
        Assert.Equal(0L, Scalar("select count(*) from exportformats where id=@p0", id))
        Assert.Equal(0L, Stored("selectedexportid"))
    End Sub

    <Fact>
    Public Sub APredefinedFormatIsLockedAndLeftUnwritten()
        StartProgram().mnusettings.PerformClick()
        ' Choosing New first makes the move to Default a real change of selection, so its handler
        ' runs even when Default was already shown.
        MySettings.ComboBox1.SelectedItem = "New"
        MySettings.ComboBox1.SelectedItem = "Default"
        Assert.False(MySettings.gbdatetime.Enabled)
        Assert.False(MySettings.gbfieldseparation.Enabled)
        Assert.False(MySettings.btndelete.Visible)
        MySettings.txtdatetimeformat.Text = "HHmm"
        MySettings.btnok.PerformClick()
        ' The text typed into the locked format is ignored; Default keeps its date format and no
        ' row is added.
        Assert.Equal("yyyy-MM-dd HH:mm:ss", Scalar("select datetimeformat from exportformats where id=0"))
        Assert.Equal(1L, Scalar("select count(*) from exportformats"))
        Assert.Equal(0L, Stored("selectedexportid"))
    End Sub

    <Fact>
    Public Sub TheNewPlaceholderIsRefusedWithAMessage()
        StartProgram().mnusettings.PerformClick()
        MySettings.txtexportfilename.Text = "NOPE.TXT"
        MySettings.ComboBox1.SelectedItem = "New"
        CloseDialogs()
        MySettings.btnok.PerformClick()
        ' OK shows exactly one message.
        Assert.Single(DialogsClosed)
        ' The window stays open and its reference is not cleared.
        Assert.NotNull(MySettings)
        ' The export settings are not saved either, so the file name keeps its stored value
        ' instead of the typed one.
        Assert.Equal("PT EXPORT.TXT", Stored("exportfilename"))
        Assert.Equal(1L, Scalar("select count(*) from exportformats"))
    End Sub
End Class
