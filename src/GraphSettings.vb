''' <summary>
''' Shows the properties of one of Form1's charts in a PropertyGrid, where they can be changed.
''' Form1 sets Graf (1 Chart1 rainfall, 2 Chart2 discharge, 3 Chart3 single, 4 Chart4 MRC) and
''' then calls Show.
''' </summary>
Public Class GraphSettings

    ''' <summary>
    ''' Form1 calls Show also while this form is open, so the chart is picked on every call
    ''' rather than on Load.
    ''' </summary>
    Public Shadows Sub Show()
        Select Case Form1.Graf
            Case 1 : PropertyGrid1.SelectedObject = Form1.Chart1
            Case 2 : PropertyGrid1.SelectedObject = Form1.Chart2
            Case 3 : PropertyGrid1.SelectedObject = Form1.Chart3
            Case 4 : PropertyGrid1.SelectedObject = Form1.Chart4
        End Select
        MyBase.Show()
        Activate()
    End Sub

    ''' <summary>
    ''' A change deep in the chart (an axis, a series) may not repaint it, so the chart is redrawn
    ''' after every change.
    ''' </summary>
    Private Sub PropertyGrid1_PropertyValueChanged(ByVal s As Object, ByVal e As System.Windows.Forms.PropertyValueChangedEventArgs) Handles PropertyGrid1.PropertyValueChanged
        CType(PropertyGrid1.SelectedObject, Control).Invalidate()
    End Sub
End Class
