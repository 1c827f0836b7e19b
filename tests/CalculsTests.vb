''' <summary>The rules that the jobs rest on.</summary>
Public Class CalculsTests
    Inherits Banc

    <Fact>
    Public Sub MRoundArronditLaValeurAbsolueAuPasLePlusProche()
        Assert.Equal(-0.25F, mRound(-0.125, 0.25))
        Assert.Equal(1.0F, mRound(1.12, 0.25))
        ' The remainder agrees with the quotient, so 7.9 stays 7.9 at a step of 0.05.
        Assert.Equal(7.9F, mRound(7.8F + 0.1F, 0.05))
        ' A step of 0 is taken as 0.01.
        Assert.Equal(1.23F, mRound(1.234, 0), 5)
    End Sub

    <Fact>
    Public Sub CalcDeltaRapprocheOuEloigneLeVerre()
        Assert.Equal(-4.717F, calcDelta(-5, 12, 0), 3)
        Assert.Equal(-5.319F, calcDelta(-5, 0, 12), 3)
    End Sub

    <Fact>
    Public Sub CalcSurRefAdditionneLesCylindresCroises()
        Dim Test As New LentilleTest()
        ' Crossed at right angles: the axis comes back to 0.
        Test.CalcSurRef(1, -2, 180, -0.5, -1, 90)
        Assert.Equal(-0.5F, Test.SphResultante, 3)
        Assert.Equal(-1.0F, Test.CylResultant, 3)
        Assert.Equal(0F, Test.AxeResultant, 3)
        ' Oblique: -1.00 x 60 and -1.00 x 90 give -1.73 x 75, keeping the spherical equivalent.
        Test.CalcSurRef(0, -1, 60, 1, -1, 90)
        Assert.Equal(-1.732F, Test.CylResultant, 3)
        Assert.Equal(75.0F, Test.AxeResultant, 2)
        Assert.Equal(1 + (-2 + 1.732F) / 2, Test.SphResultante, 3)
    End Sub

    <Fact>
    Public Sub FNAJDonneLArcCosinusEnDegres()
        Assert.Equal(90.0F, FNAJ(0), 3)
        Assert.Equal(60.0F, FNAJ(0.5), 3)
    End Sub

    <Fact>
    Public Sub PropositionLentille1SuitLesBandesDeToricite()
        Dim Test As New LentilleTest()
        Test.PropositionLentille1(7.8, 7.8, 0.4)
        Assert.Equal(7.9D, Test.NumericUpDown1.Value)
        Assert.Equal(0.5D, Test.NumericUpDown3.Value)
        Test.PropositionLentille1(7.8, 7.6, 0.4)
        Assert.Equal(7.8D, Test.NumericUpDown1.Value)
        Test.PropositionLentille1(7.8, 7.5, 0.4)
        Assert.Equal(1, Test.TypeAdapt)
        Assert.Equal(7.7D, Test.NumericUpDown1.Value)
        Test.PropositionLentille1(8.0, 7.4, 0.4)
        Assert.Equal(1, Test.TypeAdapt)
        Test.PropositionLentille1(8.0, 7.3, 0.4)
        Assert.Equal(2, Test.TypeAdapt)
        Assert.Equal(8D, Test.NumericUpDown1.Value)
        Assert.Equal(7.55D, Test.NumericUpDown2.Value)
    End Sub

End Class
