''' <summary>
''' Prints WebBrowser1's page as many times as Label1 shows after a yes/no prompt, else falls to
''' changeop, which opens the print preview or closes the form.
''' </summary>
Public Class PrintTextForm

    Private Sub ToolStripSplitButton1_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSplitButton1.ButtonClick
        Try
            Dim answer = MsgBox("Would you print(" & Label1.Text & "x) your text on the main printer?", MsgBoxStyle.YesNo)
            If answer = vbYes Then
                ' Each pass prints once and lowers the count, so "3" prints three times and stops
                ' at "0"; non-numeric text makes CDbl throw into the Catch.
                While Label1.Text <> "0"
                    WebBrowser1.Print()
                    Label1.Text = CDbl(Label1.Text) - 1
                End While
                Close()
            Else
                changeop()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' The second button calls this directly, skipping the repeat-print prompt.
    ''' </summary>
    Sub changeop()
        Dim answer = MsgBox("Would you like to print with other options?", MsgBoxStyle.YesNo)
        If answer = vbYes Then
            WebBrowser1.ShowPrintPreviewDialog()
        Else
            Close()
        End If

    End Sub

    Private Sub ToolStripSplitButton2_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSplitButton2.ButtonClick
        changeop()

    End Sub
End Class
