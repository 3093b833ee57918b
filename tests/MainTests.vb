Imports System.Reflection

' Drives the PassGen window as a person would: its controls are found by name and clicked.
Public Class MainTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so every test gets its own freshly
    ''' shown window, which Dispose closes afterwards.
    ''' </summary>
    Private ReadOnly form As New Main()

    Public Sub New()
        ' Button.PerformClick raises Click only while the button can be selected, which needs a
        ' visible form, so the window must be shown before any test clicks.
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    Private Function Find(Of T As Control)(ByVal name As String) As T
        ' Searching all children also reaches controls inside containers, and Single throws when a
        ' name is missing or used twice.
        Return CType(form.Controls.Find(name, True).Single(), T)
    End Function

    ' Sets the length, checks only the named boxes, clicks Generate and returns what the box shows.
    Private Function Generate(ByVal length As Integer, ByVal ParamArray boxes As String()) As String
        Find(Of NumericUpDown)("nrBox").Value = length
        For Each box In {"cbCapitals", "cbLetters", "cbSpecialCharcter", "cbNumber"}
            ' All four boxes are set on every call, and unnamed boxes are cleared, so no checked
            ' state carries over between calls.
            Find(Of CheckBox)(box).Checked = boxes.Contains(box)
        Next
        Find(Of Button)("btnGenerate").PerformClick()
        Return Find(Of TextBox)("txtGenPW").Text
    End Function

    <Fact>
    Public Sub ProgramStartsWithItsWindowAndKeepsRunning()
        Dim info As New ProcessStartInfo("mono", "PassGen.exe") With {.WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory, .UseShellExecute = False}
        Using program = Process.Start(info)
            ' WaitForExit returns False if the process is still running after 5000 ms, which is
            ' the passing case; Kill then ends it.
            Assert.False(program.WaitForExit(5000), "the program ended at its start")
            program.Kill()
        End Using
    End Sub

    <Fact>
    Public Sub WindowOpensWithLengthSixWithinFourToTwentyAndVersion()
        Dim length = Find(Of NumericUpDown)("nrBox")
        ' The expected values are Decimal because NumericUpDown exposes Minimum, Value and Maximum
        ' as Decimal.
        Assert.Equal({4D, 6D, 20D}, {length.Minimum, length.Value, length.Maximum})
        Assert.Equal("v2.1", Find(Of Label)("lblVersion").Text)
    End Sub

    <Theory>
    <InlineData("ABCDEFGHIJKLMNOPQRSTUVWXYZ", "cbCapitals")>
    <InlineData("abcdefghijklmnopqrstuvwxyz", "cbLetters")>
    <InlineData("!§$%&/()=?`*'#+^°_-><|", "cbSpecialCharcter")>
    <InlineData("0123456789", "cbNumber")>
    <InlineData("ABCDEFGHIJKLMNOPQRSTUVWXYZ!§$%&/()=?`*'#+^°_-><|0123456789", "cbCapitals", "cbSpecialCharcter", "cbNumber")>
    Public Sub GenerateDrawsTheSetLengthOnlyFromTheCheckedGroups(ByVal allowed As String, ByVal ParamArray boxes As String())
        Dim password = Generate(20, boxes)
        Assert.Equal(20, password.Length)
        ' Each character is checked against the allowed set, but no checked group is required to
        ' appear.
        Assert.All(password, Sub(c) Assert.Contains(CStr(c), allowed))
    End Sub

    <Fact>
    Public Sub GenerateForgetsTheGroupsOfAnEarlierClick()
        Generate(20, "cbCapitals", "cbLetters", "cbSpecialCharcter")
        ' Only the second result is checked: it must contain digits alone, even though the first
        ' click used three other groups.
        Assert.All(Generate(20, "cbNumber"), Sub(c) Assert.Contains(CStr(c), "0123456789"))
    End Sub

    <Fact>
    Public Sub GenerateWithNoGroupCheckedAsksForOne()
        Assert.Equal("Please mark a checkbox", Generate(6))
    End Sub

    <Fact>
    Public Sub CopyToClipboardPutsTheShownPasswordThere()
        Dim password = Generate(12, "cbLetters", "cbNumber")
        Find(Of Button)("btnClipboard").PerformClick()
        Assert.Equal(password, Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub CopyToClipboardWithNothingShownEmptiesTheClipboard()
        Clipboard.SetText("earlier")
        Find(Of Button)("btnClipboard").PerformClick()
        Assert.False(Clipboard.ContainsText())
    End Sub

    <Fact>
    Public Sub LinkOpensTheWebsiteInTheBrowser()
        Dim stubs = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs"))
        Dim log = Path.GetTempFileName()
        ' The stubs folder is put first on PATH so that a program found there runs when the link
        ' opens a page, and it gets the log file's path through the variable.
        Environment.SetEnvironmentVariable("PATH", stubs & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        Environment.SetEnvironmentVariable("BROWSER_STAND_IN_LOG", log)
        Dim link = Find(Of LinkLabel)("LinkLabel1")
        ' OnLinkClicked is not public, so reflection calls it with the first link to raise
        ' LinkClicked as a real click would.
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.Instance Or BindingFlags.NonPublic) _
            .Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
        ' The page opens in a separate process, so the log is polled 50 times at 100 ms, about
        ' five seconds in all.
        For tries = 1 To 50
            If File.ReadAllText(log) <> "" Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Equal("browser stand-in opened: http://www.sample-tools.example", File.ReadAllText(log).Trim())
        File.Delete(log)
    End Sub
End Class
