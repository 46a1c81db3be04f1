namespace XpdfViewer {
	
	
	/// <summary>
	///IXpdfViewerEvents_SinkHelper を表します。
	///</summary>
	[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
	public sealed class IXpdfViewerEvents_SinkHelper : IXpdfViewerEvents {
		
		/// <summary>
		/// Each m_*Delegate field holds the one handler for the matching callback; a null field
		/// means that event is dropped silently.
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
		/// Holds the connection cookie for this sink; the constructor starts it at 0 before any
		/// connection is made.
		/// </summary>
		public int m_dwCookie;
		
		/// <summary>
		/// Each callback below follows the same rule: test the field for null, then invoke it with
		/// the arguments unchanged and in the same order. The field is read twice, so clearing it
		/// from another thread between the test and the call would throw.
		/// </summary>
		public void redraw(int a, int b, int c, int d, int e) {
			if ((this.m_redrawDelegate != null)) {
				this.m_redrawDelegate(a, b, c, d, e);
			}
		}
		
		/// <summary>
		/// Six integer arguments are passed through as received; nothing here checks their values
		/// or range.
		/// </summary>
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
		/// The two strings are handed on as given, including null or empty, so the handler must
		/// cope with either.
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
		/// The "2" variants carry an extra int in third place ahead of the two doubles; the handler
		/// signatures must keep that order to line up with the plain variants.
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
		
		/// <summary>
		/// Only one short is forwarded here, while KeyUp and KeyDown forward two.
		/// </summary>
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
		
		public void pageChange() {
			if ((this.m_pageChangeDelegate != null)) {
				this.m_pageChangeDelegate();
			}
		}
		
		/// <summary>
		/// The constructor is internal, so instances come only from code in this assembly; it
		/// resets the cookie and every handler to null, so all events are skipped until a handler
		/// is assigned.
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
}
