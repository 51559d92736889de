Imports BlackOutText.My.MyProject
Imports Xunit

Public Class HelpTests
    Inherits ProgramTest

    <Fact>
    Public Sub HelpMenuOpensTheHelpWindowWithTheContactAddress()
        ' Form1's Help handler only calls HelpForm.Show, so the window must be visible with the
        ' contact address in its label.
        Main.HelpToolStripMenuItem.PerformClick()

        Assert.True(Forms.HelpForm.Visible)
        Assert.Contains("contact@mail.example", Forms.HelpForm.Label1.Text)
    End Sub
End Class
