Option Strict Off
Option Explicit On

Partial Module nag_declarations

    ''' <summary>
    ''' Members carry explicit codes, so CInt(Nag_UserVec) is 1041. Converting 1042 to this type
    ''' raises no error; the variable just holds a value that matches no member, and ToString
    ''' returns "1042".
    ''' </summary>
    Public Enum Nag_InitVecType
        Nag_NoVec = 1040
        Nag_UserVec = 1041
    End Enum
    ''' <summary>
    ''' Members are not declared in value order. Enum.GetValues, and any sort by value, put
    ''' Nag_ContinueNoUpdate (2170) first and Nag_InitialValuesSupplied (2172) last, so neither the
    ''' declaration position nor the GetValues position can be used as an index into these choices.
    ''' </summary>
    Public Enum Nag_InitialValues
        Nag_InitialValuesSupplied = 2172
        Nag_ContinueNoUpdate = 2170
        Nag_ContinueAndUpdate = 2171
    End Enum
    Public Enum Nag_InitializeA
        Nag_InitializeI = 1471
        Nag_InputA = 1472
    End Enum
    ''' <summary>
    ''' The five codes 1462 to 1466 have no gaps. A range test of 1462 through 1466 therefore gives
    ''' the same answer as Enum.IsDefined for this type.
    ''' </summary>
    Public Enum Nag_IntervalType
        Nag_TukeyInterval = 1462
        Nag_BonferroniInterval = 1463
        Nag_DunnInterval = 1464
        Nag_FisherInterval = 1465
        Nag_ScheffeInterval = 1466
    End Enum
    ''' <summary>
    ''' The eight consecutive codes run from 1044 to 1051. Nag_InitVecType (1040, 1041) and
    ''' Nag_SignType (1042, 1043) take the codes just below, so a value converted into the wrong one
    ''' of these types falls outside this block.
    ''' </summary>
    Public Enum Nag_JobType
        Nag_DoBoth = 1044
        Nag_EigVals = 1045
        Nag_DoNothing = 1046
        Nag_Permute = 1047
        Nag_Schur = 1048
        Nag_Scale = 1049
        Nag_Subspace = 1050
        Nag_EigVecs = 1051
    End Enum
    Public Enum Nag_KernelForm
        Nag_NoCentroSymm = 2760
        Nag_CentroSymmOdd = 2761
        Nag_CentroSymmEven = 2762
        Nag_CentroSymmNeither = 2763
    End Enum
    ''' <summary>
    ''' The three LARS enumerations use separate blocks: 4000 to 4003 here, 4010 to 4013 and 4020 to
    ''' 4024. A code from one block never equals a member of either of the other two types.
    ''' </summary>
    Public Enum Nag_LARSModelType
        Nag_LARS_LAR = 4000
        Nag_LARS_ForwardStagewise = 4001
        Nag_LARS_LASSO = 4002
        Nag_LARS_PositiveLASSO = 4003
    End Enum
    Public Enum Nag_LARSPreProcess
        Nag_LARS_None = 4010
        Nag_LARS_Centered = 4011
        Nag_LARS_Normalized = 4012
        Nag_LARS_CenteredNormalized = 4013
    End Enum
    Public Enum Nag_LARSTargetType
        Nag_LARS_StepNumber = 4020
        Nag_LARS_ScaledNorm = 4021
        Nag_LARS_ProportionScaledNorm = 4022
        Nag_LARS_UnscaledNorm = 4023
        Nag_LARS_ProportionUnscaledNorm = 4024
    End Enum
    ''' <summary>
    ''' Nag_LCCDefault is an ordinary member with the value 1350. A field of this type left at its
    ''' default holds 0, which is not Nag_LCCDefault, so the default member has to be assigned
    ''' explicitly.
    ''' </summary>
    Public Enum Nag_LCCMethod
        Nag_LCCPan = 1348
        Nag_LCCImhof = 1349
        Nag_LCCDefault = 1350
    End Enum
    Public Enum Nag_LabelType
        Nag_NoLabels = 1603
        Nag_IntegerLabels = 1604
        Nag_CharacterLabels = 1605
    End Enum
    Public Enum Nag_LeftVecsType
        Nag_LeftVecs = 2080
        Nag_NotLeftVecs = 2081
        Nag_LeftSpan = 2082
        Nag_NotLeftWork = 2083
        Nag_LeftVecsCtol = 2084
    End Enum
    ''' <summary>
    ''' The not-set member is the code 1530, not zero. An uninitialized variable of this type holds
    ''' 0 and differs from Nag_CriteriaNotSet in any comparison.
    ''' </summary>
    Public Enum Nag_Likelihood
        Nag_CriteriaNotSet = 1530
        Nag_LeastSquares = 1531
        Nag_Exact = 1532
        Nag_Marginal = 1533
    End Enum
    Public Enum Nag_LinAlgOption
        Nag_LinAlgFull = 1119
        Nag_LinAlgBand = 1120
        Nag_LinAlgSparse = 1121
    End Enum
    Public Enum Nag_LinFun
        Nag_LinFunNotSet = 1173
        Nag_Lin_Deriv = 1174
        Nag_Lin_NoDeriv = 1175
    End Enum
    ''' <summary>
    ''' The eight link codes run without gaps from 1366 to 1373. Declaration order and value order
    ''' are the same, so Enum.GetValues returns them as written.
    ''' </summary>
    Public Enum Nag_Link
        Nag_Expo = 1366
        Nag_Iden = 1367
        Nag_Log = 1368
        Nag_Sqrt = 1369
        Nag_Reci = 1370
        Nag_Logistic = 1371
        Nag_Probit = 1372
        Nag_Compl = 1373
    End Enum
    Public Enum Nag_LoggedSpectra
        Nag_Unlogged = 1541
        Nag_Logged = 1542
    End Enum
    Public Enum Nag_MCMethod
        Nag_OneIteration = 1085
        Nag_ManyIterations = 1086
    End Enum
    Public Enum Nag_MCSInitMethod
        Nag_SimpleBdry = 2670
        Nag_SimpleOffBdry = 2671
        Nag_Linesearch = 2672
        Nag_UserSet = 2673
        Nag_Random = 2674
    End Enum
    ''' <summary>
    ''' Nag_MIP_TypeNotSet (1570) is the lowest code, and the five named problem types follow
    ''' consecutively up to 1575.
    ''' </summary>
    Public Enum Nag_MIP_ProbType
        Nag_MIP_TypeNotSet = 1570
        Nag_MILP = 1571
        Nag_MIQP1 = 1572
        Nag_MIQP2 = 1573
        Nag_MIQP3 = 1574
        Nag_MIQP4 = 1575
    End Enum
    Public Enum Nag_MahalDist
        Nag_SamplePoints = 1424
        Nag_GroupMeans = 1425
    End Enum
    Public Enum Nag_MatFunType
        Nag_Exp = 2830
        Nag_Sin = 2831
        Nag_Cos = 2832
        Nag_Sinh = 2833
        Nag_Cosh = 2834
        Nag_Loga = 2835
    End Enum
    Public Enum Nag_MatUpdate
        Nag_MatUp = 1431
        Nag_NoMatUp = 1432
    End Enum
    Public Enum Nag_MatrixType
        Nag_GeneralMatrix = 1606
        Nag_LowerMatrix = 1607
        Nag_UpperMatrix = 1608
    End Enum
    Public Enum Nag_MeshSet
        Nag_DefInitMesh = 1090
        Nag_UserInitMesh = 1091
    End Enum
    Public Enum Nag_MeshType
        Nag_UniformMesh = 1117
        Nag_CustomMesh = 1118
    End Enum
    Public Enum Nag_ModeRNG
        Nag_InitializeReference = 2160
        Nag_GenerateFromReference = 2161
        Nag_InitializeAndGenerate = 2162
        Nag_GenerateWithoutReference = 2163
    End Enum
    Public Enum Nag_MomentType
        Nag_RatioMoments = 1353
        Nag_LinearRatio = 1354
        Nag_QuadRatio = 1355
    End Enum
    Public Enum Nag_NearCorr_ProbType
        Nag_LowerBound = 2810
        Nag_WeightedNorm = 2811
        Nag_Both = 2812
    End Enum
    ''' <summary>
    ''' This type is the one stored in Nag_Search_State.node_status. A default Nag_Search_State
    ''' holds 0 there, which is below the lowest member (1590), so Enum.IsDefined reports False
    ''' until a status is written.
    ''' </summary>
    Public Enum Nag_NodeStatus
        Nag_NS_NotSet = 1590
        Nag_NS_NotSolved = 1591
        Nag_NS_NotBranched = 1592
        Nag_NS_Integer = 1593
        Nag_NS_Bounded = 1594
        Nag_NS_Infeasible = 1595
        Nag_NS_Terminated = 1596
    End Enum
    Public Enum Nag_Node_Selection
        Nag_NodSel_NotSet = 1576
        Nag_Deep_Search = 1577
        Nag_Broad_Search = 1578
        Nag_MinObj_Search = 1579
        Nag_DeepBroad_Search = 1580
        Nag_DeepMinObj_Search = 1581
    End Enum
    ''' <summary>
    ''' The codes have gaps at 172 and 176. CType(172, Nag_NormType) is accepted silently, and
    ''' ToString on it gives "172" rather than a member name.
    ''' </summary>
    Public Enum Nag_NormType
        Nag_OneNorm = 171
        Nag_TwoNorm = 173
        Nag_FrobeniusNorm = 174
        Nag_InfNorm = 175
        Nag_MaxNorm = 177
        Nag_RealMaxNorm = 178
    End Enum
    Public Enum Nag_ODEMethod
        Nag_Adams = 2750
        Nag_BDF = 2751
    End Enum
    ''' <summary>
    ''' In a Structure, fields declared with Dim are Public, and the default sequential layout makes
    ''' their order and types fix the unmanaged offsets. Assigning the record copies every field by
    ''' value. The IntPtr members are copied as bare addresses, so both copies refer to the same
    ''' unmanaged memory.
    ''' </summary>
    Public Structure Nag_ODE_Adams
        Dim init1 As Integer
        Dim init2 As Integer
        Dim neqf As Integer
        Dim neqg As Integer
        Dim state As Nag_Start 'Nag_Start
        Dim alter_g As Nag_Boolean 'Nag_Boolean
        Dim sophist As Nag_Boolean 'Nag_Boolean
        Dim vectol As Nag_Boolean 'Nag_Boolean
        ''' <summary>
        ''' The tolerances are stored as addresses, not as Double arrays. Reading them from managed
        ''' code takes Marshal.Copy into a Double array whose length the caller already knows,
        ''' because the record stores no length beside the pointer.
        ''' </summary>
        Dim a_tol As IntPtr
        Dim rtol As IntPtr
        Dim crit As Nag_Boolean 'Nag_Boolean
        Dim tcrit As Double
        Dim one_step As Nag_Boolean 'Nag_Boolean
        Dim hmax As Double
        Dim max_step As Integer
        Dim root As Nag_Boolean 'Nag_Boolean
        Dim badcmp As Integer
        Dim hnext As Double
        Dim hlast As Double
        Dim tolfac As Double
        Dim tcurr As Double
        Dim nsuccess As Integer
        Dim nfail As Integer
        Dim ord_last As Integer
        Dim ord_next As Integer
        ''' <summary>
        ''' This group of IntPtr fields holds raw unmanaged addresses. The structure does not
        ''' allocate or release what they point to, and a default instance has IntPtr.Zero in each
        ''' one.
        ''' </summary>
        Dim events As IntPtr
        Dim resids As IntPtr
        Dim yp As IntPtr
        Dim yy As IntPtr
        Dim p As IntPtr
        Dim phi As IntPtr
        Dim qwc_state As Integer
        Dim qfc_state As Integer
        Dim giwork As IntPtr
        Dim siwork As IntPtr
        Dim w As IntPtr
        Dim gwork As IntPtr
        Dim swork As IntPtr
        Dim free As IntPtr
        Dim index As Integer
        Dim type As Integer
        Dim ad02qf As Nag_ad02 'Nag_ad02
        Dim bd02qf As Nag_bd02 'Nag_bd02
        Dim crash As Nag_Boolean 'Nag_Boolean
        Dim izflag As Integer
        Dim dd02qf As Nag_dd02 'Nag_dd02
        Dim ed02qf As Nag_ed02 'Nag_ed02
        Dim fd02qf As Nag_fd02 'Nag_fd02
        Dim gd02qf As Nag_gd02 'Nag_gd02
        Dim kroo As Integer
        Dim jd02qf As Nag_jd02 'Nag_jd02
        Dim kd02qf As Nag_kd02 'Nag_kd02
    End Structure
    ''' <summary>
    ''' Uses sequential layout as well: each field's position and width decide where the native side
    ''' finds it. Keep the order and the Integer, Double and IntPtr types exactly as declared.
    ''' </summary>
    Public Structure Nag_ODE_RK
        Dim free As IntPtr
        Dim work As IntPtr
        Dim ad02pd As Nag_ad02pd 'Nag_ad02pd
        Dim bd02pd As Nag_bd02pd 'Nag_bd02pd
        Dim cd02pd As Nag_cd02pd 'Nag_cd02pd
        Dim dd02pd As Nag_dd02pd 'Nag_dd02pd
        Dim ed02pd As Nag_ed02pd 'Nag_ed02pd
        Dim fd02pd As Nag_fd02pd 'Nag_fd02pd
        Dim gd02pd As Nag_gd02pd 'Nag_gd02pd
        Dim hd02pd As Nag_hd02pd 'Nag_hd02pd
        Dim jd02pd As Nag_jd02pd 'Nag_jd02pd
        Dim init1 As Integer
        Dim init2 As Integer
        Dim utend As Double
        Dim tlast As Double
        Dim chkeff As Nag_Boolean 'Nag_Boolean
        Dim ntend As Integer
        Dim havg As Double
        Dim errold As Double
        Dim phase2 As Nag_Boolean 'Nag_Boolean
        Dim ynew As Integer
        Dim ypold As Integer
        Dim jflstp As Integer
        Dim nwntsv As Integer
        Dim startp As Integer
        Dim inintp As Nag_Boolean 'Nag_Boolean
        ''' <summary>
        ''' ByValArray with SizeConst 8 lays out eight Integers (32 bytes) inline in the unmanaged
        ''' record instead of a pointer. A default Nag_ODE_RK leaves the managed array Nothing, so
        ''' svsta must be created with eight elements, for example with ReDim svsta(7), before its
        ''' elements are read or written from managed code.
        ''' </summary>
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Dim svsta() As Integer
        Dim totfcn As Integer
        Dim stpcst As Integer
        Dim waste As Double
        Dim stpsok As Integer
        Dim hnext As Double
        Dim wrkint As IntPtr
        Dim save_nwant As Integer
    End Structure
    Public Enum Nag_ObserverForm
        Nag_UH_Observer = 1551
        Nag_LH_Observer = 1552
    End Enum
    Public Enum Nag_OptimOpt
        Nag_PWM = 2660
        Nag_MOM = 2661
        Nag_MOMMLE = 2662
        Nag_PWMMLE = 2663
    End Enum
    Public Enum Nag_OptionLOO
        Nag_WantLOO = 2640
        Nag_NoLOO = 2641
    End Enum
    Public Enum Nag_OptionType
        Nag_EuropeanCall = 1113
        Nag_AmericanCall = 1114
        Nag_EuropeanPut = 1115
        Nag_AmericanPut = 1116
    End Enum
    ''' <summary>
    ''' Only the codes 101 and 102 are named. A field of this type left at its default is 0 and
    ''' matches neither order.
    ''' </summary>
    Public Enum Nag_OrderType
        Nag_RowMajor = 101
        Nag_ColMajor = 102
    End Enum
    Public Enum Nag_OsherVersion
        Nag_OsherOriginal = 1122
        Nag_OsherPhysical = 1123
    End Enum
    Public Enum Nag_OutputType
        Nag_OutputNotSet = 1563
        Nag_NoOutput = 1564
        Nag_MPS_Summary = 1565
        Nag_MPS_List = 1566
    End Enum
    Public Enum Nag_ParaEstimates
        Nag_ParaSupplied = 1496
        Nag_ParaEstimated = 1497
    End Enum
    Public Enum Nag_ParaOption
        Nag_NoPara = 2630
        Nag_OrigPara = 2631
        Nag_StandPara = 2632
    End Enum
    Public Enum Nag_Parity
        ''' <summary>
        ''' The S suffix makes these Short literals. They widen to the enum's Integer underlying
        ''' type, so Nag_Odd is 1 and Nag_Even is 2.
        ''' </summary>
        Nag_Odd = &H1S
        Nag_Even = &H2S
    End Enum
    Public Enum Nag_Perturb
        Nag_PerturbOn = 2800
        Nag_PerturbOff = 2801
    End Enum
    Public Enum Nag_PopVar
        Nag_PopVarEqual = 1473
        Nag_PopVarNotEqual = 1474
    End Enum
    Public Enum Nag_PredictError
        Nag_BIC = 2600
        Nag_FPE = 2601
        Nag_LOOCV = 2602
        Nag_EUV = 2603
        Nag_GCV = 2604
        Nag_UEV = 2605
    End Enum
    Public Enum Nag_Preprocess
        Nag_ColpivRrank = 2780
        Nag_ColpivRrankCond = 2781
        Nag_FullpivRrank = 2782
        Nag_FullpivRrankCond = 2783
        Nag_ColpivSVrankAbs = 2784
        Nag_ColpivSVrankRel = 2785
    End Enum
    Public Enum Nag_PrinCompMat
        Nag_MatCorrelation = 1393
        Nag_MatStandardised = 1394
        Nag_MatSumSq = 1395
        Nag_MatVarCovar = 1396
    End Enum
    Public Enum Nag_PrinCompScores
        Nag_ScoresStand = 1397
        Nag_ScoresNotStand = 1398
        Nag_ScoresUnitVar = 1399
        Nag_ScoresEigenval = 1400
    End Enum
    ''' <summary>
    ''' Twelve consecutive codes run from 1124 to 1135. Nag_PrintNotSet (1124) is a real member,
    ''' distinct from the zero held by an unassigned variable.
    ''' </summary>
    Public Enum Nag_PrintType
        Nag_PrintNotSet = 1124
        Nag_NoPrint = 1125
        Nag_Soln_Root = 1126
        Nag_Soln = 1127
        Nag_Iter = 1128
        Nag_Iter_Long = 1129
        Nag_Soln_Root_Iter = 1130
        Nag_Soln_Iter = 1131
        Nag_Soln_Iter_Long = 1132
        Nag_Soln_Iter_Const = 1133
        Nag_Soln_Iter_Diag = 1134
        Nag_Soln_Iter_Full = 1135
    End Enum
    Public Enum Nag_PriorProbability
        Nag_EqualPrior = 1428
        Nag_GroupSizePrior = 1429
        Nag_UserPrior = 1430
    End Enum
    ''' <summary>
    ''' Nineteen consecutive codes run from 1187 to 1205, with the not-set member first at 1187.
    ''' </summary>
    Public Enum Nag_ProblemType
        Nag_ProbTypeNotSet = 1187
        Nag_FP = 1188
        Nag_LP = 1189
        Nag_QP1 = 1190
        Nag_QP2 = 1191
        Nag_QP3 = 1192
        Nag_QP4 = 1193
        Nag_LS1 = 1194
        Nag_LS2 = 1195
        Nag_LS3 = 1196
        Nag_LS4 = 1197
        Nag_SparseFP = 1198
        Nag_SparseLP = 1199
        Nag_SparseQP = 1200
        Nag_SparseFPE = 1201
        Nag_SparseFPL = 1202
        Nag_SparseFPS = 1203
        Nag_SparseQPP = 1204
        Nag_SparseQPS = 1205
    End Enum
    Public Enum Nag_PsiFun
        Nag_PsiNotSet = 1378
        Nag_Lsq = 1379
        Nag_HuberFun = 1380
        Nag_HampelFun = 1381
        Nag_AndrewFun = 1382
        Nag_TukeyFun = 1383
    End Enum
    ''' <summary>
    ''' The two counts come first and the four IntPtr fields follow. Keep this order, because the
    ''' progress data is read back by field offset.
    ''' </summary>
    Public Structure Nag_QuadProgress
        ''' <summary>
        ''' Worked offsets: num_subint is at 0 and fun_count at 4, so sub_int_beg_pts starts at
        ''' offset 8 whether pointers are 4 or 8 bytes. The whole record is 24 bytes with 4-byte
        ''' pointers and 40 bytes with 8-byte pointers.
        ''' </summary>
        Dim num_subint As Integer
        Dim fun_count As Integer
        Dim sub_int_beg_pts As IntPtr
        Dim sub_int_end_pts As IntPtr
        Dim sub_int_result As IntPtr
        Dim sub_int_error As IntPtr
    End Structure
    ''' <summary>
    ''' The three Integer counts precede the three IntPtr fields. As with the other records, the field
    ''' order is part of the contract with the native code.
    ''' </summary>
    Public Structure Nag_QuadSubProgress
        ''' <summary>
        ''' Worked offsets: the three Integers fill bytes 0 to 11. With 4-byte pointers,
        ''' interval_error is at 12 and the record is 24 bytes. With 8-byte pointers, IntPtr aligns
        ''' to 8, so four bytes of padding put interval_error at 16 and the record is 40 bytes.
        ''' </summary>
        Dim intervals As Integer
        Dim fun_count As Integer
        Dim subints_per_interval As Integer
        Dim interval_error As IntPtr
        Dim interval_result As IntPtr
        Dim interval_flag As IntPtr
    End Structure
    Public Enum Nag_QuadType
        Nag_Quad_Gauss_Legendre = 2710
        Nag_Quad_Gauss_Jacobi = 2711
        ''' <summary>
        ''' Each _Adjusted name is an alias with the same value as the name above it, and
        ''' Gauss_Legendre has no alias. Passing either name of a pair sends the same code, a Select
        ''' Case cannot tell the pair apart, and ToString on such a value may return either name.
        ''' </summary>
        Nag_Quad_Gauss_Jacobi_Adjusted = 2711
        Nag_Quad_Gauss_Exponential = 2712
        Nag_Quad_Gauss_Exponential_Adjusted = 2712
        Nag_Quad_Gauss_Laguerre = 2713
        Nag_Quad_Gauss_Laguerre_Adjusted = 2713
        Nag_Quad_Gauss_Hermite = 2714
        Nag_Quad_Gauss_Hermite_Adjusted = 2714
        Nag_Quad_Gauss_Rational = 2715
        Nag_Quad_Gauss_Rational_Adjusted = 2715
    End Enum
    Public Enum Nag_QuadWeight
        Nag_Alg = 1072
        Nag_Alg_loga = 1073
        Nag_Alg_logb = 1074
        Nag_Alg_loga_logb = 1075
    End Enum
    Public Enum Nag_QuasiRandom_Scrambling
        Nag_NoScrambling = 2590
        Nag_OwenLike = 2591
        Nag_FaureTezuka = 2592
        Nag_OwenFaureTezuka = 2593
    End Enum
    ''' <summary>
    ''' The values are declared out of order (1624, 1627, 1626), and 1625 has no name.
    ''' Enum.GetValues returns Sobol, Nied, SobolA659.
    ''' </summary>
    Public Enum Nag_QuasiRandom_Sequence
        Nag_QuasiRandom_Sobol = 1624
        Nag_QuasiRandom_SobolA659 = 1627
        Nag_QuasiRandom_Nied = 1626
    End Enum
    Public Enum Nag_RCIMethod
        Nag_RCI_Exact = 1479
        Nag_RCI_Approx = 1480
    End Enum
    Public Enum Nag_RCondType
        Nag_NotRCond = 2050
        Nag_RCondEigVals = 2051
        Nag_RCondLeft = 2052
        Nag_RCondRight = 2053
        Nag_RCondEigVecs = 2053
        Nag_RCondBoth = 2053
    End Enum
    Public Enum Nag_RFP_Store
        Nag_RFP_Normal = 2700
        Nag_RFP_Trans = 2701
        Nag_RFP_ConjTrans = 2702
    End Enum
    ''' <summary>
    ''' Nag_RK_task takes 1092 and 1093, just below this block of 1094 to 1096. The two types sit
    ''' next to each other in value but have no overlapping members.
    ''' </summary>
    Public Enum Nag_RK_method
        Nag_RK_2_3 = 1094
        Nag_RK_4_5 = 1095
        Nag_RK_7_8 = 1096
    End Enum
    Public Enum Nag_RK_task
        Nag_RK_range = 1092
        Nag_RK_onestep = 1093
    End Enum
    Public Enum Nag_RangeStat
        Nag_UseRange = 1543
        Nag_UseSD = 1544
    End Enum
    Public Enum Nag_RangeType
        Nag_AllValues = 1054
        Nag_Interval = 1055
        Nag_Indices = 1056
    End Enum
    Public Enum Nag_RegType
        Nag_RegNotSet = 1374
        Nag_HuberReg = 1375
        Nag_MallowsReg = 1376
        Nag_SchweppeReg = 1377
    End Enum
    Public Enum Nag_RegularizedType
        Nag_Regularized = 2910
        Nag_NotRegularized = 2911
    End Enum
    Public Enum Nag_RightVecsType
        Nag_RightVecs = 2090
        Nag_NotRightVecs = 2091
        Nag_RightVecsJRots = 2092
        Nag_NotRightWork = 2093
        Nag_RightVecsMV = 2094
    End Enum
    Public Enum Nag_RotationLoading
        Nag_RoLoadStand = 1405
        Nag_RoLoadNotStand = 1406
    End Enum
    Public Enum Nag_RotationScale
        Nag_LsqScale = 1413
        Nag_NotLsqScale = 1414
    End Enum
    Public Enum Nag_ScaleCriterion
        Nag_Stress = 1452
        Nag_SStress = 1453
    End Enum
    Public Enum Nag_ScalePredictor
        Nag_PredNoScale = 2620
        Nag_PredStdScale = 2621
        Nag_PredUserScale = 2622
    End Enum
    Public Enum Nag_ScaleResType
        Nag_ScaleRes = 1601
        Nag_UnscaleRes = 1602
    End Enum
    ''' <summary>
    ''' The members are declared out of value order. Enum.GetValues returns them from 1257
    ''' (Nag_ScaleNotSet) to 1262 (Nag_NoScaleProvided), so Nag_ScaleProvided (1261) comes before
    ''' Nag_NoScaleProvided.
    ''' </summary>
    Public Enum Nag_ScaleType
        Nag_NoScale = 1258
        Nag_NoScaleProvided = 1262
        Nag_ScaleProvided = 1261
        Nag_ScaleNotSet = 1257
        Nag_RowColScale = 1259
        Nag_ExtraScale = 1260
    End Enum
    Public Enum Nag_Scores
        Nag_RankScores = 1335
        Nag_NormalScores = 1336
        Nag_BlomScores = 1337
        Nag_TukeyScores = 1338
        Nag_WaerdenScores = 1339
        Nag_SavageScores = 1340
    End Enum
    Public Enum Nag_SearchMatch
        Nag_First = 1599
        Nag_Last = 1600
    End Enum
    ''' <summary>
    ''' The trailing comments record the unmanaged type each field mirrors. An IntPtr marked double
    ''' * or Integer * is an address whose contents must be copied out, for example with
    ''' Marshal.Copy into an array of a length the caller knows. As a Structure, the record is
    ''' copied whole on each assignment or ByVal pass, so changes made to a copy are not seen in the
    ''' original.
    ''' </summary>
    Public Structure Nag_Search_State
        Dim m As Integer 'Integer
        Dim n As Integer 'Integer
        Dim numinf As Integer 'Integer
        ''' <summary>
        ''' Worked offsets: m, n and numinf occupy 0, 4 and 8. With 4-byte pointers, x lands at 12
        ''' and f at 16. With 8-byte pointers, padding moves x to 16 and f to 24, and both positions
        ''' are already 8-byte aligned for the Double.
        ''' </summary>
        Dim x As IntPtr 'double *
        Dim f As Double 'double
        Dim objf As Double 'double
        Dim g As IntPtr 'double *
        Dim diagt As IntPtr 'double *
        Dim fvec As IntPtr 'double *
        Dim fjac As IntPtr 'double *
        Dim conjac As IntPtr 'double *
        Dim tdj As Integer 'Integer
        Dim tdconjac As Integer 'Integer
        Dim dnstep As Double 'double
        Dim xk_norm As Double 'double
        Dim gpj_norm As Double 'double
        Dim cond As Double 'double
        Dim cond_h As Double 'double
        Dim cond_hz As Double 'double
        Dim cond_t As Double 'double
        Dim cond_r As Double 'double
        Dim iter_conv As Nag_Boolean 'Nag_Boolean
        Dim norm_gz_small As Nag_Boolean 'Nag_Boolean
        Dim violtn_small As Nag_Boolean 'Nag_Boolean
        Dim update_modified As Nag_Boolean 'Nag_Boolean
        Dim c_diff As Nag_Boolean 'Nag_Boolean
        Dim qp_not_feasible As Nag_Boolean 'Nag_Boolean
        Dim step_limit_exceeded As Nag_Boolean 'Nag_Boolean
        Dim refactor As Nag_Boolean 'Nag_Boolean
        Dim mgrmsg As IntPtr
        Dim norm_nlnviol As Double 'double
        Dim grade As Integer 'Integer
        Dim s As IntPtr 'double *
        Dim state As IntPtr 'Integer *
        Dim iter As Integer 'Integer
        Dim major_iter As Integer 'Integer
        Dim minor_iter As Integer 'Integer
        Dim nfun As Integer 'Integer
        Dim merit As Double 'double
        Dim violtn As Double 'double
        Dim penalty As Double 'double
        Dim itn As Integer 'Integer
        Dim nf As Integer 'Integer
        Dim nctotal As Integer 'Integer
        Dim lncons_val As IntPtr 'double *
        Dim major_iter_soln As Nag_Boolean 'Nag_Boolean
        Dim local_search As Nag_Boolean 'Nag_Boolean
        Dim nclin As Integer 'Integer
        Dim ncnlin As Integer 'Integer
        Dim nactiv As Integer 'Integer
        Dim jdel As Integer 'Integer
        Dim jadd As Integer 'Integer
        Dim ninf As Integer 'Integer
        Dim sum_infeasibilities As Double 'double
        Dim bnd As Integer 'Integer
        Dim lin As Integer 'Integer
        Dim nln As Integer 'Integer
        Dim t As IntPtr 'double *
        Dim tdt As Integer 'Integer
        Dim r As IntPtr 'double *
        Dim diagr As IntPtr 'double *
        Dim tdr As Integer 'Integer
        Dim nart As Integer 'Integer
        Dim nartm As Integer 'Integer
        Dim nrz As Integer 'Integer
        Dim nz As Integer 'Integer
        Dim norm_gz As Double 'double
        Dim norm_gf As Double 'double
        Dim nopt As Integer 'Integer
        Dim min_lm As Double 'double
        Dim condt As Double 'double
        Dim condr As Double 'double
        Dim rzz As Double 'double
        Dim rset As Nag_Boolean 'Nag_Boolean
        Dim ax As IntPtr 'double *
        Dim cx As IntPtr 'double *
        Dim nrank As Integer 'Integer
        Dim nfixed As Integer 'Integer
        Dim kx As IntPtr 'Integer *
        Dim kactive As IntPtr 'Integer *
        Dim lambda As IntPtr 'double *
        Dim bclambda As IntPtr 'double *
        Dim gq As IntPtr 'double *
        Dim jmax As Integer 'Integer
        Dim errmax As Double 'double
        Dim moved As Nag_Boolean 'Nag_Boolean
        Dim nmoved As Integer 'Integer
        Dim feasible As Nag_Boolean 'Nag_Boolean
        Dim rowerr As Nag_Boolean 'Nag_Boolean
        Dim first As Nag_Boolean 'Nag_Boolean
        Dim bl As IntPtr 'double *
        Dim bu As IntPtr 'double *
        Dim endstate As Nag_EndState 'Nag_EndState
        Dim gprint As IntPtr 'double *
        Dim fmin As Double 'double
        Dim fmax As Double 'double
        Dim simplex As IntPtr 'double *
        Dim prbtyp As IntPtr 'Integer *
        Dim tdfjac As Integer 'Integer
        Dim col As Nag_Boolean 'Nag_Boolean
        Dim index As Integer 'Integer
        Dim dnname As IntPtr 'Integer *
        Dim key As IntPtr 'Integer *
        Dim sstate As IntPtr
        Dim val As Double 'double
        Dim blo As Double 'double
        Dim bup As Double 'double
        Dim lmult As Double 'double
        Dim objg As Double 'double
        Dim just_feas As Nag_Boolean 'Nag_Boolean
        Dim qp As Nag_Boolean 'Nag_Boolean
        Dim pprice As Integer 'Integer
        Dim rgval As Double 'double
        Dim sb_add As Integer 'Integer
        Dim sb_leave As Integer 'Integer
        Dim b_leave As Integer 'Integer
        Dim bswap_leave As Integer 'Integer
        Dim pivot As Double 'double
        Dim nnz_l As Integer 'Integer
        Dim nnz_u As Integer 'Integer
        Dim ncp As Integer 'Integer
        Dim norm_rg As Double 'double
        Dim nsb As Integer 'Integer
        Dim root As Nag_Boolean 'Nag_Boolean
        Dim nnodes As Integer 'Integer
        Dim node_num As Integer 'Integer
        Dim parent_node As Integer 'Integer
        Dim crnames As IntPtr
        ''' <summary>
        ''' A default instance holds 0 here, which is none of the Nag_NodeStatus codes. Even
        ''' Nag_NS_NotSet (1590) must be assigned explicitly.
        ''' </summary>
        Dim node_status As Nag_NodeStatus 'Nag_NodeStatus
        Dim branch_index As Integer 'Integer
        Dim x_before As Double 'double
        Dim x_after As Double 'double
        Dim x_lo As Double 'double
        Dim x_up As Double 'double
        Dim depth As Integer 'Integer
        Dim posdef As Nag_Boolean 'Nag_Boolean
    End Structure
    Public Enum Nag_SelectMoments
        Nag_CumulantsOnly = 1351
        Nag_ComputeMoments = 1352
    End Enum
    Public Enum Nag_Select_Eigenvalues
        Nag_Select_Modulus = 1265
        Nag_Select_RealPart = 1266
    End Enum
    ''' <summary>
    ''' This is the only enumeration here with a member at zero. A default-initialized variable of
    ''' this type already equals Nag_SeriesGeneral, with no assignment needed.
    ''' </summary>
    Public Enum Nag_Series
        Nag_SeriesGeneral = 0
        Nag_SeriesEven = 1
        Nag_SeriesOdd = 2
    End Enum
    Public Enum Nag_SideType
        Nag_LeftSide = 141
        Nag_RightSide = 142
        Nag_BothSides = 143
    End Enum
    Public Enum Nag_SigmaEst
        Nag_SigmaNotSet = 1384
        Nag_SigmaRes = 1385
        Nag_SigmaConst = 1386
        Nag_SigmaChi = 1387
    End Enum
    Public Enum Nag_SigmaSimulEst
        Nag_SigmaSimul = 1391
        Nag_SigmaBypas = 1392
    End Enum
    Public Enum Nag_SignType
        Nag_Plus = 1042
        Nag_Minus = 1043
    End Enum
    Public Enum Nag_SignsType
        Nag_LowerMinus = 3050
        Nag_UpperMinus = 3051
    End Enum
    Public Structure Nag_SimSt
        ''' <summary>
        ''' Worked offsets: n_elements is at 0, then four bytes of padding align dir_deriv to 8, and
        ''' fd_approx follows at 16. Inserting another Integer before dir_deriv would use that
        ''' padding, while inserting a Double would shift every later field.
        ''' </summary>
        Dim n_elements As Integer
        Dim dir_deriv As Double
        Dim fd_approx As Double
        Dim correct As Nag_Boolean
        Dim max_error As Double
        Dim max_subfunction As Integer
        Dim max_constraint As Integer
    End Structure
    Public Enum Nag_SmoothFitType
        Nag_SmoothFitPartial = 1507
        Nag_SmoothFitQuick = 1508
        Nag_SmoothFitFull = 1509
    End Enum
    Public Enum Nag_SmoothParamMethods
        Nag_SmoothParamCV = 1510
        Nag_SmoothParamGCV = 1511
        Nag_SmoothParamDF = 1512
    End Enum
    Public Enum Nag_Smooth_Type
        Nag_4253H = 1505
        Nag_3RSSH = 1506
    End Enum
    Public Enum Nag_SolDeriv
        Nag_Sol = 1099
        Nag_Der = 1100
        Nag_SolDer = 1101
    End Enum
    Public Enum Nag_SolveSystem
        Nag_LDLTX = 1267
        Nag_LDX = 1268
        Nag_DLTX = 1269
        Nag_LLTX = 1270
        Nag_LX = 1271
        Nag_LTX = 1272
    End Enum
    Public Enum Nag_SortEigValsType
        Nag_NoSortEigVals = 2110
        Nag_SortEigVals = 2111
    End Enum
    Public Enum Nag_SortOrder
        Nag_Ascending = 1597
        Nag_Descending = 1598
        ''' <summary>
        ''' Nag_Unsorted (500013) lies far outside the 1597 to 1598 block of the other two members.
        ''' A range test from Ascending to Descending excludes it, and Enum.GetValues lists it last.
        ''' </summary>
        Nag_Unsorted = 500013
    End Enum
    Public Enum Nag_SparseNsym_CheckData
        Nag_SparseNsym_NoCheck = 1314
        Nag_SparseNsym_Check = 1315
    End Enum
    ''' <summary>
    ''' This type has three members, including Nag_SparseNsym_FailDups; Nag_SparseSym_Dups has only
    ''' summing and removal. Its removal code (1289) also comes before its summing code (1290), the
    ''' reverse of the symmetric type.
    ''' </summary>
    Public Enum Nag_SparseNsym_Dups
        Nag_SparseNsym_RemoveDups = 1289
        Nag_SparseNsym_SumDups = 1290
        Nag_SparseNsym_FailDups = 1291
    End Enum
    Public Enum Nag_SparseNsym_Fact
        Nag_SparseNsym_ModFact = 1279
        Nag_SparseNsym_UnModFact = 1280
    End Enum
    Public Enum Nag_SparseNsym_Method
        Nag_SparseNsym_RGMRES = 1273
        Nag_SparseNsym_CGS = 1274
        Nag_SparseNsym_BiCGSTAB = 1275
        Nag_SparseNsym_CG = 1276
        Nag_SparseNsym_SYMMLQ = 1277
        Nag_SparseNsym_TFQMR = 1278
        Nag_SparseNsym_MINRES = 1279
    End Enum
    Public Enum Nag_SparseNsym_Piv
        Nag_SparseNsym_NoPiv = 1281
        Nag_SparseNsym_UserPiv = 1282
        Nag_SparseNsym_PartialPiv = 1283
        Nag_SparseNsym_CompletePiv = 1284
        Nag_SparseNsym_MarkowitzPiv = 1285
    End Enum
    ''' <summary>
    ''' The four codes run consecutively from 1299 to 1302, with Nag_SparseNsym_NoPrec lowest.
    ''' </summary>
    Public Enum Nag_SparseNsym_PrecType
        Nag_SparseNsym_NoPrec = 1299
        Nag_SparseNsym_SSORPrec = 1300
        Nag_SparseNsym_JacPrec = 1301
        Nag_SparseNsym_Prec = 1302
    End Enum
    Public Enum Nag_SparseNsym_Store
        Nag_SparseNsym_StoreCS = 1292
        Nag_SparseNsym_StoreSCS = 1293
    End Enum
    Public Enum Nag_SparseNsym_Weight
        Nag_SparseNsym_Weighted = 1303
        Nag_SparseNsym_UnWeighted = 1304
    End Enum
    Public Enum Nag_SparseNsym_Zeros
        Nag_SparseNsym_RemoveZeros = 1286
        Nag_SparseNsym_KeepZeros = 1287
        Nag_SparseNsym_FailZeros = 1288
    End Enum
    Public Enum Nag_SparseSym_Bisection
        Nag_SparseSym_Bisect = 1307
        Nag_SparseSym_NoBisect = 1308
    End Enum
    Public Enum Nag_SparseSym_CheckData
        Nag_SparseSym_NoCheck = 1316
        Nag_SparseSym_Check = 1317
    End Enum
    ''' <summary>
    ''' The order is reversed compared with Nag_SparseNsym_Dups: here SumDups is 1325 and RemoveDups
    ''' is 1326. Converting between the two types has to go member by member, by name; adding a
    ''' fixed offset gives the wrong result.
    ''' </summary>
    Public Enum Nag_SparseSym_Dups
        Nag_SparseSym_SumDups = 1325
        Nag_SparseSym_RemoveDups = 1326
    End Enum
    Public Enum Nag_SparseSym_Fact
        Nag_SparseSym_ModFact = 1297
        Nag_SparseSym_UnModFact = 1298
    End Enum
    Public Enum Nag_SparseSym_Method
        Nag_SparseSym_CG = 1294
        Nag_SparseSym_Lanczos = 1295
        Nag_SparseSym_TFQMR = 1296
    End Enum
    Public Enum Nag_SparseSym_Piv
        Nag_SparseSym_NoPiv = 1318
        ''' <summary>
        ''' Member names are scoped to their enum. Nag_SparseSym_Piv.Nag_SparseNsym_UserPiv is 1319,
        ''' while Nag_SparseNsym_Piv.Nag_SparseNsym_UserPiv is 1282, so the qualifying type decides
        ''' which code is sent.
        ''' </summary>
        Nag_SparseNsym_UserPiv = 1319
        Nag_SparseNsym_PartialPiv = 1320
        Nag_SparseNsym_CompletePiv = 1321
        Nag_SparseNsym_MarkowitzPiv = 1322
    End Enum
    Public Enum Nag_SparseSym_PrecType
        Nag_SparseSym_Prec = 1321
        Nag_SparseSym_NoPrec = 1322
        Nag_SparseSym_SSORPrec = 1323
        Nag_SparseSym_JacPrec = 1324
    End Enum
    Public Enum Nag_SparseSym_Weight
        Nag_SparseSym_Weighted = 1305
        Nag_SparseSym_UnWeighted = 1306
    End Enum
    ''' <summary>
    ''' Keep comes before Remove here (1327, 1328), while Nag_SparseNsym_Zeros has RemoveZeros at
    ''' 1286 and KeepZeros at 1287. As with the Dups types, values must be mapped by name, not by
    ''' position.
    ''' </summary>
    Public Enum Nag_SparseSym_Zeros
        Nag_SparseSym_KeepZeros = 1327
        Nag_SparseSym_RemoveZeros = 1328
    End Enum
End Module
