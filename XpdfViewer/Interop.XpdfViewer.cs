/*
 * Declares the COM surface of a native PDF viewer component for managed code: IXpdfViewer holds
 * its properties and methods, and XpdfViewer joins them with the event interface as the type `new`
 * creates. Each IXpdfViewer member is an InternalCall stub with no managed body, so a call on the
 * runtime callable wrapper goes to the component's vtable. Since none uses PreserveSig, a failing
 * HRESULT is thrown as a managed exception. Strings cross as BSTRs, input colours as OLE_COLOR
 * uints, and streams and pictures as bare COM interfaces. Regions, outline items and layers are
 * named by int handles that one member hands out and others take back.
 */
namespace XpdfViewer {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Declares the viewer's dual COM interface for managed callers. TypeLibType 4160 is
    /// TYPEFLAG_FDISPATCHABLE (0x1000) plus TYPEFLAG_FDUAL (0x40). Calls therefore go through the
    /// vtable, slot by slot in declaration order. Inserting, removing or reordering members shifts
    /// every later slot and calls the wrong native method without any error. The GUID must match
    /// the interface the component registers, or the QueryInterface cast fails.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("59DF0320-224E-11D7-BD2E-08004608C318")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4160)))]
    public interface IXpdfViewer {
        
        /// <summary>
        /// The DispId serves late-bound IDispatch callers, while calls made through this C#
        /// interface use the vtable slot. Both have to match the component, and changing one does
        /// not adjust the other.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        bool enableHyperlinks {
            // The getter and setter are separate vtable slots, getter first. Dropping the setter
            // to make the property read-only would remove a slot and shift every member after it.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // There is no managed backing field. Assigning calls into the component, and each
            // later read asks the component again, so the getter reports whatever value the
            // component holds, not necessarily the one assigned.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }
        
        /// <summary>
        /// DispIds follow no declaration order here, going from 2 to 72 and then 55. The DispId for
        /// a new member cannot be derived from its position; it has to be the one the component
        /// publishes.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        bool enableSelect {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }
        
        /// <summary>
        /// Same get and set shape as enableHyperlinks, so its two accessors also take two
        /// consecutive vtable slots.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(72)]
        bool enableBeeps {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }
        
        /// <summary>
        /// enableKeyEvents and keyPassthrough below are separate properties with separate DispIds
        /// and slots. This interface sets no rule between them, so any interplay is decided inside
        /// the component.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(55)]
        bool enableKeyEvents {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(69)]
        bool keyPassthrough {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }
        
        /// <summary>
        /// enableMouseEvents is a bool, while enableMouseBtnEvents below is a short, so the two are
        /// set with different kinds of value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(56)]
        bool enableMouseEvents {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }
        
        /// <summary>
        /// Declared as short, not bool like its neighbours, so it crosses as a 16-bit integer and
        /// can carry more than two values. Assigning true or false to it does not compile, and the
        /// accepted numbers are defined by the component.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(109)]
        short enableMouseBtnEvents {
            // Read back as short; comparing it with an int literal widens it automatically.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // Assigning an int variable needs an explicit cast to short, and in an unchecked
            // context an out-of-range value wraps instead of failing. For example, (short)40000
            // becomes -25536, since 40000 - 65536 = -25536.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }
        
        /// <summary>
        /// A bool like enableMouseEvents; of the four mouse properties, enableMouseBtnEvents is the
        /// one that uses a short.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(110)]
        bool enableMouseMoveEvents {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(143)]
        bool enableMouseWheelEvents {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }
        
        /// <summary>
        /// showScrollbars, showBorder, showPasswordDialog and reverseVideo are plain bool get/set
        /// pairs, two slots each, laid out in this order.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(62)]
        bool showScrollbars {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(93)]
        bool showBorder {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(122)]
        bool showPasswordDialog {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(95)]
        bool reverseVideo {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }
        
        /// <summary>
        /// Write-only: a setter slot exists but no getter, so C# rejects any read of mouseCursor,
        /// and the current cursor cannot be fetched back through this interface. ComAliasName
        /// records the type library's stdole.IPicture for tools that read it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(103)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.IPicture")]
        stdole.IPicture mouseCursor {
            // The parameter type is the IPicture interface, so only objects implementing it
            // compile as arguments. MarshalAs Interface passes that interface pointer rather than
            // an IDispatch or VARIANT.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            set;
        }
        
        /// <summary>
        /// Same write-only IPicture setter as mouseCursor, under its own DispId. Setting one cursor
        /// does not set the other through this interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(142)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.IPicture")]
        stdole.IPicture mouseLinkCursor {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            set;
        }
        
        /// <summary>
        /// A bool get/set pair; the setting lives in the component and is read or written on each
        /// access.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(104)]
        bool incrementalHTTP {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }
        
        /// <summary>
        /// Read-only int: there is no setter slot, so assignment fails to compile. To pass it where
        /// an IntPtr is expected, wrap it with new IntPtr(value).
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(117)]
        int windowHandle {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// Read-only. Each read is a cross-COM call, so a page loop should read numPages once into
        /// a local rather than in its loop condition.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        int numPages {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// Unlike numPages, this has a setter. The interface puts no range on the page number, so
        /// any check happens in the component, and a failing HRESULT it returns surfaces here as an
        /// exception.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        int currentPage {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }
        
        /// <summary>
        /// scrollX and scrollY are get-only; scrollTo and scrollBy are the members that take scroll
        /// coordinates.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(79)]
        int scrollX {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(80)]
        int scrollY {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// Both getter and setter are double, so fractional values pass unchanged; the interface
        /// puts no range on the value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(14)]
        double zoom {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }
        
        /// <summary>
        /// zoomPercent, zoomPage and zoomWidth are get-only doubles. They cannot be assigned, and
        /// each read fetches the value from the component.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(70)]
        double zoomPercent {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(17)]
        double zoomPage {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(18)]
        double zoomWidth {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// An int, the same type as print2's rotate argument and getPageRotation's result. Which
        /// values the component accepts is not fixed here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(19)]
        int rotate {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }
        
        /// <summary>
        /// continuousMode and enableRedraw are plain bool get/set pairs, each taking two slots.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(92)]
        bool continuousMode {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(106)]
        bool enableRedraw {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }
        
        /// <summary>
        /// A get-only count that pairs with getRegion, which maps an index to a handle. Each read
        /// is a fresh cross-COM call, so read it once before looping.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(24)]
        int numRegions {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// okToPrint is get-only. No print member in this interface takes it or reads it on the
        /// managed side, so any such check is made by the caller or the component.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(53)]
        bool okToPrint {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// shrinkToPrintable, printForceGDI, printRawSpoolFile and printForceMono are settable,
        /// unlike okToPrint. printForceGDI is an int, while the other three are bools.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(57)]
        bool shrinkToPrintable {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }
        
        /// <summary>
        /// An int rather than a bool, so it may hold more than two states; assigning true or false
        /// to it does not compile.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(121)]
        int printForceGDI {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(83)]
        bool printRawSpoolFile {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(119)]
        bool printForceMono {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }
        
        /// <summary>
        /// A get-only int. There is no setter, so its value cannot be changed through this
        /// property.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(71)]
        int printOverlayUnder {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// imageMono, imageGray and imageRGB are get-only ints supplied by the component at run
        /// time; no number for them is written in this interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(127)]
        int imageMono {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(128)]
        int imageGray {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(129)]
        int imageRGB {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// A get-only bool, separate from okToPrint. Neither extractText nor copySelection checks
        /// it on this side, since every member here is a bare call into the component.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(32)]
        bool okToExtractText {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// The one string property in the interface; both of its accessors marshal the value as a
        /// BSTR.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(33)]
        string textEncoding {
            // The returned BSTR is copied into a managed string and the native buffer is freed by
            // the runtime, so each read allocates a new string.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            // A null string crosses as a null BSTR pointer, and the component decides what that or
            // any other value means.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// find2Backward through find2OnePageOnly are four get-only ints whose values come from the
        /// component at run time. The interface writes no number for any of them, so code that
        /// needs one reads it here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(100)]
        int find2Backward {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(101)]
        int find2CaseSensitive {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(102)]
        int find2Next {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(105)]
        int find2OnePageOnly {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// The first of eleven get-only ints named err. Each read is a cross-COM call, and the
        /// values are held only by the component, so none of them is a constant usable as a C#
        /// switch case label.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(43)]
        int errOpenFile {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(44)]
        int errBadCatalog {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(45)]
        int errDamaged {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(46)]
        int errEncrypted {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(47)]
        int errHighlightFile {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(48)]
        int errBadPrinter {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(49)]
        int errPrinting {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(50)]
        int errPermission {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// From here the err DispIds leave the 43 to 50 run used by the first eight, taking 54,
        /// then 88, then 132.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(54)]
        int errBadPageNum {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(88)]
        int errFileIO {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(132)]
        int errBusy {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// This getter and the setter below share DispId 94. SpecialName turns the pair into one
        /// COM property, so both must keep the get_/set_ names and stay next to each other in this
        /// order.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(94)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        int get_matteColor();
        
        /// <summary>
        /// The OLE_COLOR alias marks the value as 0x00BBGGRR, with red in the low byte. For
        /// example, pure red is 0x000000FF and pure blue is 0x00FF0000. A System.Drawing.Color must
        /// be converted with ColorTranslator.ToOle, not ToArgb, whose byte order and alpha differ.
        /// The getter above returns the same bits as int, so the two need a cast when
        /// round-tripping.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(94)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_matteColor([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] uint color);
        
        /// <summary>
        /// The command string is marshalled as a BSTR. Its syntax is interpreted only by the native
        /// component, and nothing on this side validates it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(139)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void setConfig([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string command);
        
        /// <summary>
        /// The file name is passed as a BSTR and resolved by the native side, so relative paths
        /// depend on that process's current directory.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void loadFile([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string pdfFileName);
        
        /// <summary>
        /// Both strings are marshalled as BSTRs, so the password passes as plain text in unmanaged
        /// memory for the duration of the call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void loadFileWithPassword([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string pdfFileName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string password);
        
        /// <summary>
        /// The argument is marshalled as IUnknown. The object must therefore be a COM object or a
        /// managed object exposed through a COM callable wrapper that supplies whatever stream
        /// interface the component queries for. A plain System.IO.Stream does not supply one by
        /// itself.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(63)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void loadStream([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] object streamObj);
        
        /// <summary>
        /// Takes the same IUnknown stream as loadStream, plus a BSTR password.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(64)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void loadStreamWithPassword([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] object streamObj, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string password);
        
        /// <summary>
        /// The URL is handed as a BSTR to the component, which does the fetching.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(51)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void loadURL([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string url);
        
        /// <summary>
        /// Pairs with loadURL the way loadFileWithPassword pairs with loadFile. Both arguments are
        /// BSTRs, URL first and password second, and swapping them still compiles because both are
        /// strings.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(98)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void loadURLWithPassword([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string url, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string password);
        
        /// <summary>
        /// Closes the document opened by any of the load methods above.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void closeFile();
        
        /// <summary>
        /// Writes to the given path through the native component. Any failure surfaces as a
        /// COMException carrying the returned HRESULT.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(73)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void saveAs([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string fileName);
        
        /// <summary>
        /// The returned BSTR is copied into a managed string, and the runtime frees the native
        /// buffer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(52)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string getFileName();
        
        /// <summary>
        /// gotoFirstPage, gotoLastPage, gotoNextPage and gotoPreviousPage take no arguments and
        /// return nothing, so a call that has nowhere to move gives no result to check. currentPage
        /// can be read afterwards to see the page reached.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void gotoFirstPage();
        
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void gotoLastPage();
        
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void gotoNextPage();
        
        /// <summary>
        /// Returns nothing, like the other goto members; only an exception signals a failing
        /// HRESULT.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void gotoPreviousPage();
        
        /// <summary>
        /// The destination is looked up by name inside the open document.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(97)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void gotoNamedDestination([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string dest);
        
        /// <summary>
        /// goForward and goBackward also take no arguments and return nothing, so any failure shows
        /// only as an exception from a failing HRESULT.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(60)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void goForward();
        
        [System.Runtime.InteropServices.DispIdAttribute(61)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void goBackward();
        
        /// <summary>
        /// scrollPageUp and scrollPageDown take no amount. scrollX and scrollY can be read
        /// afterwards for the resulting position.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void scrollPageUp();
        
        [System.Runtime.InteropServices.DispIdAttribute(13)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void scrollPageDown();
        
        /// <summary>
        /// Takes absolute window scroll coordinates, while scrollBy below takes a relative offset,
        /// both in integers.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(58)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void scrollTo([System.Runtime.InteropServices.InAttribute()] int x, [System.Runtime.InteropServices.InAttribute()] int y);
        
        /// <summary>
        /// The offsets are 32-bit ints passed as they are, negative values included; the component
        /// applies them.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(59)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void scrollBy([System.Runtime.InteropServices.InAttribute()] int dx, [System.Runtime.InteropServices.InAttribute()] int dy);
        
        /// <summary>
        /// Coordinates are doubles in PDF space, unlike the integer window coordinates used by
        /// scrollTo and scrollBy.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(82)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void zoomToRect([System.Runtime.InteropServices.InAttribute()] double xMin, [System.Runtime.InteropServices.InAttribute()] double yMin, [System.Runtime.InteropServices.InAttribute()] double xMax, [System.Runtime.InteropServices.InAttribute()] double yMax);
        
        /// <summary>
        /// Same as zoomToRect but with an explicit page number. The same pairing applies to every
        /// other "2" member below, which adds or returns a page.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(116)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void zoomToRect2([System.Runtime.InteropServices.InAttribute()] int page, [System.Runtime.InteropServices.InAttribute()] double xMin, [System.Runtime.InteropServices.InAttribute()] double yMin, [System.Runtime.InteropServices.InAttribute()] double xMax, [System.Runtime.InteropServices.InAttribute()] double yMax);
        
        /// <summary>
        /// Takes a double, the same type as the zoom property, and the interface puts no range on
        /// it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(140)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void zoomCentered([System.Runtime.InteropServices.InAttribute()] double zoom);
        
        /// <summary>
        /// Takes no arguments; zoom can be read afterwards to see the resulting value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(141)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void zoomToCurrentWidth();
        
        /// <summary>
        /// Out parameters are passed by reference across COM, so their values are only meaningful
        /// after the call returns without an exception. This overload does not report which page
        /// the point falls on. convertWindowToPDFCoords2 does.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(90)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void convertWindowToPDFCoords([System.Runtime.InteropServices.InAttribute()] int winX, [System.Runtime.InteropServices.InAttribute()] int winY, out double pdfX, out double pdfY);
        
        /// <summary>
        /// Adds an out page, written before pdfX and pdfY. All three out values are set by the
        /// component, so the call site declares each with out.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(111)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void convertWindowToPDFCoords2([System.Runtime.InteropServices.InAttribute()] int winX, [System.Runtime.InteropServices.InAttribute()] int winY, out int page, out double pdfX, out double pdfY);
        
        /// <summary>
        /// Window coordinates come back as integers, so converting PDF to window and back can lose
        /// a fraction of a point.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(91)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void convertPDFToWindowCoords([System.Runtime.InteropServices.InAttribute()] double pdfX, [System.Runtime.InteropServices.InAttribute()] double pdfY, out int winX, out int winY);
        
        /// <summary>
        /// Takes the page first. The page, pdfX and pdfY that convertWindowToPDFCoords2 returns can
        /// be passed back here unchanged to map a point to window coordinates.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(112)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void convertPDFToWindowCoords2([System.Runtime.InteropServices.InAttribute()] int page, [System.Runtime.InteropServices.InAttribute()] double pdfX, [System.Runtime.InteropServices.InAttribute()] double pdfY, out int winX, out int winY);
        
        /// <summary>
        /// The box argument is a BSTR naming which page box to measure. Its accepted values are
        /// defined only by the native side. The four getPageBox members share this signature and
        /// differ only in which edge they return.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(133)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double getPageBoxXMin([System.Runtime.InteropServices.InAttribute()] int page, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string box);
        
        /// <summary>
        /// Called with the same page and box as getPageBoxXMin; reading a full box takes four
        /// calls, one per edge.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(134)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double getPageBoxYMin([System.Runtime.InteropServices.InAttribute()] int page, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string box);
        
        [System.Runtime.InteropServices.DispIdAttribute(135)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double getPageBoxXMax([System.Runtime.InteropServices.InAttribute()] int page, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string box);
        
        /// <summary>
        /// The last of the four page-box getters. Each one takes the box name again, so passing one
        /// shared string variable to all four keeps the edges from the same box.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(136)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double getPageBoxYMax([System.Runtime.InteropServices.InAttribute()] int page, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string box);
        
        /// <summary>
        /// Takes only the page, with no box argument, unlike the getPageBox members; getPageHeight
        /// below has the same shape.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(137)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double getPageWidth([System.Runtime.InteropServices.InAttribute()] int page);
        
        [System.Runtime.InteropServices.DispIdAttribute(138)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double getPageHeight([System.Runtime.InteropServices.InAttribute()] int page);
        
        /// <summary>
        /// Returns all four bounds in one call rather than four separate getPageBox-style calls.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(81)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void getPageBounds([System.Runtime.InteropServices.InAttribute()] int page, out double xMin, out double yMin, out double xMax, out double yMax);
        
        /// <summary>
        /// The rotation is returned as a plain integer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(96)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int getPageRotation([System.Runtime.InteropServices.InAttribute()] int page);
        
        /// <summary>
        /// Without MarshalAs, a bool return on a COM interface is marshalled as VARIANT_BOOL. That
        /// rule applies to every bool return and bool parameter in this interface. The out
        /// coordinates are filled only when the call returns normally.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(20)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool getCurrentSelection(out double x0, out double y0, out double x1, out double y1);
        
        /// <summary>
        /// The same four doubles as getCurrentSelection, preceded by an out page, all read in one
        /// cross-COM call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(113)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool getCurrentSelection2(out int page, out double x0, out double y0, out double x1, out double y1);
        
        /// <summary>
        /// Returns only a bool and writes no coordinates; getCurrentSelection2 gives a bool and the
        /// coordinates together in one call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(74)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool isCurrentSelection();
        
        /// <summary>
        /// getCurrentSelectionPage and the four coordinate getters below each make a separate
        /// cross-COM call. If the selection changes between those calls, the values can mix two
        /// selections, whereas getCurrentSelection2 reads them together.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(114)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int getCurrentSelectionPage();
        
        [System.Runtime.InteropServices.DispIdAttribute(75)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double getCurrentSelectionX0();
        
        [System.Runtime.InteropServices.DispIdAttribute(76)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double getCurrentSelectionY0();
        
        [System.Runtime.InteropServices.DispIdAttribute(77)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double getCurrentSelectionX1();
        
        /// <summary>
        /// The last of the separate selection getters; getCurrentSelection2 returns the same
        /// coordinates, with the page, in one call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(78)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double getCurrentSelectionY1();
        
        /// <summary>
        /// This overload sets the selection without a page. setCurrentSelection2 below takes one.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(67)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void setCurrentSelection([System.Runtime.InteropServices.InAttribute()] double x0, [System.Runtime.InteropServices.InAttribute()] double y0, [System.Runtime.InteropServices.InAttribute()] double x1, [System.Runtime.InteropServices.InAttribute()] double y1);
        
        /// <summary>
        /// Takes the page first, then x0, y0, x1 and y1, in the same order getCurrentSelection2
        /// writes them, so its out values can be passed straight back here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(115)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void setCurrentSelection2([System.Runtime.InteropServices.InAttribute()] int page, [System.Runtime.InteropServices.InAttribute()] double x0, [System.Runtime.InteropServices.InAttribute()] double y0, [System.Runtime.InteropServices.InAttribute()] double x1, [System.Runtime.InteropServices.InAttribute()] double y1);
        
        /// <summary>
        /// Returns an integer handle. That handle is the token for deleteRegion, setSelectedRegion,
        /// makeRegionVisible and getRegionInfo. Both colours are OLE_COLOR values (0x00BBGGRR). The
        /// label is a BSTR.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(21)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int addRegion([System.Runtime.InteropServices.InAttribute()] int pageNum, [System.Runtime.InteropServices.InAttribute()] double x0, [System.Runtime.InteropServices.InAttribute()] double y0, [System.Runtime.InteropServices.InAttribute()] double x1, [System.Runtime.InteropServices.InAttribute()] double y1, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] uint color, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] uint selectColor, [System.Runtime.InteropServices.InAttribute()] bool selectable, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string label);
        
        /// <summary>
        /// Takes a handle from addRegion or getRegion, not an index. A handle kept elsewhere, such
        /// as in a managed list, is not cleared by this call and has to be dropped by the caller.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(22)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void deleteRegion([System.Runtime.InteropServices.InAttribute()] int regionHandle);
        
        /// <summary>
        /// Takes no arguments. Handles held by managed code are not cleared, so any list of region
        /// handles built earlier needs clearing by the caller too.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(23)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void deleteAllRegions();
        
        /// <summary>
        /// Takes an index, not a handle, and returns the handle at that position.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(25)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int getRegion([System.Runtime.InteropServices.InAttribute()] int idx);
        
        /// <summary>
        /// The handle is written only through the out parameter. Read it only when the method
        /// returns true.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(26)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool getSelectedRegion(out int regionHandle);
        
        /// <summary>
        /// Takes a handle, the same kind that getSelectedRegion writes to its out parameter.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(108)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void setSelectedRegion([System.Runtime.InteropServices.InAttribute()] int regionHandle);
        
        /// <summary>
        /// Takes a handle, not an index; getRegion converts an index into one.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(27)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void makeRegionVisible([System.Runtime.InteropServices.InAttribute()] int regionHandle);
        
        /// <summary>
        /// Colours come back as int, although addRegion takes them as uint OLE_COLOR. Keep the bits
        /// when converting, for example with unchecked((uint)color). The label is returned as a
        /// newly allocated BSTR, which the runtime copies and frees.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(28)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void getRegionInfo([System.Runtime.InteropServices.InAttribute()] int regionHandle, out int pageNum, out double x0, out double y0, out double x1, out double y1, out int color, out int selectColor, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string label);
        
        /// <summary>
        /// The colour is an OLE_COLOR (0x00BBGGRR). loadHighlightFile2 below adds a selection
        /// colour and a selectable flag, matching the last arguments of addRegion.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(29)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void loadHighlightFile([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string fileName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] uint color);
        
        /// <summary>
        /// The arguments are file name, color, selectColor and selectable, with the last three in
        /// the same order as the matching arguments of addRegion.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(107)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void loadHighlightFile2([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string fileName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] uint color, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] uint selectColor, [System.Runtime.InteropServices.InAttribute()] bool selectable);
        
        /// <summary>
        /// The stream is marshalled as IUnknown, under the same requirement as loadStream.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(130)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void loadHighlightStream([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] object streamObj, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] uint color);
        
        /// <summary>
        /// The stream counterpart of loadHighlightFile2: the stream replaces the file name, and
        /// color, selectColor and selectable follow in the same order.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void loadHighlightStream2([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] object streamObj, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] uint color, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] uint selectColor, [System.Runtime.InteropServices.InAttribute()] bool selectable);
        
        /// <summary>
        /// Font names are given separately for the GDI and the PostScript print paths, and both are
        /// passed as BSTRs. The colour is an OLE_COLOR. The meaning of size, angle and flags is
        /// defined only by the native component.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(65)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void addPrintOverlayText([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string text, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string gdiFontName, [System.Runtime.InteropServices.InAttribute()] bool gdiBold, [System.Runtime.InteropServices.InAttribute()] bool gdiItalic, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string psFontName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] uint color, [System.Runtime.InteropServices.InAttribute()] int size, [System.Runtime.InteropServices.InAttribute()] double x, [System.Runtime.InteropServices.InAttribute()] double y, [System.Runtime.InteropServices.InAttribute()] int angle, [System.Runtime.InteropServices.InAttribute()] int flags);
        
        /// <summary>
        /// Removes the overlay text added through addPrintOverlayText.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(66)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void clearPrintOverlayText();
        
        /// <summary>
        /// Takes no arguments, unlike print2 and print3, which receive page range, area, scale,
        /// offset and rotation.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(30)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool printWithDialog();
        
        /// <summary>
        /// Also takes no arguments. As far as this interface shows, printWithDialog and
        /// printSilently differ only in name and DispId.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(31)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool printSilently();
        
        /// <summary>
        /// The twelve arguments are positional. Because there are several same-typed doubles in a
        /// row, swapping any two compiles without complaint. print3 extends this exact list with a
        /// copy count and a printer name, so the two must stay in step.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(89)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool print2([System.Runtime.InteropServices.InAttribute()] bool showDialog, [System.Runtime.InteropServices.InAttribute()] int firstPage, [System.Runtime.InteropServices.InAttribute()] int lastPage, [System.Runtime.InteropServices.InAttribute()] double llx, [System.Runtime.InteropServices.InAttribute()] double lly, [System.Runtime.InteropServices.InAttribute()] double urx, [System.Runtime.InteropServices.InAttribute()] double ury, [System.Runtime.InteropServices.InAttribute()] double xScale, [System.Runtime.InteropServices.InAttribute()] double yScale, [System.Runtime.InteropServices.InAttribute()] double xOffset, [System.Runtime.InteropServices.InAttribute()] double yOffset, [System.Runtime.InteropServices.InAttribute()] int rotate);
        
        /// <summary>
        /// Takes print2's twelve arguments in the same order, then nCopies and the printer name as
        /// a BSTR, so a print2 call becomes a print3 call by appending those two.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(120)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool print3([System.Runtime.InteropServices.InAttribute()] bool showDialog, [System.Runtime.InteropServices.InAttribute()] int firstPage, [System.Runtime.InteropServices.InAttribute()] int lastPage, [System.Runtime.InteropServices.InAttribute()] double llx, [System.Runtime.InteropServices.InAttribute()] double lly, [System.Runtime.InteropServices.InAttribute()] double urx, [System.Runtime.InteropServices.InAttribute()] double ury, [System.Runtime.InteropServices.InAttribute()] double xScale, [System.Runtime.InteropServices.InAttribute()] double yScale, [System.Runtime.InteropServices.InAttribute()] double xOffset, [System.Runtime.InteropServices.InAttribute()] double yOffset, [System.Runtime.InteropServices.InAttribute()] int rotate, [System.Runtime.InteropServices.InAttribute()] int nCopies, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string printer);
        
        /// <summary>
        /// Returns the picture as a bare IUnknown object. The caller owns the runtime callable
        /// wrapper and can release it early with Marshal.ReleaseComObject. Otherwise the native
        /// picture lives until the wrapper is finalized.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(84)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)]
        object convertPageToPicture([System.Runtime.InteropServices.InAttribute()] int page, [System.Runtime.InteropServices.InAttribute()] double dpi);
        
        /// <summary>
        /// The extra int selects a colour mode whose values are defined by the native component.
        /// The same parameter appears in the other "2" rendering members.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(123)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)]
        object convertPageToPicture2([System.Runtime.InteropServices.InAttribute()] int page, [System.Runtime.InteropServices.InAttribute()] double dpi, [System.Runtime.InteropServices.InAttribute()] int color);
        
        /// <summary>
        /// Renders only the given rectangle of the page. The returned object follows the same
        /// ownership rule as convertPageToPicture.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(85)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)]
        object convertRegionToPicture([System.Runtime.InteropServices.InAttribute()] int page, [System.Runtime.InteropServices.InAttribute()] double x0, [System.Runtime.InteropServices.InAttribute()] double y0, [System.Runtime.InteropServices.InAttribute()] double x1, [System.Runtime.InteropServices.InAttribute()] double y1, [System.Runtime.InteropServices.InAttribute()] double dpi);
        
        /// <summary>
        /// Takes convertRegionToPicture's arguments with the colour-mode int appended after dpi.
        /// The returned object follows convertPageToPicture's ownership rule.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(124)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)]
        object convertRegionToPicture2([System.Runtime.InteropServices.InAttribute()] int page, [System.Runtime.InteropServices.InAttribute()] double x0, [System.Runtime.InteropServices.InAttribute()] double y0, [System.Runtime.InteropServices.InAttribute()] double x1, [System.Runtime.InteropServices.InAttribute()] double y1, [System.Runtime.InteropServices.InAttribute()] double dpi, [System.Runtime.InteropServices.InAttribute()] int color);
        
        /// <summary>
        /// Writes the rendered page to a file path passed as a BSTR, instead of returning an
        /// object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(86)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void convertPageToBMP([System.Runtime.InteropServices.InAttribute()] int page, [System.Runtime.InteropServices.InAttribute()] double dpi, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string fileName);
        
        /// <summary>
        /// Here the colour-mode int sits between dpi and fileName, so unlike in
        /// convertPageToPicture2 it is not the last argument.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(125)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void convertPageToBMP2([System.Runtime.InteropServices.InAttribute()] int page, [System.Runtime.InteropServices.InAttribute()] double dpi, [System.Runtime.InteropServices.InAttribute()] int color, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string fileName);
        
        /// <summary>
        /// Takes the region coordinates, then dpi, then the output path as a BSTR. Like
        /// convertPageToBMP, it writes a file and returns nothing.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(87)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void convertRegionToBMP([System.Runtime.InteropServices.InAttribute()] int page, [System.Runtime.InteropServices.InAttribute()] double x0, [System.Runtime.InteropServices.InAttribute()] double y0, [System.Runtime.InteropServices.InAttribute()] double x1, [System.Runtime.InteropServices.InAttribute()] double y1, [System.Runtime.InteropServices.InAttribute()] double dpi, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string fileName);
        
        /// <summary>
        /// The colour-mode int goes between dpi and fileName, as in convertPageToBMP2.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(126)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void convertRegionToBMP2([System.Runtime.InteropServices.InAttribute()] int page, [System.Runtime.InteropServices.InAttribute()] double x0, [System.Runtime.InteropServices.InAttribute()] double y0, [System.Runtime.InteropServices.InAttribute()] double x1, [System.Runtime.InteropServices.InAttribute()] double y1, [System.Runtime.InteropServices.InAttribute()] double dpi, [System.Runtime.InteropServices.InAttribute()] int color, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string fileName);
        
        /// <summary>
        /// This overload takes no page argument, while extractTextFromPage below takes one. The
        /// text comes back as a BSTR copied into a managed string.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(34)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string extractText([System.Runtime.InteropServices.InAttribute()] double x0, [System.Runtime.InteropServices.InAttribute()] double y0, [System.Runtime.InteropServices.InAttribute()] double x1, [System.Runtime.InteropServices.InAttribute()] double y1);
        
        /// <summary>
        /// Takes the page first, then the same four doubles as extractText.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(35)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string extractTextFromPage([System.Runtime.InteropServices.InAttribute()] int page, [System.Runtime.InteropServices.InAttribute()] double x0, [System.Runtime.InteropServices.InAttribute()] double y0, [System.Runtime.InteropServices.InAttribute()] double x1, [System.Runtime.InteropServices.InAttribute()] double y1);
        
        /// <summary>
        /// Takes no arguments, so what it copies is whatever selection the component holds at the
        /// moment of the call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(36)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void copySelection();
        
        /// <summary>
        /// find and findNext return nothing. find2 returns a VARIANT_BOOL and takes an int flags
        /// value whose bits are defined by the native component.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(37)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void find([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string text);
        
        /// <summary>
        /// Takes the text again as a BSTR rather than reusing the text given to find.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(68)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void findNext([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string text);
        
        /// <summary>
        /// The bool result gives a caller something to test, which find and findNext do not.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(99)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool find2([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string text, [System.Runtime.InteropServices.InAttribute()] int flags);
        
        /// <summary>
        /// Outline items are addressed by integer handles. getOutlineChild maps a parent handle and
        /// an index to a child handle, and the other outline members take that handle.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(38)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int getOutlineNumChildren([System.Runtime.InteropServices.InAttribute()] int outlineHandle);
        
        /// <summary>
        /// To walk the outline, read getOutlineNumChildren(h), call getOutlineChild(h, idx) for
        /// each index, and repeat on every child handle. The handles this yields are what the
        /// title, open-state, target-page and goto members take.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(39)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int getOutlineChild([System.Runtime.InteropServices.InAttribute()] int outlineHandle, [System.Runtime.InteropServices.InAttribute()] int idx);
        
        /// <summary>
        /// The title comes back as a BSTR, which is copied into a managed string.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(40)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string getOutlineTitle([System.Runtime.InteropServices.InAttribute()] int outlineHandle);
        
        /// <summary>
        /// A bool per handle, read from the component on each call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(118)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool getOutlineStartsOpen([System.Runtime.InteropServices.InAttribute()] int outlineHandle);
        
        /// <summary>
        /// Returns an int for the given handle; gotoOutlineTarget below takes the same handle.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(41)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int getOutlineTargetPage([System.Runtime.InteropServices.InAttribute()] int outlineHandle);
        
        /// <summary>
        /// Takes the same handle as getOutlineTargetPage, not a page number.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(42)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void gotoOutlineTarget([System.Runtime.InteropServices.InAttribute()] int outlineHandle);
        
        /// <summary>
        /// Layers follow an index-to-handle pattern. getLayer turns an index into a handle, and
        /// getLayerName, getLayerVisibility and setLayerVisibility take the handle, not the index.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(144)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int getNumLayers();
        
        /// <summary>
        /// Maps an index to the handle that the other layer members take.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(145)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int getLayer([System.Runtime.InteropServices.InAttribute()] int idx);
        
        [System.Runtime.InteropServices.DispIdAttribute(146)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string getLayerName([System.Runtime.InteropServices.InAttribute()] int layerHandle);
        
        [System.Runtime.InteropServices.DispIdAttribute(147)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool getLayerVisibility([System.Runtime.InteropServices.InAttribute()] int layerHandle);
        
        /// <summary>
        /// For example, to hide every layer, loop idx over the count from getNumLayers, call
        /// getLayer(idx), and pass that handle here with false.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(148)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void setLayerVisibility([System.Runtime.InteropServices.InAttribute()] int layerHandle, [System.Runtime.InteropServices.InAttribute()] bool visibility);
        
        /// <summary>
        /// Unlike outlines and layers, embedded files are addressed directly by index, with no
        /// handle step.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(149)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int getNumEmbeddedFiles();
        
        /// <summary>
        /// Takes the index directly, and the name comes back as a BSTR copied into a managed
        /// string.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(150)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string getEmbeddedFileName([System.Runtime.InteropServices.InAttribute()] int idx);
        
        /// <summary>
        /// The index is the same one used by getEmbeddedFileName. The target path is passed as a
        /// BSTR and written by the native component.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(151)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void saveEmbeddedFile([System.Runtime.InteropServices.InAttribute()] int idx, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string fileName);
    }
    
    /// <summary>
    /// The coclass interface, named like the control's class in the type library. It joins the
    /// dual interface and the events, and CoClass lets `new XpdfViewer()` create XpdfViewerClass.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("59DF0320-224E-11D7-BD2E-08004608C318")]
    [System.Runtime.InteropServices.CoClassAttribute(typeof(XpdfViewerClass))]
    public interface XpdfViewer : IXpdfViewer, IXpdfViewerEvents_Event {
    }
}
