// Stand-in for the control suite's explorer bar (part): enums, events, settings, the string table and helpers
// that the explorer bar's parts (003 and the stand-in's own) use. Written from those callers.
using System;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Shared;

namespace Infragistics.Win.UltraWinExplorerBar
{
    public enum UltraExplorerBarStyle { Default = 0, ExplorerBar, Listbar, OutlookNavigationPane, Toolbox, VisualStudio2005Toolbox }

    public enum UltraExplorerBarViewStyle { Default = 0, Standard, XP, XPExplorerBar, Office2000, Office2003, Office2007, VisualStudio2005, Windows7 }

    public enum GroupStyle { Default = 0, SmallImages, SmallImagesWithText, LargeImages, LargeImagesWithText, LargeImagesWithTextBelow, ControlContainer }

    public enum ItemStyle { Default = 0, Button, Label, Separator }

    public enum SeparatorStyle { Default = 0, Horizontal, Vertical }

    public enum ItemHotTrackStyle { Default = 0, None, HighlightEntireItem, HighlightText }

    public enum ContextMenuItemType
    {
        AddGroup, RemoveGroup, RenameGroup, AddItem, RemoveItem, RenameItem,
        SmallImages, SmallImagesWithText, LargeImages, LargeImagesWithText, LargeImagesWithTextBelow,
        OpenInNewWindow, NavigationPaneOptions, ShowMoreButtons, ShowFewerButtons, AddOrRemoveButtons
    }

    public enum UltraExplorerBarEventIds { ItemClick, GroupClick, OpenInNewWindow }

    /// <summary>The explorer bar's own string table (menu texts, prompts).</summary>
    internal static class SR
    {
        private static readonly ResourceTable table = new ResourceTable("Infragistics.Win.UltraWinExplorerBar.Strings", typeof(SR).Assembly);

        public static string GetString(string name) { return table.GetString(name); }

        public static string GetString(string name, params object[] args) { return table.GetString(name, args); }
    }

    internal static class UltraExplorerBarUtility
    {
        /// <summary>Each menu entry type has its own MergeOrder, below the ranges used for group entries.</summary>
        internal static int ContextMenuItemTypeToMergeOrder(ContextMenuItemType type) { return 100 + (int)type; }

        internal static Rectangle RectMinusMargins(Rectangle rect, Margins margins)
        {
            return new Rectangle(rect.X + margins.Left, rect.Y + margins.Top,
                Math.Max(0, rect.Width - margins.Left - margins.Right), Math.Max(0, rect.Height - margins.Top - margins.Bottom));
        }

        /// <summary>The header width less its text padding and, when it shows one, its image.</summary>
        internal static int GetWidthAvailableForHeaderText(UltraExplorerBarGroup group, int width, ref AppearanceData appData, bool isNavigationPaneHeader)
        {
            UltraExplorerBar bar = group.ExplorerBar;
            int w = width - (isNavigationPaneHeader ? bar.Metrics.Header.TextPaddingHorzTotalNavigationPaneHeader : bar.Metrics.Header.TextPaddingHorzTotal);
            if (appData.Image != null) w -= bar.GroupHeaderImageSize.Width + bar.Metrics.Header.ImagePaddingHorzTotal;
            return Math.Max(1, w);
        }

        /// <summary>The item area width less the indentation, text padding and, when it shows one, the image.</summary>
        internal static int GetWidthAvailableForItemText(UltraExplorerBarItem item, ref AppearanceData appData)
        {
            UltraExplorerBar bar = item.ExplorerBar;
            int w = item.Group.ItemAreaWidth - bar.Metrics.Item.GetDefaultIndentation(item) - bar.Metrics.Item.TextPaddingHorzTotal;
            if (appData.Image != null || item.SettingsResolved.ReserveImageSpace)
            {
                Padding p = bar.Metrics.Item.GetImagePadding(item);
                w -= item.ImageSize.Width + p.Left + p.Right;
            }
            return Math.Max(1, w);
        }
    }

    public class ItemEventArgs : EventArgs
    {
        public ItemEventArgs(UltraExplorerBarItem item) { this.Item = item; }
        public UltraExplorerBarItem Item { get; private set; }
    }

    public delegate void ItemEventHandler(object sender, ItemEventArgs e);

    public class GroupEventArgs : EventArgs
    {
        public GroupEventArgs(UltraExplorerBarGroup group) { this.Group = group; }
        public UltraExplorerBarGroup Group { get; private set; }
    }

    public delegate void GroupEventHandler(object sender, GroupEventArgs e);

    public class OpenInNewWindowEventArgs : GroupEventArgs
    {
        public OpenInNewWindowEventArgs(UltraExplorerBarGroup group) : base(group) { }
    }

    public delegate void OpenInNewWindowEventHandler(object sender, OpenInNewWindowEventArgs e);

    public class AppearancesHolder
    {
        public Appearance Appearance { get; set; }
    }

    /// <summary>Measures an item's text as the item's editor would show it.</summary>
    public class ItemTextEditor
    {
        public Size GetSize(Control owner, UltraExplorerBarItem item, bool includeBorders, bool wrap, bool fitToOwner, int maxTextWidth)
        {
            string text = string.IsNullOrEmpty(item.Text) ? "Wj" : item.Text;
            Font font = owner != null ? owner.Font : Control.DefaultFont;
            Size size = wrap
                ? TextRenderer.MeasureText(text, font, new Size(Math.Max(1, maxTextWidth), int.MaxValue), TextFormatFlags.WordBreak)
                : TextRenderer.MeasureText(text, font);
            int lineHeight = TextRenderer.MeasureText("Wj", font).Height;
            int maxLines = Math.Max(1, item.SettingsResolved.MaxLines);
            return new Size(Math.Min(size.Width, Math.Max(1, maxTextWidth)), Math.Min(size.Height, lineHeight * maxLines));
        }
    }

    public class GroupSettings
    {
        private readonly AppearancesHolder appearancesSmall = new AppearancesHolder();
        public GroupSettings() { this.Enabled = DefaultableBoolean.Default; }
        public GroupStyle Style { get; set; }
        public DefaultableBoolean AllowEdit { get; set; }
        public DefaultableBoolean Enabled { get; set; }
        public DefaultableBoolean NavigationAllowHide { get; set; }
        public DefaultableBoolean HeaderVisible { get; set; }
        public int MaxLines { get; set; }
        public UIElementButtonStyle HeaderButtonStyle { get; set; }
        public AppearancesHolder AppearancesSmall { get { return this.appearancesSmall; } }
    }

    /// <summary>A group's settings with the bar's group settings and the defaults filled in.</summary>
    public class GroupSettingsResolved
    {
        private readonly UltraExplorerBarGroup group;
        internal GroupSettingsResolved(UltraExplorerBarGroup group) { this.group = group; }

        private GroupSettings Bar { get { return this.group.ExplorerBar != null ? this.group.ExplorerBar.GroupSettings : null; } }

        private bool Resolve(Func<GroupSettings, DefaultableBoolean> get, bool fallback)
        {
            DefaultableBoolean v = get(this.group.Settings);
            if (v == DefaultableBoolean.Default && this.Bar != null) v = get(this.Bar);
            return v == DefaultableBoolean.Default ? fallback : v == DefaultableBoolean.True;
        }

        public bool AllowEdit { get { return this.Resolve(s => s.AllowEdit, true); } }
        public bool NavigationAllowHide { get { return this.Resolve(s => s.NavigationAllowHide, true); } }
        public bool HeaderVisible { get { return this.Resolve(s => s.HeaderVisible, true); } }

        public int MaxLines
        {
            get
            {
                int v = this.group.Settings.MaxLines;
                if (v <= 0 && this.Bar != null) v = this.Bar.MaxLines;
                return v <= 0 ? 1 : v;
            }
        }

        public GroupStyle Style
        {
            get
            {
                GroupStyle s = this.group.Settings.Style;
                if (s == GroupStyle.Default && this.Bar != null) s = this.Bar.Style;
                return s == GroupStyle.Default ? GroupStyle.SmallImagesWithText : s;
            }
        }

        public UIElementButtonStyle HeaderButtonStyle
        {
            get
            {
                UIElementButtonStyle s = this.group.Settings.HeaderButtonStyle;
                if (s == UIElementButtonStyle.Default && this.Bar != null) s = this.Bar.HeaderButtonStyle;
                return s == UIElementButtonStyle.Default ? UIElementButtonStyle.Flat : s;
            }
        }

        /// <summary>
        /// This stub always gives false, whatever the group and bar settings hold; the real
        /// resolved value comes from those settings.
        /// </summary>
        public bool AllowDrop { get { return false; } }
    }

    public class ItemSettings
    {
        private readonly AppearancesHolder appearancesSmall = new AppearancesHolder();
        private readonly AppearancesHolder appearancesLarge = new AppearancesHolder();
        public AppearancesHolder AppearancesSmall { get { return this.appearancesSmall; } }
        public AppearancesHolder AppearancesLarge { get { return this.appearancesLarge; } }
        public ItemHotTrackStyle HotTrackStyle { get; set; }
        public DefaultableBoolean AllowEdit { get; set; }
        public DefaultableBoolean Enabled { get; set; }
        public DefaultableBoolean UseDefaultImage { get; set; }
        public DefaultableBoolean ReserveImageSpace { get; set; }
        public ItemStyle Style { get; set; }
        public SeparatorStyle SeparatorStyle { get; set; }
        public int MaxLines { get; set; }
        public UIElementBorderStyle HotTrackBorderStyle { get; set; }
    }

    /// <summary>An item's settings with the bar's item settings and the defaults filled in.</summary>
    public class ItemSettingsResolved
    {
        private static readonly ItemTextEditor editor = new ItemTextEditor();
        private readonly UltraExplorerBarItem item;
        internal ItemSettingsResolved(UltraExplorerBarItem item) { this.item = item; }

        private ItemSettings Bar { get { return this.item.ExplorerBar != null ? this.item.ExplorerBar.ItemSettings : null; } }

        private bool Resolve(Func<ItemSettings, DefaultableBoolean> get, bool fallback)
        {
            DefaultableBoolean v = get(this.item.Settings);
            if (v == DefaultableBoolean.Default && this.Bar != null) v = get(this.Bar);
            return v == DefaultableBoolean.Default ? fallback : v == DefaultableBoolean.True;
        }

        public bool AllowEdit { get { return this.Resolve(s => s.AllowEdit, true); } }
        public bool Enabled { get { return this.Resolve(s => s.Enabled, true); } }
        public bool UseDefaultImage { get { return this.Resolve(s => s.UseDefaultImage, false); } }
        public bool ReserveImageSpace { get { return this.Resolve(s => s.ReserveImageSpace, false); } }
        public ItemTextEditor Editor { get { return editor; } }

        public ItemStyle Style
        {
            get
            {
                ItemStyle s = this.item.Settings.Style;
                if (s == ItemStyle.Default && this.Bar != null) s = this.Bar.Style;
                return s == ItemStyle.Default ? ItemStyle.Button : s;
            }
        }

        public SeparatorStyle SeparatorStyle
        {
            get
            {
                SeparatorStyle s = this.item.Settings.SeparatorStyle;
                if (s == SeparatorStyle.Default && this.Bar != null) s = this.Bar.SeparatorStyle;
                return s == SeparatorStyle.Default ? SeparatorStyle.Horizontal : s;
            }
        }

        public int MaxLines
        {
            get
            {
                int v = this.item.Settings.MaxLines;
                if (v <= 0 && this.Bar != null) v = this.Bar.MaxLines;
                return v <= 0 ? 1 : v;
            }
        }

        public ItemHotTrackStyle HotTrackStyle
        {
            get
            {
                ItemHotTrackStyle s = this.item.Settings.HotTrackStyle;
                if (s == ItemHotTrackStyle.Default && this.Bar != null) s = this.Bar.HotTrackStyle;
                return s == ItemHotTrackStyle.Default ? ItemHotTrackStyle.HighlightEntireItem : s;
            }
        }

        public UIElementBorderStyle GetHotTrackBorderStyle(bool hotTracking)
        {
            if (!hotTracking || this.HotTrackStyle != ItemHotTrackStyle.HighlightEntireItem) return UIElementBorderStyle.None;
            UIElementBorderStyle s = this.item.Settings.HotTrackBorderStyle;
            if (s == UIElementBorderStyle.Default && this.Bar != null) s = this.Bar.HotTrackBorderStyle;
            return s == UIElementBorderStyle.Default ? UIElementBorderStyle.Solid : s;
        }
    }
}
