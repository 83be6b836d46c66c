' Runs an example of the d02ejc solver on a three-equation system and lists the results in
' ResultsList. The Run button makes four calls: two tolerances (1e-3 and 1e-4), first without and
' then with pederv. An unmanaged block of four doubles, reached through comm.p, carries xend, h
' and hstar to the output callback. That callback decrements h in the block, so the block must be
' allocated before the loops, refilled before every call, and freed once after the last call.
Option Strict Off
Option Explicit On
Friend Class d02ejcForm
    Inherits System.Windows.Forms.Form

	Private Shared m_vb6FormDefInstance As d02ejcForm
	Private Shared m_InitializingDefInstance As Boolean

	<System.STAThread()> _
	Public Shared Sub Main()
		' The output callback writes to My.Forms.d02ejcForm.ResultsList, so the form that is run
		' must be that same default instance.
		System.Windows.Forms.Application.Run(My.Forms.d02ejcForm)
	End Sub

	Public Sub New()
		MyBase.New()
		' Only the first instance becomes the default. That is either the one built inside
		' DefInstance or, failing that, one whose type declares the assembly entry point.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		InitializeComponent()
	End Sub

	Public Shared Property DefInstance() As d02ejcForm
		Get
			' A disposed default is replaced with a fresh form. The flag makes the constructor
			' register the new form as the default.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New d02ejcForm()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As d02ejcForm)
			m_vb6FormDefInstance = Value
		End Set
	End Property

	Private Sub AboutButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AboutButton.Click
		AboutBox.DefInstance.Show()
	End Sub
	
	Private Sub clearButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles clearButton.Click
		ResultsList.Items.Clear()
	End Sub
	
	''' <summary>
	''' End stops the process at once rather than closing forms in the usual way.
	''' </summary>
	Private Sub quitButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles quitButton.Click
		End
	End Sub
	
	Private Sub runButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles runButton.Click
		
		'     d02ejc Example Program Text.
		
		'     .. Structure Arguments ..
		Dim comm As Nag_User
		'     .. Local Arrays ..
		Dim rinfo(3) As Double
		'     .. Local Scalars ..
		' .. Declarations of other variables/types
		Dim c1, c2, i As Integer, fail As NagError, tmpstr As String, ascenc As System.Text.ASCIIEncoding, msgs() As String
		Dim tol, xst, xend As Double, errcon As Nag_ErrorControl, h As Integer, x(), hstar As Double
		'     .. Executable Statements ..
		
		'     Allocate memory to Nag_User structure member
		ascenc = New System.Text.ASCIIEncoding
		' Len of a Double is 8, so the block holds 32 bytes for rinfo(0) to rinfo(3). Index 0 is
		' never set here.
		comm.p = Runtime.InteropServices.Marshal.AllocHGlobal(4 * Len(rinfo(0)))
		Dim neq As Integer = 3
		ReDim x(neq)
		
		xend = 10.0#
		rinfo(1) = xend
		
		errcon = Nag_ErrorControl.Nag_Relative
		
		ResultsList.Items.Add("d02ejc Example Program Results")
		ResultsList.Items.Add("")
		
		
		'
		'     Code illustrating the two option values for calculating the
		'     Jacobian. In both cases, integrate the stiff ODE defined in FCN
		'     from x = 0.0 to 10.0, with initial conditions y(1) = 1.0,
		'     y(2) = y(3) = 0.0.
		'
		'     Calculation of the Jacobian internally by numerical
		'     differentiation.
		'
		ResultsList.Items.Add("Case  1:  calculating Jacobian internally")
		
		' c1 = 3 gives tol = 1e-3, and c1 = 4 gives tol = 1e-4.
		For c1 = 3 To 4
			tol = 10.0# ^ -c1
			ResultsList.Items.Add("")
			ResultsList.Items.Add("Calculation  with  tol  = " + Format(tol, "0.0e+00"))
			ResultsList.Items.Add("   x       y(1)     y(2)     y(3)")
			
			' The start point, the state vector and h are reset on each pass because the previous
			' call changed xst and x, and output decremented h in the block.
			xst = 0.0#
			x(0) = 1.0#
			x(1) = 0.0#
			x(2) = 0.0#
			h = 4
			rinfo(2) = h
			' With xend = 10 and h = 4, hstar = 10 / 5 = 2.
			hstar = (xend - xst) / (h + 1)
			rinfo(3) = hstar
			
			' The block is refilled immediately before each call so that output starts again from
			' h = 4.
			Runtime.InteropServices.Marshal.Copy(rinfo, 0, comm.p, 4)
			
			d02ejc(neq, AddressOf fcn, Nothing, xst, x, xend, tol, errcon, AddressOf output, AddressOf g, comm, fail)
			
			' On success, xst and x are printed as the root position and the solution. Otherwise
			' the ASCII message is split on line feeds, and its first line follows the error-code
			' text.
			If (fail.code = X04NCC("NE_NOERROR")) Then
				ResultsList.Items.Add("Root  of  y(1)-0.9  at " + Format(xst, "#####0.000"))
				tmpstr = "Solution is"
				For i = 0 To 2
					tmpstr = tmpstr & "  " & Format(x(i), "######0.00000")
				Next 
				ResultsList.Items.Add(tmpstr)
			Else
				msgs = (ascenc.GetString(fail.message)).Split(vbLf)
				ResultsList.Items.Add("d02ejc failed with error code " + msgs(0))
				For i = 1 To msgs.Length - 1
					ResultsList.Items.Add(msgs(i))
				Next i
			End If
		Next
		
		'     Supply the optional argument pederv for calculation
		'     of the Jacobian by the user-supplied routine.
		
		ResultsList.Items.Add("")
		ResultsList.Items.Add("Case  2:  calculating Jacobian by pederv")
		For c2 = 3 To 4
			tol = 10.0# ^ -c2
			ResultsList.Items.Add("")
			ResultsList.Items.Add("Calculation  with  tol  = " + Format(tol, "0.0e+00"))
			ResultsList.Items.Add("   x       y(1)     y(2)     y(3)")
			
			xst = 0.0#
			x(0) = 1.0#
			x(1) = 0.0#
			x(2) = 0.0#
			h = 4
			rinfo(2) = h
			hstar = (xend - xst) / (h + 1)
			rinfo(3) = hstar
			
			Runtime.InteropServices.Marshal.Copy(rinfo, 0, comm.p, 4)
			
			d02ejc(neq, AddressOf fcn, AddressOf pederv, xst, x, xend, tol, errcon, AddressOf output, AddressOf g, comm, fail)
			
			If (fail.code = X04NCC("NE_NOERROR")) Then
				ResultsList.Items.Add("Root  of  y(1)-0.9  at " + Format(xst, "#####0.000"))
				tmpstr = "Solution is"
				For i = 0 To 2
					tmpstr = tmpstr & "  " & Format(x(i), "######0.00000")
				Next 
				ResultsList.Items.Add(tmpstr)
			Else
				msgs = (ascenc.GetString(fail.message)).Split(vbLf)
				ResultsList.Items.Add("d02ejc failed with error code " + msgs(0))
				For i = 1 To msgs.Length - 1
					ResultsList.Items.Add(msgs(i))
				Next i
			End If
		Next
		
		' The block is freed only after all four calls, since output reads it during each of them.
		Runtime.InteropServices.Marshal.FreeHGlobal(comm.p)
		
		
		ResultsList.Items.Add("")
		' Selecting the last item scrolls the list to the newest line.
		ResultsList.SelectedIndex = ResultsList.Items.Count - 1
	End Sub
End Class
