// Stand-in for the control suite's tabbed MDI manager (the component's own part; 005 adds its tab menu,
// splitter crossings, enable/disable and settings). Each MDI child form of MdiParent gets a tab; the groups of
// tabs share the MDI client's area side by side (or one above the other), each with a strip of tabs over its
// forms. A right click on a tab opens 005's tab menu.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Runtime.Serialization.Formatters.Binary;
using System.Runtime.Serialization.Formatters.Soap;
using System.Windows.Forms;
using Infragistics.Shared;
using Infragistics.Win.IGControls;
using Infragistics.Win.UltraWinToolbars;

[assembly: System.Runtime.CompilerServices.InternalsVisibleTo("Infragistics.Tests")]

namespace Infragistics.Win.UltraWinTabbedMdi
{
    /// <summary>Places the groups in the MDI client.</summary>
    internal class TabGroupManager
    {
        internal const int SplitterWidth = 4;
        private readonly UltraTabbedMdiManager manager;
        private readonly Dictionary<MdiTabGroup, Rectangle> splitterRects = new Dictionary<MdiTabGroup, Rectangle>();

        internal TabGroupManager(UltraTabbedMdiManager manager) { this.manager = manager; }

        /// <summary>Whether a splitter follows group (every group but the last has one).</summary>
        internal bool NeedsSplitter(MdiTabGroup group)
        {
            int i = this.manager.TabGroups.IndexOf(group);
            return i >= 0 && i < this.manager.TabGroups.Count - 1 && !this.manager.IsActiveTabGroupMaximized;
        }

        /// <summary>The splitter after group, in the MDI parent's coordinates; empty when it has none.</summary>
        internal Rectangle GetSplitterControlRectangle(MdiTabGroup group)
        {
            Rectangle r;
            return this.splitterRects.TryGetValue(group, out r) ? r : Rectangle.Empty;
        }

        /// <summary>Splits area (MDI parent coordinates) among the groups; returns each group's area.</summary>
        internal Dictionary<MdiTabGroup, Rectangle> Arrange(Rectangle area)
        {
            Dictionary<MdiTabGroup, Rectangle> result = new Dictionary<MdiTabGroup, Rectangle>();
            this.splitterRects.Clear();
            MdiTabGroupsCollection groups = this.manager.TabGroups;
            if (groups.Count == 0) return result;
            if (this.manager.IsActiveTabGroupMaximized)
            {
                MdiTabGroup active = this.manager.ActiveTab != null ? this.manager.ActiveTab.TabGroup : groups[0];
                result[active ?? groups[0]] = area;
                return result;
            }
            bool vertical = this.manager.Orientation == Orientation.Vertical;
            int total = (vertical ? area.Width : area.Height) - SplitterWidth * (groups.Count - 1);
            int pos = vertical ? area.X : area.Y;
            for (int i = 0; i < groups.Count; i++)
            {
                int size = i == groups.Count - 1 ? (vertical ? area.Right : area.Bottom) - pos : total / groups.Count;
                Rectangle r = vertical ? new Rectangle(pos, area.Y, size, area.Height) : new Rectangle(area.X, pos, area.Width, size);
                result[groups[i]] = r;
                pos += size;
                if (i < groups.Count - 1)
                {
                    this.splitterRects[groups[i]] = vertical ? new Rectangle(pos, area.Y, SplitterWidth, area.Height) : new Rectangle(area.X, pos, area.Width, SplitterWidth);
                    pos += SplitterWidth;
                }
            }
            return result;
        }
    }

    public partial class UltraTabbedMdiManager
    {
        private static readonly object EventEnabledChanging = new object();
        private static readonly object EventEnabledChanged = new object();
        private static readonly object EventInitializeContextMenu = new object();
        private static readonly object EventInitializeTab = new object();
        private static readonly object EventInitializeTabGroup = new object();

        private UltraLicense license;
        private ImageList imageList;
        private IToolbarsManager toolbarsManager;
        private MdiClient mdiClient;
        private Form mdiParent;
        private SaveSettingsFormat saveSettingsFormat = SaveSettingsFormat.Binary;
        private bool saveSettings;
        private string settingsKey;
        private ContextMenuManager tabContextMenuManager;
        private ContextMenuItem[] menuItems;
        private MdiTab tabForContextMenu;
        private bool ignoreContextMenuPopup;
        private bool isInitializing;
        private bool isActiveTabGroupMaximized;
        private ViewStyle viewStyle;
        private Size imageSize = new Size(16, 16);
        private Orientation orientation = Orientation.Vertical;
        private Dictionary<string, int> pendingLayout;
        private bool positioning;
        private readonly List<Form> hiddenByMaximize = new List<Form>();

        private readonly EventHandler MenuItemClickHandler;
        private readonly SubObjectDisposedEventHandler MenuItemDisposedHandler;
        private readonly MdiTabGroupsCollection tabGroups = new MdiTabGroupsCollection();
        private readonly List<MdiTab> hiddenTabs = new List<MdiTab>();
        private readonly Hashtable tabGroupControls = new Hashtable();
        private readonly Hashtable splitterControls = new Hashtable();
        private readonly TabGroupManager tabGroupManager;
        private readonly TabGroupSettings tabGroupSettings = new TabGroupSettings();
        private readonly MdiTabSettings tabSettings = new MdiTabSettings();
        private readonly TabbedMdiManagerSettings settings;

        public UltraTabbedMdiManager() : this(null) { }

        public UltraTabbedMdiManager(IContainer container)
        {
            if (container != null) container.Add(this);
            this.MenuItemClickHandler = new EventHandler(this.OnMenuItemClick);
            this.MenuItemDisposedHandler = new SubObjectDisposedEventHandler(this.OnMenuItemDisposed);
            this.tabGroupManager = new TabGroupManager(this);
            this.settings = new TabbedMdiManagerSettings(this);
        }

        #region Public members

        /// <summary>The form whose MDI children get tabs.</summary>
        public Form MdiParent
        {
            get { return this.mdiParent; }
            set
            {
                if (this.mdiParent == value) return;
                this.UnhookMdiParent();
                this.mdiParent = value;
                if (!this.isInitializing) this.HookMdiParent();
            }
        }

        public ViewStyle ViewStyle
        {
            get { return this.viewStyle; }
            set { if (this.viewStyle != value) { this.viewStyle = value; this.ViewStyleChangeDirtyHelper(); } }
        }

        public Size ImageSize
        {
            get { return this.imageSize; }
            set { this.imageSize = value; this.NotifyPropChange(TabbedMdiPropertyIds.ImageSize); this.DirtyTabGroups(MdiTabGroup.TabManagerChangeType.AllMetrics); }
        }

        public ImageList ImageList { get { return this.imageList; } set { this.imageList = value; } }
        public TabGroupSettings TabGroupSettings { get { return this.tabGroupSettings; } }
        public MdiTabSettings TabSettings { get { return this.tabSettings; } }
        public MdiTabGroupsCollection TabGroups { get { return this.tabGroups; } }
        public IList<MdiTab> HiddenTabs { get { return this.hiddenTabs.AsReadOnly(); } }
        public bool AllowMaximize { get; set; }
        public MdiTab ActiveTab { get; internal set; }
        public SaveSettingsFormat SaveSettingsFormat { get { return this.saveSettingsFormat; } set { this.saveSettingsFormat = value; } }

        /// <summary>How the groups are arranged: Vertical puts them side by side.</summary>
        public Orientation Orientation { get { return this.orientation; } }

        public bool IsActiveTabGroupMaximized
        {
            get { return this.isActiveTabGroupMaximized && this.tabGroups.Count > 1; }
            set { this.isActiveTabGroupMaximized = value; this.PositionAndSizeTabGroups(); }
        }

        public TabbedMdiManagerSettings Settings { get { return this.settings; } }

        /// <summary>The tab of form, or null.</summary>
        public MdiTab TabFromForm(Form form) { return this.GetTabFromForm(form); }

        /// <summary>The strip showing group's tabs, or null.</summary>
        public MdiTabGroupControl GetTabGroupControl(MdiTabGroup group)
        {
            return (MdiTabGroupControl)this.tabGroupControls[group];
        }

        #endregion

        #region Members the parts use

        internal bool IsInitializing { get { return this.isInitializing; } }
        internal bool HasTabGroups { get { return this.tabGroups.Count > 0; } }
        internal bool HasNestedTabGroups { get { return this.tabGroups.Count > 1; } }
        internal TabGroupManager TabGroupManager { get { return this.tabGroupManager; } }
        /// <summary>The strip of each group (null for a group that has none).</summary>
        internal Hashtable TabGroupControls { get { return this.tabGroupControls; } }

        /// <summary>The splitter after each group (null for a group that has none).</summary>
        internal Hashtable SplitterControls { get { return this.splitterControls; } }
        internal UIElementBorderStyle SplitterBorderStyleResolved { get { return UIElementBorderStyle.Solid; } }
        internal ViewStyle ViewStyleResolved { get { return this.viewStyle == ViewStyle.Default ? ViewStyle.Standard : this.viewStyle; } }
        internal Image NewHorizontalGroupImage { get { return null; } }
        internal Image NewVerticalGroupImage { get { return null; } }

        /// <summary>A new group can be added below another while there is one group, or the groups already stack.</summary>
        internal bool CanCreateHorizontalGroup { get { return this.tabGroups.Count == 1 || (this.tabGroups.Count > 1 && this.orientation == Orientation.Horizontal); } }

        /// <summary>A new group can be added beside another while there is one group, or the groups already stand side by side.</summary>
        internal bool CanCreateVerticalGroup { get { return this.tabGroups.Count == 1 || (this.tabGroups.Count > 1 && this.orientation == Orientation.Vertical); } }

        /// <summary>The tab menu; 005's OnContextMenuPopup fills it when it opens.</summary>
        internal ContextMenuManager TabContextMenuManager
        {
            get
            {
                if (this.tabContextMenuManager == null)
                {
                    this.tabContextMenuManager = new ContextMenuManager();
                    this.tabContextMenuManager.Popup += this.OnContextMenuPopup;
                }
                return this.tabContextMenuManager;
            }
        }

        internal MdiTab GetTabFromForm(Form form)
        {
            foreach (MdiTabGroup g in this.tabGroups)
                foreach (MdiTab t in g.Tabs)
                    if (t.Form == form) return t;
            return this.hiddenTabs.Find(t => t.Form == form);
        }

        /// <summary>The tab under point (screen coordinates), or null.</summary>
        internal MdiTab TabFromPoint(Point screenPoint)
        {
            foreach (MdiTabGroupControl c in this.tabGroupControls.Values)
            {
                if (!c.Visible || !c.IsHandleCreated) continue;
                Point p = c.PointToClient(screenPoint);
                if (c.ClientRectangle.Contains(p)) return c.TabFromPoint(p);
            }
            return null;
        }

        internal MdiTabGroup TabGroupFromPosition(MdiTabGroup group, MdiTabGroupPosition position)
        {
            int i = this.tabGroups.IndexOf(group);
            switch (position)
            {
                case MdiTabGroupPosition.First: return this.tabGroups.Count > 0 ? this.tabGroups[0] : group;
                case MdiTabGroupPosition.Last: return this.tabGroups.Count > 0 ? this.tabGroups[this.tabGroups.Count - 1] : group;
                case MdiTabGroupPosition.Next: return i >= 0 && i + 1 < this.tabGroups.Count ? this.tabGroups[i + 1] : group;
                default: return i > 0 ? this.tabGroups[i - 1] : group;
            }
        }

        internal void InvokeEvent(TabbedMdiEventIds id, EventArgs e)
        {
            switch (id)
            {
                case TabbedMdiEventIds.InitializeContextMenu:
                    MdiTabContextMenuEventHandler ch = (MdiTabContextMenuEventHandler)this.Events[EventInitializeContextMenu];
                    if (ch != null) ch(this, (MdiTabContextMenuEventArgs)e);
                    break;
                case TabbedMdiEventIds.InitializeTab:
                    MdiTabEventHandler th = (MdiTabEventHandler)this.Events[EventInitializeTab];
                    if (th != null) th(this, (MdiTabEventArgs)e);
                    break;
                case TabbedMdiEventIds.InitializeTabGroup:
                    MdiTabGroupEventHandler gh = (MdiTabGroupEventHandler)this.Events[EventInitializeTabGroup];
                    if (gh != null) gh(this, (MdiTabGroupEventArgs)e);
                    break;
            }
        }

        internal void DirtyTabGroups(MdiTabGroup.TabManagerChangeType change)
        {
            foreach (MdiTabGroupControl c in this.tabGroupControls.Values)
                ((IUltraControlElement)c).MainUIElement.DirtyChildElements(c.IsHandleCreated);
        }

        private void OnBeginInit() { }

        private void OnEndInit()
        {
            if (!this.saveSettings) return;
            this.settings.Load();
            this.LoadComponentSettings();
        }

        #endregion

        #region MDI parent and its children

        private void HookMdiParent()
        {
            if (this.mdiParent == null || this.DesignMode) return;
            foreach (Control c in this.mdiParent.Controls)
                if (c is MdiClient) this.mdiClient = (MdiClient)c;
            if (this.mdiClient == null) return;
            this.mdiClient.ControlAdded += this.OnMdiClientControlAdded;
            this.mdiClient.Resize += this.OnMdiClientResize;
            this.mdiParent.MdiChildActivate += this.OnMdiChildActivate;
            foreach (Form child in this.mdiParent.MdiChildren) this.AddTab(child);
            if (this.Enabled)
            {
                this.CreateTabGroupControls();
                this.CreateSplitterControls();
                this.PositionAndSizeTabGroups();
            }
        }

        private void UnhookMdiParent()
        {
            if (this.mdiClient != null)
            {
                this.mdiClient.ControlAdded -= this.OnMdiClientControlAdded;
                this.mdiClient.Resize -= this.OnMdiClientResize;
            }
            if (this.mdiParent != null) this.mdiParent.MdiChildActivate -= this.OnMdiChildActivate;
            this.RemoveSplitterControls();
            this.RemoveTabGroupControls();
            this.mdiClient = null;
        }

        private void OnMdiClientControlAdded(object sender, ControlEventArgs e)
        {
            Form form = e.Control as Form;
            if (form != null) this.AddTab(form);
        }

        private void OnMdiClientResize(object sender, EventArgs e) { this.PositionAndSizeTabGroups(); }

        private void OnMdiChildActivate(object sender, EventArgs e)
        {
            Form form = this.mdiParent == null ? null : this.mdiParent.ActiveMdiChild;
            MdiTab tab = form == null ? null : this.GetTabFromForm(form);
            if (tab == null || tab.TabGroup == null) return;
            tab.TabGroup.SelectedTab = tab;
            this.ActiveTab = tab;
            this.DirtyTabGroups(MdiTabGroup.TabManagerChangeType.None);
            this.PositionAndSizeTabGroups();
        }

        /// <summary>Gives form a tab (in the group a loaded layout names, or the active tab's group).</summary>
        private void AddTab(Form form)
        {
            if (this.GetTabFromForm(form) != null) return;
            MdiTab tab = new MdiTab(this, form);
            form.FormClosed += (s, e) => this.RemoveTab(tab);
            form.VisibleChanged += (s, e) => this.OnFormVisibleChanged(tab);
            form.TextChanged += (s, e) => this.DirtyTabGroups(MdiTabGroup.TabManagerChangeType.TabSize);
            this.InvokeEvent(TabbedMdiEventIds.InitializeTab, new MdiTabEventArgs(tab));
            if (!form.Visible) { this.hiddenTabs.Add(tab); return; }
            this.PlaceTab(tab);
        }

        private void PlaceTab(MdiTab tab)
        {
            MdiTabGroup group = null;
            int index;
            if (this.pendingLayout != null && tab.Form.Name != null && this.pendingLayout.TryGetValue(tab.Form.Name, out index))
            {
                while (this.tabGroups.Count <= index) this.AddGroup(this.tabGroups.Count);
                group = this.tabGroups[index];
            }
            if (group == null) group = this.ActiveTab != null && this.ActiveTab.TabGroup != null ? this.ActiveTab.TabGroup : (this.tabGroups.Count > 0 ? this.tabGroups[0] : this.AddGroup(0));
            tab.TabGroup = group;
            group.Tabs.Add(tab);
            group.SelectedTab = tab;
            this.ActiveTab = tab;
            if (this.Enabled) this.InitializeMdiTabForm(tab, false);
            this.AfterGroupsChanged();
        }

        private MdiTabGroup AddGroup(int index)
        {
            MdiTabGroup group = new MdiTabGroup(this);
            this.tabGroups.Insert(index, group);
            this.InvokeEvent(TabbedMdiEventIds.InitializeTabGroup, new MdiTabGroupEventArgs(group));
            return group;
        }

        private void OnFormVisibleChanged(MdiTab tab)
        {
            if (tab.Form.IsDisposed || this.positioning) return;
            if (!tab.Form.Visible && tab.TabGroup != null)
            {
                this.TakeOutOfGroup(tab);
                this.hiddenTabs.Add(tab);
                this.AfterGroupsChanged();
            }
            else if (tab.Form.Visible && this.hiddenTabs.Remove(tab))
            {
                this.PlaceTab(tab);
            }
        }

        private void RemoveTab(MdiTab tab)
        {
            this.hiddenTabs.Remove(tab);
            this.TakeOutOfGroup(tab);
            if (this.ActiveTab == tab) this.ActiveTab = null;
            tab.DisposeIconImage();
            this.AfterGroupsChanged();
        }

        /// <summary>Takes tab out of its group, dropping the group when it empties.</summary>
        private void TakeOutOfGroup(MdiTab tab)
        {
            MdiTabGroup group = tab.TabGroup;
            if (group == null) return;
            group.Tabs.Remove(tab);
            tab.TabGroup = null;
            if (group.Tabs.Count == 0) this.tabGroups.Remove(group);
        }

        internal void MoveToGroup(MdiTab tab, MdiTabGroup group)
        {
            if (group == null || tab.TabGroup == group) return;
            this.TakeOutOfGroup(tab);
            tab.TabGroup = group;
            group.Tabs.Add(tab);
            group.SelectedTab = tab;
            this.AfterGroupsChanged();
        }

        /// <summary>Puts tab in a new group before or after relativeTo, the groups arranged in orientation.</summary>
        internal void MoveToNewGroup(MdiTab tab, MdiTabGroup relativeTo, RelativePosition position, Orientation orientation)
        {
            int index = this.tabGroups.IndexOf(relativeTo);
            if (index < 0) return;
            if (this.tabGroups.Count == 1) this.orientation = orientation;
            MdiTabGroup group = this.AddGroup(position == RelativePosition.AfterEnd || position == RelativePosition.BeforeEnd ? index + 1 : index);
            this.TakeOutOfGroup(tab);
            tab.TabGroup = group;
            group.Tabs.Add(tab);
            group.SelectedTab = tab;
            this.AfterGroupsChanged();
        }

        private void AfterGroupsChanged()
        {
            if (this.mdiClient == null || !this.Enabled || this.IsInitializing) return;
            this.CreateTabGroupControls();
            this.CreateSplitterControls();
            this.DirtyTabGroups(MdiTabGroup.TabManagerChangeType.AllMetrics);
            this.PositionAndSizeTabGroups();
        }

        private readonly Dictionary<Form, FormBorderStyle> originalBorders = new Dictionary<Form, FormBorderStyle>();

        /// <summary>Makes the forms borderless tab pages (or, with reset, gives them back their borders).</summary>
        private void InitializeMdiTabForms(bool reset)
        {
            foreach (MdiTabGroup g in this.tabGroups)
                foreach (MdiTab t in g.Tabs) this.InitializeMdiTabForm(t, reset);
        }

        private void InitializeMdiTabForm(MdiTab tab, bool reset)
        {
            Form f = tab.Form;
            if (f == null || f.IsDisposed) return;
            if (reset)
            {
                FormBorderStyle b;
                if (this.originalBorders.TryGetValue(f, out b)) f.FormBorderStyle = b;
                this.originalBorders.Remove(f);
            }
            else if (!this.originalBorders.ContainsKey(f))
            {
                this.originalBorders[f] = f.FormBorderStyle;
                if (f.WindowState != FormWindowState.Normal) f.WindowState = FormWindowState.Normal;
                f.FormBorderStyle = FormBorderStyle.None;
            }
        }

        #endregion

        #region Controls

        private void CreateTabGroupControls()
        {
            if (this.mdiParent == null) return;
            foreach (MdiTabGroup g in this.tabGroups)
            {
                if (this.tabGroupControls.ContainsKey(g)) continue;
                MdiTabGroupControl c = new MdiTabGroupControl(g);
                this.tabGroupControls[g] = c;
                this.mdiParent.Controls.Add(c);
            }
            foreach (MdiTabGroup g in new ArrayList(this.tabGroupControls.Keys))
            {
                if (this.tabGroups.IndexOf(g) >= 0) continue;
                MdiTabGroupControl c = (MdiTabGroupControl)this.tabGroupControls[g];
                this.tabGroupControls.Remove(g);
                c.Dispose();
            }
        }

        private void RemoveTabGroupControls()
        {
            foreach (MdiTabGroupControl c in this.tabGroupControls.Values) c.Dispose();
            this.tabGroupControls.Clear();
        }

        private void CreateSplitterControls()
        {
            if (this.mdiParent == null) return;
            foreach (MdiTabGroup g in new ArrayList(this.splitterControls.Keys))
            {
                if (this.tabGroups.IndexOf(g) >= 0 && this.tabGroupManager.NeedsSplitter(g)) continue;
                ((SplitterBarControl)this.splitterControls[g]).Dispose();
                this.splitterControls.Remove(g);
            }
            foreach (MdiTabGroup g in this.tabGroups)
            {
                if (!this.tabGroupManager.NeedsSplitter(g) || this.splitterControls.ContainsKey(g)) continue;
                SplitterBarControl s = new SplitterBarControl(this.orientation);
                this.splitterControls[g] = s;
                this.mdiParent.Controls.Add(s);
            }
        }

        private void RemoveSplitterControls()
        {
            foreach (SplitterBarControl c in this.splitterControls.Values) c.Dispose();
            this.splitterControls.Clear();
        }

        private void UpdateBorderStyle()
        {
            foreach (SplitterBarControl s in this.splitterControls.Values) s.BackColor = SystemColors.ControlDark;
        }

        /// <summary>Places each group's strip and forms in its part of the MDI client.</summary>
        internal void PositionAndSizeTabGroups()
        {
            if (this.mdiClient == null || !this.Enabled || this.IsInitializing || this.positioning) return;
            this.positioning = true;
            try { this.PlaceGroups(); }
            finally { this.positioning = false; }
            this.RefreshSplitterIntersections();
        }

        /// <summary>Shows the groups that have room (all but the active one are hidden while it is maximized).</summary>
        private void PlaceGroups()
        {
            Rectangle clientArea = this.mdiClient.IsHandleCreated
                ? this.mdiParent.RectangleToClient(this.mdiClient.RectangleToScreen(this.mdiClient.ClientRectangle))
                : this.mdiClient.Bounds;
            Dictionary<MdiTabGroup, Rectangle> areas = this.tabGroupManager.Arrange(clientArea);
            foreach (DictionaryEntry pair in this.tabGroupControls)
            {
                MdiTabGroup group = (MdiTabGroup)pair.Key;
                Rectangle area;
                bool shown = areas.TryGetValue(group, out area);
                MdiTabGroupControl strip = (MdiTabGroupControl)pair.Value;
                strip.Visible = shown;
                if (!shown)
                {
                    foreach (MdiTab t in group.Tabs)
                    {
                        if (t.Form.IsDisposed || !t.Form.Visible) continue;
                        this.hiddenByMaximize.Add(t.Form);
                        t.Form.Visible = false;
                    }
                    continue;
                }
                strip.Bounds = new Rectangle(area.X, area.Y, area.Width, strip.Height);
                strip.BringToFront();
                Point origin = this.mdiClient.PointToClient(this.mdiParent.PointToScreen(new Point(area.X, area.Y + strip.Height)));
                if (!this.mdiClient.IsHandleCreated) origin = new Point(area.X - this.mdiClient.Left, area.Y - this.mdiClient.Top + strip.Height);
                Rectangle formRect = new Rectangle(origin, new Size(area.Width, Math.Max(0, area.Height - strip.Height)));
                MdiTab selected = group.SelectedTab;
                foreach (MdiTab t in group.Tabs)
                {
                    if (t.Form.IsDisposed) continue;
                    if (t.Form.WindowState != FormWindowState.Normal) t.Form.WindowState = FormWindowState.Normal;
                    t.Form.Bounds = formRect;
                    if (this.hiddenByMaximize.Remove(t.Form)) t.Form.Visible = true;
                }
                if (selected != null && !selected.Form.IsDisposed) selected.Form.BringToFront();
                strip.Invalidate();
            }
            foreach (DictionaryEntry pair in this.splitterControls)
            {
                SplitterBarControl splitter = (SplitterBarControl)pair.Value;
                splitter.Orientation = this.orientation;
                splitter.Bounds = this.tabGroupManager.GetSplitterControlRectangle((MdiTabGroup)pair.Key);
                splitter.BringToFront();
            }
        }

        #endregion

        #region Saved layout

        private TabbedMdiLayout CurrentLayout()
        {
            List<string> groups = new List<string>();
            foreach (MdiTabGroup g in this.tabGroups)
            {
                List<string> names = new List<string>();
                foreach (MdiTab t in g.Tabs) names.Add(t.Form.Name);
                groups.Add(string.Join("\n", names.ToArray()));
            }
            return new TabbedMdiLayout { Orientation = (int)this.orientation, Groups = groups.ToArray() };
        }

        /// <summary>Forms named in layout go to their group now (when open) or when they open.</summary>
        private void ApplyLayout(TabbedMdiLayout layout)
        {
            this.orientation = (Orientation)layout.Orientation;
            this.pendingLayout = new Dictionary<string, int>();
            for (int i = 0; i < layout.Groups.Length; i++)
                foreach (string name in layout.Groups[i].Split('\n'))
                    if (name.Length > 0) this.pendingLayout[name] = i;
            List<MdiTab> open = new List<MdiTab>();
            foreach (MdiTabGroup g in this.tabGroups) open.AddRange(g.Tabs);
            foreach (MdiTab t in open) this.TakeOutOfGroup(t);
            foreach (MdiTab t in open) this.PlaceTab(t);
        }

        private void SaveAsBinary(Stream stream) { new BinaryFormatter().Serialize(stream, this.CurrentLayout()); }

        private void SaveAsXml(Stream stream) { new SoapFormatter().Serialize(stream, this.CurrentLayout()); }

        private void LoadFromBinary(Stream stream)
        {
            this.ApplyLayout((TabbedMdiLayout)new BinaryFormatter().Deserialize(stream));
        }

        private bool LoadComponentSettingsFromXml()
        {
            string xml = this.settings.XmlData;
            if (string.IsNullOrEmpty(xml)) return false;
            try
            {
                using (MemoryStream ms = new MemoryStream(System.Text.Encoding.UTF8.GetBytes(xml)))
                    this.ApplyLayout((TabbedMdiLayout)new SoapFormatter().Deserialize(ms));
                return true;
            }
            catch (System.Runtime.Serialization.SerializationException)
            {
                return false;
            }
        }

        #endregion

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                if (this.saveSettings && this.mdiParent != null) this.SaveComponentSettings();
                this.UnhookMdiParent();
                if (this.tabContextMenuManager != null) this.tabContextMenuManager.Dispose();
            }
            base.Dispose(disposing);
        }
    }
}
