// Stand-in for the control suite's explorer bar (the control's own part; 003 adds its context menus and metrics).
// Drawn from a tree of UI elements: in the Outlook navigation pane style the selected group's items fill the top,
// and the group headers that 003's NavigationPaneMetrics lets fit stack at the bottom (003's NavigationAreaUIElement),
// the rest as overflow buttons. A left click on an item raises ItemClick; a right click opens 003's item, group or
// navigation menus.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Configuration;
using System.Drawing;
using System.IO;
using System.Windows.Forms;
using Infragistics.Shared;
using Infragistics.Win.IGControls;

[assembly: System.Runtime.CompilerServices.InternalsVisibleTo("Infragistics.Tests")]

namespace Infragistics.Win.UltraWinExplorerBar
{
    /// <summary>The explorer bar's metrics objects (defined in part 003).</summary>
    internal class ExplorerBarMetrics
    {
        internal ExplorerBarMetrics(UltraExplorerBar bar)
        {
            this.Header = new HeaderMetrics(bar);
            this.Item = new ItemMetrics(bar);
            this.NavigationPane = new NavigationPaneMetrics(bar);
        }

        internal HeaderMetrics Header { get; private set; }
        internal ItemMetrics Item { get; private set; }
        internal NavigationPaneMetrics NavigationPane { get; private set; }
    }

    /// <summary>Keeps the list of visible groups, rebuilt when marked dirty.</summary>
    internal class VisibleGroupsManager
    {
        private readonly UltraExplorerBar bar;
        private readonly List<UltraExplorerBarGroup> visibleGroups = new List<UltraExplorerBarGroup>();
        private bool dirty = true;

        internal VisibleGroupsManager(UltraExplorerBar bar) { this.bar = bar; }

        internal bool IsVerifyingVisibleGroups { get; private set; }

        internal bool VisibleGroupsDirty
        {
            get { return this.dirty; }
            set { this.dirty = value; if (value) this.bar.OnLayoutChanged(); }
        }

        internal List<UltraExplorerBarGroup> VisibleGroups
        {
            get
            {
                if (this.dirty)
                {
                    this.IsVerifyingVisibleGroups = true;
                    this.dirty = false;
                    this.visibleGroups.Clear();
                    foreach (UltraExplorerBarGroup g in this.bar.Groups)
                        if (g.Visible) this.visibleGroups.Add(g);
                    this.IsVerifyingVisibleGroups = false;
                }
                return this.visibleGroups;
            }
        }
    }

    public partial class UltraExplorerBar
    {
        internal const int GROUP_MENUITEM_ID_BASE = 1000;
        internal const int BUMPED_GROUP_MENUITEM_ID_BASE = 2000;

        private ContextMenuManager itemContextMenuManager;
        private ContextMenuManager groupContextMenuManager;
        private ContextMenuManager navigationContextMenuManager;
        private ContextMenuManager navigationOverflowAreaQuickCustomizeMenuManager;
        private ContextMenuManager otherContextMenuManager;
        private UltraExplorerBarGroup lastContextMenuGroup;
        private UltraExplorerBarItem lastContextMenuItem;
        private UltraExplorerBarGroup lastNavigationContextMenuGroup;

        private readonly UltraExplorerBarGroupsCollection groups;
        private readonly GroupSettings groupSettings = new GroupSettings();
        private readonly ItemSettings itemSettings = new ItemSettings();
        private readonly ExplorerBarMetrics metrics;
        private readonly VisibleGroupsManager visibleGroupsManager;
        private UltraExplorerBarGroup selectedGroup;
        private UltraExplorerBarStyle style;
        private UltraExplorerBarViewStyle viewStyle;
        private int navigationMaxGroupHeaders = -1;
        private bool isInitializing;
        private object editingObject;
        private object hotTrackObject;
        private TextBox renameBox;
        private Image quickCustomizeImage;
        private UltraLicense license;
        private string settingsKey;
        private bool saveSettings;

        public UltraExplorerBar()
        {
            this.groups = new UltraExplorerBarGroupsCollection(this);
            this.metrics = new ExplorerBarMetrics(this);
            this.visibleGroupsManager = new VisibleGroupsManager(this);
            this.ImageSizeSmall = new Size(16, 16);
            this.ImageSizeLarge = new Size(32, 32);
            this.BackColor = SystemColors.Window;
        }

        #region Public members

        public UltraExplorerBarGroupsCollection Groups { get { return this.groups; } }
        public GroupSettings GroupSettings { get { return this.groupSettings; } }
        public ItemSettings ItemSettings { get { return this.itemSettings; } }
        public DefaultableBoolean UseOsThemes { get; set; }
        public ImageList ImageListSmall { get; set; }
        public ImageList ImageListLarge { get; set; }
        public Size ImageSizeSmall { get; set; }
        public Size ImageSizeLarge { get; set; }
        public bool NavigationAllowGroupReorder { get; set; }

        public UltraExplorerBarStyle Style { get { return this.style; } set { this.style = value; this.OnGroupsChanged(); } }
        public UltraExplorerBarViewStyle ViewStyle { get { return this.viewStyle; } set { this.viewStyle = value; this.OnLayoutChanged(); } }

        /// <summary>Most group headers shown in the navigation pane; -1 for as many as fit.</summary>
        public int NavigationMaxGroupHeaders
        {
            get { return this.navigationMaxGroupHeaders; }
            set { this.navigationMaxGroupHeaders = value; this.OnLayoutChanged(); }
        }

        public UltraExplorerBarGroup SelectedGroup
        {
            get
            {
                if (this.selectedGroup != null && (!this.selectedGroup.Visible || this.groups.IndexOf(this.selectedGroup) < 0)) return null;
                return this.selectedGroup;
            }
            set
            {
                // Only SelectedGroupChanged is raised here, after the change, so a handler cannot
                // cancel the switch. The real control first raises a cancelable
                // SelectedGroupChanging event.
                if (this.selectedGroup == value) return;
                this.EndRename(false);
                this.selectedGroup = value;
                this.OnLayoutChanged();
                GroupEventHandler h = this.SelectedGroupChanged;
                if (h != null && value != null) h(this, new GroupEventArgs(value));
            }
        }

        public event ItemEventHandler ItemClick;
        public event GroupEventHandler SelectedGroupChanged;
        public event OpenInNewWindowEventHandler OpenInNewWindow;

        #endregion

        #region Members the parts use

        internal ExplorerBarMetrics Metrics { get { return this.metrics; } }
        internal VisibleGroupsManager VisibleGroupsManager { get { return this.visibleGroupsManager; } }
        internal List<UltraExplorerBarGroup> VisibleGroups { get { return this.visibleGroupsManager.VisibleGroups; } }
        internal object EditingObject { get { return this.editingObject; } }
        internal object HotTrackObject { get { return this.hotTrackObject; } }

        /// <summary>
        /// Touch mode is fixed off in this stub, and both AdjustForTouchMode overloads return the
        /// value unchanged. The real control enlarges these metrics when touch support is enabled.
        /// </summary>
        internal bool AreTouchMetricsEnabled { get { return false; } }
        internal bool IgnoreTouchMode { get; set; }
        internal int AdjustForTouchMode(int value) { return value; }
        internal int AdjustForTouchMode(int value, bool horizontal, int minimum) { return value; }
        internal Control EditorOwner { get { return this; } }

        internal UltraExplorerBarStyle StyleResolved { get { return this.style == UltraExplorerBarStyle.Default ? UltraExplorerBarStyle.ExplorerBar : this.style; } }
        internal UltraExplorerBarViewStyle ViewStyleResolved { get { return this.viewStyle == UltraExplorerBarViewStyle.Default ? UltraExplorerBarViewStyle.Office2003 : this.viewStyle; } }
        internal bool IsExplorerBarStyle { get { return this.StyleResolved == UltraExplorerBarStyle.ExplorerBar; } }
        internal bool IsOutlookNavigationPaneStyle { get { return this.StyleResolved == UltraExplorerBarStyle.OutlookNavigationPane; } }
        internal bool IsListbarStyle { get { return this.StyleResolved == UltraExplorerBarStyle.Listbar; } }
        internal bool IsToolboxStyle { get { return this.StyleResolved == UltraExplorerBarStyle.Toolbox || this.StyleResolved == UltraExplorerBarStyle.VisualStudio2005Toolbox; } }
        internal bool IsViewStyleExplorerBar { get { return this.ViewStyleResolved == UltraExplorerBarViewStyle.XPExplorerBar; } }
        internal bool IsViewStyleOffice2000 { get { return this.ViewStyleResolved == UltraExplorerBarViewStyle.Office2000; } }
        internal bool IsViewStyleOffice2003 { get { return this.ViewStyleResolved == UltraExplorerBarViewStyle.Office2003; } }
        internal bool IsViewStyleXP { get { return this.ViewStyleResolved == UltraExplorerBarViewStyle.XP; } }
        internal bool IsViewStyleVisualStudio2005 { get { return this.ViewStyleResolved == UltraExplorerBarViewStyle.VisualStudio2005; } }
        /// <summary>
        /// XPThemes.ThemesSupported is fixed false in this stub, so ThemesActive is false whatever
        /// UseOsThemes says. The real control draws with operating-system themes when UseOsThemes
        /// is not False and the system supports them.
        /// </summary>
        internal bool ThemesActive { get { return this.UseOsThemes != DefaultableBoolean.False && XPThemes.ThemesSupported; } }

        internal bool NavigationCurrentGroupAreaHeaderVisible { get { return true; } }
        internal bool NavigationOverflowButtonAreaVisible { get { return this.IsOutlookNavigationPaneStyle; } }
        internal int NavigationCurrentGroupAreaMinHeight { get { return 40; } }
        internal Size GroupHeaderImageSize { get { return this.ImageSizeSmall; } }
        internal bool UseLargeGroupHeaderImagesResolved { get { return false; } }
        internal bool UseLargeNavigationOverflowButtonImages { get { return false; } }
        internal Size MaxNavigationOverflowButtonImageSizeResolved { get { return this.ImageSizeSmall; } }
        internal Margins MarginsResolved { get { return new Margins(0, 0, 0, 0); } }
        internal Image QuickCustomizeMenuShowMoreButtonsImage { get { return null; } }
        internal Image QuickCustomizeMenuShowFewerButtonsImage { get { return null; } }
        internal Image DefaultNavigationOverflowButtonImage { get { return null; } }

        /// <summary>The down arrow drawn on the quick customize button.</summary>
        internal Image NavigationOverflowQuickCustomizeImageResolved
        {
            get
            {
                if (this.quickCustomizeImage == null)
                {
                    Bitmap b = new Bitmap(9, 16);
                    using (Graphics g = Graphics.FromImage(b))
                        g.FillPolygon(SystemBrushes.ControlText, new[] { new Point(1, 6), new Point(8, 6), new Point(4, 10) });
                    this.quickCustomizeImage = b;
                }
                return this.quickCustomizeImage;
            }
        }

        internal bool CanShowMoreNavigationButtons
        {
            get { return this.IsOutlookNavigationPaneStyle && this.metrics.NavigationPane.NavigationGroupHeaderCount < this.VisibleGroups.Count; }
        }

        internal bool CanShowFewerNavigationButtons
        {
            get { return this.IsOutlookNavigationPaneStyle && this.metrics.NavigationPane.NavigationGroupHeaderCount > 0; }
        }

        internal int TotalGroupsThatAllowHiding
        {
            get
            {
                int n = 0;
                foreach (UltraExplorerBarGroup g in this.groups) if (g.SettingsResolved.NavigationAllowHide) n++;
                return n;
            }
        }

        internal void ResetAllGroupImagePaddingSmall() { this.OnLayoutChanged(); }

        internal void ToggleGroupVisibility(UltraExplorerBarGroup group) { group.Visible = !group.Visible; }

        internal void FireEvent(UltraExplorerBarEventIds id, EventArgs e)
        {
            switch (id)
            {
                case UltraExplorerBarEventIds.ItemClick:
                    ItemEventHandler ih = this.ItemClick;
                    if (ih != null) ih(this, (ItemEventArgs)e);
                    break;
                // This stub has no GroupClick event, so the GroupClick id is routed to
                // SelectedGroupChanged. The real control raises its own GroupClick event for it.
                case UltraExplorerBarEventIds.GroupClick:
                    GroupEventHandler gh = this.SelectedGroupChanged;
                    if (gh != null) gh(this, (GroupEventArgs)e);
                    break;
                case UltraExplorerBarEventIds.OpenInNewWindow:
                    OpenInNewWindowEventHandler oh = this.OpenInNewWindow;
                    if (oh != null) oh(this, (OpenInNewWindowEventArgs)e);
                    break;
            }
        }

        /// <summary>Lets the user choose which groups show (and their order when reordering is allowed).</summary>
        internal void DisplayNavigationPaneOptionsDialog()
        {
            using (Form dlg = new Form())
            {
                dlg.Name = "NavigationPaneOptions";
                dlg.Text = SR.GetString("NavigationPaneOptionsTitle");
                dlg.FormBorderStyle = FormBorderStyle.FixedDialog;
                dlg.StartPosition = FormStartPosition.CenterParent;
                dlg.ClientSize = new Size(280, 240);
                CheckedListBox list = new CheckedListBox { Location = new Point(8, 8), Size = new Size(180, 224), CheckOnClick = true, Name = "Groups" };
                foreach (UltraExplorerBarGroup g in this.groups) list.Items.Add(new GroupEntry(g), g.Visible);
                Button up = new Button { Text = "Move Up", Location = new Point(196, 8), Size = new Size(76, 24), Enabled = this.NavigationAllowGroupReorder };
                Button down = new Button { Text = "Move Down", Location = new Point(196, 36), Size = new Size(76, 24), Enabled = this.NavigationAllowGroupReorder };
                Button ok = new Button { Text = "OK", DialogResult = DialogResult.OK, Location = new Point(196, 176), Size = new Size(76, 24) };
                Button cancel = new Button { Text = "Cancel", DialogResult = DialogResult.Cancel, Location = new Point(196, 206), Size = new Size(76, 24) };
                EventHandler move = (s, e) =>
                {
                    int i = list.SelectedIndex, j = s == up ? i - 1 : i + 1;
                    if (i < 0 || j < 0 || j >= list.Items.Count) return;
                    object entry = list.Items[i];
                    bool check = list.GetItemChecked(i);
                    list.Items.RemoveAt(i);
                    list.Items.Insert(j, entry);
                    list.SetItemChecked(j, check);
                    list.SelectedIndex = j;
                };
                up.Click += move;
                down.Click += move;
                dlg.Controls.AddRange(new Control[] { list, up, down, ok, cancel });
                dlg.AcceptButton = ok;
                dlg.CancelButton = cancel;
                if (dlg.ShowDialog(this) != DialogResult.OK) return;
                List<UltraExplorerBarGroup> order = new List<UltraExplorerBarGroup>();
                for (int i = 0; i < list.Items.Count; i++)
                {
                    UltraExplorerBarGroup g = ((GroupEntry)list.Items[i]).Group;
                    g.Visible = list.GetItemChecked(i) || !g.SettingsResolved.NavigationAllowHide;
                    order.Add(g);
                }
                if (this.NavigationAllowGroupReorder)
                {
                    foreach (UltraExplorerBarGroup g in order) this.groups.Remove(g);
                    this.groups.AddRange(order.ToArray());
                }
            }
        }

        private sealed class GroupEntry
        {
            internal GroupEntry(UltraExplorerBarGroup g) { this.Group = g; }
            internal UltraExplorerBarGroup Group { get; private set; }
            public override string ToString() { return this.Group.Text; }
        }

        #endregion

        #region Layout, drawing and mouse

        internal void OnGroupsChanged()
        {
            this.visibleGroupsManager.VisibleGroupsDirty = true;
        }

        internal void OnLayoutChanged()
        {
            this.metrics.NavigationPane.ResetCachedMetrics();
            if (this.isInitializing) return;
            this.UIElement.DirtyChildElements(true);
            this.Invalidate();
        }

        protected override ControlUIElementBase CreateControlUIElement() { return new ExplorerBarUIElement(this); }

        protected override void OnResize(EventArgs e)
        {
            this.metrics.NavigationPane.ResetCachedMetrics();
            base.OnResize(e);
            this.Invalidate();
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            this.UIElement.Draw(e.Graphics);
        }

        /// <summary>The item or group whose element contains point (client coordinates), or null.</summary>
        internal object ObjectFromPoint(Point point)
        {
            UIElement e = this.UIElement.ElementFromPoint(point);
            for (; e != null; e = e.Parent)
            {
                ItemUIElement ie = e as ItemUIElement;
                if (ie != null) return ie.Item;
                GroupUIElement ge = e as GroupUIElement;
                if (ge != null) return ge.Group;
                NavigationOverflowButtonUIElement oe = e as NavigationOverflowButtonUIElement;
                if (oe != null) return oe.Group;
                if (e is QuickCustomizeButtonUIElement) return e;
                if (e is CurrentGroupHeaderUIElement) return e;
            }
            return null;
        }

        /// <summary>The element showing item or group (the header for a group), or null.</summary>
        internal UIElement ElementOf(object obj)
        {
            return FindElement(this.UIElement, obj);
        }

        private static UIElement FindElement(UIElement parent, object obj)
        {
            foreach (UIElement child in parent.ChildElements)
            {
                if ((child is ItemUIElement && ((ItemUIElement)child).Item == obj) ||
                    (child is GroupUIElement && ((GroupUIElement)child).Group == obj) ||
                    (child is NavigationOverflowButtonUIElement && ((NavigationOverflowButtonUIElement)child).Group == obj))
                    return child;
                UIElement found = FindElement(child, obj);
                if (found != null) return found;
            }
            return null;
        }

        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            object hot = this.ObjectFromPoint(e.Location);
            if (hot != this.hotTrackObject)
            {
                this.hotTrackObject = hot;
                this.Invalidate();
            }
        }

        protected override void OnMouseLeave(EventArgs e)
        {
            base.OnMouseLeave(e);
            if (this.hotTrackObject != null)
            {
                this.hotTrackObject = null;
                this.Invalidate();
            }
        }

        protected override void OnMouseUp(MouseEventArgs e)
        {
            base.OnMouseUp(e);
            object obj = this.ObjectFromPoint(e.Location);
            UltraExplorerBarItem item = obj as UltraExplorerBarItem;
            UltraExplorerBarGroup group = obj as UltraExplorerBarGroup;
            bool onOverflowButton = this.UIElement.ElementFromPoint(e.Location) is NavigationOverflowButtonUIElement;
            if (e.Button == MouseButtons.Left)
            {
                if (item != null && item.SettingsResolved.Enabled && !item.IsSeparatorStyle)
                    this.FireEvent(UltraExplorerBarEventIds.ItemClick, new ItemEventArgs(item));
                else if (group != null && group.EnabledResolved)
                    this.SelectedGroup = group;
                else if (obj is QuickCustomizeButtonUIElement)
                    this.NavigationOverflowAreaQuickCustomizeMenuManager.Show(this, e.Location);
            }
            else if (e.Button == MouseButtons.Right)
            {
                this.ShowContextMenu(obj, onOverflowButton, e.Location);
            }
        }

        /// <summary>Opens the menu that fits what was right-clicked: an item's, a group's, an overflow button's, or the bar's.</summary>
        internal void ShowContextMenu(object obj, bool onOverflowButton, Point location)
        {
            UltraExplorerBarItem item = obj as UltraExplorerBarItem;
            UltraExplorerBarGroup group = obj as UltraExplorerBarGroup;
            if (item != null)
            {
                this.LastContextMenuItem = item;
                this.ItemContextMenuManager.Show(this, location);
            }
            else if (group != null && onOverflowButton)
            {
                this.lastNavigationContextMenuGroup = group;
                this.NavigationContextMenuManager.Show(this, location);
            }
            else if (group != null)
            {
                this.LastContextMenuGroup = group;
                this.GroupContextMenuManager.Show(this, location);
            }
            else if (obj is CurrentGroupHeaderUIElement && this.SelectedGroup != null)
            {
                this.LastContextMenuGroup = this.SelectedGroup;
                this.GroupContextMenuManager.Show(this, location);
            }
            else if (obj == null)
            {
                this.OtherContextMenuManager.Show(this, location);
            }
        }

        /// <summary>The group menu: filled once with the standard entries, their states set each time it opens.</summary>
        internal ContextMenuManager GroupContextMenuManager
        {
            get
            {
                if (this.groupContextMenuManager == null)
                {
                    this.groupContextMenuManager = new ContextMenuManager();
                    this.PopulateGroupMenuWithStandardItems(this.groupContextMenuManager);
                    this.groupContextMenuManager.Popup += (s, e) => this.PrepareGroupContextMenuEntries(this.groupContextMenuManager);
                }
                this.groupContextMenuManager.RightToLeft = this.RightToLeft;
                return this.groupContextMenuManager;
            }
        }

        #endregion

        #region Rename in place

        internal void BeginRename(object obj)
        {
            this.EndRename(false);
            string text = obj is UltraExplorerBarItem ? ((UltraExplorerBarItem)obj).Text : ((UltraExplorerBarGroup)obj).Text;
            if (obj is UltraExplorerBarItem && this.SelectedGroup != ((UltraExplorerBarItem)obj).Group && this.IsOutlookNavigationPaneStyle)
                this.SelectedGroup = ((UltraExplorerBarItem)obj).Group;
            UIElement element = this.ElementOf(obj);
            this.editingObject = obj;
            this.renameBox = new TextBox { Name = "RenameBox", Text = text ?? string.Empty, BorderStyle = BorderStyle.FixedSingle };
            Rectangle r = element != null ? element.Rect : new Rectangle(0, 0, this.ClientSize.Width, 20);
            this.renameBox.Bounds = new Rectangle(r.X, r.Y + Math.Max(0, (r.Height - this.renameBox.Height) / 2), r.Width, this.renameBox.Height);
            this.renameBox.KeyDown += (s, e) =>
            {
                if (e.KeyCode == Keys.Enter) { e.SuppressKeyPress = true; this.EndRename(true); }
                else if (e.KeyCode == Keys.Escape) { e.SuppressKeyPress = true; this.EndRename(false); }
            };
            this.renameBox.LostFocus += (s, e) => this.EndRename(true);
            this.Controls.Add(this.renameBox);
            this.renameBox.Focus();
            this.renameBox.SelectAll();
            this.Invalidate();
        }

        /// <summary>Leaves edit mode, keeping the typed text when commit is true.</summary>
        internal void EndRename(bool commit)
        {
            TextBox box = this.renameBox;
            object obj = this.editingObject;
            if (box == null) return;
            this.renameBox = null;
            this.editingObject = null;
            if (commit)
            {
                if (obj is UltraExplorerBarItem) ((UltraExplorerBarItem)obj).Text = box.Text;
                else if (obj is UltraExplorerBarGroup) ((UltraExplorerBarGroup)obj).Text = box.Text;
            }
            this.Controls.Remove(box);
            box.Dispose();
            this.Invalidate();
        }

        #endregion

        #region Interfaces

        ImageList IImageListProvider.ImageList { get { return this.ImageListSmall; } }

        /// <summary>
        /// The licence field is never assigned in this stub, so the control reports a null licence.
        /// The real control obtains and holds a licence when it is created.
        /// </summary>
        UltraLicense IUltraLicensedComponent.License { get { return this.license; } }

        void ISupportInitialize.BeginInit() { this.isInitializing = true; }

        void ISupportInitialize.EndInit()
        {
            this.isInitializing = false;
            if (this.SelectedGroup == null && this.VisibleGroups.Count > 0) this.selectedGroup = this.VisibleGroups[0];
            if (this.saveSettings) this.LoadComponentSettings();
            this.OnLayoutChanged();
        }

        public bool SaveSettings { get { return this.saveSettings; } set { this.saveSettings = value; } }

        public string SettingsKey { get { return this.settingsKey ?? this.Name; } set { this.settingsKey = value; } }

        private string SettingsFile
        {
            get
            {
                string dir = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "UltraExplorerBar");
                return Path.Combine(dir, (this.SettingsKey ?? "default") + ".txt");
            }
        }

        /// <summary>Restores which groups show and which is selected (line 1: selected key; then one hidden key a line).</summary>
        public void LoadComponentSettings()
        {
            if (!File.Exists(this.SettingsFile)) return;
            string[] lines = File.ReadAllLines(this.SettingsFile);
            if (lines.Length == 0) return;
            foreach (UltraExplorerBarGroup g in this.groups) g.Visible = Array.IndexOf(lines, g.Key, 1) < 0;
            if (this.groups.Exists(lines[0])) this.SelectedGroup = this.groups[lines[0]];
        }

        public void SaveComponentSettings()
        {
            List<string> lines = new List<string> { this.SelectedGroup == null ? string.Empty : this.SelectedGroup.Key };
            foreach (UltraExplorerBarGroup g in this.groups) if (!g.Visible) lines.Add(g.Key);
            Directory.CreateDirectory(Path.GetDirectoryName(this.SettingsFile));
            File.WriteAllLines(this.SettingsFile, lines.ToArray());
        }

        public void ResetComponentSettings()
        {
            if (File.Exists(this.SettingsFile)) File.Delete(this.SettingsFile);
        }

        #endregion

        protected override void Dispose(bool disposing)
        {
            if (disposing && this.saveSettings) this.SaveComponentSettings();
            base.Dispose(disposing);
        }
    }
}
