/*
 * Declares the managed COM interop types through which .NET code drives a charting component and
 * receives its mouse events. The root _RMChartX sets the chart size, adds regions and returns them
 * by index, and renders the chart to screen, file or printer. Each _clRegion hands out its
 * caption, grid, data axes, label axis and line series, whose SetProperties, SetDataValue and
 * SetDataFile calls push settings and data into the component. Events flow the other way, through
 * the __RMChartX methods and their matching delegates, and the enums supply typed arguments and
 * the values of omitted optional parameters.
 */
namespace RMChart
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Event-source interface: InterfaceType 2 is ComInterfaceType.InterfaceIsIDispatch, so the
    /// component reaches these members through IDispatch by DispId, and each DispId must match the
    /// one the component raises.
    /// </summary>
    [ComImport, Guid("DFAA2963-00DA-4825-B591-D1AC1F1BB84B"), TypeLibType((short) 0x1090), InterfaceType((short) 2)]
    public interface __RMChartX
    {
        /// <summary>
        /// PreserveSig hands back the native result as it is instead of turning a failing HRESULT
        /// into an exception. Every argument is [In, Out] ref, so values a handler writes are
        /// marshalled back to the component.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(1)]
        void MouseDown([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float x, [In, Out] ref float y, [In, Out] ref tRMC_INFO tINFO);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
        void MouseUp([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float x, [In, Out] ref float y, [In, Out] ref tRMC_INFO tINFO);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)]
        void MouseMove([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float x, [In, Out] ref float y, [In, Out] ref tRMC_INFO tINFO);
        /// <summary>
        /// DblClick carries no arguments, so a handler cannot learn the click position or button
        /// from this event.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)]
        void DblClick();
        /// <summary>
        /// MouseDownA, MouseUpA and MouseMoveA repeat the button, shift and coordinate arguments of
        /// DispIds 1 to 3. They pass the hit information as a clInfo interface pointer (MarshalAs
        /// Interface) instead of the tRMC_INFO struct.
        /// </summary>
        [DispId(5), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseDownA([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float x, [In, Out] ref float y, [MarshalAs(UnmanagedType.Interface), In, Out] ref clInfo oInfo);
        [DispId(6), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseUpA([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float x, [In, Out] ref float y, [MarshalAs(UnmanagedType.Interface), In, Out] ref clInfo oInfo);
        [DispId(7), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseMoveA([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float x, [In, Out] ref float y, [MarshalAs(UnmanagedType.Interface), In, Out] ref clInfo oInfo);
    }

    /// <summary>
    /// Each delegate mirrors one __RMChartX method parameter for parameter, including ref direction
    /// and MarshalAs. ComVisible(false) keeps these managed-only types out of what COM sees.
    /// </summary>
    [ComVisible(false)]
    public delegate void __RMChartX_DblClickEventHandler();

    [ComVisible(false)]
    public delegate void __RMChartX_MouseDownAEventHandler([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float x, [In, Out] ref float y, [MarshalAs(UnmanagedType.Interface), In, Out] ref clInfo oInfo);

    [ComVisible(false)]
    public delegate void __RMChartX_MouseDownEventHandler([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float x, [In, Out] ref float y, [In, Out] ref tRMC_INFO tINFO);

    [ComVisible(false)]
    public delegate void __RMChartX_MouseMoveAEventHandler([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float x, [In, Out] ref float y, [MarshalAs(UnmanagedType.Interface), In, Out] ref clInfo oInfo);

    [ComVisible(false)]
    public delegate void __RMChartX_MouseMoveEventHandler([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float x, [In, Out] ref float y, [In, Out] ref tRMC_INFO tINFO);

    [ComVisible(false)]
    public delegate void __RMChartX_MouseUpAEventHandler([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float x, [In, Out] ref float y, [MarshalAs(UnmanagedType.Interface), In, Out] ref clInfo oInfo);

    [ComVisible(false)]
    public delegate void __RMChartX_MouseUpEventHandler([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float x, [In, Out] ref float y, [In, Out] ref tRMC_INFO tINFO);

    /// <summary>
    /// This interface has no InterfaceType attribute, and neither do the interfaces after it, so
    /// the runtime treats each one as dual and binds calls through vtable slots. Reordering,
    /// inserting or removing members shifts those slots and sends calls to the wrong native method.
    /// </summary>
    [ComImport, ComConversionLoss, Guid("9F55686B-5F43-498B-8B04-43FC9767B442"), TypeLibType((short) 0x10d0)]
    public interface _clBarChart
    {
        /// <summary>
        /// Every parameter is optional, so a call passing only nType sends flat style, nIsLucent
        /// false, RMC_COLOR Default (0), nIsHorizontal false, data axis 1, no value labels, one
        /// point per column and hatching off. Default values are copied into each calling site when
        /// it is built, so editing them here only affects rebuilt callers.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030011)]
        void SetProperties([In] BarSeriesType nType = BarSeriesType.RMC_BARSINGLE, [In] BarSeriesStyle nStyle = BarSeriesStyle.RMC_BAR_FLAT, [In] bool nIsLucent = false, [In] RMC_Colors nColor = RMC_Colors.Default, [In] bool nIsHorizontal = false, [In] int nWhichDataAxis = 1, [In] ValueLabels nValueLabelOn = ValueLabels.RMC_VLABEL_NONE, [In] int nPointsPerColumn = 1, [In] Hatchmodes nHatchMode = Hatchmodes.RMC_HATCHBRUSH_OFF);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030013)]
        void SetDataValue([In] int nIndex, [In] double nData);
        /// <summary>
        /// Strings cross as BSTRs. sLines2Read and sFields2Read default to empty strings and the
        /// delimiter to a comma, and the int result comes straight from the component.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030014)]
        int SetDataFile([In, MarshalAs(UnmanagedType.BStr)] string sFileName, [In, MarshalAs(UnmanagedType.BStr)] string sLines2Read = "", [In, MarshalAs(UnmanagedType.BStr)] string sFields2Read = "", [In, MarshalAs(UnmanagedType.BStr)] string sFieldDelimiter = ",", [In] bool nReverse = false);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030015)]
        void SetColorValue([In] int nIndex, [In] RMC_Colors nColorNew);
    }

    [ComImport, Guid("78798B98-2F5F-49D9-9834-7DD402CC75BA"), TypeLibType((short) 0x10d0)]
    public interface _clCaption
    {
        /// <summary>
        /// sCaption is the only required argument. The colours default to RMC_Colors.Default, the
        /// font size to 0 and bold to false.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030007)]
        void SetProperties([In, MarshalAs(UnmanagedType.BStr)] string sCaption, [In] RMC_Colors nBackColor = RMC_Colors.Default, [In] RMC_Colors nTextColor = RMC_Colors.Default, [In] int nFontSize = 0, [In] bool nBold = false);
    }

    [ComImport, ComConversionLoss, Guid("8BAC6A43-E61B-4823-9AA5-F45827672837"), TypeLibType((short) 0x10d0)]
    public interface _clDax
    {
        /// <summary>
        /// Every argument is optional: nMinValue and nMaxValue both default to 0.0, nTickCount and
        /// nFontSize to 0, and the three text arguments sAxisUnit, sAxisText and sAxisLabels to
        /// empty strings.
        /// </summary>
        [DispId(0x60030011), MethodImpl(MethodImplOptions.InternalCall)]
        void SetProperties([In] DAxisAlignment nAlignment = DAxisAlignment.RMC_DATAAXISLEFT, [In] double nMinValue = 0.0, [In] double nMaxValue = 0.0, [In] int nTickCount = 0, [In] int nFontSize = 0, [In] RMC_Colors nTextColor = RMC_Colors.Default, [In] RMC_Colors nLineColor = RMC_Colors.Default, [In] AxisLineStyle nLineStyle = AxisLineStyle.RMC_LINESTYLESOLID, [In] int nDecimalDigits = 0, [In, MarshalAs(UnmanagedType.BStr)] string sAxisUnit = "", [MarshalAs(UnmanagedType.BStr), In] string sAxisText = "", [MarshalAs(UnmanagedType.BStr), In] string sAxisLabels = "", [In] TextAlignment nLabelTextAlignment = TextAlignment.RMC_TEXTCENTER);
    }

    [TypeLibType((short) 0x10d0), ComImport, Guid("107CCD6F-5F17-44CD-9C6E-0D5D69A2D575")]
    public interface _clGrid
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030009)]
        void SetProperties([In] RMC_Colors nBackColor = RMC_Colors.Default, [In] bool nAsGradient = false, [In] int nLeft = 0, [In] int nTop = 0, [In] int nWidth = 0, [In] int nHeight = 0, [In] GridBicolorMode nBicolor = GridBicolorMode.RMC_BICOLOR_NONE);
        /// <summary>
        /// BackColor exposes the same kind of value as nBackColor in SetProperties as a readable
        /// and writable property. Reading it and writing it are separate COM calls.
        /// </summary>
        [DispId(0x68030008)]
        RMC_Colors BackColor { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
    }

    [ComImport, TypeLibType((short) 0x10d0), ComConversionLoss, Guid("90D1582A-CB05-4089-A8F9-7C7DA9644D40")]
    public interface _clGridless
    {
        /// <summary>
        /// nStartAngle defaults to 0 and nExplodemode to RMC_EXPLODE_NONE. Like the other series
        /// interfaces, this one pairs per-index SetDataValue and SetColorValue calls with a bulk
        /// SetDataFile.
        /// </summary>
        [DispId(0x6003000f), MethodImpl(MethodImplOptions.InternalCall)]
        void SetProperties([In] GridlessSeriesStyle nStyle = GridlessSeriesStyle.RMC_PIE_FLAT, [In] PieDonutAlignment nAlignment = PieDonutAlignment.RMC_FULL, [In] ExplodeMode nExplodemode = ExplodeMode.RMC_EXPLODE_NONE, [In] bool nIsLucent = false, [In] ValueLabels nValueLabelOn = ValueLabels.RMC_VLABEL_NONE, [In] Hatchmodes nHatchMode = Hatchmodes.RMC_HATCHBRUSH_OFF, [In] int nStartAngle = 0);
        [DispId(0x60030011), MethodImpl(MethodImplOptions.InternalCall)]
        void SetColorValue([In] int nIndex, [In] RMC_Colors nColor);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030012)]
        void SetDataValue([In] int nIndex, [In] double nData);
        [DispId(0x60030013), MethodImpl(MethodImplOptions.InternalCall)]
        int SetDataFile([MarshalAs(UnmanagedType.BStr), In] string sFileName, [MarshalAs(UnmanagedType.BStr), In] string sLines2Read = "", [MarshalAs(UnmanagedType.BStr), In] string sFields2Read = "", [MarshalAs(UnmanagedType.BStr), In] string sFieldDelimiter = ",", [In] bool nReverse = false);
    }

    [ComImport, TypeLibType((short) 0x10d0), Guid("C6A594A9-BB71-4947-89E3-548913136D7C"), ComConversionLoss]
    public interface _clHiLoVol
    {
        /// <summary>
        /// nStyle has no default, and HighLowSeriesStyle declares no members, so callers must pass
        /// a cast int such as (HighLowSeriesStyle)0. The three colours default to
        /// RMC_Colors.Default and the data axis to 1.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000f)]
        void SetProperties([In] HighLowSeriesStyle nStyle, [In] int nWhichDataAxis = 1, [In] RMC_Colors nColor = RMC_Colors.Default, [In] RMC_Colors nColorLow = RMC_Colors.Default, [In] RMC_Colors nColorHigh = RMC_Colors.Default);
        [DispId(0x60030011), MethodImpl(MethodImplOptions.InternalCall)]
        void SetDataValue([In] int nIndex, [In] double nData);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030012)]
        int SetDataFile([MarshalAs(UnmanagedType.BStr), In] string sFileName, [MarshalAs(UnmanagedType.BStr), In] string sLines2Read = "", [MarshalAs(UnmanagedType.BStr), In] string sFields2Read = "", [MarshalAs(UnmanagedType.BStr), In] string sFieldDelimiter = ",", [In] bool nReverse = false);
    }

    [ComImport, Guid("1888177A-1F88-4537-8A39-30E75A287979"), ComConversionLoss, TypeLibType((short) 0x10d0)]
    public interface _clLax
    {
        /// <summary>
        /// nCount defaults to 1 and nFontSize to 8, whereas _clDax.SetProperties defaults its font
        /// size to 0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000e)]
        void SetProperties([In] int nCount = 1, [In] int nTickCount = 0, [In] LAxisAlignment nAlignment = LAxisAlignment.RMC_LABELAXISLEFT, [In] int nFontSize = 8, [In] RMC_Colors nTextColor = RMC_Colors.Default, [In] TextAlignment nTextAlignment = TextAlignment.RMC_TEXTCENTER, [In] RMC_Colors nLineColor = RMC_Colors.Default, [In] AxisLineStyle nLineStyle = AxisLineStyle.RMC_LINESTYLESOLID, [MarshalAs(UnmanagedType.BStr), In] string sAxisText = "");
        /// <summary>
        /// Label text is read from a file with the same optional line, field, delimiter and reverse
        /// arguments as the series SetDataFile methods, and the int result comes straight from the
        /// component.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030011)]
        int SetLabelFile([In, MarshalAs(UnmanagedType.BStr)] string sFileName, [MarshalAs(UnmanagedType.BStr), In] string sLines2Read = "", [MarshalAs(UnmanagedType.BStr), In] string sFields2Read = "", [MarshalAs(UnmanagedType.BStr), In] string sFieldDelimiter = ",", [In] bool nReverse = false);
    }

    [ComImport, Guid("E046593F-A4FD-42F9-9ABC-9005E058564A"), TypeLibType((short) 0x10d0), ComConversionLoss]
    public interface _clLegend
    {
        /// <summary>
        /// nAlignment is required, and LegendAlignment declares no members, so the argument must be
        /// a cast int, for example (LegendAlignment)0.
        /// </summary>
        [DispId(0x6003000b), MethodImpl(MethodImplOptions.InternalCall)]
        void SetProperties([In] LegendAlignment nAlignment, [In] RMC_Colors nBackColor = RMC_Colors.Default, [In] LegendStyle nStyle = LegendStyle.RMC_LEGENDRECT, [In] RMC_Colors nTextColor = RMC_Colors.Default, [In] int nFontSize = 8, [In] bool nBold = false);
    }

    [Guid("C7F8A993-628A-4C6F-95BE-3BBB8183662C"), ComImport, TypeLibType((short) 0x10d0), ComConversionLoss]
    public interface _clLineChart
    {
        /// <summary>
        /// nStyle and nLineStyle default to default(T), which is 0. Neither LineSeriesStyle nor
        /// SeriesLineStyles names a 0 member, so the component receives a 0 that matches no named
        /// value.
        /// </summary>
        [DispId(0x60030012), MethodImpl(MethodImplOptions.InternalCall)]
        void SetProperties([In] LineSeriesType nType = LineSeriesType.RMC_LINE, [In] LineSeriesStyle nStyle = default(LineSeriesStyle), [In] SeriesLineStyles nLineStyle = default(SeriesLineStyles), [In] bool nIsLucent = false, [In] RMC_Colors nColor = RMC_Colors.Default, [In] SeriesSymbolStyles nSeriesSymbol = SeriesSymbolStyles.RMC_SYMBOL_NONE, [In] int nWhichDataAxis = 1, [In] ValueLabels nValueLabelOn = ValueLabels.RMC_VLABEL_NONE, [In] Hatchmodes nHatchMode = Hatchmodes.RMC_HATCHBRUSH_OFF);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030014)]
        void SetDataValue([In] int nIndex, [In] double nData);
        [DispId(0x60030015), MethodImpl(MethodImplOptions.InternalCall)]
        int SetDataFile([MarshalAs(UnmanagedType.BStr), In] string sFileName, [MarshalAs(UnmanagedType.BStr), In] string sLines2Read = "", [MarshalAs(UnmanagedType.BStr), In] string sFields2Read = "", [MarshalAs(UnmanagedType.BStr), In] string sFieldDelimiter = ",", [In] bool nReverse = false);
    }

    [ComImport, Guid("CB0DDDDB-706A-4E51-9DE9-190679F457FC"), TypeLibType((short) 0x10d0)]
    public interface _clRegion
    {
        /// <summary>
        /// Position and size all default to 0, the footer to an empty string and the border flag to
        /// false.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030020)]
        void SetProperties([In] int nLeft = 0, [In] int nTop = 0, [In] int nWidth = 0, [In] int nHeight = 0, [MarshalAs(UnmanagedType.BStr), In] string sFooter = "", [In] bool nShowBorder = false);
        /// <summary>
        /// Each Add method is paired with an accessor: AddCaption with Caption, AddGrid with Grid,
        /// AddDataAxis with DataAxis(nIndex), AddLabelAxis with LabelAxis and AddLineSeries with
        /// LineSeries(nIndex).
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030021)]
        void AddCaption();
        [DispId(0x68030001)]
        _clCaption Caption { [MethodImpl(MethodImplOptions.InternalCall)] get; }
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030022)]
        void AddGrid();
        [DispId(0x68030002)]
        _clGrid Grid { [MethodImpl(MethodImplOptions.InternalCall)] get; }
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030023)]
        void AddDataAxis();
        /// <summary>
        /// DataAxis and LineSeries are indexed methods, while Caption, Grid and LabelAxis are
        /// parameterless properties. The returned wrapper refers to the component's own object, so
        /// settings made through it act on the chart.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030003)]
        _clDax DataAxis([In] int nIndex);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030024)]
        void AddLabelAxis();
        [DispId(0x68030004)]
        _clLax LabelAxis { [MethodImpl(MethodImplOptions.InternalCall)] get; }
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030025)]
        void AddLineSeries();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030005)]
        _clLineChart LineSeries([In] int nIndex);
    }

    /// <summary>
    /// Root chart interface: it holds the overall size, the list of regions and the drawing entry
    /// points.
    /// </summary>
    [ComImport, Guid("04121917-0620-4DA6-98F7-AD46C4F99BE2"), TypeLibType((short) 0x10d0)]
    public interface _RMChartX
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030030)]
        void Reset();
        [DispId(0x68030010)]
        int RMCWidth { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(0x68030011)]
        int RMCHeight { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030031)]
        void AddRegion();
        /// <summary>
        /// C# cannot declare a named property with an index parameter, so the region getter appears
        /// as a plain method that callers invoke as get_RMCRegion(n).
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030012)]
        _clRegion get_RMCRegion([In] int nIndex);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030032)]
        void Draw([In] bool nFullDraw);
        /// <summary>
        /// The file name is marshalled as a BSTR, and Draw2Printer takes no arguments at all.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030033)]
        void Draw2File([MarshalAs(UnmanagedType.BStr), In] string sFileName);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030034)]
        void Draw2Printer();
    }

    /// <summary>
    /// clInfo declares no members, so a handler that receives it through MouseDownA, MouseUpA or
    /// MouseMoveA can only hold or pass on the reference through this type.
    /// </summary>
    [ComImport, Guid("22DD85E7-DD3C-4E5D-8672-4F93C9C0F4E8"), TypeLibType((short) 0x10d0)]
    public interface clInfo
    {
    }

    /// <summary>
    /// tRMC_INFO declares no fields, so as a ref event argument it carries no data a managed
    /// handler can read.
    /// </summary>
    public struct tRMC_INFO
    {
    }

    /// <summary>Colours as ARGB values.</summary>
    public enum RMC_Colors
    {
        /// <summary>
        /// Default is 0 and is not an alias of RMC_COLOR_BLACK, because black's top byte is the
        /// 0xFF alpha.
        /// </summary>
        Default = 0,
        /// <summary>
        /// The unchecked casts are needed because 0xFF000000 and 0xFFFFFFFF exceed int.MaxValue.
        /// They wrap to negative ints, 0xFF000000 to -16777216 and 0xFFFFFFFF to -1, and the
        /// component receives the same 32-bit pattern.
        /// </summary>
        RMC_COLOR_BLACK = unchecked((int) 0xFF000000),
        RMC_COLOR_WHITE = unchecked((int) 0xFFFFFFFF)
    }

    public enum BarSeriesType { RMC_BARSINGLE = 1 }

    public enum BarSeriesStyle { RMC_BAR_FLAT = 1 }

    /// <summary>
    /// Both names here mean 0, and several later enums give two names to one value in the same way.
    /// Either name works as an argument, but ToString on such a value may return either one, so
    /// code should compare values and not names.
    /// </summary>
    public enum ValueLabels { RMC_VLABEL_NONE = 0, RMC_VALUE_NONE = 0 }

    public enum Hatchmodes { RMC_HATCHBRUSH_OFF = 0, RMC_HATCH_NONE = 0 }

    public enum DAxisAlignment { RMC_DATAAXISLEFT = 1, RMC_DAXIS_ALIGN_LEFT = 1 }

    public enum AxisLineStyle { RMC_LINESTYLESOLID = 0, RMC_SOLID = 0 }

    /// <summary>
    /// RMC_TEXTCENTER and RMC_TEXT_CENTERED are both 0, and RMC_TEXT_HORIZONTAL is 1.
    /// </summary>
    public enum TextAlignment { RMC_TEXTCENTER = 0, RMC_TEXT_CENTERED = 0, RMC_TEXT_HORIZONTAL = 1 }

    public enum GridBicolorMode { RMC_BICOLOR_NONE = 0 }

    public enum GridlessSeriesStyle { RMC_PIE_FLAT = 1 }

    public enum PieDonutAlignment { RMC_FULL = 1 }

    public enum ExplodeMode { RMC_EXPLODE_NONE = 0 }

    public enum HighLowSeriesStyle { }

    /// <summary>
    /// Only 1 and 4 are named, so any other alignment must be passed as a cast int.
    /// </summary>
    public enum LAxisAlignment { RMC_LABELAXISLEFT = 1, RMC_LAXIS_ALIGN_BOTTOM = 4 }

    public enum LegendAlignment { }

    public enum LegendStyle { RMC_LEGENDRECT = 1 }

    /// <summary>
    /// RMC_LINE (1) is the nType default in _clLineChart.SetProperties, and RMC_LINE_SPLINE is 2.
    /// </summary>
    public enum LineSeriesType { RMC_LINE = 1, RMC_LINE_SPLINE = 2 }

    public enum LineSeriesStyle { RMC_LINE_WITHMARKERS = 1 }

    public enum SeriesLineStyles { RMC_LINE_DASH = 1 }

    /// <summary>
    /// RMC_SYMBOL_NONE (0) is the nSeriesSymbol default in _clLineChart.SetProperties.
    /// </summary>
    public enum SeriesSymbolStyles { RMC_SYMBOL_NONE = 0, RMC_SERIES_CROSS = 1 }
}
