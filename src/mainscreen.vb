Imports System.Data.SQLite

Public Class mainscreen

    ''' <summary>
    ''' A first start creates the database in the program's folder; every start loads the stored
    ''' export settings, the selected export format and the courier flag.
    ''' </summary>
    Private Sub mainscreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' CreateDatabase runs only when the database file is missing; an existing file is used as
        ' it is.
        If System.IO.File.Exists(App_Path() & "synergytrack.s3db") = False Then
            CreateDatabase()
        End If
        GetExportSettings()
        ' selectedexportid is passed only after GetExportSettings has run, so any value that call
        ' stores in it is the one used here.
        GetExportformat(selectedexportid)
        GetCourierSettings()
        ' The list loads last, after the database is sure to exist.
        LoadScanData()
    End Sub

    ''' <summary>
    ''' Lists every scan record, oldest first. The id is kept in Tag for Edit.
    ''' </summary>
    Private Sub LoadScanData()
        Dim lvitem As ListViewItem
        Me.lvscandata.Items.Clear()

        ' The column order fixes the subitem positions that btnedit_Click reads: 1 type, 2 matter,
        ' 3 amount, 4 courier, 5 tracking number, 6 user id, 7 unique identifier. The tests store
        ' scanneddt as "yyyy-MM-dd HH:mm:ss" text, so sorting on it gives time order.
        Dim strsql As String = "select id,scanneddt,type,matter,amount,couriername,couriertrackingnumber,userid,courieruniqueidentifier from scandata order by scanneddt"
        Dim oConn As New SQLiteConnection(MasterConnectionString)
        Dim sqlcmd As New SQLiteCommand(strsql, oConn)
        oConn.Open()

        Dim myreader As SQLiteDataReader = sqlcmd.ExecuteReader
        Do While myreader.Read
            lvitem = New ListViewItem
            lvitem.Tag = myreader.GetInt32(0)
            lvitem.Text = myreader.GetString(1)
            lvitem.SubItems.Add(myreader.GetString(2))
            lvitem.SubItems.Add(myreader.GetString(3))
            ' The amount shows with two decimals, so 12.5 is listed as "12.50".
            lvitem.SubItems.Add(myreader.GetDecimal(4).ToString("0.00"))
            lvitem.SubItems.Add(myreader.GetString(5))
            lvitem.SubItems.Add(myreader.GetString(6))
            lvitem.SubItems.Add(myreader.GetString(7))
            lvitem.SubItems.Add(myreader.GetString(8))
            Me.lvscandata.Items.Add(lvitem)
        Loop
        myreader.Close()
        oConn.Close()
    End Sub

    Private Sub btnadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnadd.Click
        ' A new window is made only when none is open; otherwise the open one is brought to the
        ' front.
        If faddeditscandata Is Nothing Then OpenScanData()
        faddeditscandata.Show()
        faddeditscandata.Activate()
    End Sub

    Private Sub btnedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnedit.Click
        If Me.lvscandata.SelectedItems.Count = 1 Then
            Dim lvitem As ListViewItem = Me.lvscandata.SelectedItems(0)
            If faddeditscandata Is Nothing Then OpenScanData()
            ' Set before Show, because Load reads them only when BolEdit is True.
            faddeditscandata.BolEdit = True
            faddeditscandata.IntID = lvitem.Tag
            ' The list text is parsed back into a Date, so "2026-03-04 14:05:00" returns as that
            ' same date and time.
            faddeditscandata.dtthedatetime = CDate(lvitem.Text)
            faddeditscandata.strthetype = lvitem.SubItems(1).Text
            faddeditscandata.strthematter = lvitem.SubItems(2).Text
            ' The amount is passed as its formatted list text, for example "12.50", not as a
            ' number.
            faddeditscandata.strtheamount = lvitem.SubItems(3).Text
            faddeditscandata.strthecourier = lvitem.SubItems(4).Text
            faddeditscandata.strthetrackingnumber = lvitem.SubItems(5).Text
            ' strthedetails gets subitem 7, the courieruniqueidentifier column. Subitem 6, the
            ' user id, is not passed.
            faddeditscandata.strthedetails = lvitem.SubItems(7).Text
            faddeditscandata.Show()
            faddeditscandata.Activate()
        End If
    End Sub

    Private Sub OpenScanData()
        faddeditscandata = New addeditscandata
        ' The handler is attached once for each new window, so each close of that window checks
        ' the flag once.
        AddHandler faddeditscandata.FormClosed, AddressOf addeditscandata_FormClosed
    End Sub

    ''' <summary>
    ''' The scan data window sets BolUpdateScreen once it has saved, so the list reloads then.
    ''' </summary>
    Private Sub addeditscandata_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        If BolUpdateScreen = True Then
            LoadScanData()
            ' The flag is reset after the reload, so a later close without a save does not reload
            ' the list again.
            BolUpdateScreen = False
        End If
    End Sub

    Private Sub mnusettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnusettings.Click
        ' Each menu window follows the same pattern. It is kept in a shared reference and created
        ' only when that reference is Nothing, which windows such as About and Rate_Exceptions set
        ' back when they close.
        If MySettings Is Nothing Then MySettings = New Settings
        MySettings.Show()
        MySettings.Activate()
    End Sub

    Private Sub mnucouriers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnucouriers.Click
        If fcouriers Is Nothing Then fcouriers = New Couriers
        fcouriers.Show()
        fcouriers.Activate()
    End Sub

    Private Sub mnucourieremailserver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnucourieremailserver.Click
        If fcourieremailserver Is Nothing Then fcourieremailserver = New courieremailserver
        fcourieremailserver.Show()
        fcourieremailserver.Activate()
    End Sub

    Private Sub mnuusers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuusers.Click
        If fusers Is Nothing Then fusers = New users
        fusers.Show()
        fusers.Activate()
    End Sub

    Private Sub mnurateexceptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnurateexceptions.Click
        ' Rate_Exceptions clears frateexceptions when it closes, so after a close this creates a
        ' new window.
        If frateexceptions Is Nothing Then frateexceptions = New Rate_Exceptions
        frateexceptions.Show()
        frateexceptions.Activate()
    End Sub

    Private Sub mnuregisterdevice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuregisterdevice.Click
        If fregisterdevice Is Nothing Then fregisterdevice = New RegisterDevice
        fregisterdevice.Show()
        fregisterdevice.Activate()
    End Sub

    Private Sub mnuabout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuabout.Click
        If MyAbout Is Nothing Then MyAbout = New About
        MyAbout.Show()
        MyAbout.Activate()
    End Sub
End Class
