// Stand-in for the control suite's appearance objects and the enums the forms' designers set.
// Colours, images and fonts set here are applied to the WinForms controls that stand in for the suite's.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win
{
    public enum DefaultableBoolean { Default = 0, True = 1, False = 2 }

    public enum Alpha { Default = 0, Opaque = 1, Transparent = 2, UseAlphaLevel = 3 }

    public enum GradientStyle { Default = 0, None, Vertical, Horizontal, BackwardDiagonal, ForwardDiagonal, Elliptical, Rectangular, Circular, GlassTop20, GlassTop37, GlassTop50 }

    public enum GradientAlignment { Default = 0, Element, Client, Form, Container }

    public enum HeaderStyle { Default = 0, Standard, WindowsXPCommand, XPThemed, WindowsVista }

    public enum TextTrimming { Default = 0, None, Character, Word, EllipsisCharacter, EllipsisWord, EllipsisPath }

    public enum UIElementBorderStyle { Default = 0, None, Solid, Dotted, Dashed, Inset, Raised, InsetSoft, RaisedSoft, Etched, Rounded1, Rounded4, TwoColor, WindowsVista, Rounded1Etched, Rounded4Thick }

    public enum UIElementButtonStyle { Default = 0, Flat, Button, Button3D, PopupBorderless, Borderless, WindowsXPCommandButton }

    public enum UIElementButtonState { Normal = 0, MouseOver = 1, MouseDown = 2, HotTracked = 4, StateButtonDown = 8 }

    [Flags]
    public enum AppearancePropFlags { None = 0, BackColor = 1, ForeColor = 2, Image = 4, FontData = 8, BorderColor = 16, AllRender = 0xFFFF }

    /// <summary>Font settings of an appearance.</summary>
    public class FontData
    {
        public float SizeInPoints { get; set; }
        public string Name { get; set; }
        public DefaultableBoolean Bold { get; set; }
        public DefaultableBoolean Italic { get; set; }
        public DefaultableBoolean Underline { get; set; }

        public bool HasValues
        {
            get { return this.SizeInPoints > 0 || !string.IsNullOrEmpty(this.Name) || this.Bold != DefaultableBoolean.Default || this.Italic != DefaultableBoolean.Default || this.Underline != DefaultableBoolean.Default; }
        }

        /// <summary>A font built from baseFont with these settings applied; null when nothing is set.</summary>
        public Font CreateFont(Font baseFont)
        {
            if (!this.HasValues || baseFont == null)
                return null;
            FontStyle style = baseFont.Style;
            if (this.Bold != DefaultableBoolean.Default) style = this.Bold == DefaultableBoolean.True ? style | FontStyle.Bold : style & ~FontStyle.Bold;
            if (this.Italic != DefaultableBoolean.Default) style = this.Italic == DefaultableBoolean.True ? style | FontStyle.Italic : style & ~FontStyle.Italic;
            if (this.Underline != DefaultableBoolean.Default) style = this.Underline == DefaultableBoolean.True ? style | FontStyle.Underline : style & ~FontStyle.Underline;
            return new Font(string.IsNullOrEmpty(this.Name) ? baseFont.FontFamily.Name : this.Name,
                this.SizeInPoints > 0 ? this.SizeInPoints : baseFont.SizeInPoints, style, GraphicsUnit.Point);
        }
    }

    /// <summary>A set of visual settings; the stand-in controls read colours, font and image from it.</summary>
    public class Appearance
    {
        private readonly FontData fontData = new FontData();

        public Appearance() { }
        public Appearance(string key) { this.Key = key; }

        public string Key { get; set; }
        public Color BackColor { get; set; }
        public Color BackColor2 { get; set; }
        public Alpha BackColorAlpha { get; set; }
        public GradientAlignment BackGradientAlignment { get; set; }
        public GradientStyle BackGradientStyle { get; set; }
        public Color BorderColor { get; set; }
        public Color ForeColor { get; set; }
        /// <summary>An Image, or an index/key into the owner's image list.</summary>
        public object Image { get; set; }
        public string TextHAlignAsString { get; set; }
        public string TextVAlignAsString { get; set; }
        public TextTrimming TextTrimming { get; set; }
        public FontData FontData { get { return this.fontData; } }

        /// <summary>Copies the set values onto a WinForms control.</summary>
        public void ApplyTo(Control control)
        {
            if (control == null) return;
            if (!this.BackColor.IsEmpty && this.BackColorAlpha != Alpha.Transparent) control.BackColor = this.BackColor;
            if (!this.ForeColor.IsEmpty) control.ForeColor = this.ForeColor;
            Font font = this.fontData.CreateFont(control.Font);
            if (font != null) control.Font = font;
        }

        /// <summary>Copies the set values into data, for the properties named by flags that are still unset there.</summary>
        public void MergeData(ref AppearanceData data, ref AppearancePropFlags flags)
        {
            if ((flags & AppearancePropFlags.Image) != 0 && this.Image != null) { data.Image = this.Image; flags &= ~AppearancePropFlags.Image; }
            if ((flags & AppearancePropFlags.BackColor) != 0 && !this.BackColor.IsEmpty) { data.BackColor = this.BackColor; flags &= ~AppearancePropFlags.BackColor; }
            if ((flags & AppearancePropFlags.ForeColor) != 0 && !this.ForeColor.IsEmpty) { data.ForeColor = this.ForeColor; flags &= ~AppearancePropFlags.ForeColor; }
            // Only the image, back colour, fore colour and font are merged here, so the
            // BorderColor bit and any other requested bits stay set in flags, and BorderColor,
            // BackColor2 and the gradient settings never reach data; the suite's MergeData also
            // resolves those properties.
            if ((flags & AppearancePropFlags.FontData) != 0 && this.fontData.HasValues) { data.FontData = this.fontData; flags &= ~AppearancePropFlags.FontData; }
        }
    }

    /// <summary>Resolved appearance values.</summary>
    public struct AppearanceData
    {
        public object Image;
        public Color BackColor;
        public Color ForeColor;
        public FontData FontData;

        public bool HasFontData { get { return this.FontData != null && this.FontData.HasValues; } }

        public Font CreateFont(Font baseFont) { return this.FontData == null ? null : this.FontData.CreateFont(baseFont); }

        /// <summary>The image itself, or the one the index/key names in imageList.</summary>
        public Image GetImage(ImageList imageList)
        {
            Image img = this.Image as Image;
            if (img != null) return img;
            if (imageList == null || this.Image == null) return null;
            if (this.Image is int)
            {
                int i = (int)this.Image;
                return i >= 0 && i < imageList.Images.Count ? imageList.Images[i] : null;
            }
            string key = this.Image as string;
            return key != null && imageList.Images.ContainsKey(key) ? imageList.Images[key] : null;
        }
    }

    public interface IImageListProvider
    {
        ImageList ImageList { get; }
    }
}
