''' <summary>
''' Adds a rate exception through the add window and checks that the list shows it with a
''' two-decimal rate. It then edits the exception and confirms that the list reloads to the one
''' changed row and the table holds the new rate.
''' </summary>
Public Class RateExceptionTests
    Inherits ProgramTest

    <Fact>
    Public Sub ARateExceptionAddedThenEditedThroughItsWindows()
        StartProgram().mnurateexceptions.PerformClick()
        Dim list As ListView = frateexceptions.lvrateexceptions

        frateexceptions.btnadd.PerformClick()
        frateexceptionadd.txtMatterNumber.Text = "M100"
        frateexceptionadd.numRate.Value = 12.5D
        frateexceptionadd.btnok.PerformClick()
        Assert.Equal("M100", list.Items(0).Text)
        ' The expected text uses the list's own "0.00" format, so 12.5 is compared as "12.50".
        Assert.Equal((12.5D).ToString("0.00"), list.Items(0).SubItems(1).Text)

        list.Items(0).Selected = True
        frateexceptions.btnedit.PerformClick()
        Assert.Equal("M100", frateexceptionedit.txtmatterid.Text)
        Assert.Equal(12.5D, frateexceptionedit.numrate.Value)
        frateexceptionedit.txtmatterid.Text = "M200"
        frateexceptionedit.numrate.Value = 7.25D
        frateexceptionedit.btnok.PerformClick()
        ' One item remains, so the edit updated the row rather than adding one.
        Assert.Equal(1, list.Items.Count)
        Assert.Equal("M200", list.Items(0).Text)
        Assert.Equal(7.25D, CDec(Scalar("select rate from rateexceptions where matterid=@p0", "M200")))
    End Sub
End Class
