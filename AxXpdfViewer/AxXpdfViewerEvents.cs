/*
 * Turns callbacks from the XpdfViewer.IXpdfViewerEvents interface into .NET-style events on the
 * AxXpdfViewer wrapper. Each callback that carries data gets a small class holding its arguments
 * in public fields, plus a delegate taking (object sender, that class).
 * AxXpdfViewerEventMulticaster implements the interface. Each of its methods packs the arguments
 * into a new argument object, or a plain EventArgs when the callback has none, and hands it to a
 * matching RaiseOn method on the parent, passing the parent as sender. The parent reference is the
 * only shared state, and no call order is enforced; events arrive in whatever order the interface
 * methods are invoked.
 */
using System;
using System.Windows.Forms;
using XpdfViewer;

namespace AxXpdfViewer {
    /// <summary>
    /// Carries the redraw callback's arguments unchanged: dc plus the left, top, right and bottom
    /// ints, stored in the order the constructor receives them. The fields are public and writable,
    /// but the multicaster never reads them back after raising the event, and the callback returns
    /// void. A handler that changes them therefore passes nothing back to the caller of redraw.
    /// </summary>
    public class IXpdfViewerEvents_redrawEvent {
        public int dc;
        public int left;
        public int top;
        public int right;
        public int bottom;
        public IXpdfViewerEvents_redrawEvent(int dc, int left, int top, int right, int bottom) {
            this.dc = dc;
            this.left = left;
            this.top = top;
            this.right = right;
            this.bottom = bottom;
        }
    }

    /// <summary>
    /// The multicaster supplies its parent wrapper, not itself, as the sender argument when it
    /// calls RaiseOnredraw.
    /// </summary>
    public delegate void IXpdfViewerEvents_redrawEventHandler(object sender, IXpdfViewerEvents_redrawEvent e);

    /// <summary>
    /// Holds the printGDIOverlay arguments: dc, pageNum, pageWidth, pageHeight, hDPI and vDPI, each
    /// copied one for one from the callback with no conversion or range check.
    /// </summary>
    public class IXpdfViewerEvents_printGDIOverlayEvent {
        public int dc;
        public int pageNum;
        public int pageWidth;
        public int pageHeight;
        public int hDPI;
        public int vDPI;
        public IXpdfViewerEvents_printGDIOverlayEvent(int dc, int pageNum, int pageWidth, int pageHeight, int hDPI, int vDPI) {
            this.dc = dc;
            this.pageNum = pageNum;
            this.pageWidth = pageWidth;
            this.pageHeight = pageHeight;
            this.hDPI = hDPI;
            this.vDPI = vDPI;
        }
    }

    public delegate void IXpdfViewerEvents_printGDIOverlayEventHandler(object sender, IXpdfViewerEvents_printGDIOverlayEvent e);

    /// <summary>
    /// A print progress snapshot: nextPage together with firstPage and lastPage, each an int passed
    /// straight through. Nothing here checks that nextPage lies between the other two.
    /// </summary>
    public class IXpdfViewerEvents_printStatusEvent {
        public int nextPage;
        public int firstPage;
        public int lastPage;
        public IXpdfViewerEvents_printStatusEvent(int nextPage, int firstPage, int lastPage) {
            this.nextPage = nextPage;
            this.firstPage = firstPage;
            this.lastPage = lastPage;
        }
    }

    public delegate void IXpdfViewerEvents_printStatusEventHandler(object sender, IXpdfViewerEvents_printStatusEvent e);


    /// <summary>
    /// Both region events carry only an int regionHandle and have the same shape. They are still
    /// separate types, so each event has its own delegate.
    /// </summary>
    public class IXpdfViewerEvents_regionChangedEvent {
        public int regionHandle;
        public IXpdfViewerEvents_regionChangedEvent(int regionHandle) {
            this.regionHandle = regionHandle;
        }
    }

    public delegate void IXpdfViewerEvents_regionChangedEventHandler(object sender, IXpdfViewerEvents_regionChangedEvent e);

    public class IXpdfViewerEvents_regionSelectedEvent {
        public int regionHandle;
        public IXpdfViewerEvents_regionSelectedEvent(int regionHandle) {
            this.regionHandle = regionHandle;
        }
    }

    public delegate void IXpdfViewerEvents_regionSelectedEventHandler(object sender, IXpdfViewerEvents_regionSelectedEvent e);

    /// <summary>
    /// linkType and dest are string references stored exactly as received, so they are null
    /// whenever the caller passes null. page is an int carried alongside them.
    /// </summary>
    public class IXpdfViewerEvents_linkClickEvent {
        public string linkType;
        public string dest;
        public int page;
        public IXpdfViewerEvents_linkClickEvent(string linkType, string dest, int page) {
            this.linkType = linkType;
            this.dest = dest;
            this.page = page;
        }
    }

    public delegate void IXpdfViewerEvents_linkClickEventHandler(object sender, IXpdfViewerEvents_linkClickEvent e);

    /// <summary>
    /// distance is stored as given, sign included. Nothing here scales or clamps it.
    /// </summary>
    public class IXpdfViewerEvents_MouseWheelEvent {
        public int distance;
        public IXpdfViewerEvents_MouseWheelEvent(int distance) {
            this.distance = distance;
        }
    }

    public delegate void IXpdfViewerEvents_MouseWheelEventHandler(object sender, IXpdfViewerEvents_MouseWheelEvent e);


    /// <summary>
    /// The Mouse...2 classes differ from their plain counterparts only by an extra int page field,
    /// placed between shift and the double x and y. For example, a MouseMove2(1, 0, 3, 72.0, 144.0)
    /// callback yields button 1, shift 0, page 3, x 72.0 and y 144.0, following the constructor's
    /// parameter order.
    /// </summary>
    public class IXpdfViewerEvents_MouseMove2Event {
        public short button;
        public short shift;
        public int page;
        public double x;
        public double y;
        public IXpdfViewerEvents_MouseMove2Event(short button, short shift, int page, double x, double y) {
            this.button = button;
            this.shift = shift;
            this.page = page;
            this.x = x;
            this.y = y;
        }
    }

    public delegate void IXpdfViewerEvents_MouseMove2EventHandler(object sender, IXpdfViewerEvents_MouseMove2Event e);

    /// <summary>
    /// The plain mouse-move variant has no page: button and shift as shorts, x and y as doubles.
    /// </summary>
    public class IXpdfViewerEvents_MouseMoveEvent {
        public short button;
        public short shift;
        public double x;
        public double y;
        public IXpdfViewerEvents_MouseMoveEvent(short button, short shift, double x, double y) {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public delegate void IXpdfViewerEvents_MouseMoveEventHandler(object sender, IXpdfViewerEvents_MouseMoveEvent e);

    /// <summary>
    /// Double-click exists only in the paged form; these classes have no plain MouseDoubleClick
    /// counterpart.
    /// </summary>
    public class IXpdfViewerEvents_MouseDoubleClick2Event {
        public short button;
        public short shift;
        public int page;
        public double x;
        public double y;
        public IXpdfViewerEvents_MouseDoubleClick2Event(short button, short shift, int page, double x, double y) {
            this.button = button;
            this.shift = shift;
            this.page = page;
            this.x = x;
            this.y = y;
        }
    }

    public delegate void IXpdfViewerEvents_MouseDoubleClick2EventHandler(object sender, IXpdfViewerEvents_MouseDoubleClick2Event e);

    public class IXpdfViewerEvents_MouseUp2Event {
        public short button;
        public short shift;
        public int page;
        public double x;
        public double y;
        public IXpdfViewerEvents_MouseUp2Event(short button, short shift, int page, double x, double y) {
            this.button = button;
            this.shift = shift;
            this.page = page;
            this.x = x;
            this.y = y;
        }
    }

    public delegate void IXpdfViewerEvents_MouseUp2EventHandler(object sender, IXpdfViewerEvents_MouseUp2Event e);


    public class IXpdfViewerEvents_MouseUpEvent {
        public short button;
        public short shift;
        public double x;
        public double y;
        public IXpdfViewerEvents_MouseUpEvent(short button, short shift, double x, double y) {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public delegate void IXpdfViewerEvents_MouseUpEventHandler(object sender, IXpdfViewerEvents_MouseUpEvent e);

    public class IXpdfViewerEvents_MouseDown2Event {
        public short button;
        public short shift;
        public int page;
        public double x;
        public double y;
        public IXpdfViewerEvents_MouseDown2Event(short button, short shift, int page, double x, double y) {
            this.button = button;
            this.shift = shift;
            this.page = page;
            this.x = x;
            this.y = y;
        }
    }

    public delegate void IXpdfViewerEvents_MouseDown2EventHandler(object sender, IXpdfViewerEvents_MouseDown2Event e);

    public class IXpdfViewerEvents_MouseDownEvent {
        public short button;
        public short shift;
        public double x;
        public double y;
        public IXpdfViewerEvents_MouseDownEvent(short button, short shift, double x, double y) {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public delegate void IXpdfViewerEvents_MouseDownEventHandler(object sender, IXpdfViewerEvents_MouseDownEvent e);


    /// <summary>
    /// keyascii is a short copied from the KeyPress callback. Because the callback returns void and
    /// e is not read afterwards, a handler that sets keyascii does not change the key value the
    /// caller holds.
    /// </summary>
    public class IXpdfViewerEvents_KeyPressEvent {
        public short keyascii;
        public IXpdfViewerEvents_KeyPressEvent(short keyascii) {
            this.keyascii = keyascii;
        }
    }

    public delegate void IXpdfViewerEvents_KeyPressEventHandler(object sender, IXpdfViewerEvents_KeyPressEvent e);

    /// <summary>
    /// KeyUp and KeyDown share the same shape, a short keycode and a short shift, but are separate
    /// types so each has its own delegate.
    /// </summary>
    public class IXpdfViewerEvents_KeyUpEvent {
        public short keycode;
        public short shift;
        public IXpdfViewerEvents_KeyUpEvent(short keycode, short shift) {
            this.keycode = keycode;
            this.shift = shift;
        }
    }

    public delegate void IXpdfViewerEvents_KeyUpEventHandler(object sender, IXpdfViewerEvents_KeyUpEvent e);

    public class IXpdfViewerEvents_KeyDownEvent {
        public short keycode;
        public short shift;
        public IXpdfViewerEvents_KeyDownEvent(short keycode, short shift) {
            this.keycode = keycode;
            this.shift = shift;
        }
    }

    public delegate void IXpdfViewerEvents_KeyDownEventHandler(object sender, IXpdfViewerEvents_KeyDownEvent e);


    /// <summary>
    /// midPageChange reports a page number. pageChange, by contrast, is raised with an empty
    /// EventArgs and carries no page.
    /// </summary>
    public class IXpdfViewerEvents_midPageChangeEvent {
        public int page;
        public IXpdfViewerEvents_midPageChangeEvent(int page) {
            this.page = page;
        }
    }

    public delegate void IXpdfViewerEvents_midPageChangeEventHandler(object sender, IXpdfViewerEvents_midPageChangeEvent e);

    /// <summary>
    /// Implements XpdfViewer.IXpdfViewerEvents by forwarding every callback to the parent wrapper.
    /// Each method builds a fresh argument object per call, so handlers never see an object reused
    /// from an earlier callback. The methods are virtual, so a subclass can override one to filter
    /// or transform a callback before forwarding it, or instead of forwarding it.
    /// </summary>
    public class AxXpdfViewerEventMulticaster : XpdfViewer.IXpdfViewerEvents {
        /// <summary>
        /// The wrapper whose RaiseOn methods receive every event. The constructor sets it once, and
        /// it is never null-checked, so constructing with null makes the first callback throw
        /// NullReferenceException.
        /// </summary>
        private AxXpdfViewer parent;
        public AxXpdfViewerEventMulticaster(AxXpdfViewer parent) {
            this.parent = parent;
        }

        /// <summary>
        /// Forwards the rectangle exactly as given, with no normalisation, so left may exceed right
        /// if the caller sends it that way.
        /// </summary>
        public virtual void redraw(int dc, int left, int top, int right, int bottom) {
            IXpdfViewerEvents_redrawEvent e = new IXpdfViewerEvents_redrawEvent(dc, left, top, right, bottom);
            parent.RaiseOnredraw(parent, e);
        }

        public virtual void printGDIOverlay(int dc, int pageNum, int pageWidth, int pageHeight, int hDPI, int vDPI) {
            IXpdfViewerEvents_printGDIOverlayEvent e = new IXpdfViewerEvents_printGDIOverlayEvent(dc, pageNum, pageWidth, pageHeight, hDPI, vDPI);
            parent.RaiseOnprintGDIOverlay(parent, e);
        }

        public virtual void printStatus(int nextPage, int firstPage, int lastPage) {
            IXpdfViewerEvents_printStatusEvent e = new IXpdfViewerEvents_printStatusEvent(nextPage, firstPage, lastPage);
            parent.RaiseOnprintStatus(parent, e);
        }

        public virtual void regionChanged(int regionHandle) {
            IXpdfViewerEvents_regionChangedEvent e = new IXpdfViewerEvents_regionChangedEvent(regionHandle);
            parent.RaiseOnregionChanged(parent, e);
        }

        public virtual void regionSelected(int regionHandle) {
            IXpdfViewerEvents_regionSelectedEvent e = new IXpdfViewerEvents_regionSelectedEvent(regionHandle);
            parent.RaiseOnregionSelected(parent, e);
        }

        /// <summary>
        /// selectDone has no arguments, so it creates a new plain EventArgs instead of a dedicated
        /// event class. Handlers learn only that the callback occurred.
        /// </summary>
        public virtual void selectDone() {
            EventArgs e = new EventArgs();
            parent.RaiseOnselectDone(parent, e);
        }

        public virtual void linkClick(string linkType, string dest, int page) {
            IXpdfViewerEvents_linkClickEvent e = new IXpdfViewerEvents_linkClickEvent(linkType, dest, page);
            parent.RaiseOnlinkClick(parent, e);
        }

        /// <summary>
        /// Several RaiseOn targets carry an Event suffix: those for MouseWheel, MouseMove, MouseUp,
        /// MouseDown and the three key callbacks. The paged and non-input callbacks use RaiseOn
        /// plus the bare callback name, for example RaiseOnMouseDown2 and RaiseOnredraw. Renaming
        /// either side must keep these pairs matched.
        /// </summary>
        public virtual void MouseWheel(int distance) {
            IXpdfViewerEvents_MouseWheelEvent e = new IXpdfViewerEvents_MouseWheelEvent(distance);
            parent.RaiseOnMouseWheelEvent(parent, e);
        }

        public virtual void MouseMove2(short button, short shift, int page, double x, double y) {
            IXpdfViewerEvents_MouseMove2Event e = new IXpdfViewerEvents_MouseMove2Event(button, shift, page, x, y);
            parent.RaiseOnMouseMove2(parent, e);
        }

        public virtual void MouseMove(short button, short shift, double x, double y) {
            IXpdfViewerEvents_MouseMoveEvent e = new IXpdfViewerEvents_MouseMoveEvent(button, shift, x, y);
            parent.RaiseOnMouseMoveEvent(parent, e);
        }

        public virtual void MouseDoubleClick2(short button, short shift, int page, double x, double y) {
            IXpdfViewerEvents_MouseDoubleClick2Event e = new IXpdfViewerEvents_MouseDoubleClick2Event(button, shift, page, x, y);
            parent.RaiseOnMouseDoubleClick2(parent, e);
        }

        public virtual void MouseUp2(short button, short shift, int page, double x, double y) {
            IXpdfViewerEvents_MouseUp2Event e = new IXpdfViewerEvents_MouseUp2Event(button, shift, page, x, y);
            parent.RaiseOnMouseUp2(parent, e);
        }

        public virtual void MouseUp(short button, short shift, double x, double y) {
            IXpdfViewerEvents_MouseUpEvent e = new IXpdfViewerEvents_MouseUpEvent(button, shift, x, y);
            parent.RaiseOnMouseUpEvent(parent, e);
        }

        public virtual void MouseDown2(short button, short shift, int page, double x, double y) {
            IXpdfViewerEvents_MouseDown2Event e = new IXpdfViewerEvents_MouseDown2Event(button, shift, page, x, y);
            parent.RaiseOnMouseDown2(parent, e);
        }

        public virtual void MouseDown(short button, short shift, double x, double y) {
            IXpdfViewerEvents_MouseDownEvent e = new IXpdfViewerEvents_MouseDownEvent(button, shift, x, y);
            parent.RaiseOnMouseDownEvent(parent, e);
        }

        /// <summary>
        /// The key value is wrapped and raised once; the callback has no return path, so a handler
        /// cannot cancel or replace it.
        /// </summary>
        public virtual void KeyPress(short keyascii) {
            IXpdfViewerEvents_KeyPressEvent e = new IXpdfViewerEvents_KeyPressEvent(keyascii);
            parent.RaiseOnKeyPressEvent(parent, e);
        }

        public virtual void KeyUp(short keycode, short shift) {
            IXpdfViewerEvents_KeyUpEvent e = new IXpdfViewerEvents_KeyUpEvent(keycode, shift);
            parent.RaiseOnKeyUpEvent(parent, e);
        }

        public virtual void KeyDown(short keycode, short shift) {
            IXpdfViewerEvents_KeyDownEvent e = new IXpdfViewerEvents_KeyDownEvent(keycode, shift);
            parent.RaiseOnKeyDownEvent(parent, e);
        }

        /// <summary>
        /// Passes the page number through. midPageChange and pageChange are raised independently,
        /// and nothing here ties one to the other.
        /// </summary>
        public virtual void midPageChange(int page) {
            IXpdfViewerEvents_midPageChangeEvent e = new IXpdfViewerEvents_midPageChangeEvent(page);
            parent.RaiseOnmidPageChange(parent, e);
        }

        /// <summary>
        /// Like selectDone, pageChange carries no data and is raised with a new empty EventArgs.
        /// </summary>
        public virtual void pageChange() {
            EventArgs e = new EventArgs();
            parent.RaiseOnpageChange(parent, e);
        }
    }
}
