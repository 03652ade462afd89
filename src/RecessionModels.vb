''' <summary>
''' The 14 recession models of the calibration forms, in the order of the model names of
''' SingleModelSelection and CumulativeModelSelection. t is the time step counted from the first
''' value of the curve (0, 1, 2 ...); the parameters come in the order of the result tables,
''' which list k before α only for the channel bank storage of sub-regime 3.
''' </summary>
Module RecessionModels

    Public ReadOnly ModelParameters()() As String = {
        New String() {"Q_0", "k"},
        New String() {"Q_0", "α2", "m"},
        New String() {"Q_0", "α0", "n"},
        New String() {"Q_0", "Q_c", "α0", "n"},
        New String() {"α", "k"},
        New String() {"Q_0", "ø"},
        New String() {"Q_0", "α", "β"},
        New String() {"Q_0", "α_3"},
        New String() {"α_1", "α_2"},
        New String() {"α_1", "α_2"},
        New String() {"α_1", "υ", "b"},
        New String() {"α"},
        New String() {"Q_0", "β"},
        New String() {"Q_0", "α", "n"}}

    Public Function ModelValue(ByVal model As Integer, ByVal p() As Double, ByVal t As Double) As Double
        Select Case model
            Case 0
                Return p(0) * Math.Exp(-t / p(1))
            Case 1
                Return p(0) * Math.Exp(-p(1) * t ^ p(2))
            Case 2
                If p(2) = 1 Then Return p(0) * Math.Exp(-p(1) * t)
                Return p(0) * (1 + (p(2) - 1) * p(1) * t) ^ (p(2) / (1 - p(2)))
            Case 3
                If p(3) = 1 Then Return p(1) + (p(0) - p(1)) * Math.Exp(-p(2) * t)
                Return p(1) + (p(0) - p(1)) * (1 + (p(3) - 1) * p(2) * t) ^ (p(3) / (1 - p(3)))
            Case 4
                Return p(0) * (1 + t) ^ (-p(1))
            Case 5
                Return p(0) / (1 + p(0) * t / p(1))
            Case 6
                If p(2) = 1 Then Return p(0) * Math.Exp(-t / p(1))
                Return p(0) * (1 + (1 - p(2)) * p(0) ^ (1 - p(2)) * t / (p(1) * p(2))) ^ (1 / (p(2) - 1))
            Case 7
                Return p(0) / (1 + p(1) * t) ^ 2
            Case 8
                Return (p(0) + p(1) * t) ^ (-3)
            Case 9
                Return If(p(0) - p(1) * t > 0, (p(0) - p(1) * t) ^ 2, 0)
            Case 10
                Return p(0) / (p(1) + t) ^ p(2)
            Case 11
                Return p(0)
            Case 12
                Return Math.Max(p(0) * (1 - p(1) * t), 0)
            Case 13
                Return p(0) / (1 + p(1) * t) ^ p(2)
        End Select
        Return Double.NaN
    End Function

End Module
