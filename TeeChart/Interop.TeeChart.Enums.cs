/*
 * Describes a COM charting component's type library to .NET: integer enumerations, each tagged
 * with the Guid it has in that library, and four dual interfaces whose implementations live in the
 * COM object behind a runtime callable wrapper. Enum values cross the boundary as plain integers,
 * so a member's explicit number, not its name, is what the component receives. Interface members
 * are reached early-bound through vtable slots laid out in declaration order, or late-bound
 * through IDispatch by DispId, so both the order and the DispIds must stay as declared. Nothing
 * here keeps state or runs logic of its own.
 */
namespace TeeChart
{
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Function kinds numbered 0 to 24 with no gaps. Each value is passed to the component as its
    /// integer, so existing numbers keep their meaning only if any new member takes 25 or above;
    /// renumbering would make a caller passing 23, now tfBollinger, get a different function.
    /// </summary>
    [Guid("3B2B9800-FBBF-11D4-93CA-006008A7EED4")]
    public enum EFunctionType
    {
        
        tfCopy = 0,
        
        tfAdd = 1,
        
        tfSubtract = 2,
        
        tfMultiply = 3,
        
        tfDivide = 4,
        
        tfAverage = 5,
        
        tfHigh = 6,
        
        tfLow = 7,
        
        tfMovavg = 8,
        
        tfExpavg = 9,
        
        tfMomentum = 10,
        
        tfCurveFit = 11,
        
        tfRSI = 12,
        
        tfTrend = 13,
        
        tfStdDeviation = 14,
        
        tfCumulative = 15,
        
        tfCount = 16,
        
        tfExpTrend = 17,
        
        tfExpMovAvg = 18,
        
        tfMomentumDiv = 19,
        
        tfRMS = 20,
        
        tfMACD = 21,
        
        tfStochastic = 22,
        
        tfBollinger = 23,
        
        tfADX = 24,
    }
    
    /// <summary>
    /// Each enum's Guid identifies it in the type library and has no effect on how C# code
    /// compares, stores or converts the values, which here run 0 to 8.
    /// </summary>
    [Guid("235FB74A-F8ED-11D4-93C8-006008A7EED4")]
    public enum EGIFColorReduction
    {
        
        rmNone = 0,
        
        rmWindows20 = 1,
        
        rmWindows256 = 2,
        
        rmWindowsGray = 3,
        
        rmMonochrome = 4,
        
        rmGrayScale = 5,
        
        rmNetscape = 6,
        
        rmQuantize = 7,
        
        rmQuantize256 = 8,
    }
    
    [Guid("235FB748-F8ED-11D4-93C8-006008A7EED4")]
    public enum EGIFCompression
    {
        
        /// <summary>
        /// gcLZW is 0, so a default-initialized EGIFCompression field reads as gcLZW.
        /// </summary>
        gcLZW = 0,
        
        gcRLE = 1,
    }
    
    [Guid("235FB749-F8ED-11D4-93C8-006008A7EED4")]
    public enum EGIFDitherMode
    {
        
        /// <summary>
        /// dmNearest is 0 and is therefore the value of an unassigned EGIFDitherMode field.
        /// </summary>
        dmNearest = 0,
        
        dmFloydSteinberg = 1,
        
        dmStucki = 2,
        
        dmSierra = 3,
        
        dmJaJuNI = 4,
        
        dmSteveArche = 5,
        
        dmBurkes = 6,
    }
    
    [Guid("3B2B97F0-FBBF-11D4-93CA-006008A7EED4")]
    public enum EGradientDirection
    {
        
        /// <summary>
        /// TypeLibVar with FReadOnly only sets a flag in type-library metadata; in C# the flagged
        /// members behave exactly like the unflagged gdFromCenter to gdFromBottomLeft, since all
        /// are compile-time constants.
        /// </summary>
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        gdTopBottom = 0,
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        gdBottomTop = 1,
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        gdLeftRight = 2,
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        gdRightLeft = 3,
        
        gdFromCenter = 4,
        
        gdFromTopLeft = 5,
        
        gdFromBottomLeft = 6,
    }
    
    /// <summary>
    /// Same numbering as EVerticalAxis: the two single axes take 0 and 1, both axes is 2 and custom
    /// is 3. aTopAxis and aLeftAxis are both 0 but belong to separate types, so comparing them
    /// needs a cast.
    /// </summary>
    [Guid("3B2B97F2-FBBF-11D4-93CA-006008A7EED4")]
    public enum EHorizontalAxis
    {
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        aTopAxis = 0,
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        aBottomAxis = 1,
        
        aBothHorizAxis = 2,
        
        aCustomHorizAxis = 3,
    }
    
    [Guid("3B2B97FE-FBBF-11D4-93CA-006008A7EED4")]
    public enum EJPEGPerformance
    {
        
        /// <summary>
        /// jpegBestQuality is 0, the value an unassigned field of this type holds.
        /// </summary>
        jpegBestQuality = 0,
        
        jpegBestSpeed = 1,
    }
    
    [Guid("3B2B97FA-FBBF-11D4-93CA-006008A7EED4")]
    public enum ELegendAlignment
    {
        
        laLeft = 0,
        
        laRight = 1,
        
        laTop = 2,
        
        laBottom = 3,
    }
    
    [Guid("3B2B97ED-FBBF-11D4-93CA-006008A7EED4")]
    public enum ELegendStyle
    {
        
        lsAuto = 0,
        
        lsSeries = 1,
        
        lsValues = 2,
        
        lsLastValues = 3,
    }
    
    [Guid("4E43F7D6-8F5B-469C-9465-BF79693084B1")]
    public enum ELegendSymbolPosition
    {
        
        spLeft = 0,
        
        spRight = 1,
    }
    
    [Guid("A2465C64-83E3-4664-A015-F275B1EFF1F8")]
    public enum ELegendSymbolSize
    {
        
        lcsPercent = 0,
        
        lcsPixels = 1,
    }
    
    [Guid("3B2B97FB-FBBF-11D4-93CA-006008A7EED4")]
    public enum ELegendTextStyle
    {
        
        /// <summary>
        /// Members 0 to 5 carry the read-only type-library flag and 6 to 9 do not; the flag changes
        /// nothing for C# callers, who can pass any of the ten values.
        /// </summary>
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        ltsPlain = 0,
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        ltsLeftValue = 1,
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        ltsRightValue = 2,
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        ltsLeftPercent = 3,
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        ltsRightPercent = 4,
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        ltsXValue = 5,
        
        ltsValue = 6,
        
        ltsPercent = 7,
        
        ltsXAndValue = 8,
        
        ltsXAndPercent = 9,
    }
    
    [Guid("3B2B97F7-FBBF-11D4-93CA-006008A7EED4")]
    public enum EMarkStyle
    {
        
        /// <summary>
        /// As with ELegendTextStyle, only the type-library flag separates smsValue to smsXValue (0
        /// to 8) from smsXY (9); all ten convert to the integers shown.
        /// </summary>
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        smsValue = 0,
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        smsPercent = 1,
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        smsLabel = 2,
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        smsLabelPercent = 3,
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        smsLabelValue = 4,
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        smsLegend = 5,
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        smsPercentTotal = 6,
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        smsLabelPercentTotal = 7,
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        smsXValue = 8,
        
        smsXY = 9,
    }
    
    [Guid("235FB757-F8ED-11D4-93C8-006008A7EED4")]
    public enum EMarkToolMouseAction
    {
        
        mtmMove = 0,
        
        mtmClick = 1,
    }
    
    /// <summary>
    /// Numbered as separate bits, 1, 2 and 4, with no member for 0. The type has no Flags
    /// attribute, so mbLeft | mbRight is the integer 3 and its ToString gives "3"; a field left at
    /// its default holds 0, which matches no member.
    /// </summary>
    [Guid("3B2B97EE-FBBF-11D4-93CA-006008A7EED4")]
    public enum EMouseButton
    {
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        mbLeft = 1,
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        mbRight = 2,
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        mbMiddle = 4,
    }
    
    /// <summary>
    /// The stacked modes here have different numbers from EMultiBar's: maStacked is 1 while
    /// mbStacked is 2, so converting one enum to the other through its integer turns area stacking
    /// into mbSide.
    /// </summary>
    [Guid("3B2B97F4-FBBF-11D4-93CA-006008A7EED4")]
    public enum EMultiArea
    {
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        maNone = 0,
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        maStacked = 1,
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        maStacked100 = 2,
    }
    
    /// <summary>
    /// mbSide takes 1, which moves every later mode up by one relative to EMultiArea; mbSideAll at
    /// 4 has no counterpart there.
    /// </summary>
    [Guid("3B2B97F5-FBBF-11D4-93CA-006008A7EED4")]
    public enum EMultiBar
    {
        
        mbNone = 0,
        
        mbSide = 1,
        
        mbStacked = 2,
        
        mbStacked100 = 3,
        
        mbSideAll = 4,
    }
    
    [Guid("7A4E5B6E-ADFC-4795-8F12-94B006CE7E48")]
    public enum ENearestToolStyle
    {
        
        hsNone = 0,
        
        hsCircle = 1,
        
        hsRectangle = 2,
        
        hsDiamond = 3,
    }
    
    [Guid("2A37A079-EDEE-11D4-93AD-006008A7EED4")]
    public enum EPaletteStyle
    {
        
        psPale = 0,
        
        psStrong = 1,
    }
    
    [Guid("3B2B97E9-FBBF-11D4-93CA-006008A7EED4")]
    public enum EPanelBevel
    {
        
        bvNone = 0,
        
        bvLowered = 1,
        
        bvRaised = 2,
    }
    
    [Guid("C1D7B309-34F6-467D-AA01-FB8443333F8B")]
    public enum EPenEndStyle
    {
        
        esRound = 0,
        
        esSquare = 1,
        
        esFlat = 2,
    }
    
    [Guid("3B2B9811-FBBF-11D4-93CA-006008A7EED4")]
    public enum EPieOtherStyle
    {
        
        poNone = 0,
        
        poBelowPercent = 1,
        
        poBelowValue = 2,
    }
    
    /// <summary>
    /// The numbers are ordinal positions, not bit depths: pf8bit is 3 and pf24bit is 6. Casting a
    /// depth such as 8 or 24 straight to EPixelFormat yields a value that matches no member.
    /// </summary>
    [Guid("235FB751-F8ED-11D4-93C8-006008A7EED4")]
    public enum EPixelFormat
    {
        
        pfDevice = 0,
        
        pf1bit = 1,
        
        pf4bit = 2,
        
        pf8bit = 3,
        
        pf15bit = 4,
        
        pf16bit = 5,
        
        pf24bit = 6,
        
        pf32bit = 7,
    }
    
    [Guid("3B2B9808-FBBF-11D4-93CA-006008A7EED4")]
    public enum EPointerStyle
    {
        
        psRectangle = 0,
        
        psCircle = 1,
        
        psTriangle = 2,
        
        psDownTriangle = 3,
        
        psCross = 4,
        
        psDiagCross = 5,
        
        psStar = 6,
        
        psDiamond = 7,
        
        psSmallDot = 8,
    }
    
    /// <summary>
    /// poPortrait is 0 here but ppoPortrait is 1 in ETeePreviewPanelOrientation, where 0 is
    /// ppoDefault; converting between the two through the integer turns portrait into default and
    /// landscape into portrait.
    /// </summary>
    [Guid("3B2B9807-FBBF-11D4-93CA-006008A7EED4")]
    public enum EPrinterOrientation
    {
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        poPortrait = 0,
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        poLandscape = 1,
    }
    
    [Guid("BAD4C5C8-91BA-4D00-B2CD-E10841951CA5")]
    public enum ERSIStyle
    {
        
        rsiOpenClose = 0,
        
        rsiClose = 1,
    }
    
    /// <summary>
    /// Series kinds numbered 0 to 39 without gaps, scCalendar last. Any other int still casts to
    /// ESeriesClass without error; Enum.IsDefined is what separates 39 from 40.
    /// </summary>
    [Guid("3B2B9806-FBBF-11D4-93CA-006008A7EED4")]
    public enum ESeriesClass
    {
        
        scLine = 0,
        
        scBar = 1,
        
        scHorizBar = 2,
        
        scArea = 3,
        
        scPoint = 4,
        
        scPie = 5,
        
        scFastLine = 6,
        
        scShape = 7,
        
        scGantt = 8,
        
        scBubble = 9,
        
        scArrow = 10,
        
        scCandle = 11,
        
        scPolar = 12,
        
        scSurface = 13,
        
        scVolume = 14,
        
        scErrorBar = 15,
        
        scBezier = 16,
        
        scContour = 17,
        
        scError = 18,
        
        scPoint3D = 19,
        
        scRadar = 20,
        
        scClock = 21,
        
        scWindRose = 22,
        
        scBar3D = 23,
        
        scImageBar = 24,
        
        scDonut = 25,
        
        scTriSurface = 26,
        
        scBox = 27,
        
        scHorizBox = 28,
        
        scHistogram = 29,
        
        scColorGrid = 30,
        
        scBarJoin = 31,
        
        scHighLow = 32,
        
        scWaterfall = 33,
        
        scSmith = 34,
        
        scPyramid = 35,
        
        scMap = 36,
        
        scHorizLine = 37,
        
        scFunnel = 38,
        
        scCalendar = 39,
    }
    
    [Guid("3B2B9805-FBBF-11D4-93CA-006008A7EED4")]
    public enum EShapeStyle
    {
        
        /// <summary>
        /// chasRectangle to chasDiamond (0 to 7) carry the read-only type-library flag and chasCube
        /// to chasInvertPyramid (8 to 13) do not; C# treats all fourteen alike.
        /// </summary>
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        chasRectangle = 0,
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        chasCircle = 1,
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        chasVertLine = 2,
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        chasHorizLine = 3,
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        chasTriangle = 4,
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        chasInvertTriangle = 5,
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        chasLine = 6,
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        chasDiamond = 7,
        
        chasCube = 8,
        
        chasCross = 9,
        
        chasDiagCross = 10,
        
        chasStar = 11,
        
        chasPyramid = 12,
        
        chasInvertPyramid = 13,
    }
    
    [Guid("3B2B9801-FBBF-11D4-93CA-006008A7EED4")]
    public enum EShapeXYStyle
    {
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        xysPixels = 0,
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        xysAxis = 1,
        
        xysAxisOrigin = 2,
    }
    
    /// <summary>
    /// Bit values 1, 2 and 4, with ssNone at 0 listed last; its position changes nothing because
    /// the numbers are explicit. With no Flags attribute, Shift plus Ctrl is 1 | 4 = 5, a value
    /// with no named member, so a test such as (state &amp; EShiftState.ssCtrl) != 0 finds Ctrl
    /// where equality would not.
    /// </summary>
    [Guid("3B2B980D-FBBF-11D4-93CA-006008A7EED4")]
    public enum EShiftState
    {
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        ssShift = 1,
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        ssAlt = 2,
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        ssCtrl = 4,
        
        ssNone = 0,
    }
    
    [Guid("3B2B9816-FBBF-11D4-93CA-006008A7EED4")]
    public enum EStreamType
    {
        
        stJpeg = 0,
        
        stTeeTemplate = 1,
    }
    
    [Guid("B74B94D3-1923-11D5-93FC-006008A7EED4")]
    public enum ETeeCommanderControls
    {
        
        tcbNormal = 0,
        
        tcbSeparator = 1,
        
        tcbRotate = 2,
        
        tcbMove = 3,
        
        tcbZoom = 4,
        
        tcbDepth = 5,
        
        tcbEdit = 6,
        
        tcbPrintPreview = 7,
        
        tcbCopy = 8,
        
        tcbSave = 9,
        
        tcbLabel = 10,
        
        tcb3D = 11,
    }
    
    /// <summary>
    /// Editor pages numbered 0 to 16 without gaps, so a page index maps to a member by a direct
    /// cast.
    /// </summary>
    [Guid("3B2B9815-FBBF-11D4-93CA-006008A7EED4")]
    public enum ETeeEditorPage
    {
        
        epMain = 0,
        
        epGeneral = 1,
        
        epAxis = 2,
        
        epTitles = 3,
        
        epLegend = 4,
        
        epPanel = 5,
        
        epPaging = 6,
        
        epWalls = 7,
        
        epAspect = 8,
        
        epSeriesGeneral = 9,
        
        epSeriesMarks = 10,
        
        epAllSeries = 11,
        
        epSeriesData = 12,
        
        epExport = 13,
        
        epTools = 14,
        
        epPrintPreview = 15,
        
        epOpenGL = 16,
    }
    
    [Guid("A01C725E-37F8-467D-961A-D7AC120381D9")]
    public enum ETeePreviewPanelOrientation
    {
        
        ppoDefault = 0,
        
        ppoPortrait = 1,
        
        ppoLandscape = 2,
    }
    
    [Guid("A17B07B0-4D75-413D-A621-5C10AFED9F74")]
    public enum ETeeVertAlign
    {
        
        vaTop = 0,
        
        vaCenter = 1,
        
        vaBottom = 2,
    }
    
    /// <summary>
    /// tzdBoth is 2, not the bitwise union 0 | 1 of the other two, so it can be recognised only by
    /// equality.
    /// </summary>
    [Guid("94763168-1618-48C8-8857-8743060507AF")]
    public enum ETeeZoomDirection
    {
        
        tzdHorizontal = 0,
        
        tzdVertical = 1,
        
        tzdBoth = 2,
    }
    
    /// <summary>
    /// ETitleAlignment uses the same numbers, left 0, right 1 and centre 2, so aCenter and taCenter
    /// are both 2 and an integer cast between the two types keeps the meaning.
    /// </summary>
    [Guid("3B2B980B-FBBF-11D4-93CA-006008A7EED4")]
    public enum ETextAlignment
    {
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        aLeft = 0,
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        aRight = 1,
        
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        aCenter = 2,
    }
    
    [Guid("3B2B980E-FBBF-11D4-93CA-006008A7EED4")]
    public enum ETitleAlignment
    {
        
        taLeftJustify = 0,
        
        taRightJustify = 1,
        
        taCenter = 2,
    }
    
    /// <summary>
    /// Tool kinds numbered 0 to 11 without gaps, tcPageNumber last.
    /// </summary>
    [Guid("9EDF27F6-10F1-42D1-84AA-71FF136D2DBA")]
    public enum EToolClass
    {
        
        tcCursor = 0,
        
        tcDragMarks = 1,
        
        tcAxisArrow = 2,
        
        tcDrawLine = 3,
        
        tcNearest = 4,
        
        tcColorband = 5,
        
        tcColorLine = 6,
        
        tcRotate = 7,
        
        tcMarksTip = 8,
        
        tcChartImage = 9,
        
        tcAnnotate = 10,
        
        tcPageNumber = 11,
    }
    
    [Guid("3B2B9809-FBBF-11D4-93CA-006008A7EED4")]
    public enum ETypeFitting
    {
        
        /// <summary>
        /// cfPolynomial is 0, the value of an unassigned ETypeFitting; only it carries the
        /// read-only type-library flag, which C# ignores.
        /// </summary>
        [TypeLibVar(TypeLibVarFlags.FReadOnly)]
        cfPolynomial = 0,
        
        cfLogarithmic = 1,
        
        cfExponential = 2,
    }
    
    [Guid("3B2B9804-FBBF-11D4-93CA-006008A7EED4")]
    public enum EValueListOrder
    {
        
        loNone = 0,
        
        loAscending = 1,
        
        loDescending = 2,
    }
    
    [Guid("3B2B980C-FBBF-11D4-93CA-006008A7EED4")]
    public enum EVerticalAxis
    {
        
        aLeftAxis = 0,
        
        aRightAxis = 1,
        
        aBothVertAxis = 2,
        
        aCustomVertAxis = 3,
    }
    
    /// <summary>
    /// ComImport with this Guid makes the runtime treat the interface as the COM interface with
    /// that IID and forward calls to the wrapped object. Being dual, each member is callable
    /// through a vtable slot, assigned in declaration order with each property contributing its
    /// getter and then its setter, and through IDispatch by DispId. The runtime does not place
    /// ICustomSeries members in this interface's own slots; after the standard COM slots, only
    /// members declared here occupy them.
    /// </summary>
    [ComImport()]
    [Guid("B6C104BF-FB89-11D4-93C9-006008A7EED4")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IAreaSeries : TeeChart.ICustomSeries
    {
        
        /// <summary>
        /// Getter-only, so the Pointer object cannot be replaced through this interface; the
        /// MarshalAs Interface return arrives as a COM interface pointer wrapped for .NET.
        /// </summary>
        [DispId(1)]
        TeeChart.IPointer Pointer
        {
            [DispId(1)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// Setters take [In] values, marshalled to the component only, and bool crosses as a COM
        /// VARIANT_BOOL, the default for COM interface members. Without PreserveSig, a failing
        /// HRESULT from either accessor is thrown as an exception rather than returned.
        /// </summary>
        [DispId(2)]
        bool Stairs
        {
            [DispId(2)]
            get;
            [DispId(2)]
            [param: In()]
            set;
        }
        
        [DispId(3)]
        bool InvertedStairs
        {
            [DispId(3)]
            get;
            [DispId(3)]
            [param: In()]
            set;
        }
        
        [DispId(4)]
        TeeChart.IPen LinePen
        {
            [DispId(4)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(5)]
        TeeChart.EBrushStyle LineBrush
        {
            [DispId(5)]
            get;
            [DispId(5)]
            [param: In()]
            set;
        }
        
        [DispId(6)]
        bool ClickableLine
        {
            [DispId(6)]
            get;
            [DispId(6)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// DispIds do not follow declaration order: LineHeight is 76, placed between 6 and 73.
        /// Late-bound callers find a member by this number and early-bound ones by its slot
        /// position, so moving the declaration and changing the number each break a different set
        /// of callers.
        /// </summary>
        [DispId(76)]
        int LineHeight
        {
            [DispId(76)]
            get;
            [DispId(76)]
            [param: In()]
            set;
        }
        
        [DispId(73)]
        bool Dark3D
        {
            [DispId(73)]
            get;
            [DispId(73)]
            [param: In()]
            set;
        }
        
        [DispId(9)]
        TeeChart.IBrush Brush
        {
            [DispId(9)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(81)]
        bool ColorEachLine
        {
            [DispId(81)]
            get;
            [DispId(81)]
            [param: In()]
            set;
        }
        
        [DispId(7)]
        TeeChart.IPen Outline
        {
            [DispId(7)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(82)]
        int Transparency
        {
            [DispId(82)]
            get;
            [DispId(82)]
            [param: In()]
            set;
        }
        
        [DispId(20)]
        TeeChart.EBrushStyle AreaBrush
        {
            [DispId(20)]
            get;
            [DispId(20)]
            [param: In()]
            set;
        }
        
        [DispId(21)]
        TeeChart.IPen AreaPen
        {
            [DispId(21)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(22)]
        TeeChart.EMultiArea MultiArea
        {
            [DispId(22)]
            get;
            [DispId(22)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// The only method here; it takes an int and returns an int, and its vtable slot sits
        /// between MultiArea's setter and UseYOrigin's getter. A failing HRESULT from the component
        /// for a given index surfaces as an exception.
        /// </summary>
        [DispId(23)]
        int GetOriginPos([In()] int AValueIndex);
        
        [DispId(8)]
        bool UseYOrigin
        {
            [DispId(8)]
            get;
            [DispId(8)]
            [param: In()]
            set;
        }
        
        [DispId(10)]
        double YOrigin
        {
            [DispId(10)]
            get;
            [DispId(10)]
            [param: In()]
            set;
        }
    }
    
    /// <summary>
    /// Declares no base interface, so after the standard COM slots its vtable holds just the two
    /// getters; neither series has a setter.
    /// </summary>
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [Guid("3752717C-15C0-4C15-9532-C9C371388028")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IADXFunction
    {
        
        [DispId(1)]
        TeeChart.ISeries DMDown
        {
            [DispId(1)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(2)]
        TeeChart.ISeries DMUp
        {
            [DispId(2)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
    }
    
    /// <summary>
    /// DispIds run 2 to 4 with no member at 1, so late-bound lookups by number start at 2.
    /// </summary>
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [Guid("E517CB29-1C48-11D5-9400-006008A7EED4")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IAnnotationTool
    {
        
        [DispId(2)]
        TeeChart.EAnnotationPosition Position
        {
            [DispId(2)]
            get;
            [DispId(2)]
            [param: In()]
            set;
        }
        
        [DispId(3)]
        TeeChart.ITeeShapePanel Shape
        {
            [DispId(3)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// Text crosses as a BSTR in both directions; the runtime converts it to and from a .NET
        /// string, and a null string is passed as a null BSTR.
        /// </summary>
        [DispId(4)]
        string Text
        {
            [DispId(4)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(4)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
    }
    
    /// <summary>
    /// Carries no TypeLibType attribute, which only affects type-library metadata; InterfaceIsDual
    /// still gives both vtable and IDispatch access. Its first twelve members repeat IAreaSeries'
    /// names and DispIds, but the two interfaces have separate IIDs and neither derives from the
    /// other, so a reference typed as one is not assignable to the other in C#.
    /// </summary>
    [ComImport()]
    [Guid("DBFF6BE5-A72D-11D4-93E3-00A0245439A1")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface ILine3DSeries : TeeChart.ICustomSeries
    {
        
        [DispId(1)]
        TeeChart.IPointer Pointer
        {
            [DispId(1)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(2)]
        bool Stairs
        {
            [DispId(2)]
            get;
            [DispId(2)]
            [param: In()]
            set;
        }
        
        [DispId(3)]
        bool InvertedStairs
        {
            [DispId(3)]
            get;
            [DispId(3)]
            [param: In()]
            set;
        }
        
        [DispId(4)]
        TeeChart.IPen LinePen
        {
            [DispId(4)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(5)]
        TeeChart.EBrushStyle LineBrush
        {
            [DispId(5)]
            get;
            [DispId(5)]
            [param: In()]
            set;
        }
        
        [DispId(6)]
        bool ClickableLine
        {
            [DispId(6)]
            get;
            [DispId(6)]
            [param: In()]
            set;
        }
        
        [DispId(76)]
        int LineHeight
        {
            [DispId(76)]
            get;
            [DispId(76)]
            [param: In()]
            set;
        }
        
        [DispId(73)]
        bool Dark3D
        {
            [DispId(73)]
            get;
            [DispId(73)]
            [param: In()]
            set;
        }
        
        [DispId(9)]
        TeeChart.IBrush Brush
        {
            [DispId(9)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(81)]
        bool ColorEachLine
        {
            [DispId(81)]
            get;
            [DispId(81)]
            [param: In()]
            set;
        }
        
        [DispId(7)]
        TeeChart.IPen Outline
        {
            [DispId(7)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(82)]
        int Transparency
        {
            [DispId(82)]
            get;
            [DispId(82)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// DispId 25, yet its slot follows Transparency's accessors because slots follow
        /// declaration order, not DispId order.
        /// </summary>
        [DispId(25)]
        bool TransparencyIncludesLines
        {
            [DispId(25)]
            get;
            [DispId(25)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// MultiLine uses DispId 8, the number IAreaSeries gives UseYOrigin; DispIds are scoped to
        /// each interface, so the reuse causes no clash.
        /// </summary>
        [DispId(8)]
        TeeChart.EMultiLine MultiLine
        {
            [DispId(8)]
            get;
            [DispId(8)]
            [param: In()]
            set;
        }
    }
}
