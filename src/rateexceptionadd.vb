' Adds a rate exception: the OK handler inserts a row into rateexceptions that pairs the typed
' matter id with the rate from the numeric control, using a fresh connection built from
' MasterConnectionString. After the insert it asks the owning Rate_Exceptions form, if one was
' given, to reload its list, then closes. Every close path clears the shared frateexceptionadd
' reference.
Imports System.Data.SQLite
Public Class rateexceptionadd

    Private Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub

    Private Sub rateexceptionadd_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Whether closed by OK, Cancel or the window's close box, the form resets
        ' frateexceptionadd.
        If frateexceptionadd Is Nothing = False Then
            frateexceptionadd = Nothing
        End If
    End Sub


    ''' <summary>
    ''' The caller sets this before showing the dialog; if it stays Nothing the row is still
    ''' inserted but no list is reloaded.
    ''' </summary>
    Public frateexceptions As Rate_Exceptions

    Private Sub btnok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnok.Click

        Dim strsql As String

        strsql = "insert into rateexceptions(matterid,rate) values(@matterid,@rate)"
        Dim cmd As New SQLiteCommand(strsql)
        cmd.Parameters.AddWithValue("@matterid", txtMatterNumber.Text)
        cmd.Parameters.AddWithValue("@rate", numRate.Value)
        Dim cnn As New SQLiteConnection(MasterConnectionString)
        cmd.Connection = cnn
        ' An exception from Open or ExecuteNonQuery leaves the handler before the reload and
        ' Close, so the dialog stays open.
        cnn.Open()
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        cnn.Dispose()


        'reload the rateexceptions, if possible
        If Not frateexceptions Is Nothing Then
            ' Runs only after the insert has completed, so the reloaded list includes the new row.
            frateexceptions.LoadRateExceptions()
        End If

        Me.Close()

    End Sub

    Private Sub rateexceptionadd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'select the first textbox
        txtMatterNumber.Select()
    End Sub

    
End Class
