Imports System.Data.SQLite
Imports System.IO

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts TelvaDex's main window as My.Application does, in the program's own folder, and reads
''' or writes its database for the tests.
''' </summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    Protected Shared ReadOnly DatabaseFile As String = App_Path() & "synergytrack.s3db"

    ''' <summary>A first start has no database yet; a later start keeps the one there.</summary>
    Protected Function StartProgram(Optional ByVal firstStart As Boolean = True) As mainscreen
        If firstStart Then File.Delete(DatabaseFile)
        Dim main As New mainscreen
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    Protected Shared Function Scalar(ByVal sql As String, ParamArray values() As Object) As Object
        Using con As New SQLiteConnection(MasterConnectionString), cmd As New SQLiteCommand(sql, con)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            con.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
        Application.DoEvents()
    End Sub
End Class
