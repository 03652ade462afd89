''' <summary>
''' Groups numeric settings and unsized Double arrays in one value-type structure with no methods,
''' so callers must size and fill every array.
''' </summary>
Module GA_Module

    Structure GenAlg
        Dim NumPop As Integer
        Dim NumInd As Integer
        Dim Cross As Decimal
        Dim Mutation As Decimal
        Dim Params As Integer
        Dim Gen As Integer
        Dim MaxL As Decimal
        Dim ActHod As Decimal
        Dim Act As Decimal
        Dim Act2 As Decimal

        ''' <summary>
        ''' Arrays start as Nothing until ReDim'd; copying a GenAlg shares these arrays rather than
        ''' duplicating their elements.
        ''' </summary>
        Dim PP_st() As Double

        Dim Pop1_L() As Double
        Dim Pop1_FIT() As Double
        Dim Pop1_CumFit() As Double
        Dim Pop2_L() As Double
        Dim Pop2_FIT() As Double
        Dim Pop2_CumFit() As Double

        Dim Fit1() As Double
        Dim Fit2() As Double

        Dim Bst As Integer
        Dim Wrst As Integer

    End Structure


End Module
