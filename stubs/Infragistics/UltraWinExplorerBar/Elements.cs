// Stand-in for the control suite's explorer bar (part): the UI elements it is drawn and hit-tested from.
// The navigation area and its group header area are part 003's; the stand-in lays out the rest and gives each
// group its rectangle in the header area or the overflow area from 003's NavigationPaneMetrics.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinExplorerBar
{
    /// <summary>The element covering the explorer bar.</summary>
    public class ExplorerBarUIElement : ControlUIElementBase
    {
        public ExplorerBarUIElement(UltraExplorerBar bar) : base(bar) { }

        public UltraExplorerBar ExplorerBar { get { return (UltraExplorerBar)this.Control; } }

        /// <summary>
        /// The stub paints the bar in plain system colours with a one-pixel frame, whatever the
        /// view style; the library draws it in the look of its view style and appearances.
        /// </summary>
        protected override void DrawSelf(Graphics g)
        {
            g.FillRectangle(SystemBrushes.Window, this.Rect);
            g.DrawRectangle(SystemPens.ControlDark, new Rectangle(this.Rect.X, this.Rect.Y, Math.Max(0, this.Rect.Width - 1), Math.Max(0, this.Rect.Height - 1)));
        }

        protected override void PositionChildElements()
        {
            this.childElementsCollection = null;
            UltraExplorerBar bar = this.ExplorerBar;
            Rectangle rect = UltraExplorerBarUtility.RectMinusMargins(this.RectInsideBorders, bar.MarginsResolved);
            if (bar.IsOutlookNavigationPaneStyle)
                this.PositionNavigationPane(bar, rect);
            else
                this.PositionStacked(bar, rect);
        }

        private void PositionNavigationPane(UltraExplorerBar bar, Rectangle rect)
        {
            NavigationPaneMetrics m = bar.Metrics.NavigationPane;
            int headerCount = m.NavigationGroupHeaderCount;
            int overflowCount = m.NavigationOverflowButtonCount;
            int y = 0, x = 0;
            for (int i = 0; i < bar.VisibleGroups.Count; i++)
            {
                UltraExplorerBarGroup g = bar.VisibleGroups[i];
                g.VirtualRectNavigationGroupHeaderArea = Rectangle.Empty;
                g.VirtualRectNavigationOverflowButtonArea = Rectangle.Empty;
                if (i < headerCount)
                {
                    int h = bar.Metrics.Header.GetHeight(g, rect.Width) + (bar.IsViewStyleExplorerBar ? 1 : 0);
                    g.VirtualRectNavigationGroupHeaderArea = new Rectangle(0, y, rect.Width, h);
                    y += h;
                }
                else if (i < headerCount + overflowCount)
                {
                    g.VirtualRectNavigationOverflowButtonArea = new Rectangle(x, 0, m.NavigationOverflowButtonWidth, m.NavigationOverflowButtonAreaHeight);
                    x += m.NavigationOverflowButtonWidth;
                }
            }

            Rectangle current = new Rectangle(rect.X, rect.Y, rect.Width, m.CurrentGroupAreaHeight);
            CurrentGroupAreaUIElement currentArea = new CurrentGroupAreaUIElement(this);
            currentArea.Rect = current;
            this.ChildElements.Add(currentArea);

            SplitterBarUIElement splitter = new SplitterBarUIElement(this);
            splitter.Rect = new Rectangle(rect.X, current.Bottom, rect.Width, m.SplitterHeight);
            this.ChildElements.Add(splitter);

            NavigationAreaUIElement nav = new NavigationAreaUIElement(this);
            nav.Rect = new Rectangle(rect.X, splitter.Rect.Bottom, rect.Width, Math.Max(0, rect.Bottom - splitter.Rect.Bottom));
            this.ChildElements.Add(nav);
        }

        private void PositionStacked(UltraExplorerBar bar, Rectangle rect)
        {
            int y = rect.Y;
            foreach (UltraExplorerBarGroup g in bar.VisibleGroups)
            {
                int h = bar.Metrics.Header.GetHeight(g, rect.Width);
                if (h > 0)
                {
                    GroupUIElement header = new GroupUIElement(this, g);
                    header.Rect = new Rectangle(rect.X, y, rect.Width, h);
                    this.ChildElements.Add(header);
                    y += h;
                }
                y = ItemUIElement.AddItems(this, g, rect.X, y, rect.Width);
            }
        }
    }

    /// <summary>The navigation pane's top part: the selected group's caption and its items.</summary>
    public class CurrentGroupAreaUIElement : UIElement
    {
        public CurrentGroupAreaUIElement(UIElement parent) : base(parent) { }

        protected override void PositionChildElements()
        {
            this.childElementsCollection = null;
            UltraExplorerBar bar = (UltraExplorerBar)this.Control;
            UltraExplorerBarGroup group = bar.SelectedGroup;
            Rectangle rect = this.Rect;
            if (group == null) return;
            int h = bar.Metrics.Header.GetHeight(group, rect.Width, true);
            CurrentGroupHeaderUIElement header = new CurrentGroupHeaderUIElement(this);
            header.Rect = new Rectangle(rect.X, rect.Y, rect.Width, h);
            this.ChildElements.Add(header);
            ItemUIElement.AddItems(this, group, rect.X, rect.Y + h, rect.Width);
        }
    }

    /// <summary>The caption of the selected group over its items.</summary>
    public class CurrentGroupHeaderUIElement : UIElement
    {
        public CurrentGroupHeaderUIElement(UIElement parent) : base(parent) { }

        protected override void DrawSelf(Graphics g)
        {
            UltraExplorerBar bar = (UltraExplorerBar)this.Control;
            UltraExplorerBarGroup group = bar.SelectedGroup;
            g.FillRectangle(SystemBrushes.ControlDark, this.Rect);
            if (group == null || group.IsInEditMode) return;
            using (Font f = new Font(bar.Font, FontStyle.Bold))
                TextRenderer.DrawText(g, group.Text, f, this.Rect, SystemColors.HighlightText, TextFormatFlags.VerticalCenter | TextFormatFlags.Left | TextFormatFlags.EndEllipsis);
        }
    }

    /// <summary>The bar between the items and the group headers.</summary>
    public class SplitterBarUIElement : UIElement
    {
        public SplitterBarUIElement(UIElement parent) : base(parent) { }

        protected override void DrawSelf(Graphics g) { g.FillRectangle(SystemBrushes.ControlDarkDark, this.Rect); }
    }

    /// <summary>One item.</summary>
    public class ItemUIElement : UIElement
    {
        public ItemUIElement(UIElement parent, UltraExplorerBarItem item) : base(parent) { this.Item = item; }

        public UltraExplorerBarItem Item { get; private set; }

        /// <summary>Adds an element for each visible item of group, from y down; returns the y below the last.</summary>
        internal static int AddItems(UIElement parent, UltraExplorerBarGroup group, int x, int y, int width)
        {
            UltraExplorerBar bar = group.ExplorerBar;
            foreach (UltraExplorerBarItem item in group.Items)
            {
                if (!item.VisibleResolved) continue;
                int h = bar.Metrics.Item.GetHeight(item);
                if (h <= 0) continue;
                ItemUIElement e = new ItemUIElement(parent, item);
                e.Rect = new Rectangle(x, y, width, h);
                parent.ChildElements.Add(e);
                y += h;
            }
            return y;
        }

        protected override void DrawSelf(Graphics g)
        {
            UltraExplorerBarItem item = this.Item;
            UltraExplorerBar bar = item.ExplorerBar;
            if (bar == null) return;
            Rectangle r = this.Rect;
            if (item.IsSeparatorStyle)
            {
                g.DrawLine(SystemPens.ControlDark, r.Left + 4, r.Top + r.Height / 2, r.Right - 4, r.Top + r.Height / 2);
                return;
            }
            if (bar.HotTrackObject == item && item.SettingsResolved.HotTrackStyle == ItemHotTrackStyle.HighlightEntireItem)
            {
                g.FillRectangle(SystemBrushes.GradientInactiveCaption, r);
                g.DrawRectangle(SystemPens.Highlight, new Rectangle(r.X, r.Y, r.Width - 1, r.Height - 1));
            }
            AppearanceData data = new AppearanceData();
            AppearancePropFlags flags = AppearancePropFlags.Image | AppearancePropFlags.FontData | AppearancePropFlags.ForeColor;
            item.ResolveAppearance(ref data, ref flags);
            Padding imagePadding = bar.Metrics.Item.GetImagePadding(item);
            int textX = r.X + bar.Metrics.Item.GetDefaultIndentation(item);
            Image image = data.GetImage(item.IsDisplayingLargeImages ? bar.ImageListLarge : bar.ImageListSmall);
            if (image != null || item.SettingsResolved.ReserveImageSpace)
            {
                Size size = item.ImageSize;
                Rectangle ir = new Rectangle(textX + imagePadding.Left, r.Y + (r.Height - size.Height) / 2, size.Width, size.Height);
                if (image != null) g.DrawImage(image, ir);
                textX = ir.Right + imagePadding.Right;
            }
            if (item.IsInEditMode) return;
            Padding tp = bar.Metrics.Item.GetTextPadding(item);
            Font font = data.CreateFont(bar.Font);
            Rectangle tr = new Rectangle(textX + tp.Left, r.Y, Math.Max(0, r.Right - textX - tp.Left - tp.Right), r.Height);
            TextRenderer.DrawText(g, item.Text, font ?? bar.Font, tr, item.SettingsResolved.Enabled ? (data.ForeColor.IsEmpty ? bar.ForeColor : data.ForeColor) : SystemColors.GrayText,
                TextFormatFlags.VerticalCenter | TextFormatFlags.Left | TextFormatFlags.EndEllipsis | TextFormatFlags.WordBreak);
            if (font != null) font.Dispose();
        }
    }

    /// <summary>A group's header (in the navigation pane's header area, or above its items in the other styles).</summary>
    public class GroupUIElement : UIElement
    {
        public GroupUIElement(UIElement parent, UltraExplorerBarGroup group) : base(parent) { this.Group = group; }

        public UltraExplorerBarGroup Group { get; private set; }

        public void InitializeElement(UltraExplorerBarGroup group) { this.Group = group; }

        protected override void DrawSelf(Graphics g)
        {
            UltraExplorerBarGroup group = this.Group;
            UltraExplorerBar bar = group.ExplorerBar;
            if (bar == null) return;
            Rectangle r = this.Rect;
            Brush back = group.Selected ? SystemBrushes.GradientActiveCaption : group.IsHeaderHotTracking ? SystemBrushes.GradientInactiveCaption : SystemBrushes.Control;
            g.FillRectangle(back, r);
            g.DrawRectangle(SystemPens.ControlDark, new Rectangle(r.X, r.Y, r.Width - 1, r.Height - 1));
            if (group.IsInEditMode) return;
            Padding tp = bar.Metrics.Header.TextPadding;
            Rectangle tr = new Rectangle(r.X + tp.Left, r.Y, Math.Max(0, r.Width - tp.Left - tp.Right), r.Height);
            using (Font f = new Font(bar.Font, FontStyle.Bold))
                TextRenderer.DrawText(g, group.Text, f, tr, group.EnabledResolved ? SystemColors.ControlText : SystemColors.GrayText,
                    TextFormatFlags.VerticalCenter | TextFormatFlags.Left | TextFormatFlags.EndEllipsis);
        }
    }

    /// <summary>The strip below the group headers with a button for each group that has no header room, and the quick customize button.</summary>
    public class NavigationOverflowButtonAreaUIElement : UIElement
    {
        public NavigationOverflowButtonAreaUIElement(UIElement parent) : base(parent) { }

        protected override void DrawSelf(Graphics g) { g.FillRectangle(SystemBrushes.Control, this.Rect); }

        protected override void PositionChildElements()
        {
            this.childElementsCollection = null;
            UltraExplorerBar bar = (UltraExplorerBar)this.Control;
            Rectangle rect = this.Rect;
            foreach (UltraExplorerBarGroup g in bar.VisibleGroups)
            {
                if (g.VirtualRectNavigationOverflowButtonArea.IsEmpty) continue;
                Rectangle r = g.VirtualRectNavigationOverflowButtonArea;
                r.Offset(rect.Left, rect.Top);
                NavigationOverflowButtonUIElement b = new NavigationOverflowButtonUIElement(this, g);
                b.Rect = r;
                this.ChildElements.Add(b);
            }
            int w = bar.Metrics.NavigationPane.NavigationQuickCustomizeButtonWidth;
            QuickCustomizeButtonUIElement q = new QuickCustomizeButtonUIElement(this);
            q.Rect = new Rectangle(rect.Right - w, rect.Top, w, rect.Height);
            this.ChildElements.Add(q);
        }
    }

    /// <summary>The small button of a group in the overflow area.</summary>
    public class NavigationOverflowButtonUIElement : UIElement
    {
        public NavigationOverflowButtonUIElement(UIElement parent, UltraExplorerBarGroup group) : base(parent) { this.Group = group; }

        public UltraExplorerBarGroup Group { get; private set; }

        protected override void DrawSelf(Graphics g)
        {
            Rectangle r = this.Rect;
            g.FillRectangle(this.Group.Selected ? SystemBrushes.GradientActiveCaption : SystemBrushes.Control, r);
            g.DrawRectangle(SystemPens.ControlDark, new Rectangle(r.X, r.Y, r.Width - 1, r.Height - 1));
            // The stub draws the first letter of the group's text, or "?" when the text is empty,
            // on the overflow button; the library's overflow buttons show the group's image.
            string letter = string.IsNullOrEmpty(this.Group.Text) ? "?" : this.Group.Text.Substring(0, 1);
            TextRenderer.DrawText(g, letter, this.Control.Font, r, SystemColors.ControlText, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);
        }
    }

    /// <summary>The button that opens the quick customize menu.</summary>
    public class QuickCustomizeButtonUIElement : UIElement
    {
        public QuickCustomizeButtonUIElement(UIElement parent) : base(parent) { }

        protected override void DrawSelf(Graphics g)
        {
            UltraExplorerBar bar = (UltraExplorerBar)this.Control;
            Image image = bar.NavigationOverflowQuickCustomizeImageResolved;
            Rectangle r = this.Rect;
            g.DrawImage(image, r.X + (r.Width - image.Width) / 2, r.Y + (r.Height - image.Height) / 2, image.Width, image.Height);
        }
    }
}
