Imports Mono.Data.Sqlite

' Starts the site through start.sh (nginx in front of Mono's FastCGI server) once for the tests,
' and gives them its database and signed-in browser sessions.
Public Class Host
    Implements IDisposable

    Public Const Site As String = "http://127.0.0.1:8080"
    Public ReadOnly Root As String
    Private ReadOnly server As Process

    Public Sub New()
        Root = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(Root, "start.sh"))
            Root = Path.GetDirectoryName(Root.TrimEnd("/"c))
        Loop
        server = Process.Start(New ProcessStartInfo("bash", Path.Combine(Root, "start.sh")) With {.UseShellExecute = False})
        Dim deadline As Date = Date.Now.AddMinutes(3)
        Using client As New HttpClient
            Do
                Try
                    If client.GetAsync(Site & "/SignIn.axd").Result.IsSuccessStatusCode Then Exit Do
                Catch ex As AggregateException
                End Try
                If server.HasExited OrElse Date.Now > deadline Then Throw New Exception("the site did not start")
                Threading.Thread.Sleep(500)
            Loop
        End Using
    End Sub

    Public ReadOnly Property LogFile As String
        Get
            Return Path.Combine(Root, "src/App_Data/HouseKeeping.log")
        End Get
    End Property

    ' Runs SQL against the site's database, with the values bound in order as @p0, @p1, ...
    Public Sub Exec(ByVal sql As String, ByVal ParamArray values() As Object)
        Using con As New SqliteConnection("Data Source=" & Path.Combine(Root, "src/App_Data/HouseKeeping.db"))
            con.Open()
            Using cmd As New SqliteCommand(sql, con)
                For i As Integer = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, values(i))
                Next
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ' Empties every table and writes one hospital.
    Public Sub Reset()
        For Each table As String In {"Menu", "UserMenuRight", "RadiologyParameter", "Outlet", "NursingStation", "Bed", "Building", "Floor", "HKLocation", "Hospital", "BillHistorySetting"}
            Exec("DELETE FROM " & table)
        Next
        Exec("INSERT INTO Hospital VALUES (@p0, @p1, @p2, @p3, @p4, @p5)", "City Hospital", " 1 Main St ", "", "Springfield", "", 30)
    End Sub

    Public Function NewClient() As HttpClient
        Return New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False, .CookieContainer = New CookieContainer}) With {.BaseAddress = New Uri(Site)}
    End Function

    ' Signs in through the stand-in as user U1 of hospital H1, then returns the start page.
    Public Function HomePage(Optional ByVal outlet As String = "OUT1") As String
        Using client As HttpClient = NewClient()
            client.GetAsync("/SignIn.axd?HoCode=H1&UserCode=U1&UserName=jsmith&UserRealName=john%20smith&Designation=head%20nurse&OutletCode=" & outlet).Result.Dispose()
            Return client.GetStringAsync("/HK/Default.aspx").Result
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Process.Start("kill", "-TERM " & server.Id).WaitForExit()
        server.WaitForExit(10000)
    End Sub
End Class
