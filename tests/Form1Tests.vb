''' <summary>
''' Runs Form1 as the program does, in a temporary folder made the current directory. The test host
''' keeps its own My.Settings; each test starts from the defaults.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' A fresh random folder per test instance keeps files made by one test out of another.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly startFolder As String = Directory.GetCurrentDirectory()
    ''' <summary>
    ''' Default is one shared instance for the test host, so values saved by an earlier test would
    ''' leak in without the Reset in the constructor.
    ''' </summary>
    Private ReadOnly settings As ログを消す.My.MySettings = ログを消す.My.MySettings.Default
    ''' <summary>
    ''' Field initializers run before the constructor body, so the form exists before the folder is
    ''' made current and the settings are reset; tests call Show only afterwards.
    ''' </summary>
    Private ReadOnly form As New Form1()

    Public Sub New()
        Directory.CreateDirectory(folder)
        Directory.SetCurrentDirectory(folder)
        settings.Reset()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        ' The original directory is restored first so the temporary folder is no longer current
        ' when it is deleted with its contents.
        Directory.SetCurrentDirectory(startFolder)
        Directory.Delete(folder, True)
    End Sub

    ''' <summary>Makes a file last written the given number of days ago, at noon.</summary>
    Private Sub MakeFile(name As String, daysAgo As Integer)
        File.WriteAllText(name, "")
        ' Noon keeps each file clear of midnight: daysAgo 7 gives today minus seven days at 12:00.
        File.SetLastWriteTime(name, Date.Today.AddDays(-daysAgo).AddHours(12))
    End Sub

    <Fact>
    Public Sub StartShowsTheSavedSettings()
        settings.cboAtai = "半年"
        settings.kakutyoushi = "txt"
        settings.jogai = "keep.txt"
        form.Show()

        Assert.Equal({"半年", "txt", "keep.txt"}, {form.ComboBox1.Text, form.TextBox3.Text, form.txtJogai.Text})
        Assert.False(form.CheckBox1.Checked)
        Assert.False(form.Label6.Visible)
    End Sub

    <Fact>
    Public Sub DoneDeletesTheOldFilesThenSavesTheSettings()
        MakeFile("old.log", 31)
        MakeFile("new.log", 0)
        form.Show()
        form.ComboBox1.Text = "一ヶ月"
        form.Button1.PerformClick()

        Assert.False(File.Exists("old.log"))
        Assert.True(File.Exists("new.log"))
        ' Reload reads the stored values back, so the assertion checks what was saved rather than
        ' in-memory state.
        settings.Reload()
        Assert.Equal("一ヶ月", settings.cboAtai)
    End Sub

    <Fact>
    Public Sub ClosingSavesTheFourValues()
        form.Show()
        form.ComboBox1.Text = "一年"
        form.TextBox3.Text = "txt"
        form.txtJogai.Text = "keep.txt"
        form.CheckBox1.Checked = True
        form.Close()

        settings.Reload()
        Assert.Equal({"一年", "txt", "keep.txt"}, {settings.cboAtai, settings.kakutyoushi, settings.jogai})
        Assert.True(settings.kidouzi)
    End Sub

    <Fact>
    Public Sub RunAtStartDeletesAtOnceAndStartsTheCloseTimer()
        MakeFile("old.log", 1)
        settings.kidouzi = True
        form.Show()
        ' Enabled is read before Stop so the assertion sees the state Show left, and stopping
        ' keeps the timer from firing during the checks.
        Dim timerStarted As Boolean = form.Timer1.Enabled
        form.Timer1.Stop()

        Assert.False(File.Exists("old.log"))
        Assert.True(form.Label6.Visible)
        Assert.True(timerStarted)
    End Sub

    <Theory>
    <InlineData("一週間", "week.log", 7, True)>
    <InlineData("一週間", "week.log", 8, False)>
    <InlineData("一日", "today.log", 0, True)>
    <InlineData("一日", "psyslog.log", 5, True)>
    <InlineData("一週間", "psyslog.log", 8, True)>
    <InlineData("一日", "old.txt", 5, True)>
    <InlineData("二日", "old.log", 5, True)>
    Public Sub DoneFollowsTheDeletionRules(period As String, name As String, daysAgo As Integer, kept As Boolean)
        ' Per the rows, a .log seven days old survives 一週間 and one eight days old does not, while
        ' psyslog.log and old.txt stay in every row.
        MakeFile(name, daysAgo)
        form.Show()
        form.ComboBox1.Text = period
        form.Button1.PerformClick()

        Assert.Equal(kept, File.Exists(name))
    End Sub

End Class
