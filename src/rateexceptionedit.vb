' Edits one existing rate exception: the caller fills IntID, StrName and decRate before showing
' the form, Load copies the name and rate into the controls, and OK writes both back to the
' rateexceptions row whose id equals IntID. Every close path clears the shared frateexceptionedit
' reference.
Imports System.Data.SQLite
Public Class rateexceptionedit

    ''' <summary>
    ''' Selects the row to update; an id that matches no row makes the update change nothing,
    ''' without an error.
    ''' </summary>
    Public IntID As Integer
    Public StrName As String
    Public decRate As Decimal


    Private Sub btnok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnok.Click
        Dim strsql As String

        strsql = "update rateexceptions set matterid=@matterid,rate=@rate where id=@id"
        Dim cmd As New SQLiteCommand(strsql)
        cmd.Parameters.AddWithValue("@matterid", txtmatterid.Text)
        cmd.Parameters.AddWithValue("@rate", numrate.Value)
        cmd.Parameters.AddWithValue("@id", IntID)
        Dim cnn As New SQLiteConnection(MasterConnectionString)
        cmd.Connection = cnn
        cnn.Open()
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        cnn.Dispose()

        ' Unlike the add dialog, this closes without asking any list form to reload.
        Me.Close()

    End Sub

    Private Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub

    Private Sub rateexceptionedit_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Whether closed by OK, Cancel or the window's close box, the form resets
        ' frateexceptionedit.
        If frateexceptionedit Is Nothing = False Then
            frateexceptionedit = Nothing
        End If
    End Sub

    Private Sub rateexceptionedit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtmatterid.Text = StrName
        ' Assigning a NumericUpDown value outside its Minimum and Maximum throws, so decRate must
        ' lie in the control's range.
        numrate.Value = decRate
        txtmatterid.Select()
    End Sub
End Class
