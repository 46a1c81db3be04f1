/*
 * Shows a real form holding a GoodButton, moves the system cursor onto and off the button, and
 * checks the hover back color while the pointer is over it and Transparent after it leaves.
 */
using System;
using System.Diagnostics;
using System.Drawing;
using System.Windows.Forms;
using ToolbarButton;
using Xunit;

namespace ControlsTests
{
    public class GoodButtonTests
    {
        [Fact]
        public void HighlightsWhileThePointerIsOverIt()
        {
            using (var form = new Form { StartPosition = FormStartPosition.Manual, Location = new Point(50, 50), ClientSize = new Size(200, 100) })
            {
                var button = new GoodButton { Text = "Open", Location = new Point(20, 20), Size = new Size(80, 30) };
                form.Controls.Add(button);
                form.Show();
                // The point (150, 80) lies outside the button's area of 20 to 100 by 20 to 50. The
                // pointer therefore starts outside, and the next move is a real entry.
                Cursor.Position = form.PointToScreen(new Point(150, 80));
                PumpUntil(() => form.Visible);

                Cursor.Position = button.PointToScreen(new Point(40, 15));
                PumpUntil(() => button.BackColor == Color.FromArgb(193, 210, 238));
                Assert.Equal(Color.FromArgb(193, 210, 238), button.BackColor);

                Cursor.Position = form.PointToScreen(new Point(150, 80));
                PumpUntil(() => button.BackColor == Color.Transparent);
                Assert.Equal(Color.Transparent, button.BackColor);
            }
        }

        /// <summary>
        /// Pumps messages every 20 ms until the condition holds or 5 seconds pass. It returns
        /// either way, so the Assert after it reports a timeout.
        /// </summary>
        private static void PumpUntil(Func<bool> done)
        {
            var clock = Stopwatch.StartNew();
            while (!done() && clock.ElapsedMilliseconds < 5000)
            {
                Application.DoEvents();
                System.Threading.Thread.Sleep(20);
            }
        }
    }
}
