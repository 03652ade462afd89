' Runs a genetic algorithm on a background worker that gives each row of DataGridView1, a run of
' positive values, a position between 0 and CX, aiming for the lowest total spread between values
' that land in the same bucket. Two populations, TEMP_2 and TEMP_c, take turns. Each generation
' scores one of them, breeds the other from it by roulette selection, and then publishes the
' scored population's best score, average score and best positions through the shared GG,
' DrawBest, DrawAverage and DrawBestGen before calling ReportProgress. The progress handler draws
' those values on Chart3 and Chart4, Button17_Click checks the inputs and starts the worker, and
' the completion handler enables the buttons again. The best positions are written to the first
' column of DataGridView2, either at the end or when a cancelled run is saved.
Imports System.Math

Partial Public Class GAGeneration
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads its settings from the text boxes and the rows of DataGridView1, so Button17_Click
    ''' checks them before starting it. Each pass of the generation loop first scores, then breeds,
    ''' then reports, and this order matters: the reported best always comes from the population
    ''' scored in the same pass.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Any runtime error, such as a bucket index above CX, skips only the failing statement.
        ' The loops carry on with whatever the arrays already hold.
        On Error Resume Next

        Dim randomObject As Random = New Random()
        Dim x, b, c, d, f As Decimal
        Dim Prop, NextProp, RoundProp, ThisConc, NextConc, Conc As Decimal

        Dim NumOfGen As Integer 'Max generation number
        Dim PopSize As Integer 'Population size
        Dim HA As Decimal 'Chance of crossover
        Dim MU As Decimal 'CHANCE 

        Dim BESTIND As Integer 'index of the best individual in the generation
        Dim PS As Integer 'number of data rows - 1

        Dim I, J, K, N, T, pI, pK, SEM As Integer 'counter
        Dim PART As Integer 'partitioning
        Dim Answer As String
        Dim Offset As Decimal
        Dim CX As Decimal
        Dim RN3, VAR, FirstValue As Decimal
        Dim RandomRow As Integer
        Dim NO_IND As Integer

        Dim Scores1(), Scores2() As Double
        Dim TS(), TV(), PV(), TSC(), TVC(), PVC() As Decimal
        Dim EnvelopeMax(), EnvelopeMin() As Double

        NumOfGen = CInt(TextBox2.Text)   '800
        ' PopSize is the last index, not the count. A value of 100 gives individuals 0..99, and
        ' every array sized with PopSize has that many slots.
        PopSize = CDbl(TextBox3.Text) - 1   '100
        HA = CDec(TextBox5.Text)  '0.6
        MU = CDec(TextBox4.Text) '0.0006

        ' PS is the last row index, which is the grid's empty new-entry row. Its cells do not pass
        ' the > 0 tests, so it adds nothing to any bucket.
        PS = DataGridView1.Rows.Count - 1

        SEM = 0
        ' CX is one less than the entered value. It is the highest allowed position and the last
        ' index of TS, TV, PV and both envelopes.
        CX = CDbl(TextBox6.Text) - 1
        ' Base positions for the first population, one for each row.
        Dim BESTFIT(PS) As Double

        ' TEMP_2 and TEMP_c hold one position for each individual and row. RankArray and RANGE1
        ' belong to TEMP_2, and RankArray2 and RANGE2 belong to TEMP_c.
        Dim TEMP_2(PopSize, PS) As Double
        Dim RankArray(PopSize) As Double
        Dim RANGE1(PopSize) As Double
        Dim TEMP_c(PopSize, PS) As Double
        Dim RankArray2(PopSize) As Double
        Dim RANGE2(PopSize) As Double
        ReDim Scores1(PopSize)
        ReDim Scores2(PopSize)

        PART = CInt(TextBox1.Text) ' 15

        Dim LineColors(PS) As Color
        ' Starts at 2 so that the first toggle gives 1, and the freshly built TEMP_2 is scored
        ' first.
        Dim Algorithm As Integer = 2
        FirstValue = 0

        ReDim LineColors(PS)

        For J = 0 To PS
            ' Spreads the base positions evenly. For example, CX = 30 and PS = 3 give rows at 0,
            ' 10, 20 and 30.
            BESTFIT(J) = J * (CX / PS)
            LineColors(J) = Color.FromArgb(randomObject.Next(0, 255), randomObject.Next(0, 255), randomObject.Next(0, 255))
        Next J

        ' Initial population generation
        For I = 0 To PopSize
            For J = 0 To PS

                ' The offset is a whole number and hundredths. With CX = 30 the whole part is 0..9,
                ' because Next excludes its upper bound.
                Offset = randomObject.Next(0, CInt(CX / 3)) + randomObject.Next(0, 100) / 100

                ' A base of 20 with an offset of 7.35 gives 27.35. If the sum leaves 0..CX, the
                ' offset is subtracted instead.
                TEMP_2(I, J) = BESTFIT(J) + CDbl(Offset)
                If TEMP_2(I, J) < 0 Or TEMP_2(I, J) > CDbl(CX) Then TEMP_2(I, J) = BESTFIT(J) - CDbl(Offset)

            Next J
            ' Row 0 is pinned at position 0 as the anchor. Crossover writes only rows 1..PS, and
            ' every copy of column 0 copies this 0 or the array's default 0.
            TEMP_2(I, 0) = 0
        Next I

        GG = 0


        ' Fitness evaluation begin
        For GG = 0 To NumOfGen

            '/*********************/
            '/** half gen Fitness evaluation */

            If Algorithm = 2 Then
                ' GG = 0, 2, 4 and so on run case 1, which scores TEMP_2 and breeds TEMP_c. Odd GG
                ' run case 2, which scores TEMP_c and breeds TEMP_2.
                Algorithm = 1
                Prep = 1


            ElseIf Algorithm = 1 Then

                Algorithm = 2
                Prep = 2


            End If

            Select Case Algorithm

                Case 1

                    ' Scores each individual of TEMP_2. Every row's values are laid into buckets
                    ' starting at that row's position, and the spread of each shared bucket is
                    ' summed.
                    For I = 0 To PopSize


                        ' Fresh zeroed arrays for each individual. A 0 in TS or TV means no value
                        ' has reached that bucket yet.
                        ReDim TS(CInt(CX)), TV(CInt(CX)), PV(CInt(CX))

                        With DataGridView1
                            For J = 0 To PS
                                ' A whole-number position puts value T straight into bucket T + b.
                                ' Otherwise each value is interpolated into the rounded bucket.
                                b = CDec(TEMP_2(I, J))
                                If b = Math.Round(b) Then

                                    ' A row's values end at its first cell that is not positive.
                                    ' Later cells are ignored even if they are positive.
                                    For T = 0 To .Columns.Count - 1
                                        If .Rows(J).Cells(T).Value > 0 Then
                                            ' TV keeps the largest value in the bucket. TS starts
                                            ' from the first value and then keeps the smallest, so
                                            ' 12 and then 10 in bucket 5 leave TV = 12 and TS =
                                            ' 10.
                                            If TV(CInt(T + b)) < .Rows(J).Cells(T).Value Then TV(CInt(T + b)) = .Rows(J).Cells(T).Value
                                            If TS(CInt(T + b)) = 0 Then TS(CInt(T + b)) = TV(CInt(T + b))
                                            If TS(CInt(T + b)) > .Rows(J).Cells(T).Value Then TS(CInt(T + b)) = .Rows(J).Cells(T).Value
                                        Else
                                            Exit For
                                        End If
                                    Next T
                                Else
                                    For T = 0 To .Columns.Count - 1
                                        ' This branch tests the next cell, so it places a value
                                        ' only when the following cell is also positive. The last
                                        ' positive value of a row is therefore not placed for
                                        ' fractional positions.
                                        If .Rows(J).Cells(T + 1).Value > 0 Then

                                            Prop = b 'property
                                            NextProp = b + 1 'next property
                                            RoundProp = Math.Round(b) 'rounded property

                                            ThisConc = .Rows(J).Cells(T).Value 'conc, this pro
                                            NextConc = .Rows(J).Cells(T + 1).Value 'conc, next pro

                                            ' NextProp - Prop is always 1, so this reads the line
                                            ' through ThisConc and NextConc at the bucket:
                                            ' ThisConc + (RoundProp - b) * (NextConc - ThisConc).
                                            ' For example, ThisConc 10 with NextConc 14 gives 11.2
                                            ' at b = 4.7, which rounds to 5, and 8.8 at b = 4.3,
                                            ' which rounds to 4. Math.Round on Decimal rounds
                                            ' halves to even, so 4.5 goes to bucket 4 and 5.5 to
                                            ' bucket 6.
                                            Conc = ThisConc + ((RoundProp - Prop) * ((NextConc - ThisConc) / (NextProp - Prop)))
                                            ' Same max and min rule as the whole-number branch,
                                            ' applied to the interpolated value in bucket
                                            ' RoundProp + T.
                                            If TV(CInt(RoundProp + T)) < Conc Then TV(CInt(RoundProp + T)) = Conc
                                            If TS(CInt(RoundProp + T)) = 0 Then TS(CInt(RoundProp + T)) = Conc
                                            If TS(CInt(RoundProp + T)) > Conc Then TS(CInt(RoundProp + T)) = Conc
                                        Else
                                            Exit For
                                        End If
                                    Next T
                                End If
                            Next J
                        End With

                        ' gap calculation (average deriv)
                        For K = 0 To TS.Length - 1
                            PV(K) = 0
                            ' A gap is counted only where the bucket holds two different values.
                            ' With TV = 12 and TS = 10 the gap is 2, while a bucket reached by one
                            ' value or by equal values adds 0.
                            If Not TS(K) = 0 And Not TV(K) = 0 And Not TV(K) = TS(K) Then PV(K) = TV(K) - TS(K)
                        Next K

                        ' average calculating
                        c = 0
                        ' The score is the sum of gaps. Lower is better, and 0 means every overlap
                        ' agrees.
                        For K = 0 To TS.Length - 1
                            c = c + PV(K)
                        Next K

                        ' Scores1 keeps the raw score for reporting. RankArray is turned into
                        ' selection weights below.
                        Scores1(I) = c
                        RankArray(I) = c
                        c = 0
                    Next I

                    'ranking 

                    c = 50000
                    ' Finds the lowest score. c starts at 50000, so it reaches the true minimum
                    ' only when some score is below that.
                    For J = 0 To RankArray.Length - 1
                        If RankArray(J) < c Then c = RankArray(J)
                    Next J
                    For J = 0 To RankArray.Length - 1
                        ' Turns scores into weights in which the best scores 1. For example, with
                        ' a minimum of 4, a score of 4 gives 1 and a score of 7 gives 1 / 4 =
                        ' 0.25.
                        RankArray(J) = 1 / ((RankArray(J) - c) + 1)
                    Next J

                    'roulette wheel

                    c = 0
                    ' Total weight, used to scale the weights to percentages.
                    For J = 0 To RankArray.Length - 1
                        c = c + RankArray(J)
                    Next J

                    ' sumarization
                    For J = 0 To RankArray.Length - 1
                        ' Each weight becomes its share of 100. Weights 1, 0.5 and 0.5 have a
                        ' total of 2 and give 50, 25 and 25.
                        RANGE1(J) = 100 / c * RankArray(J)
                    Next J

                    ' Running sum, so 50, 25 and 25 become 50, 75 and 100. Each slot's roulette
                    ' interval ends at its entry.
                    For J = 1 To RankArray.Length - 1
                        c = RANGE1(J) + RANGE1(J - 1)
                        RANGE1(J) = CDbl(c)
                    Next J

                ' Same scoring as case 1, applied to TEMP_c, which was bred in the previous pass.
                ' The results go into Scores2, RankArray2 and RANGE2.
                Case 2

                    For I = 0 To PopSize
                        ReDim TSC(CInt(CX)), TVC(CInt(CX)), PVC(CInt(CX))

                        With DataGridView1
                            For J = 0 To PS

                                b = CDec(TEMP_c(I, J))
                                If b = Math.Round(b) Then

                                    For T = 0 To .Columns.Count - 1
                                        If .Rows(J).Cells(T).Value > 0 Then
                                            If TVC(CInt(T + b)) < .Rows(J).Cells(T).Value Then TVC(CInt(T + b)) = .Rows(J).Cells(T).Value
                                            If TSC(CInt(T + b)) = 0 Then TSC(CInt(T + b)) = TVC(CInt(T + b))
                                            If TSC(CInt(T + b)) > .Rows(J).Cells(T).Value Then TSC(CInt(T + b)) = .Rows(J).Cells(T).Value
                                        Else
                                            Exit For
                                        End If
                                    Next T
                                Else
                                    For T = 0 To .Columns.Count - 1
                                        If .Rows(J).Cells(T + 1).Value > 0 Then

                                            Prop = b 'property
                                            NextProp = b + 1 'next property
                                            RoundProp = Math.Round(b) 'rounded property

                                            ThisConc = .Rows(J).Cells(T).Value 'conc, this pro
                                            NextConc = .Rows(J).Cells(T + 1).Value 'conc, next pro

                                            Conc = ThisConc + ((RoundProp - Prop) * ((NextConc - ThisConc) / (NextProp - Prop)))
                                            If TVC(CInt(RoundProp + T)) < Conc Then TVC(CInt(RoundProp + T)) = Conc
                                            If TSC(CInt(RoundProp + T)) = 0 Then TSC(CInt(RoundProp + T)) = Conc
                                            If TSC(CInt(RoundProp + T)) > Conc Then TSC(CInt(RoundProp + T)) = Conc
                                        Else
                                            Exit For
                                        End If
                                    Next T
                                End If
                            Next J
                        End With

                        ' gap calculation (average deriv)
                        For K = 0 To TSC.Length - 1
                            PVC(K) = 0
                            ' Same gap rule as case 1: only buckets with two different values
                            ' count.
                            If Not TSC(K) = 0 And Not TVC(K) = 0 And Not TVC(K) = TSC(K) Then PVC(K) = TVC(K) - TSC(K)
                        Next K

                        ' average calculating
                        c = 0
                        For K = 0 To TSC.Length - 1
                            c = c + PVC(K)
                        Next K

                        ' Raw score for reporting. RankArray2 becomes the selection weights.
                        Scores2(I) = c
                        RankArray2(I) = c
                        c = 0
                    Next I


                    'ranking 

                    c = 50000
                    For J = 0 To RankArray2.Length - 1
                        If RankArray2(J) < c Then c = RankArray2(J)
                    Next J
                    For J = 0 To RankArray2.Length - 1
                        ' Same weighting as case 1: the best score gets weight 1.
                        RankArray2(J) = 1 / ((RankArray2(J) - c) + 1)
                    Next J

                    'roulette wheel

                    c = 0
                    For J = 0 To RankArray2.Length - 1
                        c = c + RankArray2(J)
                    Next J

                    ' sumarization
                    For J = 0 To RankArray2.Length - 1
                        ' Shares of 100, summed into running totals just below.
                        RANGE2(J) = 100 / c * RankArray2(J)
                    Next J
                    c = 0
                    For J = 1 To RankArray2.Length - 1
                        c = RANGE2(J) + RANGE2(J - 1)
                        RANGE2(J) = CDbl(c)
                    Next J
            End Select

            'Selection
            ReDim EnvelopeMin(CInt(CX))
            ' Both envelopes cover buckets 0..CX and start at 0, which marks a bucket as empty.
            ReDim EnvelopeMax(CInt(CX))

            Select Case Algorithm

                ' Breeds TEMP_c from TEMP_2 using RANGE1 for selection and RankArray for the copy
                ' choice.
                Case 1
                    For I = 0 To PopSize

                        ' x and f are 0..98 plus a fraction of six places. The loop makes the two
                        ' draws differ, though both can still land on the same parent.
                        x = randomObject.Next(0, 99) + randomObject.Next(0, 1000000) / 1000000

                        Do
                            f = randomObject.Next(0, 99) + randomObject.Next(0, 1000000) / 1000000
                        Loop While f = x

                        'The selection

                        For J = 1 To PopSize

                            ' The parent is the slot just below the first bound above x. The
                            ' search runs over the whole population, and if no bound exceeds x,
                            ' pI keeps its value from the previous child.
                            If RANGE1(J) > x Then
                                ' With running totals 50, 75 and 100 and x = 60, J = 1 is the
                                ' first entry above 60, so pI = 0. With x = 80, J = 2 is the
                                ' first, so pI = 1.
                                pI = J - 1
                                Exit For

                            End If
                        Next J
                        For J = 1 To PopSize

                            If RANGE1(J) > f Then
                                ' Same search for the second parent using f.
                                pK = J - 1
                                Exit For

                            End If

                        Next J

                        'choose of alg
                        c = CDec(randomObject.Next(0, 100))
                        ' c is one of 0.00 to 0.99. With HA = 0.6, draws 0.00 to 0.59 choose
                        ' crossover, which is 60 of the 100 values.
                        c = c / 100

                        If c < HA Then
                            With DataGridView1
                                For J = 0 To PS

                                    ' Lays the first parent's rows into the envelope with the same
                                    ' interpolation used in scoring.
                                    b = CDec(TEMP_2(pI, J))
                                    ' EnvelopeMax and EnvelopeMin collect the max and min interpolated
                                    ' values over both parents' positions. They are reset only
                                    ' once per generation, so this envelope accumulates across
                                    ' every crossover child in the generation.
                                    For N = 0 To .Columns.Count - 1

                                        ' Same stopping rule as in scoring: a value is placed only
                                        ' while the next cell is positive.
                                        If .Rows(J).Cells(N + 1).Value > 0 Then

                                            Prop = b 'property
                                            NextProp = b + 1 'next property
                                            RoundProp = Math.Round(b) 'rounded property

                                            ThisConc = .Rows(J).Cells(N).Value 'conc, this pro
                                            NextConc = .Rows(J).Cells(N + 1).Value 'conc, next pro

                                            Conc = ThisConc + ((RoundProp - Prop) * ((NextConc - ThisConc) / (NextProp - Prop)))
                                            If EnvelopeMax(CInt(RoundProp + N)) < Conc Then EnvelopeMax(CInt(RoundProp + N)) = Conc
                                            If EnvelopeMin(CInt(RoundProp + N)) = 0 Then EnvelopeMin(CInt(RoundProp + N)) = Conc
                                            If EnvelopeMin(CInt(RoundProp + N)) > Conc Then EnvelopeMin(CInt(RoundProp + N)) = Conc
                                        Else
                                            Exit For
                                        End If
                                    Next N
                                Next J
                                For J = 0 To PS
                                    ' Adds the second parent's rows to the same envelope.
                                    b = CDec(TEMP_2(pK, J))
                                    For N = 0 To .Columns.Count - 1

                                        If .Rows(J).Cells(N + 1).Value > 0 Then

                                            Prop = b 'property
                                            NextProp = b + 1 'next property
                                            RoundProp = Math.Round(b) 'rounded property

                                            ThisConc = .Rows(J).Cells(N).Value 'conc, this pro
                                            NextConc = .Rows(J).Cells(N + 1).Value 'conc, next pro

                                            Conc = ThisConc + ((RoundProp - Prop) * ((NextConc - ThisConc) / (NextProp - Prop)))
                                            If EnvelopeMax(CInt(RoundProp + N)) < Conc Then EnvelopeMax(CInt(RoundProp + N)) = Conc
                                            If EnvelopeMin(CInt(RoundProp + N)) = 0 Then EnvelopeMin(CInt(RoundProp + N)) = Conc
                                            If EnvelopeMin(CInt(RoundProp + N)) > Conc Then EnvelopeMin(CInt(RoundProp + N)) = Conc
                                        Else
                                            Exit For
                                        End If
                                    Next N
                                Next J
                            End With

                            With DataGridView1
                                ' Starts at row 1, so row 0 of the child keeps position 0.
                                For N = 1 To PS

                                    FirstValue = 0
                                    RandomRow = 0
                                    'vyber
                                    FirstValue = .Rows(N).Cells(0).Value

                                    ' The child position is the parents' average. For example, 4.2
                                    ' and 6 give 5.1, and the envelope is read at bucket CInt(5.1)
                                    ' = 5.
                                    RN3 = CDec((TEMP_2(pI, N) + TEMP_2(pK, N)) / 2)

                                    ' If the row's first value is at or below the midpoint of the
                                    ' envelope's max and min at that bucket, the row is shifted
                                    ' right by VAR. For example, max 12 and min 8 give a midpoint
                                    ' of 10, so a first value of 9 moves right.
                                    If CDbl(FirstValue) <= (EnvelopeMax(CInt(RN3)) + EnvelopeMin(CInt(RN3))) / 2 Then

                                        ' Chooses how the mutation step shrinks over the
                                        ' generations. With CheckBox3 cleared the built-in linear
                                        ' decay from 5 is used; otherwise RadioButton5 picks
                                        ' linear decay and any other choice picks exponential
                                        ' decay, both starting from TextBox4 with the rate in
                                        ' TextBox7.
                                        If CheckBox3.Checked = False Then
                                            ' The whole part and the fraction are drawn separately
                                            ' and joined as text. At GG = 0 the whole part is 0..4
                                            ' and the fraction 0..499, so 3 and 45 give 3.45 and 3
                                            ' and 7 give 3.7. At GG = 8 the bound 5 / 5 = 1 makes
                                            ' the whole part always 0. Once a bound rounds to 0,
                                            ' Next(0, 0) returns 0.
                                            VAR = Val(CStr(randomObject.Next(0, CInt(5 / (1 + (0.5 * GG))))) + "." + CStr(randomObject.Next(0, CInt((5 / (1 + (0.5 * GG))) * 100)))) 'lienar tx
                                        ElseIf RadioButton5.Checked = True Then
                                            ' With TextBox4 = 2, TextBox7 = 0.5 and GG = 2 the
                                            ' bound is 2 / 2 = 1, so the whole part is 0 and the
                                            ' fraction 0..99.
                                            VAR = Val(CStr(randomObject.Next(0, CInt(CDbl(TextBox4.Text) / (1 + (CDbl(TextBox7.Text) * GG))))) + "." + CStr(randomObject.Next(0, CInt((CDbl(TextBox4.Text) / (1 + (CDbl(TextBox7.Text) * GG))) * 100)))) 'lienar tx
                                        Else
                                            ' With TextBox4 = 2, TextBox7 = 0.5 and GG = 2 the
                                            ' bound is 2·e^-1 ≈ 0.74. CInt makes it 1, so the
                                            ' whole part is 0, and the fraction bound is 74,
                                            ' giving 0..73.
                                            VAR = Val(CStr(randomObject.Next(0, CInt(CDbl(TextBox4.Text) * Exp(-CDbl(TextBox7.Text) * GG)))) + "." + CStr(randomObject.Next(0, CInt(CDbl(TextBox4.Text) * Exp(-CDbl(TextBox7.Text) * GG) * 100)))) 'exp mut
                                        End If

                                        ' The shift is kept only if the child stays within CX.
                                        ' Otherwise the plain average is used.
                                        If RN3 + VAR <= CX Then
                                            TEMP_c(I, N) = CDbl(RN3 + VAR)
                                        Else
                                            TEMP_c(I, N) = CDbl(RN3)
                                        End If

                                    Else
                                        TEMP_c(I, N) = CDbl(RN3)

                                    End If

                                    ' The opposite case: a first value above the midpoint moves
                                    ' the row left by a freshly drawn VAR.
                                    If CDbl(FirstValue) > (EnvelopeMax(CInt(RN3)) + EnvelopeMin(CInt(RN3))) / 2 Then

                                        If CheckBox3.Checked = False Then
                                            VAR = Val(CStr(randomObject.Next(0, CInt(5 / (1 + (0.5 * GG))))) + "." + CStr(randomObject.Next(0, CInt((5 / (1 + (0.5 * GG))) * 100)))) 'lienar tx
                                        ElseIf RadioButton5.Checked = True Then
                                            VAR = Val(CStr(randomObject.Next(0, CInt(CDbl(TextBox4.Text) / (1 + (CDbl(TextBox7.Text) * GG))))) + "." + CStr(randomObject.Next(0, CInt((CDbl(TextBox4.Text) / (1 + (CDbl(TextBox7.Text) * GG))) * 100)))) 'lienar tx
                                        Else
                                            VAR = Val(CStr(randomObject.Next(0, CInt(CDbl(TextBox4.Text) * Exp(-CDbl(TextBox7.Text) * GG)))) + "." + CStr(randomObject.Next(0, CInt(CDbl(TextBox4.Text) * Exp(-CDbl(TextBox7.Text) * GG) * 100)))) 'exp mut
                                        End If


                                        ' The shift is kept only if the result stays above 0. For
                                        ' example, RN3 = 2 with VAR = 2.5 leaves the position at
                                        ' 2.
                                        If RN3 - VAR > 0 Then
                                            TEMP_c(I, N) = CDbl(RN3 - VAR) 'prvek
                                        Else
                                            TEMP_c(I, N) = CDbl(RN3) 'prvek
                                        End If
                                    End If
                                Next N
                            End With


                        ElseIf RankArray(pI) > RankArray(pK) Then
                            ' Without crossover the child copies the parent with the higher
                            ' weight, which is the lower score. On a tie pK is copied, and rows
                            ' 1..PS are copied.
                            For N = 1 To PS
                                TEMP_c(I, N) = TEMP_2(pI, N)
                            Next N

                        Else
                            For N = 1 To PS
                                TEMP_c(I, N) = TEMP_2(pK, N) 'prvek
                            Next N


                        End If


                    Next I


                ' Breeds TEMP_2 from TEMP_c using RANGE2 and RankArray2. The same averaging,
                ' envelope and shift rules apply.
                Case 2

                    For I = 0 To PopSize
                        x = randomObject.Next(0, 99) + randomObject.Next(0, 1000000) / 1000000

                        Do
                            f = randomObject.Next(0, 99) + randomObject.Next(0, 1000000) / 1000000
                        Loop While f = x

                        'nahodny vyber

                        For J = 1 To PopSize

                            If RANGE2(J) > x Then
                                pI = J - 1
                                Exit For

                            End If
                        Next J
                        For J = 1 To PopSize

                            If RANGE2(J) > f Then
                                pK = J - 1
                                Exit For

                            End If

                        Next J

                        'choose of alg

                        c = CDec(randomObject.Next(0, 100))
                        c = c / 100

                        If c < HA Then
                            With DataGridView1
                                For J = 0 To PS

                                    ' The envelope is built from TEMP_c parents, and it still
                                    ' holds what case 1 added if both cases ran in the same pass.
                                    b = CDec(TEMP_c(pI, J))
                                    For N = 0 To .Columns.Count - 1

                                        If .Rows(J).Cells(N + 1).Value > 0 Then

                                            Prop = b 'property
                                            NextProp = b + 1 'next property
                                            RoundProp = Math.Round(b) 'rounded property

                                            ThisConc = .Rows(J).Cells(N).Value 'conc, this pro
                                            NextConc = .Rows(J).Cells(N + 1).Value 'conc, next pro

                                            Conc = ThisConc + ((RoundProp - Prop) * ((NextConc - ThisConc) / (NextProp - Prop)))
                                            If EnvelopeMax(CInt(RoundProp + N)) < Conc Then EnvelopeMax(CInt(RoundProp + N)) = Conc
                                            If EnvelopeMin(CInt(RoundProp + N)) = 0 Then EnvelopeMin(CInt(RoundProp + N)) = Conc
                                            If EnvelopeMin(CInt(RoundProp + N)) > Conc Then EnvelopeMin(CInt(RoundProp + N)) = Conc
                                        Else
                                            Exit For
                                        End If
                                    Next N
                                Next J
                                For J = 0 To PS
                                    b = CDec(TEMP_c(pK, J))
                                    For N = 0 To .Columns.Count - 1

                                        If .Rows(J).Cells(N + 1).Value > 0 Then

                                            Prop = b 'property
                                            NextProp = b + 1 'next property
                                            RoundProp = Math.Round(b) 'rounded property

                                            ThisConc = .Rows(J).Cells(N).Value 'conc, this pro
                                            NextConc = .Rows(J).Cells(N + 1).Value 'conc, next pro

                                            Conc = ThisConc + ((RoundProp - Prop) * ((NextConc - ThisConc) / (NextProp - Prop)))
                                            If EnvelopeMax(CInt(RoundProp + N)) < Conc Then EnvelopeMax(CInt(RoundProp + N)) = Conc
                                            If EnvelopeMin(CInt(RoundProp + N)) = 0 Then EnvelopeMin(CInt(RoundProp + N)) = Conc
                                            If EnvelopeMin(CInt(RoundProp + N)) > Conc Then EnvelopeMin(CInt(RoundProp + N)) = Conc
                                        Else
                                            Exit For
                                        End If
                                    Next N
                                Next J
                            End With

                            With DataGridView1
                                For N = 1 To PS

                                    FirstValue = 0
                                    RandomRow = 0
                                    FirstValue = .Rows(N).Cells(0).Value

                                    ' The child position is the parents' average, read against the
                                    ' envelope at bucket CInt(RN3).
                                    RN3 = CDec((TEMP_c(pI, N) + TEMP_c(pK, N)) / 2)

                                    ' Same rule as case 1 with the tests in the other order: above
                                    ' the midpoint shifts left, and at or below shifts right.
                                    If CDbl(FirstValue) > (EnvelopeMax(CInt(RN3)) + EnvelopeMin(CInt(RN3))) / 2 Then

                                        If CheckBox3.Checked = False Then
                                            VAR = Val(CStr(randomObject.Next(0, CInt(5 / (1 + (0.5 * GG))))) + "." + CStr(randomObject.Next(0, CInt((5 / (1 + (0.5 * GG))) * 100)))) 'lienar tx
                                        ElseIf RadioButton5.Checked = True Then
                                            VAR = Val(CStr(randomObject.Next(0, CInt(CDbl(TextBox4.Text) / (1 + (CDbl(TextBox7.Text) * GG))))) + "." + CStr(randomObject.Next(0, CInt((CDbl(TextBox4.Text) / (1 + (CDbl(TextBox7.Text) * GG))) * 100)))) 'lienar tx
                                        Else
                                            VAR = Val(CStr(randomObject.Next(0, CInt(CDbl(TextBox4.Text) * Exp(-CDbl(TextBox7.Text) * GG)))) + "." + CStr(randomObject.Next(0, CInt(CDbl(TextBox4.Text) * Exp(-CDbl(TextBox7.Text) * GG) * 100)))) 'exp mut
                                        End If

                                        ' Same lower bound as case 1: a shift that would reach 0
                                        ' or below is dropped.
                                        If RN3 - VAR > 0 Then
                                            TEMP_2(I, N) = CDbl(RN3 - VAR)
                                        Else
                                            TEMP_2(I, N) = CDbl(RN3)
                                        End If
                                    Else
                                        TEMP_2(I, N) = CDbl(RN3)
                                    End If

                                    If CDbl(FirstValue) <= (EnvelopeMax(CInt(RN3)) + EnvelopeMin(CInt(RN3))) / 2 Then

                                        If CheckBox3.Checked = False Then
                                            VAR = Val(CStr(randomObject.Next(0, CInt(5 / (1 + (0.5 * GG))))) + "." + CStr(randomObject.Next(0, CInt((5 / (1 + (0.5 * GG))) * 100)))) 'lienar tx
                                        ElseIf RadioButton5.Checked = True Then
                                            VAR = Val(CStr(randomObject.Next(0, CInt(CDbl(TextBox4.Text) / (1 + (CDbl(TextBox7.Text) * GG))))) + "." + CStr(randomObject.Next(0, CInt((CDbl(TextBox4.Text) / (1 + (CDbl(TextBox7.Text) * GG))) * 100)))) 'lienar tx
                                        Else
                                            VAR = Val(CStr(randomObject.Next(0, CInt(CDbl(TextBox4.Text) * Exp(-CDbl(TextBox7.Text) * GG)))) + "." + CStr(randomObject.Next(0, CInt(CDbl(TextBox4.Text) * Exp(-CDbl(TextBox7.Text) * GG) * 100)))) 'exp mut
                                        End If

                                        ' Same upper bound as case 1: a shift past CX is dropped.
                                        If RN3 + VAR <= CX Then
                                            TEMP_2(I, N) = CDbl(RN3 + VAR)
                                        Else
                                            TEMP_2(I, N) = CDbl(RN3)

                                        End If
                                    End If

                                Next N
                            End With


                        ElseIf RankArray2(pI) > RankArray2(pK) Then
                            ' This copy includes column 0, which is 0 in both populations.
                            For N = 0 To PS
                                TEMP_2(I, N) = TEMP_c(pI, N)

                            Next N

                        Else
                            For N = 0 To PS
                                TEMP_2(I, N) = TEMP_c(pK, N)

                            Next N

                        End If


                    Next I
            End Select

            '/*********************/
            '/** FINAL Fitness evaluation */
            BESTIND = 0

            ' Start value for the minimum search. A score must be below 20000000 to be picked over
            ' index 0.
            c = 20000000

            Select Case Algorithm

                Case 1
                    ' The best comes from Scores1, which scores TEMP_2 as it stood at the start of
                    ' this pass, not the children just written to TEMP_c.
                    For I = 0 To PopSize
                        If Scores1(I) < c Then
                            c = Scores1(I)
                            BESTIND = I
                        End If
                    Next I
                    ' DrawBest, DrawAverage and DrawBestGen are what the progress handler draws
                    ' for this generation.
                    DrawBest = CDec(Scores1(BESTIND))

                Case 2
                    For I = 0 To PopSize
                        If Scores2(I) < c Then
                            c = Scores2(I)
                            BESTIND = I
                        End If
                    Next I
                    DrawBest = CDec(Scores2(BESTIND))
            End Select


            c = 0
            NO_IND = 0
            d = 0

            Select Case Algorithm

                Case 1

                    For I = 0 To PopSize
                        d = CDbl(d) + Scores1(I)
                    Next I
                    ' Mean score over all PopSize + 1 individuals. For example, 100 individuals
                    ' with a total of 250 give 2.5.
                    DrawAverage = d / (PopSize + 1)

                Case 2
                    For I = 0 To PopSize
                        d = CDbl(d) + Scores2(I)
                    Next I
                    DrawAverage = d / (PopSize + 1)
            End Select


            ' A new array each generation, so a handler that already took the old array keeps
            ' reading the old one.
            ReDim DrawBestGen(PS)

            Select Case Algorithm

                Case 1
                    For K = 0 To PS
                        ' Positions of the best individual of the population scored in this pass,
                        ' the same population its score came from.
                        DrawBestGen(K) = CDec(TEMP_2(BESTIND, K))
                    Next K

                Case 2
                    For K = 0 To PS
                        DrawBestGen(K) = CDec(TEMP_c(BESTIND, K))
                    Next K
            End Select


            ' The 20 is not read by the progress handler, which draws from GG and the Draw fields
            ' instead.
            Me.BackgroundWorker1.ReportProgress(20)


            ' Cancellation is checked once per generation, after that generation has been
            ' reported.
            If BackgroundWorker1.CancellationPending = True Then
                ' Marks the run as cancelled, so RunWorkerCompleted sees e.Cancelled as true.
                e.Cancel = True

                ' Yes writes the best positions of the last scored population into DataGridView2.
                ' No clears the charts.
                Answer = MsgBox("The evolution was calceled. Can you save the best solution from last generation?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
                If Answer = vbYes Then
                    With DataGridView2

                        Select Case Algorithm
                            Case 1

                                For J = 0 To DataGridView1.Rows.Count - 1
                                    ' Row J of DataGridView2 receives the position of row J.
                                    ' Button17_Click added as many rows as DataGridView1 has.
                                    .Rows(J).Cells(0).Value = TEMP_2(BESTIND, J)
                                Next J
                            Case 2

                                For J = 0 To DataGridView1.Rows.Count - 1
                                    .Rows(J).Cells(0).Value = TEMP_c(BESTIND, J)
                                Next J
                        End Select
                    End With

                Else

                    Chart4.Series(0).Points.Clear()
                    Chart3.Series(0).Points.Clear()
                    Chart3.Series(1).Points.Clear()
                End If

                ' Returns the process to normal priority before leaving.
                Process.GetCurrentProcess.PriorityClass = ProcessPriorityClass.Normal

                Exit Sub
            End If
        Next GG
        ' Fitness ev end

        With DataGridView2
            ' Algorithm still holds the case of the last pass, so BESTIND indexes the population
            ' scored in that pass. With 800 generations the last GG is 800, which is even, so the
            ' result comes from TEMP_2.
            Select Case Algorithm
                Case 1

                    For J = 0 To DataGridView1.Rows.Count - 1
                        .Rows(J).Cells(0).Value = TEMP_2(BESTIND, J)
                    Next J
                Case 2

                    For J = 0 To DataGridView1.Rows.Count - 1
                        .Rows(J).Cells(0).Value = TEMP_c(BESTIND, J)
                    Next J
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Checks the inputs, resets the result grid and charts, disables the other actions and starts
    ''' the worker.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        ' RunWorkerAsync on a busy worker throws, so a second click during a run does nothing.
        If BackgroundWorker1.IsBusy Then Exit Sub
        ' The last grid row is the empty row for new entries, so one segment needs two rows.
        If DataGridView1.Rows.Count < 2 Then
            MsgBox("There are no recession segments. Cut them first.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The worker converts these six boxes with CInt, CDbl and CDec, so each must parse as a
        ' number first.
        If Not (IsNumeric(TextBox2.Text) And IsNumeric(TextBox3.Text) And IsNumeric(TextBox5.Text) And IsNumeric(TextBox6.Text) And IsNumeric(TextBox4.Text) And IsNumeric(TextBox7.Text)) Then
            MsgBox("The parameters of the evolution must be numbers.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        DataGridView2.Rows.Clear()
        ' One result row for each source row, so the worker can write position J into row J.
        DataGridView2.Rows.Add(DataGridView1.Rows.Count)
        Chart3.Series(0).Points.Clear()
        Chart3.Series(1).Points.Clear()
        Chart4.Series(0).Points.Clear()
        ' GG can already be one past the last generation when its last report is drawn.
        ProgressBar1.Maximum = CInt(TextBox2.Text) + 1
        ProgressBar1.Value = 0
        ' These stay disabled until RunWorkerCompleted enables them again.
        Button12.Enabled = False
        Button13.Enabled = False
        Button14.Enabled = False
        Button18.Enabled = False
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Runs on the UI thread for each ReportProgress call. It draws the scores against GG on Chart3
    ''' and redraws the best placement on Chart4.
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        Dim J, T As Integer
        ' Takes the array reference once, so the loops below read a single array even if the
        ' worker reallocates DrawBestGen meanwhile.
        Dim Best() As Decimal = DrawBestGen
        ' Series 0 is the best score and series 1 the average score for each generation.
        Chart3.Series(0).Points.AddXY(GG, DrawBest)
        Chart3.Series(1).Points.AddXY(GG, DrawAverage)
        ' Each segment is drawn from its position in the best individual, up to its first empty cell.
        Chart4.Series(0).Points.Clear()
        For J = 0 To Best.Length - 1
            For T = 0 To DataGridView1.Columns.Count - 1
                ' Each row is drawn up to its first value that is not positive. Unlike scoring,
                ' positions are not rounded to buckets here.
                If Not DataGridView1.Rows(J).Cells(T).Value > 0 Then Exit For
                Chart4.Series(0).Points.AddXY(Best(J) + T, DataGridView1.Rows(J).Cells(T).Value)
            Next T
        Next J
        ' GG is the generation just reported, and the maximum was set one higher than the
        ' generation count.
        ProgressBar1.Value = GG
    End Sub

    ''' <summary>
    ''' Runs when the worker ends, whether it finished or was cancelled, and enables the four
    ''' buttons again.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Button12.Enabled = True
        Button13.Enabled = True
        Button14.Enabled = True
        Button18.Enabled = True
        ' A cancelled run has already asked about its best solution.
        If Not e.Cancelled Then MsgBox("The evolution was finished.", MsgBoxStyle.Information)
    End Sub

End Class
