''' <summary>
''' Shows the program's product name and version from the assembly info. Closing the window sets the
''' shared MyAbout reference back to Nothing, so the main screen's About menu builds a new window
''' next time.
''' </summary>
Public Class About

    Private Sub About_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If MyAbout IsNot Nothing Then MyAbout = Nothing
    End Sub

    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblproductname.Text = My.Application.Info.ProductName
        lblversion.Text = "Version " & My.Application.Info.Version.ToString
    End Sub

    Private Sub btnok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnok.Click
        Me.Close()
    End Sub
End Class
