' Declares value types and enumerations laid out for exchange with unmanaged code. The structures
' have no methods: the interop marshaller copies their fields in declaration order. Each
' ByValArray field becomes a fixed run of elements embedded in place, and each IntPtr field
' travels as a bare address. The enumerations cross the boundary as their integer values, so each
' member's number, explicit or counted on from the member before, is what the other side receives.
Imports System.Runtime.InteropServices
Partial Module nag_declarations

    ''' <summary>
    ''' Sequential layout makes the field order the memory layout, so adding, removing or reordering
    ''' any field shifts the offset of every field after it. Int32, Double, IntPtr and enum-typed
    ''' fields are interleaved throughout, so padding appears wherever a 4-byte field is followed by
    ''' an 8-byte one under the default packing.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)> _
    Public Structure Nag_Sparse_Comm
        ''' <summary>
        ''' ByValArray with SizeConst 20 embeds 20 Int32 values directly in the structure instead of
        ''' a pointer. The array held here must have 20 elements when the structure is marshalled,
        ''' because the slot is a fixed run, not a reference.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public idatax As Int32()
        ''' <summary>
        ''' Same fixed-run rule as idatax, but with 20 Double values, so this slot alone takes 160
        ''' bytes of the layout.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public rdatax As Double()

        ''' <summary>
        ''' Like idatax, this is an inline run of 20 values. A Nothing or mis-sized array here
        ''' cannot fill the fixed slot that the fields after it depend on.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public idata As Int32()          '/* integers for internal (re)starts */
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
         Public rdata As Double()         '/* reals for internal (re)starts */
        ''' <summary>
        ''' An IntPtr is copied as a raw address, so the memory behind work and iwork is not
        ''' marshalled with the structure. Its size is 4 or 8 bytes depending on process bitness,
        ''' which moves the offset of every later field.
        ''' </summary>
        Public work As IntPtr
        Public iwork As IntPtr

        Public lwork As Int32 '/* Nominal allocated size for Nag_Comm.work */
        Public liwork As Int32 '/* Nominal allocated size for Nag_Comm.iwork */
        ''' <summary>
        ''' From here on, fields are grouped by a shared prefix. Within a group, Int32, Double and
        ''' enum-typed members alternate, so moving a field even inside its own group changes the
        ''' offsets seen by the other side.
        ''' </summary>
        Public f11gac_lwreq As Int32
        Public f11bby_iter As Int32
        Public f11bby_jump As Int32
        Public f11bby_j As Int32
        Public f11bby_kase As Int32
        Public f11gbz_ib As Int32
        Public f11gbz_id As Int32
        Public f11gbz_ie2 As Int32
        Public f11gbz_infoch As Int32
        Public f11gbz_ip As Int32
        Public f11gbz_ir As Int32
        Public f11gbz_iterm As Int32
        Public f11gbz_itn As Int32
        Public f11gbz_its As Int32
        Public f11gbz_iw As Int32
        Public f11gbz_iwgt As Int32
        Public f11gbz_ix As Int32
        Public f11gbz_maxitn As Int32
        Public f11gbz_maxits As Int32
        Public f11gbz_monit As Int32
        Public f11gbz_n As Int32
        Public f11gbz_norm As Int32
        Public f11gbz_sigcmp As Int32
        Public f11gbz_sigcmx As Int32
        Public f11gbz_stage As Int32
        ''' <summary>
        ''' The first Double after the run of Int32 fields above; whether padding precedes it
        ''' depends on how many 4-byte fields came before.
        ''' </summary>
        Public f11gbz_anorm As Double
        Public f11gbz_bnorm As Double
        Public f11gbz_sigerr As Double
        Public f11gbz_sigerc As Double
        Public f11gbz_sigmax As Double
        Public f11gbz_sigmac As Double
        Public f11gbz_stplhs As Double
        Public f11gbz_stprhs As Double
        Public f11gbz_talpha As Double
        Public f11gbz_tbeta As Double
        Public f11gbz_tol As Double
        Public f11gbz_xnorm As Double
        ''' <summary>
        ''' The size of this field comes from the underlying type of Nag_Boolean, and that size
        ''' decides where f11gbz_next and the fields after it fall.
        ''' </summary>
        Public f11gbz_floop As Nag_Boolean
        Public f11gbz_next As Nag_Boolean
        ''' <summary>
        ''' A field typed as an enum marshals as that enum's underlying integer, so only the numeric
        ''' value reaches the other side.
        ''' </summary>
        Public f11gbz_precon As Nag_SparseSym_PrecType
        Public f11gby_alpha As Double
        Public f11gby_anorm As Double
        Public f11gby_beta1 As Double
        Public f11gby_beta2 As Double
        Public f11gby_betain As Double
        Public f11gby_bnorm As Double
        Public f11gby_bnorm2 As Double
        Public f11gby_gammab As Double
        Public f11gby_pi As Double
        Public f11gby_rho1 As Double
        Public f11gby_rho2 As Double
        Public f11gby_rnorm2 As Double
        Public f11gby_sigerr As Double
        Public f11gby_sigerc As Double
        Public f11gby_sigmax As Double
        Public f11gby_sigmac As Double
        Public f11gby_stplhs As Double
        Public f11gby_stprhs As Double
        Public f11gby_tol As Double
        Public f11gby_xnorm As Double
        Public f11gby_xnorm0 As Double
        Public f11gby_zeta As Double
        Public f11gby_zetab As Double
        Public f11gby_ib As Int32
        Public f11gby_id As Int32
        Public f11gby_ie2 As Int32
        Public f11gby_infoch As Int32
        Public f11gby_iterm As Int32
        Public f11gby_itn As Int32
        Public f11gby_its As Int32
        Public f11gby_iv1 As Int32
        Public f11gby_iv2 As Int32
        Public f11gby_iw1 As Int32
        Public f11gby_iw2 As Int32
        Public f11gby_iwgt As Int32
        Public f11gby_ix As Int32
        Public f11gby_maxitn As Int32
        Public f11gby_maxits As Int32
        Public f11gby_monit As Int32
        Public f11gby_n As Int32
        Public f11gby_norm As Int32
        Public f11gby_resid As Int32
        Public f11gby_sigcmp As Int32
        Public f11gby_sigcmx As Int32
        Public f11gby_stage As Int32
        Public f11gby_floop As Nag_Boolean
        Public f11gby_next As Nag_Boolean
        Public f11gby_usexc As Nag_Boolean
        Public f11gby_precon As Nag_SparseSym_PrecType
        Public f11gbx_fpass As Nag_Boolean
        Public f11gbv_rho As Double
        Public f11gbv_xi As Double
        Public f11gbs_dov1 As Nag_Boolean
        Public f11gbr_deltab As Double
        Public f11gbr_epslon As Double
        ''' <summary>
        ''' A second pair of 20-element inline arrays, embedded mid-structure. Their full 80 and 160
        ''' bytes sit between f11gbr_epslon and f11gbw_eps, so both arrays must be allocated at full
        ''' length before marshalling.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
                Public f11baz_idatax As Int32()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
                Public f11baz_rdatax As Double()
        Public f11gbw_eps As Double
        Public f11gbw_epslon As Double
        Public f11gbw_mu1 As Double
        Public f11gbw_mu1l As Double
        Public f11gbw_mun As Double
        Public f11gbw_munh As Double
        Public f11gbw_sigmx0 As Double
        Public f11gbw_sigmx1 As Double
        Public f11gbw_sigtol As Double
        Public f11gbw_ta2 As Double
        Public f11gbw_tb2 As Double
        Public f11gbw_tnorm As Double
        Public f11gbw_maxits As Int32
        Public f11gbw_sigcmp As Nag_Boolean
        Public f11gbc_ifaill As Int32
        Public f11gbc_ifailm As Int32
        Public f11gbc_info As Int32
        Public f11gbc_irevcx As Int32
        Public f11gbc_kill As Int32
        ''' <summary>
        ''' The array sits between Int32 fields and is followed by f11gbc_rdata after two more
        ''' scalars. Both must hold 20 elements for the fields around them to land where expected.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
                Public f11gbc_idata As Int32()
        Public f11gbc_lworkl As Int32
        Public f11gbc_done As Nag_Boolean
        Public f11gbc_first As Nag_Boolean
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
                Public f11gbc_rdata As Double()
        Public f11gbq_factol As Double
        Public f11gbq_stprhx As Double
        Public f11gbq_tolc As Double
        Public f11gbq_toleps As Double
        Public f11gbq_tolf As Double
        Public f11gbq_toll As Double
        Public f11gbq_xcbnrm As Double
        Public f11gbq_xlbnrm As Double
        Public f11gbq_xnorm As Double
        Public f11gbq_loop As Int32
        Public f11gbq_fterm As Nag_Boolean
        Public f11gbu_epslon As Double
        Public f11gbu_stprhx As Double
        Public f11gbu_toleps As Double
        Public f11gbu_tolf As Double
        Public f11gbu_xnorm0 As Double
        Public f11gbu_loop As Int32
        Public f11gbu_nrestl As Int32
        Public f11gbu_nrestc As Int32
        Public f11gbu_fterm As Nag_Boolean
        ''' <summary>
        ''' Integer and floating fields are mixed in this group, with Nag_Boolean fields at its end,
        ''' so any insertion here ripples through every later prefix group.
        ''' </summary>
        Public f11bbz_iwgt As Int32
        Public f11bbz_norm As Int32
        Public f11bbz_iterm As Int32
        Public f11bbz_monit As Int32
        Public f11bbz_m As Int32
        Public f11bbz_n As Int32
        Public f11bbz_stage As Int32
        Public f11bbz_ib As Int32
        Public f11bbz_ic As Int32
        Public f11bbz_ih As Int32
        Public f11bbz_iq As Int32
        Public f11bbz_ir As Int32
        Public f11bbz_is As Int32
        Public f11bbz_it As Int32
        Public f11bbz_ix As Int32
        Public f11bbz_infoch As Int32
        Public f11bbz_imonit As Int32
        Public f11bbz_maxitn As Int32
        Public f11bbz_itn As Int32
        Public f11bbz_anorm As Double
        Public f11bbz_bnorm As Double
        Public f11bbz_rnrm20 As Double
        Public f11bbz_xnorm As Double
        Public f11bbz_rnorm2 As Double
        Public f11bbz_xnorm2 As Double
        Public f11bbz_sigmax As Double
        Public f11bbz_stplhs As Double
        Public f11bbz_stprhs As Double
        Public f11bbz_tol As Double
        Public f11bbz_anrcmp As Nag_Boolean
        Public f11bbz_precon As Nag_Boolean
        Public f11bbz_next As Nag_Boolean
        Public f11bbz_fcall As Nag_Boolean
        Public f11bbu_first As Nag_Boolean
        Public f11bbu_usedot As Nag_Boolean
        Public f11bbv_tolf As Double
        Public f11bbr_alpha As Double
        Public f11bbr_rho As Double
        Public f11bbr_do1 As Nag_Boolean
        Public f11bbw_stpr As Double
        Public f11bbw_m1 As Int32
        Public f11bbw_tnorm As Double
        Public f11bbw_im As Int32
        Public f11bbw_sigcmp As Nag_Boolean
        Public f11bbw_im1 As Int32
        Public f11bbw_tinorm As Double
        Public f11bbw_restrt As Nag_Boolean
        Public f11bbw_tol1 As Double
        Public f11bbt_iwgt As Int32
        Public f11bbt_norm As Int32
        Public f11bbt_next As Nag_Boolean
        Public f11bbt_n As Int32
        Public f11bbt_fcall As Nag_Boolean
        Public f11bbt_irbar As Int32
        Public f11bbt_stage As Int32
        Public f11bbt_anorm As Double
        Public f11bbt_bnorm As Double
        Public f11bbt_iterm As Int32
        Public f11bbt_monit As Int32
        Public f11bbt_xnorm As Double
        Public f11bbt_ib As Int32
        Public f11bbt_ip As Int32
        Public f11bbt_ir As Int32
        Public f11bbt_it As Int32
        Public f11bbt_ix As Int32
        Public f11bbt_iy As Int32
        Public f11bbt_infoch As Int32
        Public f11bbt_anrcmp As Nag_Boolean
        Public f11bbt_precon As Nag_Boolean
        Public f11bbt_sigmax As Double
        Public f11bbt_maxitn As Int32
        Public f11bbt_stplhs As Double
        Public f11bbt_stprhs As Double
        Public f11bbt_restrt As Nag_Boolean
        Public f11bbt_itn As Int32
        Public f11bbt_tol As Double
        Public f11bbq_tolf As Double
        Public f11bbq_loop As Int32
        Public f11bbq_pass1 As Nag_Boolean
        Public f11bbq_frest As Nag_Boolean
        Public f11bbq_xnmax As Double
        Public f11bbq_toleps As Double
        Public f11bbq_stplhx As Double
        Public f11bbq_stprhx As Double
        Public f11bbq_zz1 As Double
        Public f11bbq_zz2 As Double
        ''' <summary>
        ''' A run of seven Nag_Boolean fields comes before the Int32 block, so their combined size
        ''' sets the alignment of f11bbp_imonit.
        ''' </summary>
        Public f11bbp_doxn As Nag_Boolean
        Public f11bbp_next As Nag_Boolean
        Public f11bbp_fcall As Nag_Boolean
        Public f11bbp_anrcmp As Nag_Boolean
        Public f11bbp_finish As Nag_Boolean
        Public f11bbp_precon As Nag_Boolean
        Public f11bbp_restrt As Nag_Boolean
        Public f11bbp_imonit As Int32
        Public f11bbp_maxitn As Int32
        Public f11bbp_igam As Int32
        Public f11bbp_itau As Int32
        Public f11bbp_iwgt As Int32
        Public f11bbp_norm As Int32
        Public f11bbp_m As Int32
        Public f11bbp_n As Int32
        Public f11bbp_igamp As Int32
        Public f11bbp_irbar As Int32
        Public f11bbp_stage As Int32
        Public f11bbp_xnorm As Double
        Public f11bbp_anorm As Double
        Public f11bbp_bnorm As Double
        Public f11bbp_iterm As Int32
        Public f11bbp_monit As Int32
        Public f11bbp_ib As Int32
        Public f11bbp_iq As Int32
        Public f11bbp_ir As Int32
        Public f11bbp_ix As Int32
        Public f11bbp_infoch As Int32
        Public f11bbp_idx As Int32
        Public f11bbp_itn As Int32
        Public f11bbp_ipx As Int32
        Public f11bbp_sigmax As Double
        Public f11bbp_stplhs As Double
        Public f11bbp_stprhs As Double
        Public f11bbp_tol As Double
        Public f11bbn_rhox As Double
        Public f11bbn_alpha As Double
        Public f11bbn_tol1 As Double
        Public f11bbn_tol2 As Double
        Public f11bbn_rn1 As Double
        Public f11bbn_i1 As Int32
        Public f11bbn_j1 As Int32
        Public f11bbn_n1 As Int32
        Public f11bbn_im As Int32
        Public f11bbn_jn1 As Int32
        Public f11bbn_imn As Int32
        Public f11bbn_doq As Nag_Boolean
        Public f11bbm_tolf As Double
        Public f11bbm_jitn As Int32
        Public f11bbm_kitn As Int32
        Public f11bbm_loop As Int32
        Public f11bbm_pass1 As Nag_Boolean
        Public f11bbm_frest As Nag_Boolean
        Public f11bbm_irest As Int32
        Public f11bbm_xnmax As Double
        Public f11bbm_toleps As Double
        Public f11bbm_stplhx As Double
        Public f11bbm_stprhx As Double
        Public f11bbm_zz1 As Double
        Public f11bbm_zz2 As Double
        Public f11bbf_irevcx As Int32
        Public f11bbf_done As Nag_Boolean
        Public f11bbf_first As Nag_Boolean
        Public f11bbf_info As Int32
        Public f11bbf_kill As Int32
        ''' <summary>
        ''' The last pair of inline arrays. Like the earlier pairs, each is a fixed run of 20
        ''' elements that has to be present and full length.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
                Public f11bbf_idata As Int32()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
                Public f11bbf_rdata As Double()
        Public f11bbf_ifaill As Int32
        Public f11bbf_ifailm As Int32
        ''' <summary>
        ''' The final field; the structure's total size is rounded up to its strictest alignment, so
        ''' trailing padding may follow this Int32.
        ''' </summary>
        Public f11bbf_lworkl As Int32
    End Structure

    ''' <summary>
    ''' One Int32, then two pointers, then two Int32 fields. In a 64-bit process, four padding bytes
    ''' follow n so that lamda starts on an 8-byte boundary.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)> _
    Public Structure Nag_Spline
        Public n As Int32
        Public lamda As IntPtr
        Public c As IntPtr
        Public init1 As Int32
        Public init2 As Int32
    End Structure

    ''' <summary>
    ''' Only the first member has an explicit value, so the members run Sorted=1, Sorted_Indexed=2,
    ''' Sorted_Indexed_Perm=3, Unsorted=4, Unsorted_Indexed=5. The continued comment line inside the
    ''' list takes no value.
    ''' </summary>
    Public Enum Nag_SplineVectorSort
        Nag_SplineVectorSort_Sorted = 1     '/* vector is sorted */
        Nag_SplineVectorSort_Sorted_Indexed     '/* vector is sorted, index vector returned refers to  original unsorted order */
        Nag_SplineVectorSort_Sorted_Indexed_Perm        '/* vector is sorted, permutation vector returned
        '* describes the permutation of the original unsorted vector */
        Nag_SplineVectorSort_Unsorted       '/* as input, the vector was unsorted */
        Nag_SplineVectorSort_Unsorted_Indexed   '/* as input, the vector was unsorted, index vector returned refers to the original unsorted order */
    End Enum

    ''' <summary>
    ''' The values count up from 1106: Nag_Cold=1107, Nag_Warm=1108, through Nag_Continue=1112.
    ''' Nag_BasisFile is pinned at 50001, so inserting a member before Nag_Continue renumbers the
    ''' members after it but never Nag_BasisFile.
    ''' </summary>
    Public Enum Nag_Start
        Nag_StartNotSet = 1106
        Nag_Cold
        Nag_Warm
        Nag_Hot
        Nag_NewStart
        Nag_ReStart
        Nag_Continue
        Nag_BasisFile = 50001
    End Enum

    ''' <summary>
    ''' Nag_AboutZero follows at 1363.
    ''' </summary>
    Public Enum Nag_SumSquare
        Nag_AboutMean = 1362
        Nag_AboutZero
    End Enum

    ''' <summary>
    ''' The six members run from 2990 (Nag_NormalMean) to 2995 (Nag_PoissonLambda). Inserting a
    ''' member changes every value after it.
    ''' </summary>
    Public Enum Nag_TS_ChangeType
        Nag_NormalMean = 2990
        Nag_NormalStd
        Nag_NormalMeanStd
        Nag_GammaScale
        Nag_ExponentialLambda
        Nag_PoissonLambda
    End Enum

    ''' <summary>
    ''' Nag_Linear is 2851 and Nag_NextPoint is 2852.
    ''' </summary>
    Public Enum Nag_TS_Interpolation
        Nag_PreviousPoint = 2850
        Nag_Linear
        Nag_NextPoint
    End Enum

    ''' <summary>
    ''' The values run 3000 to 3003 in the order listed, so Nag_RightSubSeg is 3003.
    ''' </summary>
    Public Enum Nag_TS_SegSide
        Nag_FirstSegCall = 3000
        Nag_SecondSegCall
        Nag_LeftSubSeg
        Nag_RightSubSeg
    End Enum

    ''' <summary>
    ''' The values run 2860 to 2864, ending with Nag_AbsDiffScaled at 2864.
    ''' </summary>
    Public Enum Nag_TS_Transform
        Nag_Identity = 2860
        Nag_AbsVal
        Nag_AbsDiff
        Nag_AbsValScaled
        Nag_AbsDiffScaled
    End Enum

    ''' <summary>
    ''' The values run 3020 to 3022.
    ''' </summary>
    Public Enum Nag_TS_URProbMethod
        Nag_ViaLookUp = 3020
        Nag_ViaLookUpOriginal
        Nag_ViaSimulation
    End Enum

    ''' <summary>
    ''' This enum also starts at 3020, so Nag_UnitRoot has the same integer value as Nag_ViaLookUp,
    ''' and so on pairwise. Once either is converted to an integer, only the declared parameter type
    ''' tells them apart.
    ''' </summary>
    Public Enum Nag_TS_URTestType
        Nag_UnitRoot = 3020
        Nag_UnitRootWithDrift
        Nag_UnitRootWithDriftAndTrend
    End Enum

    ''' <summary>
    ''' Seven members run from 1515 (Nag_TableStatsNObs) to 1521 (Nag_TableStatsSmall). The two
    ''' enums that follow pick up at 1522 and 1524, so these three occupy 1515 to 1525 without gaps.
    ''' </summary>
    Public Enum Nag_TableStats
        Nag_TableStatsNObs = 1515
        Nag_TableStatsTotal
        Nag_TableStatsAv
        Nag_TableStatsMedian
        Nag_TableStatsVar
        Nag_TableStatsLarge
        Nag_TableStatsSmall
    End Enum

    ''' <summary>
    ''' Nag_TableUpdateI is 1523.
    ''' </summary>
    Public Enum Nag_TableUpdate
        Nag_TableUpdateU = 1522
        Nag_TableUpdateI
    End Enum

    ''' <summary>
    ''' Nag_TabulateVarCont is 1525.
    ''' </summary>
    Public Enum Nag_TabulateVar
        Nag_TabulateVarDiscr = 1524
        Nag_TabulateVarCont
    End Enum

    ''' <summary>
    ''' The values run 1329 to 1334, so Nag_Central is 1334. Inserting a member shifts every tail
    ''' option declared after it.
    ''' </summary>
    Public Enum Nag_TailProbability
        Nag_LowerTail = 1329
        Nag_UpperTail
        Nag_TwoTailSignif
        Nag_TwoTailConfid
        Nag_TwoTail
        Nag_Central
    End Enum

    ''' <summary>
    ''' The values run 500032 to 500034.
    ''' </summary>
    Public Enum Nag_TestStatistics
        Nag_DavidsAndMoodsTest = 500032
        Nag_DavidsTest
        Nag_MoodsTest
    End Enum

    ''' <summary>
    ''' The values run 1341 (Nag_AverageTies) to 1345 (Nag_IgnoreTies).
    ''' </summary>
    Public Enum Nag_Ties
        Nag_AverageTies = 1341
        Nag_LowestTies
        Nag_HighestTies
        Nag_RandomTies
        Nag_IgnoreTies
    End Enum

    ''' <summary>
    ''' The values run 1407 to 1412, ending with Nag_OrigNormCentroid.
    ''' </summary>
    Public Enum Nag_TransNorm
        Nag_NoTransNorm = 1407
        Nag_Orig
        Nag_OrigCentroid
        Nag_Norm
        Nag_OrigNorm
        Nag_OrigNormCentroid
    End Enum

    ''' <summary>
    ''' The values are 111, 112 and 113.
    ''' </summary>
    Public Enum Nag_TransType
        Nag_NoTrans = 111
        Nag_Trans
        Nag_ConjTrans
    End Enum

    ''' <summary>
    ''' An Int32 is followed by four pointer-and-Int32 pairs. In a 64-bit process, each Int32 is
    ''' padded by four bytes before the next IntPtr, so the layout differs by process bitness.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)> _
    Public Structure Nag_TransfOrder
        Public init3 As Int32
        Public b As IntPtr
        Public nag_b As Int32
        Public q As IntPtr
        Public nag_q As Int32
        Public p As IntPtr
        Public nag_p As Int32
        Public r As IntPtr
        Public nag_r As Int32
    End Structure

    ''' <summary>
    ''' Nag_BackwardTransform is 1071.
    ''' </summary>
    Public Enum Nag_TransformDirection
        Nag_ForwardTransform = 1070
        Nag_BackwardTransform
    End Enum

    ''' <summary>
    ''' Nag_Sine is 1080.
    ''' </summary>
    Public Enum Nag_TrigTransform
        Nag_Cosine = 1079
        Nag_Sine
    End Enum

    ''' <summary>
    ''' Nag_ObservDel is 1361.
    ''' </summary>
    Public Enum Nag_UpdateObserv
        Nag_ObservAdd = 1360
        Nag_ObservDel
    End Enum

    ''' <summary>
    ''' Nag_Lower is 122.
    ''' </summary>
    Public Enum Nag_UploType
        Nag_Upper = 121
        Nag_Lower
    End Enum

    ''' <summary>
    ''' A single IntPtr field, so the structure is exactly pointer-sized and marshals as one
    ''' address.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)> _
    Public Structure Nag_User
        Public p As IntPtr
    End Structure

    ''' <summary>
    ''' There is no StructLayout attribute, but a Visual Basic structure defaults to sequential
    ''' layout, so the field order shown is still the memory order.
    ''' </summary>
    Public Structure Nag_UserPrintFun
        Public itc As Int32 '          /* Current iteration number */
        Public rss As Double '          /* Current residual sum of squares */
        Public objf As Double '          /* Current objective function */
        ''' <summary>
        ''' para holds an address only, so the values must be copied out from it. npe, not npara,
        ''' gives how many elements that copy may read.
        ''' </summary>
        Public para As IntPtr '          /* A pointer to the array of currrent parameter estimates.
        '                             PARA(i) contains the current estimate of
        '                             the i-th parameter, for i = 0,1,...,NPARA-1.*/
        Public sd As IntPtr '            /* A pointer to the array of currrent parameter standard
        '                             errors. SD(i) contains the current estimate
        '                             of the standard error of the i-th parameter.
        '                             SD(i) returns zero if no standard errors are
        '                             available at the current iteration.*/
        Public df As Double '            /* The number of degrees of freedom to be associated
        '                             with the current estimate of SIGMASQ */
        Public npara As Int32 '          /* The number of parameters estimated */
        ''' <summary>
        ''' npe sets the element count for both para and sd, so one bound serves both reads.
        ''' </summary>
        Public npe As Int32 '           /* The number of elements in the arrays PARA and
        '                             SD */
        Public mtyp As IntPtr '          /* A pointer to an array giving the mean model type.
        '                             MTYP = Nag_Gen_Mean if the integrated ARMA
        '                             model contains seasonal terms, MTYP =
        '                             Nag_Non_Seasonal_Mean otherwise.*/
        Public mser As IntPtr '           /* A pointer to an array containing part of the ARIMA model specification */
    End Structure

    ''' <summary>
    ''' Nag_WantVIF is 2651.
    ''' </summary>
    Public Enum Nag_VIFOption
        Nag_NoVIF = 2650
        Nag_WantVIF
    End Enum

    ''' <summary>
    ''' The values run 2920 to 2924, ending with Nag_OverallVar.
    ''' </summary>
    Public Enum Nag_VarCovar
        Nag_GroupCovar = 2920
        Nag_PooledCovar
        Nag_GroupVar
        Nag_PooledVar
        Nag_OverallVar
    End Enum

    ''' <summary>
    ''' The values run 1436 to 1439, ending with Nag_NoVarScale.
    ''' </summary>
    Public Enum Nag_VarScaleType
        Nag_VarScaleStd = 1436
        Nag_VarScaleRange
        Nag_VarScaleUser
        Nag_NoVarScale
    End Enum

    ''' <summary>
    ''' The values run 1582 to 1585, ending with Nag_Use_Priority.
    ''' </summary>
    Public Enum Nag_Var_Selection
        Nag_VarSel_NotSet = 1582
        Nag_First_Int
        Nag_Nearest_Half
        Nag_Use_Priority
    End Enum

    ''' <summary>
    ''' The values run 2740 to 2744, ending with Nag_Real_Additional.
    ''' </summary>
    Public Enum Nag_VariableType
        Nag_Real = 2740
        Nag_Integer
        Nag_Character
        Nag_Integer_Additional
        Nag_Real_Additional
    End Enum

    ''' <summary>
    ''' The values count from 1, giving 14 members from 1 (Nag_VgmSymmStab) to 14 (Nag_VgmBrownian).
    ''' </summary>
    Public Enum Nag_Variogram
        Nag_VgmSymmStab = 1
        Nag_VgmCauchy
        Nag_VgmDifferential
        Nag_VgmExponential
        Nag_VgmGauss
        Nag_VgmNugget
        Nag_VgmSpherical
        Nag_VgmBessel
        Nag_VgmHole
        Nag_VgmWhittleMatern
        Nag_VgmContParam
        Nag_VgmGenHyp
        Nag_VgmCosine
        Nag_VgmBrownian
    End Enum

    ''' <summary>
    ''' Every member has an explicit value, so the declaration order, which puts 1060 before 1059
    ''' and 1064 before 1062, has no effect. Together the members cover 1057 to 1064 with no gaps or
    ''' duplicates.
    ''' </summary>
    Public Enum Nag_VectType
        Nag_FormBoth = 1057
        Nag_DoNotForm = 1058
        Nag_ApplyP = 1060
        Nag_FormP = 1059
        Nag_FormX = 1064
        Nag_ApplyQ = 1062
        Nag_FormQ = 1061
        Nag_UpdateQ = 1063
    End Enum

    ''' <summary>
    ''' Nag_Correlation is 1069.
    ''' </summary>
    Public Enum Nag_VectorOp
        Nag_Convolution = 1068
        Nag_Correlation
    End Enum

    ''' <summary>
    ''' Twenty-four members run from 2240 to 2263. For example, Nag_Haar=2243, Nag_Daubechies2=2244,
    ''' Nag_Daubechies10=2252, Nag_Biorthogonal1_1=2253 and Nag_Biorthogonal3_7=2263. Inserting a
    ''' family member mid-list shifts every later value.
    ''' </summary>
    Public Enum Nag_Wavelet
        Nag_Morlet = 2240
        Nag_DGauss
        Nag_MexHat
        Nag_Haar
        Nag_Daubechies2
        Nag_Daubechies3
        Nag_Daubechies4
        Nag_Daubechies5
        Nag_Daubechies6
        Nag_Daubechies7
        Nag_Daubechies8
        Nag_Daubechies9
        Nag_Daubechies10
        Nag_Biorthogonal1_1
        Nag_Biorthogonal1_3
        Nag_Biorthogonal1_5
        Nag_Biorthogonal2_2
        Nag_Biorthogonal2_4
        Nag_Biorthogonal2_6
        Nag_Biorthogonal2_8
        Nag_Biorthogonal3_1
        Nag_Biorthogonal3_3
        Nag_Biorthogonal3_5
        Nag_Biorthogonal3_7
    End Enum

    ''' <summary>
    ''' Nag_StoreAll is 2571.
    ''' </summary>
    Public Enum Nag_WaveletCoefficients
        Nag_StoreFinal = 2570
        Nag_StoreAll
    End Enum

    ''' <summary>
    ''' The values run 2220 to 2223, ending with Nag_ZeroPadded.
    ''' </summary>
    Public Enum Nag_WaveletMode
        Nag_HalfPointSymmetric = 2220
        Nag_WholePointSymmetric
        Nag_Periodic
        Nag_ZeroPadded
    End Enum

    ''' <summary>
    ''' The values run 2560 to 2563, ending with Nag_MODWTMulti.
    ''' </summary>
    Public Enum Nag_WaveletTransform
        Nag_SingleLevel = 2560
        Nag_MultiLevel
        Nag_MODWTSingle
        Nag_MODWTMulti
    End Enum

    ''' <summary>
    ''' Nag_ReuseWeights is 2771.
    ''' </summary>
    Public Enum Nag_WeightMode
        Nag_InitWeights = 2770
        Nag_ReuseWeights
    End Enum

    ''' <summary>
    ''' The values run 1401 to 1404, ending with Nag_Weightsvar.
    ''' </summary>
    Public Enum Nag_Weightstype
        Nag_NoWeights = 1401
        Nag_Weights
        Nag_Weightsfreq
        Nag_Weightsvar
    End Enum

    ''' <summary>
    ''' Nag_RuleOfThumb is 2901.
    ''' </summary>
    Public Enum Nag_WindowType
        Nag_WindowSupplied = 2900
        Nag_RuleOfThumb
    End Enum

    ''' <summary>
    ''' Nag_ZeroColsRestrict is 2791.
    ''' </summary>
    Public Enum Nag_ZeroCols
        Nag_ZeroColsNormal = 2790
        Nag_ZeroColsRestrict
    End Enum

    ''' <summary>
    ''' Nag_ab_sep is 1550.
    ''' </summary>
    Public Enum Nag_ab_input
        Nag_ab_prod = 1549
        Nag_ab_sep
    End Enum

    ''' <summary>
    ''' Eight inline Double arrays come first, with sizes 12, 12, 12, 12, 12, 13, 13 and 11, which
    ''' is 97 doubles before xold. Every array must be allocated at exactly its SizeConst length
    ''' before marshalling.
    ''' </summary>
    Public Structure Nag_ad02
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=12)> _
        Public alpha As Double()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=12)> _
        Public beta As Double()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=12)> _
        Public psi As Double()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=12)> _
        Public v As Double()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=12)> _
        Public w As Double()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=13)> _
        Public sig As Double()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=13)> _
        Public g As Double()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=11)> _
        Public gi As Double()
        Public xold As Double
        Public hold As Double
        Public told As Double
        Public xsave As Double
        Public tstar As Double
        Public twou As Double
        ''' <summary>
        ''' The Int32 block is interrupted by iv, a 10-element inline Int32 array, before ns. The
        ''' trailing Nag_Boolean fields follow kgi.
        ''' </summary>
        Public init As Int32
        Public ibegin As Int32
        Public itol As Int32
        Public iinteg As Int32
        Public itstop As Int32
        Public inflop As Int32
        Public iquit As Int32
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public iv As Int32()
        Public ns As Int32
        Public kord As Int32
        Public kold As Int32
        Public ksteps As Int32
        Public kle4 As Int32
        Public kprev As Int32
        Public ivc As Int32
        Public kgi As Int32
        Public start As Nag_Boolean
        Public phase1 As Nag_Boolean
        Public nornd As Nag_Boolean
        Public stiff As Nag_Boolean
        Public intout As Nag_Boolean
    End Structure
     
    ''' <summary>
    ''' Five Double fields are followed by one Int32, so the structure's size is rounded up past
    ''' neqn to the Double alignment.
    ''' </summary>
    Public Structure Nag_ad02pd
        Public tstrt As Double
        Public tnd As Double
        Public dir As Double
        Public hstrt As Double
        Public tolr As Double
        Public neqn As Int32
    End Structure

    ''' <summary>
    ''' Eleven Double fields, then two Int32 fields, then nine Nag_Boolean fields. The flags sit at
    ''' the end, so their size affects only the total and the trailing padding.
    ''' </summary>
    Public Structure Nag_bd02
        Public zero As Double
        Public u As Double
        Public fouru As Double
        Public sru As Double
        Public u34 As Double
        Public u78 As Double
        Public srbig As Double
        Public delsgn As Double
        Public troots As Double
        Public tleft As Double
        Public svtnew As Double
        Public krootp As Int32
        Public inrotp As Int32
        Public gstop As Nag_Boolean
        Public pgstop As Nag_Boolean
        Public root As Nag_Boolean
        Public roots As Nag_Boolean
        Public needg As Nag_Boolean
        Public discop As Nag_Boolean
        Public newgeq As Nag_Boolean
        Public search As Nag_Boolean
        Public pserch As Nag_Boolean
    End Structure

    ''' <summary>
    ''' The Double fields come first and the Int32 fields follow, so no padding falls between the
    ''' two blocks.
    ''' </summary>
    Public Structure Nag_bd02pd
        Public t As Double
        Public h As Double
        Public told As Double
        Public hold As Double
        Public nfcn As Int32
        Public svnfcn As Int32
        Public okstp As Int32
        Public flstp As Int32
        Public first As Nag_Boolean
        Public last As Nag_Boolean
    End Structure

    ''' <summary>
    ''' Ten Int32 fields with nothing else, so the fields pack with no padding into 40 bytes.
    ''' </summary>
    Public Structure Nag_cd02pd
        Public prthrs As Int32
        Public prerst As Int32
        Public prwt As Int32
        Public pryold As Int32
        Public prscr As Int32
        Public pry As Int32
        Public pryp As Int32
        Public prstgs As Int32
        Public printp As Int32
        Public lnintp As Int32
    End Structure

    ''' <summary>
    ''' Fifteen Double fields, then five Int32 fields and one Nag_Boolean flag at the end.
    ''' </summary>
    Public Structure Nag_dd02
        Public ts As Double
        Public gts As Double
        Public fd As Double
        Public ftd As Double
        Public fm As Double
        Public fmx As Double
        Public prev As Double
        Public min As Double
        Public max As Double
        Public avg As Double
        Public amb As Double
        Public ambs As Double
        Public sbma As Double
        Public sf As Double
        Public dezu34 As Double
        Public ic As Int32
        Public kmc As Int32
        Public ising As Int32
        Public kount As Int32
        Public ktest As Int32
        Public locext As Nag_Boolean
    End Structure

    ''' <summary>
    ''' SizeConst 13 * 13 is a compile-time constant of 169, so a is one flat inline run of 169
    ''' doubles. Any two-dimensional view must be formed by index arithmetic, since the marshaller
    ''' keeps no row structure.
    ''' </summary>
    Public Structure Nag_dd02pd
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=13 * 13)> _
        Public a As Double()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=13)> _
        Public b As Double()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=13)> _
        Public c As Double()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=13)> _
        Public bhat As Double()
        ''' <summary>
        ''' This slot holds 66 inline doubles, and e holds 7. Like the other arrays here, each must
        ''' match its SizeConst exactly.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=66)> _
        Public r As Double()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public e As Double()
        ''' <summary>
        ''' ptr is an inline run of 13 Int32 values placed after all the Double arrays, and the
        ''' scalars follow it.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=13)> _
        Public ptr As Int32()
        Public nstage As Int32
        Public methd As Int32
        Public mintp As Int32
        Public intp As Nag_Boolean
    End Structure

    ''' <summary>
    ''' A long run of Double fields is followed by two small inline arrays, tadd with 2 elements and
    ''' tr with 3. Both arrays sit at the very end, so the scalar offsets do not depend on them.
    ''' </summary>
    Public Structure Nag_ed02
        Public aez As Double
        Public agtrl As Double
        Public at As Double
        Public atm As Double
        Public atmtr As Double
        Public brd As Double
        Public brds As Double
        Public ddt As Double
        Public deltg As Double
        Public deltgm As Double
        Public deltr As Double
        Public dg As Double
        Public dtg As Double
        Public dtgk As Double
        Public dtgp As Double
        Public dtqr As Double
        Public fac As Double
        Public g21 As Double
        Public g32 As Double
        Public gat As Double
        Public gbr As Double
        Public gbrc As Double
        Public gbrmin As Double
        Public gbrmns As Double
        Public gct As Double
        Public glocmx As Double
        Public gmsign As Double
        Public goldsv As Double
        Public got As Double
        Public gres As Double
        Public gright As Double
        Public gt21 As Double
        Public gt32 As Double
        Public gtint As Double
        Public gtqr As Double
        Public gtrl As Double
        Public gtt As Double
        Public gttmr As Double
        Public gvalue As Double
        Public gvdif As Double
        Public gvmax As Double
        Public gvmin As Double
        Public omu78 As Double
        Public opu78 As Double
        Public pu As Double
        Public qc0 As Double
        Public qc1 As Double
        Public qc2 As Double
        Public qd As Double
        Public qdq As Double
        Public qr1 As Double
        Public qr1n As Double
        Public qr1p As Double
        Public quadmn As Double
        Public rd As Double
        Public rdg As Double
        Public dnrem As Double
        Public remd As Double
        Public rez As Double
        Public rootno As Double
        Public sdg As Double
        Public signg As Double
        Public slope1 As Double
        Public slope2 As Double
        Public slopep As Double
        Public sotgv As Double
        Public ss As Double
        Public sstu78 As Double
        Public t21 As Double
        Public t31 As Double
        Public t32 As Double
        Public taddon As Double
        Public tcb As Double
        Public tcf As Double
        Public tclose As Double
        Public tdif As Double
        Public tdmn As Double
        Public tdmx As Double
        Public tfar As Double
        Public tgbrmn As Double
        Public tgvdif As Double
        Public tgvmt As Double
        Public tint As Double
        Public tintp As Double
        Public tk As Double
        Public tkold As Double
        Public tlbk As Double
        Public tnew As Double
        Public tp As Double
        Public tpoint As Double
        Public tprev As Double
        Public tqr As Double
        Public tqr1 As Double
        Public tqr2 As Double
        Public tqrf As Double
        Public tqrmp As Double
        Public tqrp As Double
        Public tqs As Double
        Public tqt As Double
        Public trd As Double
        Public trj As Double
        Public trl As Double
        Public trn As Double
        Public trnow As Double
        Public troot As Double
        Public tsave As Double
        Public tslop As Double
        Public tsru As Double
        Public tstep As Double
        Public tt As Double
        Public tu78 As Double
        Public tut As Double
        Public tz As Double
        Public tzero As Double
        Public tzerok As Double
        Public tzj As Double
        Public tzk As Double
        Public grno As Double
        Public gt As Double
        Public sttu78 As Double
        ''' <summary>
        ''' Both arrays must be allocated at their fixed lengths, 2 and 3, when the structure is
        ''' marshalled.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> _
        Public tadd As Double()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> _
        Public tr As Double()
    End Structure
     
    ''' <summary>
    ''' Eleven Double fields, then four Int32 fields, then one Nag_Boolean, with any trailing
    ''' padding after fsal.
    ''' </summary>
    Public Structure Nag_ed02pd
        Public toosml As Double
        Public cost As Double
        Public safety As Double
        Public expon As Double
        Public stbrad As Double
        Public tanang As Double
        Public rs As Double
        Public rs1 As Double
        Public rs2 As Double
        Public rs3 As Double
        Public rs4 As Double
        Public order As Int32
        Public lststg As Int32
        Public maxtry As Int32
        Public nsec As Int32
        Public fsal As Nag_Boolean
    End Structure

    ''' <summary>
    ''' Six Nag_Boolean fields and nothing else, so the structure's size is six times the size of
    ''' that type.
    ''' </summary>
    Public Structure Nag_fd02
        Public backr As Nag_Boolean
        Public mroot As Nag_Boolean
        Public multr As Nag_Boolean
        Public peak As Nag_Boolean
        Public qrreal As Nag_Boolean
        Public skpmmt As Nag_Boolean
    End Structure

    ''' <summary>
    ''' Two Double fields, seven Int32 fields and two Nag_Boolean flags, in that order.
    ''' </summary>
    Public Structure Nag_fd02pd
        Public maxerr As Double
        Public locmax As Double
        Public gnfcn As Int32
        Public przstg As Int32
        Public przy As Int32
        Public przyp As Int32
        Public przers As Int32
        Public przerr As Int32
        Public przynu As Int32
        Public erason As Nag_Boolean
        Public erasfl As Nag_Boolean
    End Structure

End Module
