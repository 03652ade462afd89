' Lets the user choose an XML path for the RC project, keeps it in Project and calls SaveProject;
' a toolbar button reuses ToolStripMenuItem25's click.
Imports RC_4._0.Form1
Imports System.Xml
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Xml.Serialization
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripMenuItem25 As System.Windows.Forms.ToolStripMenuItem

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        ' PerformClick raises that menu item's Click event, so its handler runs for the button
        ' too.
        ToolStripMenuItem25.PerformClick()
    End Sub
    Private Sub SaveProjectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveProjectToolStripMenuItem.Click
        On Error Resume Next
        Dim SaveFileDialog1 As New SaveFileDialog()
        SaveFileDialog1.Filter = "RC Project (*.xml)|*.xml"
        SaveFileDialog1.CheckPathExists = True
        SaveFileDialog1.Title = "Save RC project"
        ' Project starts as "", so the first save suggests the default name.
        If Project <> "" Then
            SaveFileDialog1.FileName = Project
        Else
            SaveFileDialog1.FileName = "Analyze_1.xml"
        End If
        ' Cancelling returns before Project changes, so the earlier path stays.
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        If SaveFileDialog1.FileName <> "" Then
            ' Stored first so the next save pre-fills the dialog with this path.
            Project = SaveFileDialog1.FileName
            ToolStripMenuItem26.Visible = True
            SaveProject()
        End If
    End Sub

End Class
