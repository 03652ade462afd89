''' <summary>
''' Shows, in a single row, the model name and calibrated parameters for up to four sub-regimes.
''' Each sub-regime is one label column followed by one column per parameter.
''' </summary>
Public Class CumulativeResultTable

    ''' <summary>
    ''' Builds the result table each time this form loads. It reads the model chosen per sub-regime
    ''' from CumulativeModelSelection and the calibrated values from CumulativeParameterCalibration,
    ''' so both forms must already hold their values when this form is shown.
    ''' </summary>
    Private Sub CumulativeResultTable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Ro is never assigned, so it stays 0. Every value goes into the single first row of the
        ' table.
        Dim Ro, Col As Integer

        ' On Error Resume Next makes any failed statement be skipped rather than stop the load. A
        ' parameter box that cannot be read leaves its cell empty, and the cursor reset at the end
        ' still runs.
        On Error Resume Next

        ' Both this form and Form1 show the wait cursor until the table is built. The reset at the
        ' end is always reached, because errors are skipped.
        Me.Cursor = Cursors.WaitCursor
        ' Form1 is named by its type, so this sets the cursor on Visual Basic's default instance
        ' of that form. The reset near the end of this method targets that same instance.
        Form1.Cursor = Cursors.WaitCursor

        ' Removing the columns first means the headers built below start from index 0.
        DataGridView1.Columns.Clear()
        'Table_result

        'sub-regime 1
        ' Adding
        DataGridView1.Columns.Add("A", "1.subregime")
        ' The data row is added only after the first column exists, because the grid refuses rows
        ' while it has no columns. Each column added later gives this row one more cell, so row 0
        ' grows to the table's full width as the headers are added.
        DataGridView1.Rows.Add()

        ' Col is the index of this sub-regime's label column, and its parameters follow at Col+1
        ' onward. For sub-regime 1 it is 0, so the literal cell indexes 0..4 below match
        ' Col+0..Col+4.
        Col = DataGridView1.Columns.Count - 1
        ' The case numbers must follow the item order of ComboBox1 on CumulativeModelSelection.
        ' The same 14 cases (0 to 13) are repeated for every sub-regime, so a change to one block
        ' belongs in all four. An index outside 0 to 13, including -1 for no selection, adds only
        ' the label column.
        Select Case CumulativeModelSelection.ComboBox1.SelectedIndex
            ' Linear reservoir adds two parameter columns, so sub-regime 1 spans columns 0 to 2.
            ' If sub-regime 2 is enabled, its label column lands at index 3.
            Case 0
                'Add
                DataGridView1.Columns.Add("A", "Q_0")
                DataGridView1.Columns.Add("A", "k")
                ' Only parameter columns are narrowed to 40 pixels, and the label column keeps its
                ' default width. The widths must be set after the columns are added, because the
                ' index Col+n exists only then.
                DataGridView1.Columns(Col + 1).Width = 40
                ' Col + 2 is the last column this case adds. A width set on an index past
                ' Columns.Count - 1 would raise an out-of-range error, and On Error Resume Next
                ' would skip it without notice.
                DataGridView1.Columns(Col + 2).Width = 40


                ' This first block addresses cells by literal indexes instead of Col + n, which
                ' works only because Col is 0 here. A block copied from here into a later
                ' sub-regime has to use Col + n, or it would overwrite sub-regime 1's cells.
                DataGridView1.Rows(Ro).Cells(0).Value = "Linear reservoir"
                ' "Text * 1" turns the box text into a Double through Visual Basic's late
                ' conversion, which uses the current culture's number format. Empty or non-numeric
                ' text makes the conversion fail, and the statement is skipped, so the cell stays
                ' blank.
                DataGridView1.Rows(Ro).Cells(1).Value = CumulativeParameterCalibration.TextBox1.Text * 1
                ' TextBox1 fills the Q_0 cell and TextBox2 the k cell. A header and the box read
                ' into the cell below it must be changed as a pair.
                DataGridView1.Rows(Ro).Cells(2).Value = CumulativeParameterCalibration.TextBox2.Text * 1
            ' Horton Double exponential adds three parameter columns, so sub-regime 1 spans
            ' columns 0 to 3 and a second sub-regime's label would sit at 4.
            Case 1
                DataGridView1.Columns.Add("A", "Q_0")
                DataGridView1.Columns.Add("A", "α2")
                DataGridView1.Columns.Add("A", "m")

                DataGridView1.Columns(Col + 1).Width = 40
                DataGridView1.Columns(Col + 2).Width = 40
                DataGridView1.Columns(Col + 3).Width = 40

                ' The label cell takes the model name as plain text, and the save routine copies
                ' it unchanged. The trailing space in some names, such as "model Coutagne " and
                ' "model Padilla ", therefore also reaches the saved file.
                DataGridView1.Rows(Ro).Cells(0).Value = "Horton Double exponential"
                ' Box 4 goes before box 3 here. The cells follow the Q_0, α2, m header order, not
                ' the box numbering.
                DataGridView1.Rows(Ro).Cells(1).Value = CumulativeParameterCalibration.TextBox4.Text * 1
                DataGridView1.Rows(Ro).Cells(2).Value = CumulativeParameterCalibration.TextBox3.Text * 1
                DataGridView1.Rows(Ro).Cells(3).Value = CumulativeParameterCalibration.TextBox5.Text * 1
            ' Coutagne also adds three parameter columns. For example, with Coutagne in sub-regime
            ' 1 and Linear reservoir in sub-regime 2, the columns run 0 to 3 for the first and 4
            ' to 6 for the second.
            Case 2
                DataGridView1.Columns.Add("A", "Q_0")
                DataGridView1.Columns.Add("A", "α0")
                DataGridView1.Columns.Add("A", "n")

                DataGridView1.Columns(Col + 1).Width = 40
                DataGridView1.Columns(Col + 2).Width = 40
                DataGridView1.Columns(Col + 3).Width = 40

                ' Coutagne reads its boxes from highest to lowest: TextBox8 under Q_0, TextBox7
                ' under α0 and TextBox6 under n.
                DataGridView1.Rows(Ro).Cells(0).Value = "model Coutagne "
                DataGridView1.Rows(Ro).Cells(1).Value = CumulativeParameterCalibration.TextBox8.Text * 1
                DataGridView1.Rows(Ro).Cells(2).Value = CumulativeParameterCalibration.TextBox7.Text * 1
                DataGridView1.Rows(Ro).Cells(3).Value = CumulativeParameterCalibration.TextBox6.Text * 1
            ' With Padilla chosen in every enabled sub-regime, each block takes five columns. Four
            ' sub-regimes then place their labels at 0, 5, 10 and 15, and the table has 20
            ' columns.
            Case 3
                DataGridView1.Columns.Add("A", "Q_0")
                DataGridView1.Columns.Add("A", "Q_c")

                DataGridView1.Columns.Add("A", "α0")
                DataGridView1.Columns.Add("A", "n")

                ' Padilla is the only model with four parameters, so its widths run up to Col+4.
                DataGridView1.Columns(Col + 1).Width = 40
                DataGridView1.Columns(Col + 2).Width = 40
                DataGridView1.Columns(Col + 3).Width = 40
                DataGridView1.Columns(Col + 4).Width = 40

                DataGridView1.Rows(Ro).Cells(0).Value = "model Padilla "
                ' The box numbers do not follow column order (11, 12, 10, 9 here). Keep each
                ' header paired with its box when reordering either one.
                DataGridView1.Rows(Ro).Cells(1).Value = CumulativeParameterCalibration.TextBox11.Text * 1
                DataGridView1.Rows(Ro).Cells(2).Value = CumulativeParameterCalibration.TextBox12.Text * 1
                DataGridView1.Rows(Ro).Cells(3).Value = CumulativeParameterCalibration.TextBox10.Text * 1
                DataGridView1.Rows(Ro).Cells(4).Value = CumulativeParameterCalibration.TextBox9.Text * 1
            ' TextBox16 goes under α and TextBox13 under k. The boxes in between, TextBox14 and
            ' TextBox15, are read by case 5.
            Case 4
                ' Channel Bank Storage has no Q_0 column; its first parameter is α.
                DataGridView1.Columns.Add("A", "α")
                DataGridView1.Columns.Add("A", "k")

                DataGridView1.Columns(Col + 1).Width = 40
                DataGridView1.Columns(Col + 2).Width = 40

                DataGridView1.Rows(Ro).Cells(0).Value = "Chanel Bank Storage"
                DataGridView1.Rows(Ro).Cells(1).Value = CumulativeParameterCalibration.TextBox16.Text * 1
                DataGridView1.Rows(Ro).Cells(2).Value = CumulativeParameterCalibration.TextBox13.Text * 1
            ' Exponential reservoir reads TextBox15 under Q_0 and TextBox14 under ø, so sub-regime
            ' 1 spans columns 0 to 2.
            Case 5
                DataGridView1.Columns.Add("A", "Q_0")
                DataGridView1.Columns.Add("A", "ø")

                DataGridView1.Columns(Col + 1).Width = 40
                DataGridView1.Columns(Col + 2).Width = 40

                DataGridView1.Rows(Ro).Cells(0).Value = "Exponential reservoir"
                DataGridView1.Rows(Ro).Cells(1).Value = CumulativeParameterCalibration.TextBox15.Text * 1
                DataGridView1.Rows(Ro).Cells(2).Value = CumulativeParameterCalibration.TextBox14.Text * 1
            ' Power-law reservoir reads its boxes in the order 18, 17, 19, so the highest box goes
            ' under the last header, β.
            Case 6
                DataGridView1.Columns.Add("A", "Q_0")
                DataGridView1.Columns.Add("A", "α")
                DataGridView1.Columns.Add("A", "β")

                DataGridView1.Columns(Col + 1).Width = 40
                DataGridView1.Columns(Col + 2).Width = 40
                DataGridView1.Columns(Col + 3).Width = 40

                DataGridView1.Rows(Ro).Cells(0).Value = "Power-law reservoir"
                DataGridView1.Rows(Ro).Cells(1).Value = CumulativeParameterCalibration.TextBox18.Text * 1
                DataGridView1.Rows(Ro).Cells(2).Value = CumulativeParameterCalibration.TextBox17.Text * 1
                DataGridView1.Rows(Ro).Cells(3).Value = CumulativeParameterCalibration.TextBox19.Text * 1
            ' Depuit-Boussinnesq reads TextBox22 under Q_0 and TextBox21 under α_3. TextBox20 is
            ' not read here; case 8 reads it.
            Case 7
                DataGridView1.Columns.Add("A", "Q_0")
                DataGridView1.Columns.Add("A", "α_3")

                DataGridView1.Columns(Col + 1).Width = 40
                DataGridView1.Columns(Col + 2).Width = 40

                DataGridView1.Rows(Ro).Cells(0).Value = "Depuit-Boussinnesq aquifer storage"
                DataGridView1.Rows(Ro).Cells(1).Value = CumulativeParameterCalibration.TextBox22.Text * 1
                DataGridView1.Rows(Ro).Cells(2).Value = CumulativeParameterCalibration.TextBox21.Text * 1
            ' Cases 8 and 9 both add the header pair α_1 and α_2. In the grid and in the saved
            ' file, only the model name in the label cell tells the two apart.
            Case 8
                DataGridView1.Columns.Add("A", "α_1")
                DataGridView1.Columns.Add("A", "α_2")

                DataGridView1.Columns(Col + 1).Width = 40
                DataGridView1.Columns(Col + 2).Width = 40

                DataGridView1.Rows(Ro).Cells(0).Value = "Deppresion Storage - Detention Storage"
                DataGridView1.Rows(Ro).Cells(1).Value = CumulativeParameterCalibration.TextBox23.Text * 1
                DataGridView1.Rows(Ro).Cells(2).Value = CumulativeParameterCalibration.TextBox20.Text * 1
            ' Cavern storage reads TextBox25 under α_1 and TextBox24 under α_2.
            Case 9
                DataGridView1.Columns.Add("A", "α_1")
                DataGridView1.Columns.Add("A", "α_2")

                DataGridView1.Columns(Col + 1).Width = 40
                DataGridView1.Columns(Col + 2).Width = 40

                DataGridView1.Rows(Ro).Cells(0).Value = "Cavern storage"
                DataGridView1.Rows(Ro).Cells(1).Value = CumulativeParameterCalibration.TextBox25.Text * 1
                DataGridView1.Rows(Ro).Cells(2).Value = CumulativeParameterCalibration.TextBox24.Text * 1
            ' Hyperbola reservoir adds three columns and none of them is Q_0. Its boxes are read
            ' in the order 27, 26, 28.
            Case 10
                DataGridView1.Columns.Add("A", "α_1")
                DataGridView1.Columns.Add("A", "υ")
                DataGridView1.Columns.Add("A", "b")

                DataGridView1.Columns(Col + 1).Width = 40
                DataGridView1.Columns(Col + 2).Width = 40
                DataGridView1.Columns(Col + 3).Width = 40

                DataGridView1.Rows(Ro).Cells(0).Value = "Hyperbola reservoir"
                DataGridView1.Rows(Ro).Cells(1).Value = CumulativeParameterCalibration.TextBox27.Text * 1
                DataGridView1.Rows(Ro).Cells(2).Value = CumulativeParameterCalibration.TextBox26.Text * 1
                DataGridView1.Rows(Ro).Cells(3).Value = CumulativeParameterCalibration.TextBox28.Text * 1
            ' Constant reservoir reads TextBox31, while case 12 reads 30 and 29. In sub-regime 1
            ' the box numbers do not rise with the case index, so each box must be looked up per
            ' case.
            Case 11
                ' Constant reservoir has a single parameter, so only Col+1 is added and sized.
                DataGridView1.Columns.Add("A", "α")

                DataGridView1.Columns(Col + 1).Width = 40

                ' With one parameter this sub-regime covers only columns 0 and 1, so a second
                ' sub-regime's label would land at index 2.
                DataGridView1.Rows(Ro).Cells(0).Value = "Constant reservoir"
                DataGridView1.Rows(Ro).Cells(1).Value = CumulativeParameterCalibration.TextBox31.Text * 1
            ' Turbulent flow model reads TextBox30 under Q_0 and TextBox29 under β.
            Case 12
                DataGridView1.Columns.Add("A", "Q_0")
                DataGridView1.Columns.Add("A", "β")

                DataGridView1.Columns(Col + 1).Width = 40
                DataGridView1.Columns(Col + 2).Width = 40

                DataGridView1.Rows(Ro).Cells(0).Value = "Turbulent flow model"
                DataGridView1.Rows(Ro).Cells(1).Value = CumulativeParameterCalibration.TextBox30.Text * 1
                DataGridView1.Rows(Ro).Cells(2).Value = CumulativeParameterCalibration.TextBox29.Text * 1
            ' Hyperbolic function model reads boxes 33, 32 and 34. TextBox34 is the highest box
            ' read in sub-regime 1, and sub-regime 2's boxes start at TextBox35.
            Case 13
                DataGridView1.Columns.Add("A", "Q_0")
                DataGridView1.Columns.Add("A", "α")
                DataGridView1.Columns.Add("A", "n")

                DataGridView1.Columns(Col + 1).Width = 40
                DataGridView1.Columns(Col + 2).Width = 40
                DataGridView1.Columns(Col + 3).Width = 40

                DataGridView1.Rows(Ro).Cells(0).Value = "Hyperbolic function model"
                DataGridView1.Rows(Ro).Cells(1).Value = CumulativeParameterCalibration.TextBox33.Text * 1
                DataGridView1.Rows(Ro).Cells(2).Value = CumulativeParameterCalibration.TextBox32.Text * 1
                ' After this Select, Columns.Count - 1 is the last column of sub-regime 1. The
                ' next block uses that value to place its label column directly after it.
                DataGridView1.Rows(Ro).Cells(3).Value = CumulativeParameterCalibration.TextBox34.Text * 1
        End Select
        '2

        If CumulativeModelSelection.ComboBox2.Enabled Then
            ' A sub-regime gets columns only while its combo box on CumulativeModelSelection is
            ' enabled. A disabled one adds nothing, so the later sub-regimes shift left to follow
            ' the last one added.
            DataGridView1.Columns.Add("A", "2.subregime")
            ' Col is recomputed right after the label column is added, so it again points at that
            ' label. For example, if sub-regime 1 is Padilla (columns 0 to 4), "2.subregime" lands
            ' at 5 and its parameters at 6 onward.
            Col = DataGridView1.Columns.Count - 1
            ' The parameter boxes for sub-regime 2 are TextBox35 to TextBox68; a model's boxes
            ' there need not come in the order of sub-regime 1's.
            Select Case CumulativeModelSelection.ComboBox2.SelectedIndex
                ' In sub-regime 2 the boxes are read from highest to lowest, so TextBox36 goes
                ' under Q_0 and TextBox35 under k. This is the reverse of sub-regime 1's TextBox1
                ' then TextBox2.
                Case 0
                    'Add
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "k")
                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40


                    ' Col+0 holds the model name under the "n.subregime" header, and the
                    ' parameters follow it.
                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "Linear reservoir"
                    ' Worked case: if sub-regime 1 is Linear reservoir (columns 0 to 2),
                    ' "2.subregime" is added at 3 and Col becomes 3. The name and the two values
                    ' then land in cells 3, 4 and 5.
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox36.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox35.Text * 1
                ' Horton Double exponential reads TextBox39, TextBox38 and TextBox37 into Q_0, α2
                ' and m.
                Case 1
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "α2")
                    DataGridView1.Columns.Add("A", "m")

                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40
                    DataGridView1.Columns(Col + 3).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "Horton Double exponential"
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox39.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox38.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 3).Value = CumulativeParameterCalibration.TextBox37.Text * 1
                ' Coutagne reads TextBox42, TextBox41 and TextBox40, again falling by one per
                ' column.
                Case 2
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "α0")
                    DataGridView1.Columns.Add("A", "n")

                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40
                    DataGridView1.Columns(Col + 3).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "model Coutagne "
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox42.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox41.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 3).Value = CumulativeParameterCalibration.TextBox40.Text * 1
                ' In this block Padilla is the one model whose box numbers do not fall by one per
                ' column. Q_0 takes TextBox46, followed by 43, 45 and 44.
                Case 3
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "Q_c")

                    DataGridView1.Columns.Add("A", "α0")
                    DataGridView1.Columns.Add("A", "n")

                    ' Four widths are set because four columns were just added. All indexes from
                    ' Col + 1 to Col + 4 exist at this point.
                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40
                    DataGridView1.Columns(Col + 3).Width = 40
                    DataGridView1.Columns(Col + 4).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "model Padilla "
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox46.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox43.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 3).Value = CumulativeParameterCalibration.TextBox45.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 4).Value = CumulativeParameterCalibration.TextBox44.Text * 1
                ' Channel Bank Storage puts α before k here, as in sub-regime 1, and reads
                ' TextBox48 then TextBox47.
                Case 4
                    DataGridView1.Columns.Add("A", "α")
                    DataGridView1.Columns.Add("A", "k")

                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "Chanel Bank Storage"
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox48.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox47.Text * 1
                ' Exponential reservoir reads TextBox50 under Q_0 and TextBox49 under ø.
                Case 5
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "ø")

                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "Exponential reservoir"
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox50.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox49.Text * 1
                ' Power-law reservoir reads TextBox53, TextBox52 and TextBox51.
                Case 6
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "α")
                    DataGridView1.Columns.Add("A", "β")

                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40
                    DataGridView1.Columns(Col + 3).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "Power-law reservoir"
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox53.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox52.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 3).Value = CumulativeParameterCalibration.TextBox51.Text * 1
                ' Depuit-Boussinnesq reads TextBox55 under Q_0 and TextBox54 under α_3.
                Case 7
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "α_3")

                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "Depuit-Boussinnesq aquifer storage"
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox55.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox54.Text * 1
                ' Depression/detention storage reads TextBox57 and TextBox56 into the α_1 and α_2
                ' columns. The same headers appear under case 9.
                Case 8
                    DataGridView1.Columns.Add("A", "α_1")
                    DataGridView1.Columns.Add("A", "α_2")

                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "Deppresion Storage - Detention Storage"
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox57.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox56.Text * 1
                ' Cavern storage reads TextBox59 and TextBox58.
                Case 9
                    DataGridView1.Columns.Add("A", "α_1")
                    DataGridView1.Columns.Add("A", "α_2")

                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "Cavern storage"
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox59.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox58.Text * 1
                ' Hyperbola reservoir reads TextBox62, TextBox61 and TextBox60 into α_1, υ and b.
                Case 10
                    DataGridView1.Columns.Add("A", "α_1")
                    DataGridView1.Columns.Add("A", "υ")
                    DataGridView1.Columns.Add("A", "b")

                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40
                    DataGridView1.Columns(Col + 3).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "Hyperbola reservoir"
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox62.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox61.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 3).Value = CumulativeParameterCalibration.TextBox60.Text * 1
                ' Constant reservoir fills only Col and Col + 1, with the name and TextBox63.
                Case 11
                    DataGridView1.Columns.Add("A", "α")

                    DataGridView1.Columns(Col + 1).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "Constant reservoir"
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox63.Text * 1
                ' Turbulent flow model reads TextBox65 under Q_0 and TextBox64 under β.
                Case 12
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "β")

                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "Turbulent flow model"
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox65.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox64.Text * 1
                ' Hyperbolic function model reads TextBox68, the highest box in sub-regime 2,
                ' under Q_0, followed by TextBox67 and TextBox66.
                Case 13
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "α")
                    DataGridView1.Columns.Add("A", "n")

                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40
                    DataGridView1.Columns(Col + 3).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "Hyperbolic function model"
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox68.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox67.Text * 1
                    ' After this block, Columns.Count - 1 again marks the last column used, so
                    ' sub-regime 3's label follows straight after it.
                    DataGridView1.Rows(Ro).Cells(Col + 3).Value = CumulativeParameterCalibration.TextBox66.Text * 1
            End Select
        End If
        '3
        If CumulativeModelSelection.ComboBox3.Enabled Then
            ' Each block checks only its own combo box. If ComboBox2 is disabled but ComboBox3 is
            ' enabled, "3.subregime" sits directly after sub-regime 1's columns and keeps the
            ' number 3 in its header.
            DataGridView1.Columns.Add("A", "3.subregime")
            ' Each box read in this block is the matching sub-regime 2 box plus 34, apart from
            ' Channel Bank Storage. Linear's TextBox36 and TextBox35 become TextBox70 and
            ' TextBox69, and Padilla's 46, 43, 45, 44 become 80, 77, 79, 78.
            Col = DataGridView1.Columns.Count - 1
            ' The parameter boxes for sub-regime 3 are drawn from TextBox69 to TextBox102.
            Select Case CumulativeModelSelection.ComboBox3.SelectedIndex
                ' Worked case: with Linear reservoir in sub-regimes 1 and 2, columns 0 to 5 are
                ' taken. "3.subregime" then lands at 6, and this case fills cells 6, 7 and 8.
                Case 0
                    'Add
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "k")
                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40


                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "Linear reservoir"
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox70.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox69.Text * 1
                ' Horton Double exponential reads TextBox73, TextBox72 and TextBox71.
                Case 1
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "α2")
                    DataGridView1.Columns.Add("A", "m")

                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40
                    DataGridView1.Columns(Col + 3).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "Horton Double exponential"
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox73.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox72.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 3).Value = CumulativeParameterCalibration.TextBox71.Text * 1
                ' Coutagne reads TextBox76, TextBox75 and TextBox74.
                Case 2
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "α0")
                    DataGridView1.Columns.Add("A", "n")

                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40
                    DataGridView1.Columns(Col + 3).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "model Coutagne "
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox76.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox75.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 3).Value = CumulativeParameterCalibration.TextBox74.Text * 1
                ' Padilla reads TextBox80 under Q_0, then 77 under Q_c, 79 under α0 and 78 under
                ' n.
                Case 3
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "Q_c")

                    DataGridView1.Columns.Add("A", "α0")
                    DataGridView1.Columns.Add("A", "n")

                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40
                    DataGridView1.Columns(Col + 3).Width = 40
                    DataGridView1.Columns(Col + 4).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "model Padilla "
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox80.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox77.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 3).Value = CumulativeParameterCalibration.TextBox79.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 4).Value = CumulativeParameterCalibration.TextBox78.Text * 1
                Case 4
                    ' In this sub-regime the Channel Bank Storage headers are k then α. The two
                    ' cells below follow the same order.
                    DataGridView1.Columns.Add("A", "k")
                    DataGridView1.Columns.Add("A", "α")

                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "Chanel Bank Storage"
                    ' TextBox81 goes under k and TextBox82 under α. As in sub-regime 2, where the
                    ' higher box 48 sits under α, the higher box sits under α here too; only the
                    ' column order differs.
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox81.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox82.Text * 1
                ' Exponential reservoir reads TextBox84 under Q_0 and TextBox83 under ø.
                Case 5
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "ø")

                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "Exponential reservoir"
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox84.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox83.Text * 1
                ' Power-law reservoir reads TextBox87, TextBox86 and TextBox85.
                Case 6
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "α")
                    DataGridView1.Columns.Add("A", "β")

                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40
                    DataGridView1.Columns(Col + 3).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "Power-law reservoir"
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox87.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox86.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 3).Value = CumulativeParameterCalibration.TextBox85.Text * 1
                ' Depuit-Boussinnesq reads TextBox89 and TextBox88.
                Case 7
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "α_3")

                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "Depuit-Boussinnesq aquifer storage"
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox89.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox88.Text * 1
                ' Depression/detention storage reads TextBox91 and TextBox90.
                Case 8
                    DataGridView1.Columns.Add("A", "α_1")
                    DataGridView1.Columns.Add("A", "α_2")

                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "Deppresion Storage - Detention Storage"
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox91.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox90.Text * 1
                ' Cavern storage reads TextBox93 and TextBox92, under the same α_1 and α_2 headers
                ' as case 8.
                Case 9
                    DataGridView1.Columns.Add("A", "α_1")
                    DataGridView1.Columns.Add("A", "α_2")

                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "Cavern storage"
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox93.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox92.Text * 1
                ' Hyperbola reservoir reads TextBox96, TextBox95 and TextBox94.
                Case 10
                    DataGridView1.Columns.Add("A", "α_1")
                    DataGridView1.Columns.Add("A", "υ")
                    DataGridView1.Columns.Add("A", "b")

                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40
                    DataGridView1.Columns(Col + 3).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "Hyperbola reservoir"
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox96.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox95.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 3).Value = CumulativeParameterCalibration.TextBox94.Text * 1
                ' Constant reservoir reads only TextBox97, which is sub-regime 2's TextBox63 plus
                ' 34.
                Case 11
                    DataGridView1.Columns.Add("A", "α")

                    DataGridView1.Columns(Col + 1).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "Constant reservoir"
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox97.Text * 1
                ' Turbulent flow model reads TextBox99 and TextBox98.
                Case 12
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "β")

                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "Turbulent flow model"
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox99.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox98.Text * 1
                ' Hyperbolic function model reads TextBox102, the highest box of sub-regime 3,
                ' followed by 101 and 100.
                Case 13
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "α")
                    DataGridView1.Columns.Add("A", "n")

                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40
                    DataGridView1.Columns(Col + 3).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "Hyperbolic function model"
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox102.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox101.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 3).Value = CumulativeParameterCalibration.TextBox100.Text * 1
            End Select
        End If
        '4
        If CumulativeModelSelection.ComboBox4.Enabled Then
            ' Worked case: if all four sub-regimes are enabled and each is Constant reservoir (two
            ' columns), the labels land at 0, 2, 4 and 6, and the table ends with 8 columns.
            DataGridView1.Columns.Add("A", "4.subregime")
            ' Boxes here are the sub-regime 3 box plus 34, except for Channel Bank Storage. That
            ' model reads TextBox116 and TextBox115, in the same α-first order as sub-regime 2.
            Col = DataGridView1.Columns.Count - 1
            ' The parameter boxes for sub-regime 4 are drawn from TextBox103 to TextBox136.
            Select Case CumulativeModelSelection.ComboBox4.SelectedIndex
                ' Linear reservoir reads TextBox104 under Q_0 and TextBox103 under k.
                Case 0
                    'Add
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "k")
                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40


                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "Linear reservoir"
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox104.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox103.Text * 1
                Case 1
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "α2")
                    DataGridView1.Columns.Add("A", "m")

                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40
                    DataGridView1.Columns(Col + 3).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "Horton Double exponential"
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox107.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox106.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 3).Value = CumulativeParameterCalibration.TextBox105.Text * 1
                ' Coutagne reads TextBox110, TextBox109 and TextBox108.
                Case 2
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "α0")
                    DataGridView1.Columns.Add("A", "n")

                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40
                    DataGridView1.Columns(Col + 3).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "model Coutagne "
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox110.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox109.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 3).Value = CumulativeParameterCalibration.TextBox108.Text * 1
                ' Padilla reads TextBox114, 111, 113 and 112 into Q_0, Q_c, α0 and n.
                Case 3
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "Q_c")

                    DataGridView1.Columns.Add("A", "α0")
                    DataGridView1.Columns.Add("A", "n")

                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40
                    DataGridView1.Columns(Col + 3).Width = 40
                    DataGridView1.Columns(Col + 4).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "model Padilla "
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox114.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox111.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 3).Value = CumulativeParameterCalibration.TextBox113.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 4).Value = CumulativeParameterCalibration.TextBox112.Text * 1
                ' Channel Bank Storage puts α before k here, as in sub-regimes 1 and 2, with
                ' TextBox116 under α.
                Case 4
                    DataGridView1.Columns.Add("A", "α")
                    DataGridView1.Columns.Add("A", "k")

                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "Chanel Bank Storage"
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox116.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox115.Text * 1
                Case 5
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "ø")

                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "Exponential reservoir"
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox118.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox117.Text * 1
                ' Power-law reservoir reads TextBox121, TextBox120 and TextBox119.
                Case 6
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "α")
                    DataGridView1.Columns.Add("A", "β")

                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40
                    DataGridView1.Columns(Col + 3).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "Power-law reservoir"
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox121.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox120.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 3).Value = CumulativeParameterCalibration.TextBox119.Text * 1
                Case 7
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "α_3")

                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "Depuit-Boussinnesq aquifer storage"
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox123.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox122.Text * 1
                Case 8
                    DataGridView1.Columns.Add("A", "α_1")
                    DataGridView1.Columns.Add("A", "α_2")

                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "Deppresion Storage - Detention Storage"
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox125.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox124.Text * 1
                Case 9
                    DataGridView1.Columns.Add("A", "α_1")
                    DataGridView1.Columns.Add("A", "α_2")

                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "Cavern storage"
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox127.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox126.Text * 1
                Case 10
                    DataGridView1.Columns.Add("A", "α_1")
                    DataGridView1.Columns.Add("A", "υ")
                    DataGridView1.Columns.Add("A", "b")

                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40
                    DataGridView1.Columns(Col + 3).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "Hyperbola reservoir"
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox130.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox129.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 3).Value = CumulativeParameterCalibration.TextBox128.Text * 1
                ' Constant reservoir reads only TextBox131.
                Case 11
                    DataGridView1.Columns.Add("A", "α")

                    DataGridView1.Columns(Col + 1).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "Constant reservoir"
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox131.Text * 1
                Case 12
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "β")

                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "Turbulent flow model"
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox133.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox132.Text * 1
                ' Hyperbolic function model reads TextBox136, the highest box read by this form,
                ' under Q_0.
                Case 13
                    DataGridView1.Columns.Add("A", "Q_0")
                    DataGridView1.Columns.Add("A", "α")
                    DataGridView1.Columns.Add("A", "n")

                    DataGridView1.Columns(Col + 1).Width = 40
                    DataGridView1.Columns(Col + 2).Width = 40
                    DataGridView1.Columns(Col + 3).Width = 40

                    DataGridView1.Rows(Ro).Cells(Col + 0).Value = "Hyperbolic function model"
                    DataGridView1.Rows(Ro).Cells(Col + 1).Value = CumulativeParameterCalibration.TextBox136.Text * 1
                    DataGridView1.Rows(Ro).Cells(Col + 2).Value = CumulativeParameterCalibration.TextBox135.Text * 1
                    ' After this last block the table's width is the sum of the enabled blocks. It
                    ' ranges from 2 columns (one Constant reservoir) to 20 (four Padilla blocks).
                    DataGridView1.Rows(Ro).Cells(Col + 3).Value = CumulativeParameterCalibration.TextBox134.Text * 1
            End Select
        End If

        ' Puts back the cursors set at the start, on both forms.
        Me.Cursor = Cursors.Default
        ' In this class, this is the only statement that puts Form1's cursor back to the default
        ' after the wait cursor set at the start of the load.
        Form1.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Writes the table to a chosen file as tab-separated text, with one header line followed by
    ''' one line per data row.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' A file that cannot be opened or written stops the save with a message.
        On Error GoTo SaveError
        ' If an error comes before the dialog returns, FILE_NAME is still Nothing. The message in
        ' the handler then joins it as an empty string.
        Dim FILE_NAME As String

        ' TextFile is assigned only once CreateText succeeds, and every write and the Close below
        ' go through it.
        Dim TextFile As System.IO.StreamWriter
        ' The save sets the wait cursor only on this form. The load also sets it on Form1.
        Me.Cursor = Cursors.WaitCursor

        ' A new dialog is made on each click, so the FileName read below comes only from this
        ' click's choice.
        Dim savedlg As New SaveFileDialog
        ' Whatever type is picked in the filter, the content written is always tab-separated plain
        ' text. Only the file name's extension changes.
        savedlg.Filter = "Text Files (*.txt)|*.txt|Excel files (*.xls)|*.xls|Word files (*.doc)|*.doc|Rich Text Files (*.rtf)|*.rtf "
        ' With CheckPathExists on, the dialog itself rejects a folder that does not exist, so that
        ' case never reaches CreateText.
        savedlg.CheckPathExists = True
        savedlg.Title = "Save data"
        ' The dialog result is not checked. On Cancel the FileName stays empty, and the test below
        ' skips writing.
        savedlg.ShowDialog()
        ' If the user types a name with no extension, the dialog adds the chosen filter's
        ' extension because AddExtension stays at its default of true. For example, "result" with
        ' the Excel filter becomes "result.xls".
        FILE_NAME = savedlg.FileName

        ' An empty name means the dialog was cancelled or closed without a choice. Nothing is
        ' written, and the cursor is still reset below.
        If FILE_NAME <> "" Then
            ' CreateText replaces an existing file, whose overwrite the dialog has confirmed.
            TextFile = System.IO.File.CreateText(FILE_NAME)
            ' i walks columns and j walks rows. r and iMax are the last indexes, used as inclusive
            ' For bounds.
            Dim i, j, r, iMax As Integer
            ' Rows.Count - 2 leaves out the grid's trailing new-row placeholder. With one data row
            ' plus the placeholder, Count is 2, iMax is 0, and only row 0 is written.
            iMax = DataGridView1.Rows.Count - 2
            ' r is the last column index. For a table built from one Linear reservoir sub-regime
            ' it is 2, so each line has three fields.
            r = DataGridView1.Columns.Count - 1

            ' StrLine collects one output line at a time before it is written.
            Dim StrLine As String = ""

            ' heading
            For i = 0 To r
                ' A tab follows every field, including the last, so each line ends with a tab.
                ' Three headers produce "1.subregime", Q_0 and k, each followed by a tab.
                StrLine = StrLine & DataGridView1.Columns(i).HeaderText & Chr(9)
            Next i
            ' WriteLine adds the writer's line terminator, so each record in the file stands on
            ' its own line.
            TextFile.WriteLine(StrLine)
            ' StrLine is cleared here so that the first data line does not begin with the header
            ' text.
            StrLine = ""

            ' The load builds a single data row, so this loop normally runs once, with j = 0.
            For j = 0 To iMax
                ' The same column bound r is used as for the header, so each data line has as many
                ' fields as the header line.
                For i = 0 To r
                    ' A cell whose Value is Nothing concatenates as an empty string, which leaves
                    ' an empty field between two tabs.
                    StrLine = StrLine & DataGridView1.Rows(j).Cells(i).Value & Chr(9)
                Next i
                ' StrLine is cleared after each line so that rows do not run together.
                TextFile.WriteLine(StrLine)
                StrLine = ""
            Next j
            ' Closing the writer flushes the buffered text to the file and releases it.
            TextFile.Close()
        End If
        ' The cursor is restored whether or not a file was written.
        Me.Cursor = Cursors.Default
        ' Exit Sub keeps the normal path from falling through into SaveError, which would reset
        ' the cursor again and show a failure message after a successful save.
        Exit Sub
' Control comes here from any statement after On Error GoTo that raises an error, such as
' CreateText on a file that cannot be opened or a WriteLine that fails.
SaveError:
        ' The reset on the normal path is skipped when an error jumps here, so the cursor must be
        ' restored again in this handler.
        Me.Cursor = Cursors.Default
        ' Err.Description gives the runtime error's message. MsgBox is modal, so the handler ends
        ' only after the user closes the box.
        MsgBox("The table was not saved to " & FILE_NAME & "." & vbCrLf & Err.Description, MsgBoxStyle.Exclamation)
    End Sub
End Class
