// Stand-in for the control suite's tabbed MDI manager (part): the strip of tabs a tab group shows over the MDI
// client, and the bar between two groups. Both are drawn from UI elements.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.UltraWinTabs;

namespace Infragistics.Win.UltraWinTabbedMdi
{
    /// <summary>One tab in a group's strip.</summary>
    public class TabItemUIElement : UIElement
    {
        internal const int CloseButtonWidth = 14;

        public TabItemUIElement(UIElement parent, MdiTab tab) : base(parent) { this.Tab = tab; }

        public MdiTab Tab { get; private set; }

        /// <summary>The close button's rectangle; empty when the tabs show none.</summary>
        public Rectangle CloseButtonRect
        {
            get
            {
                if (this.Tab.TabGroup == null || this.Tab.TabGroup.SettingsResolved.CloseButtonLocation != TabCloseButtonLocation.Tab || !this.Tab.SettingsResolved.AllowClose)
                    return Rectangle.Empty;
                Rectangle r = this.Rect;
                return new Rectangle(r.Right - CloseButtonWidth - 2, r.Y + (r.Height - CloseButtonWidth) / 2, CloseButtonWidth, CloseButtonWidth);
            }
        }

        /// <summary>
        /// Draws every tab the same way, as a filled box with an outline, its image, its text and a
        /// drawn X, and never reads the manager's ViewStyle. In the control suite, the tabs take
        /// their look from ViewStyle.
        /// </summary>
        protected override void DrawSelf(Graphics g)
        {
            Rectangle r = this.Rect;
            bool selected = this.Tab.IsSelected;
            g.FillRectangle(selected ? SystemBrushes.Window : SystemBrushes.Control, r);
            g.DrawRectangle(SystemPens.ControlDark, new Rectangle(r.X, r.Y, r.Width - 1, r.Height - 1));
            int x = r.X + 4;
            Image image = this.Tab.GetResolvedImage();
            if (image != null)
            {
                g.DrawImage(image, x, r.Y + (r.Height - image.Height) / 2, image.Width, image.Height);
                x += image.Width + 3;
            }
            Rectangle close = this.CloseButtonRect;
            int right = close.IsEmpty ? r.Right - 4 : close.Left - 2;
            using (Font f = selected ? new Font(this.Control.Font, FontStyle.Bold) : new Font(this.Control.Font, FontStyle.Regular))
                TextRenderer.DrawText(g, this.Tab.TextResolved, f, new Rectangle(x, r.Y, Math.Max(0, right - x), r.Height), SystemColors.ControlText,
                    TextFormatFlags.VerticalCenter | TextFormatFlags.Left | TextFormatFlags.EndEllipsis);
            if (!close.IsEmpty)
            {
                g.DrawLine(SystemPens.ControlText, close.Left + 3, close.Top + 3, close.Right - 4, close.Bottom - 4);
                g.DrawLine(SystemPens.ControlText, close.Right - 4, close.Top + 3, close.Left + 3, close.Bottom - 4);
            }
        }
    }

    internal class TabStripUIElement : ControlUIElementBase
    {
        internal TabStripUIElement(MdiTabGroupControl control) : base(control) { }

        protected override void DrawSelf(Graphics g) { g.FillRectangle(SystemBrushes.ControlDark, this.Rect); }

        protected override void PositionChildElements()
        {
            this.childElementsCollection = null;
            MdiTabGroupControl control = (MdiTabGroupControl)this.Control;
            int x = 2;
            foreach (MdiTab tab in control.TabGroup.Tabs)
            {
                Image image = tab.GetResolvedImage();
                int w = TextRenderer.MeasureText(tab.TextResolved, new Font(control.Font, FontStyle.Bold)).Width + 12 + (image == null ? 0 : image.Width + 3);
                TabItemUIElement e = new TabItemUIElement(this, tab);
                if (tab.TabGroup.SettingsResolved.CloseButtonLocation == TabCloseButtonLocation.Tab && tab.SettingsResolved.AllowClose) w += TabItemUIElement.CloseButtonWidth + 2;
                e.Rect = new Rectangle(x, 2, w, Math.Max(0, this.Rect.Height - 2));
                this.ChildElements.Add(e);
                x += w + 1;
            }
        }
    }

    /// <summary>The strip of tabs of one group.</summary>
    public class MdiTabGroupControl : Control, IUltraControlElement
    {
        private readonly TabStripUIElement element;

        internal MdiTabGroupControl(MdiTabGroup group)
        {
            this.TabGroup = group;
            this.element = new TabStripUIElement(this);
            this.Name = "TabGroup";
            this.Height = 24;
            this.SetStyle(ControlStyles.OptimizedDoubleBuffer | ControlStyles.AllPaintingInWmPaint | ControlStyles.ResizeRedraw, true);
        }

        public MdiTabGroup TabGroup { get; private set; }

        UIElement IUltraControlElement.MainUIElement { get { return this.element; } }

        /// <summary>The tab at point (client coordinates), or null.</summary>
        public MdiTab TabFromPoint(Point point)
        {
            TabItemUIElement e = this.TabElementFromPoint(point);
            return e == null ? null : e.Tab;
        }

        internal TabItemUIElement TabElementFromPoint(Point point)
        {
            this.element.Rect = this.ClientRectangle;
            UIElement hit = this.element.ElementFromPoint(point);
            return hit == null ? null : (TabItemUIElement)hit.GetAncestor(typeof(TabItemUIElement));
        }

        /// <summary>The rectangle of tab's element (client coordinates); empty when the tab is not in this strip.</summary>
        public Rectangle GetTabRect(MdiTab tab)
        {
            this.element.Rect = this.ClientRectangle;
            foreach (UIElement e in this.element.ChildElements)
                if (((TabItemUIElement)e).Tab == tab) return e.Rect;
            return Rectangle.Empty;
        }

        protected override void OnResize(EventArgs e)
        {
            base.OnResize(e);
            this.element.DirtyChildElements(true);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            this.element.Rect = this.ClientRectangle;
            this.element.Draw(e.Graphics);
        }

        protected override void OnMouseUp(MouseEventArgs e)
        {
            base.OnMouseUp(e);
            TabItemUIElement hit = this.TabElementFromPoint(e.Location);
            if (hit == null) return;
            if (e.Button == MouseButtons.Left)
            {
                if (hit.CloseButtonRect.Contains(e.Location)) hit.Tab.Close(MdiTabCloseReason.CloseButton);
                else hit.Tab.Activate();
            }
            else if (e.Button == MouseButtons.Right)
            {
                this.TabGroup.Manager.TabContextMenuManager.Show(this, e.Location);
            }
        }
    }

    /// <summary>The bar between two groups; it marks where bars of the other direction cross it.</summary>
    public class SplitterBarControl : Control, IUltraControlElement
    {
        private readonly List<Rectangle> intersections = new List<Rectangle>();
        private readonly ControlUIElementBase element;

        internal SplitterBarControl(Orientation orientation)
        {
            this.Orientation = orientation;
            this.element = new ControlUIElementBase(this);
            this.BackColor = SystemColors.ControlDark;
            this.Name = "TabGroupSplitter";
        }

        public Orientation Orientation { get; internal set; }

        UIElement IUltraControlElement.MainUIElement { get { return this.element; } }

        public IList<Rectangle> Intersections { get { return this.intersections.AsReadOnly(); } }

        public void RemoveIntersections() { this.intersections.Clear(); this.Invalidate(); }

        /// <summary>Adds rect (in the MDI parent's coordinates) as a crossing.</summary>
        public void AddIntersection(Rectangle rect)
        {
            Rectangle local = rect;
            local.Offset(-this.Left, -this.Top);
            local.Intersect(this.ClientRectangle);
            if (!local.IsEmpty) this.intersections.Add(local);
            this.Invalidate();
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            foreach (Rectangle r in this.intersections) e.Graphics.FillRectangle(SystemBrushes.ControlDarkDark, r);
        }
    }
}
