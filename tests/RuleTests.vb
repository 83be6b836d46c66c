' The rules that the run rests on: the machine constants and the routines that d02ejc calls back.
Public Class RuleTests

    ''' <summary>
    ''' Allocates 8 bytes per Double in unmanaged memory and copies the values in. Only Read frees
    ''' the block.
    ''' </summary>
    Private Shared Function Native(ByVal values As Double()) As IntPtr
        Dim p As IntPtr = Marshal.AllocHGlobal(8 * values.Length)
        Marshal.Copy(values, 0, p, values.Length)
        Return p
    End Function

    ''' <summary>
    ''' Copies count doubles back and frees the block, so p must not be used after this call.
    ''' </summary>
    Private Shared Function Read(ByVal p As IntPtr, ByVal count As Integer) As Double()
        Dim values(count - 1) As Double
        Marshal.Copy(p, values, 0, count)
        Marshal.FreeHGlobal(p)
        Return values
    End Function

    ''' <summary>
    ''' Runs fcn at t = 0 with three components, writing into a zeroed three-element buffer that
    ''' Read then returns and frees.
    ''' </summary>
    Private Shared Function Derivatives(ByVal y As Double()) As Double()
        Dim comm As Nag_User
        Dim f As IntPtr = Native(New Double(2) {})
        fcn(3, 0.0, Native(y), f, comm)
        Return Read(f, 3)
    End Function

    <Fact>
    Public Sub MachineConstantsHoldWhatTheirCommentsState()
        Assert.Equal(Math.PI, nag_pi())
        Assert.Equal(0.5772156649, nag_euler_constant(), 10)
        Assert.Equal(Integer.MaxValue, nag_max_integer())
        ' Integer addition in VB is checked, so going one past the maximum throws.
        Assert.Throws(Of OverflowException)(Function() nag_max_integer() + 1)
        Assert.Equal("0.123456789012345", CDbl("0.123456789012345").ToString("G" & nag_decimal_digits()))
        Assert.Equal(2, nag_real_base())
        ' 2^53 is 9007199254740992. The Long 9007199254740993 cannot be held in a Double and
        ' rounds to 2^53, which pins the digit count at 53.
        Assert.Equal(2.0 ^ nag_real_base_digits(), CDbl(9007199254740993L))
        Assert.NotEqual(2.0 ^ nag_real_base_digits() - 1, 2.0 ^ nag_real_base_digits())
        ' Double.Epsilon * 2^52 is 2^-1022, the smallest normal Double, so 0.5 * 2^e matches it
        ' only when e is -1021.
        Assert.Equal(Double.Epsilon * 2.0 ^ 52, 0.5 * 2.0 ^ nag_real_min_exponent())
        Assert.Equal(nag_pi(), x01aac())
        Assert.Equal(nag_euler_constant(), x01abc())
        Assert.Equal(nag_max_integer(), x02bbc())
        Assert.Equal(nag_decimal_digits(), x02bec())
        Assert.Equal(nag_real_base(), x02bhc())
        Assert.Equal(nag_real_base_digits(), x02bjc())
        Assert.Equal(nag_real_min_exponent(), x02bkc())
    End Sub

    <Fact>
    Public Sub FcnDerivativesSumToZero()
        ' y(2) is chosen so that f(1) is not zero, which keeps the zero-sum check from passing
        ' trivially.
        Dim f As Double() = Derivatives(New Double() {0.8, 0.00003, 0.2})
        Assert.NotEqual(0.0, f(1))
        Assert.Equal(0.0, f.Sum(), 12)
    End Sub

    <Fact>
    Public Sub PedervAgreesWithADifferenceQuotientOfFcn()
        Dim comm As Nag_User
        Dim y As Double() = {0.8, 0.00003, 0.2}
        Dim pw As IntPtr = Native(New Double(8) {})
        pederv(3, 0.0, Native(y), pw, comm)
        Dim jacobian As Double() = Read(pw, 9)
        Dim f0 As Double() = Derivatives(y)
        For j As Integer = 0 To 2
            ' The step is 1e-6 of y(j), and every y(j) here is nonzero, so delta is never zero.
            Dim delta As Double = 0.000001 * y(j)
            Dim shifted As Double() = CType(y.Clone(), Double())
            shifted(j) += delta
            Dim f1 As Double() = Derivatives(shifted)
            For i As Integer = 0 To 2
                Dim quotient As Double = (f1(i) - f0(i)) / delta
                ' pederv's output is read in row-major order: entry i*3+j is the derivative of
                ' f(i) with respect to y(j). The tolerance is 1e-4, relative plus absolute.
                Assert.True(Math.Abs(quotient - jacobian(i * 3 + j)) <= 0.0001 * (1.0 + Math.Abs(quotient)), _
                            "df(" & i & ")/dy(" & j & "): pederv " & jacobian(i * 3 + j) & ", quotient " & quotient)
            Next
        Next
    End Sub

    <Fact>
    Public Sub GIsZeroWhereY1Is0Point9()
        Dim comm As Nag_User
        Assert.Equal(0.0, g(3, 0.0, Native(New Double() {0.9, 0.00002, 0.09998}), comm))
        Assert.True(g(3, 0.0, Native(New Double() {1.0, 0.0, 0.0}), comm) > 0.0)
    End Sub

    <Fact>
    Public Sub OutputSetsTheNextPointAndCountsHDown()
        Dim comm As Nag_User
        ' Four doubles are passed through comm.p. The test expects output to move xsol from 0 to
        ' 2.0 and to lower element 2 from 4 to 3.
        comm.p = Native(New Double() {0.0, 10.0, 4.0, 2.0})
        Dim xsol As Double = 0.0
        output(3, xsol, Native(New Double() {1.0, 0.0, 0.0}), comm)
        Assert.Equal(2.0, xsol)
        Assert.Equal(3.0, Read(comm.p, 4)(2))
    End Sub

End Class
