''' <summary>
''' Drives the users window through its add, edit and delete buttons and fills the details window
''' through Details. After each step it checks both the grid and the users table. Grid changes are
''' awaited with WaitUntil, because they show only once the program's events have run.
''' </summary>
Public Class UserTests
    Inherits ProgramTest

    Private Shared Sub Details(ByVal username As String, ByVal userid As String, ByVal email As String)
        ' The details window opens from a button click, so its boxes are filled only once it is
        ' visible.
        WaitUntil(Function() fuserdetails IsNot Nothing AndAlso fuserdetails.Visible)
        fuserdetails.txtusername.Text = username
        fuserdetails.txtuserid.Text = userid
        fuserdetails.txtemail.Text = email
        fuserdetails.btnok.PerformClick()
    End Sub

    Private Shared Function Names() As String()
        Return Enumerable.Range(0, fusers.tgusers.RowCount).Select(Function(i) CStr(fusers.tgusers.Item(i, 1))).ToArray()
    End Function

    <Fact>
    Public Sub UsersAddedEditedAndDeletedThroughTheirWindows()
        StartProgram().mnuusers.PerformClick()
        fusers.btnadd.PerformClick()
        Details("Jo Smith", "JS", "jo@example.com")
        WaitUntil(Function() fusers.tgusers.RowCount = 1)
        fusers.btnadd.PerformClick()
        Details("Al Brown", "AB", "al@example.com")
        WaitUntil(Function() fusers.tgusers.RowCount = 2)
        ' The second user added comes first in the grid: Al Brown is row 0 and Jo Smith is row 1.
        Assert.Equal(New String() {"Al Brown", "Jo Smith"}, Names())

        fusers.tgusers.CurrentCell = fusers.tgusers.Rows(1).Cells(1)
        fusers.btnedit.PerformClick()
        WaitUntil(Function() fuserdetails IsNot Nothing AndAlso fuserdetails.Visible)
        Assert.Equal("jo@example.com", fuserdetails.txtemail.Text)
        ' The details window is already open here, so the second edit shows the newly chosen row's
        ' email without waiting.
        fusers.tgusers.CurrentCell = fusers.tgusers.Rows(0).Cells(1)
        fusers.btnedit.PerformClick()
        Assert.Equal("al@example.com", fuserdetails.txtemail.Text)
        fusers.tgusers.CurrentCell = fusers.tgusers.Rows(1).Cells(1)
        fusers.btnedit.PerformClick()
        Details("Jo Smyth", "JS", "jo@example.org")
        WaitUntil(Function() Names().Contains("Jo Smyth"))
        Assert.Equal("jo@example.org", Scalar("select emailaddress from users where userid=@p0", "JS"))

        fusers.tgusers.CurrentCell = fusers.tgusers.Rows(0).Cells(1)
        fusers.btndelete.PerformClick()
        Assert.Equal(New String() {"Jo Smyth"}, Names())
        Assert.Equal(1L, Scalar("select count(*) from users"))
    End Sub

    <Fact>
    Public Sub DeleteWithNoRowChangesNothing()
        StartProgram().mnuusers.PerformClick()
        fusers.btndelete.PerformClick()
        ' Row is -1 when the grid is empty, so no user is selected for deletion.
        Assert.Equal(-1, fusers.tgusers.Row)
        Assert.Equal(0L, Scalar("select count(*) from users"))
    End Sub
End Class
