''' <summary>
''' Tests start-up of the main window, saving of edited rows to the SQLite database through
''' `S_mdbup`, and a launch of the program as a separate process from a folder without its database
''' file. UI work runs inside `Harness.Ui`, while `Db` and `Scalar` open their own connections from
''' the settings string to check what actually reached the database. Each test that writes rows
''' deletes them and saves again, so the shared database ends as it began.
''' </summary>
Public Class StartTests
    ''' <summary>
    ''' Returns an already opened connection; the caller owns it and disposes it with `Using`.
    ''' </summary>
    Private Shared Function Db() As SqliteConnection
        Dim c As New SqliteConnection(Global.renvetia.My.MySettings.Default.knumsConnectionString)
        c.Open()
        Return c
    End Function

    Private Shared Function Scalar(ByVal sql As String, ByVal period As String) As Object
        Using c = Db(), cmd As New SqliteCommand(sql, c)
            cmd.Parameters.AddWithValue("@p", period)
            Return cmd.ExecuteScalar()
        End Using
    End Function

    <Fact>
    Public Sub MainWindowOpensOnTheEditionsLotteryTable()
        Harness.Ui(Sub()
                       Dim m = Harness.Main()
                       Assert.Equal(New Object() {"时时乐"}, m.Cmb_lot.Items.Cast(Of Object)().ToArray())
                       ' The code for the only lottery is 2, the same index the test then uses
                       ' into `F_dbTb()`.
                       Assert.Equal(2, KFUN.F_reDataCode(m.Cmb_lot.Text))
                       Dim table As DataTable = Harness.Forms.Fm_start.F_dbTb()(2)
                       ' `Assert.Same` checks that the table is the dataset's own instance, not a
                       ' copy with equal contents.
                       Assert.Same(Harness.Forms.Fm_start.KnumsDataSet.calrofen, table)
                       ' S_addqnums adds yesterday's, today's and tomorrow's periods, which Dgw_d shows.
                       Dim today As String = Format(Now, "yyMMdd") & "01"
                       ' Today's first period is the current two-digit year, month and day
                       ' followed by "01"; exactly one such row must exist.
                       Assert.Equal(1, table.Select("s0 = '" & today & "'").Length)
                       Assert.Contains(today, m.Cmb_q.Items.Cast(Of Object)().Select(Function(o) o.ToString()))
                   End Sub)
    End Sub

    <Fact>
    Public Sub FillReadsDrawsTypedIntoTheDatabase()
        ' INSERT OR REPLACE keeps the setup from failing if an earlier run left this period
        ' behind; it goes through a separate connection, so the refill must read it from disk.
        Using c = Db(), cmd As New SqliteCommand("INSERT OR REPLACE INTO kcq (s0, s1) VALUES ('990101001', '12345')", c)
            cmd.ExecuteNonQuery()
        End Using
        Harness.Ui(Sub()
                       Harness.Main()
                       Dim st = Harness.Forms.Fm_start
                       st.S_mdbup()
                       ' `SetFill` is private, so it is reached by reflection with the NonPublic
                       ' and Instance flags.
                       GetType(Fm_start).GetMethod("SetFill", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(st, Nothing)
                       Dim rows = st.KnumsDataSet.kcq.Select("s0 = '990101001'")
                       Assert.Equal("12345", rows.Single()("s1"))
                       ' Delete only marks the row; the following `S_mdbup` writes the deletion,
                       ' which the query after the UI block checks.
                       rows.Single().Delete()
                       st.S_mdbup()
                   End Sub)
        Assert.Null(Scalar("SELECT s1 FROM kcq WHERE s0 = @p", "990101001"))
    End Sub

    <Fact>
    Public Sub UpdateAllWritesInsertedChangedAndDeletedRows()
        Harness.Ui(Sub()
                       Harness.Main()
                       Dim t = Harness.Forms.Fm_start.KnumsDataSet.ktj
                       ' Both rows are saved first so they become unchanged rows; deleting a row
                       ' still in the Added state would drop it locally without any DELETE
                       ' reaching the database.
                       t.Rows.Add("990101001", "111")
                       t.Rows.Add("990101002", "222")
                       Harness.Forms.Fm_start.S_mdbup()
                       t.Select("s0 = '990101001'").Single()("s1") = "333"
                       t.Select("s0 = '990101002'").Single().Delete()
                       Harness.Forms.Fm_start.S_mdbup()
                   End Sub)
        Assert.Equal("333", Scalar("SELECT s1 FROM ktj WHERE s0 = @p", "990101001"))
        Assert.Null(Scalar("SELECT s1 FROM ktj WHERE s0 = @p", "990101002"))
        ' Removes the one row still stored, leaving the table as it was.
        Harness.Ui(Sub()
                       Harness.Forms.Fm_start.KnumsDataSet.ktj.Select("s0 = '990101001'").Single().Delete()
                       Harness.Forms.Fm_start.S_mdbup()
                   End Sub)
    End Sub

    ''' <summary>Runs xdotool against the test display and returns what it prints.</summary>
    Private Shared Function XDo(ByVal args As String) As String
        ' Standard output is read to the end before `WaitForExit`, so a full output pipe cannot
        ' stall the child.
        Using p = Process.Start(New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
            Dim out = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return out
        End Using
    End Function

    <Fact>
    Public Sub StartWithoutTheDatabaseSaysSoAndCreatesNone()
        ' The program as a user starts it, from a folder holding all but knums.mdb.
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "nomdb_" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        ' Copies every file beside the test assembly except `knums.mdb` into a fresh GUID-named
        ' folder.
        For Each f In IO.Directory.GetFiles(IO.Path.GetDirectoryName(GetType(Fm_start).Assembly.Location))
            If IO.Path.GetFileName(f) <> "knums.mdb" Then IO.File.Copy(f, IO.Path.Combine(dir, IO.Path.GetFileName(f)))
        Next
        Dim psi As New ProcessStartInfo("mono", "renvetia.exe") With {.WorkingDirectory = dir, .UseShellExecute = False}
        ' Temporary files the program writes land in `dir` and are removed with it.
        psi.EnvironmentVariables("TMPDIR") = dir
        Using p = Process.Start(psi)
            Try
                Dim box As String = ""
                ' Polls up to 300 times at 100 ms, about 30 seconds plus xdotool time, stopping
                ' early if the program exits.
                For i = 1 To 300
                    ' The search pattern matches window names ending in three literal dots;
                    ' xdotool prints one window id per line, and the exact caption picks the
                    ' message box.
                    box = XDo("search --name ""\.\.\.$""").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).FirstOrDefault(Function(w) XDo("getwindowname " & w).Trim() = "抱歉...")
                    If box IsNot Nothing OrElse p.HasExited Then Exit For
                    Thread.Sleep(100)
                Next
                Assert.NotNull(box)
                ' Pressing Return closes the box, after which the program must exit by itself
                ' within 20 seconds.
                XDo("key --window " & box & " Return")
                Assert.True(p.WaitForExit(20000))
                Assert.False(IO.File.Exists(IO.Path.Combine(dir, "knums.mdb")))
            Finally
                ' Runs even when an assertion fails, so no process or folder is left behind.
                If Not p.HasExited Then p.Kill()
                IO.Directory.Delete(dir, True)
            End Try
        End Using
    End Sub
End Class
