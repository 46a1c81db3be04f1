/*
 * Declares the managed side of a COM event source for a PDF viewer control: a dispatch-only
 * callback interface, one delegate type per callback, and an event interface that exposes those
 * callbacks as .NET events. A host subscribes to an event on IXpdfViewerEvents_Event, and the
 * runtime passes that subscription to the event provider named in its attribute. The control calls
 * back through IXpdfViewerEvents, and each call is matched to a member by its dispatch ID. The
 * three parts line up by name and parameter list: each callback method has a delegate and an event
 * of the same name, and each delegate takes the same parameters in the same order and types. A
 * change to one of the three has to be copied to the other two.
 */
namespace XpdfViewer
{
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComVisible(false) keeps these managed handler types out of COM, because only the host
    /// subscribes with them and the control never sees them.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IXpdfViewerEvents_pageChangeEventHandler();
    
    /// <summary>
    /// The delegate carries one int page number. It is a separate type from the plain pageChange
    /// delegate, which takes no arguments, so a handler written for one cannot be attached to the
    /// other.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IXpdfViewerEvents_midPageChangeEventHandler([System.Runtime.InteropServices.InAttribute()] int page);
    
    /// <summary>
    /// Key codes and the shift state arrive as short. KeyDown and KeyUp have the same shape but are
    /// distinct delegate types, so one handler method fits both only because its signature matches
    /// each.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IXpdfViewerEvents_KeyDownEventHandler([System.Runtime.InteropServices.InAttribute()] short keycode, [System.Runtime.InteropServices.InAttribute()] short shift);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IXpdfViewerEvents_KeyUpEventHandler([System.Runtime.InteropServices.InAttribute()] short keycode, [System.Runtime.InteropServices.InAttribute()] short shift);
    
    /// <summary>
    /// KeyPress takes a single short and, unlike KeyDown and KeyUp, has no shift argument.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IXpdfViewerEvents_KeyPressEventHandler([System.Runtime.InteropServices.InAttribute()] short keyascii);
    
    /// <summary>
    /// In the plain mouse callbacks, button and shift are short and x and y are double, with no
    /// page argument.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IXpdfViewerEvents_MouseDownEventHandler([System.Runtime.InteropServices.InAttribute()] short button, [System.Runtime.InteropServices.InAttribute()] short shift, [System.Runtime.InteropServices.InAttribute()] double x, [System.Runtime.InteropServices.InAttribute()] double y);
    
    /// <summary>
    /// The mouse delegates ending in 2 insert an int page between shift and the coordinates.
    /// Because the parameter lists differ, a handler written for MouseDown will not bind to
    /// MouseDown2.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IXpdfViewerEvents_MouseDown2EventHandler([System.Runtime.InteropServices.InAttribute()] short button, [System.Runtime.InteropServices.InAttribute()] short shift, [System.Runtime.InteropServices.InAttribute()] int page, [System.Runtime.InteropServices.InAttribute()] double x, [System.Runtime.InteropServices.InAttribute()] double y);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IXpdfViewerEvents_MouseUpEventHandler([System.Runtime.InteropServices.InAttribute()] short button, [System.Runtime.InteropServices.InAttribute()] short shift, [System.Runtime.InteropServices.InAttribute()] double x, [System.Runtime.InteropServices.InAttribute()] double y);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IXpdfViewerEvents_MouseUp2EventHandler([System.Runtime.InteropServices.InAttribute()] short button, [System.Runtime.InteropServices.InAttribute()] short shift, [System.Runtime.InteropServices.InAttribute()] int page, [System.Runtime.InteropServices.InAttribute()] double x, [System.Runtime.InteropServices.InAttribute()] double y);
    
    /// <summary>
    /// Both strings are marshaled as COM BSTRs and reach the handler as managed strings, followed
    /// by page as a plain int.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IXpdfViewerEvents_linkClickEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string linkType, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string dest, [System.Runtime.InteropServices.InAttribute()] int page);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IXpdfViewerEvents_selectDoneEventHandler();
    
    /// <summary>
    /// The region is passed as an int handle. This parameter has no InAttribute, which changes
    /// nothing for an int passed by value, since such a value only travels inward.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IXpdfViewerEvents_regionSelectedEventHandler(int regionHandle);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IXpdfViewerEvents_regionChangedEventHandler(int regionHandle);
    
    /// <summary>
    /// Three page numbers arrive as separate ints in the order nextPage, firstPage, lastPage. Any
    /// progress figure is left for the handler to derive from them.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IXpdfViewerEvents_printStatusEventHandler([System.Runtime.InteropServices.InAttribute()] int nextPage, [System.Runtime.InteropServices.InAttribute()] int firstPage, [System.Runtime.InteropServices.InAttribute()] int lastPage);
    
    /// <summary>
    /// All six values are 32-bit ints, so the dc parameter gives the handler a raw handle value
    /// rather than a wrapped handle object.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IXpdfViewerEvents_printGDIOverlayEventHandler([System.Runtime.InteropServices.InAttribute()] int dc, [System.Runtime.InteropServices.InAttribute()] int pageNum, [System.Runtime.InteropServices.InAttribute()] int pageWidth, [System.Runtime.InteropServices.InAttribute()] int pageHeight, [System.Runtime.InteropServices.InAttribute()] int hDPI, [System.Runtime.InteropServices.InAttribute()] int vDPI);
    
    /// <summary>
    /// A device context and four rectangle edges arrive as ints, in left, top, right, bottom order.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IXpdfViewerEvents_redrawEventHandler([System.Runtime.InteropServices.InAttribute()] int dc, [System.Runtime.InteropServices.InAttribute()] int left, [System.Runtime.InteropServices.InAttribute()] int top, [System.Runtime.InteropServices.InAttribute()] int right, [System.Runtime.InteropServices.InAttribute()] int bottom);
    
    /// <summary>
    /// Only the page-carrying form of double-click exists; there is no double-click delegate
    /// without a page.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IXpdfViewerEvents_MouseDoubleClick2EventHandler([System.Runtime.InteropServices.InAttribute()] short button, [System.Runtime.InteropServices.InAttribute()] short shift, [System.Runtime.InteropServices.InAttribute()] int page, [System.Runtime.InteropServices.InAttribute()] double x, [System.Runtime.InteropServices.InAttribute()] double y);
    
    /// <summary>
    /// MouseMove reports button and shift as well as the position, in the same layout as MouseDown
    /// and MouseUp.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IXpdfViewerEvents_MouseMoveEventHandler([System.Runtime.InteropServices.InAttribute()] short button, [System.Runtime.InteropServices.InAttribute()] short shift, [System.Runtime.InteropServices.InAttribute()] double x, [System.Runtime.InteropServices.InAttribute()] double y);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IXpdfViewerEvents_MouseMove2EventHandler([System.Runtime.InteropServices.InAttribute()] short button, [System.Runtime.InteropServices.InAttribute()] short shift, [System.Runtime.InteropServices.InAttribute()] int page, [System.Runtime.InteropServices.InAttribute()] double x, [System.Runtime.InteropServices.InAttribute()] double y);
    
    /// <summary>
    /// MouseWheel carries only an int distance, with no button, shift, page or coordinates.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IXpdfViewerEvents_MouseWheelEventHandler([System.Runtime.InteropServices.InAttribute()] int distance);
    
    /// <summary>
    /// ComImport marks this interface as defined on the COM side and matched by the GUID below.
    /// InterfaceType 2 is ComInterfaceType.InterfaceIsIDispatch, so callbacks go through IDispatch
    /// and each member is picked by its DispId rather than by its place in the vtable. TypeLibType
    /// 4096 is TypeLibTypeFlags.FDispatchable.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4096)))]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.GuidAttribute("1C7759A0-2254-11D7-BD2E-08004608C318")]
    public interface IXpdfViewerEvents
    {
        /// <summary>
        /// The DispId values do not follow declaration order (1, 20, 2, 3 and so on). Members can
        /// therefore be reordered without effect, but changing a DispId breaks the link between
        /// that callback and its member. PreserveSig keeps each signature exactly as declared.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        void pageChange();
        
        /// <summary>
        /// midPageChange has dispatch ID 20, the highest here, although it is declared second.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(20)]
        void midPageChange([System.Runtime.InteropServices.InAttribute()] int page);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        void KeyDown([System.Runtime.InteropServices.InAttribute()] short keycode, [System.Runtime.InteropServices.InAttribute()] short shift);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        void KeyUp([System.Runtime.InteropServices.InAttribute()] short keycode, [System.Runtime.InteropServices.InAttribute()] short shift);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        void KeyPress([System.Runtime.InteropServices.InAttribute()] short keyascii);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        void MouseDown([System.Runtime.InteropServices.InAttribute()] short button, [System.Runtime.InteropServices.InAttribute()] short shift, [System.Runtime.InteropServices.InAttribute()] double x, [System.Runtime.InteropServices.InAttribute()] double y);
        
        /// <summary>
        /// MouseDown2 (ID 11) and MouseDown (ID 5) are separate dispatch members. Each receives
        /// only calls made with its own ID.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        void MouseDown2([System.Runtime.InteropServices.InAttribute()] short button, [System.Runtime.InteropServices.InAttribute()] short shift, [System.Runtime.InteropServices.InAttribute()] int page, [System.Runtime.InteropServices.InAttribute()] double x, [System.Runtime.InteropServices.InAttribute()] double y);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        void MouseUp([System.Runtime.InteropServices.InAttribute()] short button, [System.Runtime.InteropServices.InAttribute()] short shift, [System.Runtime.InteropServices.InAttribute()] double x, [System.Runtime.InteropServices.InAttribute()] double y);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        void MouseUp2([System.Runtime.InteropServices.InAttribute()] short button, [System.Runtime.InteropServices.InAttribute()] short shift, [System.Runtime.InteropServices.InAttribute()] int page, [System.Runtime.InteropServices.InAttribute()] double x, [System.Runtime.InteropServices.InAttribute()] double y);
        
        /// <summary>
        /// MouseDoubleClick2 uses ID 19 and the same five-parameter layout as MouseDown2 and
        /// MouseUp2.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(19)]
        void MouseDoubleClick2([System.Runtime.InteropServices.InAttribute()] short button, [System.Runtime.InteropServices.InAttribute()] short shift, [System.Runtime.InteropServices.InAttribute()] int page, [System.Runtime.InteropServices.InAttribute()] double x, [System.Runtime.InteropServices.InAttribute()] double y);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        void MouseMove([System.Runtime.InteropServices.InAttribute()] short button, [System.Runtime.InteropServices.InAttribute()] short shift, [System.Runtime.InteropServices.InAttribute()] double x, [System.Runtime.InteropServices.InAttribute()] double y);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(13)]
        void MouseMove2([System.Runtime.InteropServices.InAttribute()] short button, [System.Runtime.InteropServices.InAttribute()] short shift, [System.Runtime.InteropServices.InAttribute()] int page, [System.Runtime.InteropServices.InAttribute()] double x, [System.Runtime.InteropServices.InAttribute()] double y);
        
        /// <summary>
        /// MouseWheel uses ID 18, so the IDs of the callbacks ending in 2 and of MouseWheel are
        /// spread between 11 and 19, not kept together.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(18)]
        void MouseWheel([System.Runtime.InteropServices.InAttribute()] int distance);
        
        /// <summary>
        /// The MarshalAs BStr attributes on both string parameters match those on the linkClick
        /// delegate.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        void linkClick([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string linkType, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string dest, [System.Runtime.InteropServices.InAttribute()] int page);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        void selectDone();
        
        /// <summary>
        /// regionSelected (ID 16) and regionChanged (ID 17) both pass only the int handle, so the
        /// arguments alone do not say what changed in the region.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(16)]
        void regionSelected(int regionHandle);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(17)]
        void regionChanged(int regionHandle);
        
        /// <summary>
        /// printStatus uses ID 10, which falls between MouseMove (9) and MouseDown2 (11).
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        void printStatus([System.Runtime.InteropServices.InAttribute()] int nextPage, [System.Runtime.InteropServices.InAttribute()] int firstPage, [System.Runtime.InteropServices.InAttribute()] int lastPage);
        
        /// <summary>
        /// printGDIOverlay takes six ints: the device context, pageNum, the page width and height,
        /// and the two DPI values hDPI and vDPI.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(15)]
        void printGDIOverlay([System.Runtime.InteropServices.InAttribute()] int dc, [System.Runtime.InteropServices.InAttribute()] int pageNum, [System.Runtime.InteropServices.InAttribute()] int pageWidth, [System.Runtime.InteropServices.InAttribute()] int pageHeight, [System.Runtime.InteropServices.InAttribute()] int hDPI, [System.Runtime.InteropServices.InAttribute()] int vDPI);
        
        /// <summary>
        /// redraw (ID 14) takes the same int device context as printGDIOverlay, followed by a
        /// rectangle given as four ints.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(14)]
        void redraw([System.Runtime.InteropServices.InAttribute()] int dc, [System.Runtime.InteropServices.InAttribute()] int left, [System.Runtime.InteropServices.InAttribute()] int top, [System.Runtime.InteropServices.InAttribute()] int right, [System.Runtime.InteropServices.InAttribute()] int bottom);
    }
    
    /// <summary>
    /// The managed face of IXpdfViewerEvents: one event a callback, typed by the delegates above.
    /// The runtime hands a subscription to IXpdfViewerEvents_EventProvider, which connects it to
    /// the control's connection point.
    /// </summary>
    [System.Runtime.InteropServices.ComEventInterfaceAttribute(typeof(IXpdfViewerEvents), typeof(IXpdfViewerEvents_EventProvider))]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(16)))]
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public interface IXpdfViewerEvents_Event
    {
        /// <summary>
        /// TypeLibType 16 on this interface is TypeLibTypeFlags.FHidden. Each event below pairs
        /// with the callback method of the same name, so a new event also needs a matching delegate
        /// and a matching callback method.
        /// </summary>
        event IXpdfViewerEvents_pageChangeEventHandler pageChange;
        
        /// <summary>
        /// The events here are declared in a different order from the members of IXpdfViewerEvents.
        /// That does no harm, because events pair with callbacks by name and not by position.
        /// </summary>
        event IXpdfViewerEvents_midPageChangeEventHandler midPageChange;
        
        event IXpdfViewerEvents_KeyDownEventHandler KeyDown;
        
        event IXpdfViewerEvents_KeyUpEventHandler KeyUp;
        
        event IXpdfViewerEvents_KeyPressEventHandler KeyPress;
        
        event IXpdfViewerEvents_MouseDownEventHandler MouseDown;
        
        /// <summary>
        /// MouseDown2 and MouseDown are independent events. Subscribing to both gives one handler
        /// call for each callback the control raises.
        /// </summary>
        event IXpdfViewerEvents_MouseDown2EventHandler MouseDown2;
        
        event IXpdfViewerEvents_MouseUpEventHandler MouseUp;
        
        event IXpdfViewerEvents_MouseUp2EventHandler MouseUp2;
        
        /// <summary>
        /// MouseDoubleClick2 has the page-carrying shape; no event without the page exists for
        /// double-clicks.
        /// </summary>
        event IXpdfViewerEvents_MouseDoubleClick2EventHandler MouseDoubleClick2;
        
        event IXpdfViewerEvents_MouseMoveEventHandler MouseMove;
        
        event IXpdfViewerEvents_MouseMove2EventHandler MouseMove2;
        
        event IXpdfViewerEvents_MouseWheelEventHandler MouseWheel;
        
        /// <summary>
        /// Handlers receive linkType and dest already converted from BSTR to managed strings.
        /// </summary>
        event IXpdfViewerEvents_linkClickEventHandler linkClick;
        
        event IXpdfViewerEvents_selectDoneEventHandler selectDone;
        
        event IXpdfViewerEvents_regionSelectedEventHandler regionSelected;
        
        event IXpdfViewerEvents_regionChangedEventHandler regionChanged;
        
        /// <summary>
        /// printStatus hands the three page numbers straight to the handler, in the same order as
        /// the callback.
        /// </summary>
        event IXpdfViewerEvents_printStatusEventHandler printStatus;
        
        event IXpdfViewerEvents_printGDIOverlayEventHandler printGDIOverlay;
        
        /// <summary>
        /// redraw's handler receives the raw device context value and the rectangle edges exactly
        /// as the callback passes them.
        /// </summary>
        event IXpdfViewerEvents_redrawEventHandler redraw;
    }
}
