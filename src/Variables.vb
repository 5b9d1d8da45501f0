' Keeps the program's shared state in public module fields: form references, mail settings, client
' switches, and the active export and courier settings, backed by the SQLite file
' synergytrack.s3db in the startup folder. Each loader sub opens its own connection from
' MasterConnectionString and runs one query. It copies at most the first row into module fields,
' then closes the reader and disposes the command and connection. GetExportSettings stores
' selectedexportid, an exportformats id of the kind GetExportformat takes, and GetExportformat
' then fills the export* fields. CreateDatabase runs the bundled schema against the same file.
Imports System.Data.sqlite

Module variables
    ''' <summary>
    ''' Shared form references; each stays Nothing until some code assigns it, so callers must
    ''' create the form before using it.
    ''' </summary>
    Public fregisterdevice As RegisterDevice
    Public faddeditscandata As addeditscandata
    ''' <summary>
    ''' Outgoing mail settings are kept as plain module fields; the port is stored as text, so any
    ''' numeric use needs a conversion.
    ''' </summary>
    Public StrSmtpEmailServer As String
    Public StrSmtpEmailAddress As String
    Public StrSmtpEmailPassword As String
    Public BolSmtpAuthentication As Boolean
    Public StrSmtpPort As String
    Public StrDefaultEmailAddress As String

    Public fcourieremailserver As courieremailserver
    Public fusers As users
    Public fuserdetails As userdetails
    ''' <summary>
    ''' Set only by GetCourierSettings from the couriersettings table; it keeps its default of 0
    ''' until that sub finds a row.
    ''' </summary>
    Public intcourierfeatureenabled As Integer

    ''' <summary>
    ''' These client switches all start False, and nothing in this module sets them, so whatever
    ''' depends on them must assign them first.
    ''' </summary>
    Public BolIsCalnedor As Boolean = False
    Public BolIsLANLETOR As Boolean = False
    Public BolIsJalmerex As Boolean = False
    Public BolIsJalmerexClientMatterUser As Boolean = False
    Public BolUpdateScreen As Boolean = False
    Public BolIsDexco As Boolean = False

    Public MyAbout As About
    Public MySettings As Settings

    Public exportstrextendedfielddefault As String
    Public exportenableextendedfieldlookup As Integer

    ''' <summary>
    ''' Filled by GetExportSettings; selectedexportid holds a format id of the kind GetExportformat
    ''' looks up in exportformats.
    ''' </summary>
    Public exportpath As String
    Public exportfilename As String
    Public filenametimestamp As Integer
    Public selectedexportid As Integer

    'SELECT id,description ,fieldseparation ,datetimeformat ,includepostagetype ,postagetext ,couriertext ,deliverytext ,matterprefix ,mattersuffix ,mattermaxlength ,amountincludedollarsign ,startdatetime ,startpostagetype ,startmatter ,startamount ,matterprepend ,amountprepend ,amountdecimalplaces ,orderdatetime ,orderpostagetype ,ordermatter ,orderamount,enddatetime,endpostagetype,endmatter,endamount,amountmaxlength,appendcouriertracking,couriertrackinglength,localtext,appendsuffix,suffix,courierdetails FROM exportformats
    Public exportid As Integer
    ''' <summary>
    ''' The export* fields from here on mirror one exportformats row and are overwritten together by
    ''' GetExportformat; with no matching row they keep their earlier values.
    ''' </summary>
    Public exportdescription As String
    Public exportfieldseparation As Integer
    Public exportdatetimeformat As String
    Public exportincludepostagetype As Integer
    Public exportpostagetext As String
    Public exportcouriertext As String
    Public exportdeliverytext As String
    Public exportlocaltext As String
    Public exportmatterprefix As String
    Public exportmattersuffix As String
    Public exportmattermaxlength As Integer
    Public exportamountincludedollarsign As Integer
    ''' <summary>
    ''' Start, order and end settings come in groups of four, one each for date time, postage type,
    ''' matter and amount. They sit at reader ordinals 12-15, 19-22 and 23-26.
    ''' </summary>
    Public exportstartdatetime As Integer
    Public exportstartpostagetype As Integer
    Public exportstartmatter As Integer
    Public exportstartamount As Integer
    Public exportmatterprepend As Integer
    Public exportamountprepend As Integer
    Public exportamountdecimalplaces As Integer
    Public exportamountmaxlength As Integer
    Public exportorderdatetime As Integer
    Public exportorderpostagetype As Integer
    Public exportordermatter As Integer
    Public exportorderamount As Integer
    Public exportenddatetime As Integer
    Public exportendpostagetype As Integer
    Public exportendmatter As Integer
    Public exportendamount As Integer
    ''' <summary>
    ''' These Dexco fields are filled by GetExportSettings, not by GetExportformat.
    ''' </summary>
    Public exportdexcolawyer As String
    Public exportdexcofullusername As String
    Public exportdexcouserid As String
    Public exportappendcouriertracking As Integer
    Public exportcouriertrackinglength As Integer
    Public exportlocalappendsuffix As Integer
    Public exportlocalsuffix As String
    Public exportlocalcourierdetails As Integer
    ''' <summary>
    ''' Copies the exportformats row with the given id into the export* fields, opening and
    ''' disposing its own connection for this one read.
    ''' </summary>
    Public Sub GetExportformat(IntTheSelectedFormatID As Integer)
        ' The WHERE clause is built by joining the integer id into the text, so only its digits
        ' reach the SQL; the ordinals read below must follow the column order of this SELECT.
        Dim sql As String = "select id,description ,fieldseparation ,datetimeformat ,includepostagetype ,postagetext ,couriertext ,deliverytext ,matterprefix ,mattersuffix ,mattermaxlength ,amountincludedollarsign ,startdatetime ,startpostagetype ,startmatter ,startamount ,matterprepend ,amountprepend ,amountdecimalplaces ,orderdatetime ,orderpostagetype ,ordermatter ,orderamount,enddatetime,endpostagetype,endmatter,endamount,amountmaxlength,appendcouriertracking,couriertrackinglength,localtext,appendsuffix,suffix,courierdetails from exportformats where id=" & IntTheSelectedFormatID & ""
        Dim connection As SQLiteConnection
        Dim command As SQLiteCommand
        Dim myreader As SQLiteDataReader
        connection = New SQLiteConnection(MasterConnectionString)
        command = New SQLiteCommand(sql)
        command.Connection = connection
        connection.Open()
        myreader = command.ExecuteReader()
        If myreader.Read Then
            exportid = myreader.GetInt32(0)
            exportdescription = myreader.GetString(1)
            exportfieldseparation = myreader.GetInt32(2)
            exportdatetimeformat = myreader.GetString(3)
            exportincludepostagetype = myreader.GetInt32(4)
            ' Joining with an empty string turns a NULL column into "" instead of throwing, which
            ' the GetString and GetInt32 calls would do on NULL.
            exportpostagetext = "" & myreader.GetValue(5)
            exportcouriertext = "" & myreader.GetValue(6)
            exportdeliverytext = "" & myreader.GetValue(7)
            exportmatterprefix = "" & myreader.GetValue(8)
            exportmattersuffix = "" & myreader.GetValue(9)
            exportmattermaxlength = myreader.GetInt32(10)
            exportamountincludedollarsign = myreader.GetInt32(11)
            exportstartdatetime = myreader.GetInt32(12)
            exportstartpostagetype = myreader.GetInt32(13)
            exportstartmatter = myreader.GetInt32(14)
            exportstartamount = myreader.GetInt32(15)
            exportmatterprepend = myreader.GetInt32(16)
            exportamountprepend = myreader.GetInt32(17)
            exportamountdecimalplaces = myreader.GetInt32(18)
            exportorderdatetime = myreader.GetInt32(19)
            exportorderpostagetype = myreader.GetInt32(20)
            exportordermatter = myreader.GetInt32(21)
            exportorderamount = myreader.GetInt32(22)
            exportenddatetime = myreader.GetInt32(23)
            exportendpostagetype = myreader.GetInt32(24)
            exportendmatter = myreader.GetInt32(25)
            exportendamount = myreader.GetInt32(26)
            exportamountmaxlength = myreader.GetInt32(27)
            exportappendcouriertracking = myreader.GetInt32(28)
            exportcouriertrackinglength = myreader.GetInt32(29)
            ' Unlike the texts at ordinals 5-9, localtext and suffix are read with GetString, so
            ' these columns need non-NULL values.
            exportlocaltext = myreader.GetString(30)
            exportlocalappendsuffix = myreader.GetInt32(31)
            exportlocalsuffix = myreader.GetString(32)
            exportlocalcourierdetails = myreader.GetInt32(33)
        End If
        myreader.Close()
        command.Dispose()
        connection.Dispose()
    End Sub
    ''' <summary>
    ''' Reads courierfeatureenabled from the first couriersettings row; an empty table leaves
    ''' intcourierfeatureenabled unchanged.
    ''' </summary>
    Public Sub GetCourierSettings()
        Dim sql As String = "select courierfeatureenabled from couriersettings"
        Dim connection As SQLiteConnection
        Dim command As SQLiteCommand
        Dim myreader As SQLiteDataReader
        connection = New SQLiteConnection(MasterConnectionString)
        command = New SQLiteCommand(sql)
        command.Connection = connection
        connection.Open()
        myreader = command.ExecuteReader()
        If myreader.Read Then
            intcourierfeatureenabled = myreader.GetInt32(0)
        End If
        myreader.Close()
        command.Dispose()
        connection.Dispose()
    End Sub
    ''' <summary>
    ''' Reads the single exportsettings row into the export path, file name, time stamp flag,
    ''' selected format id and Dexco fields.
    ''' </summary>
    Public Sub GetExportSettings()
        ' There is no WHERE clause: if the table has several rows, only the first one the reader
        ' returns is used.
        Dim sql As String = "select exportpath,exportfilename,filenametimestamp,selectedexportid,dexcolawyer,dexcofullusername,dexcouserid from exportsettings"
        Dim connection As SQLiteConnection
        Dim command As SQLiteCommand
        Dim myreader As SQLiteDataReader
        connection = New SQLiteConnection(MasterConnectionString)
        command = New SQLiteCommand(sql)
        command.Connection = connection
        connection.Open()
        myreader = command.ExecuteReader()
        If myreader.Read Then
            ' All seven columns use GetString or GetInt32, so each must be non-NULL in the stored
            ' row.
            exportpath = myreader.GetString(0)
            exportfilename = myreader.GetString(1)
            filenametimestamp = myreader.GetInt32(2)
            selectedexportid = myreader.GetInt32(3)
            exportdexcolawyer = myreader.GetString(4)
            exportdexcofullusername = myreader.GetString(5)
            exportdexcouserid = myreader.GetString(6)
        End If
        myreader.Close()
        command.Dispose()
        connection.Dispose()
    End Sub
    ''' <summary>
    ''' On a first start the database does not exist yet: opening the connection creates the file,
    ''' and the shipped schema makes its tables and their first rows.
    ''' </summary>
    Public Sub CreateDatabase()
        Dim connection As SQLiteConnection
        Dim command As SQLiteCommand
        connection = New SQLiteConnection(MasterConnectionString)
        ' The whole schema resource is passed as one command text and run by a single
        ' ExecuteNonQuery on the fresh connection.
        command = New SQLiteCommand(My.Resources.synergytrack)
        command.Connection = connection
        connection.Open()
        command.ExecuteNonQuery()
        command.Dispose()
        connection.Dispose()
    End Sub

    Public IntMainRow As Integer = 0

    ''' <summary>
    ''' Built once when the module is first used. For a startup folder of C:\App, App_Path gives
    ''' C:\App\ and the data source becomes C:\App\synergytrack.s3db.
    ''' </summary>
    Public MasterConnectionString As String = "Data Source=" & App_Path() & "synergytrack.s3db;"

    Function App_Path() As String
        ' The trailing separator ("\" on Windows) lets callers append a bare file name.
        Return Application.StartupPath & System.IO.Path.DirectorySeparatorChar
    End Function
End Module
