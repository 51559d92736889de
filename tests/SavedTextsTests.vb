Imports System.IO
Imports BlackOutText.My.MyProject
Imports Xunit

Public Class SavedTextsTests
    Inherits ProgramTest

    Private Function Backup(ByVal n As Integer) As String
        ' Mirrors the path Form1 builds from Label2.Text, which the base constructor set to Data.
        Return Data & "BlackOutText/temp/temp" & n & ".temp"
    End Function

    Private Function Bin(ByVal n As Integer) As String
        ' Bin files carry no temp prefix; the delete options are expected to move backups here.
        Return Data & "BlackOutText/prg/files/bin/" & n & ".temp"
    End Function

    ''' <summary>Leaves backups of earlier runs, then loads them as the program does at its start.</summary>
    Private Sub Backups(ByVal ParamArray texts() As String)
        For i = 0 To texts.Length - 1
            File.WriteAllText(Backup(i + 1), texts(i))
        Next
        ' laden runs again so that n moves past the new files, as at a fresh start; otherwise the
        ' next edit would overwrite temp1.
        Main.laden()
    End Sub

    Private Sub InBin(ByVal ParamArray texts() As String)
        ' laden creates only the temp folder, so the bin folder is made here.
        Directory.CreateDirectory(Data & "BlackOutText/prg/files/bin")
        For i = 0 To texts.Length - 1
            File.WriteAllText(Bin(i + 1), texts(i))
        Next
    End Sub

    ''' <summary>Opens Saved texts from the main window's menu and selects the given backup text.</summary>
    Private Function OpenSavedTexts(Optional ByVal selected As String = Nothing) As SavedTextsForm
        Main.SavedTextsToolStripMenuItem.PerformClick()
        Dim window = Forms.SavedTextsForm
        ' SelectedItem picks the first entry equal to the text.
        If selected IsNot Nothing Then window.ListBox1.SelectedItem = selected
        Return window
    End Function

    <Fact>
    Public Sub WritingKeepsTheBackupAndLadenMovesOnToTheNextFreeNumber()
        Main.TextBox1.Text = "first"
        ' Each TextChanged overwrites the same file, so only the last text stays.
        Main.TextBox1.Text = "first draft"
        Assert.Equal("first draft", File.ReadAllText(Backup(1)))

        Main.laden()
        ' Empty text writes nothing, so temp2 appears only once real text is typed.
        Main.TextBox1.Text = ""
        Assert.False(File.Exists(Backup(2)))
        Main.TextBox1.Text = "second"
        Assert.Equal("second", File.ReadAllText(Backup(2)))
        Assert.Equal("first draft", File.ReadAllText(Backup(1)))
    End Sub

    <Fact>
    Public Sub SavedTextsListsTheUnbrokenRunOfBackupsAndCountsOneMore()
        Backups("a", "b")
        ' With temp3 missing, Form1's walk stops after temp2 and never reads temp4; Label3 is
        ' expected to show the next number, 3.
        File.WriteAllText(Backup(4), "after a gap")

        Dim window = OpenSavedTexts()

        Assert.Equal({"a", "b"}, window.ListBox1.Items.Cast(Of String)())
        Assert.Equal("3", window.Label3.Text)
        Assert.Empty(Shown)
    End Sub

    <Fact>
    Public Sub FiftyBackupsBringTheWarning()
        Backups(Enumerable.Range(1, 50).Select(Function(i) "text " & i).ToArray())

        Dim window = OpenSavedTexts()

        Assert.Equal(50, window.ListBox1.Items.Count)
        ' Fifty texts are expected to bring exactly one warning box.
        Assert.StartsWith("Attention: If you own more than 50", Assert.Single(Shown))
    End Sub

    <Fact>
    Public Sub RescueTextPutsTheBackupIntoTheEditorAndKeepsIt()
        Backups("a", "b")
        Main.TextBox1.Text = "mine"

        Dim window = OpenSavedTexts("a")
        window.RescueTextToolStripMenuItem.PerformClick()

        Assert.Equal("a", Main.TextBox1.Text)
        Assert.True(window.IsDisposed)
        Assert.Equal("a", File.ReadAllText(Backup(1)))
    End Sub

    <Fact>
    Public Sub RescueAndDelateMovesTheBackupToTheFirstFreeBinNumberWhenItsOwnIsTaken()
        Backups("a", "b")
        ' Bins 1 to 3 are taken, so backup 2, whose own bin number is occupied, must land in bin 4
        ' and leave old 2 alone.
        InBin("old 1", "old 2", "old 3")

        Dim window = OpenSavedTexts("b")
        window.RescueTextAndDelateFileToolStripMenuItem.PerformClick()

        Assert.Equal("b", Main.TextBox1.Text)
        Assert.True(window.IsDisposed)
        Assert.False(File.Exists(Backup(2)))
        Assert.Equal("b", File.ReadAllText(Bin(4)))
        Assert.Equal("old 2", File.ReadAllText(Bin(2)))
    End Sub

    <Fact>
    Public Sub DelateSavedTextMovesTheBackupToItsBinNumberAndGivesTheEditorItsTextBack()
        Backups("a", "b")
        Main.TextBox1.Text = "mine"

        Dim window = OpenSavedTexts("a")
        window.DelateSavedTextToolStripMenuItem.PerformClick()

        Assert.True(window.IsDisposed)
        Assert.Equal("a", File.ReadAllText(Bin(1)))
        ' b is expected to move down to temp1, which keeps the run from temp1 unbroken.
        Assert.Equal("b", File.ReadAllText(Backup(1)))
        Assert.Equal("mine", Main.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub BackupsAboveADelatedOneStayReachable()
        Backups("a", "b", "c", "d")

        OpenSavedTexts("a").DelateSavedTextToolStripMenuItem.PerformClick()
        ' Form1's list walks up from temp1 and stops at the first missing file, so b and d show
        ' only if these removals leave them as temp1 and temp2.
        OpenSavedTexts("c").RescueTextAndDelateFileToolStripMenuItem.PerformClick()

        Assert.Equal({"b", "d"}, OpenSavedTexts().ListBox1.Items.Cast(Of String)())
        Assert.Empty(Shown)
    End Sub

    <Fact>
    Public Sub DelateAllMovesEveryBackupWhateverIsSelected()
        Backups("a", "b")
        InBin("old")
        ' laden left n at 3, so this writes "mine" to temp3, which Delate all moves as well.
        Main.TextBox1.Text = "mine"

        Dim window = OpenSavedTexts("b")
        window.DelateAllSavedTextesToolStripMenuItem.PerformClick()

        Assert.True(window.IsDisposed)
        ' Bin 1 holds old, so temp1 to temp3 follow in order into bins 2 to 4.
        Assert.Equal({"old", "a", "b", "mine"}, Enumerable.Range(1, 4).Select(Function(n) File.ReadAllText(Bin(n))))
        Assert.False(File.Exists(Backup(2)))
        Assert.Equal("mine", Main.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub ShowHoleTextShowsEachMatchingBackupAndStaysOpen()
        Backups("same", "other", "same")

        Dim window = OpenSavedTexts("same")
        window.ShowHoleTextToolStripMenuItem.PerformClick()

        Assert.Equal(2, Shown.Count)
        ' Two of the three backups equal "same", so there are two boxes, each ending in a new line
        ' and that text.
        Assert.All(Shown, Sub(text) Assert.EndsWith(vbNewLine & "same", text))
        Assert.True(window.Visible)
    End Sub

    <Fact>
    Public Sub EachOptionForOneFileWantsAMarkedFileFirst()
        Backups("a")

        Dim window = OpenSavedTexts()
        window.RescueTextToolStripMenuItem.PerformClick()
        window.RescueTextAndDelateFileToolStripMenuItem.PerformClick()
        window.DelateSavedTextToolStripMenuItem.PerformClick()
        window.ShowHoleTextToolStripMenuItem.PerformClick()

        ' With nothing selected, each of the four options shows the same message, and the backup
        ' stays.
        Assert.Equal(Enumerable.Repeat("Mark a file bevor you use an option!", 4), Shown)
        Assert.True(window.Visible)
        Assert.True(File.Exists(Backup(1)))
    End Sub
End Class
