''' <summary>
''' Callbacks passed to d02ejc. Each one copies neq values from the unmanaged state pointer into a
''' managed array, computes, and copies any results back through the given pointer. fcn gives the
''' derivatives and pederv gives their partial derivatives. g returns y(0) - 0.9, and output prints
''' a row and then sets the next output point from the shared block in comm.p.
''' </summary>
Module user_supplied_functions

    Public Sub fcn(ByVal neq As Integer, ByVal x As Double, ByVal y_rptr As IntPtr, ByVal f_rptr As IntPtr, ByRef comm As Nag_User)
        ' .. Declarations of other variables/types
        Dim f(), y() As Double
        ' .. Executable Statements ..

        ReDim f(neq - 1), y(neq - 1)

        Runtime.InteropServices.Marshal.Copy(y_rptr, y, 0, neq)

        ' The three right-hand sides sum to zero, so y(0) + y(1) + y(2) stays at its initial value
        ' of 1.
        f(0) = -0.04 * y(0) + 1.0E+04 * y(1) * y(2)
        f(1) = 0.04 * y(0) - 1.0E+04 * y(1) * y(2) - 3.0E+07 * y(1) * y(1)
        f(2) = 3.0E+07 * y(1) * y(1)

        Runtime.InteropServices.Marshal.Copy(f, 0, f_rptr, neq)

    End Sub

    Public Sub pederv(ByVal neq As Integer, ByVal x As Double, ByVal y_rptr As IntPtr, ByVal pw_rptr As IntPtr, ByRef comm As Nag_User)
        '     Subroutine pederv
        '
        ' .. Declarations of other variables/types
        Dim pw(), y() As Double
        ' .. Executable Statements ..

        ReDim pw(neq * neq - 1), y(neq - 1)

        Runtime.InteropServices.Marshal.Copy(y_rptr, y, 0, neq)

        ' The matrix is stored row by row: pw(i*neq + j) is the derivative of f(i) with respect to
        ' y(j). For example, pw(neq + 1) = -1e4*y(2) - 6e7*y(1) is the derivative of f(1) with
        ' respect to y(1).
        pw(0) = -0.04
        pw(1) = 10.0E+03 * y(2)
        pw(2) = 10.0E+03 * y(1)
        pw(neq) = 0.04
        pw(neq + 1) = -10.0E+03 * y(2) - 60.0E+06 * y(1)
        pw(neq + 2) = -10.0E+03 * y(1)
        pw(2 * neq) = 0.0
        pw(2 * neq + 1) = 60.0E+06 * y(1)
        pw(2 * neq + 2) = 0.0

        Runtime.InteropServices.Marshal.Copy(pw, 0, pw_rptr, neq * neq)

    End Sub

    Public Sub output(ByVal neq As Integer, ByRef xsol As Double, ByVal y_rptr As IntPtr, ByRef comm As Nag_User)
        '     This function outputs the solution of the differential
        '     equation.
        '
        '     Subroutine output

        ' .. Declarations of other variables/types
        Dim i As Integer, hstar, h, xend, y(), rinfo() As Double, tmpstr As String
        ' .. Executable Statements ..

        ReDim y(neq - 1), rinfo(3)

        Runtime.InteropServices.Marshal.Copy(y_rptr, y, 0, neq)
        ' xend, h and hstar are read from the block that the form filled before the call.
        Runtime.InteropServices.Marshal.Copy(comm.p, rinfo, 0, 4)

        xend = rinfo(1)
        h = rinfo(2)
        hstar = rinfo(3)

        tmpstr = Format(xsol, "######0.00000")
        For i = 0 To neq - 1
            tmpstr = tmpstr & "  " & Format(y(i), "######0.00000")
        Next
        My.Forms.d02ejcForm.ResultsList.Items.Add(tmpstr)

        ' The next output point is set to xend - h*hstar, and h is decremented and written back.
        ' With xend = 10 and hstar = 2, h = 4 gives 2, then h = 3 gives 4, and so on until h = 0
        ' gives 10.
        xsol = xend - (h * hstar)
        rinfo(2) = h - 1.0#

        Runtime.InteropServices.Marshal.Copy(rinfo, 0, comm.p, 4)

    End Sub

    Public Function g(ByVal neq As Integer, ByVal x As Double, ByVal y_rptr As IntPtr, ByRef comm As Nag_User) As Double
        '     Function for testing when y = 0.9

        ' .. Declarations of other variables/types
        Dim y() As Double
        ' .. Executable Statements ..

        ReDim y(neq - 1)
        Runtime.InteropServices.Marshal.Copy(y_rptr, y, 0, neq)

        ' From y(0) = 1 this starts at 0.1 and reaches zero when y(0) falls to 0.9.
        g = y(0) - 0.9
    End Function

End Module
