' Declares the managed layouts of several NAG C Library work records, and the delegate types for
' callbacks that native library routines invoke in managed code. Each structure uses sequential
' layout, so its fields sit in memory in declaration order, matching the slots the native code
' reads and writes. Fixed-size arrays are embedded inline through ByValArray marshaling. Each
' delegate fixes the exact parameter order, the by-value or by-reference passing, and the return
' type the native caller uses, and it passes arrays as bare IntPtr addresses. A caller creates a
' delegate instance from a method with the matching signature and passes it to native code,
' keeping a reference to it until that call returns so the garbage collector cannot reclaim it
' while its function pointer is in use.
Imports System.Runtime.InteropServices
Partial Module nag_declarations

'    For internal use only, not for use in programming
'     -=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-
'     NAG C Library specification structs for Nag_gd02
'

    <StructLayout(LayoutKind.Sequential)>
    Public Structure Nag_gd02
        ''' <summary>
        ''' Forty-nine Integer fields, four bytes each with no padding between them, make this a
        ''' 196-byte record with ipath at offset 192. Under sequential layout each offset depends on
        ''' every field above it, so inserting, removing, reordering or retyping one field shifts
        ''' all later fields and the native side would read the wrong slots.
        ''' </summary>
        Public i As Integer
        Public i1 As Integer
        Public i2 As Integer
        Public i21 As Integer
        Public i3 As Integer
        Public iadd As Integer
        Public ic1 As Integer
        Public ic2 As Integer
        Public icase As Integer
        Public icbr As Integer
        Public icbrk As Integer
        Public idtg As Integer
        Public iga As Integer
        Public ijk As Integer
        Public ik As Integer
        Public ikmr As Integer
        Public iktqr As Integer
        Public indx As Integer
        Public isi As Integer
        Public isin As Integer
        Public isr As Integer
        Public itgvt As Integer
        Public itry As Integer
        Public j As Integer
        Public j1 As Integer
        Public j2 As Integer
        Public j23 As Integer
        Public j3 As Integer
        Public jp1 As Integer
        Public jr As Integer
        Public jsr As Integer
        Public k As Integer
        Public kge As Integer
        Public kp1 As Integer
        Public krootn As Integer
        Public krooto As Integer
        Public kroots As Integer
        Public kskpmt As Integer
        Public ktry As Integer
        Public l As Integer
        Public ltqbig As Integer
        Public ltr As Integer
        Public mmr As Integer
        Public mmrin As Integer
        Public mmrk As Integer
        Public nsr As Integer
        Public ntin As Integer
        Public ntinm As Integer
        ''' <summary>
        ''' ipath comes after ntinm rather than among the other names starting with i; its position,
        ''' not its name, decides where native code finds it, so it has to stay last.
        ''' </summary>
        Public ipath As Integer
    End Structure


    ' -=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-
    ' NAG C Library specification structs for Nag_gd02pd
    '

    <StructLayout(LayoutKind.Sequential)>
    Public Structure Nag_gd02pd
        ''' <summary>
        ''' The six Doubles occupy offsets 0 to 47: mcheps at 0, dwarf 8, rndoff 16, sqrrmc 24,
        ''' cubrmc 32 and tiny 40. outch follows at 48, and default packing pads the record from 52
        ''' to 56 bytes so that its size is a multiple of the eight-byte Double alignment.
        ''' </summary>
        Public mcheps As Double  'machine precision
        Public dwarf As Double
        Public rndoff As Double
        Public sqrrmc As Double
        Public cubrmc As Double
        Public tiny As Double
        ''' <summary>
        ''' outch is the only Integer and comes after every Double; a Double added after it would
        ''' start at offset 56, not 52, because of alignment padding.
        ''' </summary>
        Public outch As Integer 'output channel
    End Structure


    ' -=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=
    ' NAG C Library specification structs for Nag_hd02pd
    '
    <StructLayout(LayoutKind.Sequential)>
    Public Structure Nag_hd02pd
        ''' <summary>
        ''' The record's size and alignment follow entirely from how Nag_Boolean marshals, so
        ''' changing that type's declaration changes this layout too.
        ''' </summary>
        Public utask As Nag_Boolean
    End Structure


    ' -=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=
    ' NAG C Library specification structs for Nag_jd02
    '
    <StructLayout(LayoutKind.Sequential)>
    Public Structure Nag_jd02
        ''' <summary>
        ''' Twelve Doubles fill offsets 0 to 95, from a at 0 to ypnorm at 88. icase, k and lk follow
        ''' at 96, 100 and 104, giving 108 bytes of data, padded to 112 so the record's size is a
        ''' multiple of eight.
        ''' </summary>
        Public a As Double
        Public absdx As Double
        Public da As Double
        Public delx As Double
        Public dfdub As Double
        Public dfdxb As Double
        Public dx As Double
        Public fbnd As Double
        Public power As Double
        Public relper As Double
        Public ynorm As Double
        Public ypnorm As Double
        ''' <summary>
        ''' Placing the Integers after every Double keeps each Double eight-byte aligned with no
        ''' inner padding; moving an Integer between two Doubles would add four padding bytes and
        ''' shift every later offset.
        ''' </summary>
        Public icase As Integer
        Public k As Integer
        Public lk As Integer
    End Structure


    ' -=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=
    ' NAG C Library specification structs for Nag_jd02pd
    '
    <StructLayout(LayoutKind.Sequential)>
    Public Structure Nag_jd02pd
        ''' <summary>
        ''' rec marshals as 800 bytes embedded directly in the structure, not as a pointer to a
        ''' separate array. A new Nag_jd02pd leaves rec as Nothing, so it should be given an
        ''' 800-element array before the structure goes to native code, so that the managed side has
        ''' storage matching the inline block.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=800)> _
        Public rec() As Byte
    End Structure


    ' -=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=
    ' NAG C Library specification struct for Nag_kd02
    '
    <StructLayout(LayoutKind.Sequential)>
    Public Structure Nag_kd02
        ''' <summary>
        ''' two and gstr each marshal as 13 inline Doubles, 104 bytes apiece, so two covers offsets
        ''' 0 to 103 and gstr covers 104 to 207. In a new structure both arrays are Nothing and
        ''' should be allocated with 13 elements each before the record is passed.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=13)> _
        Public two() As Double
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=13)> _
        Public gstr() As Double
        ''' <summary>
        ''' The scalars start right after the arrays: absh at 208, big 216, erk 224, erkm1 232,
        ''' p5eps 240, round 248 and u 256. Changing either SizeConst moves all of these, because
        ''' their offsets are counted from the end of the arrays.
        ''' </summary>
        Public absh As Double
        Public big As Double
        Public erk As Double
        Public erkm1 As Double
        Public p5eps As Double
        Public round As Double
        Public u As Double
        ''' <summary>
        ''' The six Integers run from ifail at 264 to kp2 at 284 and end at 288. That is already a
        ''' multiple of eight, so the whole record is 288 bytes with no tail padding.
        ''' </summary>
        Public ifail As Integer
        Public km1 As Integer
        Public km2 As Integer
        Public knew As Integer
        Public kp1 As Integer
        Public kp2 As Integer
    End Structure

    ''' <summary>
    ''' Native code calls this with one Double by value and reads the Double it returns. Nag_Comm is
    ''' ByRef, so the callback works on the caller's structure through its address. With no
    ''' UnmanagedFunctionPointer attribute, the marshaled function pointer uses the platform's
    ''' default calling convention, which must agree with what the native library expects.
    ''' </summary>
    Public Delegate Function c05auc_f_DELEGATE(ByVal x As Double, ByRef COMM As Nag_Comm) As Double
    ''' <summary>
    ''' Same signature as the delegate above but a distinct type: one method can be bound to either,
    ''' yet an instance of one cannot simply be cast to the other; a new delegate must be created
    ''' from its target.
    ''' </summary>
    Public Delegate Function c05awc_f_DELEGATE(ByVal x As Double, ByRef COMM As Nag_Comm) As Double
    Public Delegate Function c05ayc_f_DELEGATE(ByVal x As Double, ByRef COMM As Nag_Comm) As Double
    ''' <summary>
    ''' Arrays arrive as IntPtr addresses of unmanaged memory, so the callback reads and writes them
    ''' through Marshal methods such as Marshal.Copy, not through managed arrays. An IntPtr carries
    ''' no length, so how far to read or write must come from the integer arguments passed
    ''' alongside. iflag is ByRef, so a value stored there is seen by the native caller.
    ''' </summary>
    Public Delegate Sub c05qbc_fcn_DELEGATE(ByVal n As Integer, ByVal x_rptr As IntPtr, ByVal fvec_rptr As IntPtr, ByRef COMM As Nag_Comm, ByRef iflag As Integer)
    Public Delegate Sub c05qcc_fcn_DELEGATE(ByVal n As Integer, ByVal x_rptr As IntPtr, ByVal fvec_rptr As IntPtr, ByRef COMM As Nag_Comm, ByRef iflag As Integer)
    ''' <summary>
    ''' lindf and the indf_iptr address come before the x and fvec addresses. Marshaling is
    ''' positional, so this order must mirror the native prototype; swapping two IntPtr parameters
    ''' still compiles but hands the callback the wrong buffers.
    ''' </summary>
    Public Delegate Sub c05qsc_fcn_DELEGATE(ByVal n As Integer, ByVal lindf As Integer, ByVal indf_iptr As IntPtr, ByVal x_rptr As IntPtr, ByVal fvec_rptr As IntPtr, ByRef COMM As Nag_Comm, ByRef iflag As Integer)
    ''' <summary>
    ''' A third address, fjac_rptr, sits between fvec_rptr and COMM; like the others it is a bare
    ''' address that the handler accesses only through Marshal calls.
    ''' </summary>
    Public Delegate Sub c05rbc_fcn_DELEGATE(ByVal n As Integer, ByVal x_rptr As IntPtr, ByVal fvec_rptr As IntPtr, ByVal fjac_rptr As IntPtr, ByRef COMM As Nag_Comm, ByRef iflag As Integer)
    Public Delegate Sub c05rcc_fcn_DELEGATE(ByVal n As Integer, ByVal x_rptr As IntPtr, ByVal fvec_rptr As IntPtr, ByVal fjac_rptr As IntPtr, ByRef COMM As Nag_Comm, ByRef iflag As Integer)
    ''' <summary>
    ''' One Double in and one Double out; the result travels back as the return value, not through a
    ''' ByRef parameter.
    ''' </summary>
    Public Delegate Function d01bdc_f_DELEGATE(ByVal x As Double, ByRef COMM As Nag_Comm) As Double
    ''' <summary>
    ''' x and y are both Double and arrive in that order, so a handler that swaps them would not be
    ''' caught by the compiler.
    ''' </summary>
    Public Delegate Function d01dac_f_DELEGATE(ByVal x As Double, ByVal y As Double, ByRef COMM As Nag_Comm) As Double
    ''' <summary>
    ''' phi1 and phi2 take only y and return a Double. They are separate types from the two-argument
    ''' delegate above, so each is bound to its own method or lambda.
    ''' </summary>
    Public Delegate Function d01dac_phi1_DELEGATE(ByVal y As Double, ByRef COMM As Nag_Comm) As Double
    Public Delegate Function d01dac_phi2_DELEGATE(ByVal y As Double, ByRef COMM As Nag_Comm) As Double
    ''' <summary>
    ''' Every array argument here is an IntPtr, and the marshaler attaches no element type to it, so
    ''' the handler must choose the Marshal.Copy overload that matches the data the native side
    ''' stored at each address. iflag comes before COMM here, the reverse of the c05 callbacks.
    ''' </summary>
    Public Delegate Sub d01esc_f_DELEGATE(ByVal ni As Integer, ByVal ndim As Integer, ByVal nx As Integer, ByVal xtr As Double, ByVal nntr As Integer, ByVal icolzp_iptr As IntPtr, ByVal irowix_iptr As IntPtr, ByVal xs_rptr As IntPtr, ByVal qs_iptr As IntPtr, ByVal fm_rptr As IntPtr, ByRef iflag As Integer, ByRef COMM As Nag_Comm)
    Public Delegate Function d01fbc_fun_DELEGATE(ByVal ndim As Integer, ByVal x_rptr As IntPtr, ByRef COMM As Nag_Comm) As Double
    Public Delegate Function d01fdc_f_DELEGATE(ByVal ndim As Integer, ByVal x_rptr As IntPtr, ByRef COMM As Nag_Comm) As Double
    ''' <summary>
    ''' Unlike the address-based delegates, c and d are single ByRef Doubles, so the callback
    ''' returns two results simply by assigning them; j is by value and cannot be changed.
    ''' </summary>
    Public Delegate Sub d01fdc_region_DELEGATE(ByVal ndim As Integer, ByVal x_rptr As IntPtr, ByVal j As Integer, ByRef c As Double, ByRef d As Double, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' The count m comes after both addresses instead of first, and handlers must take their
    ''' parameters in exactly this order.
    ''' </summary>
    Public Delegate Sub d01gdc_vecfun_DELEGATE(ByVal ndim As Integer, ByVal x_rptr As IntPtr, ByVal fv_rptr As IntPtr, ByVal m As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' c_rptr and d_rptr are addresses here, whereas the d01fdc region delegate takes c and d as
    ''' ByRef Doubles; a handler ported between the two must write through Marshal instead of
    ''' assigning.
    ''' </summary>
    Public Delegate Sub d01gdc_vecreg_DELEGATE(ByVal ndim As Integer, ByVal x_rptr As IntPtr, ByVal j As Integer, ByVal c_rptr As IntPtr, ByVal d_rptr As IntPtr, ByVal m As Integer, ByRef COMM As Nag_Comm)
    Public Delegate Function d01pac_functn_DELEGATE(ByVal ndim As Integer, ByVal x_rptr As IntPtr, ByRef COMM As Nag_Comm) As Double
    ''' <summary>
    ''' The address x_rptr comes before its companion count nx, and iflag precedes COMM.
    ''' </summary>
    Public Delegate Sub d01rgc_f_DELEGATE(ByVal x_rptr As IntPtr, ByVal nx As Integer, ByVal fv_rptr As IntPtr, ByRef iflag As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' From here through d01xbc, and in the d02 delegates that follow, the last parameter is
    ''' Nag_User rather than Nag_Comm. They are separate structure types, so a handler for one kind
    ''' cannot be reused for the other without changing that parameter's type.
    ''' </summary>
    Public Delegate Function d01sjc_f_DELEGATE(ByVal x As Double, ByRef comm As Nag_User) As Double
    Public Delegate Function d01skc_f_DELEGATE(ByVal x As Double, ByRef comm As Nag_User) As Double
    Public Delegate Function d01slc_f_DELEGATE(ByVal x As Double, ByRef comm As Nag_User) As Double
    Public Delegate Function d01smc_f_DELEGATE(ByVal x As Double, ByRef comm As Nag_User) As Double
    ''' <summary>
    ''' Same shape as the f delegates just above, but each is still its own delegate type.
    ''' </summary>
    Public Delegate Function d01snc_g_DELEGATE(ByVal x As Double, ByRef comm As Nag_User) As Double
    Public Delegate Function d01spc_g_DELEGATE(ByVal x As Double, ByRef comm As Nag_User) As Double
    Public Delegate Function d01sqc_g_DELEGATE(ByVal x As Double, ByRef comm As Nag_User) As Double
    Public Delegate Function d01ssc_g_DELEGATE(ByVal x As Double, ByRef comm As Nag_User) As Double
    Public Delegate Function d01tac_f_DELEGATE(ByVal x As Double, ByRef comm As Nag_User) As Double
    Public Delegate Sub d01uac_f_DELEGATE(ByVal x_rptr As IntPtr, ByVal nx As Integer, ByVal fv_rptr As IntPtr, ByRef iflag As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' A dimension count and an address come in, and the returned Double is the only scalar result.
    ''' </summary>
    Public Delegate Function d01wcc_f_DELEGATE(ByVal ndim As Integer, ByVal x_rptr As IntPtr, ByRef comm As Nag_User) As Double
    Public Delegate Function d01xbc_f_DELEGATE(ByVal ndim As Integer, ByVal x_rptr As IntPtr, ByRef comm As Nag_User) As Double
    ''' <summary>
    ''' Sub form: results go back through f_rptr, not a return value. The g delegate that follows
    ''' returns a Double for the same neq, x and y inputs.
    ''' </summary>
    Public Delegate Sub d02cjc_fcn_DELEGATE(ByVal neq As Integer, ByVal x As Double, ByVal y_rptr As IntPtr, ByVal f_rptr As IntPtr, ByRef comm As Nag_User)
    Public Delegate Function d02cjc_g_DELEGATE(ByVal neq As Integer, ByVal x As Double, ByVal y_rptr As IntPtr, ByRef comm As Nag_User) As Double
    ''' <summary>
    ''' xsol is ByRef, so the callback can assign a new value that the native caller reads after the
    ''' call; y_rptr stays a plain address.
    ''' </summary>
    Public Delegate Sub d02cjc_output_DELEGATE(ByVal neq As Integer, ByRef xsol As Double, ByVal y_rptr As IntPtr, ByRef comm As Nag_User)
    Public Delegate Sub d02ejc_fcn_DELEGATE(ByVal neq As Integer, ByVal x As Double, ByVal y_rptr As IntPtr, ByVal f_rptr As IntPtr, ByRef comm As Nag_User)
    Public Delegate Function d02ejc_g_DELEGATE(ByVal neq As Integer, ByVal x As Double, ByVal y_rptr As IntPtr, ByRef comm As Nag_User) As Double
    Public Delegate Sub d02ejc_output_DELEGATE(ByVal neq As Integer, ByRef xsol As Double, ByVal y_rptr As IntPtr, ByRef comm As Nag_User)
    ''' <summary>
    ''' Shares neq, x and y_rptr with the fcn delegate above and differs only in the extra output
    ''' address pw_rptr.
    ''' </summary>
    Public Delegate Sub d02ejc_pederv_DELEGATE(ByVal neq As Integer, ByVal x As Double, ByVal y_rptr As IntPtr, ByVal pw_rptr As IntPtr, ByRef comm As Nag_User)
    Public Delegate Sub d02gac_fcn_DELEGATE(ByVal neq As Integer, ByVal x As Double, ByVal y_rptr As IntPtr, ByVal f_rptr As IntPtr, ByRef comm As Nag_User)
    ''' <summary>
    ''' fcnf and fcng receive x and a single output address but no y address, unlike the fcn
    ''' delegates around them.
    ''' </summary>
    Public Delegate Sub d02gbc_fcnf_DELEGATE(ByVal neq As Integer, ByVal x As Double, ByVal f_rptr As IntPtr, ByRef comm As Nag_User)
    Public Delegate Sub d02gbc_fcng_DELEGATE(ByVal neq As Integer, ByVal x As Double, ByVal g_rptr As IntPtr, ByRef comm As Nag_User)
    ''' <summary>
    ''' cj is a Double by value placed after the pd_rptr address. Scalars and addresses must sit in
    ''' exactly the native positions, because a misplaced parameter raises no compile-time error.
    ''' </summary>
    Public Delegate Sub d02nec_jac_DELEGATE(ByVal neq As Integer, ByVal t As Double, ByVal y_rptr As IntPtr, ByVal ydot_rptr As IntPtr, ByVal pd_rptr As IntPtr, ByVal cj As Double, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' ires is ByRef, so a value assigned in the callback reaches the native caller, while the
    ''' computed values go through r_rptr.
    ''' </summary>
    Public Delegate Sub d02nec_res_DELEGATE(ByVal neq As Integer, ByVal t As Double, ByVal y_rptr As IntPtr, ByVal ydot_rptr As IntPtr, ByVal r_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' d02pcc, d02pdc and d02pxc use the order neq then t; the d02pec, d02pfc and d02psc delegates
    ''' below reverse those first two parameters and take Nag_Comm instead of Nag_User.
    ''' </summary>
    Public Delegate Sub d02pcc_f_DELEGATE(ByVal neq As Integer, ByVal t As Double, ByVal y_rptr As IntPtr, ByVal yp_rptr As IntPtr, ByRef comm As Nag_User)
    Public Delegate Sub d02pdc_f_DELEGATE(ByVal neq As Integer, ByVal t As Double, ByVal y_rptr As IntPtr, ByVal yp_rptr As IntPtr, ByRef comm As Nag_User)
    ''' <summary>
    ''' t comes first and n second here, so a handler copied from the d02pcc form needs its first
    ''' two parameters swapped as well as its last parameter's type changed.
    ''' </summary>
    Public Delegate Sub d02pec_f_DELEGATE(ByVal t As Double, ByVal n As Integer, ByVal y_rptr As IntPtr, ByVal yp_rptr As IntPtr, ByRef COMM As Nag_Comm)
    Public Delegate Sub d02pfc_f_DELEGATE(ByVal t As Double, ByVal n As Integer, ByVal y_rptr As IntPtr, ByVal yp_rptr As IntPtr, ByRef COMM As Nag_Comm)
    Public Delegate Sub d02psc_f_DELEGATE(ByVal t As Double, ByVal n As Integer, ByVal y_rptr As IntPtr, ByVal yp_rptr As IntPtr, ByRef COMM As Nag_Comm)
    Public Delegate Sub d02pxc_f_DELEGATE(ByVal neq As Integer, ByVal t As Double, ByVal y_rptr As IntPtr, ByVal yp_rptr As IntPtr, ByRef comm As Nag_User)
    Public Delegate Sub d02qfc_fcn_DELEGATE(ByVal neqf As Integer, ByVal x As Double, ByVal y_rptr As IntPtr, ByVal f_rptr As IntPtr, ByRef comm As Nag_User)
    ''' <summary>
    ''' Returns a Double and takes k as a by-value Integer after the y and yp addresses.
    ''' </summary>
    Public Delegate Function d02qfc_g_DELEGATE(ByVal neqf As Integer, ByVal x As Double, ByVal y_rptr As IntPtr, ByVal yp_rptr As IntPtr, ByVal k As Integer, ByRef comm As Nag_User) As Double
    ''' <summary>
    ''' Every delegate in this family takes eps by value. In fcn, jaceps and jacobf it sits between
    ''' x and y_rptr; in g, jacgep and jacobg there is no x, and eps follows neq directly.
    ''' </summary>
    Public Delegate Sub d02rac_fcn_DELEGATE(ByVal neq As Integer, ByVal x As Double, ByVal eps As Double, ByVal y_rptr As IntPtr, ByVal f_rptr As IntPtr, ByRef comm As Nag_User)
    Public Delegate Sub d02rac_g_DELEGATE(ByVal neq As Integer, ByVal eps As Double, ByVal ya_rptr As IntPtr, ByVal yb_rptr As IntPtr, ByVal bc_rptr As IntPtr, ByRef comm As Nag_User)
    Public Delegate Sub d02rac_jaceps_DELEGATE(ByVal neq As Integer, ByVal x As Double, ByVal eps As Double, ByVal y_rptr As IntPtr, ByVal f_rptr As IntPtr, ByRef comm As Nag_User)
    Public Delegate Sub d02rac_jacgep_DELEGATE(ByVal neq As Integer, ByVal eps As Double, ByVal ya_rptr As IntPtr, ByVal yb_rptr As IntPtr, ByVal bcep_rptr As IntPtr, ByRef comm As Nag_User)
    Public Delegate Sub d02rac_jacobf_DELEGATE(ByVal neq As Integer, ByVal x As Double, ByVal eps As Double, ByVal y_rptr As IntPtr, ByVal f_rptr As IntPtr, ByRef comm As Nag_User)
    ''' <summary>
    ''' jacobg carries two output addresses, aj_rptr and bj_rptr, after the ya and yb addresses.
    ''' </summary>
    Public Delegate Sub d02rac_jacobg_DELEGATE(ByVal neq As Integer, ByVal eps As Double, ByVal ya_rptr As IntPtr, ByVal yb_rptr As IntPtr, ByVal aj_rptr As IntPtr, ByVal bj_rptr As IntPtr, ByRef comm As Nag_User)
    ''' <summary>
    ''' m_iptr is an address like the Double arrays. The order x, y_rptr, neq differs from the d02
    ''' delegates that put neq first.
    ''' </summary>
    Public Delegate Sub d02tlc_ffun_DELEGATE(ByVal x As Double, ByVal y_rptr As IntPtr, ByVal neq As Integer, ByVal m_iptr As IntPtr, ByVal f_rptr As IntPtr, ByRef COMM As Nag_Comm)
    Public Delegate Sub d02tlc_fjac_DELEGATE(ByVal x As Double, ByVal y_rptr As IntPtr, ByVal neq As Integer, ByVal m_iptr As IntPtr, ByVal dfdy_rptr As IntPtr, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' The boundary delegates take the ya or yb address first, then neq and m_iptr, then the count
    ''' nlbc or nrbc, then the output address.
    ''' </summary>
    Public Delegate Sub d02tlc_gafun_DELEGATE(ByVal ya_rptr As IntPtr, ByVal neq As Integer, ByVal m_iptr As IntPtr, ByVal nlbc As Integer, ByVal ga_rptr As IntPtr, ByRef COMM As Nag_Comm)
    Public Delegate Sub d02tlc_gajac_DELEGATE(ByVal ya_rptr As IntPtr, ByVal neq As Integer, ByVal m_iptr As IntPtr, ByVal nlbc As Integer, ByVal dgady_rptr As IntPtr, ByRef COMM As Nag_Comm)
    Public Delegate Sub d02tlc_gbfun_DELEGATE(ByVal yb_rptr As IntPtr, ByVal neq As Integer, ByVal m_iptr As IntPtr, ByVal nrbc As Integer, ByVal gb_rptr As IntPtr, ByRef COMM As Nag_Comm)
    Public Delegate Sub d02tlc_gbjac_DELEGATE(ByVal yb_rptr As IntPtr, ByVal neq As Integer, ByVal m_iptr As IntPtr, ByVal nrbc As Integer, ByVal dgbdy_rptr As IntPtr, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' guess writes through both y_rptr and dym_rptr; besides neq, its only scalar input is x.
    ''' </summary>
    Public Delegate Sub d02tlc_guess_DELEGATE(ByVal x As Double, ByVal neq As Integer, ByVal m_iptr As IntPtr, ByVal y_rptr As IntPtr, ByVal dym_rptr As IntPtr, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' ibnd is by value, between the ux and beta addresses. ires is ByRef and precedes COMM, as in
    ''' every d03 callback here except the monitf ones.
    ''' </summary>
    Public Delegate Sub d03pcc_bndary_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal u_rptr As IntPtr, ByVal ux_rptr As IntPtr, ByVal ibnd As Integer, ByVal beta_rptr As IntPtr, ByVal gamma_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    Public Delegate Sub d03pcc_pdedef_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal x As Double, ByVal u_rptr As IntPtr, ByVal ux_rptr As IntPtr, ByVal p_rptr As IntPtr, ByVal q_rptr As IntPtr, ByVal r_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    Public Delegate Sub d03pdc_bndary_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal u_rptr As IntPtr, ByVal ux_rptr As IntPtr, ByVal ibnd As Integer, ByVal beta_rptr As IntPtr, ByVal gamma_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' This pdedef takes x as an address plus the count nptl, whereas the d03pcc pdedef takes a
    ''' single Double x, so handlers for the two are not interchangeable.
    ''' </summary>
    Public Delegate Sub d03pdc_pdedef_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal x_rptr As IntPtr, ByVal nptl As Integer, ByVal u_rptr As IntPtr, ByVal ux_rptr As IntPtr, ByVal p_rptr As IntPtr, ByVal q_rptr As IntPtr, ByVal r_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    Public Delegate Sub d03pdc_uinit_DELEGATE(ByVal npde As Integer, ByVal npts As Integer, ByVal x_rptr As IntPtr, ByVal u_rptr As IntPtr, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' This bndary takes ibnd and nobc before the u address and writes through res_rptr; it has no
    ''' beta or gamma addresses, unlike the d03pcc form.
    ''' </summary>
    Public Delegate Sub d03pec_bndary_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal ibnd As Integer, ByVal nobc As Integer, ByVal u_rptr As IntPtr, ByVal ut_rptr As IntPtr, ByVal res_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    Public Delegate Sub d03pec_pdedef_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal x As Double, ByVal u_rptr As IntPtr, ByVal ut_rptr As IntPtr, ByVal ux_rptr As IntPtr, ByVal res_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    Public Delegate Sub d03pfc_bndary_DELEGATE(ByVal npde As Integer, ByVal npts As Integer, ByVal t As Double, ByVal x_rptr As IntPtr, ByVal u_rptr As IntPtr, ByVal ibnd As Integer, ByVal g_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' numflx adds a third by-reference argument, saved of type Nag_D03_Save, after COMM. Because
    ''' it is last, a handler must declare it ByRef in that position even if it never uses it.
    ''' </summary>
    Public Delegate Sub d03pfc_numflx_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal x As Double, ByVal uleft_rptr As IntPtr, ByVal uright_rptr As IntPtr, ByVal flux_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm, ByRef saved As Nag_D03_Save)
    Public Delegate Sub d03pfc_pdedef_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal x As Double, ByVal u_rptr As IntPtr, ByVal ux_rptr As IntPtr, ByVal p_rptr As IntPtr, ByVal c_rptr As IntPtr, ByVal d_rptr As IntPtr, ByVal s_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    Public Delegate Sub d03phc_bndary_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal u_rptr As IntPtr, ByVal ux_rptr As IntPtr, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal ibnd As Integer, ByVal beta_rptr As IntPtr, ByVal gamma_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' This odedef has fifteen parameters: nine are IntPtr addresses, npde, t, ncode and nxi are by
    ''' value, and only ires and COMM are ByRef.
    ''' </summary>
    Public Delegate Sub d03phc_odedef_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal nxi As Integer, ByVal xi_rptr As IntPtr, ByVal ucp_rptr As IntPtr, ByVal ucpx_rptr As IntPtr, ByVal rcp_rptr As IntPtr, ByVal ucpt_rptr As IntPtr, ByVal ucptx_rptr As IntPtr, ByVal f_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    Public Delegate Sub d03phc_pdedef_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal x As Double, ByVal u_rptr As IntPtr, ByVal ux_rptr As IntPtr, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal p_rptr As IntPtr, ByVal q_rptr As IntPtr, ByVal r_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    Public Delegate Sub d03pjc_bndary_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal u_rptr As IntPtr, ByVal ux_rptr As IntPtr, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal ibnd As Integer, ByVal beta_rptr As IntPtr, ByVal gamma_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    Public Delegate Sub d03pjc_odedef_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal nxi As Integer, ByVal xi_rptr As IntPtr, ByVal ucp_rptr As IntPtr, ByVal ucpx_rptr As IntPtr, ByVal rcp_rptr As IntPtr, ByVal ucpt_rptr As IntPtr, ByVal ucptx_rptr As IntPtr, ByVal f_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Like the d03pdc pdedef, this one takes x as an address with nptl, and adds ncode and the v
    ''' and vdot addresses before the p, q and r outputs.
    ''' </summary>
    Public Delegate Sub d03pjc_pdedef_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal x_rptr As IntPtr, ByVal nptl As Integer, ByVal u_rptr As IntPtr, ByVal ux_rptr As IntPtr, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal p_rptr As IntPtr, ByVal q_rptr As IntPtr, ByVal r_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    Public Delegate Sub d03pjc_uvinit_DELEGATE(ByVal npde As Integer, ByVal npts As Integer, ByVal x_rptr As IntPtr, ByVal u_rptr As IntPtr, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByRef COMM As Nag_Comm)
    Public Delegate Sub d03pkc_bndary_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal ibnd As Integer, ByVal nobc As Integer, ByVal u_rptr As IntPtr, ByVal ut_rptr As IntPtr, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal res_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' This odedef has thirteen parameters, without rcp_rptr or ucptx_rptr, and its output address
    ''' is r_rptr, so it cannot share a handler with the d03phc or d03pjc odedef delegates.
    ''' </summary>
    Public Delegate Sub d03pkc_odedef_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal nxi As Integer, ByVal xi_rptr As IntPtr, ByVal ucp_rptr As IntPtr, ByVal ucpx_rptr As IntPtr, ByVal ucpt_rptr As IntPtr, ByVal r_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    Public Delegate Sub d03pkc_pdedef_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal x As Double, ByVal u_rptr As IntPtr, ByVal ut_rptr As IntPtr, ByVal ux_rptr As IntPtr, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal res_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' This bndary takes npts and the whole x_rptr address before u, and writes through g_rptr
    ''' rather than beta and gamma.
    ''' </summary>
    Public Delegate Sub d03plc_bndary_DELEGATE(ByVal npde As Integer, ByVal npts As Integer, ByVal t As Double, ByVal x_rptr As IntPtr, ByVal u_rptr As IntPtr, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal ibnd As Integer, ByVal g_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    Public Delegate Sub d03plc_numflx_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal x As Double, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal uleft_rptr As IntPtr, ByVal uright_rptr As IntPtr, ByVal flux_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm, ByRef saved As Nag_D03_Save)
    Public Delegate Sub d03plc_odedef_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal nxi As Integer, ByVal xi_rptr As IntPtr, ByVal ucp_rptr As IntPtr, ByVal ucpx_rptr As IntPtr, ByVal ucpt_rptr As IntPtr, ByVal r_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    Public Delegate Sub d03plc_pdedef_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal x As Double, ByVal u_rptr As IntPtr, ByVal ux_rptr As IntPtr, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal p_rptr As IntPtr, ByVal c_rptr As IntPtr, ByVal d_rptr As IntPtr, ByVal s_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    Public Delegate Sub d03ppc_bndary_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal u_rptr As IntPtr, ByVal ux_rptr As IntPtr, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal ibnd As Integer, ByVal beta_rptr As IntPtr, ByVal gamma_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' monitf starts with t and npts rather than npde and has no ires argument. This d03ppc form
    ''' also takes an r_rptr address that the d03prc and d03psc monitf delegates lack.
    ''' </summary>
    Public Delegate Sub d03ppc_monitf_DELEGATE(ByVal t As Double, ByVal npts As Integer, ByVal npde As Integer, ByVal x_rptr As IntPtr, ByVal u_rptr As IntPtr, ByVal r_rptr As IntPtr, ByVal fmon_rptr As IntPtr, ByRef COMM As Nag_Comm)
    Public Delegate Sub d03ppc_odedef_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal nxi As Integer, ByVal xi_rptr As IntPtr, ByVal ucp_rptr As IntPtr, ByVal ucpx_rptr As IntPtr, ByVal rcp_rptr As IntPtr, ByVal ucpt_rptr As IntPtr, ByVal ucptx_rptr As IntPtr, ByVal f_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    Public Delegate Sub d03ppc_pdedef_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal x As Double, ByVal u_rptr As IntPtr, ByVal ux_rptr As IntPtr, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal p_rptr As IntPtr, ByVal q_rptr As IntPtr, ByVal r_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' uvinit takes npts and nxi before the x and xi addresses, while the d03pjc uvinit has neither
    ''' nxi nor xi_rptr.
    ''' </summary>
    Public Delegate Sub d03ppc_uvinit_DELEGATE(ByVal npde As Integer, ByVal npts As Integer, ByVal nxi As Integer, ByVal x_rptr As IntPtr, ByVal xi_rptr As IntPtr, ByVal u_rptr As IntPtr, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByRef COMM As Nag_Comm)
    Public Delegate Sub d03prc_bndary_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal ibnd As Integer, ByVal nobc As Integer, ByVal u_rptr As IntPtr, ByVal udot_rptr As IntPtr, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal res_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    Public Delegate Sub d03prc_monitf_DELEGATE(ByVal t As Double, ByVal npts As Integer, ByVal npde As Integer, ByVal x_rptr As IntPtr, ByVal u_rptr As IntPtr, ByVal fmon_rptr As IntPtr, ByRef COMM As Nag_Comm)
    Public Delegate Sub d03prc_odedef_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal nxi As Integer, ByVal xi_rptr As IntPtr, ByVal ucp_rptr As IntPtr, ByVal ucpx_rptr As IntPtr, ByVal ucpt_rptr As IntPtr, ByVal r_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    Public Delegate Sub d03prc_pdedef_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal x As Double, ByVal u_rptr As IntPtr, ByVal udot_rptr As IntPtr, ByVal ux_rptr As IntPtr, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal res_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    Public Delegate Sub d03prc_uvinit_DELEGATE(ByVal npde As Integer, ByVal npts As Integer, ByVal nxi As Integer, ByVal x_rptr As IntPtr, ByVal xi_rptr As IntPtr, ByVal u_rptr As IntPtr, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByRef COMM As Nag_Comm)
    Public Delegate Sub d03psc_bndary_DELEGATE(ByVal npde As Integer, ByVal npts As Integer, ByVal t As Double, ByVal x_rptr As IntPtr, ByVal u_rptr As IntPtr, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal ibnd As Integer, ByVal g_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    Public Delegate Sub d03psc_monitf_DELEGATE(ByVal t As Double, ByVal npts As Integer, ByVal npde As Integer, ByVal x_rptr As IntPtr, ByVal u_rptr As IntPtr, ByVal fmon_rptr As IntPtr, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Like the d03plc numflx, it places ncode and v_rptr before the uleft and uright addresses and
    ''' ends with saved ByRef after COMM.
    ''' </summary>
    Public Delegate Sub d03psc_numflx_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal x As Double, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal uleft_rptr As IntPtr, ByVal uright_rptr As IntPtr, ByVal flux_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm, ByRef saved As Nag_D03_Save)
    Public Delegate Sub d03psc_odedef_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal nxi As Integer, ByVal xi_rptr As IntPtr, ByVal ucp_rptr As IntPtr, ByVal ucpx_rptr As IntPtr, ByVal ucpt_rptr As IntPtr, ByVal r_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    Public Delegate Sub d03psc_pdedef_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal x As Double, ByVal u_rptr As IntPtr, ByVal ux_rptr As IntPtr, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal p_rptr As IntPtr, ByVal c_rptr As IntPtr, ByVal d_rptr As IntPtr, ByVal s_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    Public Delegate Sub d03psc_uvinit_DELEGATE(ByVal npde As Integer, ByVal npts As Integer, ByVal nxi As Integer, ByVal x_rptr As IntPtr, ByVal xi_rptr As IntPtr, ByVal u_rptr As IntPtr, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' The d04, d05 and d06 delegates take scalars by value plus Nag_Comm and return a Double. The
    ''' d05 kernels take two Doubles in the order x, s, while each cg takes s then y.
    ''' </summary>
    Public Delegate Function d04aac_fun_DELEGATE(ByVal x As Double, ByRef COMM As Nag_Comm) As Double
    Public Delegate Function d05aac_g_DELEGATE(ByVal x As Double, ByRef COMM As Nag_Comm) As Double
    Public Delegate Function d05aac_k1_DELEGATE(ByVal x As Double, ByVal s As Double, ByRef COMM As Nag_Comm) As Double
    Public Delegate Function d05aac_k2_DELEGATE(ByVal x As Double, ByVal s As Double, ByRef COMM As Nag_Comm) As Double
    Public Delegate Function d05abc_g_DELEGATE(ByVal x As Double, ByRef COMM As Nag_Comm) As Double
    Public Delegate Function d05abc_k_DELEGATE(ByVal x As Double, ByVal s As Double, ByRef COMM As Nag_Comm) As Double
    Public Delegate Function d05bac_cf_DELEGATE(ByVal t As Double, ByRef COMM As Nag_Comm) As Double
    Public Delegate Function d05bac_cg_DELEGATE(ByVal s As Double, ByVal y As Double, ByRef COMM As Nag_Comm) As Double
    Public Delegate Function d05bac_ck_DELEGATE(ByVal t As Double, ByRef COMM As Nag_Comm) As Double
    Public Delegate Function d05bdc_cf_DELEGATE(ByVal t As Double, ByRef COMM As Nag_Comm) As Double
    Public Delegate Function d05bdc_cg_DELEGATE(ByVal s As Double, ByVal y As Double, ByRef COMM As Nag_Comm) As Double
    Public Delegate Function d05bdc_ck_DELEGATE(ByVal t As Double, ByRef COMM As Nag_Comm) As Double
    Public Delegate Function d05bec_cf_DELEGATE(ByVal t As Double, ByRef COMM As Nag_Comm) As Double
    Public Delegate Function d05bec_cg_DELEGATE(ByVal s As Double, ByVal y As Double, ByRef COMM As Nag_Comm) As Double
    Public Delegate Function d05bec_ck_DELEGATE(ByVal t As Double, ByRef COMM As Nag_Comm) As Double
    ''' <summary>
    ''' fbnd takes an Integer index i before the x and y coordinates.
    ''' </summary>
    Public Delegate Function d06bac_fbnd_DELEGATE(ByVal i As Integer, ByVal x As Double, ByVal y As Double, ByRef COMM As Nag_Comm) As Double
    ''' <summary>
    ''' Results come back through ByRef Doubles: fc here, and fc and gc in the e04bbc delegate. If
    ''' the Sub leaves one unassigned, the native caller reads whatever value it held on entry.
    ''' </summary>
    Public Delegate Sub e04abc_funct_DELEGATE(ByVal xc As Double, ByRef fc As Double, ByRef comm As Nag_Comm)
    Public Delegate Sub e04bbc_funct_DELEGATE(ByVal xc As Double, ByRef fc As Double, ByRef gc As Double, ByRef comm As Nag_Comm)
    Public Delegate Sub e04cbc_funct_DELEGATE(ByVal n As Integer, ByVal xc_rptr As IntPtr, ByRef fc As Double, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' fmin, fmax, serror and vratio arrive as by-value scalars alongside the single address
    ''' sim_rptr; ncall is by value, so the callback cannot change it.
    ''' </summary>
    Public Delegate Sub e04cbc_monit_DELEGATE(ByVal fmin As Double, ByVal fmax As Double, ByVal sim_rptr As IntPtr, ByVal n As Integer, ByVal ncall As Integer, ByVal serror As Double, ByVal vratio As Double, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' objf is ByRef for the scalar result and g_rptr is an address for the array result. The same
    ''' five-parameter shape recurs as separate types for the e04hcc, e04hdc, e04jbc, e04kbc,
    ''' e04lbc, e04ucc and e04xac objfun delegates.
    ''' </summary>
    Public Delegate Sub e04dgc_objfun_DELEGATE(ByVal n As Integer, ByVal x_rptr As IntPtr, ByRef objf As Double, ByVal g_rptr As IntPtr, ByRef comm As Nag_Comm)
    Public Delegate Sub e04fcc_lsqfun_DELEGATE(ByVal m As Integer, ByVal n As Integer, ByVal x_rptr As IntPtr, ByVal fvec_rptr As IntPtr, ByRef comm As Nag_Comm)
    ''' <summary>
    ''' tdfjac is a by-value Integer placed after fjac_rptr, as the last argument before comm.
    ''' </summary>
    Public Delegate Sub e04gbc_lsqfun_DELEGATE(ByVal m As Integer, ByVal n As Integer, ByVal x_rptr As IntPtr, ByVal fvec_rptr As IntPtr, ByVal fjac_rptr As IntPtr, ByVal tdfjac As Integer, ByRef comm As Nag_Comm)
    Public Delegate Sub e04hcc_objfun_DELEGATE(ByVal n As Integer, ByVal x_rptr As IntPtr, ByRef objf As Double, ByVal g_rptr As IntPtr, ByRef comm As Nag_Comm)
    Public Delegate Sub e04hdc_hessfun_DELEGATE(ByVal n As Integer, ByVal x_rptr As IntPtr, ByVal h_rptr As IntPtr, ByVal hd_rptr As IntPtr, ByRef comm As Nag_Comm)
    Public Delegate Sub e04hdc_objfun_DELEGATE(ByVal n As Integer, ByVal x_rptr As IntPtr, ByRef objf As Double, ByVal g_rptr As IntPtr, ByRef comm As Nag_Comm)
    Public Delegate Sub e04jbc_objfun_DELEGATE(ByVal n As Integer, ByVal x_rptr As IntPtr, ByRef objf As Double, ByVal g_rptr As IntPtr, ByRef comm As Nag_Comm)
    ''' <summary>
    ''' f and rho arrive by value. inform is ByRef and is the last parameter, after COMM, so
    ''' whatever the callback stores there is what the native routine reads on return.
    ''' </summary>
    Public Delegate Sub e04jcc_monfun_DELEGATE(ByVal n As Integer, ByVal nf As Integer, ByVal x_rptr As IntPtr, ByVal f As Double, ByVal rho As Double, ByRef COMM As Nag_Comm, ByRef inform As Integer)
    ''' <summary>
    ''' f here is a ByRef Double output, and the delegate again ends with inform ByRef after COMM.
    ''' </summary>
    Public Delegate Sub e04jcc_objfun_DELEGATE(ByVal n As Integer, ByVal x_rptr As IntPtr, ByRef f As Double, ByRef COMM As Nag_Comm, ByRef inform As Integer)
    Public Delegate Sub e04kbc_objfun_DELEGATE(ByVal n As Integer, ByVal x_rptr As IntPtr, ByRef objf As Double, ByVal g_rptr As IntPtr, ByRef comm As Nag_Comm)
    Public Delegate Sub e04lbc_hessfun_DELEGATE(ByVal n As Integer, ByVal x_rptr As IntPtr, ByVal h_rptr As IntPtr, ByVal hd_rptr As IntPtr, ByRef comm As Nag_Comm)
    Public Delegate Sub e04lbc_objfun_DELEGATE(ByVal n As Integer, ByVal x_rptr As IntPtr, ByRef objf As Double, ByVal g_rptr As IntPtr, ByRef comm As Nag_Comm)
    ''' <summary>
    ''' jthcol and tdh are by-value Integers mixed among the three addresses.
    ''' </summary>
    Public Delegate Sub e04nfc_qphess_DELEGATE(ByVal n As Integer, ByVal jthcol As Integer, ByVal h_rptr As IntPtr, ByVal tdh As Integer, ByVal x_rptr As IntPtr, ByVal hx_rptr As IntPtr, ByRef comm As Nag_Comm)
    Public Delegate Sub e04nkc_qphx_DELEGATE(ByVal ncolh As Integer, ByVal x_rptr As IntPtr, ByVal hx_rptr As IntPtr, ByRef comm As Nag_Comm)
    ''' <summary>
    ''' Identical to the e04nkc qphx delegate except for nstate, a by-value Integer inserted before
    ''' COMM.
    ''' </summary>
    Public Delegate Sub e04nqc_qphx_DELEGATE(ByVal ncolh As Integer, ByVal x_rptr As IntPtr, ByVal hx_rptr As IntPtr, ByVal nstate As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' needc_iptr is an address passed before x_rptr, and the outputs go through conf_rptr and
    ''' conjac_rptr.
    ''' </summary>
    Public Delegate Sub e04ucc_confun_DELEGATE(ByVal n As Integer, ByVal ncnlin As Integer, ByVal needc_iptr As IntPtr, ByVal x_rptr As IntPtr, ByVal conf_rptr As IntPtr, ByVal conjac_rptr As IntPtr, ByRef comm As Nag_Comm)
    Public Delegate Sub e04ucc_objfun_DELEGATE(ByVal n As Integer, ByVal x_rptr As IntPtr, ByRef objf As Double, ByVal g_rptr As IntPtr, ByRef comm As Nag_Comm)
    Public Delegate Sub e04ugc_confun_DELEGATE(ByVal ncnln As Integer, ByVal njnln As Integer, ByVal nnzjac As Integer, ByVal x_rptr As IntPtr, ByVal conf_rptr As IntPtr, ByVal conjac_rptr As IntPtr, ByRef comm As Nag_Comm)
    ''' <summary>
    ''' nonln is the only count, objf is ByRef, and objgrad_rptr receives the array output.
    ''' </summary>
    Public Delegate Sub e04ugc_objfun_DELEGATE(ByVal nonln As Integer, ByVal x_rptr As IntPtr, ByRef objf As Double, ByVal objgrad_rptr As IntPtr, ByRef comm As Nag_Comm)
    Public Delegate Sub e04unc_confun_DELEGATE(ByVal n As Integer, ByVal ncnlin As Integer, ByVal needc_iptr As IntPtr, ByVal x_rptr As IntPtr, ByVal conf_rptr As IntPtr, ByVal conjac_rptr As IntPtr, ByRef comm As Nag_Comm)
    ''' <summary>
    ''' Although named objfun, this delegate has the least-squares shape m, n, x, f, fjac, tdfjac
    ''' and no ByRef objf, so a handler written for the other objfun delegates does not fit it.
    ''' </summary>
    Public Delegate Sub e04unc_objfun_DELEGATE(ByVal m As Integer, ByVal n As Integer, ByVal x_rptr As IntPtr, ByVal f_rptr As IntPtr, ByVal fjac_rptr As IntPtr, ByVal tdfjac As Integer, ByRef comm As Nag_Comm)
    ''' <summary>
    ''' status is ByRef and comes first, so the callback can read it and also set it for the native
    ''' caller. needf and needg are by-value Integers, and f_rptr and g_rptr are the output
    ''' addresses.
    ''' </summary>
    Public Delegate Sub e04vhc_usrfun_DELEGATE(ByRef status As Integer, ByVal n As Integer, ByVal x_rptr As IntPtr, ByVal needf As Integer, ByVal nf As Integer, ByVal f_rptr As IntPtr, ByVal needg As Integer, ByVal leng As Integer, ByVal g_rptr As IntPtr, ByRef COMM As Nag_Comm)
    Public Delegate Sub e04vjc_usrfun_DELEGATE(ByRef status As Integer, ByVal n As Integer, ByVal x_rptr As IntPtr, ByVal needf As Integer, ByVal nf As Integer, ByVal f_rptr As IntPtr, ByVal needg As Integer, ByVal leng As Integer, ByVal g_rptr As IntPtr, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' mode is ByRef and first, and nstate is passed by value just before COMM.
    ''' </summary>
    Public Delegate Sub e04wdc_confun_DELEGATE(ByRef mode As Integer, ByVal ncnln As Integer, ByVal n As Integer, ByVal tdcj As Integer, ByVal needc_iptr As IntPtr, ByVal x_rptr As IntPtr, ByVal ccon_rptr As IntPtr, ByVal cjac_rptr As IntPtr, ByVal nstate As Integer, ByRef COMM As Nag_Comm)
    Public Delegate Sub e04wdc_objfun_DELEGATE(ByRef mode As Integer, ByVal n As Integer, ByVal x_rptr As IntPtr, ByRef objf As Double, ByVal grad_rptr As IntPtr, ByVal nstate As Integer, ByRef COMM As Nag_Comm)
    Public Delegate Sub e04xac_objfun_DELEGATE(ByVal n As Integer, ByVal x_rptr As IntPtr, ByRef objf As Double, ByVal g_rptr As IntPtr, ByRef comm As Nag_Comm)
    Public Delegate Sub e04yac_lsqfun_DELEGATE(ByVal m As Integer, ByVal n As Integer, ByVal x_rptr As IntPtr, ByVal fvec_rptr As IntPtr, ByVal fjac_rptr As IntPtr, ByVal tdfjac As Integer, ByRef comm As Nag_Comm)
    ''' <summary>
    ''' This monit has fifteen parameters, ending with COMM and then inform ByRef. Eight are
    ''' addresses, and n, ncall, ninit, nbaskt and nstate arrive by value.
    ''' </summary>
    Public Delegate Sub e05jbc_monit_DELEGATE(ByVal n As Integer, ByVal ncall As Integer, ByVal xbest_rptr As IntPtr, ByVal icount_iptr As IntPtr, ByVal ninit As Integer, ByVal list_rptr As IntPtr, ByVal numpts_iptr As IntPtr, ByVal initpt_iptr As IntPtr, ByVal nbaskt As Integer, ByVal xbaskt_rptr As IntPtr, ByVal boxl_rptr As IntPtr, ByVal boxu_rptr As IntPtr, ByVal nstate As Integer, ByRef COMM As Nag_Comm, ByRef inform As Integer)
    Public Delegate Sub e05jbc_objfun_DELEGATE(ByVal n As Integer, ByVal x_rptr As IntPtr, ByRef f As Double, ByVal nstate As Integer, ByRef COMM As Nag_Comm, ByRef inform As Integer)
    ''' <summary>
    ''' fb is by value, fbest_rptr and itt_iptr are addresses, and inform is ByRef after COMM.
    ''' </summary>
    Public Delegate Sub e05sac_monmod_DELEGATE(ByVal ndim As Integer, ByVal npar As Integer, ByVal x_rptr As IntPtr, ByVal xb_rptr As IntPtr, ByVal fb As Double, ByVal xbest_rptr As IntPtr, ByVal fbest_rptr As IntPtr, ByVal itt_iptr As IntPtr, ByRef COMM As Nag_Comm, ByRef inform As Integer)
    ''' <summary>
    ''' Same order as the e04wdc objfun: mode ByRef first, then the dimension, x_rptr, ByRef objf,
    ''' the output address vecout_rptr, nstate by value, and COMM.
    ''' </summary>
    Public Delegate Sub e05sac_objfun_DELEGATE(ByRef mode As Integer, ByVal ndim As Integer, ByVal x_rptr As IntPtr, ByRef objf As Double, ByVal vecout_rptr As IntPtr, ByVal nstate As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Matches the e04wdc confun order, with ncon and ndim in place of ncnln and n; both are
    ''' Integers, so swapping them in a handler compiles without complaint.
    ''' </summary>
    Public Delegate Sub e05sbc_confun_DELEGATE(ByRef mode As Integer, ByVal ncon As Integer, ByVal ndim As Integer, ByVal tdcj As Integer, ByVal needc_iptr As IntPtr, ByVal x_rptr As IntPtr, ByVal c_rptr As IntPtr, ByVal cjac_rptr As IntPtr, ByVal nstate As Integer, ByRef COMM As Nag_Comm)

End Module
