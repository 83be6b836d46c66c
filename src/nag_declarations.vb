' Declares managed counterparts of an unmanaged numerical interface. It has functions that return
' fixed mathematical and machine constants, each also callable under a short alias, and
' integer-valued enumerations used as option codes. It also has delegate signatures for callbacks
' and sequentially laid-out structures whose field order and fixed-size inline arrays set their
' memory image when marshaled. Nothing here computes beyond returning constants; the structures
' only carry data. Because they hold 4-byte enums, IntPtr fields and delegates, a structure's size
' depends on process bitness and on the layout of every structure it embeds.
Option Strict Off
Option Explicit On

Partial Module nag_declarations
    ''' <summary>
    ''' Returns Math.PI, the Double nearest to π (3.141592653589793), so it matches the framework
    ''' value exactly rather than a separately typed literal.
    ''' </summary>
    Public Function nag_pi() As Double

        ' Assigning to the function name is how Visual Basic sets the return value; the function
        ' ends at End Function with that value.
        nag_pi = Math.PI

    End Function
    ''' <summary>
    ''' This returns nag_pi.
    ''' </summary>
    Public Function x01aac() As Double

        ' Calls the named function instead of repeating the constant, so changing nag_pi changes
        ' both entry points together; the same pattern holds for every x0 alias below.
        x01aac = nag_pi()

    End Function
    ''' <summary>
    ''' Euler's constant γ written to 17 significant digits, enough for the literal to parse to the
    ''' nearest Double (about 0.5772156649015329).
    ''' </summary>
    Public Function nag_euler_constant() As Double

        nag_euler_constant = 0.57721566490153287

    End Function
    ''' <summary>
    ''' This returns nag_euler_constant.
    ''' </summary>
    Public Function x01abc() As Double

        x01abc = nag_euler_constant()

    End Function
    ''' <summary>
    ''' Integer is a signed 32-bit type, so this is 2147483647; with the default checked arithmetic,
    ''' adding 1 to it throws OverflowException instead of wrapping.
    ''' </summary>
    Public Function nag_max_integer() As Integer

        nag_max_integer = Integer.MaxValue

    End Function
    ''' <summary>
    ''' This returns nag_max_integer.
    ''' </summary>
    Public Function x02bbc() As Integer

        x02bbc = nag_max_integer()

    End Function
    ''' <summary>
    ''' Hard-coded rather than read from the runtime; 15 equals floor((53 − 1) × log10 2) =
    ''' floor(15.65), the count of decimal digits that survive a round trip through a Double.
    ''' </summary>
    Public Function nag_decimal_digits() As Integer

        nag_decimal_digits = 15

    End Function
    ''' <summary>
    ''' This returns nag_decimal_digits.
    ''' </summary>
    Public Function x02bec() As Integer

        x02bec = nag_decimal_digits()

    End Function
    ''' <summary>
    ''' Double is an IEEE 754 binary64 value, so its radix is 2; the values below describe that same
    ''' format and must change together if the format assumption changes.
    ''' </summary>
    Public Function nag_real_base() As Integer

        nag_real_base = 2

    End Function
    ''' <summary>
    ''' This returns nag_real_base.
    ''' </summary>
    Public Function x02bhc() As Integer

        x02bhc = nag_real_base()

    End Function
    ''' <summary>
    ''' 53 counts the 52 stored fraction bits plus the implicit leading bit of a normalized Double.
    ''' </summary>
    Public Function nag_real_base_digits() As Integer

        nag_real_base_digits = 53

    End Function
    ''' <summary>
    ''' This returns nag_real_base_digits.
    ''' </summary>
    Public Function x02bjc() As Integer

        x02bjc = nag_real_base_digits()

    End Function
    ''' <summary>
    ''' Uses the convention where the significand lies in [0.5, 1): the smallest normal Double is
    ''' 0.5 × 2^-1021 = 2^-1022 ≈ 2.2250738585072014e-308, which is larger than Double.Epsilon (the
    ''' smallest subnormal, about 4.9e-324).
    ''' </summary>
    Public Function nag_real_min_exponent() As Integer

        nag_real_min_exponent = -1021

    End Function
    ''' <summary>
    ''' This returns nag_real_min_exponent.
    ''' </summary>
    Public Function x02bkc() As Integer

        x02bkc = nag_real_min_exponent()

    End Function
    ''' <summary>
    ''' Has no StructLayout attribute, but Visual Basic structures default to sequential layout, so
    ''' re sits at offset 0 and im at offset 8, 16 bytes in all; Dim fields in a Structure are
    ''' Public.
    ''' </summary>
    Public Structure Complex
        Dim re As Double
        Dim im As Double
    End Structure
    ''' <summary>
    ''' A delegate passed to unmanaged code becomes a function pointer; managed code must keep a
    ''' reference to the delegate alive for as long as the unmanaged side may call it, or the
    ''' garbage collector can reclaim it. The E04 and H02 print delegates have identical signatures
    ''' but are distinct types, so an instance of one cannot be assigned to a field of the other
    ''' without creating a new delegate.
    ''' </summary>
    Public Delegate Sub NAG_E04_PRINTFUN_DELEGATE(ByRef p1 As Nag_Search_State, _
                                               ByRef p2 As Nag_Comm)
    ''' <summary>
    ''' The first and third parameters are single bytes passed by reference and the second is a
    ''' 32-bit integer passed by value; the parameter order is part of the callback signature.
    ''' </summary>
    Public Delegate Sub NAG_ERRHAN_DELEGATE(ByRef p1 As Byte, ByVal p2 As Integer, _
                                            ByRef p3 As Byte)
    Public Delegate Sub NAG_G13_PRINTFUN_DELEGATE(ByRef p1 As Nag_UserPrintFun, _
                                               ByRef p2 As Nag_Comm)
    Public Delegate Sub NAG_H02_PRINTFUN_DELEGATE(ByRef p1 As Nag_Search_State, _
                                               ByRef p2 As Nag_Comm)
    ''' <summary>
    ''' With sequential layout, field order is the native memory order; on a 64-bit process code
    ''' sits at 0, dnprint at 4, message at 8 through 519, handler at 520, errnum at 528, iflag at
    ''' 532 and ival at 536, padded to 544 bytes.
    ''' </summary>
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential)> _
        Public Structure NagError
        Dim code As Integer
        Dim dnprint As Nag_Boolean
        ''' <summary>
        ''' Marshaled as 512 bytes stored inline, not as a pointer; in Visual Basic an array of 512
        ''' elements is created with upper bound 511, for example ReDim message(511). A newly
        ''' declared NagError has message = Nothing.
        ''' </summary>
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=512)> _
        Dim message() As Byte
        ''' <summary>
        ''' A Nothing delegate field marshals as a null function pointer; a non-Nothing one is
        ''' subject to the keep-alive rule above.
        ''' </summary>
        Dim handler As NAG_ERRHAN_DELEGATE
        Dim errnum As Integer
        Dim iflag As Integer
        Dim ival As Integer
    End Structure
    ''' <summary>
    ''' Each enumeration below has an Integer underlying type with explicit values. Reordering
    ''' members changes nothing, but editing a value changes the number passed across the boundary,
    ''' and a value matches by number, not by name.
    ''' </summary>
    Public Enum NagMeanOrTrend
        Nag_NoCorrection = 1538
        Nag_Mean = 1539
        Nag_Trend = 1540
    End Enum
    ''' <summary>
    ''' Contains IntPtr fields, so the size depends on bitness. On 64-bit the offsets are nx 0,
    ''' lamda 8 (after 4 bytes of padding), ny 16, mu 24, c 32, init1 40, init2 44, for 48 bytes in
    ''' total; on 32-bit they are 0, 4, 8, 12, 16, 20, 24, for 28 bytes.
    ''' </summary>
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential)> _
        Public Structure Nag_2dSpline
        Dim nx As Integer
        Dim lamda As IntPtr
        Dim ny As Integer
        Dim mu As IntPtr
        Dim c As IntPtr
        Dim init1 As Integer
        Dim init2 As Integer
    End Structure
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential)> _
        Public Structure Nag_ArimaOrder
        Dim p As Integer
        Dim d As Integer
        Dim q As Integer
        Dim bigp As Integer
        Dim bigd As Integer
        Dim bigq As Integer
        Dim s As Integer
    End Structure
    Public Enum Nag_BalanceType
        Nag_NoBalancing = 2020
        Nag_BalancePermute = 2021
        Nag_BalanceScale = 2022
        Nag_BalanceBoth = 2023
    End Enum
    Public Enum Nag_Barrier
        Nag_DownandIn = 2200
        Nag_DownandOut = 2201
        Nag_UpandIn = 2202
        Nag_UpandOut = 2203
    End Enum
    Public Enum Nag_BaseRNG
        Nag_Basic = 2150
        Nag_WichmannHill_I = 2151
        Nag_MersenneTwister = 2152
        Nag_WichmannHill_II = 2153
        Nag_ACORN = 2154
        Nag_MRG32k3a = 2155
    End Enum
    Public Enum Nag_Blocks
        Nag_NoBlocks = 1454
        Nag_SerialBlocks = 1455
        Nag_ParallelBlocks = 1456
    End Enum
    ''' <summary>
    ''' A 4-byte integer code, not the Visual Basic Boolean; compare against Nag_TRUE or Nag_FALSE
    ''' rather than converting with CBool. A zero-initialized field reads as Nag_FALSE.
    ''' </summary>
    Public Enum Nag_Boolean
        Nag_FALSE = 0
        Nag_TRUE = 1
    End Enum
    Public Enum Nag_BoundInterval
        Nag_UpperSemiInfinite = 1076
        Nag_LowerSemiInfinite = 1077
        Nag_Infinite = 1078
    End Enum
    Public Enum Nag_BoundType
        Nag_BoundNotSet = 1181
        Nag_Bounds = 1182
        Nag_BoundsZero = 1183
        Nag_BoundsEqual = 1184
        Nag_NoBounds = 1185
        Nag_NoBounds_One_Call = 1186
    End Enum
    Public Enum Nag_Branch_Direction
        Nag_BrDir_NotSet = 1586
        Nag_Branch_Left = 1587
        Nag_Branch_Right = 1588
        Nag_Branch_InitX = 1589
    End Enum
    ''' <summary>
    ''' Numbering starts at 1, so a default-initialized variable of this type holds 0, which matches
    ''' no member; the same applies to every enumeration here whose members are all nonzero.
    ''' </summary>
    Public Enum Nag_BridgeOrder
        Nag_LRRoundDown = 1
        Nag_LRRoundUp = 2
        Nag_RLRoundDown = 3
        Nag_RLRoundUp = 4
    End Enum
    Public Enum Nag_CEMethod
        Nag_CE_EM = 1475
        Nag_CE_NR = 1476
    End Enum
    Public Enum Nag_CallPut
        Nag_Call = 2190
        Nag_Put = 2191
    End Enum
    Public Enum Nag_CestMethod
        Nag_Censored = 1477
        Nag_NoCensored = 1478
    End Enum
    Public Enum Nag_ClassBoundary
        Nag_ClassBoundaryUser = 1346
        Nag_ClassBoundaryComp = 1347
    End Enum
    Public Enum Nag_ClusterMethod
        Nag_SingleLink = 1440
        Nag_CompleteLink = 1441
        Nag_GroupAverage = 1442
        Nag_Centroid = 1443
        Nag_Median = 1444
        Nag_MinVariance = 1445
    End Enum
    Public Enum Nag_ColumnPermutationType
        Nag_Sparse_Identity = 2120
        Nag_Sparse_User = 2121
        Nag_Sparse_Colamd = 2122
    End Enum
    ''' <summary>
    ''' Passed by reference to the print callbacks. On 64-bit the 14 leading 4-byte fields fill 56
    ''' bytes, which is already 8-aligned, so p starts at 56 with no padding; the eight IntPtr
    ''' fields end at 120, nrealloc takes 120–123, and the total pads to 128. On 32-bit the total is
    ''' 56 + 32 + 4 = 92 bytes.
    ''' </summary>
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential)> _
       Public Structure Nag_Comm
        Dim flag As Integer
        Dim first As Nag_Boolean
        Dim last As Nag_Boolean
        Dim nf As Integer
        Dim it_prt As Nag_Boolean
        Dim it_maj_prt As Nag_Boolean
        Dim sol_sqp_prt As Nag_Boolean
        Dim sol_prt As Nag_Boolean
        Dim rootnode_sol_prt As Nag_Boolean
        Dim node_prt As Nag_Boolean
        Dim rootnode_prt As Nag_Boolean
        Dim g_prt As Nag_Boolean
        Dim new_lm As Nag_Boolean
        Dim needf As Integer
        Dim p As IntPtr
        Dim iuser As IntPtr
        Dim user As IntPtr
        Dim nag_w As IntPtr
        Dim nag_iw As IntPtr
        Dim nag_p As IntPtr
        Dim nag_print_w As IntPtr
        Dim nag_print_iw As IntPtr
        Dim nrealloc As Integer
    End Structure
    Public Enum Nag_CompProb
        Nag_CompProbExact = 1467
        Nag_CompProbApprox = 1468
    End Enum
    ''' <summary>
    ''' Doubles and an IntPtr are interleaved with 4-byte fields. On 64-bit the layout is assigned
    ''' 0, hopt 8, gdiff 16, iter 24, correct 28, comment 32, zero 40, dnerror 48, for 56 bytes, so
    ''' moving a 4-byte field can add or remove padding.
    ''' </summary>
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential)> _
        Public Structure Nag_CompSt
        Dim assigned As Nag_Boolean
        Dim hopt As Double
        Dim gdiff As Double
        Dim iter As Integer
        Dim correct As Nag_Boolean
        Dim comment As IntPtr
        Dim zero As Nag_Boolean
        Dim dnerror As Double
    End Structure
    Public Enum Nag_ComplexFormType
        Nag_AboveForm = 1609
        Nag_BracketForm = 1610
        Nag_DirectForm = 1611
    End Enum
    Public Enum Nag_ComputeEigVecsType
        Nag_NotEigVecs = 2040
        Nag_TridiagEigVecs = 2041
        Nag_OrigEigVecs = 2042
    End Enum
    Public Enum Nag_ComputeQType
        Nag_InitQ = 1027
        Nag_NotQ = 1028
        Nag_AccumulateQ = 1029
        Nag_UpdateSchur = 1030
    End Enum
    Public Enum Nag_ComputeSingularVecsType
        Nag_NotSingularVecs = 2030
        Nag_PackedSingularVecs = 2031
        Nag_SingularVecs = 2032
    End Enum
    Public Enum Nag_ComputeType
        Nag_Compute_Definite = 500046
        Nag_Compute_Definite_Indefinite = 1066
        Nag_Compute_Indefinite = 1067
    End Enum
    Public Enum Nag_ComputeUType
        Nag_AllU = 2060
        Nag_NotU = 2061
    End Enum
    Public Enum Nag_ComputeVTType
        Nag_NotVT = 2100
        Nag_AllVT = 2101
    End Enum
    Public Enum Nag_ComputeVType
        Nag_ComputeV = 2070
        Nag_NotV = 2071
        Nag_InitV = 2072
    End Enum
    Public Enum Nag_ComputeZType
        Nag_InitZ = 1031
        Nag_NotZ = 1032
        Nag_AccumulateZ = 1033
        Nag_UpdateZ = 1034
    End Enum
    Public Enum Nag_CondErrType
        Nag_NoCondBackErr = 3040
        Nag_CondOnly = 3041
        Nag_BackErrLeft = 3042
        Nag_BackErrRight = 3043
        Nag_BackErrBoth = 3044
        Nag_CondBackErrLeft = 3045
        Nag_CondBackErrRight = 3046
        Nag_CondBackErrBoth = 3047
    End Enum
    Public Enum Nag_ConjType
        Nag_Conj = 191
        Nag_NoConj = 192
    End Enum
    Public Enum Nag_ControllerForm
        Nag_UH_Controller = 1553
        Nag_LH_Controller = 1554
    End Enum
    Public Enum Nag_CovMatrixEst
        Nag_CovNotSet = 1388
        Nag_CovMatAve = 1389
        Nag_CovMatObs = 1390
    End Enum
    Public Enum Nag_CovOrCorr
        Nag_AutoCov = 1545
        Nag_AutoCorr = 1546
    End Enum
    Public Enum Nag_CrashType
        Nag_CrashNotSet = 1252
        Nag_NoCrash = 1253
        Nag_CrashOnce = 1254
        Nag_CrashTwice = 1255
        Nag_CrashThreeTimes = 1256
    End Enum
    ''' <summary>
    ''' Pointer-free, so the size is fixed. cwsav takes 810 bytes; rwsav aligns to 816 and spans
    ''' 8800 bytes to 9616; iwsav adds 2020 bytes to 11636; lwsav adds 400 bytes to 12036; the total
    ''' pads to 12040.
    ''' </summary>
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential)> _
        Public Structure Nag_D03_Save
        ''' <summary>
        ''' Each inline array must be allocated with exactly its SizeConst element count (upper
        ''' bounds 809, 1099, 504 and 99) before the structure is marshaled; a new instance holds
        ''' Nothing in all four.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=810)> _
        Dim cwsav() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1100)> _
        Dim rwsav() As Double
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=505)> _
        Dim iwsav() As Integer
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=100)> _
        Dim lwsav() As Integer
    End Structure
    Public Enum Nag_DPrintType
        Nag_D_NotSet = 1146
        Nag_D_NoPrint = 1147
        Nag_D_Print = 1148
        Nag_D_Sum = 1149
        Nag_D_Full = 1150
        Nag_D_Dbg = 1151
    End Enum
    Public Enum Nag_DWantType
        Nag_DWant_NotSet = 1155
        Nag_Grad_HessDiag = 1156
        Nag_HessFull = 1157
        Nag_Grad_HessFull = 1158
    End Enum
    Public Enum Nag_DataByObsOrVar
        Nag_DataByVar = 3070
        Nag_DataByObs = 3071
    End Enum
    Public Enum Nag_DendOrient
        Nag_DendNorth = 1446
        Nag_DendSouth = 1447
        Nag_DendEast = 1448
        Nag_DendWest = 1449
    End Enum
    Public Enum Nag_DerivInfo
        Nag_DInfo_NotSet = 1159
        Nag_Deriv_OK = 1160
        Nag_Fun_Constant = 1161
        Nag_Fun_LinearOdd = 1162
        Nag_2ndDeriv_Large = 1163
        Nag_1stDeriv_Small = 1164
    End Enum
    Public Enum Nag_DerivSet
        Nag_DerivNotSet = 1165
        Nag_SomeG_SomeJ = 1166
        Nag_AllG_SomeJ = 1167
        Nag_SomeG_AllJ = 1168
        Nag_AllG_AllJ = 1169
    End Enum
    Public Enum Nag_DerivType
        Nag_LeftDerivs = 1104
        Nag_RightDerivs = 1105
    End Enum
    Public Enum Nag_DiagType
        Nag_NonRefDiag = 130
        Nag_NonUnitDiag = 131
        Nag_UnitDiag = 132
    End Enum
    Public Enum Nag_DirectionType
        Nag_DirectionNotSet = 1617
        Nag_Minimize = 1618
        Nag_Maximize = 1619
        Nag_FeasiblePoint = 1620
    End Enum
    Public Enum Nag_DiscreteDistrib
        Nag_PDF = 1469
        Nag_CDF = 1470
    End Enum
    Public Enum Nag_DiscrimMethod
        Nag_DiscrimEstimate = 1426
        Nag_DiscrimPredict = 1427
    End Enum
    Public Enum Nag_DistanceType
        Nag_DistAbs = 1433
        Nag_DistEuclid = 1434
        Nag_DistSquared = 1435
    End Enum
    Public Enum Nag_Distributions
        Nag_Uniform = 1485
        Nag_Normal = 1486
        Nag_Gamma = 1487
        Nag_Beta = 1488
        Nag_ChiSquare = 1489
        Nag_Binomial = 1490
        Nag_Exponential = 1491
        Nag_Poisson = 1492
        Nag_UserProb = 1493
        Nag_LogNormal = 1494
        Nag_StudentT = 1495
        Nag_NegBinomial = 500011
        Nag_GenPareto = 500012
    End Enum
    Public Enum Nag_DummyType
        Nag_Poly = 1457
        Nag_Helmert = 1458
        Nag_FirstLevel = 1459
        Nag_LastLevel = 1460
        Nag_AllLevels = 1461
    End Enum
    ''' <summary>
    ''' Pointer-free and 12000 bytes: cw spans 0–4799, iw spans 4800–7199, and rw starts at 7200,
    ''' already a multiple of 8, so no padding is inserted.
    ''' </summary>
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential)> _
      Public Structure Nag_E04State
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=4800)> _
        Dim cw() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=600)> _
        Dim iw() As Integer
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=600)> _
        Dim rw() As Double
    End Structure
    ''' <summary>
    ''' The largest options structure; it mixes doubles, 4-byte enums, IntPtrs, a delegate and
    ''' inline byte buffers, so its size and offsets differ between 32-bit and 64-bit processes.
    ''' Most pointer members are followed by an Integer whose name repeats the pointer's name with a
    ''' nag_ prefix, and each such pair has to stay adjacent and in order.
    ''' </summary>
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential)> _
      Public Structure Nag_E04_Opt
        Dim f_name As IntPtr
        Dim f_longname As IntPtr
        Dim init1 As Integer
        Dim init2 As Integer
        Dim minlin As Nag_LinFun
        Dim grade As Integer
        Dim nf As Integer
        Dim iter As Integer
        Dim major_iter As Integer
        Dim max_iter As Integer
        Dim minor_max_iter As Integer
        Dim min_infeas As Nag_Boolean
        Dim f_est As Double
        Dim step_max As Double
        Dim step_limit As Double
        Dim max_line_step As Double
        Dim f_prec As Double
        Dim linesearch_tol As Double
        Dim optim_tol As Double
        Dim conf As IntPtr
        Dim nag_conf As Integer
        Dim conjac As IntPtr
        Dim nag_conjac As Integer
        Dim h As IntPtr
        Dim nag_h As Integer
        Dim h_unit_init As Nag_Boolean
        Dim h_reset_freq As Integer
        Dim s As IntPtr
        Dim nag_s As Integer
        Dim v As IntPtr
        Dim nag_v As Integer
        Dim tdv As Integer
        Dim delta As IntPtr
        Dim nag_delta As Integer
        Dim hesl As IntPtr
        Dim nag_hesl As Integer
        Dim hesd As IntPtr
        Dim nag_hesd As Integer
        Dim state As IntPtr
        Dim nag_state As Integer
        ''' <summary>
        ''' Nag_InitType members start at 1176, so a zero-initialized instance has an init_state
        ''' that matches no member.
        ''' </summary>
        Dim init_state As Nag_InitType
        Dim obj_deriv As Nag_Boolean
        Dim con_deriv As Nag_Boolean
        Dim f_diff_int As Double
        Dim c_diff_int As Double
        Dim obj_check_start As Integer
        Dim obj_check_stop As Integer
        Dim con_check_start As Integer
        Dim con_check_stop As Integer
        ''' <summary>
        ''' Likewise, a zero-initialized verify_grad is 0, which is not a Nag_GradChk value (those
        ''' run from 1136 to 1145).
        ''' </summary>
        Dim verify_grad As Nag_GradChk
        Dim hessian As Nag_Boolean
        Dim local_search As Nag_Boolean
        Dim deriv_check As Nag_Boolean
        Dim list As Nag_Boolean
        Dim print_gcheck As Nag_Boolean
        Dim print_deriv As Nag_DPrintType
        Dim print_level As Nag_PrintType
        Dim minor_print_level As Nag_PrintType
        Dim print_iter As Integer
        ''' <summary>
        ''' A 512-byte inline buffer, the same size as outfile in Nag_G13_Opt and Nag_H02_Opt; it
        ''' must be allocated with upper bound 511 before marshaling.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=512)> _
        Dim outfile() As Byte
        ''' <summary>
        ''' Marshaled as a function pointer; the keep-alive rule for delegates applies while this
        ''' options structure is in unmanaged use.
        ''' </summary>
        Dim print_fun As NAG_E04_PRINTFUN_DELEGATE
        Dim ax As IntPtr
        Dim nag_ax As Integer
        Dim lambda As IntPtr
        Dim nag_lambda As Integer
        Dim fcheck As Integer
        Dim crash_tol As Double
        Dim reset_ftol As Integer
        Dim fmax_iter As Integer
        Dim ftol As Double
        Dim lin_feas_tol As Double
        Dim nonlin_feas_tol As Double
        Dim hrows As Integer
        Dim inf_bound As Double
        Dim inf_step As Double
        Dim max_df As Integer
        Dim prob As Nag_ProblemType
        Dim rank_tol As Double
        Dim form_hessian As Nag_Boolean
        Dim start As Nag_Start
        Dim debug_iter As Integer
        Dim minor_debug_iter As Integer
        Dim dbug As Nag_Boolean
        Dim used As Nag_Boolean
        Dim unitq As Nag_Boolean
        Dim nfree As Integer
        Dim nactiv As Integer
        Dim nprob As Integer
        Dim n As Integer
        Dim nclin As Integer
        Dim ncnlin As Integer
        Dim bndlow As Double
        Dim bndupp As Double
        Dim minimize As Nag_Boolean
        Dim factor_freq As Integer
        Dim partial_price As Integer
        Dim max_sb As Integer
        Dim lu_factor_tol As Double
        Dim lu_sing_tol As Double
        Dim lu_update_tol As Double
        Dim pivot_tol As Double
        Dim scale_tol As Double
        Dim crash As Nag_CrashType
        Dim dnscale As Nag_ScaleType
        ''' <summary>
        ''' The five 9-byte name buffers take 45 contiguous bytes with no padding between them, so
        ''' on 64-bit the padding inserted before crnames depends on the offset where prob_name
        ''' starts.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=9)> _
        Dim prob_name() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=9)> _
        Dim obj_name() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=9)> _
        Dim bnd_name() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=9)> _
        Dim rhs_name() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=9)> _
        Dim range_name() As Byte
        Dim crnames As IntPtr
        Dim nag_crnames As Integer
        Dim nsb As Integer
        Dim max_restart As Integer
        Dim max_basis_len As Integer
        Dim max_compress As Integer
        Dim max_basis_nfactor As Integer
        Dim col_lo_default As Double
        Dim col_up_default As Double
        Dim infinity As Double
        Dim ncol_approx As Integer
        Dim nrow_approx As Integer
        Dim est_density As Double
        Dim output_level As Nag_OutputType
        Dim deriv_want As Nag_DWantType
        Dim use_hfwd_init As Nag_Boolean
        Dim f_prec_used As Double
        Dim print_80ch As Nag_Boolean
        Dim feas_exit As Nag_Boolean
        Dim hess_freq As Integer
        Dim elastic_wt As Double
        Dim lu_den_tol As Double
        Dim part_price As Integer
        Dim scale_opt As Integer
        Dim expand_freq As Integer
        Dim hess_update As Integer
        Dim iter_lim As Integer
        Dim major_opt_tol As Double
        Dim minor_opt_tol As Double
        Dim unbounded_obj As Double
        Dim major_step_lim As Double
        Dim major_iter_lim As Integer
        Dim major_feas_tol As Double
        Dim minor_iter_lim As Integer
        Dim minor_feas_tol As Double
        Dim violation_limit As Double
        Dim nz_coef As Double
        Dim deriv_linesearch As Nag_Boolean
        Dim hess_storage As Nag_HessianType
        Dim direction As Nag_DirectionType
        Dim ncon As Integer
    End Structure
    ''' <summary>
    ''' One inline array of 100 doubles, 800 bytes, to be allocated with upper bound 99.
    ''' </summary>
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential)> _
      Public Structure Nag_E05State
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=100)> _
        Dim comm() As Double
    End Structure
    Public Enum Nag_EigValRankType
        Nag_ByBlock = 1052
        Nag_Entire = 1053
    End Enum
    Public Enum Nag_EigValsSourceType
        Nag_HSEQRSource = 1035
        Nag_NotKnown = 1036
    End Enum
    Public Enum Nag_Eigenvalues
        Nag_AllEigVals = 1450
        Nag_LargeEigVals = 1451
    End Enum
    Public Enum Nag_EmbedPad
        Nag_EmbedPadZeros = 1
        Nag_EmbedPadValues = 2
    End Enum
    Public Enum Nag_EmbedScale
        Nag_EmbedScaleTraces = 1
        Nag_EmbedScaleSqrtTraces = 2
        Nag_EmbedScaleOne = 3
    End Enum
    Public Enum Nag_EndState
        Nag_EndStateNotSet = 1206
        Nag_Feasible = 1207
        Nag_Optimal = 1208
        Nag_Deadpoint = 1209
        Nag_Weakmin = 1210
        Nag_Unbounded = 1211
        Nag_Infeasible = 1212
        Nag_Too_Many_Iter = 1213
        Nag_Hess_Too_Big = 1214
        Nag_Cycling = 1215
        Nag_Not_Converged = 1216
        Nag_Not_Kuhn_Tucker = 1217
        Nag_Deriv_Error = 1218
        Nag_Hess_Indefinite = 1219
        Nag_Basis_Ill_Cond = 1220
        Nag_Basis_Singular = 1221
        Nag_Out_Of_Workspace = 1222
        Nag_MIP_Best_ISol = 1223
        Nag_MIP_Stop_First_ISol = 1224
        Nag_MIP_No_ISol = 1225
        Nag_MIP_Root_Unbounded = 1226
        Nag_MIP_Root_Infeasible = 1227
        Nag_MIP_Root_Max_Itn = 1228
        Nag_MIP_Root_Big_Hess = 1229
        Nag_MIP_Max_Itn_ISol = 1230
        Nag_MIP_Max_Nodes_ISol = 1231
        Nag_MIP_Big_Hess_ISol = 1232
        Nag_MIP_Max_Depth_ISol = 1233
        Nag_MIP_Big_Hess_No_ISol = 1234
        Nag_MIP_Max_Itn_No_ISol = 1235
        Nag_MIP_Max_Nodes_No_ISol = 1236
        Nag_MIP_Max_Depth_No_ISol = 1237
        Nag_MIP_User_Stop = 1238
    End Enum
    Public Enum Nag_EquilibrationType
        Nag_NoEquilibration = 2000
        Nag_Equilibrated = 2001
        Nag_RowEquilibration = 2002
        Nag_ColumnEquilibration = 2003
        Nag_RowAndColumnEquilibration = 2004
    End Enum
    Public Enum Nag_ErrorAssess
        Nag_ErrorAssess_off = 1097
        Nag_ErrorAssess_on = 1098
    End Enum
    ''' <summary>
    ''' Nag_Mixed and Nag_Default share the value 1089, so they are interchangeable when passed, and
    ''' converting 1089 back to a name may yield either one.
    ''' </summary>
    Public Enum Nag_ErrorControl
        Nag_Relative = 1087
        Nag_Absolute = 1088
        Nag_Mixed = 1089
        Nag_Default = 1089
    End Enum
    Public Enum Nag_ErrorDistn
        Nag_NormalDistn = 1481
        Nag_Tdistn = 1482
    End Enum
    Public Enum Nag_EstimatesOption
        Nag_EstimatesOrig = 2610
        Nag_EstimatesStand = 2611
    End Enum
    ''' <summary>
    ''' Unlike most enumerations here, this one starts at 0, so a default-initialized field already
    ''' equals Nag_NumericalJacobian.
    ''' </summary>
    Public Enum Nag_EvaluateJacobian
        Nag_NumericalJacobian = 0
        Nag_AnalyticalJacobian = 1
        Nag_DefaultJacobian = 2
        Nag_AnalyticalStructJacobian = 3
        Nag_NumericalStructJacobian = 4
    End Enum
    Public Enum Nag_ExpSmoothType
        Nag_SingleExponential = 2580
        Nag_BrownsExponential = 2581
        Nag_LinearHolt = 2582
        Nag_AdditiveHoltWinters = 2583
        Nag_MultiplicativeHoltWinters = 2584
    End Enum
    ''' <summary>
    ''' Three doubles with no padding, 24 bytes on any bitness.
    ''' </summary>
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential)> _
        Public Structure Nag_FDIntSt
        Dim hfd As Double
        Dim hcd As Double
        Dim errmax As Double
    End Structure
    Public Enum Nag_FacMat
        Nag_DataCorr = 1415
        Nag_DataCovar = 1416
        Nag_MatCorr_Covar = 1417
    End Enum
    Public Enum Nag_FacRotation
        Nag_FacRotate = 1420
        Nag_FacNoRotate = 1421
    End Enum
    Public Enum Nag_FacScoreMethod
        Nag_FacScoreRegsn = 1418
        Nag_FacScoreBart = 1419
    End Enum
    Public Enum Nag_FactoredFormType
        Nag_Factored = 2010
        Nag_NotFactored = 2011
        Nag_EquilibrateAndFactor = 2012
    End Enum
    Public Enum Nag_FullStepwise
        Nag_AddVar = 2140
        Nag_BeginBackward = 2141
        Nag_ColinearVar = 2142
        Nag_DropVar = 2143
        Nag_BeginForward = 2144
        Nag_NoRemoveVar = 2145
        Nag_BeginStepwise = 2146
        Nag_VarianceRatio = 2147
        Nag_FinishStepwise = 2148
    End Enum
    Public Enum Nag_FunType
        Nag_Deriv = 1170
        Nag_NoDeriv = 1171
        Nag_Function = 1172
    End Enum
    ''' <summary>
    ''' Places used before f_name, while Nag_E04_Opt begins with f_name, so shared field names do
    ''' not mean shared offsets between the options structures.
    ''' </summary>
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential)> _
      Public Structure Nag_G13_Opt
        Dim used As Nag_Boolean
        Dim f_name As IntPtr
        Dim init1 As Integer
        Dim init2 As Integer
        Dim cfixed As Nag_Boolean
        Dim criteria As Nag_Likelihood
        Dim max_iter As Integer
        Dim alpha As Double
        Dim beta As Double
        Dim delta As Double
        Dim gamma As Double
        Dim iter As Integer
        Dim cm As IntPtr
        Dim tdcm As Integer
        Dim nag_cm As Integer
        Dim res As IntPtr
        Dim lenres As Integer
        Dim nag_res As Integer
        Dim zt As IntPtr
        Dim tdzt As Integer
        Dim nag_zt As Integer
        Dim noise As IntPtr
        Dim nag_noise As Integer
        Dim isttf As Integer
        Dim sttf As IntPtr
        Dim nag_sttf As Integer
        Dim nsttf As Integer
        Dim print_level As Nag_PrintType
        Dim list As Nag_Boolean
        Dim print_fun As NAG_G13_PRINTFUN_DELEGATE
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=512)> _
        Dim outfile() As Byte
    End Structure
    ''' <summary>
    ''' Embeds Nag_Grad_Chk_St and two Nag_SimSt values by value, so their fields are laid out
    ''' inline here; any change to those structures shifts every later offset in this one.
    ''' </summary>
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential)> _
      Public Structure Nag_GPrintSt
        Dim g_chk As Nag_Grad_Chk_St
        Dim nfdiff As Integer
        Dim ncdiff As Integer
        Dim nf_const As Integer
        Dim nc_const As Integer
        Dim deriv_level As Nag_DerivSet
        Dim old_deriv_level As Nag_DerivSet
        Dim f_sim As Nag_SimSt
        Dim c_sim As Nag_SimSt
        Dim f_comp As IntPtr
        Dim c_comp As IntPtr
        Dim intervals As IntPtr
        Dim print_deriv As Nag_DPrintType
    End Structure
    Public Enum Nag_Garch_Est_Initial_Type
        Nag_Garch_Est_Initial_True = 1561
        Nag_Garch_Est_Initial_False = 1562
    End Enum
    Public Enum Nag_Garch_Stationary_Type
        Nag_Garch_Stationary_True = 1559
        Nag_Garch_Stationary_False = 1560
    End Enum
    Public Enum Nag_GaussFormulae
        Nag_Legendre = 1081
        Nag_Rational = 1082
        Nag_Laguerre = 1083
        Nag_Hermite = 1084
    End Enum
    Public Enum Nag_GradChk
        Nag_ChkNotSet = 1136
        Nag_NoCheck = 1137
        Nag_SimpleCheck = 1138
        Nag_CheckObj = 1139
        Nag_CheckCon = 1140
        Nag_CheckObjCon = 1141
        Nag_XSimpleCheck = 1142
        Nag_XCheckObj = 1143
        Nag_XCheckCon = 1144
        Nag_XCheckObjCon = 1145
    End Enum
    ''' <summary>
    ''' Six 4-byte fields, 24 bytes on any bitness; this size sets where nfdiff begins in
    ''' Nag_GPrintSt.
    ''' </summary>
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential)> _
     Public Structure Nag_Grad_Chk_St
        Dim type As Nag_GradChk
        Dim obj_start As Integer
        Dim obj_stop As Integer
        Dim con_start As Integer
        Dim con_stop As Integer
        Dim g_error As Integer
    End Structure
    Public Enum Nag_GroupCovars
        Nag_EqualCovar = 1422
        Nag_NotEqualCovar = 1423
    End Enum
    ''' <summary>
    ''' Repeats many Nag_E04_Opt field names (print_fun, outfile, the name buffers, crnames,
    ''' infinity) in a different order, so data must be copied field by field, never as a memory
    ''' block.
    ''' </summary>
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential)> _
     Public Structure Nag_H02_Opt
        Dim f_name As IntPtr
        Dim f_longname As IntPtr
        Dim prob As Nag_MIP_ProbType
        Dim init1 As Integer
        Dim init2 As Integer
        Dim used As Nag_Boolean
        Dim list As Nag_Boolean
        Dim print_level As Nag_PrintType
        Dim print_fun As NAG_H02_PRINTFUN_DELEGATE
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=512)> _
        Dim outfile() As Byte
        Dim max_iter As Integer
        Dim inf_bound As Double
        Dim feas_tol As Double
        Dim hrows As Integer
        Dim max_df As Integer
        Dim rank_tol As Double
        Dim first_soln As Nag_Boolean
        Dim max_depth As Integer
        Dim max_nodes As Integer
        Dim int_obj_bound As Double
        Dim soln_tol As Double
        Dim int_tol As Double
        Dim nodsel As Nag_Node_Selection
        Dim varsel As Nag_Var_Selection
        Dim branch_dir As Nag_Branch_Direction
        Dim priority As IntPtr
        Dim lower As IntPtr
        Dim upper As IntPtr
        Dim lambda As IntPtr
        Dim state As IntPtr
        Dim nag_lower As Integer
        Dim nag_upper As Integer
        Dim nag_state As Integer
        Dim nag_lambda As Integer
        ''' <summary>
        ''' Same 9-byte inline name layout as in Nag_E04_Opt; each array needs upper bound 8.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=9)> _
        Dim prob_name() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=9)> _
        Dim obj_name() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=9)> _
        Dim bnd_name() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=9)> _
        Dim rhs_name() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=9)> _
        Dim range_name() As Byte
        Dim crnames As IntPtr
        Dim nag_crnames As Integer
        Dim col_lo_default As Double
        Dim col_up_default As Double
        Dim infinity As Double
        Dim ncol_approx As Integer
        Dim nrow_approx As Integer
        Dim output_level As Nag_OutputType
        Dim n_ivar As Integer
        Dim dbg As Nag_Boolean
        Dim dbg_rt As Nag_Boolean
        Dim dbg_rqip As Nag_Boolean
        ''' <summary>
        ''' Nag_EndState values start at 1206, so a zero-initialized dbg_es matches no member.
        ''' </summary>
        Dim dbg_es As Nag_EndState
    End Structure
    Public Enum Nag_HessianType
        Nag_HessianNotSet = 1614
        Nag_HessianFull = 1615
        Nag_HessianLimited = 1616
    End Enum
    Public Enum Nag_HowManyType
        Nag_ComputeAll = 1037
        Nag_BackTransform = 1038
        Nag_ComputeSelected = 1039
    End Enum
    Public Enum Nag_IncSignZeros
        Nag_IncSignZerosY = 1483
        Nag_IncSignZerosN = 1484
    End Enum
    Public Enum Nag_IncludeIntercept
        Nag_Intercept = 2840
        Nag_NoIntercept = 2841
    End Enum
    Public Enum Nag_IncludeMean
        Nag_MeanInclude = 1358
        Nag_MeanZero = 1359
    End Enum
    ''' <summary>
    ''' Used by Nag_E04_Opt.init_state; all values are nonzero, which is why the structure's default
    ''' 0 has no name here.
    ''' </summary>
    Public Enum Nag_InitType
        Nag_InitNotSet = 1176
        Nag_Init_None = 1177
        Nag_Init_F_G_H = 1178
        Nag_Init_All = 1179
        Nag_Init_H_S = 1180
    End Enum
End Module
