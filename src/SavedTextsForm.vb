''' <summary>
''' Lets the user pick a saved text, listed in ListBox1 by its content, and then restore it into
''' Form1's main text box, view it, or move it to a bin folder. Saved texts are numbered files
''' temp1.temp, temp2.temp and so on, kept under a temp folder beneath the base path held in
''' Form1.Label2. Each handler walks these files from 1 up to the first missing number, so the
''' numbering must stay unbroken; CloseGap restores it after a file is removed. On load the form
''' copies Form1's current text into Label4, and on closing it puts that text back if the chosen
''' action left the main box empty. Removed files go to a bin folder under the same number when that
''' number is free there, otherwise under the first free number from 2 upward.
''' </summary>
Public Class SavedTextsForm
    Private Sub RescueTextToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RescueTextToolStripMenuItem.Click
        Try
            ' ListBox1.Text is empty when no item is selected, so every per-item action first
            ' checks for a selection.
            If ListBox1.Text = "" Then
                MsgBox("Mark a file bevor you use an option!", MsgBoxStyle.Critical)
            Else
                ' The box is cleared first so that, if no file matches, it stays empty and the
                ' closing handler restores the text saved at load.
                Form1.TextBox1.Text = ""
                Dim c, cn
                c = 1
                cn = ""
                Do While My.Computer.FileSystem.FileExists(Form1.Label2.Text & "BlackOutText\temp\temp" & c & ".temp")
                    cn = My.Computer.FileSystem.ReadAllText(Form1.Label2.Text & "BlackOutText\temp\temp" & c & ".temp")
                    ' Files are matched by their whole content, not by number, and the loop does
                    ' not stop at a match; duplicates each overwrite the box with the same text.
                    If cn = ListBox1.Text Then
                        Form1.TextBox1.Text = cn
                    End If
                    c = c + 1
                Loop
                ' Closing runs FormClosing, which refills the box from Label4 only when nothing
                ' matched.
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox("Consult your dealer! " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub RescueTextAndDelateFileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RescueTextAndDelateFileToolStripMenuItem.Click
        Try
            If ListBox1.Text = "" Then
                MsgBox("Mark a file bevor you use an option!", MsgBoxStyle.Critical)
            Else
                ' The box is cleared here too, and it is set again only if a file matches.
                Form1.TextBox1.Text = ""
                Dim c, cn
                c = 1
                cn = ""
                Do While My.Computer.FileSystem.FileExists(Form1.Label2.Text & "BlackOutText\temp\temp" & c & ".temp")
                    cn = My.Computer.FileSystem.ReadAllText(Form1.Label2.Text & "BlackOutText\temp\temp" & c & ".temp")
                    If cn = ListBox1.Text Then
                        Form1.TextBox1.Text = cn
                        ' A moved file keeps its number in the bin when that number is free.
                        ' Example: c = 3, with bin\3.temp and bin\2.temp taken and bin\4.temp
                        ' free; the search starts at 2, passes 3 and settles on 4, so the file
                        ' lands as bin\4.temp.
                        If My.Computer.FileSystem.FileExists(Form1.Label2.Text & "BlackOutText\prg\files\bin\" & c & ".temp") Then
                            Dim u
                            u = 2
                            Do While My.Computer.FileSystem.FileExists(Form1.Label2.Text & "BlackOutText\prg\files\bin\" & u & ".temp")
                                u = u + 1
                            Loop
                            My.Computer.FileSystem.MoveFile(Form1.Label2.Text & "BlackOutText\temp\temp" & c & ".temp", Form1.Label2.Text & "BlackOutText\prg\files\bin\" & u & ".temp")
                        Else
                            ' Nothing is at bin\c, so the file keeps its number.
                            My.Computer.FileSystem.MoveFile(Form1.Label2.Text & "BlackOutText\temp\temp" & c & ".temp", Form1.Label2.Text & "BlackOutText\prg\files\bin\" & c & ".temp")
                        End If
                        ' The backups above move down into the gap, so this number is read again.
                        CloseGap(c)
                        c = c - 1
                    End If
                    c = c + 1
                Loop
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox("Consult your dealer! " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub DelateSavedTextToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DelateSavedTextToolStripMenuItem.Click
        Try
            If ListBox1.Text = "" Then
                MsgBox("Mark a file bevor you use an option!", MsgBoxStyle.Critical)
            Else
                ' The box is emptied and never refilled in this handler, so on close the text
                ' saved at load returns to Form1.
                Form1.TextBox1.Text = ""
                Dim c, cn
                c = 1
                cn = ""
                Do While My.Computer.FileSystem.FileExists(Form1.Label2.Text & "BlackOutText\temp\temp" & c & ".temp")
                    cn = My.Computer.FileSystem.ReadAllText(Form1.Label2.Text & "BlackOutText\temp\temp" & c & ".temp")
                    ' Every file with this content is moved, duplicates included, because the loop
                    ' goes on after the renumbering.
                    If cn = ListBox1.Text Then
                        If My.Computer.FileSystem.FileExists(Form1.Label2.Text & "BlackOutText\prg\files\bin\" & c & ".temp") Then
                            Dim v
                            v = 2
                            Do While My.Computer.FileSystem.FileExists(Form1.Label2.Text & "BlackOutText\prg\files\bin\" & v & ".temp")
                                v = v + 1
                            Loop
                            My.Computer.FileSystem.MoveFile(Form1.Label2.Text & "BlackOutText\temp\temp" & c & ".temp", Form1.Label2.Text & "BlackOutText\prg\files\bin\" & v & ".temp")
                        Else
                            My.Computer.FileSystem.MoveFile(Form1.Label2.Text & "BlackOutText\temp\temp" & c & ".temp", Form1.Label2.Text & "BlackOutText\prg\files\bin\" & c & ".temp")
                        End If
                        ' The backups above move down into the gap, so this number is read again.
                        CloseGap(c)
                        c = c - 1
                    End If
                    c = c + 1
                Loop
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox("Consult your dealer! " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub ShowHoleTextToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowHoleTextToolStripMenuItem.Click
        Try

            If ListBox1.Text = "" Then
                MsgBox("Mark a file bevor you use an option!", MsgBoxStyle.Critical)
            Else
                Form1.TextBox1.Text = ""
                Dim c, cn
                c = 1
                cn = ""
                ' The same content walk is used only to display the text; nothing is moved.
                Do While My.Computer.FileSystem.FileExists(Form1.Label2.Text & "BlackOutText\temp\temp" & c & ".temp")
                    cn = My.Computer.FileSystem.ReadAllText(Form1.Label2.Text & "BlackOutText\temp\temp" & c & ".temp")
                    If cn = ListBox1.Text Then
                        ' Each matching file gets its own message box, and the form stays open
                        ' afterwards.
                        MsgBox("BlackOutText - contact@mail.example" & vbNewLine & "--------------------------------------------" & vbNewLine & cn, MsgBoxStyle.Information)
                    End If
                    c = c + 1
                Loop
            End If
        Catch ex As Exception
            MsgBox("Consult your dealer! " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Moves each backup above the one that went to the bin down by one number, so that the run
    ''' from temp1 stays unbroken.
    ''' </summary>
    Private Sub CloseGap(ByVal c)
        ' Trace for c = 2 with temp3 and temp4 present: temp3 becomes temp2, temp4 becomes temp3,
        ' and the loop stops when temp5 is missing. Because c is ByVal, the caller's counter is
        ' not changed.
        Do While My.Computer.FileSystem.FileExists(Form1.Label2.Text & "BlackOutText\temp\temp" & c + 1 & ".temp")
            My.Computer.FileSystem.MoveFile(Form1.Label2.Text & "BlackOutText\temp\temp" & c + 1 & ".temp", Form1.Label2.Text & "BlackOutText\temp\temp" & c & ".temp")
            c = c + 1
        Loop
    End Sub

    Private Sub SavedTextsForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Form1.laden runs on every close path, including the user closing the window, before the
        ' empty-box check.
        Form1.laden()
        If Form1.TextBox1.Text = "" Then
            ' Label4 holds Form1's text as it was when this form loaded.
            Form1.TextBox1.Text = Label4.Text
        End If
    End Sub

    Private Sub SavedTextsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The current text is kept here so that FormClosing can restore it if an action
            ' empties the box.
            Label4.Text = Form1.TextBox1.Text
            Dim ci
            ci = 1
            Do While My.Computer.FileSystem.FileExists(Form1.Label2.Text & "BlackOutText\temp\temp" & ci & ".temp")
                ci = ci + 1
            Loop
            ' ci ends one past the last existing number; with temp1 to temp3 present, ci = 4, and
            ' Label3 shows 4.
            Label3.Text = ci
            ' ci > 50 holds once at least 50 numbered files exist.
            If ci > 50 Then
                MsgBox("Attention: If you own more than 50 rescuable files it cut be that sone files won´t be show!", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            MsgBox("Consult your dealer! " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub DelateAllSavedTextesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DelateAllSavedTextesToolStripMenuItem.Click
        Try
            ' The box is cleared, so closing restores the text captured at load.
            Form1.TextBox1.Text = ""
            Dim c
            c = 1
            ' Files are moved without renumbering, so c simply advances, and the loop ends at the
            ' first missing number.
            Do While My.Computer.FileSystem.FileExists(Form1.Label2.Text & "BlackOutText\temp\temp" & c & ".temp")
                ' The same bin rule applies: keep the number if it is free, otherwise use the
                ' first free number from 2.
                If My.Computer.FileSystem.FileExists(Form1.Label2.Text & "BlackOutText\prg\files\bin\" & c & ".temp") Then
                    Dim v
                    v = 2
                    Do While My.Computer.FileSystem.FileExists(Form1.Label2.Text & "BlackOutText\prg\files\bin\" & v & ".temp")
                        v = v + 1
                    Loop
                    My.Computer.FileSystem.MoveFile(Form1.Label2.Text & "BlackOutText\temp\temp" & c & ".temp", Form1.Label2.Text & "BlackOutText\prg\files\bin\" & v & ".temp")
                Else
                    My.Computer.FileSystem.MoveFile(Form1.Label2.Text & "BlackOutText\temp\temp" & c & ".temp", Form1.Label2.Text & "BlackOutText\prg\files\bin\" & c & ".temp")
                End If
                c = c + 1
            Loop
            Me.Close()
        Catch ex As Exception
            MsgBox("Consult your dealer! " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
End Class
