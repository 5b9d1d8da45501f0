' Lists users by name in a grid and lets the user add, edit or delete them. LoadUsers refills the
' grid from the users table each time the form is activated, so changes saved in the details form
' appear when focus returns here. The hidden first column holds each row's id, which delete and
' edit read from the selected row. Add and edit share one userdetails form; edit sets IsEdit and
' IntUserID on it before showing it.
#Region " Imports "

Imports System.Data.Odbc
Imports C1.Win.C1Input
Imports ChilkatDotNet2


#End Region

Public Class users

    ''' <summary>
    ''' Kept for the life of the form and refilled in place by LoadUsers, so the grid stays bound to
    ''' the same table object.
    ''' </summary>
    Private ds As DataSet = New DataSet("users")

    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on every activation, including the first show and each return from the details form, so
    ''' the list reloads from the table each time.
    ''' </summary>
    Private Sub users_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        LoadUsers()
    End Sub

    Private Sub users_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        If Not fusers Is Nothing Then
            fusers = Nothing
        End If
    End Sub


    Private Sub users_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Public Sub LoadUsers()
        ' Fill appends rows to an existing table, so without clearing first each reload would list
        ' every user again.
        ds.Clear()
        Dim strSql As String = "SELECT users.id,users.username FROM users order by username"

        Dim Con As New SQLite.SQLiteConnection(MasterConnectionString)
        Dim da As New SQLite.SQLiteDataAdapter(strSql, Con)

        ds.DataSetName = "users"

        da.Fill(ds, "users")
        tgusers.DataSource = ds.Tables("users")

        tgusers.ColumnHeaders = True

        ' Column 0 holds the id. It is hidden and set to zero width, but delete and edit still
        ' read it through Item(row, 0).
        tgusers.Splits(0, 0).DisplayColumns(0).Visible = False
        tgusers.Columns(0).Caption = "ID"
        tgusers.Splits(0, 0).DisplayColumns(0).Width = 0

        tgusers.Columns(1).Caption = "Username"
        tgusers.Splits(0, 0).DisplayColumns(1).Width = 300

        tgusers.RecordSelectors = False

        tgusers.OddRowStyle.BackColor = System.Drawing.Color.Gainsboro
        tgusers.Style.BackColor = System.Drawing.Color.White
        tgusers.BackColor = System.Drawing.Color.White
        tgusers.EvenRowStyle.BackColor = System.Drawing.Color.White
        tgusers.AlternatingRows = True

        tgusers.Splits(0, 0).CaptionStyle.BackColor = System.Drawing.SystemColors.Control
        tgusers.DataView = C1.Win.C1TrueDBGrid.DataViewEnum.Normal
        tgusers.ForeColor = System.Drawing.SystemColors.ControlText
    End Sub


    Private Sub btndelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndelete.Click
        ' Row is -1 when no row is selected, and then nothing is deleted.
        If tgusers.Row > -1 Then
            Try
                ' For a selected row whose id is 7, this gives 7, and the statement becomes delete
                ' from users where id=7.
                Dim intuserid As Integer = CInt(tgusers.Item(tgusers.Row, 0))

                Dim TstrSQL As String = "delete from users where id=" & intuserid & ""

                Dim objcon As New SQLite.SQLiteConnection(MasterConnectionString)
                Dim objcmd As New SQLite.SQLiteCommand(TstrSQL, objcon)
                objcon.Open()
                objcmd.ExecuteNonQuery()
                objcon.Close()
                ' Reloads the grid so the deleted user no longer appears in it.
                LoadUsers()
            Catch ex As Exception
                ' Any failure, whether in the conversion or in the database, is shown in a message
                ' box instead of being raised.
                MsgBox(ex.Message)
            End Try
        End If


    End Sub

    Private Sub btnadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnadd.Click
        ' Only one details form exists at a time, and Activate brings an already open one to the
        ' front. One open for Edit is closed first, so that Ok inserts a new user.
        If Not fuserdetails Is Nothing AndAlso fuserdetails.IsEdit Then
            fuserdetails.Close()
        End If
        If fuserdetails Is Nothing Then
            fuserdetails = New userdetails
        End If
        fuserdetails.Show()
        fuserdetails.Activate()
    End Sub

    Private Sub btnedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnedit.Click
        ' Row is -1 when no row is selected, and then there is no user to edit.
        If tgusers.Row > -1 Then
            ' Load reads the row only once, so a details form that is already open is closed first.
            If Not fuserdetails Is Nothing Then
                fuserdetails.Close()
            End If
            If fuserdetails Is Nothing Then
                fuserdetails = New userdetails
            End If
            ' Both values are set after the form object exists but before Show, because Load reads
            ' them when the form first appears.
            fuserdetails.IsEdit = True
            Dim intuserid As Integer = CInt(tgusers.Item(tgusers.Row, 0))
            fuserdetails.IntUserID = intuserid
            fuserdetails.Show()
            fuserdetails.Activate()
        End If
    End Sub
End Class
