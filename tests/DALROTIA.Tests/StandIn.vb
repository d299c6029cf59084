''' <summary>
''' Starts the SQL Server stand-in (stubs/SqlServer) with a new database, on the port that the
''' program's settings name, for the tests of the "Database" collection.
''' </summary>
Public Class StandIn
    Implements IDisposable

    Public Shared ReadOnly ConnectionString As String = CType(Configuration.ConfigurationManager.GetSection("applicationSettings/DALROTIA.My.MySettings"),
        Configuration.ClientSettingsSection).Settings.Get("ConnectionString").Value.ValueXml.InnerText

    Private ReadOnly _server As Process

    Public Sub New()
        ' Under Mono, My.Settings reads the config of the program that was started, and a test host
        ' has none: the program's settings get the value its App.config (this test's config) holds.
        Global.DALROTIA.My.MySettings.Default("ConnectionString") = ConnectionString
        Dim root As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "..")
        Dim server As String = Path.Combine(root, "stubs", "SqlServer", "bin", "Debug", "net10.0", "SqlServer.dll")
        Dim port As Integer = CInt(New SqlConnectionStringBuilder(ConnectionString).DataSource.Split(","c)(1))
        Dim database As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".db")
        _server = Process.Start(New ProcessStartInfo("dotnet", String.Format("""{0}"" {1} ""{2}""", server, port, database)) With {.UseShellExecute = False})
        For attempt As Integer = 1 To 100
            Try
                Using probe As New Net.Sockets.TcpClient("127.0.0.1", port)
                    Return
                End Using
            Catch ex As Net.Sockets.SocketException
                Thread.Sleep(100)
            End Try
        Next
        Throw New TimeoutException("The SQL Server stand-in did not start.")
    End Sub

    ''' <summary>What the database holds now, read through the program's own table adapter.</summary>
    Public Shared Function Saved() As DataSet1.TablaTestDataTable
        Dim table As New DataSet1.TablaTestDataTable()
        Call New TablaTestTableAdapter().Fill(table)
        Return table
    End Function

    ''' <summary>Saves a new row through the program's own table adapters and returns its id.</summary>
    Public Shared Function Seed(testField As String, testColumn As Decimal) As Integer
        Dim data As New DataSet1()
        Dim row As DataSet1.TablaTestRow = data.TablaTest.AddTablaTestRow(testField, testColumn)
        Call New TableAdapterManager With {.TablaTestTableAdapter = New TablaTestTableAdapter()}.UpdateAll(data)
        Return row.id
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        _server.Kill()
    End Sub
End Class

<CollectionDefinition("Database")>
Public Class DatabaseCollection
    Implements ICollectionFixture(Of StandIn)
End Class
