''' <summary>
''' Plays a playlist of files the user picks: their paths go into ListBox1, and each change of
''' selection loads the selected path into the player. When the player's play state reports the
''' media has ended, nachsteslied moves the selection on by one, wrapping to the first item past the
''' end, and enables Timer1, whose next tick reloads the selected path and disables the timer again.
''' Loading and closing the form show and hide Label3 on Form1.
''' </summary>
Public Class MediaPlayerForm
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Openfile As New OpenFileDialog

        Openfile.Multiselect = True
        Openfile.ShowDialog()

        ' If the dialog is cancelled, FileNames is empty and nothing is added.
        ListBox1.Items.AddRange(Openfile.FileNames)

    End Sub

    Public Sub nachsteslied()
        Try

            ListBox1.SelectedIndex = ListBox1.SelectedIndex + 1
            Timer1.Enabled = True

        Catch ex As Exception
            ' Reached when the index would pass the last item; with 5 items at index 4, 4 - (5 -
            ' 1) gives 0, wrapping back to the first file.
            ListBox1.SelectedIndex = ListBox1.SelectedIndex - (ListBox1.Items.Count - 1)
            Timer1.Enabled = True
        End Try
    End Sub

    Private Sub AxWindowsMediaPlayer1_StatusChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxWindowsMediaPlayer1.StatusChange
        Try
            Me.Text = "Media Player " & AxWindowsMediaPlayer1.status
            ' The play state, not the status text, which is in the user's language.
            If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsMediaEnded Then
                Call nachsteslied()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Try
            AxWindowsMediaPlayer1.URL = ListBox1.Text

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub MP_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Form1.Label3.Visible = False
    End Sub

    Private Sub MP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Form1.Label3.Visible = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            AxWindowsMediaPlayer1.URL = ListBox1.Text
        Catch
        End Try
        Timer1.Enabled = False
    End Sub
End Class
