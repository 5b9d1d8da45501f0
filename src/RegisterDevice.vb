' Lets the user pick a folder and then exchange plain text files with it: retrieving reads the
' unit id from unitid.dat and deletes that file, while sending writes the typed key code to
' key.dat. Both file buttons do nothing unless the folder path box holds an existing directory, so
' browsing normally comes first.
Imports System.IO

Public Class RegisterDevice

    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    Private Sub RegisterDevice_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Clears fregisterdevice once this form has closed.
        If fregisterdevice IsNot Nothing Then
            fregisterdevice = Nothing
        End If
    End Sub

    Private Sub RegisterDevice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnretrieveunitid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnretrieveunitid.Click
        'read unit file and return the unitid
        If Me.txtfolderpath.Text <> "" Then
            If Directory.Exists(Me.txtfolderpath.Text) = True Then
                If File.Exists(Me.txtfolderpath.Text & "\unitid.dat") = True Then
                    Dim objReader As New StreamReader(Me.txtfolderpath.Text & "\unitid.dat")
                    ' Each line read overwrites the textbox, so only the file's last line stays.
                    ' An empty file leaves the box unchanged.
                    Do While objReader.Peek() >= 0
                        Me.txtunitid.Text = objReader.ReadLine()
                    Loop
                    objReader.Close()
                    ' The delete happens only after the reader is closed. Any delete error is
                    ' ignored, so the unit id already read stays shown.
                    Try
                        File.Delete(Me.txtfolderpath.Text & "\unitid.dat")
                    Catch ex As Exception

                    End Try
                End If
            End If
        End If
    End Sub

    Private Sub btnbrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnbrowse.Click
        Dim result As DialogResult
        ' The folder browser opens at My Documents.
        FolderBrowserDialog1.RootFolder = System.Environment.SpecialFolder.MyDocuments
        result = FolderBrowserDialog1.ShowDialog
        If result = Windows.Forms.DialogResult.OK Then
            Me.txtfolderpath.Text = Me.FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub btnsendkeycodetodevice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsendkeycodetodevice.Click
        If Me.txtfolderpath.Text <> "" Then
            If Directory.Exists(Me.txtfolderpath.Text) = True Then
                Dim filekeypath As String = Me.txtfolderpath.Text & "\key.dat"
                ' This StreamWriter constructor replaces any existing key.dat instead of appending
                ' to it.
                Dim objWriter As New System.IO.StreamWriter(filekeypath)
                objWriter.WriteLine(Me.txtkeycode.Text)
                objWriter.Close()
            End If
        End If
    End Sub
End Class
