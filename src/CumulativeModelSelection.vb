' Lets the user switch up to four curve choices on and off, keeps CumulativeParameterCalibration's
' tab controls in step with them, and redraws Form1.Chart4 from that state. Each check box enables
' or disables its combo box together with the matching tab control. Each combo box's selected
' index is copied onto the matching tab control. When Button1 is clicked, VyriesVyber clears
' Chart4 and plots data from one of two Form1 grids, chosen by Form1.TypMRC. It then adds one
' styled area series for each combo box that is currently enabled.
Imports System.Windows.Forms.DataVisualization.Charting

Public Class CumulativeModelSelection

    ''' <summary>
    ''' ComboBox2 and TabControl3 are switched together so they stay in step. VyriesVyber reads
    ''' ComboBox2.Enabled, not the check box, when deciding whether to add series "2.".
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then
            ComboBox2.Enabled = True
            CumulativeParameterCalibration.TabControl3.Enabled = True
            ' Focus is moved only after enabling, because a disabled control cannot take focus.
            ComboBox2.Focus()
        Else
            ComboBox2.Enabled = False
            CumulativeParameterCalibration.TabControl3.Enabled = False
        End If
    End Sub
    
    ''' <summary>
    ''' Same pattern as CheckBox2, but for ComboBox3 and TabControl4, which decide whether
    ''' VyriesVyber adds series "3.".
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = True Then
            ComboBox3.Enabled = True
            CumulativeParameterCalibration.TabControl4.Enabled = True
            ComboBox3.Focus()
        Else
            CumulativeParameterCalibration.TabControl4.Enabled = False
            ComboBox3.Enabled = False
        End If
    End Sub
   
    ''' <summary>
    ''' Same pattern as CheckBox2, but for ComboBox4 and TabControl5, which decide whether
    ''' VyriesVyber adds series "4.".
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = True Then
            ComboBox4.Enabled = True
            CumulativeParameterCalibration.TabControl5.Enabled = True
            ComboBox4.Focus()
        Else
            ComboBox4.Enabled = False
            CumulativeParameterCalibration.TabControl5.Enabled = False
        End If
    End Sub
   
    ''' <summary>
    ''' The first choice cannot be turned off: clearing the box sets it back to checked. That raises
    ''' this handler a second time with Checked True, and the second pass does nothing. This handler
    ''' never changes ComboBox1.Enabled.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = False Then
            CheckBox1.Checked = True
            ComboBox1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Setting DialogResult ends the dialog without disposing it, so its selections survive for the
    ''' next time it is shown. With Resume Next, the dialog ends even if the redraw raises an error.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error Resume Next
        VyriesVyber()
        Me.DialogResult = DialogResult.OK
    End Sub

    ''' <summary>
    ''' Rebuilds Chart4 from scratch on every call. With On Error Resume Next, a statement that
    ''' fails, such as a cell that cannot convert to Decimal, is skipped and drawing goes on with
    ''' the next statement.
    ''' </summary>
    Public Sub VyriesVyber()
        On Error Resume Next
        Dim Krivka As Integer
        Dim Posun As Integer
        Dim Riadok As Integer
        Dim Zaciatok As Decimal
        Dim Hodnota As Decimal

        With Form1.Chart4
            ' Clearing first makes new series indices start at 0. The Gen branch depends on this
            ' when it addresses Series(0), and the Manual branch when it addresses Series(Krivka).
            .Series.Clear()
            ' If TypMRC is neither "Gen" nor "Manual", no data series is drawn and only the
            ' selection series below are added.
            If Form1.TypMRC = "Gen" Then
               
                .Series.Clear()
                .Series.Add("Evolution MRC")
                .Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Point
                .Series(0).MarkerStyle = DataVisualization.Charting.MarkerStyle.Diamond
                .Series(0).Color = Color.Blue
                .Legends(0).Enabled = True
                ' In each row of DataGridView13, cell 0 holds a start value and the later cells
                ' hold values. A point's x is start + 1 + offset. For example, a row of 5, 0.8,
                ' 0.6, 0 gives points (6, 0.8) and (7, 0.6), then stops.
                For Riadok = 0 To Form1.DataGridView13.Rows.Count - 1
                    Zaciatok = Form1.DataGridView13.Rows.Item(Riadok).Cells(0).Value
                    ' The upper bound is Columns.Count - 2 because Posun + 1 must reach the last
                    ' column and no further.
                    For Posun = 0 To Form1.DataGridView13.Columns.Count - 2
                        Hodnota = Form1.DataGridView13.Rows.Item(Riadok).Cells(Posun + 1).Value
                        ' The first value that is zero or negative ends the row, so any positive
                        ' cells after it in that row are never plotted. An empty cell converts to
                        ' 0 and also ends the row.
                        If Hodnota <= 0D Then Exit For
                        .Series(0).Points.AddXY(Convert.ToDouble(Zaciatok + 1 + Posun), Convert.ToDouble(Hodnota))
                        ' Hodnota is reset to 0 after each point. If the next cell's conversion
                        ' fails and the assignment is skipped, the leftover value is 0, so the row
                        ' ends instead of plotting the previous value again.
                        Hodnota = 0
                    Next Posun
                Next Riadok

            ElseIf Form1.TypMRC = "Manual" Then

                'manual
                For Krivka = 0 To Form1.DataGridView11.Columns.Count - 5
                    ' Adds one line series per column of DataGridView11, except the last four
                    ' columns. For example, 7 columns gives Krivka 0 to 2, so three series come
                    ' from columns 0, 1 and 2. Because of the Clear above, series index equals
                    ' Krivka.
                    .Series.Add("R.C. " & Krivka + 1)

                    .Series(Krivka).ChartType = DataVisualization.Charting.SeriesChartType.Line
                    .Series(Krivka).Color = Color.Blue
                    .Legends(Krivka).Enabled = True
                    For Riadok = 0 To Form1.DataGridView11.Rows.Count - 1
                        ' X is the row number counted from 1, and Y is the cell value as stored,
                        ' so each curve is plotted against row position.
                        .Series(Krivka).Points.AddXY(Riadok + 1, Form1.DataGridView11.Rows.Item(Riadok).Cells(Krivka).Value)
                    Next Riadok
                Next Krivka
            End If
            ' Selection series are added after the data series, in the order 4, 3, 2, 1. Each
            ' styling line addresses the series just added through Series.Count - 1, so the blocks
            ' are independent of how many data series came before. This method gives these area
            ' series a name, a colour and a hatch, but no points.
            If ComboBox4.Enabled = True Then
                .Series.Add("4. " & ComboBox4.Text)
                .Series(.Series.Count - 1).ChartType = DataVisualization.Charting.SeriesChartType.Area
                .Series(.Series.Count - 1).BorderWidth = 2
                .Series(.Series.Count - 1).Color = Color.SeaGreen
                .Series(.Series.Count - 1).BorderColor = Color.SeaGreen
                .Series(.Series.Count - 1).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.Percent50
            End If
            If ComboBox3.Enabled = True Then
                .Series.Add("3. " & ComboBox3.Text)
                .Series(.Series.Count - 1).ChartType = DataVisualization.Charting.SeriesChartType.Area
                .Series(.Series.Count - 1).BorderWidth = 2
                .Series(.Series.Count - 1).Color = Color.Red
                .Series(.Series.Count - 1).BorderColor = Color.Red
                .Series(.Series.Count - 1).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.Percent50
            End If
            If ComboBox2.Enabled = True Then
                .Series.Add("2. " & ComboBox2.Text)
                .Series(.Series.Count - 1).ChartType = DataVisualization.Charting.SeriesChartType.Area
                .Series(.Series.Count - 1).BorderWidth = 2
                .Series(.Series.Count - 1).Color = Color.DarkMagenta
                .Series(.Series.Count - 1).BorderColor = Color.DarkMagenta
                .Series(.Series.Count - 1).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.Percent50
            End If
            ' ComboBox1 is not toggled by any handler here, so whether series "1." appears depends
            ' only on its current Enabled state.
            If ComboBox1.Enabled = True Then
                .Series.Add("1. " & ComboBox1.Text)
                .Series(.Series.Count - 1).ChartType = DataVisualization.Charting.SeriesChartType.Area
                .Series(.Series.Count - 1).BorderWidth = 2
                .Series(.Series.Count - 1).Color = Color.DarkBlue
                .Series(.Series.Count - 1).BorderColor = Color.DarkBlue
                .Series(.Series.Count - 1).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.Percent50
            End If
        End With
    End Sub

 
    ''' <summary>
    ''' Copies the combo index onto TabControl2 for indices 0 to 13, so choosing item 3 shows tab
    ''' page 3. Any other index, including -1 when nothing is selected, leaves the tab page
    ''' unchanged.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        With CumulativeParameterCalibration.TabControl2
            If ComboBox1.SelectedIndex = 0 Then
                .SelectedIndex = 0
            ElseIf ComboBox1.SelectedIndex = 1 Then
                .SelectedIndex = 1
            ElseIf ComboBox1.SelectedIndex = 2 Then
                .SelectedIndex = 2
            ElseIf ComboBox1.SelectedIndex = 3 Then
                .SelectedIndex = 3
            ElseIf ComboBox1.SelectedIndex = 4 Then
                .SelectedIndex = 4
            ElseIf ComboBox1.SelectedIndex = 5 Then
                .SelectedIndex = 5
            ElseIf ComboBox1.SelectedIndex = 6 Then
                .SelectedIndex = 6
            ElseIf ComboBox1.SelectedIndex = 7 Then
                .SelectedIndex = 7
            ElseIf ComboBox1.SelectedIndex = 8 Then
                .SelectedIndex = 8
            ElseIf ComboBox1.SelectedIndex = 9 Then
                .SelectedIndex = 9
            ElseIf ComboBox1.SelectedIndex = 10 Then
                .SelectedIndex = 10
            ElseIf ComboBox1.SelectedIndex = 11 Then
                .SelectedIndex = 11
            ElseIf ComboBox1.SelectedIndex = 12 Then
                .SelectedIndex = 12
            ElseIf ComboBox1.SelectedIndex = 13 Then
                .SelectedIndex = 13
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same index copy as ComboBox1, from ComboBox2 onto TabControl3. That tab control is enabled
    ''' only while CheckBox2 is checked.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        With CumulativeParameterCalibration.TabControl3
            If ComboBox2.SelectedIndex = 0 Then
                .SelectedIndex = 0
            ElseIf ComboBox2.SelectedIndex = 1 Then
                .SelectedIndex = 1
            ElseIf ComboBox2.SelectedIndex = 2 Then
                .SelectedIndex = 2
            ElseIf ComboBox2.SelectedIndex = 3 Then
                .SelectedIndex = 3
            ElseIf ComboBox2.SelectedIndex = 4 Then
                .SelectedIndex = 4
            ElseIf ComboBox2.SelectedIndex = 5 Then
                .SelectedIndex = 5
            ElseIf ComboBox2.SelectedIndex = 6 Then
                .SelectedIndex = 6
            ElseIf ComboBox2.SelectedIndex = 7 Then
                .SelectedIndex = 7
            ElseIf ComboBox2.SelectedIndex = 8 Then
                .SelectedIndex = 8
            ElseIf ComboBox2.SelectedIndex = 9 Then
                .SelectedIndex = 9
            ElseIf ComboBox2.SelectedIndex = 10 Then
                .SelectedIndex = 10
            ElseIf ComboBox2.SelectedIndex = 11 Then
                .SelectedIndex = 11
            ElseIf ComboBox2.SelectedIndex = 12 Then
                .SelectedIndex = 12
            ElseIf ComboBox2.SelectedIndex = 13 Then
                .SelectedIndex = 13
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same index copy as ComboBox1, from ComboBox3 onto TabControl4. That tab control is enabled
    ''' only while CheckBox3 is checked.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        With CumulativeParameterCalibration.TabControl4
            If ComboBox3.SelectedIndex = 0 Then
                .SelectedIndex = 0
            ElseIf ComboBox3.SelectedIndex = 1 Then
                .SelectedIndex = 1
            ElseIf ComboBox3.SelectedIndex = 2 Then
                .SelectedIndex = 2
            ElseIf ComboBox3.SelectedIndex = 3 Then
                .SelectedIndex = 3
            ElseIf ComboBox3.SelectedIndex = 4 Then
                .SelectedIndex = 4
            ElseIf ComboBox3.SelectedIndex = 5 Then
                .SelectedIndex = 5
            ElseIf ComboBox3.SelectedIndex = 6 Then
                .SelectedIndex = 6
            ElseIf ComboBox3.SelectedIndex = 7 Then
                .SelectedIndex = 7
            ElseIf ComboBox3.SelectedIndex = 8 Then
                .SelectedIndex = 8
            ElseIf ComboBox3.SelectedIndex = 9 Then
                .SelectedIndex = 9
            ElseIf ComboBox3.SelectedIndex = 10 Then
                .SelectedIndex = 10
            ElseIf ComboBox3.SelectedIndex = 11 Then
                .SelectedIndex = 11
            ElseIf ComboBox3.SelectedIndex = 12 Then
                .SelectedIndex = 12
            ElseIf ComboBox3.SelectedIndex = 13 Then
                .SelectedIndex = 13
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same index copy as ComboBox1, from ComboBox4 onto TabControl5. That tab control is enabled
    ''' only while CheckBox4 is checked.
    ''' </summary>
    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        With CumulativeParameterCalibration.TabControl5
            If ComboBox4.SelectedIndex = 0 Then
                .SelectedIndex = 0
            ElseIf ComboBox4.SelectedIndex = 1 Then
                .SelectedIndex = 1
            ElseIf ComboBox4.SelectedIndex = 2 Then
                .SelectedIndex = 2
            ElseIf ComboBox4.SelectedIndex = 3 Then
                .SelectedIndex = 3
            ElseIf ComboBox4.SelectedIndex = 4 Then
                .SelectedIndex = 4
            ElseIf ComboBox4.SelectedIndex = 5 Then
                .SelectedIndex = 5
            ElseIf ComboBox4.SelectedIndex = 6 Then
                .SelectedIndex = 6
            ElseIf ComboBox4.SelectedIndex = 7 Then
                .SelectedIndex = 7
            ElseIf ComboBox4.SelectedIndex = 8 Then
                .SelectedIndex = 8
            ElseIf ComboBox4.SelectedIndex = 9 Then
                .SelectedIndex = 9
            ElseIf ComboBox4.SelectedIndex = 10 Then
                .SelectedIndex = 10
            ElseIf ComboBox4.SelectedIndex = 11 Then
                .SelectedIndex = 11
            ElseIf ComboBox4.SelectedIndex = 12 Then
                .SelectedIndex = 12
            ElseIf ComboBox4.SelectedIndex = 13 Then
                .SelectedIndex = 13
            End If
        End With
    End Sub


End Class
