''' <summary>
''' Saves scan records through the main screen's add and edit window and checks both the list and
''' the scandata table. Save fills every field with fixed values and presses OK. The tests then
''' check that the type is stored as its first letter and the date as text, and that the tracking
''' URL and user email are filled only while the courier feature is on.
''' </summary>
Public Class ScanDataTests
    Inherits ProgramTest

    Private Shared Function Column(ByVal name As String) As Object
        ' This reads a single value, so each test keeps only one row in scandata.
        Return Scalar("select " & name & " from scandata")
    End Function

    Private Shared Sub Save(ByVal main As mainscreen, ByVal courier As String, ByVal trackingnumber As String)
        main.btnadd.PerformClick()
        faddeditscandata.dtdatetime.Value = New Date(2026, 3, 4, 14, 5, 0)
        faddeditscandata.txtuserid.Text = "JS"
        faddeditscandata.txtmatter.Text = "1001-A"
        faddeditscandata.cmbtype.Text = "Courier"
        faddeditscandata.c1txtAmount.Value = "12.50"
        faddeditscandata.cmbcourier.Text = courier
        faddeditscandata.txttrackingnumber.Text = trackingnumber
        faddeditscandata.txtuniqueidentifier.Text = "box 3"
        faddeditscandata.btnok.PerformClick()
    End Sub

    <Fact>
    Public Sub ARecordAddedThenEditedShowsInTheListAsTyped()
        Dim main As mainscreen = StartProgram()
        Save(main, "", "")
        Assert.Equal("C", Column("type"))
        Assert.Equal(12.5D, CDec(Column("amount")))
        Assert.Equal("2026-03-04 14:05:00", Column("scanneddt"))
        ' The list row holds the date text, the type letter, the matter, the two-decimal amount,
        ' the courier, the tracking number, the user id and the unique identifier. An empty
        ' courier and tracking number show as "".
        Assert.Equal(New String() {"2026-03-04 14:05:00", "C", "1001-A", (12.5D).ToString("0.00"), "", "", "JS", "box 3"},
                     main.lvscandata.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray())
        ' The flag is back to False because the close handler reloaded the list and reset it.
        Assert.False(BolUpdateScreen)

        main.lvscandata.Items(0).Selected = True
        main.btnedit.PerformClick()
        Assert.Equal("Courier", faddeditscandata.cmbtype.Text)
        Assert.Equal("JS", faddeditscandata.txtuserid.Text)
        Assert.Equal(New Date(2026, 3, 4, 14, 5, 0), faddeditscandata.dtdatetime.Value)
        faddeditscandata.cmbtype.Text = "Local"
        faddeditscandata.c1txtAmount.Value = "3.25"
        faddeditscandata.btnok.PerformClick()
        ' A single item remains, so the edit updated the row rather than adding one.
        Assert.Equal(1, main.lvscandata.Items.Count)
        Assert.Equal("L", main.lvscandata.Items(0).SubItems(1).Text)
        Assert.Equal(3.25D, CDec(Column("amount")))
        Assert.Equal("box 3", Column("courieruniqueidentifier"))
    End Sub

    <Fact>
    Public Sub ACourierRecordStoresItsTrackingUrlAndUserEmailOnlyWithTheFeatureOn()
        StartProgram().Close()
        ' The spaces around the pre-tracking URL are absent from the expected result, and the
        ' tracking number "AB 12" appears escaped as AB%2012 between the two URL parts.
        Scalar("insert into couriers(name,pretrackingurl,posttrackingurl) values(@p0,@p1,@p2)", "Speedy", " http://track/?n= ", "&x=1")
        Scalar("insert into users(username,userid,emailaddress) values(@p0,@p1,@p2)", "Jo Smith", "JS", "jo@example.com")

        Save(StartProgram(firstStart:=False), "Speedy", "AB 12")
        ' With the feature off, both columns hold empty strings rather than null.
        Assert.Equal("", Column("couriertrackingurl"))
        Assert.Equal("", Column("trackinguseremailaddress"))

        Scalar("delete from scandata")
        Scalar("update couriersettings set courierfeatureenabled=1")
        Save(StartProgram(firstStart:=False), "Speedy", "AB 12")
        Assert.Equal("http://track/?n=AB%2012&x=1", Column("couriertrackingurl"))
        ' The email comes from the users row whose user id matches the record's "JS".
        Assert.Equal("jo@example.com", Column("trackinguseremailaddress"))
        Assert.Equal("AB 12", Column("couriertrackingnumber"))
    End Sub
End Class
