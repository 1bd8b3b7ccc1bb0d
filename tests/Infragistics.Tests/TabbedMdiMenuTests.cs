/*
 * Tests the right-click menu on MDI tabs kept by a tabbed MDI manager. OpenMdiWindow turns the
 * parent into an MDI container, attaches a new manager between BeginInit and EndInit, then shows
 * the parent and pumps messages. It turns settings saving on only when a settings key is passed.
 * OpenChild opens a named child form, which becomes a tab. RightClickTab finds that tab's
 * rectangle on its group's control, right-clicks inside it and reads the manager's tab menu. The
 * tests check the menu entries as groups change, closing a tab, creating a vertical group, and a
 * saved layout that is restored in a second parent window sharing the same key.
 */
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinTabbedMdi;
using Infragistics.Win.UltraWinTabs;
using Xunit;

namespace Infragistics.Tests
{
    /// <summary>Part 005's tab menu in an MDI window set up as the program's main window sets up its manager.</summary>
    public class TabbedMdiMenuTests
    {
        private static UltraTabbedMdiManager OpenMdiWindow(Form parent, string settingsKey = null, SaveSettingsFormat format = SaveSettingsFormat.Binary)
        {
            UltraTabbedMdiManager manager = new UltraTabbedMdiManager(new Container());
            ((ISupportInitialize)manager).BeginInit();
            // Saving is on only when a key is given, so with the default null key nothing is
            // stored for other tests to load.
            manager.SaveSettings = settingsKey != null;
            manager.SettingsKey = settingsKey;
            manager.SaveSettingsFormat = format;
            parent.IsMdiContainer = true;
            parent.ClientSize = new Size(800, 600);
            manager.MdiParent = parent;
            // Close buttons are placed on each tab, and the right-clicks in these tests land on
            // the tab body.
            manager.TabGroupSettings.CloseButtonLocation = TabCloseButtonLocation.Tab;
            manager.ViewStyle = ViewStyle.Office2007;
            ((ISupportInitialize)manager).EndInit();
            parent.Show();
            Window.Pump();
            return manager;
        }

        private static Form OpenChild(Form parent, string text)
        {
            // Name is set to the same value as Text, and the layout test reopens children under
            // these names and expects each one back in its saved group.
            Form child = new Form { Text = text, Name = text, MdiParent = parent };
            child.Show();
            Window.Pump();
            return child;
        }

        private static ContextMenuStrip RightClickTab(UltraTabbedMdiManager manager, Form form)
        {
            MdiTab tab = manager.TabFromForm(form);
            MdiTabGroupControl strip = manager.GetTabGroupControl(tab.TabGroup);
            Rectangle r = strip.GetTabRect(tab);
            // Clicks 10 pixels in from the tab's left edge at half its height, so a tab at (4, 0)
            // sized 90 by 22 is clicked at (14, 11).
            Window.RightClick(strip, new Point(r.X + 10, r.Y + r.Height / 2));
            return manager.TabContextMenuManager.ContextMenu;
        }

        [Fact]
        public void TabMenuOffersNewGroupsOnlyWhenTheGroupHasAnotherTab()
        {
            using (Form parent = new Form())
            {
                UltraTabbedMdiManager manager = OpenMdiWindow(parent);
                Form customers = OpenChild(parent, "Customers");
                // With only one tab in the group, Close is the only entry offered.
                Assert.Equal(new[] { "Close" }, Window.Entries(RightClickTab(manager, customers)));

                OpenChild(parent, "Items");
                // Once a second tab exists, a separator shown as "-" and both new-group entries
                // follow Close.
                Assert.Equal(new[] { "Close", "-", "New Horizontal Tab Group", "New Vertical Tab Group" }, Window.Entries(RightClickTab(manager, customers)));
            }
        }

        [Fact]
        public void CloseEntryClosesTheTabsForm()
        {
            using (Form parent = new Form())
            {
                UltraTabbedMdiManager manager = OpenMdiWindow(parent);
                Form customers = OpenChild(parent, "Customers");
                Form items = OpenChild(parent, "Items");

                Window.Entry(RightClickTab(manager, customers), "Close").PerformClick();
                Window.Pump();

                // Close disposes the child form and drops its tab, while the other form stays open
                // and is the only tab left in the first group.
                Assert.True(customers.IsDisposed);
                Assert.Null(manager.TabFromForm(customers));
                Assert.False(items.IsDisposed);
                Assert.Single(manager.TabGroups[0].Tabs);
            }
        }

        [Fact]
        public void NewVerticalGroupMovesTheTabBesideTheOthers()
        {
            using (Form parent = new Form())
            {
                UltraTabbedMdiManager manager = OpenMdiWindow(parent);
                Form customers = OpenChild(parent, "Customers");
                Form items = OpenChild(parent, "Items");

                Window.Entry(RightClickTab(manager, items), "New Vertical Tab Group").PerformClick();
                Window.Pump();

                // The new vertical group comes second and holds the moved tab, and that tab's form
                // sits to the right of the other form.
                Assert.Equal(2, manager.TabGroups.Count);
                Assert.Same(manager.TabGroups[1], manager.TabFromForm(items).TabGroup);
                Assert.True(items.Left > customers.Left);
                // Alone in its group, the moved tab offers only a move back to the previous group
                // and no new-group entries.
                Assert.Equal(new[] { "Close", "-", "Move to Previous Tab Group" }, Window.Entries(RightClickTab(manager, items)));
            }
        }
    
        [Fact]
        public void SavedLayoutPutsReopenedFormsBackInTheirGroups()
        {
            // A fresh GUID in the key keeps settings saved by earlier runs from being loaded here.
            string key = "Infragistics.Tests." + System.Guid.NewGuid().ToString("N");
            using (Form parent = new Form())
            {
                UltraTabbedMdiManager manager = OpenMdiWindow(parent, key);
                OpenChild(parent, "Customers");
                Form items = OpenChild(parent, "Items");
                Window.Entry(RightClickTab(manager, items), "New Horizontal Tab Group").PerformClick();
                // Settings are saved while the first parent is still open, before the using block
                // disposes it.
                manager.SaveComponentSettings();
            }

            using (Form parent = new Form())
            {
                // Xml holds nothing under this key, so loading falls back to the binary data saved above.
                UltraTabbedMdiManager manager = OpenMdiWindow(parent, key, SaveSettingsFormat.Xml);
                // The children are opened in the reverse order, so the groups they land in come
                // from the saved layout and not from the order they were opened.
                Form items = OpenChild(parent, "Items");
                Form customers = OpenChild(parent, "Customers");
                Assert.Equal(2, manager.TabGroups.Count);
                Assert.Same(manager.TabGroups[0], manager.TabFromForm(customers).TabGroup);
                Assert.Same(manager.TabGroups[1], manager.TabFromForm(items).TabGroup);
                // The restored group is horizontal, so the form in the second group sits below the
                // form in the first.
                Assert.True(items.Top > customers.Top);
                // Removes the settings stored under this key when the test ends.
                manager.ResetComponentSettings();
            }
        }
    }
}
