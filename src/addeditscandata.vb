' A Windows Forms dialog that adds a new row to the SQLite scandata table or edits an existing
' one. Before showing it, the caller sets BolEdit, IntID and the strthe fields. Load fills the
' courier list and, in edit mode, copies those fields into the controls, turning the one-letter
' type code into its display name. OK maps the name back to a letter and either updates the row by
' id or inserts a new one. When intcourierfeatureenabled is 1 and both courier and tracking number
' are filled in, it first builds a tracking URL and looks up the user's email address. Every
' database step opens and disposes its own connection built from MasterConnectionString.
Imports System.Data.SQLite

Public Class addeditscandata
    ''' <summary>
    ''' Selects edit mode: Load pre-fills the controls from the fields below and OK updates row
    ''' IntID instead of inserting, so it must be set before the form loads.
    ''' </summary>
    Public BolEdit As Boolean = False
    ''' <summary>
    ''' Row id used by the update and by GetUserID; in add mode it stays 0 unless the caller sets
    ''' it.
    ''' </summary>
    Public IntID As Integer
    Public dtthedatetime As Date
    Public strthematter As String
    ''' <summary>
    ''' Expected to hold P, C, D or L; any other value leaves cmbtype showing whatever text it
    ''' already had.
    ''' </summary>
    Public strthetype As String
    Public strtheamount As String
    Public strthecourier As String
    Public strthetrackingnumber As String
    Public strthedetails As String

    Private Sub addeditscandata_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the shared form reference when this instance closes, so it no longer points at a
        ' closed form.
        If faddeditscandata Is Nothing = False Then
            faddeditscandata = Nothing
        End If
    End Sub

    Private Sub addeditscandata_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs in both modes, so the drop-down always starts with a blank entry followed by the
        ' courier names.
        LoadCourierList()

        If BolEdit = True Then
            dtdatetime.Value = dtthedatetime
            txtmatter.Text = strthematter
            c1txtAmount.Text = strtheamount
            cmbcourier.Text = strthecourier
            txttrackingnumber.Text = strthetrackingnumber
            txtuniqueidentifier.Text = strthedetails

            ' The inverse of the mapping in btnok_Click, and the two must be kept in step: "C"
            ' here shows "Courier", and "Courier" is saved back as "C".
            Select Case strthetype
                Case "P"
                    cmbtype.Text = "Postage"
                Case "C"
                    cmbtype.Text = "Courier"
                Case "D"
                    cmbtype.Text = "Delivery"
                Case "L"
                    cmbtype.Text = "Local"
            End Select
        Else
            ' New entries default to Postage, which OK stores as "P".
            cmbtype.Text = "Postage"
        End If

        'userid is set in both cases
        ' GetUserID returns an empty string when no scandata row has id IntID, so a new entry
        ' starts with a blank user ID unless IntID names an existing row.
        txtuserid.Text = GetUserID(IntID)


    End Sub
    ''' <summary>
    ''' Returns the userid of scandata row IntRecID, or an empty string when no row matches. Because
    ''' the id is an Integer, it is appended to the SQL text as digits rather than passed as a
    ''' parameter.
    ''' </summary>
    Private Function GetUserID(ByVal IntRecID As Integer) As String
        Dim StrUserID As String = ""

        Dim sql As String = "select userid from scandata where id=" & IntRecID & ""
        Dim Con As New SQLiteConnection(MasterConnectionString)
        Dim Cmd As New SQLiteCommand(sql)
        Cmd.Connection = Con
        Con.Open()
        Dim dr As SQLiteDataReader = Cmd.ExecuteReader()
        If dr.Read() Then
            StrUserID = dr.GetString(0)
        End If
        dr.Close()
        Cmd.Dispose()
        Con.Dispose()

        GetUserID = StrUserID

    End Function

    Private Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub

    Private Sub btnok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnok.Click
        Dim StrUserID As String = txtuserid.Text
        Dim StrTypeCode As String = cmbtype.Text
        ' Text that matches none of the four names falls through unchanged and is stored as typed
        ' instead of as a one-letter code.
        Select Case StrTypeCode
            Case "Postage"
                StrTypeCode = "P"
            Case "Courier"
                StrTypeCode = "C"
            Case "Delivery"
                StrTypeCode = "D"
            Case "Local"
                StrTypeCode = "L"
        End Select

        ' An edit never writes couriertrackingurl or trackinguseremailaddress, so those columns
        ' keep whatever values the row already had.
        If BolEdit = True Then
            'update
            UpdateDatabase(StrTypeCode, c1txtAmount.Text, txtmatter.Text, dtdatetime.Value, cmbcourier.Text, txttrackingnumber.Text, IntID, txtuserid.Text, txtuniqueidentifier.Text)
        Else
            'add
            If intcourierfeatureenabled = 1 And cmbcourier.Text <> "" And txttrackingnumber.Text <> "" Then
                'add full
                Dim StrTheCourierName As String = cmbcourier.Text
                ' This full-add branch runs only when the feature flag is exactly 1 and both the
                ' courier and the tracking number are non-empty.
                Dim StrTrackingNo As String = txttrackingnumber.Text

                'get courier url
                Dim StrTheURL As String = ""
                ' Any failure here is swallowed, which leaves StrTheURL empty while the insert
                ' still goes ahead.
                Try
                    Dim sql As String = "select couriers.pretrackingurl,couriers.posttrackingurl from couriers where name=@name"
                    Dim Con As New SQLiteConnection(MasterConnectionString)
                    Dim Cmd As New SQLiteCommand(sql)
                    Cmd.Connection = Con
                    Cmd.Parameters.AddWithValue("@name", StrTheCourierName)
                    Con.Open()
                    Dim dr As SQLiteDataReader = Cmd.ExecuteReader()
                    If dr.Read() Then
                        ' The URL is the trimmed prefix, then the tracking number with each space
                        ' replaced by %20, then the trimmed suffix. For example, prefix "A",
                        ' number "12 34" and suffix "B" give "A12%2034B". Only the first matching
                        ' courier row is used.
                        StrTheURL = StrTheURL & Trim(dr.GetString(0)) & StrTrackingNo.Replace(" ", "%20") & Trim(dr.GetString(1))
                    End If
                    dr.Close()
                    Cmd.Dispose()
                    Con.Dispose()
                Catch ex As Exception
                End Try

                'get user email address
                Dim StrTrackinguseremailaddress As String = ""
                ' As with the URL lookup, a failure or an unknown user ID leaves the email address
                ' empty without stopping the insert.
                Try
                    Dim sql As String = "select emailaddress from users where userid=@userid"
                    Dim Con As New SQLiteConnection(MasterConnectionString)
                    Dim Cmd As New SQLiteCommand(sql)
                    Cmd.Connection = Con
                    Cmd.Parameters.AddWithValue("@userid", StrUserID)
                    Con.Open()
                    Dim dr As SQLiteDataReader = Cmd.ExecuteReader()
                    If dr.Read() Then
                        StrTrackinguseremailaddress = "" & Trim(dr.GetString(0))
                    End If
                    dr.Close()
                    Cmd.Dispose()
                    Con.Dispose()
                Catch ex As Exception
                End Try

                'and finally add
                AddToDatabasefull(StrTypeCode, c1txtAmount.Text, txtmatter.Text, dtdatetime.Value, StrTheCourierName, StrTrackingNo, StrUserID, StrTheURL, StrTrackinguseremailaddress, txtuniqueidentifier.Text)
            Else
                ' The simple insert stores an empty courier name and tracking number, even if one
                ' of the two was typed in.
                AddToDatabase(StrTypeCode, c1txtAmount.Text, txtmatter.Text, dtdatetime.Value, "", "", StrUserID, txtuniqueidentifier.Text)
            End If
        End If
        ' Reached only after the save returns; an exception from the save skips both the refresh
        ' flag and the close.
        BolUpdateScreen = True
        Me.Close()
    End Sub

    Private Function AddToDatabasefull(ByVal StrTheType As String, ByVal StrTheAmount As String, ByVal StrTheMatter As String, ByVal dtTheDateTime As Date, ByVal StrTheCourierName As String, ByVal StrTheTrackingNumber As String, ByVal StrTheUserID As String, ByVal StrCourierTrackingURL As String, ByVal StrTrackinguseremailaddress As String, ByVal StrUniqueIdentifier As String) As Integer
        ' Stored as text with a 24-hour clock, so 3:05 PM becomes "15:05:00" and sorting the
        ' strings matches time order.
        Dim StrTheDateTime As String = Format(dtTheDateTime, "yyyy-MM-dd HH:mm:ss")
        Dim sql As String = "insert into scandata(type,amount,matter,scanneddt,couriername,couriertrackingnumber,userid,couriertrackingurl,trackinguseremailaddress,courieruniqueidentifier) values(" _
        & "@type,@amount,@matter,@scanneddt,@couriername,@couriertrackingnumber,@userid,@couriertrackingurl,@trackinguseremailaddress,@courieruniqueidentifier)"
        Dim Con As New SQLiteConnection(MasterConnectionString)
        Dim Cmd As New SQLiteCommand(sql)
        Cmd.Connection = Con
        Cmd.Parameters.AddWithValue("@type", StrTheType)
        ' CDec parses the amount using the current culture. Empty or non-numeric text throws
        ' before the connection opens, so no row is written.
        Cmd.Parameters.AddWithValue("@amount", CDec(StrTheAmount))
        Cmd.Parameters.AddWithValue("@matter", StrTheMatter)
        Cmd.Parameters.AddWithValue("@scanneddt", StrTheDateTime)
        Cmd.Parameters.AddWithValue("@couriername", StrTheCourierName)
        Cmd.Parameters.AddWithValue("@couriertrackingnumber", StrTheTrackingNumber)
        Cmd.Parameters.AddWithValue("@userid", StrTheUserID)
        Cmd.Parameters.AddWithValue("@couriertrackingurl", StrCourierTrackingURL)
        Cmd.Parameters.AddWithValue("@trackinguseremailaddress", StrTrackinguseremailaddress)
        Cmd.Parameters.AddWithValue("@courieruniqueidentifier", StrUniqueIdentifier)
        Con.Open()
        Cmd.ExecuteNonQuery()
        Cmd.Dispose()
        Con.Dispose()

    End Function

    ''' <summary>
    ''' The same as AddToDatabasefull without the tracking URL and email columns, which the insert
    ''' leaves to the table's defaults.
    ''' </summary>
    Private Function AddToDatabase(ByVal StrTheType As String, ByVal StrTheAmount As String, ByVal StrTheMatter As String, ByVal dtTheDateTime As Date, ByVal StrTheCourierName As String, ByVal StrTheTrackingNumber As String, ByVal StrTheUserID As String, ByVal StrUniqueIdentifier As String) As Integer
        Dim StrTheDateTime As String = Format(dtTheDateTime, "yyyy-MM-dd HH:mm:ss")
        Dim sql As String = "insert into scandata(type,amount,matter,scanneddt,couriername,couriertrackingnumber,userid,courieruniqueidentifier) values(" _
        & "@type,@amount,@matter,@scanneddt,@couriername,@couriertrackingnumber,@userid,@courieruniqueidentifier)"
        Dim Con As New SQLiteConnection(MasterConnectionString)
        Dim Cmd As New SQLiteCommand(sql)
        Cmd.Connection = Con
        Cmd.Parameters.AddWithValue("@type", StrTheType)
        Cmd.Parameters.AddWithValue("@amount", CDec(StrTheAmount))
        Cmd.Parameters.AddWithValue("@matter", StrTheMatter)
        Cmd.Parameters.AddWithValue("@scanneddt", StrTheDateTime)
        Cmd.Parameters.AddWithValue("@couriername", StrTheCourierName)
        Cmd.Parameters.AddWithValue("@couriertrackingnumber", StrTheTrackingNumber)
        Cmd.Parameters.AddWithValue("@userid", StrTheUserID)
        Cmd.Parameters.AddWithValue("@courieruniqueidentifier", StrUniqueIdentifier)
        Con.Open()
        Cmd.ExecuteNonQuery()
        Cmd.Dispose()
        Con.Dispose()

    End Function

    Private Function UpdateDatabase(ByVal StrTheType As String, ByVal StrTheAmount As String, ByVal StrTheMatter As String, ByVal dtTheDateTime As Date, ByVal StrTheCourierName As String, ByVal StrTheTrackingNumber As String, ByVal IntTheID As Integer, ByVal StrTheUserID As String, ByVal StrTheUniqueIdentifier As String) As Integer

        Dim StrTheDateTime As String = Format(dtTheDateTime, "yyyy-MM-dd HH:mm:ss")
        ' Only the id is concatenated into the SQL text; every edited value is passed as a
        ' parameter. The statement touches at most the one row with that id.
        Dim sql As String = "update scandata set type=@type,amount=@amount,matter=@matter,scanneddt=@scanneddt,couriername=@couriername,couriertrackingnumber=@couriertrackingnumber,userid=@userid,courieruniqueidentifier=@courieruniqueidentifier where id=" & IntTheID & ""
        Dim Con As New SQLiteConnection(MasterConnectionString)
        Dim Cmd As New SQLiteCommand(sql)
        Cmd.Connection = Con
        Cmd.Parameters.AddWithValue("@type", StrTheType)
        Cmd.Parameters.AddWithValue("@amount", CDec(StrTheAmount))
        Cmd.Parameters.AddWithValue("@matter", StrTheMatter)
        Cmd.Parameters.AddWithValue("@scanneddt", StrTheDateTime)
        Cmd.Parameters.AddWithValue("@couriername", StrTheCourierName)
        Cmd.Parameters.AddWithValue("@couriertrackingnumber", StrTheTrackingNumber)
        Cmd.Parameters.AddWithValue("@userid", StrTheUserID)
        Cmd.Parameters.AddWithValue("@courieruniqueidentifier", StrTheUniqueIdentifier)
        Con.Open()
        Cmd.ExecuteNonQuery()
        Cmd.Dispose()
        Con.Dispose()

    End Function

    ''' <summary>
    ''' Adds a blank first item so that no courier can be selected, then each name in the order the
    ''' query returns them, since there is no ORDER BY. A second call would duplicate the items.
    ''' </summary>
    Private Sub LoadCourierList()

        Dim sql As String = "select name from couriers"
        Dim Con As New SQLiteConnection(MasterConnectionString)
        Dim Cmd As New SQLiteCommand(sql)
        Cmd.Connection = Con
        Con.Open()
        Dim dr As SQLiteDataReader = Cmd.ExecuteReader()
        cmbcourier.Items.Add("")
        Do While dr.Read() = True
            cmbcourier.Items.Add(dr.GetString(0))
        Loop
        dr.Close()
        Cmd.Dispose()
        Con.Dispose()

    End Sub


End Class
