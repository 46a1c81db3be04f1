// Stand-in for the connection point of the PDF viewer ActiveX control, which needs COM and the
// registered control, neither of which this machine has. It implements IConnectionPointContainer
// and IConnectionPoint for IXpdfViewerEvents only: Advise keeps the sink and hands out a cookie,
// Unadvise drops it, and Fire calls an IXpdfViewerEvents method on every sink it holds, as the
// control does when it raises an event.
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;
using XpdfViewer;

namespace Stubs
{
    public class ViewerConnectionPoint : IConnectionPointContainer, IConnectionPoint
    {
        // CONNECT_E_NOCONNECTION: no such connection point, or no sink with that cookie.
        private const int NoConnection = unchecked((int)0x80040200);

        private readonly Dictionary<int, IXpdfViewerEvents> sinks = new Dictionary<int, IXpdfViewerEvents>();
        private int lastCookie;

        public int SinkCount
        {
            get { return sinks.Count; }
        }

        public void Fire(Action<IXpdfViewerEvents> callback)
        {
            foreach (IXpdfViewerEvents sink in new List<IXpdfViewerEvents>(sinks.Values))
            {
                callback(sink);
            }
        }

        public void FindConnectionPoint(ref Guid riid, out IConnectionPoint ppCP)
        {
            if (riid != typeof(IXpdfViewerEvents).GUID)
            {
                throw new COMException("The viewer has no connection point for " + riid, NoConnection);
            }
            ppCP = this;
        }

        public void EnumConnectionPoints(out IEnumConnectionPoints ppEnum)
        {
            throw new NotImplementedException();
        }

        public void GetConnectionInterface(out Guid pIID)
        {
            pIID = typeof(IXpdfViewerEvents).GUID;
        }

        public void GetConnectionPointContainer(out IConnectionPointContainer ppCPC)
        {
            ppCPC = this;
        }

        public void Advise(object pUnkSink, out int pdwCookie)
        {
            pdwCookie = ++lastCookie;
            sinks.Add(pdwCookie, (IXpdfViewerEvents)pUnkSink);
        }

        public void Unadvise(int dwCookie)
        {
            if (!sinks.Remove(dwCookie))
            {
                throw new COMException("No sink is advised with cookie " + dwCookie, NoConnection);
            }
        }

        public void EnumConnections(out IEnumConnections ppEnum)
        {
            throw new NotImplementedException();
        }
    }
}
