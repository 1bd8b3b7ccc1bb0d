// Stand-in for the control suite's tabbed MDI manager (part): tabs, tab groups, their settings, enums, events,
// the string table and the settings store used by the manager's parts (005 and the stand-in's own).
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Windows.Forms;
using Infragistics.Shared;
using Infragistics.Win.IGControls;
using Infragistics.Win.UltraWinTabs;

namespace Infragistics.Win.UltraWinTabbedMdi
{
    public enum ViewStyle { Default = 0, Standard, Office2003, VisualStudio2005, Office2007 }

    public enum MdiTabContextMenu { Default = 0, Reposition }

    /// <summary>The tab menu's entries; each value is its slot in the manager's cache of menu items.</summary>
    public enum MdiTabMenuItems { Close = 0, CloseSeparator, NewHorizontalGroup, NewVerticalGroup, MoveToNextGroup, MoveToPreviousGroup, CancelSeparator, Cancel, MaximizeSeparator, Maximize }

    public enum MdiTabDragStyle { Default = 0, None, WithinGroup, WithinAndAcrossGroups }

    public enum MdiTabCloseReason { CloseMenuItem = 0, CloseButton, WindowListCloseAll, Programmatic }

    public enum MdiTabGroupPosition { First = 0, Last, Next, Previous }

    public enum TabbedMdiEventIds { InitializeContextMenu = 0, InitializeTab, InitializeTabGroup, TabClosed }

    public enum TabbedMdiPropertyIds { ImageSize = 0, SplitterAppearance, ViewStyle, TabGroupSettings }

    /// <summary>The manager's own string table (menu texts, messages).</summary>
    internal static class SR
    {
        private static readonly ResourceTable table = new ResourceTable("Infragistics.Win.UltraWinTabbedMdi.Strings", typeof(SR).Assembly);

        public static string GetString(string name) { return table.GetString(name); }

        public static string GetString(string name, params object[] args) { return table.GetString(name, args); }
    }

    /// <summary>A form that sets up its own tab (the tab menu among others).</summary>
    public interface ICustomMdiTab
    {
        void InitializeMenu(ContextMenuManager menu);
    }

    public class MdiTabEventArgs : EventArgs
    {
        public MdiTabEventArgs(MdiTab tab) { this.Tab = tab; }
        public MdiTab Tab { get; private set; }
    }

    public delegate void MdiTabEventHandler(object sender, MdiTabEventArgs e);

    public class MdiTabGroupEventArgs : EventArgs
    {
        public MdiTabGroupEventArgs(MdiTabGroup tabGroup) { this.TabGroup = tabGroup; }
        public MdiTabGroup TabGroup { get; private set; }
    }

    public delegate void MdiTabGroupEventHandler(object sender, MdiTabGroupEventArgs e);

    public class MdiTabContextMenuEventArgs : CancelEventArgs
    {
        public MdiTabContextMenuEventArgs(UltraTabbedMdiManager manager, MdiTab tab, ContextMenuStrip contextMenu, MdiTabContextMenu contextMenuType)
        {
            this.Manager = manager;
            this.Tab = tab;
            this.ContextMenu = contextMenu;
            this.ContextMenuType = contextMenuType;
        }

        public UltraTabbedMdiManager Manager { get; private set; }
        public MdiTab Tab { get; private set; }
        public ContextMenuStrip ContextMenu { get; private set; }
        public MdiTabContextMenu ContextMenuType { get; private set; }
    }

    public delegate void MdiTabContextMenuEventHandler(object sender, MdiTabContextMenuEventArgs e);

    public class TabGroupSettings
    {
        public TabCloseButtonLocation CloseButtonLocation { get; set; }
        public DefaultableBoolean AllowDrop { get; set; }
    }

    public class MdiTabSettings
    {
        public DefaultableBoolean AllowClose { get; set; }
        public MdiTabDragStyle AllowDrag { get; set; }
    }

    /// <summary>A tab's settings with the manager's tab settings and the defaults filled in.</summary>
    public class MdiTabSettingsResolved
    {
        private readonly MdiTab tab;
        internal MdiTabSettingsResolved(MdiTab tab) { this.tab = tab; }

        public bool AllowClose
        {
            get
            {
                DefaultableBoolean v = this.tab.Settings.AllowClose;
                if (v == DefaultableBoolean.Default && this.tab.Manager != null) v = this.tab.Manager.TabSettings.AllowClose;
                return v != DefaultableBoolean.False;
            }
        }

        public MdiTabDragStyle AllowDrag
        {
            get
            {
                MdiTabDragStyle v = this.tab.Settings.AllowDrag;
                if (v == MdiTabDragStyle.Default && this.tab.Manager != null) v = this.tab.Manager.TabSettings.AllowDrag;
                return v == MdiTabDragStyle.Default ? MdiTabDragStyle.WithinAndAcrossGroups : v;
            }
        }
    }

    public class MdiTabGroupSettingsResolved
    {
        private readonly MdiTabGroup group;
        internal MdiTabGroupSettingsResolved(MdiTabGroup group) { this.group = group; }

        public bool AllowDrop
        {
            get { return this.group.Manager == null || this.group.Manager.TabGroupSettings.AllowDrop != DefaultableBoolean.False; }
        }

        public TabCloseButtonLocation CloseButtonLocation
        {
            get { return this.group.Manager == null ? TabCloseButtonLocation.None : this.group.Manager.TabGroupSettings.CloseButtonLocation; }
        }
    }

    /// <summary>The tab of one MDI child form.</summary>
    public class MdiTab
    {
        private readonly MdiTabSettings settings = new MdiTabSettings();
        private readonly MdiTabSettingsResolved settingsResolved;
        private Image iconImage;

        internal MdiTab(UltraTabbedMdiManager manager, Form form)
        {
            this.Manager = manager;
            this.Form = form;
            this.settingsResolved = new MdiTabSettingsResolved(this);
        }

        public UltraTabbedMdiManager Manager { get; private set; }
        public Form Form { get; private set; }
        public MdiTabGroup TabGroup { get; internal set; }
        public MdiTabSettings Settings { get { return this.settings; } }
        public MdiTabSettingsResolved SettingsResolved { get { return this.settingsResolved; } }
        public string Text { get; set; }
        public string ToolTip { get; set; }
        public string TextResolved { get { return this.Text ?? (this.Form == null ? string.Empty : this.Form.Text); } }
        public string ToolTipResolved { get { return this.ToolTip ?? this.TextResolved; } }
        public bool IsSelected { get { return this.TabGroup != null && this.TabGroup.SelectedTab == this; } }
        public ICustomMdiTab CustomMdiTab { get { return this.Form as ICustomMdiTab; } }
        public bool CanActivate { get { return this.Form != null && !this.Form.IsDisposed && this.Form.Enabled && this.TabGroup != null; } }

        /// <summary>Selects the tab and activates its form.</summary>
        public void Activate()
        {
            if (!this.CanActivate) return;
            this.TabGroup.SelectedTab = this;
            this.Manager.ActiveTab = this;
            this.Form.BringToFront();
            this.Form.Activate();
            this.Manager.PositionAndSizeTabGroups();
        }

        /// <summary>Closes the tab's form.</summary>
        public void Close(MdiTabCloseReason reason)
        {
            if (this.Form != null && !this.Form.IsDisposed) this.Form.Close();
        }

        /// <summary>The form's icon at the manager's image size (cached until DisposeIconImage).</summary>
        public Image GetResolvedImage()
        {
            if (this.iconImage == null && this.Form != null && this.Form.Icon != null && this.Form.ShowIcon)
            {
                Size size = this.Manager.ImageSize;
                using (Icon icon = new Icon(this.Form.Icon, size)) this.iconImage = new Bitmap(icon.ToBitmap(), size);
            }
            return this.iconImage;
        }

        public void DisposeIconImage()
        {
            if (this.iconImage != null) this.iconImage.Dispose();
            this.iconImage = null;
        }
    }

    public class MdiTabsCollection : IEnumerable<MdiTab>
    {
        private readonly List<MdiTab> list = new List<MdiTab>();
        public int Count { get { return this.list.Count; } }
        public MdiTab this[int index] { get { return this.list[index]; } }
        public int IndexOf(MdiTab tab) { return this.list.IndexOf(tab); }
        internal void Add(MdiTab tab) { this.list.Add(tab); }
        internal void Insert(int index, MdiTab tab) { this.list.Insert(index, tab); }
        internal bool Remove(MdiTab tab) { return this.list.Remove(tab); }
        public IEnumerator<MdiTab> GetEnumerator() { return this.list.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return this.list.GetEnumerator(); }
    }

    /// <summary>A row of tabs sharing one area of the MDI client.</summary>
    public class MdiTabGroup
    {
        [Flags]
        public enum TabManagerChangeType { None = 0, TabSize = 1, AllMetrics = 2, Font = 4 }

        private readonly MdiTabsCollection tabs = new MdiTabsCollection();
        private readonly MdiTabGroupSettingsResolved settingsResolved;
        private MdiTab selectedTab;

        internal MdiTabGroup(UltraTabbedMdiManager manager)
        {
            this.Manager = manager;
            this.settingsResolved = new MdiTabGroupSettingsResolved(this);
        }

        public UltraTabbedMdiManager Manager { get; private set; }
        public MdiTabsCollection Tabs { get { return this.tabs; } }
        public MdiTabGroupSettingsResolved SettingsResolved { get { return this.settingsResolved; } }

        /// <summary>The group this one is nested in; the stand-in keeps its groups side by side at the top level.</summary>
        public MdiTabGroup Parent { get { return null; } }

        /// <summary>How this group and its siblings are arranged.</summary>
        public Orientation ParentOrientation { get { return this.Manager.Orientation; } }

        public int Index { get { return this.Manager.TabGroups.IndexOf(this); } }

        public MdiTab SelectedTab
        {
            get { return this.selectedTab != null && this.tabs.IndexOf(this.selectedTab) >= 0 ? this.selectedTab : (this.tabs.Count > 0 ? this.tabs[0] : null); }
            set { this.selectedTab = value; }
        }

        public MdiTabGroup NextLeafTabGroup
        {
            // This stub walks only its flat list of groups: the next group by index, or null after
            // the last group or when this group is not in the list (PreviousLeafTabGroup does the
            // same backwards). In the library, groups can be nested inside other groups, so a leaf
            // group's neighbour need not share its parent.
            get { int i = this.Index; return i >= 0 && i + 1 < this.Manager.TabGroups.Count ? this.Manager.TabGroups[i + 1] : null; }
        }

        public MdiTabGroup PreviousLeafTabGroup
        {
            get { int i = this.Index; return i > 0 ? this.Manager.TabGroups[i - 1] : null; }
        }
    }

    public class MdiTabGroupsCollection : IEnumerable<MdiTabGroup>
    {
        private readonly List<MdiTabGroup> list = new List<MdiTabGroup>();
        public int Count { get { return this.list.Count; } }
        public MdiTabGroup this[int index] { get { return this.list[index]; } }
        public int IndexOf(MdiTabGroup group) { return this.list.IndexOf(group); }
        internal void Insert(int index, MdiTabGroup group) { this.list.Insert(index, group); }
        internal void Add(MdiTabGroup group) { this.list.Add(group); }
        internal bool Remove(MdiTabGroup group) { return this.list.Remove(group); }

        /// <summary>The groups that hold tabs (all of them: the stand-in does not nest groups).</summary>
        public MdiTabGroup[] GetNestedTabGroups(bool includeEmpty) { return this.list.ToArray(); }

        public IEnumerator<MdiTabGroup> GetEnumerator() { return this.list.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return this.list.GetEnumerator(); }
    }

    /// <summary>Where the manager keeps its saved layout: a file per settings key in the user's local application data.</summary>
    public class TabbedMdiManagerSettings
    {
        private readonly UltraTabbedMdiManager manager;
        internal TabbedMdiManagerSettings(UltraTabbedMdiManager manager) { this.manager = manager; }

        public byte[] BinaryData { get; set; }
        public string XmlData { get; set; }

        private string FilePath
        {
            get
            {
                string key = string.IsNullOrEmpty(this.manager.SettingsKey) ? "UltraTabbedMdiManager" : this.manager.SettingsKey;
                foreach (char c in Path.GetInvalidFileNameChars()) key = key.Replace(c, '_');
                return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "UltraTabbedMdiManager", key);
            }
        }

        /// <summary>Reads the stored data.</summary>
        internal void Load()
        {
            this.BinaryData = File.Exists(this.FilePath + ".bin") ? File.ReadAllBytes(this.FilePath + ".bin") : null;
            this.XmlData = File.Exists(this.FilePath + ".xml") ? File.ReadAllText(this.FilePath + ".xml") : null;
        }

        public void Save()
        {
            Directory.CreateDirectory(Path.GetDirectoryName(this.FilePath));
            if (this.BinaryData != null) File.WriteAllBytes(this.FilePath + ".bin", this.BinaryData);
            if (this.XmlData != null) File.WriteAllText(this.FilePath + ".xml", this.XmlData);
        }

        public void Reset()
        {
            this.BinaryData = null;
            this.XmlData = null;
            if (File.Exists(this.FilePath + ".bin")) File.Delete(this.FilePath + ".bin");
            if (File.Exists(this.FilePath + ".xml")) File.Delete(this.FilePath + ".xml");
        }
    }

    /// <summary>The layout the manager saves: how its groups are arranged and which forms (by name) each holds.</summary>
    [Serializable]
    public class TabbedMdiLayout
    {
        public int Orientation;
        public string[] Groups;
    }

    public class UltraTabbedMdiManagerRole : Infragistics.Win.AppStyling.ComponentRole
    {
        public UltraTabbedMdiManagerRole(UltraTabbedMdiManager manager) : base(manager, "UltraTabbedMdiManager") { }
    }
}
