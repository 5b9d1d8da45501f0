''' <summary>
''' Drives the couriers window from the main menu and checks both its list and the couriers table
''' through Scalar. One test adds, renames and deletes couriers. The other stores the feature flag
''' with OK and confirms that a later start reads it back into intcourierfeatureenabled and the
''' check box.
''' </summary>
Public Class CourierTests
    Inherits ProgramTest

    Private Shared Sub AddCourier(ByVal name As String, ByVal pre As String, ByVal post As String)
        fcouriers.btnadd.PerformClick()
        Assert.False(fcouriers.txtselectedcourier.ReadOnly)
        fcouriers.txtselectedcourier.Text = name
        fcouriers.txtpretrackingurl.Text = pre
        fcouriers.txtposttrackingurl.Text = post
        fcouriers.btnupdate.PerformClick()
    End Sub

    Private Shared Function Listed() As String()
        Return fcouriers.lvcouriers.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
    End Function

    <Fact>
    Public Sub CouriersAddedUpdatedAndDeletedThroughTheWindow()
        StartProgram().mnucouriers.PerformClick()
        AddCourier("Speedy", "http://s/?n=", "")
        AddCourier("Quick", "http://q/track id=", "&x=1")
        ' The list is sorted by name, so Quick comes first even though it was added second.
        Assert.Equal(New String() {"Quick", "Speedy"}, Listed())
        ' The space typed in the URL is stored as %20, so the window escapes URLs before saving
        ' them.
        Assert.Equal("http://q/track%20id=", Scalar("select pretrackingurl from couriers where name=@p0", "Quick"))

        ' After sorting, Items(1) is Speedy. Selecting it fills the fields and relabels the button
        ' Update.
        fcouriers.lvcouriers.Items(1).Selected = True
        Assert.Equal("http://s/?n=", fcouriers.txtpretrackingurl.Text)
        Assert.Equal("Update", fcouriers.btnupdate.Text)
        Assert.False(fcouriers.txtselectedcourier.ReadOnly)
        fcouriers.txtselectedcourier.Text = "Speedy Express"
        fcouriers.txtposttrackingurl.Text = "&lang=en"
        fcouriers.btnupdate.PerformClick()
        Assert.Equal("&lang=en", Scalar("select posttrackingurl from couriers where name=@p0", "Speedy Express"))
        ' The count stays at 2 because the rename updated the existing row instead of inserting a
        ' new one.
        Assert.Equal(2L, Scalar("select count(*) from couriers"))

        ' Delete is disabled at this point and is pressed only after a row has been selected.
        Assert.False(fcouriers.btndelete.Enabled)
        fcouriers.lvcouriers.Items(0).Selected = True
        fcouriers.btndelete.PerformClick()
        Assert.Equal(New String() {"Speedy Express"}, Listed())
        Assert.Equal(1L, Scalar("select count(*) from couriers"))
    End Sub

    <Fact>
    Public Sub TheCourierFeatureFlagIsStoredByOkAndReadAtTheNextStart()
        StartProgram().mnucouriers.PerformClick()
        Assert.False(fcouriers.chkcourierfeatureenabled.Checked)
        fcouriers.chkcourierfeatureenabled.Checked = True
        fcouriers.btnok.PerformClick()
        Assert.Null(fcouriers)
        Assert.Equal(1L, Scalar("select courierfeatureenabled from couriersettings"))

        ' Zeroing the shared flag first proves that the second start reads the value from the
        ' database rather than keeping the earlier one.
        intcourierfeatureenabled = 0
        StartProgram(firstStart:=False).mnucouriers.PerformClick()
        Assert.Equal(1, intcourierfeatureenabled)
        Assert.True(fcouriers.chkcourierfeatureenabled.Checked)
    End Sub
End Class
