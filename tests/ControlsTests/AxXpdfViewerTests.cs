/*
 * Tests the Windows Forms wrapper around the PDF viewer control without the underlying control
 * existing. One test drives each callback of the event multicaster and checks that the matching
 * wrapper event fires once, in call order, with the wrapper as sender and every argument carried
 * through. The other checks that properties and methods used too early throw
 * InvalidActiveXStateException naming the member and the kind of access. The assembly attribute
 * turns off parallel runs for the whole test assembly.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using AxXpdfViewer;
using Xunit;

// The Windows Forms tests share one display and must not run at the same time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace ControlsTests
{
    public class AxXpdfViewerTests
    {
        [Fact]
        public void EachMulticasterCallbackRaisesItsEventWithTheControlAsSender()
        {
            var viewer = new AxXpdfViewer.AxXpdfViewer();
            var seen = new List<string>();
            // Every handler goes through this recorder, so a wrong sender fails at the callback
            // itself, and the text records which event arrived with which arguments.
            Action<object, string> on = (sender, text) =>
            {
                Assert.Same(viewer, sender);
                seen.Add(text);
            };
            // Each entry is the event name followed by its arguments, so the final list checks
            // both that the right event fired and that each value reached the right field.
            viewer.redraw += (s, e) => on(s, $"redraw {e.dc} {e.left} {e.top} {e.right} {e.bottom}");
            viewer.printGDIOverlay += (s, e) => on(s, $"printGDIOverlay {e.dc} {e.pageNum} {e.pageWidth} {e.pageHeight} {e.hDPI} {e.vDPI}");
            viewer.printStatus += (s, e) => on(s, $"printStatus {e.nextPage} {e.firstPage} {e.lastPage}");
            viewer.regionChanged += (s, e) => on(s, $"regionChanged {e.regionHandle}");
            viewer.regionSelected += (s, e) => on(s, $"regionSelected {e.regionHandle}");
            viewer.selectDone += (s, e) => on(s, "selectDone");
            viewer.linkClick += (s, e) => on(s, $"linkClick {e.linkType} {e.dest} {e.page}");
            viewer.MouseWheelEvent += (s, e) => on(s, $"MouseWheel {e.distance}");
            viewer.MouseMove2 += (s, e) => on(s, $"MouseMove2 {e.button} {e.shift} {e.page} {e.x} {e.y}");
            viewer.MouseMoveEvent += (s, e) => on(s, $"MouseMove {e.button} {e.shift} {e.x} {e.y}");
            viewer.MouseDoubleClick2 += (s, e) => on(s, $"MouseDoubleClick2 {e.button} {e.shift} {e.page} {e.x} {e.y}");
            viewer.MouseUp2 += (s, e) => on(s, $"MouseUp2 {e.button} {e.shift} {e.page} {e.x} {e.y}");
            viewer.MouseUpEvent += (s, e) => on(s, $"MouseUp {e.button} {e.shift} {e.x} {e.y}");
            viewer.MouseDown2 += (s, e) => on(s, $"MouseDown2 {e.button} {e.shift} {e.page} {e.x} {e.y}");
            viewer.MouseDownEvent += (s, e) => on(s, $"MouseDown {e.button} {e.shift} {e.x} {e.y}");
            viewer.KeyPressEvent += (s, e) => on(s, $"KeyPress {e.keyascii}");
            viewer.KeyUpEvent += (s, e) => on(s, $"KeyUp {e.keycode} {e.shift}");
            viewer.KeyDownEvent += (s, e) => on(s, $"KeyDown {e.keycode} {e.shift}");
            viewer.midPageChange += (s, e) => on(s, $"midPageChange {e.page}");
            viewer.pageChange += (s, e) => on(s, "pageChange");

            // Each call below plays one control callback. The values differ by position, as with
            // printStatus 2, 1, 3 for nextPage, firstPage and lastPage, so swapped arguments would
            // show in the text.
            var sink = new AxXpdfViewerEventMulticaster(viewer);
            sink.redraw(1, 2, 3, 4, 5);
            sink.printGDIOverlay(1, 2, 3, 4, 5, 6);
            sink.printStatus(2, 1, 3);
            sink.regionChanged(7);
            sink.regionSelected(8);
            sink.selectDone();
            sink.linkClick("goto", "chapter", 4);
            sink.MouseWheel(-120);
            sink.MouseMove2(1, 2, 3, 4.5, 5.5);
            // The expected text writes 4.5 with a period, and interpolation formats doubles in the
            // current culture.
            sink.MouseMove(1, 2, 4.5, 5.5);
            sink.MouseDoubleClick2(1, 2, 3, 4.5, 5.5);
            sink.MouseUp2(1, 2, 3, 4.5, 5.5);
            sink.MouseUp(1, 2, 4.5, 5.5);
            sink.MouseDown2(1, 2, 3, 4.5, 5.5);
            sink.MouseDown(1, 2, 4.5, 5.5);
            sink.KeyPress(65);
            sink.KeyUp(66, 1);
            sink.KeyDown(67, 2);
            sink.midPageChange(9);
            sink.pageChange();

            // Exact list equality checks order and count: one entry per callback, in the order
            // called, none missing or doubled.
            Assert.Equal(new[]
            {
                "redraw 1 2 3 4 5", "printGDIOverlay 1 2 3 4 5 6", "printStatus 2 1 3",
                "regionChanged 7", "regionSelected 8", "selectDone", "linkClick goto chapter 4",
                "MouseWheel -120", "MouseMove2 1 2 3 4.5 5.5", "MouseMove 1 2 4.5 5.5",
                "MouseDoubleClick2 1 2 3 4.5 5.5", "MouseUp2 1 2 3 4.5 5.5", "MouseUp 1 2 4.5 5.5",
                "MouseDown2 1 2 3 4.5 5.5", "MouseDown 1 2 4.5 5.5", "KeyPress 65", "KeyUp 66 1",
                "KeyDown 67 2", "midPageChange 9", "pageChange",
            }, seen);
        }

        [Fact]
        public void MembersUsedBeforeTheControlExistsThrowNamingMemberAndKind()
        {
            // The viewer is constructed but never added to a form or shown.
            var viewer = new AxXpdfViewer.AxXpdfViewer();

            AssertInvalidState("numPages", AxHost.ActiveXInvokeKind.PropertyGet, () => { var pages = viewer.numPages; });
            AssertInvalidState("currentPage", AxHost.ActiveXInvokeKind.PropertySet, () => viewer.currentPage = 2);
            AssertInvalidState("loadFile", AxHost.ActiveXInvokeKind.MethodInvoke, () => viewer.loadFile("a.pdf"));
            // A setter exposed as a method is expected under its own method name with
            // MethodInvoke, not as a property set.
            AssertInvalidState("set_matteColor", AxHost.ActiveXInvokeKind.MethodInvoke, () => viewer.set_matteColor(0xFF));
        }

        /// <summary>
        /// Assert.Throws requires exactly this exception type. The texts are then compared with an
        /// exception built from the expected member and kind, so a wrong name or kind fails even
        /// when the type is right.
        /// </summary>
        private static void AssertInvalidState(string member, AxHost.ActiveXInvokeKind kind, Action use)
        {
            var thrown = Assert.Throws<AxHost.InvalidActiveXStateException>(use);
            Assert.Equal(new AxHost.InvalidActiveXStateException(member, kind).ToString(), thrown.ToString());
        }
    }
}
