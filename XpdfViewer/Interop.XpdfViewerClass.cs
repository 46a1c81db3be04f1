/*
 * Exposes a registered COM viewer object to managed code as a class whose members have no managed
 * body. The runtime routes each call to the COM object, converting strings to BSTRs, colors to
 * 32-bit OLE_COLOR values and objects to IUnknown pointers on the way. The state these members act
 * on lives inside the single COM instance, not in this class, so calls on one instance depend on
 * each other. For example, ints returned by getRegion, getOutlineChild or getLayer are passed back
 * into other members of the same instance. Read-only int properties publish codes and flag values
 * the object defines. The event declarations connect managed handlers to the object's outgoing
 * event interface.
 */
namespace XpdfViewer
{
	using System;
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	
	/// <summary>
	/// A ComImport class has no managed body: every member forwards to the registered COM object
	/// with this Guid, so the object must be registered on the machine before construction. The
	/// ComSourceInterfaces string is a double-null-terminated list of event interface names, which
	/// is why it ends in two \0 characters.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("XpdfViewer.IXpdfViewerEvents\0\0"), Guid("4971A1E0-2254-11D7-BD2E-08004608C318")]
	[ComImport]
	public class XpdfViewerClass : IXpdfViewer, XpdfViewer, IXpdfViewerEvents_Event
	{
		// Methods
		[SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(94)]
		public virtual extern int get_matteColor();
		/// <summary>
		/// The getter and setter share DispId 94 because they are the two halves of one COM
		/// property; giving them different ids would split the property for late-bound callers.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(94)]
		public virtual extern void set_matteColor([In, ComAliasName("stdole.OLE_COLOR"), MarshalAs(UnmanagedType.U4)] uint color);
		/// <summary>
		/// Like every extern member here, the body is supplied by the runtime (InternalCall with
		/// the Runtime code type), which forwards the call through the class's COM interfaces. No
		/// PreserveSig is set, so a failing HRESULT from the object is raised as an exception
		/// rather than returned. The string is marshalled as a BSTR that the runtime allocates for
		/// the call and frees afterwards.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(139)]
		public virtual extern void setConfig([MarshalAs(UnmanagedType.BStr), In] string command);
		/// <summary>
		/// Late-bound (IDispatch) callers find members by DispId, so each id must stay unique
		/// within the class apart from the get/set pair of one property. Renumbering breaks any
		/// caller still using the old id.
		/// </summary>
		[DispId(3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void loadFile([In, MarshalAs(UnmanagedType.BStr)] string pdfFileName);
		/// <summary>
		/// Both strings travel as separate BSTRs. A null managed string is passed as a null BSTR,
		/// and what happens then is decided by the object.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(4)]
		public virtual extern void loadFileWithPassword([In, MarshalAs(UnmanagedType.BStr)] string pdfFileName, [In, MarshalAs(UnmanagedType.BStr)] string password);
		/// <summary>
		/// The argument is handed over as a raw IUnknown pointer, so any COM-visible object or
		/// runtime callable wrapper can be passed. Which interface is then queried on it is decided
		/// on the COM side. If the object cannot use it, the failing HRESULT surfaces here as an
		/// exception.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x3f)]
		public virtual extern void loadStream([MarshalAs(UnmanagedType.IUnknown), In] object streamObj);
		/// <summary>
		/// Same IUnknown handling as loadStream, with the password marshalled as a separate BSTR.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x40)]
		public virtual extern void loadStreamWithPassword([MarshalAs(UnmanagedType.IUnknown), In] object streamObj, [In, MarshalAs(UnmanagedType.BStr)] string password);
		/// <summary>
		/// The URL is passed through as a BSTR; nothing in this class checks or parses it before
		/// the COM call.
		/// </summary>
		[DispId(0x33), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void loadURL([MarshalAs(UnmanagedType.BStr), In] string url);
		/// <summary>
		/// DispId 0x62 is decimal 98. Ids in this class mix hex and decimal notation, so compare
		/// them numerically when checking for collisions; for example, 0x3f is 63 and 0x40 is 64.
		/// </summary>
		[DispId(0x62), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void loadURLWithPassword([MarshalAs(UnmanagedType.BStr), In] string url, [In, MarshalAs(UnmanagedType.BStr)] string password);
		[DispId(5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void closeFile();
		/// <summary>
		/// The target name is a BSTR. The method returns void, so an error writing it can only come
		/// back as an exception from the failing HRESULT.
		/// </summary>
		[DispId(0x49), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void saveAs([MarshalAs(UnmanagedType.BStr), In] string fileName);
		/// <summary>
		/// The marshaller converts the returned BSTR to a managed string and frees the native one,
		/// so callers never release it themselves. A null BSTR arrives as null.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x34)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string getFileName();
		/// <summary>
		/// The page-step methods take no arguments and act on page state kept inside the COM
		/// object, the same state that the currentPage property reads and writes.
		/// </summary>
		[DispId(8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void gotoFirstPage();
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(9)]
		public virtual extern void gotoLastPage();
		[DispId(10), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void gotoNextPage();
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(11)]
		public virtual extern void gotoPreviousPage();
		/// <summary>
		/// The destination is given as text, unlike the int page numbers used by most other
		/// navigation members.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x61)]
		public virtual extern void gotoNamedDestination([MarshalAs(UnmanagedType.BStr), In] string dest);
		/// <summary>
		/// goForward and goBackward carry ids 60 (decimal) and 0x3d (61), adjacent values despite
		/// the different notation.
		/// </summary>
		[DispId(60), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void goForward();
		[DispId(0x3d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void goBackward();
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(12)]
		public virtual extern void scrollPageUp();
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(13)]
		public virtual extern void scrollPageDown();
		/// <summary>
		/// scrollTo takes int x and y, while scrollBy takes dx and dy. Going by their names, the
		/// read-only scrollX and scrollY properties pair with these as ints.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x3a)]
		public virtual extern void scrollTo([In] int x, [In] int y);
		[DispId(0x3b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void scrollBy([In] int dx, [In] int dy);
		/// <summary>
		/// The rectangle is four doubles passed by value as min/max pairs; nothing in this class
		/// reorders or validates the pairs before the call.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x52)]
		public virtual extern void zoomToRect([In] double xMin, [In] double yMin, [In] double xMax, [In] double yMax);
		/// <summary>
		/// The variants ending in 2 take an explicit page, while the plain versions take no page
		/// argument; mixing the two sets when one call works from another's output can put
		/// coordinates on the wrong page.
		/// </summary>
		[DispId(0x74), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void zoomToRect2([In] int page, [In] double xMin, [In] double yMin, [In] double xMax, [In] double yMax);
		/// <summary>
		/// Takes the same double type as the zoom property, so a value read from zoom can be passed
		/// here unchanged.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(140)]
		public virtual extern void zoomCentered([In] double zoom);
		[DispId(0x8d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void zoomToCurrentWidth();
		/// <summary>
		/// Window coordinates go in as ints and PDF coordinates come back as doubles through out
		/// parameters. Those outputs are meaningful only when the call returns normally; on a
		/// failing HRESULT an exception is thrown instead.
		/// </summary>
		[DispId(90), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void convertWindowToPDFCoords([In] int winX, [In] int winY, out double pdfX, out double pdfY);
		/// <summary>
		/// This form also returns the page as an out int. That page, with pdfX and pdfY, matches
		/// the leading arguments of convertPDFToWindowCoords2, so window (100, 200) can be turned
		/// into (page, pdfX, pdfY) and those three fed straight back to map the point the other
		/// way.
		/// </summary>
		[DispId(0x6f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void convertWindowToPDFCoords2([In] int winX, [In] int winY, out int page, out double pdfX, out double pdfY);
		/// <summary>
		/// The window results are ints, so converting a PDF position to the window drops any
		/// fractional pixel part.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x5b)]
		public virtual extern void convertPDFToWindowCoords([In] double pdfX, [In] double pdfY, out int winX, out int winY);
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x70)]
		public virtual extern void convertPDFToWindowCoords2([In] int page, [In] double pdfX, [In] double pdfY, out int winX, out int winY);
		/// <summary>
		/// Each getPageBox call is a separate COM round trip taking a page number and a box name
		/// BSTR, so reading one box edge by edge costs four calls. getPageBounds returns four
		/// values in one call but takes no box name.
		/// </summary>
		[DispId(0x85), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern double getPageBoxXMin([In] int page, [MarshalAs(UnmanagedType.BStr), In] string box);
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x86)]
		public virtual extern double getPageBoxYMin([In] int page, [In, MarshalAs(UnmanagedType.BStr)] string box);
		[DispId(0x87), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern double getPageBoxXMax([In] int page, [MarshalAs(UnmanagedType.BStr), In] string box);
		[DispId(0x88), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern double getPageBoxYMax([In] int page, [In, MarshalAs(UnmanagedType.BStr)] string box);
		/// <summary>
		/// getPageWidth and getPageHeight take only a page number, with no box name.
		/// </summary>
		[DispId(0x89), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern double getPageWidth([In] int page);
		[DispId(0x8a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern double getPageHeight([In] int page);
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x51)]
		public virtual extern void getPageBounds([In] int page, out double xMin, out double yMin, out double xMax, out double yMax);
		/// <summary>
		/// Returns an int per page, while the rotate property is a single int on the object; the
		/// two are separate members with separate ids.
		/// </summary>
		[DispId(0x60), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern int getPageRotation([In] int page);
		/// <summary>
		/// The bool is the COM return value, not a status code; failures still arrive as
		/// exceptions. The four outs are filled in one call. Reading getCurrentSelectionX0 through
		/// Y1 one at a time takes four calls, and the selection can change between them.
		/// </summary>
		[DispId(20), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern bool getCurrentSelection(out double x0, out double y0, out double x1, out double y1);
		/// <summary>
		/// Adds the page as the first out parameter, in the same order setCurrentSelection2 takes
		/// its arguments, so its outputs can be passed back in unchanged.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x71)]
		public virtual extern bool getCurrentSelection2(out int page, out double x0, out double y0, out double x1, out double y1);
		/// <summary>
		/// bool results and arguments without MarshalAs use the COM interop default, VARIANT_BOOL,
		/// a 16-bit value where true is -1. The runtime converts it, so managed code sees an
		/// ordinary bool.
		/// </summary>
		[DispId(0x4a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern bool isCurrentSelection();
		[DispId(0x72), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern int getCurrentSelectionPage();
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x4b)]
		public virtual extern double getCurrentSelectionX0();
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x4c)]
		public virtual extern double getCurrentSelectionY0();
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x4d)]
		public virtual extern double getCurrentSelectionX1();
		[DispId(0x4e), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern double getCurrentSelectionY1();
		/// <summary>
		/// Takes x0, y0, x1, y1 in the same order getCurrentSelection returns them, so the four
		/// outs of that call can be passed straight back here.
		/// </summary>
		[DispId(0x43), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void setCurrentSelection([In] double x0, [In] double y0, [In] double x1, [In] double y1);
		[DispId(0x73), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void setCurrentSelection2([In] int page, [In] double x0, [In] double y0, [In] double x1, [In] double y1);
		/// <summary>
		/// Both colors are OLE_COLOR values passed as unsigned 32-bit integers. In that layout the
		/// low byte is red, then green, then blue, so red is 0x000000FF and blue 0x00FF0000, the
		/// reverse of the 0xRRGGBB web order. By the naming of the methods below, the int result is
		/// the value they take as regionHandle.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x15)]
		public virtual extern int addRegion([In] int pageNum, [In] double x0, [In] double y0, [In] double x1, [In] double y1, [In, ComAliasName("stdole.OLE_COLOR"), MarshalAs(UnmanagedType.U4)] uint color, [In, MarshalAs(UnmanagedType.U4), ComAliasName("stdole.OLE_COLOR")] uint selectColor, [In] bool selectable, [In, MarshalAs(UnmanagedType.BStr)] string label);
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x16)]
		public virtual extern void deleteRegion([In] int regionHandle);
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x17)]
		public virtual extern void deleteAllRegions();
		/// <summary>
		/// Takes a position (idx) and returns an int. numRegions gives the count that bounds idx,
		/// and the result, not idx itself, is what the regionHandle parameters expect.
		/// </summary>
		[DispId(0x19), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern int getRegion([In] int idx);
		/// <summary>
		/// The bool return and the out handle are both filled by this one call.
		/// </summary>
		[DispId(0x1a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern bool getSelectedRegion(out int regionHandle);
		[DispId(0x6c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void setSelectedRegion([In] int regionHandle);
		[DispId(0x1b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void makeRegionVisible([In] int regionHandle);
		/// <summary>
		/// Colors come back as signed out ints, while addRegion takes them as uint. An OLE_COLOR
		/// with the high bit set comes back negative, so cast with unchecked((uint)color) before
		/// comparing it with the value given to addRegion. The label BSTR is copied to a managed
		/// string and freed by the marshaller.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1c)]
		public virtual extern void getRegionInfo([In] int regionHandle, out int pageNum, out double x0, out double y0, out double x1, out double y1, out int color, out int selectColor, [MarshalAs(UnmanagedType.BStr)] out string label);
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1d)]
		public virtual extern void loadHighlightFile([MarshalAs(UnmanagedType.BStr), In] string fileName, [In, ComAliasName("stdole.OLE_COLOR"), MarshalAs(UnmanagedType.U4)] uint color);
		/// <summary>
		/// The 2 form adds selectColor and selectable after color, in the same order addRegion uses
		/// for its last color and bool arguments.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6b)]
		public virtual extern void loadHighlightFile2([In, MarshalAs(UnmanagedType.BStr)] string fileName, [ComAliasName("stdole.OLE_COLOR"), In, MarshalAs(UnmanagedType.U4)] uint color, [ComAliasName("stdole.OLE_COLOR"), In, MarshalAs(UnmanagedType.U4)] uint selectColor, [In] bool selectable);
		/// <summary>
		/// The stream goes over as IUnknown, as in loadStream. DispId 130 is decimal, next to
		/// loadHighlightStream2 at 0x83 (131).
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(130)]
		public virtual extern void loadHighlightStream([In, MarshalAs(UnmanagedType.IUnknown)] object streamObj, [In, MarshalAs(UnmanagedType.U4), ComAliasName("stdole.OLE_COLOR")] uint color);
		[DispId(0x83), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void loadHighlightStream2([In, MarshalAs(UnmanagedType.IUnknown)] object streamObj, [ComAliasName("stdole.OLE_COLOR"), In, MarshalAs(UnmanagedType.U4)] uint color, [ComAliasName("stdole.OLE_COLOR"), In, MarshalAs(UnmanagedType.U4)] uint selectColor, [In] bool selectable);
		/// <summary>
		/// Takes separate font names for GDI and for PostScript output, plus GDI bold and italic
		/// bools. color is an OLE_COLOR uint as in addRegion, size, angle and flags are ints, and x
		/// and y are doubles.
		/// </summary>
		[DispId(0x41), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void addPrintOverlayText([In, MarshalAs(UnmanagedType.BStr)] string text, [In, MarshalAs(UnmanagedType.BStr)] string gdiFontName, [In] bool gdiBold, [In] bool gdiItalic, [In, MarshalAs(UnmanagedType.BStr)] string psFontName, [MarshalAs(UnmanagedType.U4), ComAliasName("stdole.OLE_COLOR"), In] uint color, [In] int size, [In] double x, [In] double y, [In] int angle, [In] int flags);
		[DispId(0x42), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void clearPrintOverlayText();
		/// <summary>
		/// The bool is the COM return value; because there is no PreserveSig, failures still raise
		/// exceptions rather than returning false.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(30)]
		public virtual extern bool printWithDialog();
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1f)]
		public virtual extern bool printSilently();
		/// <summary>
		/// After showDialog and the page range come llx, lly, urx and ury in lower-left/upper-right
		/// order, then x and y scale, x and y offset, and an int rotate. print3 repeats these
		/// twelve arguments in the same order and appends nCopies and a printer name, so a print2
		/// call becomes a print3 call by adding two arguments.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x59)]
		public virtual extern bool print2([In] bool showDialog, [In] int firstPage, [In] int lastPage, [In] double llx, [In] double lly, [In] double urx, [In] double ury, [In] double xScale, [In] double yScale, [In] double xOffset, [In] double yOffset, [In] int rotate);
		/// <summary>
		/// The printer name is a BSTR. print3's id is decimal 120, while print2's is 0x59 (89).
		/// </summary>
		[DispId(120), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern bool print3([In] bool showDialog, [In] int firstPage, [In] int lastPage, [In] double llx, [In] double lly, [In] double urx, [In] double ury, [In] double xScale, [In] double yScale, [In] double xOffset, [In] double yOffset, [In] int rotate, [In] int nCopies, [MarshalAs(UnmanagedType.BStr), In] string printer);
		/// <summary>
		/// The result arrives as a runtime callable wrapper around an IUnknown; cast it to the
		/// interface needed. The COM object stays referenced until the wrapper is collected or
		/// released with Marshal.ReleaseComObject, which matters when converting many pages in a
		/// loop.
		/// </summary>
		[DispId(0x54), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.IUnknown)]
		public virtual extern object convertPageToPicture([In] int page, [In] double dpi);
		/// <summary>
		/// The extra int color argument has the same type as the imageMono, imageGray and imageRGB
		/// properties, whose names match it.
		/// </summary>
		[DispId(0x7b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.IUnknown)]
		public virtual extern object convertPageToPicture2([In] int page, [In] double dpi, [In] int color);
		/// <summary>
		/// convertRegionToPicture2 adds its int color right after dpi, the same place
		/// convertPageToPicture2 puts it.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x55)]
		[return: MarshalAs(UnmanagedType.IUnknown)]
		public virtual extern object convertRegionToPicture([In] int page, [In] double x0, [In] double y0, [In] double x1, [In] double y1, [In] double dpi);
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x7c)]
		[return: MarshalAs(UnmanagedType.IUnknown)]
		public virtual extern object convertRegionToPicture2([In] int page, [In] double x0, [In] double y0, [In] double x1, [In] double y1, [In] double dpi, [In] int color);
		/// <summary>
		/// Writes to a file named by a BSTR instead of returning an object. In every BMP form the
		/// file name is the last argument, after color in the 2 variants.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x56)]
		public virtual extern void convertPageToBMP([In] int page, [In] double dpi, [MarshalAs(UnmanagedType.BStr), In] string fileName);
		[DispId(0x7d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void convertPageToBMP2([In] int page, [In] double dpi, [In] int color, [MarshalAs(UnmanagedType.BStr), In] string fileName);
		[DispId(0x57), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void convertRegionToBMP([In] int page, [In] double x0, [In] double y0, [In] double x1, [In] double y1, [In] double dpi, [MarshalAs(UnmanagedType.BStr), In] string fileName);
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x7e)]
		public virtual extern void convertRegionToBMP2([In] int page, [In] double x0, [In] double y0, [In] double x1, [In] double y1, [In] double dpi, [In] int color, [In, MarshalAs(UnmanagedType.BStr)] string fileName);
		/// <summary>
		/// Returns text as a BSTR converted to a managed string. It takes only a rectangle, while
		/// extractTextFromPage puts a page number first. okToExtractText is a separate read-only
		/// bool.
		/// </summary>
		[DispId(0x22), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string extractText([In] double x0, [In] double y0, [In] double x1, [In] double y1);
		[DispId(0x23), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string extractTextFromPage([In] int page, [In] double x0, [In] double y0, [In] double x1, [In] double y1);
		[DispId(0x24), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void copySelection();
		/// <summary>
		/// find and findNext return void, so nothing about a match comes back from them; find2
		/// returns a bool and takes an int flags value.
		/// </summary>
		[DispId(0x25), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void find([MarshalAs(UnmanagedType.BStr), In] string text);
		[DispId(0x44), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void findNext([In, MarshalAs(UnmanagedType.BStr)] string text);
		/// <summary>
		/// flags is a plain int. find2Backward, find2CaseSensitive, find2Next and find2OnePageOnly
		/// are read-only ints fetched from the object, so code reads those properties rather than
		/// embedding numbers; how the values combine is decided by the object.
		/// </summary>
		[DispId(0x63), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern bool find2([MarshalAs(UnmanagedType.BStr), In] string text, [In] int flags);
		/// <summary>
		/// Outline members work on int handles. getOutlineNumChildren gives a count for a handle,
		/// getOutlineChild turns a handle and an idx into another handle, and the title, open-state
		/// and target getters read such a handle. Walking the tree means recursing with each child
		/// handle.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x26)]
		public virtual extern int getOutlineNumChildren([In] int outlineHandle);
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x27)]
		public virtual extern int getOutlineChild([In] int outlineHandle, [In] int idx);
		[DispId(40), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string getOutlineTitle([In] int outlineHandle);
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x76)]
		public virtual extern bool getOutlineStartsOpen([In] int outlineHandle);
		/// <summary>
		/// Returns a page number as an int; gotoOutlineTarget takes the same handle and returns
		/// nothing.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x29)]
		public virtual extern int getOutlineTargetPage([In] int outlineHandle);
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x2a)]
		public virtual extern void gotoOutlineTarget([In] int outlineHandle);
		/// <summary>
		/// Layers follow the index-to-handle pattern used for regions. getNumLayers bounds the idx
		/// passed to getLayer, whose int result is the layerHandle taken by the name and visibility
		/// members.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x90)]
		public virtual extern int getNumLayers();
		[DispId(0x91), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern int getLayer([In] int idx);
		[DispId(0x92), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string getLayerName([In] int layerHandle);
		[DispId(0x93), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern bool getLayerVisibility([In] int layerHandle);
		/// <summary>
		/// visibility is a bool marshalled as VARIANT_BOOL, like the other bool arguments.
		/// </summary>
		[DispId(0x94), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void setLayerVisibility([In] int layerHandle, [In] bool visibility);
		/// <summary>
		/// Embedded files are addressed by idx directly, with no handle step: getEmbeddedFileName
		/// and saveEmbeddedFile both take the same idx.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x95)]
		public virtual extern int getNumEmbeddedFiles();
		[DispId(150), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string getEmbeddedFileName([In] int idx);
		/// <summary>
		/// fileName is passed as a BSTR; any failure the object reports surfaces as an exception,
		/// since the method returns void.
		/// </summary>
		[DispId(0x97), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void saveEmbeddedFile([In] int idx, [In, MarshalAs(UnmanagedType.BStr)] string fileName);


		// Properties
		[DispId(1)]
		public virtual extern bool enableHyperlinks { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Each property's getter and setter share the DispId on the property. The accessors are
		/// runtime-implemented too, so every get or set is a COM call, not a field access, and
		/// repeated reads in a loop each cross into the object.
		/// </summary>
		[DispId(2)]
		public virtual extern bool enableSelect { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		[DispId(72)]
		public virtual extern bool enableBeeps { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		[DispId(55)]
		public virtual extern bool enableKeyEvents { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		[DispId(69)]
		public virtual extern bool keyPassthrough { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		[DispId(56)]
		public virtual extern bool enableMouseEvents { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Typed short rather than bool, unlike the enable flags around it. It holds a 16-bit
		/// integer, and assigning it takes a short value, not true or false.
		/// </summary>
		[DispId(109)]
		public virtual extern short enableMouseBtnEvents { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		[DispId(110)]
		public virtual extern bool enableMouseMoveEvents { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		[DispId(143)]
		public virtual extern bool enableMouseWheelEvents { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		[DispId(62)]
		public virtual extern bool showScrollbars { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		[DispId(93)]
		public virtual extern bool showBorder { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		[DispId(122)]
		public virtual extern bool showPasswordDialog { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		[DispId(95)]
		public virtual extern bool reverseVideo { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Setter only, so managed code cannot read the cursor back. The picture is passed as a COM
		/// interface pointer of type stdole.IPicture.
		/// </summary>
		[DispId(103), ComAliasName("stdole.IPicture")]
		public virtual extern stdole.IPicture mouseCursor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: MarshalAs(UnmanagedType.Interface)] set; }
		/// <summary>
		/// Also write-only, with the same IPicture marshalling as mouseCursor.
		/// </summary>
		[DispId(142), ComAliasName("stdole.IPicture")]
		public virtual extern stdole.IPicture mouseLinkCursor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: MarshalAs(UnmanagedType.Interface)] set; }
		[DispId(104)]
		public virtual extern bool incrementalHTTP { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Reported as a 32-bit int; to use it with APIs that take a handle, wrap it first, as in
		/// new IntPtr(windowHandle).
		/// </summary>
		[DispId(117)]
		public virtual extern int windowHandle { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		/// <summary>
		/// Read-only int. Nothing in this class checks a page number against numPages before
		/// passing it to a method that takes a page.
		/// </summary>
		[DispId(6)]
		public virtual extern int numPages { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		[DispId(7)]
		public virtual extern int currentPage { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		[DispId(79)]
		public virtual extern int scrollX { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		[DispId(80)]
		public virtual extern int scrollY { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		/// <summary>
		/// zoom is read-write, while zoomPercent, zoomPage and zoomWidth below are read-only
		/// doubles.
		/// </summary>
		[DispId(14)]
		public virtual extern double zoom { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		[DispId(70)]
		public virtual extern double zoomPercent { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		[DispId(17)]
		public virtual extern double zoomPage { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		[DispId(18)]
		public virtual extern double zoomWidth { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		[DispId(19)]
		public virtual extern int rotate { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		[DispId(92)]
		public virtual extern bool continuousMode { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		[DispId(106)]
		public virtual extern bool enableRedraw { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// The count that bounds the idx passed to getRegion.
		/// </summary>
		[DispId(24)]
		public virtual extern int numRegions { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		[DispId(53)]
		public virtual extern bool okToPrint { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		[DispId(57)]
		public virtual extern bool shrinkToPrintable { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// An int, not a bool, although printForceMono nearby is a bool, so it is assigned integer
		/// values.
		/// </summary>
		[DispId(121)]
		public virtual extern int printForceGDI { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		[DispId(83)]
		public virtual extern bool printRawSpoolFile { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		[DispId(119)]
		public virtual extern bool printForceMono { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Read-only int with no setter here; its value comes from the object on each read.
		/// </summary>
		[DispId(71)]
		public virtual extern int printOverlayUnder { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		/// <summary>
		/// imageMono, imageGray and imageRGB are read-only ints fetched from the object on each
		/// read; keeping them in a local avoids one COM call per use.
		/// </summary>
		[DispId(127)]
		public virtual extern int imageMono { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		[DispId(128)]
		public virtual extern int imageGray { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		[DispId(129)]
		public virtual extern int imageRGB { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		[DispId(32)]
		public virtual extern bool okToExtractText { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		/// <summary>
		/// The only read-write string property. Both accessors marshal BSTRs, so setting null sends
		/// a null BSTR.
		/// </summary>
		[DispId(33)]
		public virtual extern string textEncoding { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: MarshalAs(UnmanagedType.BStr)] set; }
		[DispId(100)]
		public virtual extern int find2Backward { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		[DispId(101)]
		public virtual extern int find2CaseSensitive { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		[DispId(102)]
		public virtual extern int find2Next { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		[DispId(105)]
		public virtual extern int find2OnePageOnly { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		/// <summary>
		/// The err properties are read-only ints published by the object, so code comparing against
		/// an error code reads the property instead of copying a literal. Each read is a COM call,
		/// so read a code once when checking it several times.
		/// </summary>
		[DispId(43)]
		public virtual extern int errOpenFile { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		[DispId(44)]
		public virtual extern int errBadCatalog { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		[DispId(45)]
		public virtual extern int errDamaged { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		[DispId(46)]
		public virtual extern int errEncrypted { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		[DispId(47)]
		public virtual extern int errHighlightFile { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		[DispId(48)]
		public virtual extern int errBadPrinter { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		[DispId(49)]
		public virtual extern int errPrinting { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		[DispId(50)]
		public virtual extern int errPermission { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		[DispId(54)]
		public virtual extern int errBadPageNum { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		[DispId(88)]
		public virtual extern int errFileIO { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		/// <summary>
		/// DispId 132 here. Ids in this class do not follow declaration order, so check the whole
		/// list when adding a member.
		/// </summary>
		[DispId(132)]
		public virtual extern int errBusy { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }

		// Events
		public virtual extern event IXpdfViewerEvents_pageChangeEventHandler pageChange;
		/// <summary>
		/// Subscribing to any of these events makes the runtime create an event sink and connect it
		/// to the object's source interface named in ComSourceInterfaces. Removing the last handler
		/// disconnects it, while handlers that stay attached keep the sink connected.
		/// </summary>
		public virtual extern event IXpdfViewerEvents_midPageChangeEventHandler midPageChange;
		public virtual extern event IXpdfViewerEvents_KeyDownEventHandler KeyDown;
		public virtual extern event IXpdfViewerEvents_KeyUpEventHandler KeyUp;
		public virtual extern event IXpdfViewerEvents_KeyPressEventHandler KeyPress;
		public virtual extern event IXpdfViewerEvents_MouseDownEventHandler MouseDown;
		/// <summary>
		/// Several mouse events come in a plain and a 2 form with their own delegate types, so a
		/// handler written for one cannot be attached to the other.
		/// </summary>
		public virtual extern event IXpdfViewerEvents_MouseDown2EventHandler MouseDown2;
		public virtual extern event IXpdfViewerEvents_MouseUpEventHandler MouseUp;
		public virtual extern event IXpdfViewerEvents_MouseUp2EventHandler MouseUp2;
		/// <summary>
		/// Double click is declared only in the 2 form.
		/// </summary>
		public virtual extern event IXpdfViewerEvents_MouseDoubleClick2EventHandler MouseDoubleClick2;
		public virtual extern event IXpdfViewerEvents_MouseMoveEventHandler MouseMove;
		public virtual extern event IXpdfViewerEvents_MouseMove2EventHandler MouseMove2;
		public virtual extern event IXpdfViewerEvents_MouseWheelEventHandler MouseWheel;
		public virtual extern event IXpdfViewerEvents_linkClickEventHandler linkClick;
		public virtual extern event IXpdfViewerEvents_selectDoneEventHandler selectDone;
		public virtual extern event IXpdfViewerEvents_regionSelectedEventHandler regionSelected;
		public virtual extern event IXpdfViewerEvents_regionChangedEventHandler regionChanged;
		/// <summary>
		/// The sink calls attached handlers synchronously while the object raises the event, so a
		/// slow printStatus or printGDIOverlay handler holds up the object until it returns.
		/// </summary>
		public virtual extern event IXpdfViewerEvents_printStatusEventHandler printStatus;
		public virtual extern event IXpdfViewerEvents_printGDIOverlayEventHandler printGDIOverlay;
		/// <summary>
		/// An event declared here is delivered only if it also exists on the source interface that
		/// the sink connects to.
		/// </summary>
		public virtual extern event IXpdfViewerEvents_redrawEventHandler redraw;
	}
}
