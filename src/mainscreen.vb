Public Class mainscreen

    ''' <summary>
    ''' A first start creates the database in the program's folder; every start loads the stored
    ''' export settings, the selected export format and the courier flag.
    ''' </summary>
    Private Sub mainscreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If System.IO.File.Exists(App_Path() & "synergytrack.s3db") = False Then
            CreateDatabase()
        End If
        GetExportSettings()
        GetExportformat(selectedexportid)
        GetCourierSettings()
    End Sub

    Private Sub mnusettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnusettings.Click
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
