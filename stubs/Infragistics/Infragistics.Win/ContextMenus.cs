// Stand-in for the control suite's context menu classes (Infragistics.Win.IGControls): a menu manager holding
// menu items, shown as a WinForms ContextMenuStrip. Popup is raised (sender: the manager) before the strip is
// filled, so handlers may fill MenuItems first.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Shared;

namespace Infragistics.Win.IGControls
{
    public class ContextMenuItemsCollection : IEnumerable
    {
        private readonly List<ContextMenuItem> list = new List<ContextMenuItem>();

        public int Count { get { return this.list.Count; } }
        public ContextMenuItem this[int index] { get { return this.list[index]; } }
        public int Add(ContextMenuItem item) { this.list.Add(item); return this.list.Count - 1; }
        public ContextMenuItem AddSeparator() { ContextMenuItem s = ContextMenuManager.CreateSeparator(); this.list.Add(s); return s; }
        public void Remove(ContextMenuItem item) { this.list.Remove(item); }
        public void Clear() { this.list.Clear(); }
        public bool Contains(ContextMenuItem item) { return this.list.Contains(item); }
        public IEnumerator GetEnumerator() { return this.list.GetEnumerator(); }
    }

    /// <summary>One menu entry (or separator); View is the WinForms item that shows it.</summary>
    public class ContextMenuItem : SubObjectBase
    {
        private readonly ContextMenuItemsCollection menuItems = new ContextMenuItemsCollection();
        private readonly bool isSeparator;
        private ToolStripItem view;

        public ContextMenuItem() : this(string.Empty, null) { }

        public ContextMenuItem(string text) : this(text, null) { }

        public ContextMenuItem(string text, EventHandler onClick)
        {
            this.Text = text;
            this.Enabled = true;
            this.Visible = true;
            if (onClick != null) this.Click += onClick;
            this.isSeparator = text == "-";
        }

        public string Text { get; set; }
        public bool Enabled { get; set; }
        public bool Checked { get; set; }
        public bool Visible { get; set; }
        public int MergeOrder { get; set; }
        public Image Image { get; set; }
        public object Tag { get; set; }
        public bool IsSeparator { get { return this.isSeparator; } }
        public ContextMenuItemsCollection MenuItems { get { return this.menuItems; } }

        public event EventHandler Click;

        /// <summary>The WinForms item last built for this entry (null before the menu was first shown).</summary>
        public Component View { get { return this.view; } }

        /// <summary>Raises Click, as choosing the entry does.</summary>
        public void PerformClick()
        {
            EventHandler handler = this.Click;
            if (handler != null && this.Enabled) handler(this, EventArgs.Empty);
        }

        internal ToolStripItem BuildView()
        {
            if (this.isSeparator)
            {
                this.view = new ToolStripSeparator();
                return this.view;
            }
            ToolStripMenuItem mi = new ToolStripMenuItem(this.Text, this.Image);
            mi.Enabled = this.Enabled;
            mi.Checked = this.Checked;
            mi.Visible = this.Visible;
            mi.Tag = this;
            foreach (ContextMenuItem sub in this.menuItems)
                mi.DropDownItems.Add(sub.BuildView());
            if (this.menuItems.Count == 0)
                mi.Click += delegate { this.PerformClick(); };
            this.view = mi;
            return mi;
        }

        protected override void OnDispose()
        {
            if (this.view != null) this.view.Dispose();
        }
    }

    /// <summary>Holds a menu's entries and shows them.</summary>
    public class ContextMenuManager : IDisposable
    {
        private readonly ContextMenuItemsCollection menuItems = new ContextMenuItemsCollection();
        private readonly ContextMenuStrip strip = new ContextMenuStrip();

        public ContextMenuItemsCollection MenuItems { get { return this.menuItems; } }
        public bool TouchMetricsEnabled { get; set; }
        public RightToLeft RightToLeft { get; set; }

        /// <summary>The WinForms menu the entries are shown in.</summary>
        public ContextMenuStrip ContextMenu { get { return this.strip; } }

        /// <summary>Raised before the menu is shown; sender is this manager.</summary>
        public event EventHandler Popup;

        public static ContextMenuItem CreateSeparator() { return new ContextMenuItem("-"); }

        /// <summary>Raises Popup and fills the WinForms menu from MenuItems; false when there is nothing to show.</summary>
        public bool PrepareMenu()
        {
            EventHandler handler = this.Popup;
            if (handler != null) handler(this, EventArgs.Empty);
            this.strip.Items.Clear();
            this.strip.RightToLeft = this.RightToLeft;
            foreach (ContextMenuItem item in this.menuItems)
                this.strip.Items.Add(item.BuildView());
            return this.strip.Items.Count > 0;
        }

        /// <summary>Shows the menu at point (client coordinates of control).</summary>
        public void Show(Control control, Point point)
        {
            if (this.PrepareMenu())
                this.strip.Show(control, point);
        }

        public void Dispose() { this.strip.Dispose(); }
    }
}

namespace Infragistics.Win.UltraMessageBox
{
    /// <summary>Asks the user a question in a modal box of the stand-in's own (a Form named "UltraMessageBox").</summary>
    public static class UltraMessageBoxManager
    {
        public static DialogResult Show(IWin32Window owner, string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon, MessageBoxDefaultButton defaultButton)
        {
            using (Form box = new Form())
            {
                box.Name = "UltraMessageBox";
                box.Text = caption;
                box.FormBorderStyle = FormBorderStyle.FixedDialog;
                box.StartPosition = FormStartPosition.CenterParent;
                box.MinimizeBox = false;
                box.MaximizeBox = false;
                box.ShowInTaskbar = false;
                box.ClientSize = new Size(360, 110);
                Label label = new Label { Text = text, Location = new Point(12, 12), Size = new Size(336, 50) };
                box.Controls.Add(label);
                DialogResult[] results;
                switch (buttons)
                {
                    case MessageBoxButtons.YesNo: results = new[] { DialogResult.Yes, DialogResult.No }; break;
                    case MessageBoxButtons.YesNoCancel: results = new[] { DialogResult.Yes, DialogResult.No, DialogResult.Cancel }; break;
                    case MessageBoxButtons.OKCancel: results = new[] { DialogResult.OK, DialogResult.Cancel }; break;
                    case MessageBoxButtons.RetryCancel: results = new[] { DialogResult.Retry, DialogResult.Cancel }; break;
                    case MessageBoxButtons.AbortRetryIgnore: results = new[] { DialogResult.Abort, DialogResult.Retry, DialogResult.Ignore }; break;
                    default: results = new[] { DialogResult.OK }; break;
                }
                int x = box.ClientSize.Width - 12 - results.Length * 84;
                for (int i = 0; i < results.Length; i++)
                {
                    Button b = new Button { Text = results[i].ToString(), DialogResult = results[i], Name = "btn" + results[i], Location = new Point(x + i * 84, 72), Size = new Size(78, 26) };
                    box.Controls.Add(b);
                    int defaultIndex = defaultButton == MessageBoxDefaultButton.Button2 ? 1 : defaultButton == MessageBoxDefaultButton.Button3 ? 2 : 0;
                    if (i == Math.Min(defaultIndex, results.Length - 1)) box.AcceptButton = b;
                    if (results[i] == DialogResult.Cancel || results[i] == DialogResult.No) box.CancelButton = b;
                }
                return box.ShowDialog(owner);
            }
        }
    }
}

namespace Infragistics.Win.Touch
{
    /// <summary>Marks a control that takes touch gestures; the stand-in raises none.</summary>
    public interface IGestureConsumer { }
}

namespace Infragistics.Win.Notifications
{
    /// <summary>Marks an owner of notification badge settings; the stand-in shows no badges.</summary>
    public interface INotificationBadgeSettingsOwner { }
}

namespace Infragistics.Win.Layout
{
    /// <summary>Layout helpers.</summary>
    public static class LayoutUtility
    {
        public static Rectangle Deflate(Rectangle rect, int left, int top, int right, int bottom)
        {
            return new Rectangle(rect.X + left, rect.Y + top, Math.Max(0, rect.Width - left - right), Math.Max(0, rect.Height - top - bottom));
        }
    }
}
