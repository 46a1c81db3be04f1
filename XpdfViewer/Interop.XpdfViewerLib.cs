/*
 * Bridges the viewer control's COM event interface IXpdfViewerEvents to .NET delegates.
 * IXpdfViewerEvents_EventProvider wraps the control's connection-point container. Each handler
 * added to one of its events goes alone into a new IXpdfViewerEvents_SinkHelper, which is advised
 * on the IXpdfViewerEvents connection point; that point is looked up on the first add. When the
 * control raises an event, it calls that method on each advised sink, and a sink passes the
 * arguments on only if it holds a delegate for that event. The sink keeps the cookie from Advise
 * and the provider keeps the list of sinks, so a remove or a dispose can unadvise them; all list
 * and connection-point work runs under one lock on the provider.
 */
namespace XpdfViewer {
	
	
	/// <summary>
	///IXpdfViewerEvents_SinkHelper を表します。
	///</summary>
	[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
	public sealed class IXpdfViewerEvents_SinkHelper : IXpdfViewerEvents {
		
		/// <summary>
		/// There is one delegate field for each event method below. The provider's add accessors
		/// set only one of them in each new sink, so in any such sink the other fields stay null
		/// and their methods do nothing.
		/// </summary>
		public IXpdfViewerEvents_redrawEventHandler m_redrawDelegate;
		
		public IXpdfViewerEvents_printGDIOverlayEventHandler m_printGDIOverlayDelegate;
		
		public IXpdfViewerEvents_printStatusEventHandler m_printStatusDelegate;
		
		public IXpdfViewerEvents_regionChangedEventHandler m_regionChangedDelegate;
		
		public IXpdfViewerEvents_regionSelectedEventHandler m_regionSelectedDelegate;
		
		public IXpdfViewerEvents_selectDoneEventHandler m_selectDoneDelegate;
		
		public IXpdfViewerEvents_linkClickEventHandler m_linkClickDelegate;
		
		public IXpdfViewerEvents_MouseWheelEventHandler m_MouseWheelDelegate;
		
		public IXpdfViewerEvents_MouseMove2EventHandler m_MouseMove2Delegate;
		
		public IXpdfViewerEvents_MouseMoveEventHandler m_MouseMoveDelegate;
		
		public IXpdfViewerEvents_MouseDoubleClick2EventHandler m_MouseDoubleClick2Delegate;
		
		public IXpdfViewerEvents_MouseUp2EventHandler m_MouseUp2Delegate;
		
		public IXpdfViewerEvents_MouseUpEventHandler m_MouseUpDelegate;
		
		public IXpdfViewerEvents_MouseDown2EventHandler m_MouseDown2Delegate;
		
		public IXpdfViewerEvents_MouseDownEventHandler m_MouseDownDelegate;
		
		public IXpdfViewerEvents_KeyPressEventHandler m_KeyPressDelegate;
		
		public IXpdfViewerEvents_KeyUpEventHandler m_KeyUpDelegate;
		
		public IXpdfViewerEvents_KeyDownEventHandler m_KeyDownDelegate;
		
		public IXpdfViewerEvents_midPageChangeEventHandler m_midPageChangeDelegate;
		
		public IXpdfViewerEvents_pageChangeEventHandler m_pageChangeDelegate;
		
		/// <summary>
		/// Holds the cookie the connection point returned when this sink was advised; the provider
		/// passes it back to IConnectionPoint.Unadvise to detach exactly this sink. It stays zero
		/// until the sink is advised.
		/// </summary>
		public int m_dwCookie;
		
		/// <summary>
		/// The control calls this through IXpdfViewerEvents. It forwards the five arguments
		/// unchanged to the handler, or does nothing when this sink holds no redraw handler. Every
		/// event method below follows the same null-check-then-forward pattern.
		/// </summary>
		public void redraw(int a, int b, int c, int d, int e) {
			if ((this.m_redrawDelegate != null)) {
				this.m_redrawDelegate(a, b, c, d, e);
			}
		}
		
		public void printGDIOverlay(int a, int b, int c, int d, int e, int f) {
			if ((this.m_printGDIOverlayDelegate != null)) {
				this.m_printGDIOverlayDelegate(a, b, c, d, e, f);
			}
		}
		
		public void printStatus(int a, int b, int c) {
			if ((this.m_printStatusDelegate != null)) {
				this.m_printStatusDelegate(a, b, c);
			}
		}
		
		public void regionChanged(int a) {
			if ((this.m_regionChangedDelegate != null)) {
				this.m_regionChangedDelegate(a);
			}
		}
		
		public void regionSelected(int a) {
			if ((this.m_regionSelectedDelegate != null)) {
				this.m_regionSelectedDelegate(a);
			}
		}
		
		public void selectDone() {
			if ((this.m_selectDoneDelegate != null)) {
				this.m_selectDoneDelegate();
			}
		}
		
		/// <summary>
		/// The two strings and the int reach the handler exactly as the control supplied them;
		/// nothing here checks them for null or empty.
		/// </summary>
		public void linkClick(string a, string b, int c) {
			if ((this.m_linkClickDelegate != null)) {
				this.m_linkClickDelegate(a, b, c);
			}
		}
		
		public void MouseWheel(int a) {
			if ((this.m_MouseWheelDelegate != null)) {
				this.m_MouseWheelDelegate(a);
			}
		}
		
		/// <summary>
		/// The "2" variants of the mouse events carry an extra int c between the two shorts and the
		/// two doubles; it is passed through like the other arguments.
		/// </summary>
		public void MouseMove2(short a, short b, int c, double d, double e) {
			if ((this.m_MouseMove2Delegate != null)) {
				this.m_MouseMove2Delegate(a, b, c, d, e);
			}
		}
		
		public void MouseMove(short a, short b, double c, double d) {
			if ((this.m_MouseMoveDelegate != null)) {
				this.m_MouseMoveDelegate(a, b, c, d);
			}
		}
		
		public void MouseDoubleClick2(short a, short b, int c, double d, double e) {
			if ((this.m_MouseDoubleClick2Delegate != null)) {
				this.m_MouseDoubleClick2Delegate(a, b, c, d, e);
			}
		}
		
		public void MouseUp2(short a, short b, int c, double d, double e) {
			if ((this.m_MouseUp2Delegate != null)) {
				this.m_MouseUp2Delegate(a, b, c, d, e);
			}
		}
		
		public void MouseUp(short a, short b, double c, double d) {
			if ((this.m_MouseUpDelegate != null)) {
				this.m_MouseUpDelegate(a, b, c, d);
			}
		}
		
		public void MouseDown2(short a, short b, int c, double d, double e) {
			if ((this.m_MouseDown2Delegate != null)) {
				this.m_MouseDown2Delegate(a, b, c, d, e);
			}
		}
		
		public void MouseDown(short a, short b, double c, double d) {
			if ((this.m_MouseDownDelegate != null)) {
				this.m_MouseDownDelegate(a, b, c, d);
			}
		}
		
		public void KeyPress(short a) {
			if ((this.m_KeyPressDelegate != null)) {
				this.m_KeyPressDelegate(a);
			}
		}
		
		public void KeyUp(short a, short b) {
			if ((this.m_KeyUpDelegate != null)) {
				this.m_KeyUpDelegate(a, b);
			}
		}
		
		public void KeyDown(short a, short b) {
			if ((this.m_KeyDownDelegate != null)) {
				this.m_KeyDownDelegate(a, b);
			}
		}
		
		public void midPageChange(int a) {
			if ((this.m_midPageChangeDelegate != null)) {
				this.m_midPageChangeDelegate(a);
			}
		}
		
		/// <summary>
		/// This and selectDone take no arguments, so the handler is only invoked when it is
		/// present.
		/// </summary>
		public void pageChange() {
			if ((this.m_pageChangeDelegate != null)) {
				this.m_pageChangeDelegate();
			}
		}
		
		/// <summary>
		/// The constructor is internal, so sinks are created inside this assembly, as the
		/// provider's add accessors do. These assignments restate the defaults C# already gives the
		/// fields: null delegates and a zero cookie.
		/// </summary>
		internal IXpdfViewerEvents_SinkHelper() {
			this.m_dwCookie = 0;
			this.m_redrawDelegate = null;
			this.m_printGDIOverlayDelegate = null;
			this.m_printStatusDelegate = null;
			this.m_regionChangedDelegate = null;
			this.m_regionSelectedDelegate = null;
			this.m_selectDoneDelegate = null;
			this.m_linkClickDelegate = null;
			this.m_MouseWheelDelegate = null;
			this.m_MouseMove2Delegate = null;
			this.m_MouseMoveDelegate = null;
			this.m_MouseDoubleClick2Delegate = null;
			this.m_MouseUp2Delegate = null;
			this.m_MouseUpDelegate = null;
			this.m_MouseDown2Delegate = null;
			this.m_MouseDownDelegate = null;
			this.m_KeyPressDelegate = null;
			this.m_KeyUpDelegate = null;
			this.m_KeyDownDelegate = null;
			this.m_midPageChangeDelegate = null;
			this.m_pageChangeDelegate = null;
		}
	}
	
	/// <summary>
	/// Connects the handlers of IXpdfViewerEvents_Event to the control. Each handler gets a sink of
	/// its own, advised on the control's connection point for IXpdfViewerEvents; removing the
	/// handler unadvises that sink, and disposing the provider unadvises every sink left.
	/// </summary>
	internal sealed class IXpdfViewerEvents_EventProvider : IXpdfViewerEvents_Event, System.IDisposable {
		
		/// <summary>
		/// The control object passed to the constructor, seen through IConnectionPointContainer;
		/// only Init reads it, to find the events connection point.
		/// </summary>
		private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
		
		/// <summary>
		/// Found on the first handler added, together with the list of sinks advised on it.
		/// </summary>
		private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
		
		/// <summary>
		/// Lists the sinks currently advised, in the order they were added. It is null until the
		/// first handler is added, because Init creates it.
		/// </summary>
		private System.Collections.Generic.List<IXpdfViewerEvents_SinkHelper> m_aEventSinkHelpers;
		
		/// <summary>
		/// The cast throws InvalidCastException when pointContainer does not expose
		/// IConnectionPointContainer. No connection point is looked up here, so a provider that
		/// never gets a handler does nothing more with the control than this cast.
		/// </summary>
		public IXpdfViewerEvents_EventProvider(object pointContainer) {
			this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(pointContainer));
		}
		
		/// <summary>
		/// Looks up the connection point by the GUID of IXpdfViewerEvents, the interface each sink
		/// implements, and starts an empty sink list. Only Advise calls it, under its lock, while
		/// m_ConnectionPoint is still null; if FindConnectionPoint throws, the field stays null and
		/// the next add tries again.
		/// </summary>
		private void Init() {
			System.Runtime.InteropServices.ComTypes.IConnectionPoint connectionPoint = null;
			System.Guid eventsGuid = typeof(IXpdfViewerEvents).GUID;
			this.m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out connectionPoint);
			this.m_ConnectionPoint = connectionPoint;
			this.m_aEventSinkHelpers = new System.Collections.Generic.List<IXpdfViewerEvents_SinkHelper>();
		}
		
		private void Advise(IXpdfViewerEvents_SinkHelper sinkHelper) {
			// Advise, Unadvise and UnadviseAll share this lock on the provider, so adds and
			// removes from several threads take turns on the list and the connection point.
			lock (this) {
				if ((this.m_ConnectionPoint == null)) {
					this.Init();
				}
				int cookie = 0;
				// If the connection point returns cookie 7, the sink keeps 7, and a later remove
				// of its handler calls Unadvise(7). The sink is listed only after Advise returns,
				// so if that call throws, the handler is neither attached nor listed.
				this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				this.m_aEventSinkHelpers.Add(sinkHelper);
			}
		}
		
		/// <summary>
		/// Unadvises and forgets the first sink whose field (read by handlerOf) holds the handler; a
		/// null handler, or one never added, changes nothing.
		/// </summary>
		private void Unadvise(System.Delegate handler, System.Func<IXpdfViewerEvents_SinkHelper, System.Delegate> handlerOf) {
			lock (this) {
				// Gives -1 when handler is null or when no handler was ever added (the list is
				// still null). Otherwise delegate equality matches a sink whose field holds a
				// delegate with the same target and method; sinks made for other events hold null
				// in that field, so they never match a non-null handler.
				int index = (((handler == null) || (this.m_aEventSinkHelpers == null)) ? -1 : this.m_aEventSinkHelpers.FindIndex(sinkHelper => (handlerOf(sinkHelper) == handler)));
				if ((index >= 0)) {
					IXpdfViewerEvents_SinkHelper sinkHelper = this.m_aEventSinkHelpers[index];
					// Only the first matching sink is removed per call, so a handler added twice
					// needs two removes before the control stops calling it.
					this.m_aEventSinkHelpers.RemoveAt(index);
					this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
				}
			}
		}
		
		/// <summary>
		/// Detaches each listed sink by its cookie and then empties the list, but keeps
		/// m_ConnectionPoint. A handler added afterwards is therefore advised on the same
		/// connection point without another lookup. If no handler was ever added, the list is null
		/// and nothing happens.
		/// </summary>
		private void UnadviseAll() {
			lock (this) {
				if ((this.m_aEventSinkHelpers != null)) {
					foreach (IXpdfViewerEvents_SinkHelper sinkHelper in this.m_aEventSinkHelpers) {
						this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
					}
					this.m_aEventSinkHelpers.Clear();
				}
			}
		}
		
		/// <summary>
		/// Each add makes a fresh sink that holds only this handler. Adding the same handler twice
		/// advises two sinks, and the control then reaches it twice for each event. Every event
		/// below uses this same add and remove shape, each with its own sink field.
		/// </summary>
		public event IXpdfViewerEvents_pageChangeEventHandler pageChange {
			add {
				IXpdfViewerEvents_SinkHelper sinkHelper = new IXpdfViewerEvents_SinkHelper();
				sinkHelper.m_pageChangeDelegate = value;
				this.Advise(sinkHelper);
			}
			remove {
				// The lambda tells Unadvise which sink field to compare, so this remove can only
				// match a sink that was created by this event's add accessor.
				this.Unadvise(value, sinkHelper => sinkHelper.m_pageChangeDelegate);
			}
		}
		
		public event IXpdfViewerEvents_midPageChangeEventHandler midPageChange {
			add {
				IXpdfViewerEvents_SinkHelper sinkHelper = new IXpdfViewerEvents_SinkHelper();
				sinkHelper.m_midPageChangeDelegate = value;
				this.Advise(sinkHelper);
			}
			remove {
				this.Unadvise(value, sinkHelper => sinkHelper.m_midPageChangeDelegate);
			}
		}
		
		public event IXpdfViewerEvents_KeyDownEventHandler KeyDown {
			add {
				IXpdfViewerEvents_SinkHelper sinkHelper = new IXpdfViewerEvents_SinkHelper();
				sinkHelper.m_KeyDownDelegate = value;
				this.Advise(sinkHelper);
			}
			remove {
				this.Unadvise(value, sinkHelper => sinkHelper.m_KeyDownDelegate);
			}
		}
		
		public event IXpdfViewerEvents_KeyUpEventHandler KeyUp {
			add {
				IXpdfViewerEvents_SinkHelper sinkHelper = new IXpdfViewerEvents_SinkHelper();
				sinkHelper.m_KeyUpDelegate = value;
				this.Advise(sinkHelper);
			}
			remove {
				this.Unadvise(value, sinkHelper => sinkHelper.m_KeyUpDelegate);
			}
		}
		
		public event IXpdfViewerEvents_KeyPressEventHandler KeyPress {
			add {
				IXpdfViewerEvents_SinkHelper sinkHelper = new IXpdfViewerEvents_SinkHelper();
				sinkHelper.m_KeyPressDelegate = value;
				this.Advise(sinkHelper);
			}
			remove {
				this.Unadvise(value, sinkHelper => sinkHelper.m_KeyPressDelegate);
			}
		}
		
		public event IXpdfViewerEvents_MouseDownEventHandler MouseDown {
			add {
				IXpdfViewerEvents_SinkHelper sinkHelper = new IXpdfViewerEvents_SinkHelper();
				sinkHelper.m_MouseDownDelegate = value;
				this.Advise(sinkHelper);
			}
			remove {
				this.Unadvise(value, sinkHelper => sinkHelper.m_MouseDownDelegate);
			}
		}
		
		public event IXpdfViewerEvents_MouseDown2EventHandler MouseDown2 {
			add {
				IXpdfViewerEvents_SinkHelper sinkHelper = new IXpdfViewerEvents_SinkHelper();
				sinkHelper.m_MouseDown2Delegate = value;
				this.Advise(sinkHelper);
			}
			remove {
				this.Unadvise(value, sinkHelper => sinkHelper.m_MouseDown2Delegate);
			}
		}
		
		public event IXpdfViewerEvents_MouseUpEventHandler MouseUp {
			add {
				IXpdfViewerEvents_SinkHelper sinkHelper = new IXpdfViewerEvents_SinkHelper();
				sinkHelper.m_MouseUpDelegate = value;
				this.Advise(sinkHelper);
			}
			remove {
				this.Unadvise(value, sinkHelper => sinkHelper.m_MouseUpDelegate);
			}
		}
		
		public event IXpdfViewerEvents_MouseUp2EventHandler MouseUp2 {
			add {
				IXpdfViewerEvents_SinkHelper sinkHelper = new IXpdfViewerEvents_SinkHelper();
				sinkHelper.m_MouseUp2Delegate = value;
				this.Advise(sinkHelper);
			}
			remove {
				this.Unadvise(value, sinkHelper => sinkHelper.m_MouseUp2Delegate);
			}
		}
		
		public event IXpdfViewerEvents_MouseDoubleClick2EventHandler MouseDoubleClick2 {
			add {
				IXpdfViewerEvents_SinkHelper sinkHelper = new IXpdfViewerEvents_SinkHelper();
				sinkHelper.m_MouseDoubleClick2Delegate = value;
				this.Advise(sinkHelper);
			}
			remove {
				this.Unadvise(value, sinkHelper => sinkHelper.m_MouseDoubleClick2Delegate);
			}
		}
		
		public event IXpdfViewerEvents_MouseMoveEventHandler MouseMove {
			add {
				IXpdfViewerEvents_SinkHelper sinkHelper = new IXpdfViewerEvents_SinkHelper();
				sinkHelper.m_MouseMoveDelegate = value;
				this.Advise(sinkHelper);
			}
			remove {
				this.Unadvise(value, sinkHelper => sinkHelper.m_MouseMoveDelegate);
			}
		}
		
		public event IXpdfViewerEvents_MouseMove2EventHandler MouseMove2 {
			add {
				IXpdfViewerEvents_SinkHelper sinkHelper = new IXpdfViewerEvents_SinkHelper();
				sinkHelper.m_MouseMove2Delegate = value;
				this.Advise(sinkHelper);
			}
			remove {
				this.Unadvise(value, sinkHelper => sinkHelper.m_MouseMove2Delegate);
			}
		}
		
		public event IXpdfViewerEvents_MouseWheelEventHandler MouseWheel {
			add {
				IXpdfViewerEvents_SinkHelper sinkHelper = new IXpdfViewerEvents_SinkHelper();
				sinkHelper.m_MouseWheelDelegate = value;
				this.Advise(sinkHelper);
			}
			remove {
				this.Unadvise(value, sinkHelper => sinkHelper.m_MouseWheelDelegate);
			}
		}
		
		/// <summary>
		/// Handlers added here receive the same three arguments the sink's linkClick method gets
		/// from the control.
		/// </summary>
		public event IXpdfViewerEvents_linkClickEventHandler linkClick {
			add {
				IXpdfViewerEvents_SinkHelper sinkHelper = new IXpdfViewerEvents_SinkHelper();
				sinkHelper.m_linkClickDelegate = value;
				this.Advise(sinkHelper);
			}
			remove {
				this.Unadvise(value, sinkHelper => sinkHelper.m_linkClickDelegate);
			}
		}
		
		public event IXpdfViewerEvents_selectDoneEventHandler selectDone {
			add {
				IXpdfViewerEvents_SinkHelper sinkHelper = new IXpdfViewerEvents_SinkHelper();
				sinkHelper.m_selectDoneDelegate = value;
				this.Advise(sinkHelper);
			}
			remove {
				this.Unadvise(value, sinkHelper => sinkHelper.m_selectDoneDelegate);
			}
		}
		
		public event IXpdfViewerEvents_regionSelectedEventHandler regionSelected {
			add {
				IXpdfViewerEvents_SinkHelper sinkHelper = new IXpdfViewerEvents_SinkHelper();
				sinkHelper.m_regionSelectedDelegate = value;
				this.Advise(sinkHelper);
			}
			remove {
				this.Unadvise(value, sinkHelper => sinkHelper.m_regionSelectedDelegate);
			}
		}
		
		public event IXpdfViewerEvents_regionChangedEventHandler regionChanged {
			add {
				IXpdfViewerEvents_SinkHelper sinkHelper = new IXpdfViewerEvents_SinkHelper();
				sinkHelper.m_regionChangedDelegate = value;
				this.Advise(sinkHelper);
			}
			remove {
				this.Unadvise(value, sinkHelper => sinkHelper.m_regionChangedDelegate);
			}
		}
		
		public event IXpdfViewerEvents_printStatusEventHandler printStatus {
			add {
				IXpdfViewerEvents_SinkHelper sinkHelper = new IXpdfViewerEvents_SinkHelper();
				sinkHelper.m_printStatusDelegate = value;
				this.Advise(sinkHelper);
			}
			remove {
				this.Unadvise(value, sinkHelper => sinkHelper.m_printStatusDelegate);
			}
		}
		
		public event IXpdfViewerEvents_printGDIOverlayEventHandler printGDIOverlay {
			add {
				IXpdfViewerEvents_SinkHelper sinkHelper = new IXpdfViewerEvents_SinkHelper();
				sinkHelper.m_printGDIOverlayDelegate = value;
				this.Advise(sinkHelper);
			}
			remove {
				this.Unadvise(value, sinkHelper => sinkHelper.m_printGDIOverlayDelegate);
			}
		}
		
		/// <summary>
		/// As with every event above, a remove whose handler matches no listed sink changes nothing
		/// and raises no error.
		/// </summary>
		public event IXpdfViewerEvents_redrawEventHandler redraw {
			add {
				IXpdfViewerEvents_SinkHelper sinkHelper = new IXpdfViewerEvents_SinkHelper();
				sinkHelper.m_redrawDelegate = value;
				this.Advise(sinkHelper);
			}
			remove {
				this.Unadvise(value, sinkHelper => sinkHelper.m_redrawDelegate);
			}
		}
		
		/// <summary>
		/// Detaches all remaining sinks, then suppresses the finalizer so the cleanup is not
		/// repeated. If UnadviseAll throws, SuppressFinalize is never reached, and the finalizer
		/// later runs UnadviseAll again.
		/// </summary>
		public void Dispose() {
			this.UnadviseAll();
			System.GC.SuppressFinalize(this);
		}
		
		/// <summary>
		/// The control may already be gone when the finalizer runs, so a failure here is dropped.
		/// </summary>
		~IXpdfViewerEvents_EventProvider() {
			// This runs only when Dispose was never called or did not finish. It unadvises
			// whatever sinks are still listed, using their stored cookies.
			try {
				this.UnadviseAll();
			}
			catch (System.Exception) {
			}
		}
	}
}
