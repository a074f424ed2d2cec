Imports System.Drawing

''' <summary>The settings editor, in-process through frmDelLog's own controls and menu items.</summary>
Public Class EditorTests
    ''' <summary>
    ''' This is the editor's window title and also the lock row it writes into ACTIVEFLG while it is
    ''' open.
    ''' </summary>
    Private Const Name As String = "ログ削除設定 Ver.1.0.0"
    ''' <summary>
    ''' DELLOG rows are path, interval, unit code and pattern. Codes 2, 3 and 0 show as 日, 週 and 分.
    ''' </summary>
    Private ReadOnly A As String() = {"/a", "5", "2", "*.log"}
    Private ReadOnly B As String() = {"/b", "2", "3", "*.txt"}
    Private ReadOnly C As String() = {"/c", "1", "0", "*.tmp"}

    ''' <summary>
    ''' Each test starts in the test folder, on a fresh database and with no error log there.
    ''' </summary>
    Public Sub New()
        Environment.CurrentDirectory = TestDir
        FreshDb(TestDir)
    End Sub

    ''' <summary>Starts the editor on these DELLOG rows (path, interval, unit code, pattern).</summary>
    Private Function Open(ParamArray entries()() As String) As frmDelLog
        ' Rows go in before the form exists, since loading it reads DELLOG; DoEvents then lets the
        ' load finish.
        For Each e In entries
            Exec(TestDb, "INSERT INTO DELLOG VALUES (@p0, @p1, @p2, @p3)", e)
        Next
        Dim f As New frmDelLog()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' Fills the add controls at the bottom, the folder through its "..." button, then 追加; answers
    ''' the folder dialog, then any more dialogs with the buttons given.
    ''' </summary>
    Private Function AddEntry(f As Form, folder As String, period As String, unit As Integer, wild As String, ParamArray more() As String) As Answers
        ' The dialog path is set and the Answers timer started before the click, because
        ' ShowDialog blocks until the timer presses OK.
        PresetFolder(f, folder)
        Dim answers As New Answers({"OK"}.Concat(more).ToArray())
        CType(Ctl(f, "cmdAddFolderBrowser"), Button).PerformClick()
        Ctl(f, "txtAddValue").Text = period
        CType(Ctl(f, "ddlAddUnit"), ComboBox).SelectedIndex = unit
        Ctl(f, "txtAddWild").Text = wild
        Menu(f, "追加AToolStripMenuItem")
        Return answers
    End Function

    Private Function Saved() As List(Of String)
        Return Rows(TestDb, "SELECT * FROM DELLOG ORDER BY PATH")
    End Function

    <Fact>
    Public Sub StartListsTheEntriesByPathAndTakesTheLock()
        ' B goes in first yet shows second, so the list is sorted by path. Row 0 is selected
        ' (light yellow), and the row editor sits one pixel above its labels.
        Using f = Open(B, A)
            Assert.Equal(Name, f.Text)
            Assert.Equal("5|日|*.log|/a", Row(f, 0))
            Assert.Equal("2|週|*.txt|/b", Row(f, 1))
            Assert.Equal(Color.LightYellow, Ctl(f, "lblPath00").BackColor)
            Assert.Equal(Ctl(f, "lblPath00").Top - 1, Ctl(f, "txtValue").Top)
            Assert.Equal({Name}, Rows(TestDb, "SELECT * FROM ACTIVEFLG"))
        End Using
    End Sub

    <Fact>
    Public Sub AnyLockRowLeavesTheListEmptyLogsItsMessageAndStays()
        ' Each case is the lock rows followed by the expected message, split on "|". The editor's
        ' own name alone gives the duplicate message; the batch's name, alone or with the
        ' editor's, gives the other-work message.
        For Each held In {Name & "| 重複起動につき処理中断", "ログ削除処理| 他の作業中につき処理中断", "ログ削除処理|" & Name & "| 他の作業中につき処理中断"}
            Dim rowsHeld = held.Split("|"c).Reverse().Skip(1).Reverse()
            FreshDb(TestDir)
            For Each r In rowsHeld
                Exec(TestDb, "INSERT INTO ACTIVEFLG VALUES (@p0)", r)
            Next
            Using f = Open(A)
                ' A held lock loads no rows, so all four labels of row 0 are empty.
                Assert.Equal("|||", Row(f, 0))
            End Using
            Assert.Matches("^■ .* =+\r\n" & held.Split("|"c).Last() & "\r\n\r\n$", ErrorLog(TestDir))
            ' The editor leaves existing lock rows exactly as they were.
            Assert.Equal(rowsHeld, Rows(TestDb, "SELECT * FROM ACTIVEFLG"))
        Next
    End Sub

    <Fact>
    Public Sub ALockThatCannotBeReadOrTakenLeavesTheListEmpty()
        Exec(TestDb, "INSERT INTO DELLOG VALUES (@p0, @p1, @p2, @p3)", A)
        ' Another program holds a write lock: the read works, the insert fails.
        Using other As New SQLite.SQLiteConnection("Data Source=" & TestDb), answers As New Answers("OK", "OK")
            other.Open()
            Using cmd As New SQLite.SQLiteCommand("BEGIN IMMEDIATE", other)
                cmd.ExecuteNonQuery()
            End Using
            Using f = Open()
                Assert.Equal("|||", Row(f, 0))
                other.Close()
            End Using
            ' Answers holds two OKs, yet only one dialog appears.
            Assert.Equal(1, answers.Seen.Count)
        End Using
        Exec(TestDb, "DROP TABLE ACTIVEFLG")
        ' With ACTIVEFLG dropped, the read itself fails. Disposing inside the Using lets any
        ' dialog shown on closing be counted too.
        Using answers As New Answers("OK", "OK"), f = Open()
            Assert.Equal("|||", Row(f, 0))
            f.Dispose()
            Assert.Equal(1, answers.Seen.Count)
        End Using
        ' The log was not reset between the two cases, so only one of the two failures wrote an
        ' entry.
        Assert.Equal(1, ErrorLog(TestDir).Split("■"c).Length - 1)
    End Sub

    <Fact>
    Public Sub ClickingARowSelectsItAndEmptyRowsAreIgnored()
        Using f = Open(A, B)
            ' A click on any label of a row selects that row; a click on row 5, which is empty,
            ' changes nothing.
            ClickLabel(f, "lblUnit01")
            ClickLabel(f, "lblWild05")

            ' Rows are 16 pixels apart, so the editor moves to row 1's top less one.
            Assert.Equal(Ctl(f, "lblPath00").Top + 16 - 1, Ctl(f, "txtValue").Top)
            Assert.Equal("2|週|*.txt", String.Join("|", Ctl(f, "txtValue").Text, Ctl(f, "ddlUnit").Text, Ctl(f, "txtWild").Text))
            Assert.Equal(Color.LightYellow, Ctl(f, "lblPath01").BackColor)
            Assert.NotEqual(Color.LightYellow, Ctl(f, "lblPath00").BackColor)
            ' Edits show in the row's labels at once.
            Ctl(f, "txtValue").Text = "4"
            Assert.Equal("4|週|*.txt|/b", Row(f, 1))
        End Using
    End Sub

    <Fact>
    Public Sub EditsOfTheSelectedRowShowAndAreSaved()
        Using f = Open(A, B)
            ClickLabel(f, "lblPath01")
            ' Spaces around the period are trimmed, and 月 is saved as unit code 4.
            Ctl(f, "txtValue").Text = " 7 "
            CType(Ctl(f, "ddlUnit"), ComboBox).SelectedItem = "月"
            Ctl(f, "txtWild").Text = "*.bak"
            PresetFolder(f, TestDir)
            Dim answers As New Answers("OK")
            CType(Ctl(f, "cmdFolderBrowser"), Button).PerformClick()

            Assert.Equal("7|月|*.bak|" & TestDir, Row(f, 1))
            Menu(f, "登録EToolStripMenuItem")
        End Using
        Assert.Equal({"/a|5|2|*.log", TestDir & "|7|4|*.bak"}, Saved())
    End Sub

    <Fact>
    Public Sub AddPutsTheEntryInTheNextFreeRow()
        Using f = Open(A)
            ' Unit index 0 is 分. The entry fills row 1, the first free one, and the add controls
            ' are cleared.
            AddEntry(f, TestDir, "3", 0, "*.tmp")

            Assert.Equal("3|分|*.tmp|" & TestDir, Row(f, 1))
            Assert.Equal("", Ctl(f, "txtAddValue").Text)
        End Using
    End Sub

    <Fact>
    Public Sub AddReportsEveryMissingItemOrABadPeriodInOneCriticalMessage()
        Using f = Open(A)
            ' Adding with nothing filled in gives one message naming all four missing items, each
            ' ending in a line break.
            Dim answers As New Answers("OK")
            Menu(f, "追加AToolStripMenuItem")
            ' A non-numeric period is reported after the folder dialog's OK, as that call's second
            ' dialog; neither add leaves anything in row 1.
            Dim badPeriod = AddEntry(f, TestDir, "x", 2, "*.log", "OK")

            Assert.Equal({"監視フォルダが指定されていません" & vbCrLf & "対象期間が指定されていません" & vbCrLf &
                          "対象期間単位が選択されていません" & vbCrLf & "ファイルパターンが指定されていません" & vbCrLf},
                         answers.Seen)
            Assert.Equal("対象期間の値が不正です。" & vbCrLf, badPeriod.Seen(1))
            Assert.Equal("|||", Row(f, 1))
        End Using
    End Sub

    <Fact>
    Public Sub TheSixteenthEntryDisablesTheAddInputs()
        ' Fifteen rows run from /p00 to /p14. The sixteenth fills row 15, the last one, and the
        ' add inputs, its folder button among them, turn off.
        Using f = Open(Enumerable.Range(0, 15).Select(Function(i) {"/p" & i.ToString("00"), "1", "2", "*.log"}).ToArray())
            Assert.True(Ctl(f, "txtAddValue").Enabled)
            AddEntry(f, TestDir, "1", 2, "*.log")

            Assert.Equal("1|日|*.log|" & TestDir, Row(f, 15))
            Assert.False(Ctl(f, "txtAddValue").Enabled)
            Assert.False(Ctl(f, "cmdAddFolderBrowser").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub DeleteAsksThenMovesLaterEntriesUp()
        Using f = Open(A, B, C)
            ClickLabel(f, "lblPath01")
            ' Answering No keeps the row. Yes removes it and moves /c up from row 2 to row 1,
            ' leaving row 2 empty.
            Dim answers As New Answers("No", "Yes")
            Menu(f, "削除DToolStripMenuItem")
            Assert.Equal("2|週|*.txt|/b", Row(f, 1))

            Menu(f, "削除DToolStripMenuItem")
            Assert.Equal({"5|日|*.log|/a", "1|分|*.tmp|/c", "|||"}, {Row(f, 0), Row(f, 1), Row(f, 2)})
            Menu(f, "登録EToolStripMenuItem")
        End Using
        Assert.Equal({"/a|5|2|*.log", "/c|1|0|*.tmp"}, Saved())
    End Sub

    <Fact>
    Public Sub SaveWritesUnitCodesClosesAndTheBatchReadsIt()
        Dim dir = NewBatchDir()
        Dim oldLog = OldFile(Path.Combine(dir, "logs"), "old.log", Now.AddDays(-10))
        ' There is one row per unit code from 0 to 5, so each code makes the round trip through
        ' the editor's labels.
        Dim units = Enumerable.Range(0, 6).Select(Function(u) {"/u" & u, "1", u.ToString(), "*"})
        Using f = Open(units.Concat({New String() {Path.Combine(dir, "logs"), "3", "2", "*.log"}}).ToArray())
            Menu(f, "登録EToolStripMenuItem")
            Assert.True(f.IsDisposed)
        End Using
        ' Ordinal order matches SQLite's default binary ORDER BY for these paths.
        Assert.Equal(units.Select(Function(u) String.Join("|", u)).Concat({Path.Combine(dir, "logs") & "|3|2|*.log"}).OrderBy(Function(r) r, StringComparer.Ordinal), Saved())

        ' Fed the editor's saved database, the batch deletes the ten-day-old log, so both programs
        ' read the same table layout.
        File.Copy(TestDb, Path.Combine(dir, "delLog.db"), True)
        RunBatch(dir)
        Assert.False(File.Exists(oldLog))
        Directory.Delete(dir, True)
    End Sub

    <Fact>
    Public Sub SaveRollsEverythingBackOnANonNumericPeriod()
        Using f = Open(A, B)
            ClickLabel(f, "lblPath01")
            Ctl(f, "txtValue").Text = "x"
            Dim answers As New Answers("OK")
            ' A bad period on save shows one message and keeps the form open with the bad value.
            ' No row is written at all, /a included.
            Menu(f, "登録EToolStripMenuItem")
            Assert.Equal({"対象期間の値が不正です。"}, answers.Seen)
            Assert.False(f.IsDisposed)
            Assert.Equal("x|週|*.txt|/b", Row(f, 1))
        End Using
        Assert.Equal({"/a|5|2|*.log", "/b|2|3|*.txt"}, Saved())
    End Sub

    <Fact>
    Public Sub QuitClosesWithoutSavingAndReleasesTheLock()
        Using f = Open(A)
            Ctl(f, "txtValue").Text = "9"
            ' Quitting discards the edit, closes the form and removes the lock row.
            Menu(f, "終了QToolStripMenuItem")

            Assert.True(f.IsDisposed)
            Assert.Empty(Rows(TestDb, "SELECT * FROM ACTIVEFLG"))
        End Using
        Assert.Equal({"/a|5|2|*.log"}, Saved())
    End Sub

    <Fact>
    Public Sub VersionShowsFrmAboutAsADialogThatOKCloses()
        Using f = Open()
            Dim answers As New Answers("OK")
            Menu(f, "バージョン情報AToolStripMenuItem")

            ' frmAbout is not a message box, so its title is what gets recorded; OK leaves it
            ' closed.
            Assert.Equal({"バージョン情報"}, answers.Seen)
            Assert.False(Application.OpenForms.Cast(Of Form).Any(Function(x) x.Visible AndAlso x.Name = "frmAbout"))
        End Using
    End Sub

    <Fact>
    Public Sub AddOnAnEmptyListFillsRowZeroAndSavesJustThatRow()
        Using f = Open()
            ' Choosing a unit with no row selected stores nothing, so only the added row is saved.
            CType(Ctl(f, "ddlUnit"), ComboBox).SelectedIndex = 0
            AddEntry(f, TestDir, "3", 2, "*.log")

            Assert.Equal({"3|日|*.log|" & TestDir, "|||"}, {Row(f, 0), Row(f, 1)})
            Menu(f, "登録EToolStripMenuItem")
        End Using
        Assert.Equal({TestDir & "|3|2|*.log"}, Saved())
    End Sub

    <Fact>
    Public Sub DeletingTheOnlyEntryLeavesAnEmptyListAndSavesNone()
        Using f = Open(A)
            Dim answers As New Answers("Yes")
            ' Answering Yes for the only row empties row 0 and the row editor.
            Menu(f, "削除DToolStripMenuItem")

            Assert.Equal("|||", Row(f, 0))
            Assert.Equal("", Ctl(f, "txtValue").Text)

            ' The row editor stays on the empty row 0: its edits, its "..." and 削除 store and ask nothing.
            Ctl(f, "txtValue").Text = "3"
            CType(Ctl(f, "ddlUnit"), ComboBox).SelectedIndex = 2
            Ctl(f, "txtWild").Text = "*.log"
            Using folder As New Answers("Cancel")
                CType(Ctl(f, "cmdFolderBrowser"), Button).PerformClick()
                Assert.Empty(folder.Seen)
            End Using
            Using again As New Answers("No")
                Menu(f, "削除DToolStripMenuItem")
                Assert.Empty(again.Seen)
            End Using
            Assert.Equal("|||", Row(f, 0))
            Menu(f, "登録EToolStripMenuItem")
        End Using
        Assert.Empty(Saved())
    End Sub
End Class
