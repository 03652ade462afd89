Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>
''' Calibration of single recession curves. Sub-regime s (1 to 4) has TabControl s+1 with a page
''' per model; DataGridView 14*(s-1)+m+1 holds the parameters of model m, one row per curve,
''' and the page's TextBoxes those of the curve in Label194. The enabled sub-regimes and their
''' models are SingleModelSelection's.
''' </summary>
Public Class SingleParameterCalibration

    ' The TextBoxes of DataGridView g (item g - 1), in the order of its columns. The grid columns
    ' follow the parameters of RecessionModels, except DataGridView33, whose columns are k, α.
    Private ReadOnly Boxes()() As Integer = {
        New Integer() {1, 2}, New Integer() {4, 3, 5}, New Integer() {8, 7, 6}, New Integer() {11, 12, 10, 9},
        New Integer() {16, 13}, New Integer() {15, 14}, New Integer() {18, 17, 19}, New Integer() {22, 21},
        New Integer() {23, 20}, New Integer() {25, 24}, New Integer() {27, 26, 28}, New Integer() {31},
        New Integer() {30, 29}, New Integer() {33, 32, 34},
        New Integer() {36, 35}, New Integer() {39, 38, 37}, New Integer() {42, 41, 40}, New Integer() {46, 43, 45, 44},
        New Integer() {48, 47}, New Integer() {50, 49}, New Integer() {53, 52, 51}, New Integer() {55, 54},
        New Integer() {57, 56}, New Integer() {59, 58}, New Integer() {62, 61, 60}, New Integer() {63},
        New Integer() {65, 64}, New Integer() {68, 67, 66},
        New Integer() {70, 69}, New Integer() {73, 72, 71}, New Integer() {76, 75, 74}, New Integer() {80, 77, 79, 78},
        New Integer() {81, 82}, New Integer() {84, 83}, New Integer() {87, 86, 85}, New Integer() {89, 88},
        New Integer() {91, 90}, New Integer() {93, 92}, New Integer() {96, 95, 94}, New Integer() {97},
        New Integer() {99, 98}, New Integer() {102, 101, 100},
        New Integer() {104, 103}, New Integer() {107, 106, 105}, New Integer() {110, 109, 108}, New Integer() {114, 111, 113, 112},
        New Integer() {116, 115}, New Integer() {118, 117}, New Integer() {121, 120, 119}, New Integer() {123, 122},
        New Integer() {125, 124}, New Integer() {127, 126}, New Integer() {130, 129, 128}, New Integer() {131},
        New Integer() {133, 132}, New Integer() {136, 135, 134}}

    Private Function Grid(ByVal g As Integer) As DataGridView
        Return CType(Controls.Find("DataGridView" & g, True)(0), DataGridView)
    End Function

    Private Function Box(ByVal n As Integer) As TextBox
        Return CType(Controls.Find("TextBox" & n, True)(0), TextBox)
    End Function

    ''' <summary>
    ''' The grid number of each enabled sub-regime's model, 0 for a sub-regime that is off or has
    ''' no model. Read when needed, never in the constructor: SingleModelSelection's constructor
    ''' reaches this form.
    ''' </summary>
    Private Function Gridy() As Integer()
        Dim c() As ComboBox = {SingleModelSelection.ComboBox1, SingleModelSelection.ComboBox2, SingleModelSelection.ComboBox3, SingleModelSelection.ComboBox4}
        Dim g(3) As Integer
        For s As Integer = 0 To 3
            If (s = 0 Or c(s).Enabled) And c(s).SelectedIndex >= 0 Then g(s) = 14 * s + c(s).SelectedIndex + 1
        Next
        Return g
    End Function

    ''' <summary>
    ''' Writes the shown TextBoxes into the row of the shown curve in each enabled sub-regime's
    ''' grid. When checked, a box that is empty or not a number is named in a message, and nothing
    ''' is written; unchecked, the boxes that hold numbers are written.
    ''' </summary>
    Private Function Ulozit(Optional ByVal kontrola As Boolean = True) As Boolean
        Dim r As Integer = CInt(Label194.Text) - 1
        Dim i As Integer
        For Each g As Integer In Gridy()
            If g = 0 Or Not kontrola Then Continue For
            For i = 0 To Boxes(g - 1).Length - 1
                If Not IsNumeric(Box(Boxes(g - 1)(i)).Text) Then
                    MsgBox("Subregime " & (g - 1) \ 14 + 1 & ": " & Grid(g).Columns(i).HeaderText & " is empty or not a number.", MsgBoxStyle.Exclamation)
                    Return False
                End If
            Next
        Next
        For Each g As Integer In Gridy()
            If g = 0 OrElse r >= Grid(g).Rows.Count Then Continue For
            For i = 0 To Boxes(g - 1).Length - 1
                If IsNumeric(Box(Boxes(g - 1)(i)).Text) Then Grid(g).Rows(r).Cells(i).Value = Box(Boxes(g - 1)(i)).Text
            Next
        Next
        Return True
    End Function

    ''' <summary>
    ''' Computes the enabled sub-regimes for the curve in Label194: Form1.DataGridView8 gets the
    ''' measured discharge in column 0 and the sum of sub-regimes 1 to k in column k, and Chart3
    ''' gets the same in its series "Discharge" and "k. ...", at x = t + 1. A sub-regime whose
    ''' series is missing or whose boxes do not all hold numbers is left out.
    ''' </summary>
    Public Sub Vypocitaj()
        Dim c As Integer = CInt(Label194.Text) - 1
        Dim q As New List(Of Double)
        Dim t, i As Integer
        If c < Form1.DataGridView6.Columns.Count Then
            For Each row As DataGridViewRow In Form1.DataGridView6.Rows
                If Not IsNumeric(row.Cells(c).Value) Then Exit For
                q.Add(CDbl(row.Cells(c).Value))
            Next
        End If

        Dim seria(4) As Series
        For Each se As Series In Form1.Chart3.Series
            se.Points.Clear()
            If se.Name = "Discharge" Then seria(0) = se
            For i = 1 To 4
                If se.Name.StartsWith(i & ". ") Then seria(i) = se
            Next
        Next

        Form1.DataGridView8.Rows.Clear()
        If q.Count > 0 Then Form1.DataGridView8.Rows.Add(q.Count)
        For t = 0 To q.Count - 1
            Form1.DataGridView8.Rows(t).Cells(0).Value = q(t)
            If seria(0) IsNot Nothing Then seria(0).Points.AddXY(t + 1, q(t))
        Next

        Dim suma(q.Count - 1) As Double
        Dim g() As Integer = Gridy()
        For k As Integer = 1 To 4
            If g(k - 1) = 0 Or seria(k) Is Nothing Then Continue For
            Dim b() As Integer = Boxes(g(k - 1) - 1)
            Dim p(b.Length - 1) As Double
            For i = 0 To b.Length - 1
                If Not IsNumeric(Box(b(i)).Text) Then Exit For
                p(i) = CDbl(Box(b(i)).Text)
            Next
            If i < b.Length Then Continue For
            ' DataGridView33 holds k before α; the model takes α first.
            If g(k - 1) = 33 Then Array.Reverse(p)
            For t = 0 To q.Count - 1
                suma(t) += ModelValue((g(k - 1) - 1) Mod 14, p, t)
                Form1.DataGridView8.Rows(t).Cells(k).Value = suma(t)
                seria(k).Points.AddXY(t + 1, suma(t))
            Next
        Next
    End Sub

    ''' <summary>Writes the boxes that hold numbers into the shown curve's row, then shows curve c: its
    ''' parameters from the grids in the boxes, and its chart.</summary>
    Private Sub Posun(ByVal c As Integer)
        If c < 1 Or c > Form1.DataGridView7.Rows.Count - 1 Then Exit Sub
        Ulozit(False)
        Label194.Text = c
        For Each g As Integer In Gridy()
            If g = 0 OrElse c > Grid(g).Rows.Count Then Continue For
            For i As Integer = 0 To Boxes(g - 1).Length - 1
                Box(Boxes(g - 1)(i)).Text = CStr(Grid(g).Rows(c - 1).Cells(i).Value)
            Next
        Next
        Vypocitaj()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Ulozit() Then Vypocitaj()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Posun(CInt(Label194.Text) - 1)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Posun(CInt(Label194.Text) + 1)
    End Sub

End Class
