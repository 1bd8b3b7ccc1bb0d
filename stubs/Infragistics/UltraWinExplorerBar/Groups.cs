// Stand-in for the control suite's explorer bar (part): groups, items and their collections. Groups(key) and
// Items(key) throw on an unknown key; every change re-lays the bar out.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Shared;

namespace Infragistics.Win.UltraWinExplorerBar
{
    public class UltraExplorerBarGroupsCollection : IEnumerable<UltraExplorerBarGroup>
    {
        private readonly List<UltraExplorerBarGroup> list = new List<UltraExplorerBarGroup>();
        private readonly UltraExplorerBar bar;

        internal UltraExplorerBarGroupsCollection(UltraExplorerBar bar) { this.bar = bar; }

        public int Count { get { return this.list.Count; } }
        public UltraExplorerBarGroup this[int index] { get { return this.list[index]; } }

        /// <summary>The group of that key; an unknown key throws.</summary>
        public UltraExplorerBarGroup this[string key] { get { return KeyedLookup.Get(this.list, g => g.Key, key); } }

        public bool Exists(string key) { return KeyedLookup.Find(this.list, g => g.Key, key) != null; }

        public int IndexOf(UltraExplorerBarGroup group) { return this.list.IndexOf(group); }

        /// <summary>Adds a new group with a unique key and text.</summary>
        public UltraExplorerBarGroup Add()
        {
            int n = this.list.Count + 1;
            while (this.Exists("Group" + n)) n++;
            UltraExplorerBarGroup g = new UltraExplorerBarGroup { Key = "Group" + n, Text = "Group " + n };
            this.AddRange(new[] { g });
            return g;
        }

        public UltraExplorerBarGroup Add(string key, string text)
        {
            UltraExplorerBarGroup g = new UltraExplorerBarGroup { Key = key, Text = text };
            this.AddRange(new[] { g });
            return g;
        }

        public void AddRange(UltraExplorerBarGroup[] groups)
        {
            foreach (UltraExplorerBarGroup g in groups)
            {
                g.ExplorerBar = this.bar;
                this.list.Add(g);
            }
            this.bar.OnGroupsChanged();
        }

        public void Remove(UltraExplorerBarGroup group)
        {
            if (!this.list.Remove(group)) return;
            if (this.bar.SelectedGroup == group) this.bar.SelectedGroup = null;
            group.ExplorerBar = null;
            this.bar.OnGroupsChanged();
        }

        internal void DirtyCachedHeaderHeights() { this.bar.OnLayoutChanged(); }

        public IEnumerator<UltraExplorerBarGroup> GetEnumerator() { return this.list.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return this.list.GetEnumerator(); }
    }

    public class UltraExplorerBarItemsCollection : IEnumerable<UltraExplorerBarItem>
    {
        private readonly List<UltraExplorerBarItem> list = new List<UltraExplorerBarItem>();
        private readonly UltraExplorerBarGroup group;

        internal UltraExplorerBarItemsCollection(UltraExplorerBarGroup group) { this.group = group; }

        public int Count { get { return this.list.Count; } }
        public UltraExplorerBarItem this[int index] { get { return this.list[index]; } }

        /// <summary>The item of that key; an unknown key throws.</summary>
        public UltraExplorerBarItem this[string key] { get { return KeyedLookup.Get(this.list, i => i.Key, key); } }

        public bool Exists(string key) { return KeyedLookup.Find(this.list, i => i.Key, key) != null; }

        public int IndexOf(UltraExplorerBarItem item) { return this.list.IndexOf(item); }

        /// <summary>Adds a new item with a unique key and text.</summary>
        public UltraExplorerBarItem Add()
        {
            int n = this.list.Count + 1;
            while (this.Exists("Item" + n)) n++;
            UltraExplorerBarItem i = new UltraExplorerBarItem { Key = "Item" + n, Text = "Item " + n };
            this.AddRange(new[] { i });
            return i;
        }

        public void AddRange(UltraExplorerBarItem[] items)
        {
            foreach (UltraExplorerBarItem i in items)
            {
                i.Group = this.group;
                this.list.Add(i);
            }
            this.group.OnChanged();
        }

        public void Remove(UltraExplorerBarItem item)
        {
            if (!this.list.Remove(item)) return;
            item.Group = null;
            this.group.OnChanged();
        }

        public IEnumerator<UltraExplorerBarItem> GetEnumerator() { return this.list.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return this.list.GetEnumerator(); }
    }

    public class UltraExplorerBarGroup
    {
        private readonly UltraExplorerBarItemsCollection items;
        private readonly GroupSettings settings = new GroupSettings();
        private readonly GroupSettingsResolved settingsResolved;
        private string text;
        private bool visible = true;
        private bool enabled = true;

        public UltraExplorerBarGroup()
        {
            this.items = new UltraExplorerBarItemsCollection(this);
            this.settingsResolved = new GroupSettingsResolved(this);
        }

        public string Key { get; set; }
        public object Tag { get; set; }
        public UltraExplorerBar ExplorerBar { get; internal set; }
        public UltraExplorerBarItemsCollection Items { get { return this.items; } }
        public GroupSettings Settings { get { return this.settings; } }
        public GroupSettingsResolved SettingsResolved { get { return this.settingsResolved; } }
        public int Index { get { return this.ExplorerBar == null ? -1 : this.ExplorerBar.Groups.IndexOf(this); } }

        public string Text { get { return this.text; } set { this.text = value; this.OnChanged(); } }

        public bool Visible
        {
            get { return this.visible; }
            set
            {
                if (this.visible == value) return;
                this.visible = value;
                if (this.ExplorerBar != null) this.ExplorerBar.OnGroupsChanged();
            }
        }

        public bool Enabled { get { return this.enabled; } set { this.enabled = value; this.OnChanged(); } }

        public bool EnabledResolved { get { return this.enabled && (this.ExplorerBar == null || this.ExplorerBar.Enabled); } }

        /// <summary>Whether this is the bar's selected group; setting true selects it.</summary>
        public bool Selected
        {
            get { return this.ExplorerBar != null && this.ExplorerBar.SelectedGroup == this; }
            set
            {
                if (this.ExplorerBar == null) return;
                if (value) this.ExplorerBar.SelectedGroup = this;
                else if (this.ExplorerBar.SelectedGroup == this) this.ExplorerBar.SelectedGroup = null;
            }
        }

        public bool Active { get { return this.Selected; } }
        public bool IsInEditMode { get { return this.ExplorerBar != null && this.ExplorerBar.EditingObject == this; } }
        public bool IsControlContainer { get { return this.SettingsResolved.Style == GroupStyle.ControlContainer; } }
        public bool IsHeaderHotTracking { get { return this.ExplorerBar != null && this.ExplorerBar.HotTrackObject == this; } }
        /// <summary>
        /// This stub always gives false; the real property reports whether the group's header is
        /// showing large images.
        /// </summary>
        public bool IsDisplayingLargeHeaderImages { get { return false; } }
        public ImageList NavigationOverflowButtonImageList { get { return this.ExplorerBar == null ? null : this.ExplorerBar.ImageListSmall; } }

        /// <summary>Where the group's header sits in the navigation pane's header area; empty when it has none there.</summary>
        public Rectangle VirtualRectNavigationGroupHeaderArea { get; internal set; }

        /// <summary>Where the group's button sits in the navigation pane's overflow area; empty when it has none there.</summary>
        public Rectangle VirtualRectNavigationOverflowButtonArea { get; internal set; }

        /// <summary>The width the group's items are laid out in.</summary>
        public int ItemAreaWidth { get { return this.ExplorerBar == null ? 0 : Math.Max(0, this.ExplorerBar.ClientSize.Width - 2); } }

        /// <summary>Starts editing the group's text in place.</summary>
        public void Rename() { if (this.ExplorerBar != null) this.ExplorerBar.BeginRename(this); }

        /// <summary>
        /// This stub only selects the group, and only when it belongs to a bar and is visible; the
        /// real method scrolls the group into view.
        /// </summary>
        public void EnsureGroupInView() { if (this.ExplorerBar != null && this.Visible) this.ExplorerBar.SelectedGroup = this; }

        /// <summary>
        /// This stub merges only the group's own small appearance and ignores every state and style
        /// argument, which the real method uses to pick appearances for states such as hot tracking
        /// and selection.
        /// </summary>
        public void ResolveHeaderAppearance(ref AppearanceData appData, ref AppearancePropFlags flags, bool inEditMode, bool hotTracking, bool active, bool selected, bool largeImages, bool isNavigationPaneHeader)
        {
            if (this.settings.AppearancesSmall.Appearance != null)
                this.settings.AppearancesSmall.Appearance.MergeData(ref appData, ref flags);
        }

        internal void OnChanged() { if (this.ExplorerBar != null) this.ExplorerBar.OnLayoutChanged(); }
    }

    public class UltraExplorerBarItem
    {
        private readonly ItemSettings settings = new ItemSettings();
        private readonly ItemSettingsResolved settingsResolved;
        private string text;
        private bool visible = true;

        public UltraExplorerBarItem() { this.settingsResolved = new ItemSettingsResolved(this); }

        public string Key { get; set; }
        public object Tag { get; set; }
        public UltraExplorerBarGroup Group { get; internal set; }
        public UltraExplorerBar ExplorerBar { get { return this.Group == null ? null : this.Group.ExplorerBar; } }
        public ItemSettings Settings { get { return this.settings; } }
        public ItemSettingsResolved SettingsResolved { get { return this.settingsResolved; } }
        public int Index { get { return this.Group == null ? -1 : this.Group.Items.IndexOf(this); } }

        public string Text { get { return this.text; } set { this.text = value; if (this.Group != null) this.Group.OnChanged(); } }

        public bool Visible
        {
            get { return this.visible; }
            set { this.visible = value; if (this.Group != null) this.Group.OnChanged(); }
        }

        public bool VisibleResolved { get { return this.visible && this.Group != null && this.Group.Visible; } }
        public bool IsInEditMode { get { return this.ExplorerBar != null && this.ExplorerBar.EditingObject == this; } }
        public bool IsDisplayingLargeImages
        {
            get
            {
                if (this.Group == null) return false;
                GroupStyle s = this.Group.SettingsResolved.Style;
                return s == GroupStyle.LargeImages || s == GroupStyle.LargeImagesWithText || s == GroupStyle.LargeImagesWithTextBelow;
            }
        }

        public bool IsLabelStyle { get { return this.SettingsResolved.Style == ItemStyle.Label; } }
        public bool IsSeparatorStyle { get { return this.SettingsResolved.Style == ItemStyle.Separator; } }
        public bool IsLabel { get { return this.IsLabelStyle; } }

        public Size ImageSize
        {
            get
            {
                UltraExplorerBar bar = this.ExplorerBar;
                if (bar == null) return new Size(16, 16);
                return this.IsDisplayingLargeImages ? bar.ImageSizeLarge : bar.ImageSizeSmall;
            }
        }

        internal Padding ImagePaddingSmall { get { return ItemMetrics.ItemSmallImagePaddingThree; } }

        /// <summary>Starts editing the item's text in place.</summary>
        public void Rename() { if (this.ExplorerBar != null) this.ExplorerBar.BeginRename(this); }

        /// <summary>
        /// This stub does no scrolling: it only selects the item's group, and only when selectGroup
        /// is true and the item has a group in a bar.
        /// </summary>
        public void EnsureItemInView(bool selectGroup)
        {
            if (this.ExplorerBar != null && selectGroup && this.Group != null) this.ExplorerBar.SelectedGroup = this.Group;
        }

        public void ResolveAppearance(ref AppearanceData appData, ref AppearancePropFlags flags)
        {
            if (this.settings.AppearancesSmall.Appearance != null) this.settings.AppearancesSmall.Appearance.MergeData(ref appData, ref flags);
            if (this.ExplorerBar != null && this.ExplorerBar.ItemSettings.AppearancesSmall.Appearance != null)
                this.ExplorerBar.ItemSettings.AppearancesSmall.Appearance.MergeData(ref appData, ref flags);
        }
    }
}
