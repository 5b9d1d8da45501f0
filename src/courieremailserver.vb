' Edits the SMTP settings kept in the courieremailserver table. Loading the form reads the first
' row into the text boxes and the authentication checkbox. OK writes the fields back to the table,
' copies them into variables held outside the form, and closes. Any close path clears
' fcourieremailserver.
Imports System.Data.SQLite
Public Class courieremailserver

    ''' <summary>
    ''' Sets the shared reference to Nothing on close, so it no longer points at a closed form.
    ''' </summary>
    Private Sub courieremailserver_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        If Not (fcourieremailserver Is Nothing) Then
            fcourieremailserver = Nothing
        End If
    End Sub


    Private Sub courieremailserver_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim SQLCommand As SQLiteCommand
        Dim SqlConnection As SQLiteConnection
        Dim SQL As String
        Dim SQLReader As SQLiteDataReader

        SQL = "Select smtpemailaddress,smtpemailpassword,smtpemailserver,smtpauthentication,smtpport,defaultemailaddress from courieremailserver"
        SqlConnection = New SQLiteConnection(MasterConnectionString)
        SQLCommand = New SQLiteCommand(SQL, SqlConnection)
        SqlConnection.Open()
        SQLReader = SQLCommand.ExecuteReader
        ' Only the first row is read. If the table is empty, the controls keep their designer
        ' values.
        If SQLReader.Read Then
            ' Joining with "" turns a DBNull column into an empty string instead of throwing.
            txtsmtpemailaddress.Text = "" & SQLReader.GetValue(0)
            txtsmtpemailpassword.Text = "" & SQLReader.GetValue(1)
            txtsmtpemailserver.Text = "" & SQLReader.GetValue(2)
            ' The flag is stored as an integer. Any nonzero value checks the box.
            If SQLReader.GetInt32(3) = 0 Then
                Me.chksmtpauthenticationrequired.Checked = False
            Else
                Me.chksmtpauthenticationrequired.Checked = True
            End If
            Me.txtsmtpport.Text = "" & SQLReader.GetValue(4)
            Me.txtdefaultemailaddress.Text = "" & SQLReader.GetValue(5)
        End If
        SQLReader.Close()
        SqlConnection.Close()

    End Sub


    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        Me.Close()

    End Sub

    Private Sub btnok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnok.Click
        Dim booltemp As Integer
        Dim SQLCommand As SQLiteCommand
        Dim SqlConnection As SQLiteConnection
        Dim SQL As String

        ' Maps the checkbox back to 1 or 0, which matches the nonzero test used on load.
        If Me.chksmtpauthenticationrequired.Checked = True Then
            booltemp = 1
        Else
            booltemp = 0

        End If

        ' The statement has no WHERE clause, so every row gets these values. booltemp can only be
        ' 0 or 1, so it is joined into the text. The typed fields go in as parameters.
        SQL = "update courieremailserver set defaultemailaddress=@defaultemailaddress,smtpemailaddress=@smtpemailaddress,smtpemailpassword=" & _
                "@smtpemailpassword,smtpemailserver=@smtpemailserver" & _
                ",smtpauthentication=" & booltemp & ",smtpport=@smtpport"
        SqlConnection = New SQLiteConnection(MasterConnectionString)
        SQLCommand = New SQLiteCommand(SQL, SqlConnection)
        SQLCommand.Parameters.AddWithValue("@defaultemailaddress", Me.txtdefaultemailaddress.Text)
        SQLCommand.Parameters.AddWithValue("@smtpemailaddress", Me.txtsmtpemailaddress.Text)
        SQLCommand.Parameters.AddWithValue("@smtpemailpassword", Me.txtsmtpemailpassword.Text)
        SQLCommand.Parameters.AddWithValue("@smtpemailserver", Me.txtsmtpemailserver.Text)
        SQLCommand.Parameters.AddWithValue("@smtpport", Me.txtsmtpport.Text)
        SqlConnection.Open()
        SQLCommand.ExecuteNonQuery()
        SqlConnection.Close()

        ' Updates the in-memory copies so the rest of the program uses the new settings without
        ' rereading the table.
        StrSmtpEmailAddress = Me.txtsmtpemailaddress.Text
        StrSmtpEmailPassword = Me.txtsmtpemailpassword.Text
        StrSmtpEmailServer = Me.txtsmtpemailserver.Text
        StrDefaultEmailAddress = Me.txtdefaultemailaddress.Text

        If Me.chksmtpauthenticationrequired.Checked = True Then
            BolSmtpAuthentication = True
        Else
            BolSmtpAuthentication = False
        End If

        ' Closing here also runs the FormClosed handler.
        Me.Close()

    End Sub

End Class
