''' <summary>
''' Derives a weight vector from each of three square matrices (3×3, 3×3 and 2×2) using the same two
''' steps. Callers fill NiveauI, NiveauII_1 and NiveauII_2 cell by cell through the three indexed
''' properties before calling the matching CalcNiv method. Each CalcNiv method divides every column
''' by its column sum in place, then averages each row into the matching arCritImp array.
''' CalcNivII_2 also fills arCritImpII_3 by calling CalcNivII_3.
''' </summary>
Public Class Matrice
    Private NiveauI(2, 2) As Double
    Private NiveauII_1(2, 2) As Double
    Private NiveauII_2(1, 1) As Double
    Public arCritImpI(2) As Double
    Public arCritImpII_1(2) As Double
    Public arCritImpII_2(1) As Double
    Public arCritImpII_3(0) As Double
    Public Sub CalcNivI()
        Dim invComp1, invComp2, invComp3 As Double
        Static matrI1, matrI2, matrI3 As Double

        ' Column sums. A column that sums to zero makes the divisions below produce NaN or
        ' Infinity, because Double division does not throw.
        invComp1 = NiveauI(0, 0) + NiveauI(1, 0) + NiveauI(2, 0)
        invComp2 = NiveauI(0, 1) + NiveauI(1, 1) + NiveauI(2, 1)
        invComp3 = NiveauI(0, 2) + NiveauI(1, 2) + NiveauI(2, 2)

        ' Overwrites the stored matrix, so the raw values are lost. For example, a column of 1, 3
        ' and 4 sums to 8 and becomes 0.125, 0.375 and 0.5. A second call leaves the matrix
        ' unchanged, since every column then sums to 1.
        NiveauI(0, 0) = NiveauI(0, 0) / invComp1
        NiveauI(1, 0) = NiveauI(1, 0) / invComp1
        NiveauI(2, 0) = NiveauI(2, 0) / invComp1
        NiveauI(0, 1) = NiveauI(0, 1) / invComp2
        NiveauI(1, 1) = NiveauI(1, 1) / invComp2
        NiveauI(2, 1) = NiveauI(2, 1) / invComp2
        NiveauI(0, 2) = NiveauI(0, 2) / invComp3
        NiveauI(1, 2) = NiveauI(1, 2) / invComp3
        NiveauI(2, 2) = NiveauI(2, 2) / invComp3

        ' Each row average is a weight. Because every normalized column sums to 1, the three
        ' weights also sum to 1.
        matrI1 = (NiveauI(0, 0) + NiveauI(0, 1) + NiveauI(0, 2)) / 3
        matrI2 = (NiveauI(1, 0) + NiveauI(1, 1) + NiveauI(1, 2)) / 3
        matrI3 = (NiveauI(2, 0) + NiveauI(2, 1) + NiveauI(2, 2)) / 3

        arCritImpI(0) = matrI1
        arCritImpI(1) = matrI2
        arCritImpI(2) = matrI3
    End Sub
    Public Sub CalcNivII_1()
        Dim invImp1, invImp2, invImp3 As Double
        Static matrII_1, matrII_2, matrII_3 As Double

        ' Same column-sum normalization and row averaging as CalcNivI, applied to NiveauII_1.
        invImp1 = NiveauII_1(0, 0) + NiveauII_1(1, 0) + NiveauII_1(2, 0)
        invImp2 = NiveauII_1(0, 1) + NiveauII_1(1, 1) + NiveauII_1(2, 1)
        invImp3 = NiveauII_1(0, 2) + NiveauII_1(1, 2) + NiveauII_1(2, 2)

        NiveauII_1(0, 0) = NiveauII_1(0, 0) / invImp1
        NiveauII_1(1, 0) = NiveauII_1(1, 0) / invImp1
        NiveauII_1(2, 0) = NiveauII_1(2, 0) / invImp1
        NiveauII_1(0, 1) = NiveauII_1(0, 1) / invImp2
        NiveauII_1(1, 1) = NiveauII_1(1, 1) / invImp2
        NiveauII_1(2, 1) = NiveauII_1(2, 1) / invImp2
        NiveauII_1(0, 2) = NiveauII_1(0, 2) / invImp3
        NiveauII_1(1, 2) = NiveauII_1(1, 2) / invImp3
        NiveauII_1(2, 2) = NiveauII_1(2, 2) / invImp3

        matrII_1 = (NiveauII_1(0, 0) + NiveauII_1(0, 1) + NiveauII_1(0, 2)) / 3
        matrII_2 = (NiveauII_1(1, 0) + NiveauII_1(1, 1) + NiveauII_1(1, 2)) / 3
        matrII_3 = (NiveauII_1(2, 0) + NiveauII_1(2, 1) + NiveauII_1(2, 2)) / 3

        arCritImpII_1(0) = matrII_1
        arCritImpII_1(1) = matrII_2
        arCritImpII_1(2) = matrII_3
    End Sub
    Public Sub CalcNivII_2()
        Dim invComp1, invComp2 As Double
        Static matrII_21, matrII_22 As Double

        ' Two-by-two form of the same method, so the row averages divide by 2.
        invComp1 = NiveauII_2(0, 0) + NiveauII_2(1, 0)
        invComp2 = NiveauII_2(0, 1) + NiveauII_2(1, 1)

        NiveauII_2(0, 0) = NiveauII_2(0, 0) / invComp1
        NiveauII_2(1, 0) = NiveauII_2(1, 0) / invComp1
        NiveauII_2(0, 1) = NiveauII_2(0, 1) / invComp2
        NiveauII_2(1, 1) = NiveauII_2(1, 1) / invComp2

        matrII_21 = (NiveauII_2(0, 0) + NiveauII_2(0, 1)) / 2
        matrII_22 = (NiveauII_2(1, 0) + NiveauII_2(1, 1)) / 2

        arCritImpII_2(0) = matrII_21
        arCritImpII_2(1) = matrII_22
        ' Called here, so arCritImpII_3 is filled whenever level II_2 is calculated.
        CalcNivII_3()
    End Sub
    Public Sub CalcNivII_3()
        ' The Static initializer runs once and nothing changes intcount afterwards, so the stored
        ' value is always 1.
        Static intcount As Integer = 1
        arCritImpII_3(0) = intcount
    End Sub
    ''' <summary>
    ''' As the Default property, this lets callers write m(i, j) for NiveauI. Indexes outside 0 to 2
    ''' throw IndexOutOfRangeException.
    ''' </summary>
    Default Public Property armatriceI(ByVal intcount1 As Integer, ByVal intcount2 As Integer) As Double
        Get
            Return NiveauI(intcount1, intcount2)
        End Get
        Set(ByVal dblvaleurI As Double)
            NiveauI(intcount1, intcount2) = dblvaleurI
        End Set
    End Property
    Public Property armatriceII_1(ByVal intcount1 As Integer, ByVal intcount2 As Integer) As Double
        Get
            Return NiveauII_1(intcount1, intcount2)
        End Get
        Set(ByVal dblvaleurII_1 As Double)
            NiveauII_1(intcount1, intcount2) = dblvaleurII_1
        End Set
    End Property
    Public Property armatriceII_2(ByVal intcount1 As Integer, ByVal intcount2 As Integer) As Double
        Get
            Return NiveauII_2(intcount1, intcount2)
        End Get
        Set(ByVal dblvaleurII_2 As Double)
            NiveauII_2(intcount1, intcount2) = dblvaleurII_2
        End Set
    End Property
End Class
