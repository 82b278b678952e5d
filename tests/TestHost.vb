''' <summary>
''' Test helpers: a fresh database for each test, the plug-in opened through the host program's own
''' path, controls found by name, and MsgBox answered with its text read back.
''' </summary>
Public Class TestHost
    Implements IDisposable

    Public Const DataSourceName As String = "DRARALIO_SQLServer"
    Public Shared ReadOnly ConnectionString As String = "Host=127.0.0.1;Port=" & If(Environment.GetEnvironmentVariable("GARLAREN_PGPORT"), "54329") & ";Username=postgres;Database=garlaren"
    Public Container As Form
    Public PlugIn As LiftMain

    Public Sub New()
        Dim root As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until IO.Directory.Exists(IO.Path.Combine(root, "stubs"))
            root = IO.Path.GetDirectoryName(root.TrimEnd(IO.Path.DirectorySeparatorChar))
        Loop
        Exec("drop schema public cascade; create schema public;" &
             IO.File.ReadAllText(IO.Path.Combine(root, "stubs", "host.sql")) & IO.File.ReadAllText(IO.Path.Combine(root, "src", "aufzug.sql")))
        LROOESecurityProvider.Policy = New LROOESecurityPolicy
        LROOESecurityProvider.ProjectPolicies.Clear()
        LROOESecurityProvider.CurrentUser = New LROOEUser With {.Name = "Tester", .ID = 7}
    End Sub

    ''' <summary>Opens the plug-in as the host program does and shows it.</summary>
    Public Sub Open()
        Container = GarlaRenHost.Program.OpenPlugIn(DataSourceName, ConnectionString)
        Container.Show()
        Application.DoEvents()
        PlugIn = Container.Controls.OfType(Of LiftMain).First
    End Sub

    Public Function Find(Of T As Control)(ByVal name As String, Optional ByVal parent As Control = Nothing) As T
        Return CType(If(parent, Container).Controls.Find(name, True).First, T)
    End Function

    ''' <summary>Calls a private member of an object, as its event would.</summary>
    Public Shared Function Invoke(ByVal target As Object, ByVal name As String, ParamArray args As Object()) As Object
        Return target.GetType.GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(target, args)
    End Function

    ''' <summary>A click in the middle of an area of a control through its own mouse messages (move, button down, up).</summary>
    Public Shared Sub MouseClick(ByVal target As Control, ByVal area As Rectangle, ByVal button As MouseButtons)
        Dim down As Integer = If(button = MouseButtons.Right, &H204, &H201)
        Dim lParam As New IntPtr((area.Y + area.Height \ 2) << 16 Or (area.X + area.Width \ 2))
        Invoke(target, "WndProc", Message.Create(target.Handle, &H200, IntPtr.Zero, lParam))
        Invoke(target, "WndProc", Message.Create(target.Handle, down, New IntPtr(If(button = MouseButtons.Right, 2, 1)), lParam))
        Invoke(target, "WndProc", Message.Create(target.Handle, down + 1, IntPtr.Zero, lParam))
        Application.DoEvents()
    End Sub

    Public Shared Sub Exec(ByVal sql As String, ParamArray values As Object())
        Using con As New Npgsql.NpgsqlConnection(ConnectionString)
            con.Open()
            Using cmd As New Npgsql.NpgsqlCommand(sql, con)
                For i As Integer = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("p" & i, values(i))
                Next
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Public Shared Function Query(ByVal sql As String) As DataTable
        Dim dt As New DataTable
        Using adapter As New Npgsql.NpgsqlDataAdapter(sql, ConnectionString)
            adapter.Fill(dt)
        End Using
        Return dt
    End Function

    ''' <summary>A property with an object and a lift on it; returns the lift's auto id.</summary>
    Public Shared Function AddLift(ByVal liegId As String, ByVal eigentum As String, ByVal liftId As String, Optional ByVal objTyp As String = "Bürogebäude") As Integer
        Exec("insert into t_liegenschaft (lieg_id, wirtschaftskoerper, eigentum, strasse, hausnr, plz, ort) values (@p0, @p1, @p2, 'Hauptstraße', '1', '1010', 'Wien') on conflict do nothing", liegId, "WE " & liegId, eigentum)
        Exec("insert into t_objekt values (@p0, '001', @p1, 'Haupthaus') on conflict do nothing", liegId, objTyp)
        Exec("insert into t_aufzug (lieg_id, objekt_id, lift_id, fabriksnr, art) values (@p0, '001', @p1, 'F-' || @p1, 'Personenaufzug')", liegId, liftId)
        Return CInt(Query("select max(auto_id) from t_aufzug").Rows(0)(0))
    End Function

    ''' <summary>
    ''' Runs an action and answers each message box it shows with the next answer ("Yes", "No",
    ''' "Cancel", "OK"; OK when none is left); returns the texts of the boxes.
    ''' </summary>
    Public Shared Function MsgBoxes(ByVal action As Action, ParamArray answers As String()) As List(Of String)
        Dim texts As New List(Of String)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                       If f.GetType.Name = "MessageBoxForm" AndAlso f.Visible Then
                                           texts.Add(CStr(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                                           Dim answer As String = If(texts.Count <= answers.Length, answers(texts.Count - 1), "OK")
                                           f.Controls.OfType(Of Button).First(Function(b) b.Text = answer).PerformClick()
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
            Application.DoEvents()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>Lets the message loop run for a while (timers, delayed filters).</summary>
    Public Shared Sub Pump(ByVal milliseconds As Integer)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            f.Close()
            f.Dispose()
        Next
        Application.DoEvents()
    End Sub
End Class
