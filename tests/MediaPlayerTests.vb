Imports BlackOutText.My.MyProject
Imports Xunit

Public Class MediaPlayerTests
    Inherits ProgramTest

    ''' <summary>Opens the media player from the main window's menu with three tracks in its list.</summary>
    Private Function OpenPlayer() As MediaPlayerForm
        Main.MediaPlayerToolStripMenuItem.PerformClick()
        Dim player = Forms.MediaPlayerForm
        ' No item is selected here; each test picks its first track by setting SelectedIndex.
        player.ListBox1.Items.AddRange({"one.mp3", "two.mp3", "three.mp3"})
        Return player
    End Function

    <Fact>
    Public Sub TheMainWindowMarksTheOpenMediaPlayer()
        Dim player = OpenPlayer()
        ' Label3 is expected to follow the player: shown while it is open, and hidden again after
        ' Close.
        Assert.True(Main.Label3.Visible)

        player.Close()
        Assert.False(Main.Label3.Visible)
    End Sub

    <Fact>
    Public Sub ATrackThatEndsIsFollowedByTheNext()
        Dim player = OpenPlayer()

        player.ListBox1.SelectedIndex = 0
        Assert.Equal("one.mp3", player.AxWindowsMediaPlayer1.URL)

        ' The URL setter starts a one-second timer that then raises StatusChange with
        ' wmppsMediaEnded; WaitUntil pumps messages so that tick can reach the form.
        Assert.True(WaitUntil(Function() player.AxWindowsMediaPlayer1.URL = "two.mp3"))
        Assert.Equal(1, player.ListBox1.SelectedIndex)
    End Sub

    <Fact>
    Public Sub TheLastTrackWrapsRoundToTheFirst()
        Dim player = OpenPlayer()

        player.ListBox1.SelectedIndex = 2

        ' With three items, the next index after 2 wraps round to 0.
        Assert.True(WaitUntil(Function() player.AxWindowsMediaPlayer1.URL = "one.mp3"))
        Assert.Equal(0, player.ListBox1.SelectedIndex)
    End Sub

    <Fact>
    Public Sub TheTitleShowsThePlayersStatus()
        Dim player = OpenPlayer()

        player.ListBox1.SelectedIndex = 1

        ' The URL setter's status "Wiedergabe" follows the title after one space.
        Assert.Equal("Media Player Wiedergabe", player.Text)
    End Sub
End Class
