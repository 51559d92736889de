Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

' The tests share the program's windows, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the main window as the program does, with its data folder (Form1.Label2) pointed at a
''' fresh temporary folder. Message boxes and input boxes are answered from Answer's queue by a
''' timer, their prompts kept in Shown; one that nothing answers gets its first button, so that a
''' test fails instead of hanging. Every window is closed again after the test.
''' </summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    Protected ReadOnly Data As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()) & "/"
    Protected ReadOnly Main As Form1 = BlackOutText.My.MyProject.Forms.Form1
    Protected ReadOnly Shown As New List(Of String)
    Private ReadOnly answers As New Queue(Of String)
    Private WithEvents boxes As New Timer With {.Interval = 100, .Enabled = True}

    Protected Sub New()
        Main.Show()
        Main.Label2.Text = Data
        Main.laden()
    End Sub

    Protected Sub Answer(ByVal ParamArray texts() As String)
        For Each reply In texts
            answers.Enqueue(reply)
        Next
    End Sub

    Private Sub boxes_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles boxes.Tick
        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso f.DialogResult = DialogResult.None).ToList()
            Dim reply = If(answers.Count > 0, answers.Dequeue(), Nothing)
            Dim prompt = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If prompt Is Nothing Then
                If reply IsNot Nothing Then box.Controls.OfType(Of TextBox)().First().Text = reply
                CType(box.AcceptButton, Button).PerformClick()
            Else
                Shown.Add(prompt.GetValue(box))
                box.Controls.OfType(Of Button)().First(Function(b) reply Is Nothing OrElse b.Text = reply).PerformClick()
            End If
        Next
    End Sub

    ''' <summary>Lets the windows and timers run until the condition holds, five seconds at most.</summary>
    Protected Shared Function WaitUntil(ByVal condition As Func(Of Boolean)) As Boolean
        Dim watch = Stopwatch.StartNew()
        Do Until condition() OrElse watch.ElapsedMilliseconds > 5000
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return condition()
    End Function

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        boxes.Dispose()
        For Each window In Application.OpenForms.Cast(Of Form)().Reverse().ToList()
            window.Close()
        Next
        Directory.Delete(Data, True)
    End Sub
End Class
