' Stand-in for the browser engine and the printer behind WebBrowser: Mono's WebBrowser keeps no
' DocumentText and can't print. This one paints the document as plain text; Print writes the
' document's text to standard output, one printed copy a call, and ShowPrintPreviewDialog writes
' it there under a line saying that it is the print preview.
Namespace Global.System.Windows.Forms
    Public Class WebBrowser
        Inherits Control

        Private documentTextValue As String = ""

        Public Property DocumentText As String
            Get
                Return documentTextValue
            End Get
            Set(ByVal value As String)
                documentTextValue = value
                Invalidate()
            End Set
        End Property

        Public Sub Print()
            Console.WriteLine(documentTextValue)
        End Sub

        Public Sub ShowPrintPreviewDialog()
            Console.WriteLine("Print preview:")
            Console.WriteLine(documentTextValue)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.DrawString(documentTextValue, Font, Brushes.Black, ClientRectangle)
        End Sub
    End Class
End Namespace
