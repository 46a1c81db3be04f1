/*
 * Tests the event provider for the viewer's event interface against ViewerConnectionPoint,
 * counting advised sinks and firing callbacks directly. The tests check that adding a handler
 * advises a sink, that removing it unadvises that sink, and that Dispose unadvises whatever sinks
 * remain.
 */
using System.Collections.Generic;
using Stubs;
using XpdfViewer;
using Xunit;

namespace ControlsTests
{
    public class XpdfViewerEventProviderTests
    {
        [Fact]
        public void HandlerReceivesTheControlsCallbacksUntilItIsRemoved()
        {
            var control = new ViewerConnectionPoint();
            var provider = new IXpdfViewerEvents_EventProvider(control);
            var pages = new List<int>();
            IXpdfViewerEvents_midPageChangeEventHandler handler = page => pages.Add(page);

            provider.midPageChange += handler;
            Assert.Equal(1, control.SinkCount);
            control.Fire(sink => sink.midPageChange(3));
            // The sink receives a pageChange callback, but no pageChange handler is attached, so
            // only the midPageChange value 3 is recorded.
            control.Fire(sink => sink.pageChange());
            Assert.Equal(new[] { 3 }, pages);

            provider.midPageChange -= handler;
            Assert.Equal(0, control.SinkCount);
            control.Fire(sink => sink.midPageChange(4));
            Assert.Equal(new[] { 3 }, pages);
        }

        [Fact]
        public void RemovingAHandlerUnadvisesOnlyItsSinkAndDisposeUnadvisesTheRest()
        {
            var control = new ViewerConnectionPoint();
            var provider = new IXpdfViewerEvents_EventProvider(control);
            var seen = new List<string>();
            IXpdfViewerEvents_pageChangeEventHandler first = () => seen.Add("first");
            IXpdfViewerEvents_pageChangeEventHandler second = () => seen.Add("second");
            provider.pageChange += first;
            provider.pageChange += second;
            provider.KeyDown += (keycode, shift) => seen.Add("KeyDown " + keycode + " " + shift);

            provider.pageChange -= first;
            // Removing null must neither throw nor detach anything: second still fires below.
            provider.pageChange -= null;
            control.Fire(sink => sink.pageChange());
            control.Fire(sink => sink.KeyDown(13, 1));
            Assert.Equal(new[] { "second", "KeyDown 13 1" }, seen);

            // After first is removed, sinks remain for second and KeyDown. Dispose must unadvise
            // both, bringing the count to zero.
            provider.Dispose();
            Assert.Equal(0, control.SinkCount);
        }
    }
}
