<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SavedTextsForm
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SavedTextsForm))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.RescueTextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RescueTextAndDelateFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DelateSavedTextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DelateAllSavedTextesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowHoleTextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(261, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "There are some Texts, which are saved automatically!"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 268)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(499, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RescueTextToolStripMenuItem, Me.RescueTextAndDelateFileToolStripMenuItem, Me.DelateSavedTextToolStripMenuItem, Me.DelateAllSavedTextesToolStripMenuItem, Me.ShowHoleTextToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = My.Resources.Resources.Update1
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(29, 20)
        Me.ToolStripDropDownButton1.Text = "ToolStripDropDownButton1"
        '
        'RescueTextToolStripMenuItem
        '
        Me.RescueTextToolStripMenuItem.Name = "RescueTextToolStripMenuItem"
        Me.RescueTextToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.RescueTextToolStripMenuItem.Text = "Rescue text"
        '
        'RescueTextAndDelateFileToolStripMenuItem
        '
        Me.RescueTextAndDelateFileToolStripMenuItem.Name = "RescueTextAndDelateFileToolStripMenuItem"
        Me.RescueTextAndDelateFileToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.RescueTextAndDelateFileToolStripMenuItem.Text = "Rescue text and delate file"
        '
        'DelateSavedTextToolStripMenuItem
        '
        Me.DelateSavedTextToolStripMenuItem.Name = "DelateSavedTextToolStripMenuItem"
        Me.DelateSavedTextToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.DelateSavedTextToolStripMenuItem.Text = "Delate saved text"
        '
        'DelateAllSavedTextesToolStripMenuItem
        '
        Me.DelateAllSavedTextesToolStripMenuItem.Name = "DelateAllSavedTextesToolStripMenuItem"
        Me.DelateAllSavedTextesToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.DelateAllSavedTextesToolStripMenuItem.Text = "Delate all saved textes"
        '
        'ShowHoleTextToolStripMenuItem
        '
        Me.ShowHoleTextToolStripMenuItem.Name = "ShowHoleTextToolStripMenuItem"
        Me.ShowHoleTextToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.ShowHoleTextToolStripMenuItem.Text = "Show hole text"
        '
        'ListBox1
        '
        Me.ListBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(0, 30)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(499, 238)
        Me.ListBox1.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(278, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Resuable files: "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(363, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Load..."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(409, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Label4"
        Me.Label4.Visible = False
        '
        'SavedTextsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(499, 290)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "SavedTextsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Saved Texts"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents RescueTextToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DelateSavedTextToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowHoleTextToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RescueTextAndDelateFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DelateAllSavedTextesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
