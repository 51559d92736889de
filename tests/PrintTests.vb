Imports System.IO
Imports BlackOutText.My.MyProject
Imports Xunit

Public Class PrintTests
    Inherits ProgramTest

    ''' <summary>
    ''' Print and ShowPrintPreviewDialog write to the console, so its output is captured here and
    ''' the real writer is kept for Dispose.
    ''' </summary>
    Private ReadOnly printed As New StringWriter
    Private ReadOnly standardOutput As TextWriter = Console.Out

    Public Sub New()
        ' The base constructor has already shown Form1 and run laden, so setting the text writes
        ' temp1 in the test's own folder.
        Console.SetOut(printed)
        Main.TextBox1.Text = "Dear reader"
    End Sub

    ''' <summary>Opens Print from the main window's menu, answering its question for the copies.</summary>
    Private Function OpenPrint(ByVal copies As String) As PrintTextForm
        ' The answer is queued first, because InputBox blocks until the boxes timer types it in
        ' and presses the accept button.
        Answer(copies)
        Main.PrintToolStripMenuItem.PerformClick()
        Return Forms.PrintTextForm
    End Function

    Private Function Copies() As Integer
        ' Two printed copies hold the text twice and split into three pieces, which gives 2.
        Return printed.ToString().Split({"Dear reader"}, StringSplitOptions.None).Length - 1
    End Function

    <Fact>
    Public Sub YesPrintsTheEditorsTextAsOftenAsAskedAndCloses()
        Dim window = OpenPrint("2")
        Answer("Yes")
        window.ToolStripSplitButton1.PerformButtonClick()

        ' The InputBox has no msgbox_text field, so only the confirmation lands in Shown.
        Assert.Equal("Would you print(2x) your text on the main printer?", Assert.Single(Shown))
        Assert.Equal(2, Copies())
        Assert.True(window.IsDisposed)
    End Sub

    <Fact>
    Public Sub NoThenYesShowsThePrintPreview()
        Dim window = OpenPrint("2")
        Answer("No", "Yes")
        window.ToolStripSplitButton1.PerformButtonClick()

        Assert.StartsWith("Print preview", printed.ToString())
        Assert.Equal(1, Copies())
    End Sub

    <Fact>
    Public Sub NoThenNoClosesWithoutPrinting()
        Dim window = OpenPrint("2")
        Answer("No", "No")
        window.ToolStripSplitButton1.PerformButtonClick()

        Assert.Equal(2, Shown.Count)
        ' Empty output means that neither Print nor the preview ran.
        Assert.Equal("", printed.ToString())
        Assert.True(window.IsDisposed)
    End Sub

    <Fact>
    Public Sub TheSecondButtonAsksForOtherOptions()
        Dim window = OpenPrint("2")
        Answer("No")
        window.ToolStripSplitButton2.PerformButtonClick()

        Assert.Equal("Would you like to print with other options?", Assert.Single(Shown))
        Assert.True(window.IsDisposed)
    End Sub

    <Fact>
    Public Sub NoCopiesPrintNothingAndClose()
        Dim window = OpenPrint("0")
        Answer("Yes")
        window.ToolStripSplitButton1.PerformButtonClick()

        Assert.Equal("", printed.ToString())
        Assert.True(window.IsDisposed)
    End Sub

    <Fact>
    Public Sub CopiesThatAreNoNumberBringTheErrorAndTheWindowStays()
        Dim window = OpenPrint("two")
        Answer("Yes")
        window.ToolStripSplitButton1.PerformButtonClick()

        Assert.Equal(2, Shown.Count)
        ' Shown(0) is the confirmation; the second box is expected to quote the answer that was
        ' not a number.
        Assert.Contains("two", Shown(1))
        Assert.True(window.Visible)
    End Sub

    Public Overrides Sub Dispose()
        ' The console is restored before the base closes the windows, so later output reaches the
        ' real console.
        Console.SetOut(standardOutput)
        MyBase.Dispose()
    End Sub
End Class
