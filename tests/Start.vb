Imports System.Data.SQLite
Imports System.IO
Imports System.Collections.Generic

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

    ''' <summary>Rebuilds a table without its NOT NULL rules, as a database from elsewhere may hold it.</summary>
    Protected Shared Sub AllowNulls(ByVal table As String)
        Scalar("create table nullable as select * from " & table)
        Scalar("drop table " & table)
        Scalar("alter table nullable rename to " & table)
    End Sub

    ''' <summary>Lets the program's events run, as a user's pause would, until the condition holds.</summary>
    Protected Shared Sub WaitUntil(ByVal condition As Func(Of Boolean))
        Dim deadline As Date = Now.AddSeconds(10)
        Do Until condition() OrElse Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>Titles of the modal windows (message boxes, folder dialogs) that CloseDialogs closed.</summary>
    Protected ReadOnly DialogsClosed As New List(Of String)
    Private dialogTimer As Timer

    ''' <summary>From now on, answers each modal window the program opens by closing it with the answer given.</summary>
    Protected Sub CloseDialogs(Optional ByVal answer As DialogResult = DialogResult.Cancel)
        If dialogTimer IsNot Nothing Then dialogTimer.Dispose()
        dialogTimer = New Timer With {.Interval = 100}
        AddHandler dialogTimer.Tick, Sub()
                                         For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
                                             DialogsClosed.Add(f.Text)
                                             f.DialogResult = answer
                                         Next
                                     End Sub
        dialogTimer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If dialogTimer IsNot Nothing Then dialogTimer.Dispose()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
        Application.DoEvents()
    End Sub
End Class
