''' <summary>
''' Checks the hydrology formulas of Main.Calculations against fixed values, and checks that below
''' its range the frequency factor returns infinity or NaN instead of throwing.
''' </summary>
Public Class CalculationsTests
    Private ReadOnly Calc As New Main.Calculations

    <Fact>
    Public Sub AreaAndStorageFormulasGiveTheirWorkedValues()
        Assert.Equal(1.49, Calc.F_Hw(100, 16), 10)
        Assert.Equal(0.989, Calc.F_R(1, Calc.F_Vw(1)), 3)
        Assert.Equal(1.0, Calc.F_delat_h(50))
        Assert.Equal(2.0, Calc.F_delat_h(50, 4))
        ' The accepted range is 0.5 to 0.75, and both ends are included.
        Assert.Equal({True, True, False, False}, {0.5, 0.75, 0.49, 0.76}.Select(Function(a) Calc.F_V_a_value(a)))
        Assert.Equal(191.03, Calc.F_h_eff(254, 80), 2)
        ' psi is h_eff divided by the first argument, 191.03 / 254.
        Assert.Equal(191.03 / 254, Calc.F_psi_t__CSC(254, 80), 4)
        Assert.Equal(0.358, Calc.F_Tc(2, 100), 3)
    End Sub

    <Fact>
    Public Sub FrequencyFactorGivesNoExceptionOutsideItsRange()
        Assert.Equal(3.137, Calc.F_KT(100), 3)
        Assert.Equal(Double.NegativeInfinity, Calc.F_KT(1))
        Assert.True(Double.IsNaN(Calc.F_KT(0.5)))
    End Sub
End Class
