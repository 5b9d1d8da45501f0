' Lets the user pick, edit, create or delete a row of the SQLite exportformats table, and edit the
' shared export path values kept in exportsettings. GetLocalExportformat reads one row into the
' localexport* fields and SetScreenControls pushes them into the controls. After that, control
' event handlers copy each user edit back into the matching field, so the fields, not the
' controls, are what gets written. Ok looks the format up by its description, then leaves a
' predefined row alone, inserts a new row, or updates the existing one, and finally copies every
' field into the global export* values before closing. Each method that touches the database opens
' its own connection from MasterConnectionString and disposes it before returning.
Imports System.Data.SQLite

''' <summary>
''' A Windows form (it handles Load and FormClosed) whose localexport* fields hold a working copy of
''' one exportformats row while the user edits it.
''' </summary>
Public Class Settings
    ''' <summary>
    ''' Id of the row being edited: -1 after FormatExists finds no row with the current description,
    ''' and the new rowid after AddFormat.
    ''' </summary>
    Dim localexportid As Integer
    ''' <summary>
    ''' Kept equal to ComboBox1's text by ComboBox1_TextChanged; it is the lookup key for
    ''' FormatExists and IsPredefined, not the id.
    ''' </summary>
    Dim localexportdescription As String
    ''' <summary>
    ''' 0 comma, 1 tab, 2 fixed length, the mapping used by both SetScreenControls and
    ''' rbcommadelimited_Click.
    ''' </summary>
    Dim localexportfieldseparation As Integer
    Dim localexportdatetimeformat As String
    ''' <summary>
    ''' Flags like this one are stored as 0 for off and 1 for on by the checkbox handlers.
    ''' </summary>
    Dim localexportincludepostagetype As Integer
    Dim localexportpostagetext As String
    Dim localexportcouriertext As String
    Dim localexportdeliverytext As String
    Dim localexportlocaltext As String
    Dim localexportmatterprefix As String
    Dim localexportmattersuffix As String
    Dim localexportmattermaxlength As Integer
    Dim localexportamountincludedollarsign As Integer
    ''' <summary>
    ''' The start and end positions are edited only in fixed-length mode and the order numbers only
    ''' in comma or tab mode, matching which controls SetFixedLengthButtonVisibility shows.
    ''' </summary>
    Dim localexportstartdatetime As Integer
    Dim localexportstartpostagetype As Integer
    Dim localexportstartmatter As Integer
    Dim localexportstartamount As Integer
    ''' <summary>
    ''' 0 no prepend, 1 space prepend; the amount prepend below also allows 2 for a zero prepend.
    ''' </summary>
    Dim localexportmatterprepend As Integer
    Dim localexportamountprepend As Integer
    Dim localexportamountdecimalplaces As Integer
    Dim localexportamountmaxlength As Integer
    Dim localexportorderdatetime As Integer
    Dim localexportorderpostagetype As Integer
    Dim localexportordermatter As Integer
    Dim localexportorderamount As Integer
    ''' <summary>
    ''' The end-position fields and the three text fields below are Public; the other fields
    ''' declared with Dim are private to the class.
    ''' </summary>
    Public localexportenddatetime As Integer
    Public localexportendpostagetype As Integer
    Public localexportendmatter As Integer
    Public localexportendamount As Integer
    Public localexportdexcolawyer As String
    Public localexportdexcofullusername As String
    Public localexportdexcouserid As String
    ''' <summary>
    ''' Unlike includepostagetype, which counts any non-zero value as on, SetScreenControls treats
    ''' these flags as on only when they equal exactly 1, so a stored 2 shows unchecked.
    ''' </summary>
    Dim localexportappendcouriertracking As Integer
    Dim localexportcouriertrackinglength As Integer
    Dim localexportappendsuffix As Integer
    Dim localexportsuffix As String
    Dim localexportcourierdetails As Integer
    Private Sub Settings_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Only the reference is released. Nothing is saved here, so closing without Ok discards
        ' format edits, apart from a folder already written by the browse button.
        If Not MySettings Is Nothing Then
            MySettings = Nothing
        End If
    End Sub
    Private Sub Settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The list is filled first so the box already holds every description when
        ' GetLocalExportformat sets its text.
        LoadFormatsList()
        ' Path, file name and the three text values come from the global export* values, not from
        ' the database.
        txtexportpath.Text = exportpath
        txtexportfilename.Text = exportfilename
        txtdexcolawyer.Text = exportdexcolawyer
        txtdexcofullusername.Text = exportdexcofullusername
        txtdexcouserid.Text = exportdexcouserid

        ' Any non-zero filenametimestamp checks the box.
        If filenametimestamp = 0 Then
            chkfilenameprefixdatetimestamp.Checked = False
        Else
            chkfilenameprefixdatetimestamp.Checked = True
        End If

        ' Loads the row for the global exportid; if no row has that id, the fields and controls
        ' keep their starting values.
        GetLocalExportformat(exportid)

        ' The extra group box is shown only when the loaded description equals this literal;
        ' selecting another format later does not change its visibility.
        If localexportdescription = "Dexco" Then
            gbdexco.Visible = True
        Else
            gbdexco.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Reads one exportformats row by id into the localexport* fields and, only when a row is
    ''' found, shows it with SetScreenControls.
    ''' </summary>
    Public Sub GetLocalExportformat(ByVal IntTheSelectedFormatID As Integer)

        ' The reader indexes below follow this column order, not the table's: amountmaxlength is
        ' index 27, after the four end columns, and the last six columns are 28 to 33. Adding or
        ' moving a column here means renumbering every later Get call.
        Dim SqlStr As String = "select id,description,fieldseparation,datetimeformat,includepostagetype" & _
            ",postagetext,couriertext,deliverytext,matterprefix,mattersuffix,mattermaxlength,amountincludedollarsign" & _
            ",startdatetime,startpostagetype,startmatter,startamount,matterprepend,amountprepend,amountdecimalplaces" & _
            ",orderdatetime,orderpostagetype,ordermatter,orderamount" & _
            ",enddatetime,endpostagetype,endmatter,endamount" & _
            ",amountmaxlength" & _
            ",appendcouriertracking,couriertrackinglength" & _
            ",localtext,appendsuffix,suffix,courierdetails" & _
            " from exportformats where id=" & IntTheSelectedFormatID.ToString & ""
        Dim con As SQLiteConnection = New SQLiteConnection(MasterConnectionString)
        Dim com As SQLiteCommand = New SQLiteCommand(SqlStr)
        com.Connection = con
        con.Open()
        Dim r As SQLiteDataReader
        r = com.ExecuteReader()
        ' With no matching row nothing is assigned, so the fields keep whatever they held before
        ' the call.
        If r.Read Then
            localexportid = r.GetInt32(0)
            localexportdescription = r.GetString(1)
            localexportfieldseparation = r.GetInt32(2)
            localexportdatetimeformat = r.GetString(3)
            localexportincludepostagetype = r.GetInt32(4)
            ' Columns 5 to 9 are read with GetValue and joined onto an empty string, while the
            ' other text columns (1, 3, 30, 32) use GetString, which expects a stored text value.
            localexportpostagetext = "" & r.GetValue(5)
            localexportcouriertext = "" & r.GetValue(6)
            localexportdeliverytext = "" & r.GetValue(7)
            localexportmatterprefix = "" & r.GetValue(8)
            localexportmattersuffix = "" & r.GetValue(9)
            localexportmattermaxlength = r.GetInt32(10)
            localexportamountincludedollarsign = r.GetInt32(11)
            localexportstartdatetime = r.GetInt32(12)
            localexportstartpostagetype = r.GetInt32(13)
            localexportstartmatter = r.GetInt32(14)
            localexportstartamount = r.GetInt32(15)
            localexportmatterprepend = r.GetInt32(16)
            localexportamountprepend = r.GetInt32(17)
            localexportamountdecimalplaces = r.GetInt32(18)
            localexportorderdatetime = r.GetInt32(19)
            localexportorderpostagetype = r.GetInt32(20)
            localexportordermatter = r.GetInt32(21)
            localexportorderamount = r.GetInt32(22)
            localexportenddatetime = r.GetInt32(23)
            localexportendpostagetype = r.GetInt32(24)
            localexportendmatter = r.GetInt32(25)
            localexportendamount = r.GetInt32(26)
            localexportamountmaxlength = r.GetInt32(27)
            localexportappendcouriertracking = r.GetInt32(28)
            localexportcouriertrackinglength = r.GetInt32(29)
            localexportlocaltext = r.GetString(30)
            localexportappendsuffix = r.GetInt32(31)
            localexportsuffix = r.GetString(32)
            localexportcourierdetails = r.GetInt32(33)
            ' Assigning control values fires their TextChanged, ValueChanged and CheckedChanged
            ' handlers, which write values back into these fields, so every field is loaded before
            ' this runs.
            SetScreenControls()
        End If
        ' The reader is closed before the command and connection are disposed.
        r.Close()
        com.Dispose()
        con.Dispose()
    End Sub
    Private Sub SetScreenControls()
        ComboBox1.Text = localexportdescription
        ' A value other than 0, 1 or 2 leaves all three separation buttons as they were.
        Select Case localexportfieldseparation
            Case 0 'Comma
                rbcommadelimited.Checked = True
            Case 1 'Tab
                rbtabdelimited.Checked = True
            Case 2 'fixed length
                rbfixedstartpostion.Checked = True
        End Select
        txtdatetimeformat.Text = localexportdatetimeformat
        ' Any non-zero flag checks the box. When that changes the box's state,
        ' chkincludepostagetype_CheckedChanged runs and rewrites the flag as 0 or 1.
        If localexportincludepostagetype = 0 Then
            chkincludepostagetype.Checked = False
        Else
            chkincludepostagetype.Checked = True
        End If
        txttypepostage.Text = localexportpostagetext
        txttypecourier.Text = localexportcouriertext
        txttypedelivery.Text = localexportdeliverytext
        txttypelocal.Text = localexportlocaltext
        txtmatterprefix.Text = localexportmatterprefix
        txtmattersuffix.Text = localexportmattersuffix
        ' Each NumericUpDown assignment throws ArgumentOutOfRangeException if the stored number
        ' lies outside that control's Minimum to Maximum range, and each one fires the control's
        ' ValueChanged handler.
        nummatterprependmaxlength.Value = localexportmattermaxlength

        If localexportamountincludedollarsign = 0 Then
            chkamountincludedollarsign.Checked = False
        Else
            chkamountincludedollarsign.Checked = True
        End If
        ' Besides the check state, this makes the postage-type text boxes and position boxes
        ' read-only when the postage type is excluded.
        If localexportincludepostagetype = 0 Then
            chkincludepostagetype.Checked = False
            txttypecourier.ReadOnly = True
            txttypepostage.ReadOnly = True
            txttypedelivery.ReadOnly = True
            txttypelocal.ReadOnly = True
            numorderpostagetype.ReadOnly = True
            numstartpostagetype.ReadOnly = True
            numpostagetypeendpos.ReadOnly = True

        Else
            chkincludepostagetype.Checked = True
            txttypecourier.ReadOnly = False
            txttypepostage.ReadOnly = False
            txttypedelivery.ReadOnly = False
            txttypelocal.ReadOnly = False
            numorderpostagetype.ReadOnly = False
            numstartpostagetype.ReadOnly = False
            numpostagetypeendpos.ReadOnly = False

        End If
        numstartdatetime.Value = localexportstartdatetime
        numstartpostagetype.Value = localexportstartpostagetype
        numstartmatter.Value = localexportstartmatter
        numstartamount.Value = localexportstartamount
        ' Radio buttons are set only through Checked. Their Click handlers do not run for this, so
        ' the matter and amount prepend fields keep their loaded values.
        Select Case localexportmatterprepend
            Case 0
                rbmatternoprepend.Checked = True
            Case 1
                rbmatterspaceprepend.Checked = True
        End Select
        ' A value of 2 selects the zero-prepend button; anything outside 0 to 2 leaves the buttons
        ' unchanged.
        Select Case localexportamountprepend
            Case 0
                rbamountnoprepend.Checked = True
            Case 1
                rbamountspaceprepend.Checked = True
            Case 2
                rbamount0prepend.Checked = True
        End Select
        numamountdecimalplaces.Value = localexportamountdecimalplaces
        numorderdatetime.Value = localexportorderdatetime
        numorderpostagetype.Value = localexportorderpostagetype
        numordermatter.Value = localexportordermatter
        numorderamount.Value = localexportorderamount
        ' The date/time end is its start plus the format's length. For example, start 5 with a
        ' 10-character format shows 15.
        lbldatetimeendpos.Text = numstartdatetime.Value + localexportdatetimeformat.Length
        ' Any non-zero matterprepend selects the space button here.
        If localexportmatterprepend = 0 Then
            rbmatternoprepend.Checked = True

        Else
            rbmatterspaceprepend.Checked = True
        End If
        If localexportamountprepend = 0 Then
            rbamountnoprepend.Checked = True
        End If
        ' Unlike the date/time end, these three end positions are stored values, not derived from
        ' a length.
        numpostagetypeendpos.Value = localexportendpostagetype
        nummatterendpos.Value = localexportendmatter
        numamountendpos.Value = localexportendamount
        numamountprependmaxlength.Value = localexportamountmaxlength
        ' Runs after the separation button is set, so the start/end or order controls match the
        ' loaded mode.
        SetFixedLengthButtonVisibility()
        If localexportappendcouriertracking = 1 Then
            chkAppendCourierTracking.Checked = True
        Else
            chkAppendCourierTracking.Checked = False
        End If
        numCourierTrackingLength.Value = localexportcouriertrackinglength
        If localexportappendsuffix = 1 Then
            chkappendsuffix.Checked = True
        Else
            chkappendsuffix.Checked = False
        End If
        txtsuffix.Text = localexportsuffix
        If localexportcourierdetails = 1 Then
            chkappendcourierdetails.Checked = True
        Else
            chkappendcourierdetails.Checked = False
        End If

    End Sub

    Private Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancel.Click
        ' Closes without writing the format; FormClosed then clears MySettings.
        Me.Close()
    End Sub

    Private Sub gbmatter_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gbmatter.Enter

    End Sub

    Private Sub btnok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnok.Click
        ' "New" is treated as a placeholder, not a description: a message is shown, the form stays
        ' open and nothing is saved.
        If ComboBox1.Text = "New" Then
            MsgBox("Please type a description for this format type.")
        Else
            ' Path values are copied from the text boxes into the globals before any database
            ' write.
            exportpath = txtexportpath.Text
            exportfilename = txtexportfilename.Text
            exportdexcolawyer = txtdexcolawyer.Text
            exportdexcofullusername = txtdexcofullusername.Text
            exportdexcouserid = txtdexcouserid.Text

            ' Looks the format up by description, giving its id or -1 when the description is not
            ' in the table yet.
            localexportid = FormatExists()
            If chkfilenameprefixdatetimestamp.Checked Then
                filenametimestamp = 1
            Else
                filenametimestamp = 0
            End If
            ' Saves the path settings and selectedexportid immediately; for a new description this
            ' first write stores -1.
            UpdatePathSettings()
            ' A predefined row is never updated or duplicated here. The edited field values are
            ' still copied into the globals below, so the globals carry the edits while the row
            ' keeps its stored values.
            If IsPredefined() Then
                'If updating a predefined format type, ignore as we'll allow those changes to be kept
                'Too many issues if we don't....
            Else
                ' Example: a typed description not in the table gives -1, and AddFormat inserts it
                ' and returns its rowid, say 7.
                If localexportid = -1 Then
                    localexportid = AddFormat()

                    ' This second write replaces the -1 stored above with the new id, 7 in the
                    ' example.
                    UpdatePathSettings()

                Else
                    ' For an existing, non-predefined row, every column listed in
                    ' UpdateFormatSettings is overwritten from the fields.
                    UpdateFormatSettings(localexportid)
                End If
            End If
            ' Apart from exportpath, which the browse button also sets, the global export* values
            ' change only here, on Ok.
            exportid = localexportid
            exportdescription = localexportdescription
            exportfieldseparation = localexportfieldseparation
            exportdatetimeformat = localexportdatetimeformat
            exportincludepostagetype = localexportincludepostagetype
            exportpostagetext = localexportpostagetext
            exportcouriertext = localexportcouriertext
            exportdeliverytext = localexportdeliverytext
            exportmatterprefix = localexportmatterprefix
            exportmattersuffix = localexportmattersuffix
            exportmattermaxlength = localexportmattermaxlength
            exportamountincludedollarsign = localexportamountincludedollarsign
            exportstartdatetime = localexportstartdatetime
            exportstartpostagetype = localexportstartpostagetype
            exportstartmatter = localexportstartmatter
            exportstartamount = localexportstartamount
            exportmatterprepend = localexportmatterprepend
            exportamountprepend = localexportamountprepend
            exportamountdecimalplaces = localexportamountdecimalplaces
            exportamountmaxlength = localexportamountmaxlength
            exportorderdatetime = localexportorderdatetime
            exportorderpostagetype = localexportorderpostagetype
            exportordermatter = localexportordermatter
            exportorderamount = localexportorderamount
            exportappendcouriertracking = localexportappendcouriertracking
            exportcouriertrackinglength = localexportcouriertrackinglength
            exportlocaltext = localexportlocaltext
            exportlocalappendsuffix = localexportappendsuffix
            exportlocalsuffix = localexportsuffix
            exportlocalcourierdetails = localexportcourierdetails
            ' The flag follows the saved description, using the same literal that Load tests to
            ' show the extra group box.
            If exportdescription = "Dexco" Then
                BolIsDexco = True
            Else
                BolIsDexco = False
            End If
            Me.Close()
        End If
    End Sub
    Private Sub UpdateFormatSettings(ByVal IntFormatID As Integer)
        ' Numbers are written straight into the SQL text, while each text value goes through a
        ' parameter. The description comes from ComboBox1's text, which ComboBox1_TextChanged
        ' keeps equal to localexportdescription.
        Dim Sqlstr As String = "update exportformats set amountmaxlength=" & localexportamountmaxlength & _
            ",enddatetime=" & localexportenddatetime & _
            ",endpostagetype=" & localexportendpostagetype & _
            ",endmatter=" & localexportendmatter & _
            ",endamount=" & localexportendamount & _
            ",description=@description" & _
            ",fieldseparation=" & localexportfieldseparation & _
            ",datetimeformat=@datetimeformat" & _
            ",includepostagetype=" & localexportincludepostagetype & _
            ",postagetext=@postagetext" & _
            ",couriertext=@couriertext" & _
            ",deliverytext=@deliverytext" & _
            ",matterprefix=@matterprefix" & _
            ",mattersuffix=@mattersuffix" & _
            ",mattermaxlength=" & localexportmattermaxlength & _
            ",amountincludedollarsign=" & localexportamountincludedollarsign & _
            ",startdatetime=" & localexportstartdatetime & _
            ",startpostagetype=" & localexportstartpostagetype & _
            ",startmatter=" & localexportstartmatter & _
            ",startamount=" & localexportstartamount & _
            ",matterprepend=" & localexportmatterprepend & _
            ",amountprepend=" & localexportamountprepend & _
            ",amountdecimalplaces=" & localexportamountdecimalplaces & _
            ",orderdatetime=" & localexportorderdatetime & _
            ",orderpostagetype=" & localexportorderpostagetype & _
            ",ordermatter=" & localexportordermatter & _
            ",orderamount=" & localexportorderamount & _
            ",appendcouriertracking=" & localexportappendcouriertracking & _
            ",couriertrackinglength=" & localexportcouriertrackinglength & _
            ",localtext=@localtext" & _
            ",appendsuffix=" & localexportappendsuffix & _
            ",suffix=@suffix" & _
            ",courierdetails=" & localexportcourierdetails & _
            " where id=" & IntFormatID.ToString & ""

        ' Prints the SQL text to the console, showing parameter names rather than their values.
        Console.WriteLine(Sqlstr)
        Dim con As SQLiteConnection = New SQLiteConnection(MasterConnectionString)
        Dim com As SQLiteCommand = New SQLiteCommand(Sqlstr)
        com.Parameters.AddWithValue("@description", ComboBox1.Text)
        ' If(x, "") sends an empty string when a field is still Nothing, for example a text field
        ' that was never loaded or typed into.
        com.Parameters.AddWithValue("@datetimeformat", If(localexportdatetimeformat, ""))
        com.Parameters.AddWithValue("@postagetext", If(localexportpostagetext, ""))
        com.Parameters.AddWithValue("@couriertext", If(localexportcouriertext, ""))
        com.Parameters.AddWithValue("@deliverytext", If(localexportdeliverytext, ""))
        com.Parameters.AddWithValue("@matterprefix", If(localexportmatterprefix, ""))
        com.Parameters.AddWithValue("@mattersuffix", If(localexportmattersuffix, ""))
        com.Parameters.AddWithValue("@localtext", If(localexportlocaltext, ""))
        com.Parameters.AddWithValue("@suffix", If(localexportsuffix, ""))
        com.Connection = con
        con.Open()
        com.ExecuteNonQuery()
        com.Dispose()
        con.Dispose()

    End Sub
    Private Sub LoadFormatsList()
        ' Adds every description in alphabetical order. Items are appended without clearing the
        ' list; the only call is from Load.
        Dim SqlStr As String = "select description from exportformats order by description"
        Dim con As SQLiteConnection = New SQLiteConnection(MasterConnectionString)
        Dim com As SQLiteCommand = New SQLiteCommand(SqlStr)
        com.Connection = con
        con.Open()
        Dim r As SQLiteDataReader
        r = com.ExecuteReader()
        Do While r.Read
            ComboBox1.Items.Add(r.GetString(0))
        Loop
        r.Close()
        com.Dispose()
        con.Dispose()

    End Sub

    Private Sub rbcommadelimited_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbcommadelimited.CheckedChanged

    End Sub

    Private Sub rbcommadelimited_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbcommadelimited.Click, rbtabdelimited.Click, rbfixedstartpostion.Click
        ' One handler serves all three separation buttons. It runs only on clicks, after the
        ' clicked button is already checked, so exactly one test below is true. Programmatic
        ' changes made in SetScreenControls do not reach here.
        If rbcommadelimited.Checked Then
            localexportfieldseparation = 0
        End If
        If rbtabdelimited.Checked Then
            localexportfieldseparation = 1
        End If
        If rbfixedstartpostion.Checked Then
            localexportfieldseparation = 2
        End If
        ' Swaps the position controls between the fixed-length layout and the ordered layout.
        SetFixedLengthButtonVisibility()

    End Sub

    Private Sub txtdatetimeformat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdatetimeformat.TextChanged
        ' The field is updated first so the label uses the new length. For example, start 1 with
        ' "yyyyMMdd" shows 9.
        localexportdatetimeformat = txtdatetimeformat.Text
        lbldatetimeendpos.Text = numstartdatetime.Value + localexportdatetimeformat.Length
    End Sub

    Private Sub numorderdatetime_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numorderdatetime.ValueChanged
        localexportorderdatetime = numorderdatetime.Value
    End Sub

    Private Sub chkincludepostagetype_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkincludepostagetype.CheckedChanged
        ' CheckedChanged also fires on programmatic state changes, so SetScreenControls passes
        ' through here and the flag ends as 0 or 1.
        If chkincludepostagetype.Checked Then
            localexportincludepostagetype = 1
        Else
            localexportincludepostagetype = 0
        End If
        ' Excluding the postage type makes its text and position controls read-only; their stored
        ' values stay in the fields.
        If localexportincludepostagetype = 0 Then
            txttypecourier.ReadOnly = True
            txttypepostage.ReadOnly = True
            txttypedelivery.ReadOnly = True
            txttypelocal.ReadOnly = True
            numorderpostagetype.ReadOnly = True
            numstartpostagetype.ReadOnly = True
            numpostagetypeendpos.ReadOnly = True

        Else
            txttypecourier.ReadOnly = False
            txttypepostage.ReadOnly = False
            txttypedelivery.ReadOnly = False
            txttypelocal.ReadOnly = False
            numorderpostagetype.ReadOnly = False
            numstartpostagetype.ReadOnly = False
            numpostagetypeendpos.ReadOnly = False

        End If
    End Sub
    Private Function IsPredefined() As Boolean
        Dim BolPredefined As Boolean
        ' Matches by description, not by id; only a stored predefined value of 1 counts.
        Dim SqlStr As String = "select predefined from exportformats where description=@description"
        Dim con As SQLiteConnection = New SQLiteConnection(MasterConnectionString)
        Dim com As SQLiteCommand = New SQLiteCommand(SqlStr)
        com.Parameters.AddWithValue("@description", If(localexportdescription, ""))
        com.Connection = con
        con.Open()
        Dim r As SQLiteDataReader
        r = com.ExecuteReader()
        ' No matching row, such as a newly typed description, leaves BolPredefined at its default
        ' False. If several rows share the description, only the first row returned is checked.
        If r.Read Then
            Select Case r.GetInt32(0)
                Case 1
                    BolPredefined = True
                Case Else
                    BolPredefined = False
            End Select
        End If
        r.Close()
        com.Dispose()
        con.Dispose()
        Return BolPredefined
    End Function
    Private Function FormatExists() As Integer
        ' -1 means no row has this description; callers test it with = -1 or > -1.
        Dim ExportFormatId As Integer = -1
        Dim SqlStr As String = "select id from exportformats where description=@description"
        Dim con As SQLiteConnection = New SQLiteConnection(MasterConnectionString)
        Dim com As SQLiteCommand = New SQLiteCommand(SqlStr)
        com.Parameters.AddWithValue("@description", If(localexportdescription, ""))
        com.Connection = con
        con.Open()
        Dim r As SQLiteDataReader
        r = com.ExecuteReader()

        ' With duplicate descriptions, the id of the first returned row is used.
        If r.Read Then
            ExportFormatId = r.GetInt32(0)
        End If

        r.Close()
        com.Dispose()
        con.Dispose()
        Return ExportFormatId
    End Function
    Private Function AddFormat() As Integer
        ' The column list and the value list must stay in the same order, item for item. Numbers
        ' are inlined, and the text values are bound as parameters.
        Dim sqlstr As String = "insert into exportformats (" & _
            "amountmaxlength" & _
            ",description" & _
            ",fieldseparation" & _
            ",datetimeformat" & _
            ",includepostagetype" & _
            ",postagetext" & _
            ",couriertext" & _
            ",deliverytext" & _
            ",matterprefix" & _
            ",mattersuffix" & _
            ",mattermaxlength" & _
            ",amountincludedollarsign" & _
            ",startdatetime" & _
            ",startpostagetype" & _
            ",startmatter" & _
            ",startamount" & _
            ",matterprepend" & _
            ",amountprepend" & _
            ",amountdecimalplaces" & _
            ",orderdatetime" & _
            ",orderpostagetype" & _
            ",ordermatter" & _
            ",orderamount" & _
            ",enddatetime" & _
            ",endpostagetype" & _
            ",endmatter" & _
            ",endamount" & _
            ",amountmaxlength" & _
            ",appendcouriertracking" & _
            ",couriertrackinglength" & _
            ",localtext" & _
            ",appendsuffix" & _
            ",suffix" & _
            ",courierdetails" & _
            ") values(" & _
            localexportamountmaxlength & _
             ",@description" & _
             "," & localexportfieldseparation & _
             ",@datetimeformat" & _
             "," & localexportincludepostagetype & _
             ",@postagetext" & _
             ",@couriertext" & _
             ",@deliverytext" & _
             ",@matterprefix" & _
             ",@mattersuffix" & _
             "," & localexportmattermaxlength & _
             "," & localexportamountincludedollarsign & _
             "," & localexportstartdatetime & _
             "," & localexportstartpostagetype & _
             "," & localexportstartmatter & _
             "," & localexportstartamount & _
             "," & localexportmatterprepend & _
            "," & localexportamountprepend & _
            "," & localexportamountdecimalplaces & _
            "," & localexportorderdatetime & _
            "," & localexportorderpostagetype & _
            "," & localexportordermatter & _
            "," & localexportorderamount & _
            "," & localexportenddatetime & _
            "," & localexportendpostagetype & _
            "," & localexportendmatter & _
            "," & localexportendamount & _
            "," & localexportamountmaxlength & _
            "," & localexportappendcouriertracking & _
            "," & localexportcouriertrackinglength & _
            ",@localtext" & _
            "," & localexportappendsuffix & _
            ",@suffix" & _
            "," & localexportcourierdetails & _
            ")"
        Dim newid As Integer
        Dim con As SQLiteConnection = New SQLiteConnection(MasterConnectionString)
        Dim cmd As SQLiteCommand
        cmd = New SQLiteCommand(sqlstr)
        ' As in UpdateFormatSettings, the stored description is the box's current text.
        cmd.Parameters.AddWithValue("@description", ComboBox1.Text)
        cmd.Parameters.AddWithValue("@datetimeformat", If(localexportdatetimeformat, ""))
        cmd.Parameters.AddWithValue("@postagetext", If(localexportpostagetext, ""))
        cmd.Parameters.AddWithValue("@couriertext", If(localexportcouriertext, ""))
        cmd.Parameters.AddWithValue("@deliverytext", If(localexportdeliverytext, ""))
        cmd.Parameters.AddWithValue("@matterprefix", If(localexportmatterprefix, ""))
        cmd.Parameters.AddWithValue("@mattersuffix", If(localexportmattersuffix, ""))
        cmd.Parameters.AddWithValue("@localtext", If(localexportlocaltext, ""))
        cmd.Parameters.AddWithValue("@suffix", If(localexportsuffix, ""))
        cmd.Connection = con
        con.Open()
        cmd.ExecuteNonQuery()
        ' last_insert_rowid reports the last insert on its own connection, so it runs on the same
        ' connection, after the insert and before disposal.
        Dim strsql As String = "SELECT last_insert_rowid() AS ID"
        Dim objcommand As SQLiteCommand = New SQLiteCommand(strsql, con)
        Dim objdr As SQLiteDataReader = objcommand.ExecuteReader
        If objdr.Read() = True Then
            ' The SQL function returns a 64-bit value, hence Convert.ToInt32; if no row is read,
            ' newid stays 0.
            newid = Convert.ToInt32(objdr.GetValue(0))
        End If
        objdr.Close()
        objcommand.Dispose()
        cmd.Dispose()
        con.Dispose()
        Return newid

    End Function
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Predefined formats can be viewed here but not edited or deleted: every editing group is
        ' disabled and the delete button is hidden.
        If IsPredefined() Then
            btndelete.Visible = False
            gbfieldseparation.Enabled = False
            gbdatetime.Enabled = False
            gbmatter.Enabled = False
            gbpostagetype.Enabled = False
            gbamount.Enabled = False
            gbcouriertracking.Enabled = False
            gbappendsuffix.Enabled = False
            gbexportcourierdetails.Enabled = False
        Else
            ' "New" also hides delete, since it has no row to remove.
            If ComboBox1.Text = "New" Then
                btndelete.Visible = False
            Else
                btndelete.Visible = True
            End If
            gbfieldseparation.Enabled = True
            gbdatetime.Enabled = True
            gbmatter.Enabled = True
            gbpostagetype.Enabled = True
            gbamount.Enabled = True
            gbcouriertracking.Enabled = True
            gbappendsuffix.Enabled = True
            gbexportcourierdetails.Enabled = True
        End If

        ' Reloads the fields and controls by id when the description exists; otherwise
        ' localexportid becomes -1 and the current values stay on screen.
        localexportid = FormatExists()
        If localexportid > -1 Then
            'exportformat defined
            GetLocalExportformat(localexportid)
        End If

    End Sub


    Private Sub ComboBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.TextChanged
        ' Both FormatExists and IsPredefined look up this field. Any text change, typed or
        ' selected, re-enables every editing group; only SelectedIndexChanged disables them.
        localexportdescription = ComboBox1.Text
        gbfieldseparation.Enabled = True
        gbdatetime.Enabled = True
        gbmatter.Enabled = True
        gbpostagetype.Enabled = True
        gbamount.Enabled = True
        gbcouriertracking.Enabled = True
        gbappendsuffix.Enabled = True
        gbexportcourierdetails.Enabled = True
    End Sub

    Private Sub txttypepostage_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttypepostage.TextChanged
        ' These TextChanged handlers also run when SetScreenControls fills the boxes, so a loaded
        ' value is written back unchanged.
        localexportpostagetext = txttypepostage.Text
    End Sub
    Private Sub txttypecourier_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttypecourier.TextChanged
        localexportcouriertext = txttypecourier.Text
    End Sub
    Private Sub txttypedelivery_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttypedelivery.TextChanged
        localexportdeliverytext = txttypedelivery.Text
    End Sub
    Private Sub numstartdatetime_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numstartdatetime.ValueChanged
        ' NumericUpDown.Value is a Decimal, and assigning it to an Integer field converts
        ' implicitly, as in the other ValueChanged handlers.
        localexportstartdatetime = numstartdatetime.Value
        ' localexportdatetimeformat is Nothing until a format is loaded or the date/time box is
        ' set, so .Length can throw if this fires earlier. The Try then leaves the label as it
        ' was.
        Try
            lbldatetimeendpos.Text = numstartdatetime.Value + localexportdatetimeformat.Length
        Catch ex As Exception

        End Try

    End Sub
    Private Sub numorderpostagetype_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numorderpostagetype.ValueChanged
        localexportorderpostagetype = numorderpostagetype.Value
    End Sub

    Private Sub numstartpostagetype_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numstartpostagetype.ValueChanged
        localexportstartpostagetype = numstartpostagetype.Value
    End Sub

    Private Sub numpostagetypeendpos_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numpostagetypeendpos.ValueChanged
        ' Only the postage-type, matter and amount end positions are taken from the screen;
        ' enddatetime is only ever loaded from the row and saved back.
        localexportendpostagetype = numpostagetypeendpos.Value
    End Sub

    Private Sub numordermatter_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numordermatter.ValueChanged
        localexportordermatter = numordermatter.Value
    End Sub

    Private Sub numstartmatter_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numstartmatter.ValueChanged
        localexportstartmatter = numstartmatter.Value
    End Sub

    Private Sub nummatterendpos_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nummatterendpos.ValueChanged
        localexportendmatter = nummatterendpos.Value
    End Sub
    Private Sub numorderamount_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numorderamount.ValueChanged
        localexportorderamount = numorderamount.Value
    End Sub

    Private Sub numstartamount_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numstartamount.ValueChanged
        localexportstartamount = numstartamount.Value
    End Sub

    Private Sub numamountendpos_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numamountendpos.ValueChanged
        localexportendamount = numamountendpos.Value
    End Sub

    Private Sub nummatterprependmaxlength_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nummatterprependmaxlength.ValueChanged
        localexportmattermaxlength = nummatterprependmaxlength.Value
    End Sub
    Private Sub numamountprependmaxlength_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numamountprependmaxlength.ValueChanged
        localexportamountmaxlength = numamountprependmaxlength.Value
    End Sub

    Private Sub numamountdecimalplaces_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numamountdecimalplaces.ValueChanged
        localexportamountdecimalplaces = numamountdecimalplaces.Value
    End Sub

    Private Sub chkamountincludedollarsign_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkamountincludedollarsign.CheckedChanged

    End Sub

    Private Sub chkamountincludedollarsign_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkamountincludedollarsign.Click
        ' The flag is updated on Click rather than CheckedChanged. The box has already toggled
        ' when Click fires, and the programmatic Checked change in SetScreenControls never reaches
        ' here.
        If chkamountincludedollarsign.Checked Then
            localexportamountincludedollarsign = 1
        Else
            localexportamountincludedollarsign = 0
        End If
    End Sub

    Private Sub rbamountnoprepend_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbamountnoprepend.CheckedChanged
        'Handle checked event Instead
    End Sub

    Private Sub rbamountnoprepend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbamountnoprepend.Click, rbamountspaceprepend.Click, rbamount0prepend.Click
        ' Shared by the three amount prepend buttons. The clicked button is already checked,
        ' giving 0 for none, 1 for space and 2 for zero.
        If rbamountnoprepend.Checked Then
            localexportamountprepend = 0
        End If
        If rbamountspaceprepend.Checked Then
            localexportamountprepend = 1
        End If
        If rbamount0prepend.Checked Then
            localexportamountprepend = 2
        End If
    End Sub

    Private Sub rbmatternoprepend_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbmatternoprepend.CheckedChanged
        'Code in click event instead
    End Sub

    Private Sub rbmatternoprepend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbmatternoprepend.Click, rbmatterspaceprepend.Click
        ' Shared by the two matter prepend buttons, and set only by clicks: 0 for none, 1 for
        ' space.
        If rbmatternoprepend.Checked Then
            localexportmatterprepend = 0
        End If
        If rbmatterspaceprepend.Checked Then
            localexportmatterprepend = 1
        End If

    End Sub

    Private Sub txtmatterprefix_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtmatterprefix.TextChanged
        localexportmatterprefix = txtmatterprefix.Text
    End Sub
    Private Sub txtmattersuffix_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtmattersuffix.TextChanged
        localexportmattersuffix = txtmattersuffix.Text
    End Sub

    Private Sub chkfilenameprefixdatetimestamp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkfilenameprefixdatetimestamp.CheckedChanged

    End Sub

    ''' <summary>
    ''' Picking a folder saves the whole settings row straight away, including the filename, the
    ''' timestamp flag and the current localexportid, without waiting for Ok. Cancelling the dialog
    ''' changes nothing.
    ''' </summary>
    Private Sub btnexportpath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexportpath.Click
        If FolderBrowserDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim newdir As String = FolderBrowserDialog1.SelectedPath
        ' Both the box and the global are set, because UpdatePathSettings reads the box, not
        ' exportpath.
        txtexportpath.Text = newdir
        exportpath = newdir
        UpdatePathSettings()
    End Sub
    Private Sub UpdatePathSettings()
        ' The timestamp flag comes from the checkbox state, not from the global filenametimestamp.
        Dim updatetimestamp As Integer
        If chkfilenameprefixdatetimestamp.Checked Then
            updatetimestamp = 1
        Else
            updatetimestamp = 0
        End If
        ' There is no WHERE clause, so every row of exportsettings receives these values.
        ' selectedexportid is whatever localexportid holds at call time, including -1.
        Dim sqlstr As String = "update exportsettings set" & _
            " dexcolawyer=@dexcolawyer" & _
            ",dexcofullusername=@dexcofullusername" & _
            ",dexcouserid=@dexcouserid" & _
            ",exportpath=@exportpath" & _
            ",exportfilename=@exportfilename" & _
            ",filenametimestamp=" & updatetimestamp & _
            ",selectedexportid=" & localexportid & _
            ""
        Dim con As SQLiteConnection = New SQLiteConnection(MasterConnectionString)
        Dim cmd As SQLiteCommand
        cmd = New SQLiteCommand(sqlstr)
        ' Values are read from the text boxes, so unconfirmed edits in them are written as well.
        cmd.Parameters.AddWithValue("@dexcolawyer", txtdexcolawyer.Text)
        cmd.Parameters.AddWithValue("@dexcofullusername", txtdexcofullusername.Text)
        cmd.Parameters.AddWithValue("@dexcouserid", txtdexcouserid.Text)
        cmd.Parameters.AddWithValue("@exportpath", txtexportpath.Text)
        cmd.Parameters.AddWithValue("@exportfilename", txtexportfilename.Text)
        cmd.Connection = con
        con.Open()
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        con.Dispose()

    End Sub

    Private Sub btndelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndelete.Click
        ' Deletes by the current localexportid, which the last selection or load set. Predefined
        ' rows hide this button.
        Dim sqlstr As String = "delete from exportformats where id=" & localexportid.ToString & ""
        Dim con As SQLiteConnection = New SQLiteConnection(MasterConnectionString)
        Dim cmd As SQLiteCommand
        cmd = New SQLiteCommand(sqlstr)
        cmd.Connection = con
        con.Open()
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        con.Dispose()
        ' Afterwards the form falls back to id 0 and the description "Default". The fields reload
        ' only if a row with id 0 exists, and setting the box's text runs ComboBox1_TextChanged.
        localexportdescription = "Default"
        localexportid = 0
        ComboBox1.Text = "Default"
        GetLocalExportformat(localexportid)
        ' Stores selectedexportid 0 together with the current path values.
        UpdatePathSettings()
    End Sub

    Private Sub SetFixedLengthButtonVisibility()
        ' Fixed length shows the start and end positions and hides the order numbers; comma or tab
        ' does the reverse. The date/time end is a label, derived from the start plus the format
        ' length.
        If rbfixedstartpostion.Checked Then
            lblorder1.Visible = False
            lblorder2.Visible = False
            lblorder3.Visible = False
            lblorder4.Visible = False
            lblstart1.Visible = True
            lblstart2.Visible = True
            lblstart3.Visible = True
            lblstart4.Visible = True
            lblend1.Visible = True
            lblend2.Visible = True
            lblend3.Visible = True
            lblend4.Visible = True
            numorderdatetime.Visible = False
            numorderpostagetype.Visible = False
            numordermatter.Visible = False
            numorderamount.Visible = False
            numstartdatetime.Visible = True
            numstartmatter.Visible = True
            numstartpostagetype.Visible = True
            numstartamount.Visible = True
            numstartdatetime.Enabled = True
            numstartmatter.Enabled = True
            numstartpostagetype.Enabled = True
            numstartamount.Enabled = True
            lbldatetimeendpos.Visible = True
            nummatterendpos.Visible = True
            numpostagetypeendpos.Visible = True
            numamountendpos.Visible = True
            lbldatetimeendpos.Enabled = True
            nummatterendpos.Enabled = True
            numpostagetypeendpos.Enabled = True
            numamountendpos.Enabled = True
        Else
            lblorder1.Visible = True
            lblorder2.Visible = True
            lblorder3.Visible = True
            lblorder4.Visible = True
            lblstart1.Visible = False
            lblstart2.Visible = False
            lblstart3.Visible = False
            lblstart4.Visible = False
            lblend1.Visible = False
            lblend2.Visible = False
            lblend3.Visible = False
            lblend4.Visible = False
            numorderdatetime.Visible = True
            numorderpostagetype.Visible = True
            numordermatter.Visible = True
            numorderamount.Visible = True
            numstartdatetime.Visible = False
            numstartmatter.Visible = False
            numstartpostagetype.Visible = False
            numstartamount.Visible = False
            numstartdatetime.Enabled = False
            numstartmatter.Enabled = False
            numstartpostagetype.Enabled = False
            numstartamount.Enabled = False
            lbldatetimeendpos.Visible = False
            nummatterendpos.Visible = False
            numpostagetypeendpos.Visible = False
            numamountendpos.Visible = False
            lbldatetimeendpos.Enabled = False
            nummatterendpos.Enabled = False
            numpostagetypeendpos.Enabled = False
            numamountendpos.Enabled = False
        End If

    End Sub

    Private Sub chkAppendCourierTracking_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAppendCourierTracking.Click
        ' Updated only by user clicks, like the dollar-sign box, so a loaded value stays until the
        ' user clicks.
        If chkAppendCourierTracking.Checked Then
            localexportappendcouriertracking = 1
        Else
            localexportappendcouriertracking = 0
        End If
    End Sub

    Private Sub numCourierTrackingLength_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numCourierTrackingLength.ValueChanged
        localexportcouriertrackinglength = numCourierTrackingLength.Value
    End Sub

    Private Sub txttypelocal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttypelocal.TextChanged
        localexportlocaltext = txttypelocal.Text
    End Sub

    Private Sub chkappendsuffix_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkappendsuffix.CheckedChanged
        ' Unlike the courier tracking box, this uses CheckedChanged, so the assignment in
        ' SetScreenControls also passes through here when it changes the state, leaving 0 or 1.
        If chkappendsuffix.Checked Then
            localexportappendsuffix = 1
        Else
            localexportappendsuffix = 0
        End If
    End Sub

    Private Sub txtsuffix_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsuffix.TextChanged
        localexportsuffix = txtsuffix.Text
    End Sub

    Private Sub chkappendcourierdetails_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkappendcourierdetails.CheckedChanged
        ' Also uses CheckedChanged, so a programmatic state change from SetScreenControls leaves
        ' this flag as 0 or 1.
        If chkappendcourierdetails.Checked Then
            localexportcourierdetails = 1
        Else
            localexportcourierdetails = 0
        End If
    End Sub
End Class
