// Stand-in for the control suite's UI element tree: each control keeps a tree of rectangles (elements)
// over its client area; forms ask for the element the mouse last entered and walk up to an ancestor.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win
{
    public class UIElementsCollection : IEnumerable<UIElement>
    {
        private readonly List<UIElement> list = new List<UIElement>();

        public int Count { get { return this.list.Count; } }
        public UIElement this[int index] { get { return this.list[index]; } }
        public void Add(UIElement element) { this.list.Add(element); }
        public bool Remove(UIElement element) { return this.list.Remove(element); }
        public void Clear() { this.list.Clear(); }
        public IEnumerator<UIElement> GetEnumerator() { return this.list.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return this.list.GetEnumerator(); }
    }

    /// <summary>A rectangle of a control that may hold child elements.</summary>
    public abstract class UIElement
    {
        private readonly UIElement parent;
        protected UIElementsCollection childElementsCollection;
        private Rectangle rect;
        private bool childElementsDirty = true;
        private bool isDrawing;

        protected UIElement(UIElement parent) { this.parent = parent; }

        public UIElement Parent { get { return this.parent; } }

        public virtual Control Control { get { return this.parent == null ? null : this.parent.Control; } }

        public Rectangle Rect
        {
            get { return this.rect; }
            set { if (this.rect != value) { this.rect = value; this.childElementsDirty = true; } }
        }

        public virtual Rectangle RectInsideBorders { get { return this.rect; } }

        public bool IsDrawing { get { return this.isDrawing; } }

        /// <summary>The child elements, positioned again when they were marked dirty.</summary>
        public UIElementsCollection ChildElements
        {
            get
            {
                if (this.childElementsDirty)
                {
                    this.childElementsDirty = false;
                    if (this.childElementsCollection == null)
                        this.childElementsCollection = new UIElementsCollection();
                    this.PositionChildElements();
                    if (this.childElementsCollection == null)
                        this.childElementsCollection = new UIElementsCollection();
                }
                if (this.childElementsCollection == null)
                    this.childElementsCollection = new UIElementsCollection();
                return this.childElementsCollection;
            }
        }

        protected virtual void PositionChildElements() { }

        public void DirtyChildElements() { this.DirtyChildElements(true); }

        public virtual void DirtyChildElements(bool invalidate)
        {
            this.childElementsDirty = true;
            if (invalidate) this.Invalidate(false);
        }

        public void Invalidate() { this.Invalidate(false); }

        public virtual void Invalidate(bool invalidateChildren)
        {
            Control c = this.Control;
            if (c != null && c.IsHandleCreated) c.Invalidate(this.rect.IsEmpty ? c.ClientRectangle : this.rect, true);
        }

        /// <summary>This element or the nearest one above it of the given type; null when there is none.</summary>
        public UIElement GetAncestor(Type type)
        {
            for (UIElement e = this; e != null; e = e.parent)
                if (type.IsInstanceOfType(e)) return e;
            return null;
        }

        /// <summary>The deepest element containing point (in the control's client coordinates).</summary>
        public UIElement ElementFromPoint(Point point)
        {
            if (!this.rect.Contains(point)) return null;
            foreach (UIElement child in this.ChildElements)
            {
                UIElement hit = child.ElementFromPoint(point);
                if (hit != null) return hit;
            }
            return this;
        }

        /// <summary>Takes the first element of the given type out of elements (so it can be reused), or returns null.</summary>
        public static UIElement ExtractExistingElement(UIElementsCollection elements, Type type, bool ignoreContext)
        {
            if (elements == null) return null;
            foreach (UIElement e in elements)
            {
                if (e.GetType() == type)
                {
                    elements.Remove(e);
                    return e;
                }
            }
            return null;
        }

        public virtual void InitializeElement(object context) { }

        /// <summary>Draws this element, then its children.</summary>
        public void Draw(Graphics g)
        {
            this.isDrawing = true;
            try
            {
                this.DrawSelf(g);
                foreach (UIElement child in this.ChildElements) child.Draw(g);
            }
            finally { this.isDrawing = false; }
        }

        protected virtual void DrawSelf(Graphics g) { }
    }

    /// <summary>The element covering a whole control; it remembers the element the mouse last entered.</summary>
    public class ControlUIElementBase : UIElement
    {
        private readonly Control control;
        private UIElement lastElementEntered;

        public ControlUIElementBase(Control control) : base(null) { this.control = control; }

        public override Control Control { get { return this.control; } }

        /// <summary>The element under the mouse when it last moved; this element itself before that.</summary>
        public UIElement LastElementEntered
        {
            get { return this.lastElementEntered ?? this; }
            set { this.lastElementEntered = value; }
        }
    }

    public interface IUltraControlElement
    {
        UIElement MainUIElement { get; }
    }

    /// <summary>Widths of the four sides of a border.</summary>
    public struct UIElementBorderWidths
    {
        public int Left, Top, Right, Bottom;
        public UIElementBorderWidths(int left, int top, int right, int bottom) { this.Left = left; this.Top = top; this.Right = right; this.Bottom = bottom; }
    }

    public struct Margins
    {
        public int Left, Top, Right, Bottom;
        public Margins(int left, int top, int right, int bottom) { this.Left = left; this.Top = top; this.Right = right; this.Bottom = bottom; }
    }

    public enum RelativePosition { BeforeBegin = 0, AfterBegin = 1, BeforeEnd = 2, AfterEnd = 3 }

    /// <summary>Drawing and measuring helpers.</summary>
    public static class DrawUtility
    {
        public static UIElementBorderWidths CalculateBorderWidths(UIElementBorderStyle style, Border3DSide sides)
        {
            return CalculateBorderWidths(style, sides, null);
        }

        public static UIElementBorderWidths CalculateBorderWidths(UIElementBorderStyle style, Border3DSide sides, UIElement element)
        {
            int w;
            switch (style)
            {
                case UIElementBorderStyle.None:
                case UIElementBorderStyle.Default:
                    w = 0; break;
                case UIElementBorderStyle.Inset:
                case UIElementBorderStyle.Raised:
                case UIElementBorderStyle.Etched:
                case UIElementBorderStyle.Rounded4Thick:
                    w = 2; break;
                default:
                    w = 1; break;
            }
            return new UIElementBorderWidths(
                (sides & Border3DSide.Left) != 0 ? w : 0, (sides & Border3DSide.Top) != 0 ? w : 0,
                (sides & Border3DSide.Right) != 0 ? w : 0, (sides & Border3DSide.Bottom) != 0 ? w : 0);
        }

        public static UIElementBorderWidths CalculateButtonBorderWidths(UIElementButtonStyle style, UIElementButtonState state)
        {
            int w = style == UIElementButtonStyle.Borderless || style == UIElementButtonStyle.PopupBorderless ? 0 : (style == UIElementButtonStyle.Button3D ? 2 : 1);
            return new UIElementBorderWidths(w, w, w, w);
        }

        private static readonly Bitmap measureSurface = new Bitmap(1, 1);

        /// <summary>A graphics to measure with: the control's when it has a window, else one over a 1x1 bitmap.</summary>
        public static Graphics GetCachedGraphics(Control control)
        {
            return control != null && control.IsHandleCreated ? control.CreateGraphics() : Graphics.FromImage(measureSurface);
        }

        public static void ReleaseCachedGraphics(Graphics g) { if (g != null) g.Dispose(); }

        public static StringFormat GetGdiDrawStringFlags(Control control) { return StringFormat.GenericDefault; }

        public static SizeF MeasureString(Graphics g, string text, Font font, StringFormat format)
        {
            return g.MeasureString(text, font, int.MaxValue, format);
        }

        public static SizeF MeasureString(Graphics g, string text, Font font, int width, StringFormat format)
        {
            return g.MeasureString(text, font, Math.Max(1, width), format);
        }
    }

    public static class DpiUtilities
    {
        /// <summary>value (given for 96 dpi) scaled to the control's screen dpi.</summary>
        public static int ConvertToScaledDpi(Control control, int value)
        {
            float dpi = 96f;
            if (control != null && control.IsHandleCreated)
                using (Graphics g = control.CreateGraphics()) dpi = g.DpiX;
            return (int)Math.Round(value * dpi / 96f);
        }
    }

    /// <summary>Operating-system theme metrics; the stand-in draws without OS themes, so these are plain values.</summary>
    public static class XPThemes
    {
        public static readonly ThemedExplorer Explorer = new ThemedExplorer();

        public static bool ThemesSupported { get { return false; } }
    }

    public class ThemedExplorer
    {
        public enum HeaderType { Normal, Special }
        public enum ExplorerButtonType { ColExpandNode, ColCollapseNode, SpecialExpandNode, SpecialCollapseNode }
        public enum ExplorerButtonState { Normal, Hot, Pressed }

        public Margins GetHeaderBorderThicknesses(HeaderType type) { return new Margins(1, 1, 1, 1); }
        public Margins GetHeaderPadding(HeaderType type) { return new Margins(1, 2, 4, 2); }
        public Size GetButtonSize(Control control, ExplorerButtonType type, ExplorerButtonState state, Graphics g) { return new Size(19, 19); }
    }

    /// <summary>Style-sheet caches; the stand-in applies no style sheets, so there is nothing to clear.</summary>
    public static class StyleUtils
    {
        public static void DirtyCachedPropertyVals(object component) { }
    }

    public enum SaveSettingsFormat { Binary = 0, Xml = 1 }

    /// <summary>Designer editor behind the About property (design time only).</summary>
    public class AboutDialogEditor : System.Drawing.Design.UITypeEditor { }
}
