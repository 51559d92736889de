''' <summary>
''' The editor. Each change of its text is kept in this run's backup, tempN.temp, under the
''' folder in Label2.Text, where SavedTextsForm finds it again.
''' </summary>
Public Class Form1
    ' N of this run's backup file; laden() picks the first free number.
    Dim n

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\"
        laden()
    End Sub

    ''' <summary>
    ''' Makes the temp folder where it is missing and picks the first free backup number, so that
    ''' the next backup follows the unbroken run from temp1.
    ''' </summary>
    Public Sub laden()
        My.Computer.FileSystem.CreateDirectory(Label2.Text & "BlackOutText\temp")
        n = 1
        Do While My.Computer.FileSystem.FileExists(Label2.Text & "BlackOutText\temp\temp" & n & ".temp")
            n = n + 1
        Loop
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' An empty editor writes nothing.
        If TextBox1.Text <> "" Then
            My.Computer.FileSystem.WriteAllText(Label2.Text & "BlackOutText\temp\temp" & n & ".temp", TextBox1.Text, False)
        End If
    End Sub

    Private Sub SavedTextsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SavedTextsToolStripMenuItem.Click
        SavedTextsForm.ListBox1.Items.Clear()
        Dim c
        c = 1
        Do While My.Computer.FileSystem.FileExists(Label2.Text & "BlackOutText\temp\temp" & c & ".temp")
            SavedTextsForm.ListBox1.Items.Add(My.Computer.FileSystem.ReadAllText(Label2.Text & "BlackOutText\temp\temp" & c & ".temp"))
            c = c + 1
        Loop
        SavedTextsForm.Show()
    End Sub

    Private Sub MediaPlayerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MediaPlayerToolStripMenuItem.Click
        MediaPlayerForm.Show()
    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        ' The answer goes in as typed; PrintTextForm deals with one that is not a number.
        PrintTextForm.Label1.Text = InputBox("How many copies would you like to print?", "Print")
        PrintTextForm.WebBrowser1.DocumentText = TextBox1.Text
        PrintTextForm.Show()
    End Sub

    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        HelpForm.Show()
    End Sub
End Class
