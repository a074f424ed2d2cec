''' <summary>The shared classes as the editor carries them: clsPutLog and clsGetDataSQLite.</summary>
Public Class SharedClassTests
    Private ReadOnly mLog As String = Path.Combine(TestDir, "clsPutLog.log")

    Public Sub New()
        ' Resets the database and deletes the log before each test, then uses reflection to point
        ' the shared g_strDBN field of modDelLog at the test database.
        FreshDb(TestDir)
        File.Delete(mLog)
        GetType(frmDelLog).Assembly.GetType("ZenvaVex.modDelLog").GetField("g_strDBN").SetValue(Nothing, TestDb)
    End Sub

    <Fact>
    Public Sub PutOverwritesAddAppendsAndStrLogReadsTheWhole()
        Dim log As New clsPutLog()
        log.gsub_putLog(mLog, "■ 一行目" & vbCrLf)
        log.gsub_putLog(mLog, "■ 上書き" & vbCrLf)
        ' The encoding is passed by name, and the file is read back as Shift-JIS to confirm the
        ' bytes match.
        log.gsub_addLog(mLog, "追記", "shift-jis")

        ' The second put replaced the first line, and the appended text gets no line break of its
        ' own.
        Assert.Equal("■ 上書き" & vbCrLf & "追記", log.gfnc_strLog(mLog))
        Assert.Equal("■ 上書き" & vbCrLf & "追記", File.ReadAllText(mLog, SJis))
    End Sub

    <Fact>
    Public Sub FailuresShowAMessageAndThrowNothing()
        Dim log As New clsPutLog()
        Dim answers As New Answers("OK", "OK")

        ' Reading a missing log gives an empty string and shows one message.
        Assert.Equal("", log.gfnc_strLog(mLog))
        log.gsub_addLog(mLog, "x", "no-such-encoding")

        ' Two messages in total, one per failure: the missing file and the unknown encoding.
        Assert.Equal(2, answers.Seen.Count)
        Assert.False(File.Exists(mLog))
    End Sub

    <Fact>
    Public Sub StatementsQueriesAndCounts()
        Dim sql As New clsGetDataSQLite()
        Dim ok As Boolean
        sql.gsub_repSQLite("INSERT INTO ACTIVEFLG VALUES ('other job')")

        Dim ds = sql.gfnc_odsGetData("SELECT PROGRAMNAME FROM ACTIVEFLG", ok)

        Assert.True(ok)
        Assert.Equal("other job", ds.Tables(0).Rows(0)(0))
        Assert.Equal(6L, sql.gfnc_lngDataCNT("SELECT * FROM UNIT"))
    End Sub

    <Fact>
    Public Sub AFailingStatementIsRolledBackAndAFailingQueryReported()
        Dim sql As New clsGetDataSQLite()
        Dim ok As Boolean = True
        Dim answers As New Answers("OK", "OK")

        ' The second statement fails, so the first insert must be rolled back with it.
        sql.gsub_repSQLite("INSERT INTO ACTIVEFLG VALUES ('other job'); INSERT INTO NOSUCH VALUES (1)")
        Dim ds = sql.gfnc_odsGetData("SELECT * FROM NOSUCH", ok)

        Assert.Empty(Rows(TestDb, "SELECT * FROM ACTIVEFLG"))
        Assert.False(ok)
        ' A failed query still returns a DataSet, just with no tables.
        Assert.Equal(0, ds.Tables.Count)
        Assert.Equal(2, answers.Seen.Count)
    End Sub
End Class
