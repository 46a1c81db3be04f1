/*
 * Hosts a COM document viewer control inside Windows Forms by deriving from AxHost and mirroring
 * the control's dispatch interface as .NET properties, methods and events. AxHost drives the
 * lifecycle. The constructor hands over the class id, AttachInterfaces casts the created object
 * into the ocx field, and CreateSink then registers an event multicaster on the control's
 * connection point, which needs ocx to be set first. Every property and method reads ocx, throws
 * InvalidActiveXStateException while it is null, and otherwise forwards the call with its
 * arguments unchanged. Events run the other way: the internal Raise methods invoke whatever
 * delegates the public event accessors have combined into the handler fields.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using System.Windows.Forms.Design;
using stdole;

namespace AxXpdfViewer
{
	/// <summary>
	/// Wraps the viewer COM control so Windows Forms can host it. AxHost creates the control from
	/// this CLSID, and it must match the GUID passed to the base constructor below.
	/// </summary>
	[ClsidAttribute("{4971a1e0-2254-11d7-bd2e-08004608c318}")]
	[DefaultEvent("pageChange")]
	[DesignTimeVisible(true)]
	public class AxXpdfViewer : AxHost
	{
		/// <summary>
		/// This is the control's dispatch interface. It is set only by AttachInterfaces and stays
		/// null until the control is created. Every member below throws
		/// InvalidActiveXStateException instead of calling through a null reference.
		/// </summary>
		private XpdfViewer.IXpdfViewer ocx;

		/// <summary>
		/// This object receives the COM event calls and forwards them to the Raise methods. It is
		/// kept in a field so it stays alive as long as the connection point holds it.
		/// </summary>
		private AxXpdfViewerEventMulticaster eventMulticaster;

		/// <summary>
		/// This is the connection point registration for the event sink. DetachSink uses it to
		/// disconnect, so it must outlive the sink connection.
		/// </summary>
		private AxHost.ConnectionPointCookie cookie;

		/// <summary>
		/// Each handler field below backs one public event. The field is null when no subscriber is
		/// attached, and the matching Raise method checks for that before invoking it.
		/// </summary>
		private IXpdfViewerEvents_redrawEventHandler redrawHandler;

		/// <summary>
		/// printGDIOverlayHandler and printStatusHandler back the two printing events. Their
		/// delegate types carry the control's own argument classes, so handlers receive
		/// IXpdfViewerEvents_printGDIOverlayEvent and IXpdfViewerEvents_printStatusEvent objects
		/// rather than plain EventArgs.
		/// </summary>
		private IXpdfViewerEvents_printGDIOverlayEventHandler printGDIOverlayHandler;

		private IXpdfViewerEvents_printStatusEventHandler printStatusHandler;

		private IXpdfViewerEvents_regionChangedEventHandler regionChangedHandler;

		/// <summary>
		/// regionChangedHandler and regionSelectedHandler are independent lists. Subscribing to
		/// regionChanged delivers no regionSelected calls, because each Raise method reads only its
		/// own field.
		/// </summary>
		private IXpdfViewerEvents_regionSelectedEventHandler regionSelectedHandler;

		/// <summary>
		/// selectDone and pageChange use the plain EventHandler type. They carry no viewer-specific
		/// argument object.
		/// </summary>
		private EventHandler selectDoneHandler;

		/// <summary>
		/// With no linkClick subscriber, RaiseOnlinkClick returns without doing anything, so the
		/// wrapper itself takes no action when a link click is reported.
		/// </summary>
		private IXpdfViewerEvents_linkClickEventHandler linkClickHandler;

		/// <summary>
		/// A field name ends in EventHandler where the public event name ends in Event; for
		/// example, mouseWheelEventHandler backs MouseWheelEvent. Keeping that pairing makes each
		/// field easy to match with its accessors and its Raise method.
		/// </summary>
		private IXpdfViewerEvents_MouseWheelEventHandler mouseWheelEventHandler;

		private IXpdfViewerEvents_MouseMove2EventHandler mouseMove2Handler;

		/// <summary>
		/// mouseMoveEventHandler and mouseMove2Handler are separate fields with separate delegate
		/// types. The two move notifications reach different Raise methods and do not share a
		/// subscriber list.
		/// </summary>
		private IXpdfViewerEvents_MouseMoveEventHandler mouseMoveEventHandler;

		private IXpdfViewerEvents_MouseDoubleClick2EventHandler mouseDoubleClick2Handler;

		private IXpdfViewerEvents_MouseUp2EventHandler mouseUp2Handler;

		private IXpdfViewerEvents_MouseUpEventHandler mouseUpEventHandler;

		private IXpdfViewerEvents_MouseDown2EventHandler mouseDown2Handler;

		private IXpdfViewerEvents_MouseDownEventHandler mouseDownEventHandler;

		private IXpdfViewerEvents_KeyPressEventHandler keyPressEventHandler;

		private IXpdfViewerEvents_KeyUpEventHandler keyUpEventHandler;

		private IXpdfViewerEvents_KeyDownEventHandler keyDownEventHandler;

		/// <summary>
		/// midPageChange uses a viewer-specific argument type, while pageChange uses plain
		/// EventHandler. One method can be attached to both only if it matches both signatures.
		/// </summary>
		private IXpdfViewerEvents_midPageChangeEventHandler midPageChangeHandler;

		/// <summary>
		/// pageChangeHandler backs the event named in the class's DefaultEvent attribute. A Windows
		/// Forms designer wires up that event when the control is double-clicked on a form.
		/// </summary>
		private EventHandler pageChangeHandler;

		/// <summary>
		/// Every property and method keeps the same guard pattern. If the control is not created,
		/// it throws with the member name and invoke kind; otherwise it forwards the call unchanged
		/// to the control. DispId matches the member's dispatch id on the control interface.
		/// </summary>
		[DispId(1)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool enableHyperlinks
		{
			// Nothing is cached in this wrapper. Each read is a fresh call into the control, so
			// the value returned is whatever the control holds at that moment.
			get
			{
				if (ocx == null)
				{
					// Naming the member and PropertyGet lets the exception message say which
					// access came too early. An example is a read made before AxHost has created
					// the control and run AttachInterfaces.
					throw new AxHost.InvalidActiveXStateException("enableHyperlinks", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.enableHyperlinks;
			}
			// The setter repeats the null check because get and set are separate methods. A set
			// made before creation throws with PropertySet; the value is not stored anywhere to be
			// applied later.
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("enableHyperlinks", AxHost.ActiveXInvokeKind.PropertySet);
				}
				// The bool is handed to the control as is. Any validation or side effect of the
				// new value happens inside the control, not in this wrapper.
				ocx.enableHyperlinks = value;
			}
		}

		/// <summary>
		/// Attribute order differs from enableHyperlinks but has no meaning, since attributes are
		/// unordered metadata. DesignerSerializationVisibility.Hidden keeps the designer from
		/// writing this property into generated form code.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(2)]
		public virtual bool enableSelect
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("enableSelect", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.enableSelect;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("enableSelect", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.enableSelect = value;
			}
		}

		/// <summary>
		/// The dispatch ids are not sequential; the first four properties use 1, 2, 72 and 55. A
		/// new member's DispId therefore has to be taken from the control's interface, not inferred
		/// from its neighbours here.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(72)]
		public virtual bool enableBeeps
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("enableBeeps", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.enableBeeps;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("enableBeeps", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.enableBeeps = value;
			}
		}

		/// <summary>
		/// enableKeyEvents and keyPassthrough are two separate flags with their own dispatch ids.
		/// This wrapper does not link them, so setting one leaves the other as the control has it.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(55)]
		public virtual bool enableKeyEvents
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("enableKeyEvents", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.enableKeyEvents;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("enableKeyEvents", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.enableKeyEvents = value;
			}
		}

		/// <summary>
		/// keyPassthrough is forwarded like the other flags. The wrapper adds no key handling of
		/// its own and overrides none of the inherited key processing methods.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(69)]
		public virtual bool keyPassthrough
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("keyPassthrough", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.keyPassthrough;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("keyPassthrough", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.keyPassthrough = value;
			}
		}

		/// <summary>
		/// enableMouseEvents, enableMouseBtnEvents, enableMouseMoveEvents and
		/// enableMouseWheelEvents are four independent properties here. No setter touches another,
		/// so how they combine is decided by the control.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(56)]
		public virtual bool enableMouseEvents
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("enableMouseEvents", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.enableMouseEvents;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("enableMouseEvents", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.enableMouseEvents = value;
			}
		}

		/// <summary>
		/// Unlike the other enable flags this is a short, not a bool. The control interface defines
		/// its meaning, and the value is passed through unconverted.
		/// </summary>
		[DispId(109)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short enableMouseBtnEvents
		{
			// Because the type is short, assigning a literal such as 1 compiles, but assigning an
			// int variable needs an explicit cast, for example enableMouseBtnEvents = (short)n.
			// Reading the value into an int widens it implicitly.
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("enableMouseBtnEvents", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.enableMouseBtnEvents;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("enableMouseBtnEvents", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.enableMouseBtnEvents = value;
			}
		}

		/// <summary>
		/// This is a bool even though enableMouseBtnEvents next to it is a short. Code that copies
		/// the pattern between the two has to keep the types apart.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(110)]
		public virtual bool enableMouseMoveEvents
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("enableMouseMoveEvents", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.enableMouseMoveEvents;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("enableMouseMoveEvents", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.enableMouseMoveEvents = value;
			}
		}

		[DispId(143)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool enableMouseWheelEvents
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("enableMouseWheelEvents", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.enableMouseWheelEvents;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("enableMouseWheelEvents", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.enableMouseWheelEvents = value;
			}
		}

		/// <summary>
		/// With Hidden designer serialization, a value chosen for showScrollbars in the property
		/// grid is not written into the form's generated code. Persistent settings belong in code
		/// that runs after the control has been created.
		/// </summary>
		[DispId(62)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool showScrollbars
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("showScrollbars", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.showScrollbars;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("showScrollbars", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.showScrollbars = value;
			}
		}

		/// <summary>
		/// showBorder is forwarded unchanged. The wrapper does not also adjust the inherited
		/// Control border or padding, so any visual change comes from the control.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(93)]
		public virtual bool showBorder
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("showBorder", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.showBorder;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("showBorder", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.showBorder = value;
			}
		}

		/// <summary>
		/// showPasswordDialog is a plain pass-through. loadFileWithPassword and the other
		/// WithPassword loaders take the password as an argument and do not read or change this
		/// flag in the wrapper.
		/// </summary>
		[DispId(122)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool showPasswordDialog
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("showPasswordDialog", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.showPasswordDialog;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("showPasswordDialog", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.showPasswordDialog = value;
			}
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(95)]
		public virtual bool reverseVideo
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("reverseVideo", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.reverseVideo;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("reverseVideo", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.reverseVideo = value;
			}
		}

		/// <summary>
		/// This property is write-only. The Image is converted to an OLE IPicture through
		/// AxHost.GetIPictureFromPicture before it is handed to the control.
		/// </summary>
		[DispId(103)]
		[ComAliasName("stdole.IPicture")]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual Image mouseCursor
		{
			// With no get accessor, reading mouseCursor does not compile. Browsable(false) keeps
			// it out of the property grid, where a write-only Image could not be displayed.
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("mouseCursor", AxHost.ActiveXInvokeKind.PropertySet);
				}
				// The cast to IPicture relies on GetIPictureFromPicture returning an object that
				// implements stdole.IPicture.
				ocx.mouseCursor = (IPicture)GetIPictureFromPicture(value);
			}
		}

		/// <summary>
		/// This is also write-only and converted the same way as mouseCursor. There is no getter,
		/// so the current cursor cannot be read back.
		/// </summary>
		[Browsable(false)]
		[ComAliasName("stdole.IPicture")]
		[DispId(142)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual Image mouseLinkCursor
		{
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("mouseLinkCursor", AxHost.ActiveXInvokeKind.PropertySet);
				}
				// If the converted object is not an IPicture, the cast throws InvalidCastException
				// before the control is called. In that case the control keeps its previous link
				// cursor.
				ocx.mouseLinkCursor = (IPicture)GetIPictureFromPicture(value);
			}
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(104)]
		public virtual bool incrementalHTTP
		{
			// loadURL and loadURLWithPassword do not read incrementalHTTP in this wrapper. Whether
			// the flag affects them is decided by the control.
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("incrementalHTTP", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.incrementalHTTP;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("incrementalHTTP", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.incrementalHTTP = value;
			}
		}

		/// <summary>
		/// This is read-only. The handle is exposed as a 32-bit int as the interface declares it,
		/// with no conversion to IntPtr.
		/// </summary>
		[DispId(117)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int windowHandle
		{
			// To pass this to an API that takes IntPtr, wrap it, for example new
			// IntPtr(windowHandle). It is read fresh from the control on each access, not captured
			// at creation.
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("windowHandle", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.windowHandle;
			}
		}

		[DispId(6)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int numPages
		{
			// This wrapper compares no page argument against numPages. For a three-page document,
			// a call such as getPageWidth(7) is still forwarded, and the control decides the
			// outcome.
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("numPages", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.numPages;
			}
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(7)]
		public virtual int currentPage
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("currentPage", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.currentPage;
			}
			// The value is not clamped here. Setting 0 or numPages + 1 reaches the control exactly
			// as given.
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("currentPage", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.currentPage = value;
			}
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(79)]
		public virtual int scrollX
		{
			// scrollX and scrollY have getters only. The scroll position is changed through
			// scrollTo and scrollBy, which take int coordinates of the same type these report.
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("scrollX", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.scrollX;
			}
		}

		[DispId(80)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int scrollY
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("scrollY", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.scrollY;
			}
		}

		/// <summary>
		/// zoom can be set, but zoomPercent, zoomPage and zoomWidth below are read-only values
		/// reported by the control.
		/// </summary>
		[DispId(14)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual double zoom
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("zoom", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.zoom;
			}
			// The double is forwarded without rounding. The read-only zoomPercent, zoomPage and
			// zoomWidth are separate properties, and this setter does not write them.
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("zoom", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.zoom = value;
			}
		}

		/// <summary>
		/// zoomPercent has no setter, so a percentage cannot be assigned directly. Only zoom,
		/// zoomCentered and the zoomTo methods send a zoom request to the control.
		/// </summary>
		[DispId(70)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual double zoomPercent
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("zoomPercent", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.zoomPercent;
			}
		}

		[DispId(17)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual double zoomPage
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("zoomPage", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.zoomPage;
			}
		}

		[DispId(18)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual double zoomWidth
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("zoomWidth", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.zoomWidth;
			}
		}

		/// <summary>
		/// rotate is an int and is not limited to particular angles here. getPageRotation reports a
		/// per-page value on its own, and print2 and print3 take their own rotate argument rather
		/// than reading this property.
		/// </summary>
		[DispId(19)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int rotate
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("rotate", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.rotate;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("rotate", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.rotate = value;
			}
		}

		/// <summary>
		/// continuousMode is forwarded unchanged. Page navigation methods such as gotoNextPage do
		/// not read it in the wrapper, so how it changes their behaviour is up to the control.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(92)]
		public virtual bool continuousMode
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("continuousMode", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.continuousMode;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("continuousMode", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.continuousMode = value;
			}
		}

		/// <summary>
		/// The wrapper keeps no counter for enableRedraw and restores nothing. Code that sets it to
		/// false before a batch of changes has to set it back to true itself.
		/// </summary>
		[DispId(106)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool enableRedraw
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("enableRedraw", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.enableRedraw;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("enableRedraw", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.enableRedraw = value;
			}
		}

		/// <summary>
		/// The count is read from the control each time. After addRegion, deleteRegion or
		/// deleteAllRegions, a fresh read reflects the change; there is no stale copy here.
		/// </summary>
		[DispId(24)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int numRegions
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("numRegions", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.numRegions;
			}
		}

		[DispId(53)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool okToPrint
		{
			// None of the print methods below reads okToPrint before forwarding. Code that wants
			// to respect it reads this property first and skips the print call itself.
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("okToPrint", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.okToPrint;
			}
		}

		[DispId(57)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool shrinkToPrintable
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("shrinkToPrintable", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.shrinkToPrintable;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("shrinkToPrintable", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.shrinkToPrintable = value;
			}
		}

		[DispId(121)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int printForceGDI
		{
			// Unlike printForceMono and printRawSpoolFile, this is an int, so values other than 0
			// and 1 pass straight through. The control defines what they mean.
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("printForceGDI", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.printForceGDI;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("printForceGDI", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.printForceGDI = value;
			}
		}

		/// <summary>
		/// printRawSpoolFile, printForceMono and printForceGDI are separate settings. None of the
		/// print methods take them as arguments, so they must be set before print2, print3,
		/// printSilently or printWithDialog is called.
		/// </summary>
		[DispId(83)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool printRawSpoolFile
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("printRawSpoolFile", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.printRawSpoolFile;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("printRawSpoolFile", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.printRawSpoolFile = value;
			}
		}

		[DispId(119)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool printForceMono
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("printForceMono", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.printForceMono;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("printForceMono", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.printForceMono = value;
			}
		}

		/// <summary>
		/// This is read-only, like the image and find2 values further below. They are constants
		/// exposed by the control rather than state.
		/// </summary>
		[DispId(71)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int printOverlayUnder
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("printOverlayUnder", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.printOverlayUnder;
			}
		}

		/// <summary>
		/// imageMono, imageGray and imageRGB are read-only ints. They are supplied by the control,
		/// presumably for the color argument of the convert*2 methods.
		/// </summary>
		[DispId(127)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int imageMono
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("imageMono", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.imageMono;
			}
		}

		[DispId(128)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int imageGray
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("imageGray", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.imageGray;
			}
		}

		[DispId(129)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int imageRGB
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("imageRGB", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.imageRGB;
			}
		}

		[DispId(32)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool okToExtractText
		{
			// extractText, extractTextFromPage and copySelection do not consult okToExtractText in
			// this wrapper. Callers that need the permission check read it themselves first.
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("okToExtractText", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.okToExtractText;
			}
		}

		[DispId(33)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string textEncoding
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("textEncoding", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.textEncoding;
			}
			// The string is forwarded without any check. A null or unrecognised encoding name
			// reaches the control exactly as given.
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("textEncoding", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.textEncoding = value;
			}
		}

		/// <summary>
		/// These find2 values are read-only ints from the control, intended for the flags argument
		/// of find2.
		/// </summary>
		[DispId(100)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int find2Backward
		{
			// Each read is a separate call into the control. A loop that calls find2 repeatedly
			// can read these values once beforehand and reuse them.
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("find2Backward", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.find2Backward;
			}
		}

		[DispId(101)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int find2CaseSensitive
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("find2CaseSensitive", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.find2CaseSensitive;
			}
		}

		[DispId(102)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int find2Next
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("find2Next", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.find2Next;
			}
		}

		[DispId(105)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int find2OnePageOnly
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("find2OnePageOnly", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.find2OnePageOnly;
			}
		}

		/// <summary>
		/// The err* properties are read-only ints supplied by the control. Callers compare failure
		/// codes against them rather than hard-coding the numbers.
		/// </summary>
		[DispId(43)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int errOpenFile
		{
			// Like every member here, the err values throw before the control exists.
			// Error-handling code that compares against them must run after the control has been
			// created.
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("errOpenFile", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.errOpenFile;
			}
		}

		[DispId(44)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int errBadCatalog
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("errBadCatalog", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.errBadCatalog;
			}
		}

		[DispId(45)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int errDamaged
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("errDamaged", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.errDamaged;
			}
		}

		[DispId(46)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int errEncrypted
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("errEncrypted", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.errEncrypted;
			}
		}

		[DispId(47)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int errHighlightFile
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("errHighlightFile", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.errHighlightFile;
			}
		}

		[DispId(48)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int errBadPrinter
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("errBadPrinter", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.errBadPrinter;
			}
		}

		[DispId(49)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int errPrinting
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("errPrinting", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.errPrinting;
			}
		}

		[DispId(50)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int errPermission
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("errPermission", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.errPermission;
			}
		}

		[DispId(54)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int errBadPageNum
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("errBadPageNum", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.errBadPageNum;
			}
		}

		[DispId(88)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int errFileIO
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("errFileIO", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.errFileIO;
			}
		}

		[DispId(132)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int errBusy
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("errBusy", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.errBusy;
			}
		}

		/// <summary>
		/// Each event accessor is marked Synchronized, so it locks on this instance. Concurrent
		/// subscribe and unsubscribe calls therefore cannot lose a delegate when they combine or
		/// remove.
		/// </summary>
		public event IXpdfViewerEvents_redrawEventHandler redraw
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				// Delegate.Combine returns a new delegate. A null field is treated as empty, so
				// the first subscription needs no special case.
				redrawHandler = (IXpdfViewerEvents_redrawEventHandler)Delegate.Combine(redrawHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				// Removing a handler that was never added leaves the field unchanged. Removing the
				// last handler sets the field back to null.
				redrawHandler = (IXpdfViewerEvents_redrawEventHandler)Delegate.Remove(redrawHandler, value);
			}
		}

		/// <summary>
		/// printGDIOverlay and the events after it repeat the redraw pattern: one backing field,
		/// Synchronized add and remove accessors, and one internal Raise method that invokes the
		/// field.
		/// </summary>
		public event IXpdfViewerEvents_printGDIOverlayEventHandler printGDIOverlay
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				printGDIOverlayHandler = (IXpdfViewerEvents_printGDIOverlayEventHandler)Delegate.Combine(printGDIOverlayHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				printGDIOverlayHandler = (IXpdfViewerEvents_printGDIOverlayEventHandler)Delegate.Remove(printGDIOverlayHandler, value);
			}
		}

		/// <summary>
		/// printStatus subscribers are reached only through RaiseOnprintStatus. The print methods
		/// themselves return their result directly and do not invoke this handler.
		/// </summary>
		public event IXpdfViewerEvents_printStatusEventHandler printStatus
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				printStatusHandler = (IXpdfViewerEvents_printStatusEventHandler)Delegate.Combine(printStatusHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				printStatusHandler = (IXpdfViewerEvents_printStatusEventHandler)Delegate.Remove(printStatusHandler, value);
			}
		}

		public event IXpdfViewerEvents_regionChangedEventHandler regionChanged
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				regionChangedHandler = (IXpdfViewerEvents_regionChangedEventHandler)Delegate.Combine(regionChangedHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				regionChangedHandler = (IXpdfViewerEvents_regionChangedEventHandler)Delegate.Remove(regionChangedHandler, value);
			}
		}

		public event IXpdfViewerEvents_regionSelectedEventHandler regionSelected
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				regionSelectedHandler = (IXpdfViewerEvents_regionSelectedEventHandler)Delegate.Combine(regionSelectedHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				regionSelectedHandler = (IXpdfViewerEvents_regionSelectedEventHandler)Delegate.Remove(regionSelectedHandler, value);
			}
		}

		public event EventHandler selectDone
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				// Adding the same handler twice makes it run twice per raise. One remove takes out
				// only the last occurrence, so add h, add h, remove h leaves one h attached.
				selectDoneHandler = (EventHandler)Delegate.Combine(selectDoneHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				selectDoneHandler = (EventHandler)Delegate.Remove(selectDoneHandler, value);
			}
		}

		public event IXpdfViewerEvents_linkClickEventHandler linkClick
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				linkClickHandler = (IXpdfViewerEvents_linkClickEventHandler)Delegate.Combine(linkClickHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				linkClickHandler = (IXpdfViewerEvents_linkClickEventHandler)Delegate.Remove(linkClickHandler, value);
			}
		}

		/// <summary>
		/// Names ending in Event, such as MouseWheelEvent and KeyPressEvent, avoid hiding the
		/// inherited Control events of the same base name.
		/// </summary>
		public event IXpdfViewerEvents_MouseWheelEventHandler MouseWheelEvent
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				// Passing null as value leaves the field unchanged, because Delegate.Combine
				// returns its first argument when the second is null.
				mouseWheelEventHandler = (IXpdfViewerEvents_MouseWheelEventHandler)Delegate.Combine(mouseWheelEventHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				mouseWheelEventHandler = (IXpdfViewerEvents_MouseWheelEventHandler)Delegate.Remove(mouseWheelEventHandler, value);
			}
		}

		/// <summary>
		/// The 2-suffixed mouse events are separate events with their own argument types.
		/// Subscribing to one does not subscribe to the un-suffixed variant.
		/// </summary>
		public event IXpdfViewerEvents_MouseMove2EventHandler MouseMove2
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				mouseMove2Handler = (IXpdfViewerEvents_MouseMove2EventHandler)Delegate.Combine(mouseMove2Handler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				mouseMove2Handler = (IXpdfViewerEvents_MouseMove2EventHandler)Delegate.Remove(mouseMove2Handler, value);
			}
		}

		public event IXpdfViewerEvents_MouseMoveEventHandler MouseMoveEvent
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				mouseMoveEventHandler = (IXpdfViewerEvents_MouseMoveEventHandler)Delegate.Combine(mouseMoveEventHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				mouseMoveEventHandler = (IXpdfViewerEvents_MouseMoveEventHandler)Delegate.Remove(mouseMoveEventHandler, value);
			}
		}

		/// <summary>
		/// The double-click event exists only in the 2 form here. There is no un-suffixed
		/// MouseDoubleClickEvent field or accessor alongside it.
		/// </summary>
		public event IXpdfViewerEvents_MouseDoubleClick2EventHandler MouseDoubleClick2
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				mouseDoubleClick2Handler = (IXpdfViewerEvents_MouseDoubleClick2EventHandler)Delegate.Combine(mouseDoubleClick2Handler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				mouseDoubleClick2Handler = (IXpdfViewerEvents_MouseDoubleClick2EventHandler)Delegate.Remove(mouseDoubleClick2Handler, value);
			}
		}

		public event IXpdfViewerEvents_MouseUp2EventHandler MouseUp2
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				mouseUp2Handler = (IXpdfViewerEvents_MouseUp2EventHandler)Delegate.Combine(mouseUp2Handler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				mouseUp2Handler = (IXpdfViewerEvents_MouseUp2EventHandler)Delegate.Remove(mouseUp2Handler, value);
			}
		}

		public event IXpdfViewerEvents_MouseUpEventHandler MouseUpEvent
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				mouseUpEventHandler = (IXpdfViewerEvents_MouseUpEventHandler)Delegate.Combine(mouseUpEventHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				mouseUpEventHandler = (IXpdfViewerEvents_MouseUpEventHandler)Delegate.Remove(mouseUpEventHandler, value);
			}
		}

		public event IXpdfViewerEvents_MouseDown2EventHandler MouseDown2
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				mouseDown2Handler = (IXpdfViewerEvents_MouseDown2EventHandler)Delegate.Combine(mouseDown2Handler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				mouseDown2Handler = (IXpdfViewerEvents_MouseDown2EventHandler)Delegate.Remove(mouseDown2Handler, value);
			}
		}

		public event IXpdfViewerEvents_MouseDownEventHandler MouseDownEvent
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				mouseDownEventHandler = (IXpdfViewerEvents_MouseDownEventHandler)Delegate.Combine(mouseDownEventHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				mouseDownEventHandler = (IXpdfViewerEvents_MouseDownEventHandler)Delegate.Remove(mouseDownEventHandler, value);
			}
		}

		public event IXpdfViewerEvents_KeyPressEventHandler KeyPressEvent
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				// The Key*Event events are separate from the inherited Control.KeyPress, KeyUp and
				// KeyDown events. Subscribing here receives only what arrives through
				// RaiseOnKeyPressEvent and its two siblings.
				keyPressEventHandler = (IXpdfViewerEvents_KeyPressEventHandler)Delegate.Combine(keyPressEventHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				keyPressEventHandler = (IXpdfViewerEvents_KeyPressEventHandler)Delegate.Remove(keyPressEventHandler, value);
			}
		}

		public event IXpdfViewerEvents_KeyUpEventHandler KeyUpEvent
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				keyUpEventHandler = (IXpdfViewerEvents_KeyUpEventHandler)Delegate.Combine(keyUpEventHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				keyUpEventHandler = (IXpdfViewerEvents_KeyUpEventHandler)Delegate.Remove(keyUpEventHandler, value);
			}
		}

		public event IXpdfViewerEvents_KeyDownEventHandler KeyDownEvent
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				keyDownEventHandler = (IXpdfViewerEvents_KeyDownEventHandler)Delegate.Combine(keyDownEventHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				keyDownEventHandler = (IXpdfViewerEvents_KeyDownEventHandler)Delegate.Remove(keyDownEventHandler, value);
			}
		}

		public event IXpdfViewerEvents_midPageChangeEventHandler midPageChange
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				midPageChangeHandler = (IXpdfViewerEvents_midPageChangeEventHandler)Delegate.Combine(midPageChangeHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				midPageChangeHandler = (IXpdfViewerEvents_midPageChangeEventHandler)Delegate.Remove(midPageChangeHandler, value);
			}
		}

		public event EventHandler pageChange
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				// The designer-generated handler for this DefaultEvent subscribes through this add
				// accessor, the same way hand-written code does.
				pageChangeHandler = (EventHandler)Delegate.Combine(pageChangeHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				pageChangeHandler = (EventHandler)Delegate.Remove(pageChangeHandler, value);
			}
		}

		/// <summary>
		/// The GUID string must equal the ClsidAttribute value above. AxHost uses it to create the
		/// COM control.
		/// </summary>
		public AxXpdfViewer()
			: base("4971a1e0-2254-11d7-bd2e-08004608c318")
		{
		}

		/// <summary>
		/// AxHost calls this after the control is created to connect the event sink. Any failure is
		/// swallowed, so the control still works but no viewer events are raised.
		/// </summary>
		protected override void CreateSink()
		{
			// Exceptions of any type are caught, including a failure to find the event connection
			// point. A control that cannot be wired therefore looks the same as one that fires no
			// events.
			try
			{
				// The multicaster is built before the cookie because the connection point
				// registration needs it as the sink object.
				eventMulticaster = new AxXpdfViewerEventMulticaster(this);
				// This depends on ocx having already been set by AttachInterfaces. If ocx is null,
				// the constructor throws, the exception is swallowed, and events stay
				// disconnected.
				cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(XpdfViewer.IXpdfViewerEvents));
			}
			catch (Exception)
			{
			}
		}

		/// <summary>
		/// Exceptions are swallowed here too. Because of that, a null cookie left by a failed
		/// CreateSink does not make teardown throw.
		/// </summary>
		protected override void DetachSink()
		{
			try
			{
				// cookie is not cleared after Disconnect. If AxHost calls DetachSink again, the
				// same cookie is disconnected a second time, and any exception from that is also
				// absorbed.
				cookie.Disconnect();
			}
			catch (Exception)
			{
			}
		}

		/// <summary>
		/// AxHost calls this once the underlying control exists. If the cast fails, ocx stays null
		/// and every member throws InvalidActiveXStateException.
		/// </summary>
		protected override void AttachInterfaces()
		{
			try
			{
				// GetOcx returns the created COM object, and the cast asks it for the IXpdfViewer
				// interface. A refusal raises InvalidCastException, which the empty catch absorbs.
				ocx = (XpdfViewer.IXpdfViewer)GetOcx();
			}
			catch (Exception)
			{
			}
		}

		/// <summary>
		/// The Raise methods are internal and are called by the event multicaster when the control
		/// fires an event. With no subscriber the event is dropped silently.
		/// </summary>
		internal void RaiseOnredraw(object sender, IXpdfViewerEvents_redrawEvent e)
		{
			// The null check and the call read the field separately. A concurrent unsubscribe of
			// the last handler between them could leave the call working on null.
			if (redrawHandler != null)
			{
				redrawHandler(sender, e);
			}
		}

		/// <summary>
		/// sender and e are passed on exactly as the caller supplied them. This method builds no
		/// argument object of its own.
		/// </summary>
		internal void RaiseOnprintGDIOverlay(object sender, IXpdfViewerEvents_printGDIOverlayEvent e)
		{
			if (printGDIOverlayHandler != null)
			{
				// Handlers run synchronously, in the order they were added, on the thread that
				// made this call. If one throws, the remaining handlers are skipped and the
				// exception goes back to whoever called this Raise method.
				printGDIOverlayHandler(sender, e);
			}
		}

		internal void RaiseOnprintStatus(object sender, IXpdfViewerEvents_printStatusEvent e)
		{
			if (printStatusHandler != null)
			{
				printStatusHandler(sender, e);
			}
		}

		internal void RaiseOnregionChanged(object sender, IXpdfViewerEvents_regionChangedEvent e)
		{
			if (regionChangedHandler != null)
			{
				regionChangedHandler(sender, e);
			}
		}

		internal void RaiseOnregionSelected(object sender, IXpdfViewerEvents_regionSelectedEvent e)
		{
			if (regionSelectedHandler != null)
			{
				regionSelectedHandler(sender, e);
			}
		}

		internal void RaiseOnselectDone(object sender, EventArgs e)
		{
			if (selectDoneHandler != null)
			{
				// selectDone carries only EventArgs. Handlers that need the selection read it
				// through getCurrentSelection, getCurrentSelection2 or isCurrentSelection.
				selectDoneHandler(sender, e);
			}
		}

		internal void RaiseOnlinkClick(object sender, IXpdfViewerEvents_linkClickEvent e)
		{
			if (linkClickHandler != null)
			{
				linkClickHandler(sender, e);
			}
		}

		internal void RaiseOnMouseWheelEvent(object sender, IXpdfViewerEvents_MouseWheelEvent e)
		{
			if (mouseWheelEventHandler != null)
			{
				mouseWheelEventHandler(sender, e);
			}
		}

		internal void RaiseOnMouseMove2(object sender, IXpdfViewerEvents_MouseMove2Event e)
		{
			if (mouseMove2Handler != null)
			{
				mouseMove2Handler(sender, e);
			}
		}

		internal void RaiseOnMouseMoveEvent(object sender, IXpdfViewerEvents_MouseMoveEvent e)
		{
			if (mouseMoveEventHandler != null)
			{
				mouseMoveEventHandler(sender, e);
			}
		}

		internal void RaiseOnMouseDoubleClick2(object sender, IXpdfViewerEvents_MouseDoubleClick2Event e)
		{
			if (mouseDoubleClick2Handler != null)
			{
				// MouseDoubleClick2 subscribers receive the control's own argument object, not a
				// Windows Forms MouseEventArgs. Any conversion to Control-style mouse data is left
				// to the handler.
				mouseDoubleClick2Handler(sender, e);
			}
		}

		internal void RaiseOnMouseUp2(object sender, IXpdfViewerEvents_MouseUp2Event e)
		{
			if (mouseUp2Handler != null)
			{
				mouseUp2Handler(sender, e);
			}
		}

		internal void RaiseOnMouseUpEvent(object sender, IXpdfViewerEvents_MouseUpEvent e)
		{
			if (mouseUpEventHandler != null)
			{
				mouseUpEventHandler(sender, e);
			}
		}

		internal void RaiseOnMouseDown2(object sender, IXpdfViewerEvents_MouseDown2Event e)
		{
			if (mouseDown2Handler != null)
			{
				mouseDown2Handler(sender, e);
			}
		}

		internal void RaiseOnMouseDownEvent(object sender, IXpdfViewerEvents_MouseDownEvent e)
		{
			if (mouseDownEventHandler != null)
			{
				mouseDownEventHandler(sender, e);
			}
		}

		internal void RaiseOnKeyPressEvent(object sender, IXpdfViewerEvents_KeyPressEvent e)
		{
			if (keyPressEventHandler != null)
			{
				keyPressEventHandler(sender, e);
			}
		}

		internal void RaiseOnKeyUpEvent(object sender, IXpdfViewerEvents_KeyUpEvent e)
		{
			if (keyUpEventHandler != null)
			{
				keyUpEventHandler(sender, e);
			}
		}

		internal void RaiseOnKeyDownEvent(object sender, IXpdfViewerEvents_KeyDownEvent e)
		{
			if (keyDownEventHandler != null)
			{
				keyDownEventHandler(sender, e);
			}
		}

		internal void RaiseOnmidPageChange(object sender, IXpdfViewerEvents_midPageChangeEvent e)
		{
			if (midPageChangeHandler != null)
			{
				midPageChangeHandler(sender, e);
			}
		}

		internal void RaiseOnpageChange(object sender, EventArgs e)
		{
			if (pageChangeHandler != null)
			{
				// EventArgs carries no page number, so a pageChange handler reads currentPage from
				// this control to learn which page is now shown.
				pageChangeHandler(sender, e);
			}
		}

		/// <summary>
		/// The methods below forward to the control with no argument validation in managed code.
		/// Range and null checks on indexes, handles, pages and file names are left to the control.
		/// </summary>
		public virtual void saveEmbeddedFile(int idx, string fileName)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("saveEmbeddedFile", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// Both arguments are forwarded unchecked. The wrapper does not verify that idx is
			// below getNumEmbeddedFiles or that fileName is a writable path.
			ocx.saveEmbeddedFile(idx, fileName);
		}

		public virtual string getEmbeddedFileName(int idx)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("getEmbeddedFileName", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.getEmbeddedFileName(idx);
		}

		/// <summary>
		/// The index arguments of getEmbeddedFileName and saveEmbeddedFile are positions counted
		/// against this number. The wrapper compares neither against it.
		/// </summary>
		public virtual int getNumEmbeddedFiles()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("getNumEmbeddedFiles", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.getNumEmbeddedFiles();
		}

		public virtual void setLayerVisibility(int layerHandle, bool visibility)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("setLayerVisibility", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// The parameter is named as a handle, matching what getLayer returns, while getLayer
			// itself takes a list index. Both are plain ints, so mixing them up compiles and is
			// forwarded unchecked.
			ocx.setLayerVisibility(layerHandle, visibility);
		}

		public virtual bool getLayerVisibility(int layerHandle)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("getLayerVisibility", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.getLayerVisibility(layerHandle);
		}

		public virtual string getLayerName(int layerHandle)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("getLayerName", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.getLayerName(layerHandle);
		}

		public virtual int getLayer(int idx)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("getLayer", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.getLayer(idx);
		}

		/// <summary>
		/// A full layer listing calls getNumLayers, then getLayer for each index, then getLayerName
		/// and getLayerVisibility for each returned handle. Every step is a separate call into the
		/// control.
		/// </summary>
		public virtual int getNumLayers()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("getNumLayers", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.getNumLayers();
		}

		public virtual void gotoOutlineTarget(int outlineHandle)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("gotoOutlineTarget", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// gotoOutlineTarget moves the view and returns nothing. getOutlineTargetPage only
			// reports the page, so a caller can show a target page number without navigating.
			ocx.gotoOutlineTarget(outlineHandle);
		}

		public virtual int getOutlineTargetPage(int outlineHandle)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("getOutlineTargetPage", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.getOutlineTargetPage(outlineHandle);
		}

		public virtual bool getOutlineStartsOpen(int outlineHandle)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("getOutlineStartsOpen", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.getOutlineStartsOpen(outlineHandle);
		}

		public virtual string getOutlineTitle(int outlineHandle)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("getOutlineTitle", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.getOutlineTitle(outlineHandle);
		}

		/// <summary>
		/// The child index is relative to outlineHandle. getOutlineNumChildren gives the count for
		/// the same handle.
		/// </summary>
		public virtual int getOutlineChild(int outlineHandle, int idx)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("getOutlineChild", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.getOutlineChild(outlineHandle, idx);
		}

		public virtual int getOutlineNumChildren(int outlineHandle)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("getOutlineNumChildren", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// A tree walk calls getOutlineNumChildren(h), then getOutlineChild(h, i) for each
			// index within that count, and repeats on each child handle. With 3 children, one
			// level costs one count call plus 3 child calls.
			return ocx.getOutlineNumChildren(outlineHandle);
		}

		/// <summary>
		/// flags is passed straight through. It is meant to be built from the find2Backward,
		/// find2CaseSensitive, find2Next and find2OnePageOnly values.
		/// </summary>
		public virtual bool find2(string text, int flags)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("find2", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// Unlike find and findNext, which return nothing, find2 returns the control's bool
			// result. It is the variant to use when the caller needs an outcome back.
			return ocx.find2(text, flags);
		}

		public virtual void findNext(string text)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("findNext", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.findNext(text);
		}

		public virtual void find(string text)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("find", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// find and findNext give no result to the caller. Any effect they have is visible only
			// through the control's own state, such as the selection queried by
			// isCurrentSelection.
			ocx.find(text);
		}

		public virtual void copySelection()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("copySelection", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// The wrapper does not check isCurrentSelection first. With no selection, the outcome
			// is decided by the control.
			ocx.copySelection();
		}

		public virtual string extractTextFromPage(int page, double x0, double y0, double x1, double y1)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("extractTextFromPage", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// The four doubles are a rectangle on the given page. extractText below takes the same
			// rectangle without a page, so its result depends on which page the control treats as
			// current.
			return ocx.extractTextFromPage(page, x0, y0, x1, y1);
		}

		public virtual string extractText(double x0, double y0, double x1, double y1)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("extractText", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.extractText(x0, y0, x1, y1);
		}

		/// <summary>
		/// The 2 variants add a color argument, which takes the imageMono, imageGray or imageRGB
		/// value. The variants without it leave the color mode to the control.
		/// </summary>
		public virtual void convertRegionToBMP2(int page, double x0, double y0, double x1, double y1, double dpi, int color, string fileName)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("convertRegionToBMP2", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// fileName names the output the control writes. The wrapper checks neither the path
			// nor its directory, and dpi and color reach the control unvalidated.
			ocx.convertRegionToBMP2(page, x0, y0, x1, y1, dpi, color, fileName);
		}

		public virtual void convertRegionToBMP(int page, double x0, double y0, double x1, double y1, double dpi, string fileName)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("convertRegionToBMP", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.convertRegionToBMP(page, x0, y0, x1, y1, dpi, fileName);
		}

		public virtual void convertPageToBMP2(int page, double dpi, int color, string fileName)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("convertPageToBMP2", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.convertPageToBMP2(page, dpi, color, fileName);
		}

		public virtual void convertPageToBMP(int page, double dpi, string fileName)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("convertPageToBMP", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// The page-based converters take no rectangle, while the region converters add x0, y0,
			// x1 and y1. Both forms forward dpi as a double without any range check.
			ocx.convertPageToBMP(page, dpi, fileName);
		}

		/// <summary>
		/// The picture is returned as object exactly as the control supplies it. It is not
		/// converted to a System.Drawing.Image here.
		/// </summary>
		public virtual object convertRegionToPicture2(int page, double x0, double y0, double x1, double y1, double dpi, int color)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("convertRegionToPicture2", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// To turn the returned object into an Image, a subclass can pass it to AxHost's
			// protected static GetPictureFromIPicture, the inverse of the conversion used by
			// mouseCursor.
			return ocx.convertRegionToPicture2(page, x0, y0, x1, y1, dpi, color);
		}

		public virtual object convertRegionToPicture(int page, double x0, double y0, double x1, double y1, double dpi)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("convertRegionToPicture", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.convertRegionToPicture(page, x0, y0, x1, y1, dpi);
		}

		public virtual object convertPageToPicture2(int page, double dpi, int color)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("convertPageToPicture2", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.convertPageToPicture2(page, dpi, color);
		}

		public virtual object convertPageToPicture(int page, double dpi)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("convertPageToPicture", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.convertPageToPicture(page, dpi);
		}

		/// <summary>
		/// print3 extends print2 with a copy count and a printer name. All geometry and scaling
		/// values are forwarded without checks.
		/// </summary>
		public virtual bool print3(bool showDialog, int firstPage, int lastPage, double llx, double lly, double urx, double ury, double xScale, double yScale, double xOffset, double yOffset, int rotate, int nCopies, string printer)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("print3", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// Inside this method, rotate refers to the parameter, which hides the rotate property
			// of this class. The caller's argument goes to the control; this.rotate is not read.
			return ocx.print3(showDialog, firstPage, lastPage, llx, lly, urx, ury, xScale, yScale, xOffset, yOffset, rotate, nCopies, printer);
		}

		public virtual bool print2(bool showDialog, int firstPage, int lastPage, double llx, double lly, double urx, double ury, double xScale, double yScale, double xOffset, double yOffset, int rotate)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("print2", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// Several neighbouring parameters share a type: llx, lly, urx and ury, then xScale,
			// yScale, xOffset and yOffset. Swapped arguments therefore compile and reach the
			// control unnoticed.
			return ocx.print2(showDialog, firstPage, lastPage, llx, lly, urx, ury, xScale, yScale, xOffset, yOffset, rotate);
		}

		public virtual bool printSilently()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("printSilently", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// printSilently and printWithDialog take no page range or geometry and return the
			// control's bool. Those choices stay with the control.
			return ocx.printSilently();
		}

		public virtual bool printWithDialog()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("printWithDialog", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.printWithDialog();
		}

		public virtual void clearPrintOverlayText()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("clearPrintOverlayText", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// Clearing has no argument, so individual overlay entries cannot be removed through
			// this wrapper. The wrapper also keeps no list of the texts added.
			ocx.clearPrintOverlayText();
		}

		/// <summary>
		/// color is an unsigned 32-bit value passed straight to the control. The same holds for the
		/// other uint color parameters in this class.
		/// </summary>
		public virtual void addPrintOverlayText(string text, string gdiFontName, bool gdiBold, bool gdiItalic, string psFontName, uint color, int size, double x, double y, int angle, int flags)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("addPrintOverlayText", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// Several adjacent parameters share a type: gdiBold and gdiItalic, x and y, and angle
			// and flags. Swapped arguments compile and are forwarded as given.
			ocx.addPrintOverlayText(text, gdiFontName, gdiBold, gdiItalic, psFontName, color, size, x, y, angle, flags);
		}

		/// <summary>
		/// streamObj is an untyped object, and the COM interop marshaller decides whether it can be
		/// passed. The same applies to loadHighlightStream, loadStream and loadStreamWithPassword.
		/// </summary>
		public virtual void loadHighlightStream2(object streamObj, uint color, uint selectColor, bool selectable)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("loadHighlightStream2", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.loadHighlightStream2(streamObj, color, selectColor, selectable);
		}

		public virtual void loadHighlightStream(object streamObj, uint color)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("loadHighlightStream", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.loadHighlightStream(streamObj, color);
		}

		public virtual void loadHighlightFile2(string fileName, uint color, uint selectColor, bool selectable)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("loadHighlightFile2", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// The 2 variants add selectColor and selectable. As with addRegion, colors go in as
			// uint; a hex literal such as 0xFF0000u is the value 16711680.
			ocx.loadHighlightFile2(fileName, color, selectColor, selectable);
		}

		public virtual void loadHighlightFile(string fileName, uint color)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("loadHighlightFile", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.loadHighlightFile(fileName, color);
		}

		/// <summary>
		/// All out values come from the control. Note that color and selectColor come back as int
		/// here, while addRegion takes them as uint.
		/// </summary>
		public virtual void getRegionInfo(int regionHandle, out int pageNum, out double x0, out double y0, out double x1, out double y1, out int color, out int selectColor, out string label)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("getRegionInfo", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// unchecked((uint)color) turns the int back into the uint form that addRegion takes.
			// For example, -1 becomes 4294967295.
			ocx.getRegionInfo(regionHandle, out pageNum, out x0, out y0, out x1, out y1, out color, out selectColor, out label);
		}

		public virtual void makeRegionVisible(int regionHandle)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("makeRegionVisible", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.makeRegionVisible(regionHandle);
		}

		public virtual void setSelectedRegion(int regionHandle)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("setSelectedRegion", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// The handle is forwarded unchecked. Passing one from before deleteRegion or
			// deleteAllRegions still reaches the control, which decides what happens.
			ocx.setSelectedRegion(regionHandle);
		}

		/// <summary>
		/// The return value reports whether a region is selected. regionHandle is only meaningful
		/// when it is true.
		/// </summary>
		public virtual bool getSelectedRegion(out int regionHandle)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("getSelectedRegion", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.getSelectedRegion(out regionHandle);
		}

		/// <summary>
		/// idx is a position in the control's region list. numRegions gives the count, and the
		/// returned value is a handle to use with the region methods.
		/// </summary>
		public virtual int getRegion(int idx)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("getRegion", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.getRegion(idx);
		}

		public virtual void deleteAllRegions()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("deleteAllRegions", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// The wrapper keeps no record of region handles, so nothing on this side needs
			// clearing. numRegions reflects the control's state on its next read.
			ocx.deleteAllRegions();
		}

		public virtual void deleteRegion(int regionHandle)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("deleteRegion", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.deleteRegion(regionHandle);
		}

		public virtual int addRegion(int pageNum, double x0, double y0, double x1, double y1, uint color, uint selectColor, bool selectable, string label)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("addRegion", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// The returned int is the handle taken by deleteRegion, setSelectedRegion,
			// makeRegionVisible and getRegionInfo. The wrapper does not keep it, so the caller
			// must hold on to it.
			return ocx.addRegion(pageNum, x0, y0, x1, y1, color, selectColor, selectable, label);
		}

		public virtual void setCurrentSelection2(int page, double x0, double y0, double x1, double y1)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("setCurrentSelection2", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.setCurrentSelection2(page, x0, y0, x1, y1);
		}

		public virtual void setCurrentSelection(double x0, double y0, double x1, double y1)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("setCurrentSelection", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// setCurrentSelection has no page argument. setCurrentSelection2 names the page
			// explicitly, so the same rectangle can be placed on a page other than the current
			// one.
			ocx.setCurrentSelection(x0, y0, x1, y1);
		}

		public virtual double getCurrentSelectionY1()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("getCurrentSelectionY1", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// Reading the selection one coordinate at a time takes five calls (page, x0, y0, x1,
			// y1). If the selection changes between them, the results can mix two selections;
			// getCurrentSelection2 returns all five in one call.
			return ocx.getCurrentSelectionY1();
		}

		public virtual double getCurrentSelectionX1()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("getCurrentSelectionX1", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.getCurrentSelectionX1();
		}

		public virtual double getCurrentSelectionY0()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("getCurrentSelectionY0", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.getCurrentSelectionY0();
		}

		public virtual double getCurrentSelectionX0()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("getCurrentSelectionX0", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.getCurrentSelectionX0();
		}

		public virtual int getCurrentSelectionPage()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("getCurrentSelectionPage", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// The page comes back as a plain int. There is no separate flag here for an empty
			// selection; isCurrentSelection answers that question.
			return ocx.getCurrentSelectionPage();
		}

		public virtual bool isCurrentSelection()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("isCurrentSelection", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.isCurrentSelection();
		}

		/// <summary>
		/// The variants without 2 omit the page. They work against whatever page the control treats
		/// as current.
		/// </summary>
		public virtual bool getCurrentSelection2(out int page, out double x0, out double y0, out double x1, out double y1)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("getCurrentSelection2", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.getCurrentSelection2(out page, out x0, out y0, out x1, out y1);
		}

		public virtual bool getCurrentSelection(out double x0, out double y0, out double x1, out double y1)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("getCurrentSelection", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.getCurrentSelection(out x0, out y0, out x1, out y1);
		}

		public virtual int getPageRotation(int page)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("getPageRotation", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.getPageRotation(page);
		}

		public virtual void getPageBounds(int page, out double xMin, out double yMin, out double xMax, out double yMax)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("getPageBounds", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// getPageBounds returns four edges in one call. The getPageBox methods read one edge
			// each for a named box, so a full box takes four calls with the same box string.
			ocx.getPageBounds(page, out xMin, out yMin, out xMax, out yMax);
		}

		public virtual double getPageHeight(int page)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("getPageHeight", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.getPageHeight(page);
		}

		public virtual double getPageWidth(int page)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("getPageWidth", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.getPageWidth(page);
		}

		public virtual double getPageBoxYMax(int page, string box)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("getPageBoxYMax", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// box is forwarded as given. The wrapper does not check the name, and the result for
			// an unrecognised name is decided by the control.
			return ocx.getPageBoxYMax(page, box);
		}

		public virtual double getPageBoxXMax(int page, string box)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("getPageBoxXMax", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.getPageBoxXMax(page, box);
		}

		public virtual double getPageBoxYMin(int page, string box)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("getPageBoxYMin", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.getPageBoxYMin(page, box);
		}

		public virtual double getPageBoxXMin(int page, string box)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("getPageBoxXMin", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.getPageBoxXMin(page, box);
		}

		/// <summary>
		/// Coordinate conversions come in two forms. The 2 variants take or report the page
		/// explicitly; the variants without 2 use the control's default page.
		/// </summary>
		public virtual void convertPDFToWindowCoords2(int page, double pdfX, double pdfY, out int winX, out int winY)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("convertPDFToWindowCoords2", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// Window results are ints, so any fractional position from the conversion is gone by
			// the time it reaches the caller.
			ocx.convertPDFToWindowCoords2(page, pdfX, pdfY, out winX, out winY);
		}

		public virtual void convertPDFToWindowCoords(double pdfX, double pdfY, out int winX, out int winY)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("convertPDFToWindowCoords", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.convertPDFToWindowCoords(pdfX, pdfY, out winX, out winY);
		}

		public virtual void convertWindowToPDFCoords2(int winX, int winY, out int page, out double pdfX, out double pdfY)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("convertWindowToPDFCoords2", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// Here the page is an output, reported by the control for the given window point.
			// convertPDFToWindowCoords2 instead takes the page as an input.
			ocx.convertWindowToPDFCoords2(winX, winY, out page, out pdfX, out pdfY);
		}

		public virtual void convertWindowToPDFCoords(int winX, int winY, out double pdfX, out double pdfY)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("convertWindowToPDFCoords", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.convertWindowToPDFCoords(winX, winY, out pdfX, out pdfY);
		}

		public virtual void zoomToCurrentWidth()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("zoomToCurrentWidth", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.zoomToCurrentWidth();
		}

		public virtual void zoomCentered(double zoom)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("zoomCentered", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// zoomCentered takes the same kind of double as the zoom property, but it is a
			// separate method call. The wrapper does not route it through the zoom setter.
			ocx.zoomCentered(zoom);
		}

		public virtual void zoomToRect2(int page, double xMin, double yMin, double xMax, double yMax)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("zoomToRect2", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.zoomToRect2(page, xMin, yMin, xMax, yMax);
		}

		public virtual void zoomToRect(double xMin, double yMin, double xMax, double yMax)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("zoomToRect", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.zoomToRect(xMin, yMin, xMax, yMax);
		}

		public virtual void scrollBy(int dx, int dy)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("scrollBy", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// Neither scrollBy nor scrollTo reads scrollX or scrollY in the wrapper. The control
			// computes the new position from the arguments.
			ocx.scrollBy(dx, dy);
		}

		public virtual void scrollTo(int x, int y)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("scrollTo", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.scrollTo(x, y);
		}

		public virtual void scrollPageDown()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("scrollPageDown", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// scrollPageDown and scrollPageUp take no amount. The step size is chosen by the
			// control, not passed in from here.
			ocx.scrollPageDown();
		}

		public virtual void scrollPageUp()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("scrollPageUp", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.scrollPageUp();
		}

		public virtual void goBackward()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("goBackward", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.goBackward();
		}

		public virtual void goForward()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("goForward", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.goForward();
		}

		public virtual void gotoNamedDestination(string dest)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("gotoNamedDestination", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// dest is forwarded as given. The wrapper does no lookup of the name and reports
			// nothing if it matches no destination.
			ocx.gotoNamedDestination(dest);
		}

		public virtual void gotoPreviousPage()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("gotoPreviousPage", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.gotoPreviousPage();
		}

		public virtual void gotoNextPage()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("gotoNextPage", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// The page-step methods return nothing. A caller that needs the resulting page reads
			// currentPage afterwards or listens to pageChange.
			ocx.gotoNextPage();
		}

		public virtual void gotoLastPage()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("gotoLastPage", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.gotoLastPage();
		}

		public virtual void gotoFirstPage()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("gotoFirstPage", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.gotoFirstPage();
		}

		public virtual string getFileName()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("getFileName", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.getFileName();
		}

		public virtual void saveAs(string fileName)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("saveAs", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// fileName is forwarded unchecked. Overwrite behaviour and any error are the control's
			// to handle.
			ocx.saveAs(fileName);
		}

		public virtual void closeFile()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("closeFile", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// The wrapper holds no document state of its own, so closing needs no cleanup here
			// beyond the forward. Region handles and the selection live in the control.
			ocx.closeFile();
		}

		/// <summary>
		/// The password is passed through as a plain string and is not cleared or kept by this
		/// wrapper.
		/// </summary>
		public virtual void loadURLWithPassword(string url, string password)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("loadURLWithPassword", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.loadURLWithPassword(url, password);
		}

		public virtual void loadURL(string url)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("loadURL", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// The URL string is forwarded unchanged. The wrapper neither parses it nor checks its
			// scheme.
			ocx.loadURL(url);
		}

		public virtual void loadStreamWithPassword(object streamObj, string password)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("loadStreamWithPassword", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.loadStreamWithPassword(streamObj, password);
		}

		public virtual void loadStream(object streamObj)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("loadStream", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// streamObj is typed as object, so the compiler accepts any value. Whether it can
			// cross to the control is found out only when the call runs.
			ocx.loadStream(streamObj);
		}

		public virtual void loadFileWithPassword(string pdfFileName, string password)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("loadFileWithPassword", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.loadFileWithPassword(pdfFileName, password);
		}

		public virtual void loadFile(string pdfFileName)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("loadFile", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// There is no check that a document is already open, so whether a previous one is
			// replaced is up to the control. A load before creation throws like every other
			// member, so loading belongs after the control exists.
			ocx.loadFile(pdfFileName);
		}

		public virtual void setConfig(string command)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("setConfig", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// command is a text string handed to the control unparsed. The wrapper checks neither
			// its format nor its content.
			ocx.setConfig(command);
		}

		/// <summary>
		/// matteColor is exposed as a pair of methods rather than a property. The setter takes a
		/// uint while the getter returns an int, so colors with the high bit set read back as
		/// negative.
		/// </summary>
		public virtual void set_matteColor(uint color)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_matteColor", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// This calls the control's set_matteColor, and the getter below calls get_matteColor,
			// the two halves of the same property.
			ocx.set_matteColor(color);
		}

		public virtual int get_matteColor()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_matteColor", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// The int return means a color stored as uint 0xFF000000 (4278190080) reads back as
			// -16777216 if the control returns the same bits. unchecked((uint)get_matteColor())
			// recovers 4278190080.
			return ocx.get_matteColor();
		}
	}
}
