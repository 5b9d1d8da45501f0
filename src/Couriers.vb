' A Windows Forms dialog that edits the Couriers table in the SQLite database at
' MasterConnectionString and switches a courier feature flag on or off. On load, the checkbox
' mirrors intcourierfeatureenabled and loadcouriers fills the list view; each item's Tag holds its
' row id. Selecting one item loads that courier's name and tracking URL parts into the text boxes.
' The btnupdate caption decides the save: "Ok" (set by Add) inserts, "Update" updates. Each
' database action opens and closes its own connection, and after a save or delete loadcouriers
' rebuilds the list. btnok stores the flag in couriersettings and in the shared variable, then
' closes the form.
Imports System.Windows.Forms
Imports System.Data.SQLite

Public Class Couriers
    Private Sub Couriers_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Drops the shared form reference once this instance has closed.
        If fcouriers IsNot Nothing Then fcouriers = Nothing
    End Sub

    Private Sub Couriers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the value 1 counts as enabled; any other value leaves the box unchecked.
        If intcourierfeatureenabled = 1 Then
            chkcourierfeatureenabled.Checked = True
        Else
            chkcourierfeatureenabled.Checked = False
        End If
        loadcouriers()
    End Sub
    ''' <summary>
    ''' Clears the fields and disables delete before reloading, because clearing the list removes
    ''' any selection that would have kept them valid.
    ''' </summary>
    Private Sub loadcouriers()
        Dim lvitem As ListViewItem
        txtselectedcourier.Text = ""
        txtpretrackingurl.Text = ""
        txtposttrackingurl.Text = ""
        Me.btndelete.Enabled = False
        Me.btnupdate.Visible = False
        Me.lvcouriers.Items.Clear()
        Me.lvcouriers.Refresh()

        Dim strsql As String
        strsql = "Select id,name from Couriers order by name"
        Dim oConn As New SQLiteConnection(MasterConnectionString)
        Dim sqlcmd As New SQLiteCommand(strsql, oConn)
        oConn.Open()

        Dim myreader As SQLiteDataReader

        myreader = sqlcmd.ExecuteReader
        Do While myreader.Read
            lvitem = New ListViewItem
            ' The row id goes in Tag so that select, update and delete find the row by id rather
            ' than by name, so couriers with the same name stay distinct.
            lvitem.Tag = myreader.GetInt32(0)
            lvitem.Text = myreader.GetString(1) & ""

            Me.lvcouriers.Items.Add(lvitem)

        Loop
        myreader.Close()
        oConn.Close()
    End Sub
    Private Sub btnadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnadd.Click
        ' btnupdate_Click tests this caption to choose an insert over an update.
        Me.btnupdate.Text = "Ok"
        Me.btncancel.Visible = True
        Me.btnupdate.Visible = True
        ' An earlier insert leaves the name read-only; a new courier needs it typed.
        txtselectedcourier.ReadOnly = False
        txtselectedcourier.Text = ""
        txtpretrackingurl.Text = ""
        txtposttrackingurl.Text = ""
        txtselectedcourier.Select()

    End Sub

    Private Sub btnupdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnupdate.Click
        Me.btnupdate.Visible = False
        If Me.btnupdate.Text = "Ok" Then
            'insert
            Dim strsql As String
            strsql = "insert into Couriers(name,pretrackingurl,posttrackingurl) values(@name,@pretrackingurl,@posttrackingurl)"
            Dim oConn As New SQLiteConnection(MasterConnectionString)
            Dim sqlcmd As New SQLiteCommand(strsql, oConn)
            sqlcmd.Parameters.AddWithValue("@name", txtselectedcourier.Text)
            ' Spaces in the URL parts are stored as %20, for example "no =" becomes "no%20=";
            ' other characters are stored as typed.
            sqlcmd.Parameters.AddWithValue("@pretrackingurl", txtpretrackingurl.Text.Replace(" ", "%20"))
            sqlcmd.Parameters.AddWithValue("@posttrackingurl", txtposttrackingurl.Text.Replace(" ", "%20"))
            oConn.Open()
            sqlcmd.ExecuteNonQuery()
            oConn.Close()
            ' After an insert the name box stays read-only until Add or a new selection unlocks
            ' it.
            txtselectedcourier.ReadOnly = True

        Else

            Dim strsql As String
            strsql = "update Couriers set name=@name,pretrackingurl=@pretrackingurl,posttrackingurl=@posttrackingurl where id=@id"
            Dim oConn As New SQLiteConnection(MasterConnectionString)
            Dim sqlcmd As New SQLiteCommand(strsql, oConn)
            sqlcmd.Parameters.AddWithValue("@name", txtselectedcourier.Text)
            sqlcmd.Parameters.AddWithValue("@pretrackingurl", txtpretrackingurl.Text.Replace(" ", "%20"))
            sqlcmd.Parameters.AddWithValue("@posttrackingurl", txtposttrackingurl.Text.Replace(" ", "%20"))
            ' The update path expects a selected list item whose Tag holds the id of the row being
            ' edited.
            sqlcmd.Parameters.AddWithValue("@id", Me.lvcouriers.SelectedItems.Item(0).Tag)
            oConn.Open()
            sqlcmd.ExecuteNonQuery()
            oConn.Close()
        End If
        ' Restoring the caption returns the form to update mode, so the next save updates unless
        ' Add is pressed again.
        Me.btnupdate.Text = "Update"
        Me.btncancel.Visible = False
        Me.btnupdate.Visible = False
        txtselectedcourier.Text = ""
        txtpretrackingurl.Text = ""
        txtposttrackingurl.Text = ""
        loadcouriers()

    End Sub

    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        Me.Close()


    End Sub

    Private Sub lvcouriers_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvcouriers.SelectedIndexChanged
        ' Delete and update are enabled only when exactly one item is selected; no selection or
        ' several disables them.
        If Me.lvcouriers.SelectedItems.Count = 1 Then
            Me.btndelete.Enabled = True
            Me.btnupdate.Visible = True
            ' An earlier insert leaves the name read-only; the selected courier can be renamed.
            txtselectedcourier.ReadOnly = False
            Dim strsql As String
            strsql = "Select id,name,pretrackingurl,posttrackingurl from Couriers where id=@id"
            Dim oConn As New SQLiteConnection(MasterConnectionString)
            Dim sqlcmd As New SQLiteCommand(strsql, oConn)
            sqlcmd.Parameters.AddWithValue("@id", Me.lvcouriers.SelectedItems.Item(0).Tag)
            oConn.Open()

            Dim myreader As SQLiteDataReader

            myreader = sqlcmd.ExecuteReader
            ' If the row no longer exists, Read returns False and the text boxes keep their
            ' previous contents.
            If myreader.Read Then
                txtselectedcourier.Text = myreader.GetString(1) & ""
                txtpretrackingurl.Text = myreader.GetString(2) & ""
                txtposttrackingurl.Text = myreader.GetString(3) & ""
            End If
            myreader.Close()
            oConn.Close()


        Else
            Me.btndelete.Enabled = False
            Me.btnupdate.Visible = False
        End If

    End Sub

    Private Sub btndelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndelete.Click
        Dim strsql As String
        strsql = "delete from Couriers where id=@id"
        Dim oConn As New SQLiteConnection(MasterConnectionString)
        Dim sqlcmd As New SQLiteCommand(strsql, oConn)
        ' The id comes from the single selected item, the only case in which the delete button is
        ' enabled.
        sqlcmd.Parameters.AddWithValue("@id", Me.lvcouriers.SelectedItems.Item(0).Tag)
        oConn.Open()
        sqlcmd.ExecuteNonQuery()
        oConn.Close()
        loadcouriers()
    End Sub

    Private Sub btnok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnok.Click
        Dim iFlag As Integer
        ' Checked maps to 1 and unchecked to 0, which matches the test on 1 in Couriers_Load.
        If chkcourierfeatureenabled.Checked = True Then
            iFlag = 1
        Else
            iFlag = 0
        End If

        Dim strsql As String
        ' There is no WHERE clause, so every row in couriersettings gets the flag.
        strsql = "update couriersettings set courierfeatureenabled=@flag"
        Dim oConn As New SQLiteConnection(MasterConnectionString)
        Dim sqlcmd As New SQLiteCommand(strsql, oConn)
        sqlcmd.Parameters.AddWithValue("@flag", iFlag)
        oConn.Open()
        sqlcmd.ExecuteNonQuery()
        oConn.Close()
        ' The shared flag changes only after the database write returns without an error, so the
        ' two stay the same.
        intcourierfeatureenabled = iFlag
        Me.Close()

    End Sub

    Private Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancel.Click
        ' Cancel resets the caption, so an abandoned Add does not turn the next save into an
        ' insert; the list and its selection are left as they are.
        Me.btnupdate.Text = "Update"
        Me.btncancel.Visible = False
        Me.btnupdate.Visible = False
        txtselectedcourier.Text = ""
        txtpretrackingurl.Text = ""
        txtposttrackingurl.Text = ""

    End Sub
End Class
