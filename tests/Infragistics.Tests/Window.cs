/*
 * Drives Windows Forms controls from tests. Pump processes queued messages. Raise calls a
 * control's non-public On handler by reflection, so input reaches the control's own handling code.
 * RightClick and PressKey are built on Raise. Entries and Entry read context menu items by text.
 * ClickAnswering clicks an entry and uses a timer to press a button on the message box that opens.
 * Parallel test runs are turned off because these helpers move the real cursor and search
 * Application.OpenForms, which every test shares.
 */
using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace Infragistics.Tests
{
    /// <summary>Drives a window as a user would: mouse buttons and keys reach the controls' own handlers.</summary>
    internal static class Window
    {
        internal static void Pump()
        {
            // Several DoEvents passes let messages posted during one pass be handled in the next.
            for (int i = 0; i < 5; i++) Application.DoEvents();
        }

        internal static void Raise(Control control, string handler, EventArgs e)
        {
            // The handler is found by name and by the exact runtime type of e. If no such method
            // exists, GetMethod returns null and the Invoke call throws.
            control.GetType().GetMethod(handler, BindingFlags.Instance | BindingFlags.NonPublic, null, new[] { e.GetType() }, null)
                .Invoke(control, new object[] { e });
            Pump();
        }

        internal static void RightClick(Control control, System.Drawing.Point point)
        {
            // The real cursor is moved to the same screen point first, so handlers that read
            // Cursor.Position agree with the event arguments.
            Cursor.Position = control.PointToScreen(point);
            Pump();
            // The same arguments, for one right-button click at the point, serve for both the down
            // and the up event.
            MouseEventArgs e = new MouseEventArgs(MouseButtons.Right, 1, point.X, point.Y, 0);
            Raise(control, "OnMouseDown", e);
            Raise(control, "OnMouseUp", e);
        }

        internal static void PressKey(Control control, Keys key)
        {
            Raise(control, "OnKeyDown", new KeyEventArgs(key));
        }

        internal static string[] Entries(ContextMenuStrip menu)
        {
            // Separators are listed as "-" and every other item by its Text.
            return menu.Items.Cast<ToolStripItem>().Select(i => i is ToolStripSeparator ? "-" : i.Text).ToArray();
        }

        internal static ToolStripItem Entry(ContextMenuStrip menu, string text)
        {
            // Single throws when no entry or more than one entry has the given text.
            return menu.Items.Cast<ToolStripItem>().Single(i => i.Text == text);
        }

        /// <summary>Clicks entry, answering the question box it opens with the button named answer.</summary>
        internal static void ClickAnswering(ToolStripItem entry, string answer)
        {
            // PerformClick blocks while the message box is open. The Windows Forms timer still
            // ticks on the UI thread inside the box's own message loop, every 50 ms.
            using (Timer timer = new Timer { Interval = 50 })
            {
                timer.Tick += (s, e) =>
                {
                    Form box = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f.Name == "UltraMessageBox" && f.Visible);
                    // Until a visible form named "UltraMessageBox" appears, the tick does nothing
                    // and waits for the next one.
                    if (box == null) return;
                    // The timer is stopped before the button click so that a later tick cannot
                    // press a second box.
                    timer.Stop();
                    ((Button)box.Controls[answer]).PerformClick();
                };
                timer.Start();
                entry.PerformClick();
            }
            Pump();
        }
    }
}
