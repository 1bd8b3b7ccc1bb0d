// Stand-in for the control suite's toolbars manager with its ribbon (Infragistics.Win.UltraWinToolbars).
// The ribbon's tabs and groups hold copies of the tools that carry only their key; caption and images come
// from the manager's Tools. The ribbon is shown as a ToolStrip in the top dock area (items named by tool key);
// clicking a tool raises ToolClick with e.Tool.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Shared;

namespace Infragistics.Win.UltraWinToolbars
{
    public enum DockedPosition { Top = 0, Bottom = 1, Left = 2, Right = 3, Floating = 4 }

    public enum RibbonToolSize { Default = 0, ImageOnly = 1, Normal = 2, Large = 3 }

    public enum ToolbarStyle { Default = 0, Office2000, OfficeXP, Office2003, VisualStudio2005, Office2007, Office2010, Office2013, WindowsVista, Windows7 }

    /// <summary>What a toolbars manager offers to other components (the tabbed MDI manager keeps a reference).</summary>
    public interface IToolbarsManager
    {
        ToolsCollection Tools { get; }
    }

    public class AppearanceHolder
    {
        public Appearance Appearance { get; set; }
    }

    /// <summary>Settings shared by all instances of one tool.</summary>
    public class SharedProps
    {
        private readonly AppearanceHolder large = new AppearanceHolder();
        private readonly AppearanceHolder small = new AppearanceHolder();

        public SharedProps() { this.Enabled = true; this.Visible = true; }

        public string Caption { get; set; }
        public bool Enabled { get; set; }
        public bool Visible { get; set; }
        public string ToolTipText { get; set; }
        public AppearanceHolder AppearancesLarge { get { return this.large; } }
        public AppearanceHolder AppearancesSmall { get { return this.small; } }
    }

    /// <summary>Settings of one instance of a tool (one place in a ribbon group).</summary>
    public class InstanceProps
    {
        public bool IsFirstInGroup { get; set; }
        public RibbonToolSize MinimumSizeOnRibbon { get; set; }
        public RibbonToolSize PreferredSizeOnRibbon { get; set; }
    }

    public abstract class ToolBase
    {
        private SharedProps sharedProps = new SharedProps();
        private readonly InstanceProps instanceProps = new InstanceProps();

        protected ToolBase(string key) { this.Key = key; }

        public string Key { get; private set; }

        /// <summary>The settings this tool shares with the other instances of its key.</summary>
        public SharedProps SharedProps { get { return this.sharedProps; } }
        public SharedProps SharedPropsInternal { get { return this.sharedProps; } }
        public InstanceProps InstanceProps { get { return this.instanceProps; } }
        public UltraToolbarsManager ToolbarsManager { get; internal set; }

        internal void ShareWith(ToolBase rootTool) { this.sharedProps = rootTool.sharedProps; }
    }

    public class ButtonTool : ToolBase
    {
        public ButtonTool(string key) : base(key) { }
    }

    public class ToolsCollection : IEnumerable<ToolBase>
    {
        private readonly List<ToolBase> list = new List<ToolBase>();

        public int Count { get { return this.list.Count; } }
        public ToolBase this[int index] { get { return this.list[index]; } }

        /// <summary>The tool of that key; an unknown key throws.</summary>
        public ToolBase this[string key] { get { return KeyedLookup.Get(this.list, t => t.Key, key); } }

        public bool Exists(string key) { return KeyedLookup.Find(this.list, t => t.Key, key) != null; }

        public void Add(ToolBase tool) { this.list.Add(tool); }
        public void AddRange(ToolBase[] tools) { this.list.AddRange(tools); }
        public IEnumerator<ToolBase> GetEnumerator() { return this.list.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return this.list.GetEnumerator(); }
    }

    public class RibbonGroup
    {
        private readonly ToolsCollection tools = new ToolsCollection();
        public RibbonGroup(string key) { this.Key = key; }
        public string Key { get; private set; }
        public string Caption { get; set; }
        public ToolsCollection Tools { get { return this.tools; } }
    }

    public class RibbonGroupsCollection : List<RibbonGroup>
    {
        public void AddRange(RibbonGroup[] groups) { base.AddRange(groups); }
    }

    public class RibbonTab
    {
        private readonly RibbonGroupsCollection groups = new RibbonGroupsCollection();
        public RibbonTab(string key) { this.Key = key; }
        public string Key { get; private set; }
        public string Caption { get; set; }
        public int MergeOrder { get; set; }
        public RibbonGroupsCollection Groups { get { return this.groups; } }
    }

    public class RibbonTabsCollection : List<RibbonTab>
    {
        public void AddRange(RibbonTab[] tabs) { base.AddRange(tabs); }
    }

    public class RibbonGroupSettings
    {
        public Appearance CaptionAppearance { get; set; }
    }

    public class Ribbon
    {
        private readonly RibbonTabsCollection tabs = new RibbonTabsCollection();
        private readonly RibbonGroupSettings groupSettings = new RibbonGroupSettings();

        public Image ApplicationMenuButtonImage { get; set; }
        public UIElementBorderStyle GroupBorderStyle { get; set; }
        public RibbonGroupSettings GroupSettings { get { return this.groupSettings; } }
        public RibbonTabsCollection NonInheritedRibbonTabs { get { return this.tabs; } }
        public bool Visible { get; set; }
    }

    public class ToolbarSettings
    {
        public Appearance Appearance { get; set; }
    }

    public class ToolClickEventArgs : EventArgs
    {
        public ToolClickEventArgs(ToolBase tool) { this.Tool = tool; }
        public ToolBase Tool { get; private set; }
    }

    public delegate void ToolClickEventHandler(object sender, ToolClickEventArgs e);

    public class UltraToolbarsManager : Component, ISupportInitialize, IToolbarsManager
    {
        private readonly ToolsCollection tools = new ToolsCollection();
        private readonly Ribbon ribbon = new Ribbon();
        private readonly ToolbarSettings toolbarSettings = new ToolbarSettings();
        private readonly List<UltraToolbarsDockArea> dockAreas = new List<UltraToolbarsDockArea>();
        private bool initializing;

        public UltraToolbarsManager() { }

        public UltraToolbarsManager(IContainer container) { if (container != null) container.Add(this); }

        public int DesignerFlags { get; set; }
        public ContainerControl DockWithinContainer { get; set; }
        public Type DockWithinContainerBaseType { get; set; }
        public bool Office2007UICompatibility { get; set; }
        public DefaultableBoolean ShowMenuShadows { get; set; }
        /// <summary>
        /// The stub only stores Style and draws the same whatever it holds; in the library it sets
        /// the visual style of the toolbars and ribbon.
        /// </summary>
        public ToolbarStyle Style { get; set; }
        public Ribbon Ribbon { get { return this.ribbon; } }
        public ToolbarSettings ToolbarSettings { get { return this.toolbarSettings; } }
        public ToolsCollection Tools { get { return this.tools; } }

        public event ToolClickEventHandler ToolClick;

        protected virtual void OnToolClick(ToolClickEventArgs e)
        {
            ToolClickEventHandler h = this.ToolClick;
            if (h != null) h(this, e);
        }

        internal void RegisterDockArea(UltraToolbarsDockArea area)
        {
            if (!this.dockAreas.Contains(area)) this.dockAreas.Add(area);
            if (!this.initializing) this.BuildRibbon();
        }

        void ISupportInitialize.BeginInit() { this.initializing = true; }

        void ISupportInitialize.EndInit()
        {
            this.initializing = false;
            this.BuildRibbon();
        }

        /// <summary>Shows the ribbon's tools in the top dock area.</summary>
        private void BuildRibbon()
        {
            UltraToolbarsDockArea top = this.dockAreas.Find(a => a.DockedPosition == DockedPosition.Top);
            if (top == null) return;
            top.Controls.Clear();
            if (!this.ribbon.Visible || this.ribbon.NonInheritedRibbonTabs.Count == 0)
            {
                top.Height = 0;
                return;
            }
            // The stub flattens every tab and group into one ToolStrip, with a separator between
            // groups and no tab or group captions; the library's ribbon shows tabs that the user
            // switches between, and groups captioned below their tools.
            ToolStrip strip = new ToolStrip { Dock = DockStyle.Fill, GripStyle = ToolStripGripStyle.Hidden, ImageScalingSize = new Size(32, 32), Name = "Ribbon" };
            foreach (RibbonTab tab in this.ribbon.NonInheritedRibbonTabs)
            {
                foreach (RibbonGroup group in tab.Groups)
                {
                    if (strip.Items.Count > 0) strip.Items.Add(new ToolStripSeparator());
                    foreach (ToolBase tool in group.Tools)
                    {
                        if (this.tools.Exists(tool.Key)) tool.ShareWith(this.tools[tool.Key]);
                        tool.ToolbarsManager = this;
                        SharedProps props = tool.SharedProps;
                        Appearance app = props.AppearancesLarge.Appearance ?? props.AppearancesSmall.Appearance;
                        ToolStripButton button = new ToolStripButton(props.Caption ?? tool.Key, app == null ? null : app.Image as Image)
                        {
                            Name = tool.Key,
                            TextImageRelation = TextImageRelation.ImageAboveText,
                            ImageScaling = ToolStripItemImageScaling.SizeToFit,
                            Enabled = props.Enabled,
                            Visible = props.Visible,
                            ToolTipText = props.ToolTipText,
                        };
                        button.Click += delegate { this.OnToolClick(new ToolClickEventArgs(tool)); };
                        strip.Items.Add(button);
                    }
                }
            }
            top.Controls.Add(strip);
            // The stub gives the top dock area a fixed height of 64 pixels; the library sizes the
            // ribbon area from its own layout.
            top.Height = 64;
        }
    }

    /// <summary>One side of a form where the manager docks its toolbars; the top one shows the ribbon.</summary>
    public class UltraToolbarsDockArea : Control
    {
        private DockedPosition dockedPosition;
        private UltraToolbarsManager manager;

        public UltraToolbarsDockArea() { this.Dock = DockStyle.Top; this.Height = 0; }

        public DockedPosition DockedPosition
        {
            get { return this.dockedPosition; }
            set
            {
                this.dockedPosition = value;
                switch (value)
                {
                    case DockedPosition.Left: this.Dock = DockStyle.Left; break;
                    case DockedPosition.Right: this.Dock = DockStyle.Right; break;
                    case DockedPosition.Bottom: this.Dock = DockStyle.Bottom; break;
                    default: this.Dock = DockStyle.Top; break;
                }
            }
        }

        public int InitialResizeAreaExtent { get; set; }

        public UltraToolbarsManager ToolbarsManager
        {
            get { return this.manager; }
            set
            {
                this.manager = value;
                if (value != null) value.RegisterDockArea(this);
            }
        }
    }
}
