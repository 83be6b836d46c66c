' Stand-in for the outside numerical library's d02ejc and X04NCC, which can't be had here.
' d02ejc hands the integration to SUNDIALS CVODE from Debian's libsundials-cvode6: the BDF
' method with a dense linear solver, CVODE's root finding for g, and output at the points that
' the caller's output routine asks for.
Imports System.Runtime.InteropServices

Module nag_library

    Private Const CV_BDF As Integer = 2
    Private Const CV_NORMAL As Integer = 1

    <UnmanagedFunctionPointer(CallingConvention.Cdecl)> _
    Private Delegate Function CVRhsFn(ByVal t As Double, ByVal y As IntPtr, ByVal ydot As IntPtr, ByVal user_data As IntPtr) As Integer
    <UnmanagedFunctionPointer(CallingConvention.Cdecl)> _
    Private Delegate Function CVLsJacFn(ByVal t As Double, ByVal y As IntPtr, ByVal fy As IntPtr, ByVal jac As IntPtr, ByVal user_data As IntPtr, ByVal tmp1 As IntPtr, ByVal tmp2 As IntPtr, ByVal tmp3 As IntPtr) As Integer
    <UnmanagedFunctionPointer(CallingConvention.Cdecl)> _
    Private Delegate Function CVRootFn(ByVal t As Double, ByVal y As IntPtr, ByVal gout As IntPtr, ByVal user_data As IntPtr) As Integer

    ' sunindextype is 64-bit in Debian's build, so lengths are Long.
    Private Declare Function SUNContext_Create Lib "libsundials_cvode.so.6" (ByVal comm As IntPtr, ByRef ctx As IntPtr) As Integer
    Private Declare Function SUNContext_Free Lib "libsundials_cvode.so.6" (ByRef ctx As IntPtr) As Integer
    Private Declare Function N_VNew_Serial Lib "libsundials_cvode.so.6" (ByVal length As Long, ByVal ctx As IntPtr) As IntPtr
    Private Declare Function N_VGetArrayPointer Lib "libsundials_cvode.so.6" (ByVal v As IntPtr) As IntPtr
    Private Declare Sub N_VDestroy Lib "libsundials_cvode.so.6" (ByVal v As IntPtr)
    Private Declare Function CVodeCreate Lib "libsundials_cvode.so.6" (ByVal lmm As Integer, ByVal ctx As IntPtr) As IntPtr
    Private Declare Function CVodeInit Lib "libsundials_cvode.so.6" (ByVal mem As IntPtr, ByVal f As CVRhsFn, ByVal t0 As Double, ByVal y0 As IntPtr) As Integer
    Private Declare Function CVodeSStolerances Lib "libsundials_cvode.so.6" (ByVal mem As IntPtr, ByVal reltol As Double, ByVal abstol As Double) As Integer
    Private Declare Function SUNDenseMatrix Lib "libsundials_cvode.so.6" (ByVal m As Long, ByVal n As Long, ByVal ctx As IntPtr) As IntPtr
    Private Declare Function SUNDenseMatrix_Data Lib "libsundials_cvode.so.6" (ByVal a As IntPtr) As IntPtr
    Private Declare Sub SUNMatDestroy Lib "libsundials_cvode.so.6" (ByVal a As IntPtr)
    Private Declare Function SUNLinSol_Dense Lib "libsundials_cvode.so.6" (ByVal y As IntPtr, ByVal a As IntPtr, ByVal ctx As IntPtr) As IntPtr
    Private Declare Function SUNLinSolFree Lib "libsundials_cvode.so.6" (ByVal ls As IntPtr) As Integer
    Private Declare Function CVodeSetLinearSolver Lib "libsundials_cvode.so.6" (ByVal mem As IntPtr, ByVal ls As IntPtr, ByVal a As IntPtr) As Integer
    Private Declare Function CVodeSetJacFn Lib "libsundials_cvode.so.6" (ByVal mem As IntPtr, ByVal jac As CVLsJacFn) As Integer
    Private Declare Function CVodeRootInit Lib "libsundials_cvode.so.6" (ByVal mem As IntPtr, ByVal nrtfn As Integer, ByVal g As CVRootFn) As Integer
    Private Declare Function CVode Lib "libsundials_cvode.so.6" (ByVal mem As IntPtr, ByVal tout As Double, ByVal yout As IntPtr, ByRef tret As Double, ByVal itask As Integer) As Integer
    Private Declare Function CVodeGetReturnFlagName Lib "libsundials_cvode.so.6" (ByVal flag As Long) As IntPtr
    Private Declare Sub CVodeFree Lib "libsundials_cvode.so.6" (ByRef mem As IntPtr)

    ''' <summary>
    ''' Integrates the stiff system fcn from x towards xend. output is called at x and then at each
    ''' later point it sets, up to xend; the integration stops where g changes sign. x and y return
    ''' the last point reached and the solution there. With pederv Nothing, CVODE estimates the
    ''' Jacobian by differences.
    ''' </summary>
    Public Sub d02ejc(ByVal neq As Integer, ByVal fcn As d02ejc_fcn_DELEGATE, ByVal pederv As d02ejc_pederv_DELEGATE, _
                      ByRef x As Double, ByVal y() As Double, ByVal xend As Double, ByVal tol As Double, _
                      ByVal err_c As Nag_ErrorControl, ByVal output As d02ejc_output_DELEGATE, _
                      ByVal g As d02ejc_g_DELEGATE, ByRef comm As Nag_User, ByRef fail As NagError)
        Dim user As Nag_User = comm
        Dim pw(neq * neq - 1), columns(neq * neq - 1) As Double

        Dim rhs As CVRhsFn = Function(t As Double, yv As IntPtr, ydot As IntPtr, ud As IntPtr)
                                 fcn(neq, t, N_VGetArrayPointer(yv), N_VGetArrayPointer(ydot), user)
                                 Return 0
                             End Function
        ' pederv fills pw(i * neq + j) = df(i)/dy(j) row by row; CVODE's dense matrix holds
        ' columns one after another, so the block is transposed in place.
        Dim jac As CVLsJacFn = Function(t As Double, yv As IntPtr, fy As IntPtr, jm As IntPtr, ud As IntPtr, tmp1 As IntPtr, tmp2 As IntPtr, tmp3 As IntPtr)
                                   Dim data As IntPtr = SUNDenseMatrix_Data(jm)
                                   pederv(neq, t, N_VGetArrayPointer(yv), data, user)
                                   Marshal.Copy(data, pw, 0, neq * neq)
                                   For i As Integer = 0 To neq - 1
                                       For j As Integer = 0 To neq - 1
                                           columns(j * neq + i) = pw(i * neq + j)
                                       Next
                                   Next
                                   Marshal.Copy(columns, 0, data, neq * neq)
                                   Return 0
                               End Function
        Dim root As CVRootFn = Function(t As Double, yv As IntPtr, gout As IntPtr, ud As IntPtr)
                                   Marshal.Copy(New Double() {g(neq, t, N_VGetArrayPointer(yv), user)}, 0, gout, 1)
                                   Return 0
                               End Function

        ' Relative control keeps an absolute floor of 1e-6 * tol, so that components starting at
        ' zero still get a positive error weight and the integration can start.
        Dim reltol As Double = tol, abstol As Double = tol
        If err_c = Nag_ErrorControl.Nag_Relative Then abstol = tol * 0.000001
        If err_c = Nag_ErrorControl.Nag_Absolute Then reltol = 0.0#

        Dim ctx, mem, yvec, mat, ls As IntPtr
        SUNContext_Create(IntPtr.Zero, ctx)
        yvec = N_VNew_Serial(neq, ctx)
        Marshal.Copy(y, 0, N_VGetArrayPointer(yvec), neq)
        mem = CVodeCreate(CV_BDF, ctx)
        mat = SUNDenseMatrix(neq, neq, ctx)
        ls = SUNLinSol_Dense(yvec, mat, ctx)
        Dim flag As Integer = CVodeInit(mem, rhs, x, yvec)
        If flag = 0 Then flag = CVodeSStolerances(mem, reltol, abstol)
        If flag = 0 Then flag = CVodeSetLinearSolver(mem, ls, mat)
        If flag = 0 AndAlso pederv IsNot Nothing Then flag = CVodeSetJacFn(mem, jac)
        If flag = 0 Then flag = CVodeRootInit(mem, 1, root)

        ' CVode returns 0 on reaching tout, 2 where g has a root, and a negative flag on failure.
        Dim xsol As Double = x, atOutput As Boolean
        If flag = 0 Then output(neq, xsol, N_VGetArrayPointer(yvec), user)
        Do While flag = 0 AndAlso x < xend
            atOutput = xsol > x AndAlso xsol <= xend
            flag = CVode(mem, If(atOutput, xsol, xend), yvec, x, CV_NORMAL)
            If flag = 0 AndAlso atOutput Then output(neq, xsol, N_VGetArrayPointer(yvec), user)
        Loop
        Marshal.Copy(N_VGetArrayPointer(yvec), y, 0, neq)
        comm = user

        If flag < 0 Then
            fail.code = X04NCC("NE_CVODE_FAILURE")
            fail.message = Text.Encoding.ASCII.GetBytes("NE_CVODE_FAILURE" & vbLf & "CVODE stopped at x = " & x & _
                                                        " with " & Marshal.PtrToStringAnsi(CVodeGetReturnFlagName(flag)))
        Else
            fail.code = X04NCC("NE_NOERROR")
        End If

        CVodeFree(mem)
        SUNLinSolFree(ls)
        SUNMatDestroy(mat)
        N_VDestroy(yvec)
        SUNContext_Free(ctx)
        ' CVODE holds the callbacks as native pointers only, so they must live until CVodeFree.
        GC.KeepAlive(rhs)
        GC.KeepAlive(jac)
        GC.KeepAlive(root)
    End Sub

    ''' <summary>
    ''' Returns the fail.code that d02ejc sets for each error name it uses.
    ''' </summary>
    Public Function X04NCC(ByVal name As String) As Integer
        Select Case name
            Case "NE_NOERROR"
                Return 0
            Case "NE_CVODE_FAILURE"
                Return 1
        End Select
        Throw New ArgumentException("d02ejc sets no error named " & name, "name")
    End Function

End Module
