Imports System.Data.SQLite
Imports System.Diagnostics
Imports System.Reflection
Imports System.Text

''' <summary>
''' What the tests share: fresh copies of the shipped delLog.db, SQL on them, delLogC.exe run as users
''' run it, the editor's own controls and menu items, and answers to its modal dialogs.
''' </summary>
Module Helpers
    ''' <summary>This test assembly's folder: the editor, run in-process, opens the delLog.db here.</summary>
    Public ReadOnly TestDir As String = Path.GetDirectoryName(GetType(Helpers).Assembly.Location)
    Public ReadOnly TestDb As String = Path.Combine(TestDir, "delLog.db")
    Public ReadOnly SJis As Encoding = Encoding.GetEncoding("shift-jis")

    ''' <summary>A fresh copy of the shipped delLog.db into a folder, and no error log beside it.</summary>
    Public Sub FreshDb(dir As String)
        File.Copy(Path.Combine(TestDir, "shipped", "delLog.db"), Path.Combine(dir, "delLog.db"), True)
        File.Delete(Path.Combine(dir, "delLogC_Error.log"))
    End Sub

    Public Sub Exec(db As String, sql As String, ParamArray values() As Object)
        Using cn As New SQLiteConnection("Data Source=" & db), cmd As New SQLiteCommand(sql, cn)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            cn.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Each row of a query as its columns joined by "|".</summary>
    Public Function Rows(db As String, sql As String) As List(Of String)
        Dim result As New List(Of String)
        Using cn As New SQLiteConnection("Data Source=" & db), cmd As New SQLiteCommand(sql, cn)
            cn.Open()
            Using rd = cmd.ExecuteReader()
                While rd.Read()
                    result.Add(String.Join("|", Enumerable.Range(0, rd.FieldCount).Select(Function(i) rd(i).ToString())))
                End While
            End Using
        End Using
        Return result
    End Function

    Public Function ErrorLog(dir As String) As String
        Dim f = Path.Combine(dir, "delLogC_Error.log")
        Return If(File.Exists(f), File.ReadAllText(f, SJis), "")
    End Function

    ''' <summary>A file of that age, made in a folder that is created when missing.</summary>
    Public Function OldFile(dir As String, name As String, written As DateTime) As String
        Directory.CreateDirectory(dir)
        Dim f = Path.Combine(dir, name)
        File.WriteAllText(f, name)
        File.SetLastWriteTime(f, written)
        Return f
    End Function

    ''' <summary>A scratch folder holding delLogC.exe, what it loads and a fresh delLog.db.</summary>
    Public Function NewBatchDir() As String
        Dim dir = Path.Combine(Path.GetTempPath(), "delLogC-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        For Each f In {"delLogC.exe", "System.Data.SQLite.dll", "System.Data.SQLite.dll.config"}
            File.Copy(Path.Combine(TestDir, f), Path.Combine(dir, f))
        Next
        FreshDb(dir)
        Return dir
    End Function

    ''' <summary>
    ''' Runs the batch in its folder, as `MONO_IOMAP=all mono delLogC.exe` does from a scheduler: with no
    ''' display, where a message box throws instead of waiting for an answer.
    ''' </summary>
    Public Sub RunBatch(dir As String)
        Dim psi As New ProcessStartInfo("mono", "delLogC.exe") With {.WorkingDirectory = dir, .UseShellExecute = False}
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        psi.EnvironmentVariables.Remove("DISPLAY")
        Using p = Process.Start(psi)
            Assert.True(p.WaitForExit(60000), "delLogC.exe did not end")
        End Using
    End Sub

    Public Function Ctl(f As Form, name As String) As Control
        Return f.Controls(name)
    End Function

    Public Sub Menu(f As Form, name As String)
        Dim items = CType(f.Controls("MenuStrip1"), MenuStrip).Items.OfType(Of ToolStripMenuItem).SelectMany(Function(m) m.DropDownItems.Cast(Of ToolStripItem))
        items.First(Function(i) i.Name = name).PerformClick()
    End Sub

    ''' <summary>A click on a label, as the mouse gives it.</summary>
    Public Sub ClickLabel(f As Form, name As String)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Ctl(f, name), {EventArgs.Empty})
    End Sub

    ''' <summary>A listed row as its labels show it: period|unit|pattern|folder.</summary>
    Public Function Row(f As Form, i As Integer) As String
        Return String.Join("|", {"lblValue", "lblUnit", "lblWild", "lblPath"}.Select(Function(n) Ctl(f, n & i.ToString("00")).Text))
    End Function

    ''' <summary>Sets the folder that the form's folder dialog starts on, so that its OK picks it.</summary>
    Public Sub PresetFolder(f As Form, folder As String)
        Dim dlg = CType(f.GetType().GetProperty("FolderBrowserDialog1", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f), FolderBrowserDialog)
        dlg.SelectedPath = folder
    End Sub

    ''' <summary>
    ''' Answers the modal dialogs that open next, one button text each, in order, and keeps what each
    ''' showed: a message box's text, else the dialog's title.
    ''' </summary>
    Public Class Answers
        Implements IDisposable
        Public ReadOnly Seen As New List(Of String)
        Private ReadOnly mButtons As Queue(Of String)
        Private WithEvents mTimer As New Timer With {.Interval = 100}

        Public Sub New(ParamArray buttons() As String)
            mButtons = New Queue(Of String)(buttons)
            mTimer.Start()
        End Sub

        Private Sub mTimer_Tick(sender As Object, e As EventArgs) Handles mTimer.Tick
            Dim dlg = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Modal AndAlso x.Visible)
            If dlg Is Nothing OrElse mButtons.Count = 0 Then
                Return
            End If
            Dim msg = dlg.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
            Seen.Add(If(msg Is Nothing, dlg.Text, CStr(msg.GetValue(dlg))))
            Dim wanted = mButtons.Dequeue()
            dlg.Controls.OfType(Of Button).First(Function(b) b.Text = wanted).PerformClick()
            If mButtons.Count = 0 Then
                mTimer.Stop()
            End If
        End Sub

        ''' <summary>Stops answering, where no dialog should have opened.</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            mTimer.Stop()
        End Sub
    End Class
End Module
