Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>
''' Calibration form of the master recession curve (MRC). Sub-regime s has its own tab control,
''' TabControl s+1, with one page per model in the order of CumulativeModelSelection's lists. A
''' page holds that model's parameter boxes from top to bottom in the order of ModelParameters.
''' There are no grids: the one MRC has one set of values. The form is hidden, not disposed, when
''' it closes, so it keeps the values for the next ShowDialog.
''' </summary>
Public Class CumulativeParameterCalibration

    ''' <summary>
    ''' Computes and draws the enabled sub-regimes. A box that is empty or not a number is named in
    ''' a message, and then nothing is computed.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim chyba As String = ""
        For s As Integer = 1 To 4
            Parametre(s, Model(s), chyba)
            If chyba <> "" Then MsgBox(chyba, MsgBoxStyle.Exclamation) : Exit Sub
        Next
        VypocitajHodnoty()
        VykreslitCumulativeGraf()
    End Sub

    ''' <summary>
    ''' The model of sub-regime s as CumulativeModelSelection holds it: the SelectedIndex of its
    ''' ComboBox s, or -1 when that combo is disabled (the sub-regime is off).
    ''' </summary>
    Private Function Model(ByVal s As Integer) As Integer
        Dim c As ComboBox = CType(CumulativeModelSelection.Controls("ComboBox" & s), ComboBox)
        If c.Enabled Then Return c.SelectedIndex
        Return -1
    End Function

    ''' <summary>
    ''' The parameters of model m of sub-regime s, read from its page. Nothing when m is -1 or a
    ''' box is empty or not a number; in that case chyba tells which box.
    ''' </summary>
    Private Function Parametre(ByVal s As Integer, ByVal m As Integer, ByRef chyba As String) As Double()
        If m < 0 Then Return Nothing
        Dim strana As TabPage = CType(TabControl1.TabPages(s - 1).Controls(0), TabControl).TabPages(m)
        Dim okienka() As TextBox = strana.Controls.OfType(Of TextBox)().OrderBy(Function(b) b.Top).ToArray()
        Dim p(okienka.Length - 1) As Double
        For i As Integer = 0 To okienka.Length - 1
            If Not Double.TryParse(okienka(i).Text, p(i)) Then
                chyba = "Subregime " & s & ", " & strana.Text & ": " & ModelParameters(m)(i) & " is empty or not a number."
                Return Nothing
            End If
        Next
        Return p
    End Function

    ''' <summary>
    ''' Number of time steps of the MRC. Manual: the rows of Form1.DataGridView11 (row r is
    ''' x = r + 1) down to the last one holding a value. Gen: the largest x of
    ''' Form1.DataGridView13, where column 0 is a row's time offset and its value i (1-based, up to
    ''' the first one not above 0) lies at x = offset + i.
    ''' </summary>
    Private Function PocetKrokov() As Integer
        Dim n As Integer = 0
        If Form1.TypMRC = "Manual" Then
            For Each r As DataGridViewRow In Form1.DataGridView11.Rows
                If r.Cells.Cast(Of DataGridViewCell)().Any(Function(c) Cislo(c.Value) > 0) Then n = r.Index + 1
            Next
        ElseIf Form1.TypMRC = "Gen" Then
            For Each r As DataGridViewRow In Form1.DataGridView13.Rows
                For i As Integer = 1 To r.Cells.Count - 1
                    If Not Cislo(r.Cells(i).Value) > 0 Then Exit For
                    n = Math.Max(n, CInt(Cislo(r.Cells(0).Value)) + i)
                Next
            Next
        End If
        Return n
    End Function

    Private Function Cislo(ByVal v As Object) As Double
        Dim d As Double
        Double.TryParse(Convert.ToString(v), d)
        Return d
    End Function

    ''' <summary>
    ''' Rebuilds Form1.DataGridView10 with one row per MRC time step (t = row). Column k - 1 holds
    ''' Q_1(t) + ... + Q_k(t) of the enabled sub-regimes; a sub-regime with a bad box, or a value
    ''' that is not finite, adds nothing.
    ''' </summary>
    Public Sub VypocitajHodnoty()
        Dim n As Integer = PocetKrokov()
        Dim suma(n) As Double
        Dim q As Double
        With Form1.DataGridView10
            .Rows.Clear()
            If n > 0 Then .Rows.Add(n)
            For s As Integer = 1 To 4
                Dim m As Integer = Model(s)
                Dim p() As Double = Parametre(s, m, "")
                For t As Integer = 0 To n - 1
                    If p IsNot Nothing Then
                        q = suma(t) + ModelValue(m, p, t)
                        If Not Double.IsNaN(q) AndAlso Not Double.IsInfinity(q) Then suma(t) = q
                    End If
                    .Rows(t).Cells(s - 1).Value = suma(t)
                Next
            Next
        End With
    End Sub

    ''' <summary>
    ''' Gives the Form1.Chart4 series "k. ..." of each enabled sub-regime k (CumulativeModelSelection
    ''' adds them empty) the points (t + 1, column k - 1 of DataGridView10). Other series stay.
    ''' </summary>
    Public Sub VykreslitCumulativeGraf()
        For Each serie As Series In Form1.Chart4.Series
            For s As Integer = 1 To 4
                If serie.Name.StartsWith(s & ". ") AndAlso Model(s) >= 0 Then
                    serie.Points.Clear()
                    For Each r As DataGridViewRow In Form1.DataGridView10.Rows
                        If Not r.IsNewRow Then serie.Points.AddXY(r.Index + 1, CDbl(r.Cells(s - 1).Value))
                    Next
                End If
            Next
        Next
    End Sub

End Class
