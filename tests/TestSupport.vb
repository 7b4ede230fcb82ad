Imports System.IO
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the stub web services (stubs/WebServices) for the tests that use them, and runs from the
''' output folder, where the "Local Database" setting finds the database file.
''' </summary>
Public Class StubServices
    Implements IDisposable

    Private ReadOnly m_Process As Process

    Public Sub New()
        Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        ' Under Mono, My.Settings reads the config of the entry assembly, which a test run has
        ' none of. Running this assembly's empty Main makes it the entry, so the program's own
        ' App.config, this assembly's config, is read.
        AppDomain.CurrentDomain.ExecuteAssembly(GetType(StubServices).Assembly.Location)
        Dim configuration As String = New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory).Parent.Name
        Dim stub As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/WebServices/bin", configuration, "net48/WebServices.exe"))
        m_Process = Process.Start(New ProcessStartInfo("mono", """" + stub + """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' The stub prints a line once it listens.
        m_Process.StandardOutput.ReadLine()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_Process.Kill()
    End Sub

End Class

<CollectionDefinition("stub services")>
Public Class StubServicesCollection
    Implements ICollectionFixture(Of StubServices)
End Class

Public Module TestSupport

    Public Sub Main()
    End Sub

    ''' <summary>
    ''' A control of a form, found by its name.
    ''' </summary>
    Public Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return form.Controls.Find(name, True)(0)
    End Function

    ''' <summary>
    ''' Runs an action on this thread while closing every message box it shows, and returns their
    ''' texts, so no test hangs on one.
    ''' </summary>
    Public Function MessagesShownBy(ByVal action As Action) As List(Of String)
        Dim shown As New List(Of String)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each form As Form In Application.OpenForms
                                       If form.GetType().Name = "MessageBoxForm" Then
                                           shown.Add(form.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form))
                                           form.Close()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return shown
    End Function

    ''' <summary>
    ''' The rows of a query on the local database, a line each, with the columns joined by "|".
    ''' </summary>
    Public Function Query(ByVal sql As String) As String
        Using connection As New SqliteConnection("Data Source=" + Configuration.ConfigurationManager.AppSettings("Local Database"))
            connection.Open()
            Dim rows As New List(Of String)
            Using reader As SqliteDataReader = New SqliteCommand(sql, connection).ExecuteReader()
                While reader.Read()
                    Dim values(reader.FieldCount - 1) As Object
                    reader.GetValues(values)
                    rows.Add(String.Join("|", values))
                End While
            End Using
            Return String.Join(Environment.NewLine, rows)
        End Using
    End Function

    ''' <summary>
    ''' The row counts of tblName and tblAttribute, joined by a space.
    ''' </summary>
    Public Function RowCounts() As String
        Return Query("select count(*) from tblName") + " " + Query("select count(*) from tblAttribute")
    End Function

End Module
