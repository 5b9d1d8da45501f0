' Shows one user's name, user id and email address for entry, and writes them to the users table
' when Ok is pressed. The caller sets IsEdit and IntUserID before showing the form. Load then
' reads that row into the text boxes, and Ok updates that id. With IsEdit left False, the boxes
' start empty and Ok inserts a new row instead. Closing the form clears the shared fuserdetails
' reference, so the next request builds a new form.
#Region " Imports "

Imports System.Data.Odbc
Imports C1.Win.C1Input

#End Region
Public Class userdetails

#Region " Variables "
    ''' <summary>
    ''' Chooses the branch in both Load and Ok, so it must be set before Show, because Load runs
    ''' only when the form first appears.
    ''' </summary>
    Public IsEdit As Boolean = False
    ''' <summary>
    ''' Value of the id column of the row to load and update; it is read only when IsEdit is True.
    ''' </summary>
    Public IntUserID As Integer

#End Region

    Private Sub userdetails_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Clearing the reference lets the users form create a fresh details form next time, since
        ' it tests the reference with Is Nothing.
        If Not fuserdetails Is Nothing Then
            fuserdetails = Nothing
        End If
    End Sub

    Private Sub userdetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If IsEdit Then
            'load the entity
            Dim TstrSQL As String = "Select id,username,userid,emailaddress from users where id=" & IntUserID & ""
            Dim objcon As New SQLite.SQLiteConnection(MasterConnectionString)
            Dim objcmd As New SQLite.SQLiteCommand(TstrSQL, objcon)
            objcon.Open()

            Dim objdr As SQLite.SQLiteDataReader
            objdr = objcmd.ExecuteReader()
            ' If no row has that id, Read returns False and the boxes stay empty, and Ok then
            ' updates no row.
            If objdr.Read Then
                txtusername.Text = objdr.GetString(1) & ""
                txtuserid.Text = objdr.GetString(2) & ""
                txtemail.Text = objdr.GetString(3) & ""
            End If
            objdr.Close()
            objcon.Close()
        End If
    End Sub

    Private Sub btnok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnok.Click
        If IsEdit Then
            ' Only the id is joined into the statement text; the three entered values are bound as
            ' parameters below.
            Dim strsql As String = "update users set username=@username,userid=@userid,emailaddress=@emailaddress where id=" & IntUserID & ""

            Dim objconnection As New SQLite.SQLiteConnection(MasterConnectionString)
            Dim objcommand As New SQLite.SQLiteCommand(strsql)
            objcommand.Connection = objconnection
            objcommand.Parameters.AddWithValue("@username", txtusername.Text)
            objcommand.Parameters.AddWithValue("@userid", txtuserid.Text)
            objcommand.Parameters.AddWithValue("@emailaddress", txtemail.Text)
            objconnection.Open()
            objcommand.ExecuteNonQuery()
            objcommand.Dispose()
            objconnection.Dispose()

        Else
            Dim strsql As String = "insert into users(username,userid,emailaddress) values(@username,@userid,@emailaddress)"
            Dim objconnection As New SQLite.SQLiteConnection(MasterConnectionString)
            Dim objcommand As New SQLite.SQLiteCommand(strsql)
            objcommand.Connection = objconnection
            objcommand.Parameters.AddWithValue("@username", txtusername.Text)
            objcommand.Parameters.AddWithValue("@userid", txtuserid.Text)
            objcommand.Parameters.AddWithValue("@emailaddress", txtemail.Text)
            objconnection.Open()
            objcommand.ExecuteNonQuery()
            objcommand.Dispose()
            objconnection.Dispose()
        End If
        ' Closing after either write raises FormClosed, which clears the shared reference; the
        ' users form reloads its list when it is activated again.
        Me.Close()
    End Sub

    Private Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancel.Click
        ' Closes without writing anything to the table.
        Me.Close()
    End Sub
End Class
