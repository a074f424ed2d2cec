''' <summary>The batch delLogC.exe, run as users run it, in a scratch folder of its own.</summary>
Public Class BatchTests
    Implements IDisposable
    ''' <summary>
    ''' Each test gets its own folder holding delLogC.exe, the SQLite library and a fresh delLog.db,
    ''' so runs never share files or lock rows.
    ''' </summary>
    Private ReadOnly mDir As String = NewBatchDir()
    Private ReadOnly mDb As String = Path.Combine(mDir, "delLog.db")

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(mDir, True)
    End Sub

    ''' <summary>
    ''' Columns go in table order: the folder (placed under the scratch folder), interval, unit code
    ''' and file pattern.
    ''' </summary>
    Private Sub AddRow(folder As String, interval As String, unit As String, wild As String)
        Exec(mDb, "INSERT INTO DELLOG VALUES (@p0, @p1, @p2, @p3)", Path.Combine(mDir, folder), interval, unit, wild)
    End Sub

    <Fact>
    Public Sub DeletesOnlyMatchingFilesOlderThanTheInterval()
        ' Interval 3 with unit 2 (days) means the ten-day-old .log goes, the new .log is too
        ' recent, and the old .txt misses the pattern.
        Dim oldLog = OldFile(Path.Combine(mDir, "logs"), "old.log", Now.AddDays(-10))
        Dim newLog = OldFile(Path.Combine(mDir, "logs"), "new.log", Now)
        Dim oldTxt = OldFile(Path.Combine(mDir, "logs"), "old.txt", Now.AddDays(-10))
        AddRow("logs", "3", "2", "*.log")

        RunBatch(mDir)

        Assert.False(File.Exists(oldLog))
        Assert.True(File.Exists(newLog))
        Assert.True(File.Exists(oldTxt))
        ' With no lock row left and no error log, the batch took and released its lock without
        ' complaint.
        Assert.Empty(Rows(mDb, "SELECT * FROM ACTIVEFLG"))
        Assert.Equal("", ErrorLog(mDir))
    End Sub

    <Fact>
    Public Sub ItsOwnLockRowStopsTheRunAndStays()
        Dim oldLog = OldFile(Path.Combine(mDir, "logs"), "old.log", Now.AddDays(-10))
        AddRow("logs", "3", "2", "*.log")
        ' The batch's own lock name, already present, stands for a run that is still going.
        Exec(mDb, "INSERT INTO ACTIVEFLG VALUES (@p0)", "ログ削除処理")

        RunBatch(mDir)

        Assert.True(File.Exists(oldLog))
        ' The log holds exactly one entry: a ■ line with the time and = signs, the message after a
        ' space, then a blank line.
        Assert.Matches("^■ \d{4}/\d\d/\d\d \d\d:\d\d:\d\d =+\r\n 重複起動につき処理中断\r\n\r\n$", ErrorLog(mDir))
        Assert.Equal({"ログ削除処理"}, Rows(mDb, "SELECT * FROM ACTIVEFLG"))
    End Sub

    <Fact>
    Public Sub ErrorsAreLoggedAndTheLockIsReleased()
        ' Rows run by path: a fails while deleting, b still runs, c has a non-numeric interval and
        ' ends the loop, so d is skipped.
        AddRow("a", "99999", "5", "*.log")
        Dim b = OldFile(Path.Combine(mDir, "b"), "old.log", Now.AddDays(-10))
        AddRow("b", "3", "2", "*.log")
        AddRow("c", "x", "2", "*.log")
        Dim d = OldFile(Path.Combine(mDir, "d"), "old.log", Now.AddDays(-10))
        AddRow("d", "3", "2", "*.log")

        RunBatch(mDir)

        Assert.False(File.Exists(b))
        Assert.True(File.Exists(d))
        Dim log = ErrorLog(mDir)
        ' Splitting on ■ gives one piece more than there are entries, so two entries here means
        ' one for a and one for c.
        Assert.Equal(2, log.Split("■"c).Length - 1)
        Assert.Contains("""x""", log)
        Assert.Empty(Rows(mDb, "SELECT * FROM ACTIVEFLG"))
    End Sub

    <Fact>
    Public Sub UnitCodesCountFromMinutesToYearsWithWeeksAsSevenDays()
        Dim kept As New List(Of String), gone As New List(Of String)
        ' Each unit gets one file just past its cutoff and one just short of it. Unit 3 with
        ' interval 2 cuts at 14 days, and months and years are checked two hours either side.
        Dim cases = {New With {.Unit = "0", .Older = Now.AddMinutes(-11), .Newer = Now.AddMinutes(-9)},
                     New With {.Unit = "1", .Older = Now.AddHours(-2.1), .Newer = Now.AddHours(-1.9)},
                     New With {.Unit = "2", .Older = Now.AddDays(-2.1), .Newer = Now.AddDays(-1.9)},
                     New With {.Unit = "3", .Older = Now.AddDays(-14.1), .Newer = Now.AddDays(-13.9)},
                     New With {.Unit = "4", .Older = Now.AddMonths(-2).AddHours(-2), .Newer = Now.AddMonths(-2).AddHours(2)},
                     New With {.Unit = "5", .Older = Now.AddYears(-2).AddHours(-2), .Newer = Now.AddYears(-2).AddHours(2)}}
        For Each c In cases
            gone.Add(OldFile(Path.Combine(mDir, "u" & c.Unit), "older.log", c.Older))
            kept.Add(OldFile(Path.Combine(mDir, "u" & c.Unit), "newer.log", c.Newer))
            AddRow("u" & c.Unit, If(c.Unit = "0", "10", "2"), c.Unit, "*.log")
        Next

        RunBatch(mDir)

        Assert.All(gone, Sub(f) Assert.False(File.Exists(f), f))
        Assert.All(kept, Sub(f) Assert.True(File.Exists(f), f))
    End Sub

    <Fact>
    Public Sub CutoffCountsWholeSecondsAndReadOnlyFilesGoToo()
        AddRow("logs", "1", "0", "*.log")
        ' The batch must read the clock within the second that the files are stamped against.
        For attempt = 1 To 5
            ' Starting in the first 100 ms of a second leaves the batch the rest of that second.
            While Now.Millisecond > 100
                Threading.Thread.Sleep(10)
            End While
            Dim start = Now
            ' This drops the fraction of a second, so at.log sits exactly one whole minute before
            ' start.
            start = start.AddTicks(-(start.Ticks Mod TimeSpan.TicksPerSecond))
            Dim atCutoff = OldFile(Path.Combine(mDir, "logs"), "at.log", start.AddMinutes(-1))
            Dim before = OldFile(Path.Combine(mDir, "logs"), "before.log", start.AddMinutes(-1).AddSeconds(-1))
            Dim ro = OldFile(Path.Combine(mDir, "logs"), "ro.log", Now.AddDays(-1))
            File.SetAttributes(ro, FileAttributes.ReadOnly)

            RunBatch(mDir)

            ' Only a run that ended within that second counts. Then the file at the cutoff stays
            ' and the one a second older goes, so only files strictly older than the whole-second
            ' cutoff are deleted, read-only ones included.
            If Now < start.AddSeconds(1) Then
                Assert.True(File.Exists(atCutoff))
                Assert.False(File.Exists(before))
                Assert.False(File.Exists(ro))
                Return
            End If
            ' Otherwise the outcome belonged to a later second, so the test tries again, five
            ' times at most.
            File.Delete(atCutoff)
        Next
        Assert.Fail("delLogC.exe never ran within one second")
    End Sub

    <Fact>
    Public Sub AnyOtherLockStopsTheRunAndSoDoTwoRows()
        Dim oldLog = OldFile(Path.Combine(mDir, "logs"), "old.log", Now.AddDays(-10))
        AddRow("logs", "3", "2", "*.log")
        ' The editor's lock name (EditorTests' Name) gets a different message, and its row stays.
        Exec(mDb, "INSERT INTO ACTIVEFLG VALUES (@p0)", "ログ削除設定 Ver.1.0.0")

        RunBatch(mDir)

        Assert.True(File.Exists(oldLog))
        Assert.Contains(vbCrLf & " 他の作業中につき処理中断" & vbCrLf, ErrorLog(mDir))
        Assert.Equal({"ログ削除設定 Ver.1.0.0"}, Rows(mDb, "SELECT * FROM ACTIVEFLG"))

        ' With the batch's own name added too, the second entry still gives the other-work
        ' message.
        Exec(mDb, "INSERT INTO ACTIVEFLG VALUES (@p0)", "ログ削除処理")
        RunBatch(mDir)

        Assert.True(File.Exists(oldLog))
        Assert.Contains(vbCrLf & " 他の作業中につき処理中断" & vbCrLf, ErrorLog(mDir).Split("■"c)(2))
        Assert.Equal({"ログ削除設定 Ver.1.0.0", "ログ削除処理"}, Rows(mDb, "SELECT * FROM ACTIVEFLG"))
    End Sub

    <Fact>
    Public Sub ALockTableThatCannotBeReadIsLoggedAndStopsTheRun()
        Dim oldLog = OldFile(Path.Combine(mDir, "logs"), "old.log", Now.AddDays(-10))
        AddRow("logs", "3", "2", "*.log")
        ' Without the lock table, nothing is deleted and exactly one entry is logged.
        Exec(mDb, "DROP TABLE ACTIVEFLG")

        RunBatch(mDir)

        Assert.True(File.Exists(oldLog))
        Assert.Equal(1, ErrorLog(mDir).Split("■"c).Length - 1)
    End Sub
End Class
