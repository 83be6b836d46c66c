' Declares a flat set of delegate types for callback methods, grouped as one partial piece of the
' nag_declarations module. The signatures pass array data as raw IntPtr addresses, scalar results
' as ByRef arguments, and shared context as a ByRef Nag_Comm (plus Nag_D03_Save in the
' numerical-flux shapes). None of them holds state: each call gets everything through its
' arguments and hands back results through a Function return, ByRef scalars, or memory behind the
' pointers. Parameter order, types and ByVal/ByRef choice are the whole contract between whoever
' invokes these delegates and the method bound to them.
Partial Module nag_declarations

    ''' <summary>
    ''' A Sub with a ByRef Double rather than a Function returning Double, so the result is written
    ''' into the caller's variable. ByRef comm lets the callee modify or replace the caller's own
    ''' Nag_Comm, not a copy. If an instance is ever marshaled as a function pointer to unmanaged
    ''' code, the managed delegate must stay referenced for as long as that pointer can be called,
    ''' or the garbage collector may reclaim it.
    ''' </summary>
    Public Delegate Sub nag_opt_one_var_no_deriv_funct_DELEGATE(ByVal xc As Double, ByRef fc As Double, ByRef comm As Nag_Comm)
    ''' <summary>
    ''' h_rptr, x_rptr and hx_rptr are bare addresses with no length attached. Any bound on how far
    ''' a callee reads or writes must come from n, jthcol and tdh. A callee that copies out with
    ''' Marshal.Copy must pass an explicit count, and going past the real buffer corrupts memory
    ''' rather than raising an index error.
    ''' </summary>
    Public Delegate Sub nag_opt_qp_qphess_DELEGATE(ByVal n As Integer, ByVal jthcol As Integer, ByVal h_rptr As IntPtr, ByVal tdh As Integer, ByVal x_rptr As IntPtr, ByVal hx_rptr As IntPtr, ByRef comm As Nag_Comm)
    ''' <summary>
    ''' xc arrives as an address while fc goes back ByRef. The callee reads the point through the
    ''' pointer and writes a single Double result into the caller's variable.
    ''' </summary>
    Public Delegate Sub nag_opt_simplex_easy_funct_DELEGATE(ByVal n As Integer, ByVal xc_rptr As IntPtr, ByRef fc As Double, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Apart from sim_rptr, every value here arrives ByVal, so only COMM and the memory behind
    ''' sim_rptr can carry changes back. Reassigning fmin or ncall inside the callee has no effect
    ''' on the caller.
    ''' </summary>
    Public Delegate Sub nag_opt_simplex_easy_monit_DELEGATE(ByVal fmin As Double, ByVal fmax As Double, ByVal sim_rptr As IntPtr, ByVal n As Integer, ByVal ncall As Integer, ByVal serror As Double, ByVal vratio As Double, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' hx_rptr is a destination: the callee's output is whatever it stores through that address.
    ''' With no return value, nothing else conveys the result apart from COMM.
    ''' </summary>
    Public Delegate Sub nag_opt_sparse_convex_qp_qphx_DELEGATE(ByVal ncolh As Integer, ByVal x_rptr As IntPtr, ByVal hx_rptr As IntPtr, ByRef comm As Nag_Comm)
    ''' <summary>
    ''' Same first four parameters as the delegate above, plus a ByVal nstate. The two are still
    ''' distinct delegate types, so an instance of one cannot be passed where the other is expected
    ''' without creating a new delegate.
    ''' </summary>
    Public Delegate Sub nag_opt_sparse_convex_qp_solve_qphx_DELEGATE(ByVal ncolh As Integer, ByVal x_rptr As IntPtr, ByVal hx_rptr As IntPtr, ByVal nstate As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' status is ByRef and comes first, so the callee can both read the incoming value and
    ''' overwrite it. needf and needg are ByVal integers the callee can test before filling f_rptr
    ''' or g_rptr.
    ''' </summary>
    Public Delegate Sub nag_opt_sparse_nlp_jacobian_usrfun_DELEGATE(ByRef status As Integer, ByVal n As Integer, ByVal x_rptr As IntPtr, ByVal needf As Integer, ByVal nf As Integer, ByVal f_rptr As IntPtr, ByVal needg As Integer, ByVal leng As Integer, ByVal g_rptr As IntPtr, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Parameter-for-parameter identical to the previous delegate, yet a separate type. A method
    ''' written for one binds to either, but the delegate objects themselves are not
    ''' interchangeable.
    ''' </summary>
    Public Delegate Sub nag_opt_sparse_nlp_solve_usrfun_DELEGATE(ByRef status As Integer, ByVal n As Integer, ByVal x_rptr As IntPtr, ByVal needf As Integer, ByVal nf As Integer, ByVal f_rptr As IntPtr, ByVal needg As Integer, ByVal leng As Integer, ByVal g_rptr As IntPtr, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' ires is ByRef, giving the callee a channel to report back besides writing g_rptr. If the
    ''' pointed memory holds Double values, npts = 4 of them span 32 bytes, since a Double is 8
    ''' bytes.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_cd_bndary_DELEGATE(ByVal npde As Integer, ByVal npts As Integer, ByVal t As Double, ByVal x_rptr As IntPtr, ByVal u_rptr As IntPtr, ByVal ibnd As Integer, ByVal g_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' One of the few signatures carrying a second ByRef context, saved As Nag_D03_Save, placed
    ''' after COMM. Argument order is positional, so swapping these two in a bound method's
    ''' parameter list would not compile against this type.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_cd_numflx_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal x As Double, ByVal uleft_rptr As IntPtr, ByVal uright_rptr As IntPtr, ByVal flux_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm, ByRef saved As Nag_D03_Save)
    ''' <summary>
    ''' Extends the boundary shape above with ncode, v_rptr and vdot_rptr inserted between u_rptr
    ''' and ibnd. The new parameters sit in the middle, so a method written for the shorter shape
    ''' cannot be reused by appending arguments.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_cd_ode_bndary_DELEGATE(ByVal npde As Integer, ByVal npts As Integer, ByVal t As Double, ByVal x_rptr As IntPtr, ByVal u_rptr As IntPtr, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal ibnd As Integer, ByVal g_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' ncode and v_rptr come before uleft_rptr here. Code adapting a method from the line-13 shape
    ''' has to shift every following pointer by two positions.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_cd_ode_numflx_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal x As Double, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal uleft_rptr As IntPtr, ByVal uright_rptr As IntPtr, ByVal flux_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm, ByRef saved As Nag_D03_Save)
    ''' <summary>
    ''' Thirteen parameters, seven of them IntPtr. Only ires and COMM are ByRef; everything else the
    ''' callee produces must be stored through r_rptr or the other pointers.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_cd_ode_odedef_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal nxi As Integer, ByVal xi_rptr As IntPtr, ByVal ucp_rptr As IntPtr, ByVal ucpx_rptr As IntPtr, ByVal ucpt_rptr As IntPtr, ByVal r_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' p_rptr, c_rptr, d_rptr and s_rptr follow vdot_rptr in that order. Since all are IntPtr, the
    ''' compiler cannot catch a method that treats them in a different order.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_cd_ode_pdedef_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal x As Double, ByVal u_rptr As IntPtr, ByVal ux_rptr As IntPtr, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal p_rptr As IntPtr, ByVal c_rptr As IntPtr, ByVal d_rptr As IntPtr, ByVal s_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Has exactly the parameter list of the line-14 boundary delegate under a different type name.
    ''' The same method can be bound to both, but through two separate delegate instances.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_cd_ode_remesh_bndary_DELEGATE(ByVal npde As Integer, ByVal npts As Integer, ByVal t As Double, ByVal x_rptr As IntPtr, ByVal u_rptr As IntPtr, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal ibnd As Integer, ByVal g_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' No ires parameter: apart from COMM, the only output path is the memory behind fmon_rptr. t
    ''' comes first here, unlike most signatures in this module, which lead with npde.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_cd_ode_remesh_monitf_DELEGATE(ByVal t As Double, ByVal npts As Integer, ByVal npde As Integer, ByVal x_rptr As IntPtr, ByVal u_rptr As IntPtr, ByVal fmon_rptr As IntPtr, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Identical in shape to the line-15 flux delegate, including the trailing ByRef saved.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_cd_ode_remesh_numflx_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal x As Double, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal uleft_rptr As IntPtr, ByVal uright_rptr As IntPtr, ByVal flux_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm, ByRef saved As Nag_D03_Save)
    ''' <summary>
    ''' Same list as the line-16 delegate. Kept as its own type, so the two are not assignable to
    ''' each other.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_cd_ode_remesh_odedef_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal nxi As Integer, ByVal xi_rptr As IntPtr, ByVal ucp_rptr As IntPtr, ByVal ucpx_rptr As IntPtr, ByVal ucpt_rptr As IntPtr, ByVal r_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Same parameters as the line-17 delegate.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_cd_ode_remesh_pdedef_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal x As Double, ByVal u_rptr As IntPtr, ByVal ux_rptr As IntPtr, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal p_rptr As IntPtr, ByVal c_rptr As IntPtr, ByVal d_rptr As IntPtr, ByVal s_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Initialisation-style shape with no t and no ires. The callee's only outputs are stores
    ''' through the pointer arguments and changes to COMM.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_cd_ode_remesh_uvinit_DELEGATE(ByVal npde As Integer, ByVal npts As Integer, ByVal nxi As Integer, ByVal x_rptr As IntPtr, ByVal xi_rptr As IntPtr, ByVal u_rptr As IntPtr, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Like the line-17 delegate with ncode, v_rptr and vdot_rptr removed, leaving p, c, d, s right
    ''' after ux_rptr.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_cd_pdedef_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal x As Double, ByVal u_rptr As IntPtr, ByVal ux_rptr As IntPtr, ByVal p_rptr As IntPtr, ByVal c_rptr As IntPtr, ByVal d_rptr As IntPtr, ByVal s_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Takes no x or position array; ibnd is the only ByVal integer beyond npde. Results go through
    ''' beta_rptr and gamma_rptr or ires.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_coll_bndary_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal u_rptr As IntPtr, ByVal ux_rptr As IntPtr, ByVal ibnd As Integer, ByVal beta_rptr As IntPtr, ByVal gamma_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Adds ncode, v_rptr and vdot_rptr ahead of ibnd, so beta_rptr and gamma_rptr sit three places
    ''' later than in the line-25 shape.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_coll_ode_bndary_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal u_rptr As IntPtr, ByVal ux_rptr As IntPtr, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal ibnd As Integer, ByVal beta_rptr As IntPtr, ByVal gamma_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Compared with the line-16 delegate, this inserts rcp_rptr after ucpx_rptr and adds
    ''' ucptx_rptr, ending in f_rptr rather than r_rptr. The positions of ucpt_rptr and later shift
    ''' accordingly.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_coll_ode_odedef_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal nxi As Integer, ByVal xi_rptr As IntPtr, ByVal ucp_rptr As IntPtr, ByVal ucpx_rptr As IntPtr, ByVal rcp_rptr As IntPtr, ByVal ucpt_rptr As IntPtr, ByVal ucptx_rptr As IntPtr, ByVal f_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Position comes in as an address x_rptr with a count nptl, rather than a single Double x. A
    ''' callee processes a batch of points in one call.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_coll_ode_pdedef_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal x_rptr As IntPtr, ByVal nptl As Integer, ByVal u_rptr As IntPtr, ByVal ux_rptr As IntPtr, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal p_rptr As IntPtr, ByVal q_rptr As IntPtr, ByVal r_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Uses the same initialisation pattern, without nxi or xi_rptr.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_coll_ode_uvinit_DELEGATE(ByVal npde As Integer, ByVal npts As Integer, ByVal x_rptr As IntPtr, ByVal u_rptr As IntPtr, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Batch form without ODE coupling. nptl is the only count given alongside the pointers.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_coll_pdedef_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal x_rptr As IntPtr, ByVal nptl As Integer, ByVal u_rptr As IntPtr, ByVal ux_rptr As IntPtr, ByVal p_rptr As IntPtr, ByVal q_rptr As IntPtr, ByVal r_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' The smallest initialisation shape: two counts, two addresses and COMM.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_coll_uinit_DELEGATE(ByVal npde As Integer, ByVal npts As Integer, ByVal x_rptr As IntPtr, ByVal u_rptr As IntPtr, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Same parameter list as the line-25 delegate.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_fd_bndary_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal u_rptr As IntPtr, ByVal ux_rptr As IntPtr, ByVal ibnd As Integer, ByVal beta_rptr As IntPtr, ByVal gamma_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Same parameter list as the line-26 delegate.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_fd_ode_bndary_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal u_rptr As IntPtr, ByVal ux_rptr As IntPtr, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal ibnd As Integer, ByVal beta_rptr As IntPtr, ByVal gamma_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Same parameter list as the line-27 delegate.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_fd_ode_odedef_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal nxi As Integer, ByVal xi_rptr As IntPtr, ByVal ucp_rptr As IntPtr, ByVal ucpx_rptr As IntPtr, ByVal rcp_rptr As IntPtr, ByVal ucpt_rptr As IntPtr, ByVal ucptx_rptr As IntPtr, ByVal f_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Single Double x rather than x_rptr and nptl, unlike the line-28 shape, so one call handles
    ''' one position.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_fd_ode_pdedef_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal x As Double, ByVal u_rptr As IntPtr, ByVal ux_rptr As IntPtr, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal p_rptr As IntPtr, ByVal q_rptr As IntPtr, ByVal r_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Matches the line-33 shape exactly.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_fd_ode_remesh_bndary_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal u_rptr As IntPtr, ByVal ux_rptr As IntPtr, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal ibnd As Integer, ByVal beta_rptr As IntPtr, ByVal gamma_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Differs from the line-19 monitor shape by an extra r_rptr placed before fmon_rptr. Binding a
    ''' line-19 method here would not compile.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_fd_ode_remesh_monitf_DELEGATE(ByVal t As Double, ByVal npts As Integer, ByVal npde As Integer, ByVal x_rptr As IntPtr, ByVal u_rptr As IntPtr, ByVal r_rptr As IntPtr, ByVal fmon_rptr As IntPtr, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Same parameter list as the line-34 delegate.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_fd_ode_remesh_odedef_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal nxi As Integer, ByVal xi_rptr As IntPtr, ByVal ucp_rptr As IntPtr, ByVal ucpx_rptr As IntPtr, ByVal rcp_rptr As IntPtr, ByVal ucpt_rptr As IntPtr, ByVal ucptx_rptr As IntPtr, ByVal f_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Same parameter list as the line-35 delegate.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_fd_ode_remesh_pdedef_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal x As Double, ByVal u_rptr As IntPtr, ByVal ux_rptr As IntPtr, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal p_rptr As IntPtr, ByVal q_rptr As IntPtr, ByVal r_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Same parameter list as the line-23 initialisation delegate.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_fd_ode_remesh_uvinit_DELEGATE(ByVal npde As Integer, ByVal npts As Integer, ByVal nxi As Integer, ByVal x_rptr As IntPtr, ByVal xi_rptr As IntPtr, ByVal u_rptr As IntPtr, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Same parameter list as the line-24 delegate with q_rptr and r_rptr in place of c, d and s.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_fd_pdedef_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal x As Double, ByVal u_rptr As IntPtr, ByVal ux_rptr As IntPtr, ByVal p_rptr As IntPtr, ByVal q_rptr As IntPtr, ByVal r_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' ibnd and nobc arrive before the pointers, and the output goes through res_rptr. ut_rptr sits
    ''' between u_rptr and res_rptr.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_keller_bndary_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal ibnd As Integer, ByVal nobc As Integer, ByVal u_rptr As IntPtr, ByVal ut_rptr As IntPtr, ByVal res_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Inserts ncode, v_rptr and vdot_rptr between ut_rptr and res_rptr.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_keller_ode_bndary_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal ibnd As Integer, ByVal nobc As Integer, ByVal u_rptr As IntPtr, ByVal ut_rptr As IntPtr, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal res_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Same parameter list as the line-16 delegate.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_keller_ode_odedef_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal nxi As Integer, ByVal xi_rptr As IntPtr, ByVal ucp_rptr As IntPtr, ByVal ucpx_rptr As IntPtr, ByVal ucpt_rptr As IntPtr, ByVal r_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' ut_rptr precedes ux_rptr here, so adapting code from the fd or coll shapes, which have only
    ''' ux_rptr, must account for the extra pointer.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_keller_ode_pdedef_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal x As Double, ByVal u_rptr As IntPtr, ByVal ut_rptr As IntPtr, ByVal ux_rptr As IntPtr, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal res_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Same layout as the line-43 delegate; only the parameter name udot_rptr differs, which does
    ''' not affect binding.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_keller_ode_remesh_bndary_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal ibnd As Integer, ByVal nobc As Integer, ByVal u_rptr As IntPtr, ByVal udot_rptr As IntPtr, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal res_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    Public Delegate Sub nag_pde_parab_1d_keller_ode_remesh_monitf_DELEGATE(ByVal t As Double, ByVal npts As Integer, ByVal npde As Integer, ByVal x_rptr As IntPtr, ByVal u_rptr As IntPtr, ByVal fmon_rptr As IntPtr, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Same parameter list as the line-44 delegate.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_keller_ode_remesh_odedef_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal nxi As Integer, ByVal xi_rptr As IntPtr, ByVal ucp_rptr As IntPtr, ByVal ucpx_rptr As IntPtr, ByVal ucpt_rptr As IntPtr, ByVal r_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Same layout as the line-45 delegate, with udot_rptr in ut_rptr's position.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_keller_ode_remesh_pdedef_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal x As Double, ByVal u_rptr As IntPtr, ByVal udot_rptr As IntPtr, ByVal ux_rptr As IntPtr, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByVal vdot_rptr As IntPtr, ByVal res_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Same parameter list as the line-40 initialisation delegate.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_keller_ode_remesh_uvinit_DELEGATE(ByVal npde As Integer, ByVal npts As Integer, ByVal nxi As Integer, ByVal x_rptr As IntPtr, ByVal xi_rptr As IntPtr, ByVal u_rptr As IntPtr, ByVal ncode As Integer, ByVal v_rptr As IntPtr, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' The keller PDE shape without ODE coupling, ending at res_rptr.
    ''' </summary>
    Public Delegate Sub nag_pde_parab_1d_keller_pdedef_DELEGATE(ByVal npde As Integer, ByVal t As Double, ByVal x As Double, ByVal u_rptr As IntPtr, ByVal ut_rptr As IntPtr, ByVal ux_rptr As IntPtr, ByVal res_rptr As IntPtr, ByRef ires As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Vectorised form: nx abscissae in and nx values out through fv_rptr, with ByRef iflag before
    ''' COMM. If these are Double values, nx = 5 means 40 bytes each way.
    ''' </summary>
    Public Delegate Sub nag_quad_1d_fin_gonnet_vec_f_DELEGATE(ByVal x_rptr As IntPtr, ByVal nx As Integer, ByVal fv_rptr As IntPtr, ByRef iflag As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' A Function: the value is returned directly instead of through a ByRef argument or a pointer.
    ''' </summary>
    Public Delegate Function nag_quad_1d_fin_smooth_f_DELEGATE(ByVal x As Double, ByRef COMM As Nag_Comm) As Double
    ''' <summary>
    ''' Same layout as the line-52 delegate.
    ''' </summary>
    Public Delegate Sub nag_quad_1d_gauss_vec_f_DELEGATE(ByVal x_rptr As IntPtr, ByVal nx As Integer, ByVal fv_rptr As IntPtr, ByRef iflag As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Scalar Function of two Doubles. Context still arrives ByRef through COMM.
    ''' </summary>
    Public Delegate Function nag_quad_2d_fin_f_DELEGATE(ByVal x As Double, ByVal y As Double, ByRef COMM As Nag_Comm) As Double
    ''' <summary>
    ''' Same shape as the next delegate, but a distinct type, so one instance cannot fill both
    ''' roles.
    ''' </summary>
    Public Delegate Function nag_quad_2d_fin_phi1_DELEGATE(ByVal y As Double, ByRef COMM As Nag_Comm) As Double
    Public Delegate Function nag_quad_2d_fin_phi2_DELEGATE(ByVal y As Double, ByRef COMM As Nag_Comm) As Double
    ''' <summary>
    ''' ndim gives the length context for x_rptr, and the result is the Function return value.
    ''' </summary>
    Public Delegate Function nag_quad_md_gauss_fun_DELEGATE(ByVal ndim As Integer, ByVal x_rptr As IntPtr, ByRef COMM As Nag_Comm) As Double
    ''' <summary>
    ''' Writes into fv_rptr, with m as the only other count. The return is a Sub, so nothing comes
    ''' back except through memory and COMM.
    ''' </summary>
    Public Delegate Sub nag_quad_md_numth_vec_vecfun_DELEGATE(ByVal ndim As Integer, ByVal x_rptr As IntPtr, ByVal fv_rptr As IntPtr, ByVal m As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Bounds are written through c_rptr and d_rptr for dimension index j. The pointers are bare
    ''' addresses sized only by the counts passed alongside.
    ''' </summary>
    Public Delegate Sub nag_quad_md_numth_vec_vecreg_DELEGATE(ByVal ndim As Integer, ByVal x_rptr As IntPtr, ByVal j As Integer, ByVal c_rptr As IntPtr, ByVal d_rptr As IntPtr, ByVal m As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Mixes pointers with ByVal scalars xtr and nntr. iflag is ByRef so the callee can change it,
    ''' and comes before COMM.
    ''' </summary>
    Public Delegate Sub nag_quad_md_sgq_multi_vec_f_DELEGATE(ByVal ni As Integer, ByVal ndim As Integer, ByVal nx As Integer, ByVal xtr As Double, ByVal nntr As Integer, ByVal icolzp_iptr As IntPtr, ByVal irowix_iptr As IntPtr, ByVal xs_rptr As IntPtr, ByVal qs_iptr As IntPtr, ByVal fm_rptr As IntPtr, ByRef iflag As Integer, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Same shape as the line-58 and line-63 delegates.
    ''' </summary>
    Public Delegate Function nag_quad_md_simplex_functn_DELEGATE(ByVal ndim As Integer, ByVal x_rptr As IntPtr, ByRef COMM As Nag_Comm) As Double
    Public Delegate Function nag_quad_md_sphere_f_DELEGATE(ByVal ndim As Integer, ByVal x_rptr As IntPtr, ByRef COMM As Nag_Comm) As Double
    Public Delegate Sub nag_quad_md_sphere_region_DELEGATE(ByVal ndim As Integer, ByVal x_rptr As IntPtr, ByVal j As Integer, ByRef c As Double, ByRef d As Double, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' a and b arrive as addresses, not values, so a comparer must read the elements through them.
    ''' There is no COMM here, so any context must come from elsewhere.
    ''' </summary>
    Public Delegate Function nag_quicksort_compare_DELEGATE(ByVal a As IntPtr, ByVal b As IntPtr) As Integer
    ''' <summary>
    ''' gamma is ByRef: a single Double result per x.
    ''' </summary>
    Public Delegate Sub nag_rand_field_1d_user_setup_cov1_DELEGATE(ByVal x As Double, ByRef gamma As Double, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Two-coordinate form of the previous delegate, again with one ByRef gamma out.
    ''' </summary>
    Public Delegate Sub nag_rand_field_2d_user_setup_cov2_DELEGATE(ByVal x As Double, ByVal y As Double, ByRef gamma As Double, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Same shape as the line-65 comparer but a separate type.
    ''' </summary>
    Public Delegate Function nag_rank_sort_compare_DELEGATE(ByVal a As IntPtr, ByVal b As IntPtr) As Integer
    ''' <summary>
    ''' ByRef iflag comes first, so the callee sees the incoming value and may overwrite it. ax_rptr
    ''' is the destination for the output.
    ''' </summary>
    Public Delegate Sub nag_real_partial_svd_av_DELEGATE(ByRef iflag As Integer, ByVal m As Integer, ByVal n As Integer, ByVal x_rptr As IntPtr, ByVal ax_rptr As IntPtr, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Two ByRef outputs, u and w, for one ByVal t.
    ''' </summary>
    Public Delegate Sub nag_robust_m_corr_user_fn_no_derr_ucv_DELEGATE(ByVal t As Double, ByRef u As Double, ByRef w As Double, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' Adds ud and wd to the previous shape. All four outputs are ByRef Doubles, in the order u,
    ''' ud, w, wd.
    ''' </summary>
    Public Delegate Sub nag_robust_m_corr_user_fn_ucv_DELEGATE(ByVal t As Double, ByRef u As Double, ByRef ud As Double, ByRef w As Double, ByRef wd As Double, ByRef COMM As Nag_Comm)
    ''' <summary>
    ''' This and the following scalar Functions share one shape, Double in and Double out with COMM,
    ''' yet each is its own type.
    ''' </summary>
    Public Delegate Function nag_robust_m_estim_1var_usr_chi_DELEGATE(ByVal t As Double, ByRef COMM As Nag_Comm) As Double
    Public Delegate Function nag_robust_m_estim_1var_usr_psi_DELEGATE(ByVal t As Double, ByRef COMM As Nag_Comm) As Double
    Public Delegate Function nag_robust_m_regsn_param_var_psi_DELEGATE(ByVal t As Double, ByRef COMM As Nag_Comm) As Double
    Public Delegate Function nag_robust_m_regsn_param_var_psp_DELEGATE(ByVal t As Double, ByRef COMM As Nag_Comm) As Double
    Public Delegate Function nag_robust_m_regsn_user_fn_chi_DELEGATE(ByVal t As Double, ByRef COMM As Nag_Comm) As Double
    Public Delegate Function nag_robust_m_regsn_user_fn_psi_DELEGATE(ByVal t As Double, ByRef COMM As Nag_Comm) As Double
    Public Delegate Function nag_robust_m_regsn_wts_ucv_DELEGATE(ByVal t As Double, ByRef COMM As Nag_Comm) As Double
    ''' <summary>
    ''' Address-based comparer shape again; its Integer result is whatever the callee returns.
    ''' </summary>
    Public Delegate Function nag_search_vector_compare_DELEGATE(ByVal a As IntPtr, ByVal b As IntPtr) As Integer
    Public Delegate Function nag_stable_sort_compare_DELEGATE(ByVal a As IntPtr, ByVal b As IntPtr) As Integer
    ''' <summary>
    ''' Mixes ByVal inputs with ByRef v and info. info comes after COMM, the reverse of the
    ''' iflag-before-COMM order used elsewhere.
    ''' </summary>
    Public Delegate Sub nag_tsa_cp_binary_user_chgpfn_DELEGATE(ByVal side As Nag_TS_SegSide, ByVal u As Integer, ByVal w As Integer, ByVal minss As Integer, ByRef v As Integer, ByVal cost_rptr As IntPtr, ByRef COMM As Nag_Comm, ByRef info As Integer)
    Public Delegate Sub nag_tsa_cp_pelt_user_costfn_DELEGATE(ByVal ts As Integer, ByVal nr As Integer, ByVal r_iptr As IntPtr, ByVal c_rptr As IntPtr, ByRef COMM As Nag_Comm, ByRef info As Integer)
    ''' <summary>
    ''' This and the next two delegates are parameter-for-parameter identical but remain three
    ''' separate types.
    ''' </summary>
    Public Delegate Function nag_zero_cont_func_brent_binsrch_f_DELEGATE(ByVal x As Double, ByRef COMM As Nag_Comm) As Double
    Public Delegate Function nag_zero_cont_func_brent_f_DELEGATE(ByVal x As Double, ByRef COMM As Nag_Comm) As Double
    Public Delegate Function nag_zero_cont_func_cntin_f_DELEGATE(ByVal x As Double, ByRef COMM As Nag_Comm) As Double
    ''' <summary>
    ''' Here COMM precedes iflag, unlike the quadrature shapes. A bound method must follow this
    ''' order exactly.
    ''' </summary>
    Public Delegate Sub nag_zero_nonlin_eqns_deriv_easy_fcn_DELEGATE(ByVal n As Integer, ByVal x_rptr As IntPtr, ByVal fvec_rptr As IntPtr, ByVal fjac_rptr As IntPtr, ByRef COMM As Nag_Comm, ByRef iflag As Integer)
    ''' <summary>
    ''' Same parameter list as the line-86 delegate.
    ''' </summary>
    Public Delegate Sub nag_zero_nonlin_eqns_deriv_expert_fcn_DELEGATE(ByVal n As Integer, ByVal x_rptr As IntPtr, ByVal fvec_rptr As IntPtr, ByVal fjac_rptr As IntPtr, ByRef COMM As Nag_Comm, ByRef iflag As Integer)
    ''' <summary>
    ''' Drops fjac_rptr from the line-86 shape, leaving only fvec_rptr as output memory.
    ''' </summary>
    Public Delegate Sub nag_zero_nonlin_eqns_easy_fcn_DELEGATE(ByVal n As Integer, ByVal x_rptr As IntPtr, ByVal fvec_rptr As IntPtr, ByRef COMM As Nag_Comm, ByRef iflag As Integer)
    Public Delegate Sub nag_zero_nonlin_eqns_expert_fcn_DELEGATE(ByVal n As Integer, ByVal x_rptr As IntPtr, ByVal fvec_rptr As IntPtr, ByRef COMM As Nag_Comm, ByRef iflag As Integer)
    ''' <summary>
    ''' lindf and indf_iptr precede x_rptr. A callee reads which entries to compute from indf_iptr
    ''' before writing fvec_rptr.
    ''' </summary>
    Public Delegate Sub nag_zero_sparse_nonlin_eqns_easy_fcn_DELEGATE(ByVal n As Integer, ByVal lindf As Integer, ByVal indf_iptr As IntPtr, ByVal x_rptr As IntPtr, ByVal fvec_rptr As IntPtr, ByRef COMM As Nag_Comm, ByRef iflag As Integer)
    ''' <summary>
    ''' Takes a Complex by value and returns an Integer flag rather than a Boolean. There is no
    ''' COMM, so the decision rests on w alone.
    ''' </summary>
    Public Delegate Function nag_zgees_sel_DELEGATE(ByVal w As Complex) As Integer
    Public Delegate Function nag_zgeesx_sel_DELEGATE(ByVal w As Complex) As Integer
    ''' <summary>
    ''' Two-argument variant of the selector above. Like the other Complex selectors, it returns an
    ''' Integer and takes no COMM.
    ''' </summary>
    Public Delegate Function nag_zgges_selctg_DELEGATE(ByVal a As Complex, ByVal b As Complex) As Integer
    Public Delegate Function nag_zggesx_selctg_DELEGATE(ByVal a As Complex, ByVal b As Complex) As Integer

End Module
