Imports System.Data.SQLite

Public Class Rate_Exceptions

    Private Sub Rate_Exceptions_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' A closed form is disposed and cannot be shown again, so clearing the shared reference
        ' makes the next menu click build a new window.
        If frateexceptions IsNot Nothing Then frateexceptions = Nothing
    End Sub

    Private Sub Rate_Exceptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadRateExceptions()
    End Sub

    ''' <summary>
    ''' Lists every rate exception by matter. The id is kept in Tag for Edit.
    ''' </summary>
    Public Sub LoadRateExceptions()
        Dim lvitem As ListViewItem
        ' Clearing the list first makes every call a full reload, so calling it again after an add
        ' or an edit does not duplicate rows.
        Me.lvrateexceptions.Items.Clear()

        Dim strsql As String = "select id,matterid,rate from rateexceptions order by matterid"
        Dim oConn As New SQLiteConnection(MasterConnectionString)
        Dim sqlcmd As New SQLiteCommand(strsql, oConn)
        oConn.Open()

        Dim myreader As SQLiteDataReader = sqlcmd.ExecuteReader
        Do While myreader.Read
            lvitem = New ListViewItem
            ' Tag holds the row id, Text the matter id and the one subitem the rate. btnedit_Click
            ' reads all three back by these same positions.
            lvitem.Tag = myreader.GetInt32(0)
            lvitem.Text = myreader.GetString(1)
            ' The rate shows with two decimals, so 12.5 is listed as "12.50".
            lvitem.SubItems.Add(myreader.GetDecimal(2).ToString("0.00"))
            Me.lvrateexceptions.Items.Add(lvitem)
        Loop
        myreader.Close()
        oConn.Close()
    End Sub

    Private Sub btnadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnadd.Click
        ' The add window is reused while it is still open; a new one is made only when the shared
        ' reference is Nothing.
        If frateexceptionadd Is Nothing Then
            frateexceptionadd = New rateexceptionadd
        End If
        ' The add window reloads this list after its insert.
        frateexceptionadd.frateexceptions = Me
        frateexceptionadd.Show()
        frateexceptionadd.Activate()
    End Sub

    Private Sub btnedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnedit.Click
        ' Edit acts only when exactly one row is selected; selecting none or several rows does
        ' nothing.
        If Me.lvrateexceptions.SelectedItems.Count = 1 Then
            If frateexceptionedit Is Nothing Then
                frateexceptionedit = New rateexceptionedit
                ' The handler is attached only when a new edit window is created, so each edit
                ' window triggers one reload when it closes.
                AddHandler frateexceptionedit.FormClosed, AddressOf rateexceptionedit_FormClosed
            End If
            frateexceptionedit.IntID = Me.lvrateexceptions.SelectedItems(0).Tag
            frateexceptionedit.StrName = Me.lvrateexceptions.SelectedItems(0).Text
            ' The rate is parsed back from the two-decimal list text, so a stored 7.256 reaches
            ' the edit window as 7.26.
            frateexceptionedit.decRate = CDec(Me.lvrateexceptions.SelectedItems(0).SubItems(1).Text)
            frateexceptionedit.Show()
            frateexceptionedit.Activate()
        End If
    End Sub

    Private Sub rateexceptionedit_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        ' This reloads on every close of the edit window, whether or not it saved.
        LoadRateExceptions()
    End Sub

    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub
End Class
