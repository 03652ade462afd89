''' <summary>
''' Gathers per-period results held on other forms into one grid and saves that grid as
''' tab-separated text. The load handler first lays out a numbered row for each period with its
''' start, end and length in days, read from Form1. It then appends one block of columns per active
''' subregime: a column holding the model name, followed by that model's parameters copied as text
''' from the matching grid on SingleParameterCalibration. The model for each block is the selected
''' index of a combo box on SingleModelSelection, and blocks two to four appear only while their
''' combo box is enabled, so those forms must already hold filled data when this form loads. Button1
''' writes the finished grid, headers first, to a file the user names.
''' </summary>
Public Class SingleResultTable

    ''' <summary>
    ''' Runs when the form loads and rebuilds DataGridView1 from scratch. The steps must stay in
    ''' this order: fixed columns and rows first, then the first subregime block, then the optional
    ''' blocks, because each block takes its starting column index from the column count at that
    ''' moment. Nothing is recalculated here; every value is read from Form1, SingleModelSelection
    ''' and SingleParameterCalibration.
    ''' </summary>
    Private Sub SingleResultTable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' stbcol is the index of the current block's model-name column, with parameters at
        ' stbcol+1 onward. start and finish are declared outside the loop, so they keep their
        ' value from one pass to the next.
        Dim i, stbcol As Integer
        Dim start, finish As Date

        ' With On Error Resume Next, any statement that raises an error is skipped and the next
        ' one runs. A calibration grid with fewer rows than this table, or a cell whose Value is
        ' Nothing so that ToString fails, therefore leaves that cell empty rather than stopping
        ' the fill, and the cursor reset at the end is always reached.
        On Error Resume Next
        ' Both this form and Form1 show the wait cursor while the grid is filled; they are reset
        ' together at the end of the handler.
        Me.Cursor = Cursors.WaitCursor
        Form1.Cursor = Cursors.WaitCursor
        ' Starting from no columns makes the layout built below the only one in the grid, however
        ' often the form is loaded.
        DataGridView1.Columns.Clear()
        ' A DataGridView needs at least one column before rows can be added, which is why Nr. is
        ' created ahead of Rows.Add; every column added afterwards automatically gets a cell in
        ' each existing row.
        DataGridView1.Columns.Add("A", "Nr.")
        ' One row per period, counted as Form1.DataGridView7's rows minus one: six rows there give
        ' five rows here. A count below one makes Rows.Add raise an error, which is skipped, and
        ' the table then has no data rows, so every fill loop below does nothing.
        DataGridView1.Rows.Add(Form1.DataGridView7.Rows.Count - 1)
        ' Start and End hold the period bounds as short date text and Days holds the numeric
        ' length; with Nr. at index 0 these take indexes 1 to 3.
        DataGridView1.Columns.Add("A", "Start")
        DataGridView1.Columns.Add("A", "End")
        DataGridView1.Columns.Add("A", "Days")
        ' Widths are in pixels; the fixed columns are narrow because they hold a short index, two
        ' short dates and a day count.
        DataGridView1.Columns(0).Width = 30
        DataGridView1.Columns(1).Width = 70
        DataGridView1.Columns(2).Width = 70
        DataGridView1.Columns(3).Width = 35


        ' The loop stops one row short of Rows.Count, so the last grid row (the new-row
        ' placeholder when the grid allows user-added rows) is never filled. Every later fill loop
        ' and the save in Button1_Click use the same bound.
        For i = 0 To Me.DataGridView1.Rows.Count - 2
            ' Numbering is one-based for display while i stays zero-based for indexing.
            DataGridView1.Rows(i).Cells(0).Value = i + 1

            ' Start and end come from columns 0 and 1 of Form1.DataGridView5, row for row. If
            ' CDate fails on an empty or non-date cell, the assignment is skipped and the variable
            ' keeps the previous row's date (or the default Date on the first row), which then
            ' flows into this row's dates and day count.
            start = CDate(Form1.DataGridView5.Rows(i).Cells(0).Value)
            finish = CDate(Form1.DataGridView5.Rows(i).Cells(1).Value)
            ' ToShortDateString formats with the current culture's short date pattern, so the text
            ' shown and saved differs between regional settings.
            DataGridView1.Rows(i).Cells(1).Value = start.ToShortDateString
            DataGridView1.Rows(i).Cells(2).Value = finish.ToShortDateString
            ' ToOADate expresses a date as days since a fixed base, with the time of day as the
            ' fraction, so the difference is the period length in days including part days: a
            ' start at midnight and an end ten days later at noon give 10.5. A finish before the
            ' start yields a negative number.
            DataGridView1.Rows(i).Cells(3).Value = finish.ToOADate - start.ToOADate

        Next
        ' The first subregime block always follows the four fixed columns, so its model-name
        ' column lands at index 4.
        DataGridView1.Columns.Add("A", "1.subregime")
        ' stbcol is read after the header is added, giving that header's own index. Example:
        ' columns 0 to 3 are fixed, so stbcol is 4 and a linear reservoir puts Q_0 at 5 and k at
        ' 6.
        stbcol = DataGridView1.Columns.Count - 1


        ' SelectedIndex picks one of fourteen models, 0 to 13, and each case adds that model's
        ' parameter headers, sets their widths and copies the values. An index of -1 (nothing
        ' selected) matches no case, leaving only the 1.subregime header with empty cells beneath
        ' it.
        Select Case SingleModelSelection.ComboBox1.SelectedIndex
            ' Source grids follow a fixed numbering on SingleParameterCalibration: subregime s
            ' with model index c reads DataGridView number 14×(s−1)+c+1. Here s=1 and c=0 give
            ' DataGridView1; the same model in subregime 4 reads DataGridView43.
            Case Is = 0 'Linear reservoir
                DataGridView1.Columns.Add("A", "Q_0")
                DataGridView1.Columns.Add("A", "k")

                ' Only parameter columns get a fixed width of 40; the model-name column keeps the
                ' default width.
                DataGridView1.Columns(stbcol + 1).Width = 40
                DataGridView1.Columns(stbcol + 2).Width = 40


                ' Row i of this table takes row i of the calibration grid, and parameter p of the
                ' model comes from that grid's column p−1. ToString stores the value as text, so
                ' the table and the saved file show it as the calibration grid's value converts to
                ' a string.
                For i = 0 To Me.DataGridView1.Rows.Count - 2
                    ' The model name is written into every row even though it is the same for the
                    ' whole column, so each saved line names its own model.
                    DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Linear reservoir"
                    DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView1.Rows(i).Cells(0).Value.ToString
                    DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView1.Rows(i).Cells(1).Value.ToString

                Next
            ' Horton double exponential has three parameters, Q_0, α2 and m, read from columns 0
            ' to 2 of DataGridView2; the block spans stbcol to stbcol+3.
            Case Is = 1 'Horton Double exponential
                DataGridView1.Columns.Add("A", "Q_0")
                DataGridView1.Columns.Add("A", "α2")
                DataGridView1.Columns.Add("A", "m")

                DataGridView1.Columns(stbcol + 1).Width = 40
                DataGridView1.Columns(stbcol + 2).Width = 40
                DataGridView1.Columns(stbcol + 3).Width = 40

                For i = 0 To Me.DataGridView1.Rows.Count - 2
                    DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Horton Double exponential"
                    DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView2.Rows(i).Cells(0).Value.ToString
                    DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView2.Rows(i).Cells(1).Value.ToString
                    DataGridView1.Rows(i).Cells(stbcol + 3).Value = SingleParameterCalibration.DataGridView2.Rows(i).Cells(2).Value.ToString

                Next
            ' Coutagne model: Q_0, α0 and n from columns 0 to 2 of DataGridView3.
            Case Is = 2 'model Coutagne 
                DataGridView1.Columns.Add("A", "Q_0")
                DataGridView1.Columns.Add("A", "α0")
                DataGridView1.Columns.Add("A", "n")

                DataGridView1.Columns(stbcol + 1).Width = 40
                DataGridView1.Columns(stbcol + 2).Width = 40
                DataGridView1.Columns(stbcol + 3).Width = 40

                For i = 0 To Me.DataGridView1.Rows.Count - 2
                    DataGridView1.Rows(i).Cells(stbcol + 0).Value = "model Coutagne "
                    DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView3.Rows(i).Cells(0).Value.ToString
                    DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView3.Rows(i).Cells(1).Value.ToString
                    DataGridView1.Rows(i).Cells(stbcol + 3).Value = SingleParameterCalibration.DataGridView3.Rows(i).Cells(2).Value.ToString

                Next
            ' Padilla is the widest block: four parameters (Q_0, Q_c, α0, n) from columns 0 to 3
            ' of DataGridView4, so it fills stbcol+1 to stbcol+4 and pushes any later block four
            ' columns further right.
            Case Is = 3 'model Padilla 
                DataGridView1.Columns.Add("A", "Q_0")
                DataGridView1.Columns.Add("A", "Q_c")
                DataGridView1.Columns.Add("A", "α0")
                DataGridView1.Columns.Add("A", "n")

                DataGridView1.Columns(stbcol + 1).Width = 40
                DataGridView1.Columns(stbcol + 2).Width = 40
                DataGridView1.Columns(stbcol + 3).Width = 40
                DataGridView1.Columns(stbcol + 4).Width = 40

                For i = 0 To Me.DataGridView1.Rows.Count - 2
                    DataGridView1.Rows(i).Cells(stbcol + 0).Value = "model Padilla "
                    DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView4.Rows(i).Cells(0).Value.ToString
                    DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView4.Rows(i).Cells(1).Value.ToString
                    DataGridView1.Rows(i).Cells(stbcol + 3).Value = SingleParameterCalibration.DataGridView4.Rows(i).Cells(2).Value.ToString
                    DataGridView1.Rows(i).Cells(stbcol + 4).Value = SingleParameterCalibration.DataGridView4.Rows(i).Cells(3).Value.ToString

                Next
            ' Case 4 has no Q_0 column; its two parameters α and k come from columns 0 and 1 of
            ' DataGridView5.
            Case Is = 4 'Chanel Bank Storage
                DataGridView1.Columns.Add("A", "α")
                DataGridView1.Columns.Add("A", "k")

                DataGridView1.Columns(stbcol + 1).Width = 40
                DataGridView1.Columns(stbcol + 2).Width = 40


                For i = 0 To Me.DataGridView1.Rows.Count - 2
                    DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Chanel Bank Storage"
                    DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView5.Rows(i).Cells(0).Value.ToString
                    DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView5.Rows(i).Cells(1).Value.ToString

                Next
            ' Exponential reservoir: Q_0 and ø from columns 0 and 1 of DataGridView6.
            Case Is = 5 'Exponential reservoir
                DataGridView1.Columns.Add("A", "Q_0")
                DataGridView1.Columns.Add("A", "ø")

                DataGridView1.Columns(stbcol + 1).Width = 40
                DataGridView1.Columns(stbcol + 2).Width = 40


                For i = 0 To Me.DataGridView1.Rows.Count - 2
                    DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Exponential reservoir"
                    DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView6.Rows(i).Cells(0).Value.ToString
                    DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView6.Rows(i).Cells(1).Value.ToString

                Next
            ' Power-law reservoir: Q_0, α and β from columns 0 to 2 of DataGridView7 on
            ' SingleParameterCalibration, which is a different grid from Form1.DataGridView7 used
            ' above for the row count.
            Case Is = 6 'Power-law reservoir
                DataGridView1.Columns.Add("A", "Q_0")
                DataGridView1.Columns.Add("A", "α")
                DataGridView1.Columns.Add("A", "β")

                DataGridView1.Columns(stbcol + 1).Width = 40
                DataGridView1.Columns(stbcol + 2).Width = 40
                DataGridView1.Columns(stbcol + 3).Width = 40

                For i = 0 To Me.DataGridView1.Rows.Count - 2
                    DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Power-law reservoir"
                    DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView7.Rows(i).Cells(0).Value.ToString
                    DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView7.Rows(i).Cells(1).Value.ToString
                    DataGridView1.Rows(i).Cells(stbcol + 3).Value = SingleParameterCalibration.DataGridView7.Rows(i).Cells(2).Value.ToString

                Next
            ' Case 7 reads Q_0 and α_3 from DataGridView8.
            Case Is = 7 'Depuit-Boussinnesq aquifer storage
                DataGridView1.Columns.Add("A", "Q_0")
                DataGridView1.Columns.Add("A", "α_3")

                DataGridView1.Columns(stbcol + 1).Width = 40
                DataGridView1.Columns(stbcol + 2).Width = 40


                For i = 0 To Me.DataGridView1.Rows.Count - 2
                    DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Depuit-Boussinnesq aquifer storage"
                    DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView8.Rows(i).Cells(0).Value.ToString
                    DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView8.Rows(i).Cells(1).Value.ToString

                Next
            ' Cases 8 and 9 both show α_1 and α_2 and differ only in the model name and the source
            ' grid, DataGridView9 here and DataGridView10 next.
            Case Is = 8 'Deppresion Storage - Detention Storage
                DataGridView1.Columns.Add("A", "α_1")
                DataGridView1.Columns.Add("A", "α_2")

                DataGridView1.Columns(stbcol + 1).Width = 40
                DataGridView1.Columns(stbcol + 2).Width = 40


                For i = 0 To Me.DataGridView1.Rows.Count - 2
                    DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Deppresion Storage - Detention Storage"
                    DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView9.Rows(i).Cells(0).Value.ToString
                    DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView9.Rows(i).Cells(1).Value.ToString

                Next
            Case Is = 9 'Cavern storage
                DataGridView1.Columns.Add("A", "α_1")
                DataGridView1.Columns.Add("A", "α_2")

                DataGridView1.Columns(stbcol + 1).Width = 40
                DataGridView1.Columns(stbcol + 2).Width = 40


                For i = 0 To Me.DataGridView1.Rows.Count - 2
                    DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Cavern storage"
                    DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView10.Rows(i).Cells(0).Value.ToString
                    DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView10.Rows(i).Cells(1).Value.ToString

                Next
            ' Case 10 has three parameters without Q_0: α_1, υ and b from columns 0 to 2 of
            ' DataGridView11.
            Case Is = 10 'Hyperbola reservoir
                DataGridView1.Columns.Add("A", "α_1")
                DataGridView1.Columns.Add("A", "υ")
                DataGridView1.Columns.Add("A", "b")

                DataGridView1.Columns(stbcol + 1).Width = 40
                DataGridView1.Columns(stbcol + 2).Width = 40
                DataGridView1.Columns(stbcol + 3).Width = 40

                For i = 0 To Me.DataGridView1.Rows.Count - 2
                    DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Hyperbola reservoir"
                    DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView11.Rows(i).Cells(0).Value.ToString
                    DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView11.Rows(i).Cells(1).Value.ToString
                    DataGridView1.Rows(i).Cells(stbcol + 3).Value = SingleParameterCalibration.DataGridView11.Rows(i).Cells(2).Value.ToString

                Next
            ' Constant reservoir is the narrowest block: a single α column from column 0 of
            ' DataGridView12, so the block occupies just stbcol and stbcol+1.
            Case Is = 11 'Constant reservoir
                DataGridView1.Columns.Add("A", "α")
                DataGridView1.Columns(stbcol + 1).Width = 40

                For i = 0 To Me.DataGridView1.Rows.Count - 2
                    DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Constant reservoir"
                    DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView12.Rows(i).Cells(0).Value.ToString

                Next
            ' Turbulent flow model: Q_0 and β from DataGridView13.
            Case Is = 12 'Turbulent flow model
                DataGridView1.Columns.Add("A", "Q_0")
                DataGridView1.Columns.Add("A", "β")
                DataGridView1.Columns(stbcol + 1).Width = 40
                DataGridView1.Columns(stbcol + 2).Width = 40

                For i = 0 To Me.DataGridView1.Rows.Count - 2
                    DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Turbulent flow model"
                    DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView13.Rows(i).Cells(0).Value.ToString
                    DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView13.Rows(i).Cells(1).Value.ToString
                Next
            ' The last model index, 13, reads Q_0, α and n from DataGridView14; any index above 13
            ' matches no case and leaves the block with its header only.
            Case Is = 13 'Hyperbolic function model
                DataGridView1.Columns.Add("A", "Q_0")
                DataGridView1.Columns.Add("A", "α")
                DataGridView1.Columns.Add("A", "n")

                DataGridView1.Columns(stbcol + 1).Width = 40
                DataGridView1.Columns(stbcol + 2).Width = 40
                DataGridView1.Columns(stbcol + 3).Width = 40

                For i = 0 To Me.DataGridView1.Rows.Count - 2
                    DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Hyperbolic function model"
                    DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView14.Rows(i).Cells(0).Value.ToString
                    DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView14.Rows(i).Cells(1).Value.ToString
                    DataGridView1.Rows(i).Cells(stbcol + 3).Value = SingleParameterCalibration.DataGridView14.Rows(i).Cells(2).Value.ToString

                Next
        End Select


        ' Later subregimes are added only while their combo box on SingleModelSelection is
        ' enabled; ComboBox1 has no such check, so the first block is always present. Each block
        ' appends to the right of whatever columns already exist.
        If SingleModelSelection.ComboBox2.Enabled = True Then
            DataGridView1.Columns.Add("A", "2.subregime")
            ' Recomputing stbcol after the header keeps the stbcol+n offsets in the cases valid
            ' however wide the first block was. Example: a first-block linear reservoir uses
            ' columns 4 to 6, so 2.subregime sits at 7 and its Q_0 at 8.
            stbcol = DataGridView1.Columns.Count - 1
            ' Same fourteen models as the first block, reading DataGridView15 to DataGridView28,
            ' that is model index plus 15.
            Select Case SingleModelSelection.ComboBox2.SelectedIndex
                Case Is = 0 'Linear reservoir
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "k")

                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40


                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Linear reservoir"
                        ' For a second-subregime linear reservoir the values come from
                        ' DataGridView15, not DataGridView1, so each subregime keeps its own
                        ' calibrated parameters even when both use the same model.
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView15.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView15.Rows(i).Cells(1).Value.ToString

                    Next
                ' Horton double exponential for the second subregime: three values from
                ' DataGridView16, placed at stbcol+1 to stbcol+3.
                Case Is = 1 'Horton Double exponential
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "α2")
                    DataGridView1.Columns.Add("A", "m")

                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40
                    DataGridView1.Columns(stbcol + 3).Width = 40

                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Horton Double exponential"
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView16.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView16.Rows(i).Cells(1).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 3).Value = SingleParameterCalibration.DataGridView16.Rows(i).Cells(2).Value.ToString

                    Next
                Case Is = 2 'model Coutagne 
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "α0")
                    DataGridView1.Columns.Add("A", "n")

                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40
                    DataGridView1.Columns(stbcol + 3).Width = 40

                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "model Coutagne "
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView17.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView17.Rows(i).Cells(1).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 3).Value = SingleParameterCalibration.DataGridView17.Rows(i).Cells(2).Value.ToString

                    Next
                ' Padilla here reads DataGridView18, four parameters as in the first block.
                Case Is = 3 'model Padilla 
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "Q_c")
                    DataGridView1.Columns.Add("A", "α0")
                    DataGridView1.Columns.Add("A", "n")

                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40
                    DataGridView1.Columns(stbcol + 3).Width = 40
                    DataGridView1.Columns(stbcol + 4).Width = 40

                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "model Padilla "
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView18.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView18.Rows(i).Cells(1).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 3).Value = SingleParameterCalibration.DataGridView18.Rows(i).Cells(2).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 4).Value = SingleParameterCalibration.DataGridView18.Rows(i).Cells(3).Value.ToString

                    Next
                ' Case 4 of the second block again has no Q_0; α and k come from DataGridView19.
                Case Is = 4 'Chanel Bank Storage
                    DataGridView1.Columns.Add("A", "α")
                    DataGridView1.Columns.Add("A", "k")

                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40


                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Chanel Bank Storage"
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView19.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView19.Rows(i).Cells(1).Value.ToString

                    Next
                Case Is = 5 'Exponential reservoir
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "ø")

                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40


                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Exponential reservoir"
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView20.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView20.Rows(i).Cells(1).Value.ToString

                    Next
                Case Is = 6 'Power-law reservoir
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "α")
                    DataGridView1.Columns.Add("A", "β")

                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40
                    DataGridView1.Columns(stbcol + 3).Width = 40

                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Power-law reservoir"
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView21.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView21.Rows(i).Cells(1).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 3).Value = SingleParameterCalibration.DataGridView21.Rows(i).Cells(2).Value.ToString

                    Next
                ' Case 7 of the second block reads DataGridView22; with 15 as the base, index 7
                ' maps to 15 + 7 = 22.
                Case Is = 7 'Depuit-Boussinnesq aquifer storage
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "α_3")

                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40


                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Depuit-Boussinnesq aquifer storage"
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView22.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView22.Rows(i).Cells(1).Value.ToString

                    Next
                Case Is = 8 'Deppresion Storage - Detention Storage
                    DataGridView1.Columns.Add("A", "α_1")
                    DataGridView1.Columns.Add("A", "α_2")

                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40


                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Deppresion Storage - Detention Storage"
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView23.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView23.Rows(i).Cells(1).Value.ToString

                    Next
                Case Is = 9 'Cavern storage
                    DataGridView1.Columns.Add("A", "α_1")
                    DataGridView1.Columns.Add("A", "α_2")

                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40


                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Cavern storage"
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView24.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView24.Rows(i).Cells(1).Value.ToString

                    Next
                Case Is = 10 'Hyperbola reservoir
                    DataGridView1.Columns.Add("A", "α_1")
                    DataGridView1.Columns.Add("A", "υ")
                    DataGridView1.Columns.Add("A", "b")

                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40
                    DataGridView1.Columns(stbcol + 3).Width = 40

                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Hyperbola reservoir"
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView25.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView25.Rows(i).Cells(1).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 3).Value = SingleParameterCalibration.DataGridView25.Rows(i).Cells(2).Value.ToString

                    Next
                ' Constant reservoir of the second subregime: a single α from DataGridView26.
                Case Is = 11 'Constant reservoir
                    DataGridView1.Columns.Add("A", "α")
                    DataGridView1.Columns(stbcol + 1).Width = 40

                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Constant reservoir"
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView26.Rows(i).Cells(0).Value.ToString

                    Next
                Case Is = 12 'Turbulent flow model
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "β")
                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40

                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Turbulent flow model"
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView27.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView27.Rows(i).Cells(1).Value.ToString
                    Next
                ' Index 13 maps to the last grid of this block, 15 + 13 = 28.
                Case Is = 13 'Hyperbolic function model
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "α")
                    DataGridView1.Columns.Add("A", "n")

                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40
                    DataGridView1.Columns(stbcol + 3).Width = 40

                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Hyperbolic function model"
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView28.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView28.Rows(i).Cells(1).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 3).Value = SingleParameterCalibration.DataGridView28.Rows(i).Cells(2).Value.ToString

                    Next
            End Select
        End If

        ' This check does not depend on ComboBox2: if ComboBox3 is enabled while ComboBox2 is not,
        ' the 3.subregime block follows the first block directly, with its header still numbered
        ' 3.
        If SingleModelSelection.ComboBox3.Enabled = True Then
            DataGridView1.Columns.Add("A", "3.subregime")
            stbcol = DataGridView1.Columns.Count - 1
            ' Third-subregime models read DataGridView29 to DataGridView42, that is model index
            ' plus 29.
            Select Case SingleModelSelection.ComboBox3.SelectedIndex
                Case Is = 0 'Linear reservoir
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "k")

                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40


                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Linear reservoir"
                        ' Third-block linear reservoir reads DataGridView29, the first grid of
                        ' this block's range.
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView29.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView29.Rows(i).Cells(1).Value.ToString

                    Next
                Case Is = 1 'Horton Double exponential
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "α2")
                    DataGridView1.Columns.Add("A", "m")

                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40
                    DataGridView1.Columns(stbcol + 3).Width = 40

                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Horton Double exponential"
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView30.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView30.Rows(i).Cells(1).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 3).Value = SingleParameterCalibration.DataGridView30.Rows(i).Cells(2).Value.ToString

                    Next
                Case Is = 2 'model Coutagne 
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "α0")
                    DataGridView1.Columns.Add("A", "n")

                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40
                    DataGridView1.Columns(stbcol + 3).Width = 40

                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "model Coutagne "
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView31.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView31.Rows(i).Cells(1).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 3).Value = SingleParameterCalibration.DataGridView31.Rows(i).Cells(2).Value.ToString

                    Next
                ' Padilla in the third block reads DataGridView32 (29 + 3).
                Case Is = 3 'model Padilla 
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "Q_c")
                    DataGridView1.Columns.Add("A", "α0")
                    DataGridView1.Columns.Add("A", "n")

                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40
                    DataGridView1.Columns(stbcol + 3).Width = 40
                    DataGridView1.Columns(stbcol + 4).Width = 40

                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "model Padilla "
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView32.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView32.Rows(i).Cells(1).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 3).Value = SingleParameterCalibration.DataGridView32.Rows(i).Cells(2).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 4).Value = SingleParameterCalibration.DataGridView32.Rows(i).Cells(3).Value.ToString

                    Next
                Case Is = 4 'Chanel Bank Storage
                    DataGridView1.Columns.Add("A", "k")
                    DataGridView1.Columns.Add("A", "α")

                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40


                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Chanel Bank Storage"
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView33.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView33.Rows(i).Cells(1).Value.ToString

                    Next
                Case Is = 5 'Exponential reservoir
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "ø")

                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40


                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Exponential reservoir"
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView34.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView34.Rows(i).Cells(1).Value.ToString

                    Next
                Case Is = 6 'Power-law reservoir
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "α")
                    DataGridView1.Columns.Add("A", "β")

                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40
                    DataGridView1.Columns(stbcol + 3).Width = 40

                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Power-law reservoir"
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView35.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView35.Rows(i).Cells(1).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 3).Value = SingleParameterCalibration.DataGridView35.Rows(i).Cells(2).Value.ToString

                    Next
                Case Is = 7 'Depuit-Boussinnesq aquifer storage
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "α_3")

                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40


                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Depuit-Boussinnesq aquifer storage"
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView36.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView36.Rows(i).Cells(1).Value.ToString

                    Next
                Case Is = 8 'Deppresion Storage - Detention Storage
                    DataGridView1.Columns.Add("A", "α_1")
                    DataGridView1.Columns.Add("A", "α_2")

                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40


                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Deppresion Storage - Detention Storage"
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView37.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView37.Rows(i).Cells(1).Value.ToString

                    Next
                Case Is = 9 'Cavern storage
                    DataGridView1.Columns.Add("A", "α_1")
                    DataGridView1.Columns.Add("A", "α_2")

                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40


                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Cavern storage"
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView38.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView38.Rows(i).Cells(1).Value.ToString

                    Next
                Case Is = 10 'Hyperbola reservoir
                    DataGridView1.Columns.Add("A", "α_1")
                    DataGridView1.Columns.Add("A", "υ")
                    DataGridView1.Columns.Add("A", "b")

                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40
                    DataGridView1.Columns(stbcol + 3).Width = 40

                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Hyperbola reservoir"
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView39.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView39.Rows(i).Cells(1).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 3).Value = SingleParameterCalibration.DataGridView39.Rows(i).Cells(2).Value.ToString

                    Next
                Case Is = 11 'Constant reservoir
                    DataGridView1.Columns.Add("A", "α")
                    DataGridView1.Columns(stbcol + 1).Width = 40

                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Constant reservoir"
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView40.Rows(i).Cells(0).Value.ToString

                    Next
                Case Is = 12 'Turbulent flow model
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "β")
                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40

                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Turbulent flow model"
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView41.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView41.Rows(i).Cells(1).Value.ToString
                    Next
                ' Index 13 here reads DataGridView42, 29 + 13, the last grid before the fourth
                ' block's range begins at 43.
                Case Is = 13 'Hyperbolic function model
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "α")
                    DataGridView1.Columns.Add("A", "n")

                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40
                    DataGridView1.Columns(stbcol + 3).Width = 40

                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Hyperbolic function model"
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView42.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView42.Rows(i).Cells(1).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 3).Value = SingleParameterCalibration.DataGridView42.Rows(i).Cells(2).Value.ToString

                    Next
            End Select
        End If


        ' Fourth and last optional block, so the table holds at most four subregimes; its sources
        ' are DataGridView43 to DataGridView56, model index plus 43.
        If SingleModelSelection.ComboBox4.Enabled = True Then
            DataGridView1.Columns.Add("A", "4.subregime")
            stbcol = DataGridView1.Columns.Count - 1
            Select Case SingleModelSelection.ComboBox4.SelectedIndex
                Case Is = 0 'Linear reservoir
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "k")

                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40

                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Linear reservoir"
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView43.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView43.Rows(i).Cells(1).Value.ToString

                    Next

                ' Horton double exponential in the fourth block reads DataGridView44 (43 + 1).
                Case Is = 1 'Horton Double exponential
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "α2")
                    DataGridView1.Columns.Add("A", "m")

                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40
                    DataGridView1.Columns(stbcol + 3).Width = 40

                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Horton Double exponential"
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView44.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView44.Rows(i).Cells(1).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 3).Value = SingleParameterCalibration.DataGridView44.Rows(i).Cells(2).Value.ToString

                    Next
                Case Is = 2 'model Coutagne 
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "α0")
                    DataGridView1.Columns.Add("A", "n")

                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40
                    DataGridView1.Columns(stbcol + 3).Width = 40

                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "model Coutagne "
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView45.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView45.Rows(i).Cells(1).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 3).Value = SingleParameterCalibration.DataGridView45.Rows(i).Cells(2).Value.ToString

                    Next
                ' Padilla in the fourth block reads DataGridView46; when all four blocks use this
                ' model the table reaches its widest, 4 fixed plus 4×5 = 24 columns.
                Case Is = 3 'model Padilla 
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "Q_c")
                    DataGridView1.Columns.Add("A", "α0")
                    DataGridView1.Columns.Add("A", "n")

                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40
                    DataGridView1.Columns(stbcol + 3).Width = 40
                    DataGridView1.Columns(stbcol + 4).Width = 40

                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "model Padilla "
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView46.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView46.Rows(i).Cells(1).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 3).Value = SingleParameterCalibration.DataGridView46.Rows(i).Cells(2).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 4).Value = SingleParameterCalibration.DataGridView46.Rows(i).Cells(3).Value.ToString

                    Next
                Case Is = 4 'Chanel Bank Storage
                    DataGridView1.Columns.Add("A", "α")
                    DataGridView1.Columns.Add("A", "k")

                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40


                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Chanel Bank Storage"
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView47.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView47.Rows(i).Cells(1).Value.ToString

                    Next
                Case Is = 5 'Exponential reservoir
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "ø")

                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40


                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Exponential reservoir"
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView48.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView48.Rows(i).Cells(1).Value.ToString

                    Next
                Case Is = 6 'Power-law reservoir
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "α")
                    DataGridView1.Columns.Add("A", "β")

                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40
                    DataGridView1.Columns(stbcol + 3).Width = 40

                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Power-law reservoir"
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView49.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView49.Rows(i).Cells(1).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 3).Value = SingleParameterCalibration.DataGridView49.Rows(i).Cells(2).Value.ToString

                    Next
                ' Case 7 of the fourth block reads DataGridView50, 43 + 7.
                Case Is = 7 'Depuit-Boussinnesq aquifer storage
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "α_3")

                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40


                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Depuit-Boussinnesq aquifer storage"
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView50.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView50.Rows(i).Cells(1).Value.ToString

                    Next
                Case Is = 8 'Deppresion Storage - Detention Storage
                    DataGridView1.Columns.Add("A", "α_1")
                    DataGridView1.Columns.Add("A", "α_2")

                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40


                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Deppresion Storage - Detention Storage"
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView51.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView51.Rows(i).Cells(1).Value.ToString

                    Next
                Case Is = 9 'Cavern storage
                    DataGridView1.Columns.Add("A", "α_1")
                    DataGridView1.Columns.Add("A", "α_2")

                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40


                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Cavern storage"
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView52.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView52.Rows(i).Cells(1).Value.ToString

                    Next
                Case Is = 10 'Hyperbola reservoir
                    DataGridView1.Columns.Add("A", "α_1")
                    DataGridView1.Columns.Add("A", "υ")
                    DataGridView1.Columns.Add("A", "b")

                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40
                    DataGridView1.Columns(stbcol + 3).Width = 40

                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Hyperbola reservoir"
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView53.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView53.Rows(i).Cells(1).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 3).Value = SingleParameterCalibration.DataGridView53.Rows(i).Cells(2).Value.ToString

                    Next
                ' With all four blocks enabled and each a constant reservoir, the table is at its
                ' narrowest for that setting: 4 + 4×2 = 12 columns.
                Case Is = 11 'Constant reservoir
                    DataGridView1.Columns.Add("A", "α")
                    DataGridView1.Columns(stbcol + 1).Width = 40

                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Constant reservoir"
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView54.Rows(i).Cells(0).Value.ToString

                    Next
                Case Is = 12 'Turbulent flow model
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "β")
                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40

                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Turbulent flow model"
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView55.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView55.Rows(i).Cells(1).Value.ToString
                    Next
                ' Model index 13 of the fourth block reads DataGridView56, the highest grid number
                ' used: 14 × 3 + 13 + 1 = 56.
                Case Is = 13 'Hyperbolic function model
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "α")
                    DataGridView1.Columns.Add("A", "n")

                    DataGridView1.Columns(stbcol + 1).Width = 40
                    DataGridView1.Columns(stbcol + 2).Width = 40
                    DataGridView1.Columns(stbcol + 3).Width = 40

                    For i = 0 To Me.DataGridView1.Rows.Count - 2
                        DataGridView1.Rows(i).Cells(stbcol + 0).Value = "Hyperbolic function model"
                        DataGridView1.Rows(i).Cells(stbcol + 1).Value = SingleParameterCalibration.DataGridView56.Rows(i).Cells(0).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 2).Value = SingleParameterCalibration.DataGridView56.Rows(i).Cells(1).Value.ToString
                        DataGridView1.Rows(i).Cells(stbcol + 3).Value = SingleParameterCalibration.DataGridView56.Rows(i).Cells(2).Value.ToString

                    Next
            End Select
        End If

        ' Cursors go back to default for this form, Form1 and the grid itself; because errors
        ' above are skipped rather than raised, this point is reached on every load.
        Me.Cursor = Cursors.Default
        Form1.Cursor = Cursors.Default
        DataGridView1.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Writes DataGridView1 to a text file: one line of column headers, then one line per data row,
    ''' with each value followed by a tab. The grid is read as it stands, so the file holds the same
    ''' strings the load handler placed there.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim streamw As System.IO.StreamWriter
        ' i walks columns and k rows; j is the last column index and m the last data row index.
        Dim i, j, k, m As Integer
        Dim line As String
        ' A new dialog per click means FileName starts empty, which the check below relies on to
        ' detect a cancel.
        Dim sfd As New SaveFileDialog

        ' A file that cannot be opened or written stops the save with a message.
        On Error GoTo SaveError
        Me.Cursor = Cursors.WaitCursor

        ' The filter offers four extensions, but the content written is the same tab-separated
        ' text whichever is picked; the chosen type only affects the file name's extension.
        sfd.Filter = "Text Files (*.txt)|*.txt|Excel files (*.xls)|*.xls|Word files (*.doc)|*.doc|Rich Text Files (*.rtf)|*.rtf "
        ' CheckPathExists makes the dialog refuse a folder path that does not exist.
        sfd.CheckPathExists = True
        sfd.Title = "Save data"
        ' The DialogResult is not examined; a cancelled dialog is recognised by its empty FileName
        ' instead.
        sfd.ShowDialog()

        ' Cancel leaves FileName empty, so nothing is created and the handler only resets the
        ' cursor.
        If sfd.FileName <> "" Then
            ' CreateText replaces an existing file, whose overwrite the dialog has confirmed. A
            ' missing file is created. Text is written as UTF-8, so header symbols such as α and ø
            ' are kept.
            streamw = System.IO.File.CreateText(sfd.FileName)
            ' m repeats the load handler's bound, Rows.Count − 2, so exactly the rows that were
            ' filled are saved and the last grid row is left out.
            m = DataGridView1.Rows.Count - 2
            j = DataGridView1.Columns.Count - 1
            ' line accumulates one output line at a time and starts empty for the header.
            line = ""

            ' Each header is followed by a tab, so the header line ends with a trailing tab: seven
            ' columns give seven headers and seven tabs. The data lines follow the same pattern,
            ' keeping headers and values aligned.
            For i = 0 To j

                line = line & DataGridView1.Columns(i).HeaderText & vbTab

            Next
            ' WriteLine appends the stream's line terminator, CR LF on Windows, after the
            ' accumulated headers.
            streamw.WriteLine(line)

            line = ""

            ' One pass per data row; line is cleared after each write so rows do not run together.
            For k = 0 To m
                For i = 0 To j
                    ' The & operator turns a cell Value of Nothing into an empty string, so an
                    ' empty cell still yields a tab and later values stay in their columns.
                    ' Numbers, such as the integer in Nr. or the Double in Days, are converted
                    ' with the current culture, so a fractional day may be written with a comma.
                    line = line & DataGridView1.Rows(k).Cells(i).Value & vbTab

                Next
                streamw.WriteLine(line)
                line = ""
            Next
            ' Closing flushes the buffered lines to the file.
            streamw.Close()

        End If

        ' Normal completion resets the cursor and leaves before the error label, which would
        ' otherwise run next.
        Me.Cursor = Cursors.Default
        Exit Sub

' Reached from any error after On Error GoTo, such as a locked or read-only file. The cursor is
' reset and the message names the chosen file together with Err.Description.
SaveError:
        Me.Cursor = Cursors.Default
        MsgBox("The table was not saved to " & sfd.FileName & "." & vbCrLf & Err.Description, MsgBoxStyle.Exclamation)

    End Sub
End Class
