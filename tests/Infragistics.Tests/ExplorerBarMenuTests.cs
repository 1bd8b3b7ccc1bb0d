/*
 * Tests the right-click menu on items of an explorer bar docked at the left of a form. OpenMenu
 * builds a bar with one group holding two items and a separator, plus a second group with no
 * items. It shows the form and pumps messages before handing the bar back. RightClickItem clicks
 * the middle of an item's element through Window and then reads the menu held by the bar's item
 * menu manager. Each test clicks menu entries and checks the item collection, the item's text, key
 * and edit mode, and which entries are enabled.
 */
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinExplorerBar;
using Xunit;

namespace Infragistics.Tests
{
    /// <summary>Part 003's item menu in a window laid out like the program's left menu.</summary>
    public class ExplorerBarMenuTests
    {
        private static UltraExplorerBar OpenMenu(Form form)
        {
            // Width and the two styles fix the layout that element rectangles are read from, so
            // changing them moves every click point.
            UltraExplorerBar bar = new UltraExplorerBar { Dock = DockStyle.Left, Width = 226, Style = UltraExplorerBarStyle.OutlookNavigationPane, ViewStyle = UltraExplorerBarViewStyle.Windows7 };
            ((System.ComponentModel.ISupportInitialize)bar).BeginInit();
            UltraExplorerBarGroup myob = new UltraExplorerBarGroup { Key = "MYOB", Text = "MYOB" };
            myob.Items.AddRange(new[]
            {
                new UltraExplorerBarItem { Key = "Myob API", Text = "Myob API" },
                new UltraExplorerBarItem { Key = "Myob Customers", Text = "Customers" },
            });
            // The separator has a key but no text, and its Style setting is what makes it a
            // separator rather than a plain item.
            UltraExplorerBarItem separator = new UltraExplorerBarItem { Key = "Line" };
            separator.Settings.Style = ItemStyle.Separator;
            // The separator is added after the two named items, so it comes third in the group.
            myob.Items.AddRange(new[] { separator });
            bar.Groups.AddRange(new[] { myob, new UltraExplorerBarGroup { Key = "KOUNTA", Text = "KOUNTA" } });
            form.ClientSize = new Size(800, 600);
            form.Controls.Add(bar);
            ((System.ComponentModel.ISupportInitialize)bar).EndInit();
            // The form is shown and pumped so the bar has been laid out before RightClickItem
            // reads element rectangles.
            form.Show();
            Window.Pump();
            return bar;
        }

        private static ContextMenuStrip RightClickItem(UltraExplorerBar bar, UltraExplorerBarItem item)
        {
            // Clicks the element's centre, so a rectangle at (0, 40) sized 226 by 24 gives the
            // point (113, 52).
            Rectangle r = bar.ElementOf(item).Rect;
            Window.RightClick(bar, new Point(r.X + r.Width / 2, r.Y + r.Height / 2));
            // The menu is read only after the click returns, and by then Raise has already pumped
            // the messages the click caused.
            return bar.ItemContextMenuManager.ContextMenu;
        }

        [Fact]
        public void RemoveItemAsksAndRemovesOnlyOnYes()
        {
            using (Form form = new Form())
            {
                UltraExplorerBar bar = OpenMenu(form);
                UltraExplorerBarGroup myob = bar.Groups["MYOB"];
                UltraExplorerBarItem customers = myob.Items["Myob Customers"];

                ContextMenuStrip menu = RightClickItem(bar, customers);
                // The menu must list exactly these two entries in this order, with no separator
                // between them.
                Assert.Equal(new[] { "Remove Item", "Rename Item" }, Window.Entries(menu));
                // Answering with the button named "btnNo" must leave the same item object under
                // its key.
                Window.ClickAnswering(Window.Entry(menu, "Remove Item"), "btnNo");
                Assert.Same(customers, myob.Items["Myob Customers"]);

                // The item is right-clicked again so that Remove runs from a menu opened for this
                // item.
                menu = RightClickItem(bar, customers);
                Window.ClickAnswering(Window.Entry(menu, "Remove Item"), "btnYes");
                // After answering yes, the key is gone from the group and the bar no longer has an
                // element for the item.
                Assert.False(myob.Items.Exists("Myob Customers"));
                Assert.Null(bar.ElementOf(customers));
            }
        }

        [Fact]
        public void RenameItemEditsTheTextInPlace()
        {
            using (Form form = new Form())
            {
                UltraExplorerBar bar = OpenMenu(form);
                UltraExplorerBarItem api = bar.Groups["MYOB"].Items["Myob API"];

                // Rename puts a TextBox named "RenameBox" into the bar's controls and leaves the
                // item in edit mode until Enter is pressed.
                Window.Entry(RightClickItem(bar, api), "Rename Item").PerformClick();
                TextBox box = (TextBox)bar.Controls["RenameBox"];
                Assert.True(api.IsInEditMode);
                box.Text = "MYOB Connection";
                Window.PressKey(box, Keys.Enter);

                // Enter commits the typed text and ends edit mode, while the key stays unchanged
                // so lookups by key keep working after a rename.
                Assert.Equal("MYOB Connection", api.Text);
                Assert.False(api.IsInEditMode);
                Assert.Equal("Myob API", api.Key);
            }
        }

        [Fact]
        public void SeparatorCanBeRemovedButNotRenamed()
        {
            using (Form form = new Form())
            {
                UltraExplorerBar bar = OpenMenu(form);
                // The separator has no text, so Rename is expected to be disabled while Remove
                // stays enabled.
                ContextMenuStrip menu = RightClickItem(bar, bar.Groups["MYOB"].Items["Line"]);
                Assert.True(Window.Entry(menu, "Remove Item").Enabled);
                Assert.False(Window.Entry(menu, "Rename Item").Enabled);
            }
        }
    }
}
