' Lets the user pick up to four models, one per slot, and shows each choice on the
' SingleParameterCalibration form, then draws a comparison chart on Form1. Each slot has a check
' box, a combo box and a tab control on SingleParameterCalibration. Checking a box unlocks that
' slot's combo box and tab control together. Picking an item in a combo box turns that slot's tab
' control to the page at the same position. Button1 rebuilds Form1.Chart3 with a Discharge area
' series plus one line series for each slot whose combo box is enabled, then closes the dialog
' with OK.
Imports System.Windows.Forms.DataVisualization.Charting

Public Class SingleModelSelection


    ''' <summary>
    ''' The combo box and its tab control are enabled or disabled together, so a slot is either
    ''' fully usable or fully locked; Button1_Click later reads the combo box's Enabled flag to
    ''' decide whether to plot this slot.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then
            ComboBox2.Enabled = True
            SingleParameterCalibration.TabControl3.Enabled = True
            ' Moving focus to the newly enabled combo box lets the user pick a model right away.
            ComboBox2.Focus()
        Else
            ComboBox2.Enabled = False
            SingleParameterCalibration.TabControl3.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Slot 3 follows the same rule as slot 2, pairing ComboBox3 with TabControl4.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = True Then
            ComboBox3.Enabled = True
            SingleParameterCalibration.TabControl4.Enabled = True
            ComboBox3.Focus()
        Else
            SingleParameterCalibration.TabControl4.Enabled = False
            ComboBox3.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Slot 4 pairs ComboBox4 with TabControl5 in the same way.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = True Then
            ComboBox4.Enabled = True
            SingleParameterCalibration.TabControl5.Enabled = True
            ComboBox4.Focus()
        Else
            ComboBox4.Enabled = False
            SingleParameterCalibration.TabControl5.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Slot 1 cannot be switched off, because any uncheck is reverted at once. Setting Checked back
    ''' to True raises this event again, and that second call does nothing because the box is then
    ''' checked.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = False Then
            CheckBox1.Checked = True
            ComboBox1.Focus()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Any statement in the chart rebuild that raises an error is skipped and the rest still
        ' runs, so the dialog still closes with OK.
        On Error Resume Next


        With Form1.Chart3
            ' The chart is rebuilt from scratch, so Discharge is always index 0.
            .Series.Clear()

            .Series.Add("Discharge")
            .Series(0).ChartType = SeriesChartType.Area
            .Series(0).Color = Color.DodgerBlue

            ' Slot 1 is plotted only while ComboBox1 is enabled, and nothing in this form changes
            ' that flag.
            If ComboBox1.Enabled = True Then

                ' The "1. " to "4. " prefixes tie each legend entry to its slot and keep the names
                ' different even when two slots choose the same model.
                .Series.Add("1. " & ComboBox1.Text)
                .Series(1).ChartType = SeriesChartType.Line
                .Series(1).BorderWidth = 2
                .Series(1).Color = Color.DarkBlue

            End If

            ' The fixed index 2 names this series only while the slot 1 series sits at index 1
            ' ahead of it.
            If ComboBox2.Enabled = True Then
                .Series.Add("2. " & ComboBox2.Text)
                .Series(2).ChartType = SeriesChartType.Line
                .Series(2).BorderWidth = 2
                .Series(2).Color = Color.DarkMagenta
            End If
            If ComboBox3.Enabled = True Then
                .Series.Add("3. " & ComboBox3.Text)
                ' Count - 1 always points at the series just added. For example, with slots 1 and
                ' 3 enabled, the slot 3 series lands at index 2.
                .Series(.Series.Count - 1).ChartType = SeriesChartType.Line
                .Series(.Series.Count - 1).BorderWidth = 2
                .Series(.Series.Count - 1).Color = Color.Red
            End If

            If ComboBox4.Enabled = True Then
                .Series.Add("4. " & ComboBox4.Text)
                .Series(.Series.Count - 1).ChartType = SeriesChartType.Line
                .Series(.Series.Count - 1).BorderWidth = 2
                .Series(.Series.Count - 1).Color = Color.SeaGreen
            End If
        End With

        ' Setting DialogResult ends the dialog without disposing the form, so its check and model
        ' choices stay in place for the next time it is shown.
        Me.DialogResult = DialogResult.OK

    End Sub


    ''' <summary>
    ''' The tab page shown is the one at the same position as the chosen item; for example, picking
    ''' item 5 shows page 5 of TabControl2. Indices outside 0 to 13, including -1 when the selection
    ''' is cleared, leave the current page unchanged.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        With SingleParameterCalibration.TabControl2
            Select Case ComboBox1.SelectedIndex
                Case 0
                    .SelectedIndex = 0
                Case 1
                    .SelectedIndex = 1
                Case 2
                    .SelectedIndex = 2
                Case 3
                    .SelectedIndex = 3
                Case 4
                    .SelectedIndex = 4
                Case 5
                    .SelectedIndex = 5
                Case 6
                    .SelectedIndex = 6
                Case 7
                    .SelectedIndex = 7
                Case 8
                    .SelectedIndex = 8
                Case 9
                    .SelectedIndex = 9
                Case 10
                    .SelectedIndex = 10
                Case 11
                    .SelectedIndex = 11
                Case 12
                    .SelectedIndex = 12
                Case 13
                    .SelectedIndex = 13
            End Select
        End With
    End Sub

    ''' <summary>
    ''' This mirrors slot 1 for slot 2, driving TabControl3. The page changes even while the tab
    ''' control is disabled, so the choice is already in place when the slot is unlocked.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        With SingleParameterCalibration.TabControl3
            Select Case ComboBox2.SelectedIndex
                Case 0
                    .SelectedIndex = 0
                Case 1
                    .SelectedIndex = 1
                Case 2
                    .SelectedIndex = 2
                Case 3
                    .SelectedIndex = 3
                Case 4
                    .SelectedIndex = 4
                Case 5
                    .SelectedIndex = 5
                Case 6
                    .SelectedIndex = 6
                Case 7
                    .SelectedIndex = 7
                Case 8
                    .SelectedIndex = 8
                Case 9
                    .SelectedIndex = 9
                Case 10
                    .SelectedIndex = 10
                Case 11
                    .SelectedIndex = 11
                Case 12
                    .SelectedIndex = 12
                Case 13
                    .SelectedIndex = 13
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Slot 3's combo box drives TabControl4 with the same index mapping.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        With SingleParameterCalibration.TabControl4
            Select Case ComboBox3.SelectedIndex
                Case 0
                    .SelectedIndex = 0
                Case 1
                    .SelectedIndex = 1
                Case 2
                    .SelectedIndex = 2
                Case 3
                    .SelectedIndex = 3
                Case 4
                    .SelectedIndex = 4
                Case 5
                    .SelectedIndex = 5
                Case 6
                    .SelectedIndex = 6
                Case 7
                    .SelectedIndex = 7
                Case 8
                    .SelectedIndex = 8
                Case 9
                    .SelectedIndex = 9
                Case 10
                    .SelectedIndex = 10
                Case 11
                    .SelectedIndex = 11
                Case 12
                    .SelectedIndex = 12
                Case 13
                    .SelectedIndex = 13
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Slot 4's combo box drives TabControl5 with the same index mapping.
    ''' </summary>
    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        With SingleParameterCalibration.TabControl5
            Select Case ComboBox4.SelectedIndex
                Case 0
                    .SelectedIndex = 0
                Case 1
                    .SelectedIndex = 1
                Case 2
                    .SelectedIndex = 2
                Case 3
                    .SelectedIndex = 3
                Case 4
                    .SelectedIndex = 4
                Case 5
                    .SelectedIndex = 5
                Case 6
                    .SelectedIndex = 6
                Case 7
                    .SelectedIndex = 7
                Case 8
                    .SelectedIndex = 8
                Case 9
                    .SelectedIndex = 9
                Case 10
                    .SelectedIndex = 10
                Case 11
                    .SelectedIndex = 11
                Case 12
                    .SelectedIndex = 12
                Case 13
                    .SelectedIndex = 13
            End Select

        End With
    End Sub
End Class
