// Stand-in for the control suite's splitter (Infragistics.Win.Misc), progress bar (UltraWinProgressBar),
// tab control (UltraWinTabControl), tree (UltraWinTree) and tab enums (UltraWinTabs), on WinForms controls.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.Misc
{
    public class SplitterDragCompletedEventArgs : EventArgs
    {
        public SplitterDragCompletedEventArgs(int splitPosition) { this.SplitPosition = splitPosition; }
        public int SplitPosition { get; private set; }
    }

    public delegate void SplitterDragCompletedEventHandler(object sender, SplitterDragCompletedEventArgs e);

    /// <summary>A splitter (docked left unless set otherwise) that raises SplitterDragCompleted after a drag.</summary>
    public class UltraSplitter : Splitter
    {
        /// <summary>The extent the neighbouring control gets back when the splitter is restored.</summary>
        public int RestoreExtent { get; set; }

        public event SplitterDragCompletedEventHandler SplitterDragCompleted;

        protected override void OnSplitterMoved(SplitterEventArgs sevent)
        {
            base.OnSplitterMoved(sevent);
            SplitterDragCompletedEventHandler h = this.SplitterDragCompleted;
            if (h != null) h(this, new SplitterDragCompletedEventArgs(this.SplitPosition));
        }
    }
}

namespace Infragistics.Win.UltraWinProgressBar
{
    /// <summary>A progress bar from 0 to 100.</summary>
    public class UltraProgressBar : ProgressBar
    {
        public UltraProgressBar() { this.Minimum = 0; this.Maximum = 100; }
    }
}

namespace Infragistics.Win.UltraWinTabs
{
    public enum TabCloseButtonLocation { Default = 0, None, HeaderArea, Tab }

    public enum TabStyle { Default = 0, Flat, PropertyPage, Wizard, Office2007Ribbon }
}

namespace Infragistics.Win.UltraWinTabControl
{
    /// <summary>The panel holding one tab's controls.</summary>
    public class UltraTabPageControl : Panel
    {
        public UltraTab Tab { get; internal set; }
    }

    /// <summary>The panel holding controls shown on every tab.</summary>
    public class UltraTabSharedControlsPage : UltraTabPageControl { }

    public class UltraTab
    {
        private UltraTabPageControl tabPage;

        public UltraTab() { this.Visible = true; }
        public UltraTab(string key, string text) : this() { this.Key = key; this.Text = text; }

        public string Key { get; set; }
        public string Text { get; set; }
        public bool Visible { get; set; }
        public UltraTabControl TabControl { get; internal set; }
        public int Index { get { return this.TabControl == null ? -1 : this.TabControl.Tabs.IndexOf(this); } }

        public UltraTabPageControl TabPage
        {
            get { return this.tabPage; }
            set { this.tabPage = value; if (value != null) value.Tab = this; }
        }

        public bool Selected
        {
            get { return this.TabControl != null && this.TabControl.SelectedTab == this; }
            set { if (value && this.TabControl != null) this.TabControl.SelectedTab = this; }
        }
    }

    public class UltraTabsCollection : IEnumerable<UltraTab>
    {
        private readonly List<UltraTab> list = new List<UltraTab>();
        private readonly UltraTabControl owner;

        internal UltraTabsCollection(UltraTabControl owner) { this.owner = owner; }

        public int Count { get { return this.list.Count; } }
        public UltraTab this[int index] { get { return this.list[index]; } }

        /// <summary>The tab of that key; an unknown key throws.</summary>
        public UltraTab this[string key] { get { return Infragistics.Shared.KeyedLookup.Get(this.list, t => t.Key, key); } }

        public int IndexOf(UltraTab tab) { return this.list.IndexOf(tab); }

        public UltraTab Add(string key, string text)
        {
            UltraTab t = new UltraTab(key, text);
            this.AddRange(new[] { t });
            return t;
        }

        public void AddRange(UltraTab[] tabs)
        {
            foreach (UltraTab t in tabs)
            {
                t.TabControl = this.owner;
                this.list.Add(t);
            }
            this.owner.OnTabsChanged();
        }

        public IEnumerator<UltraTab> GetEnumerator() { return this.list.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return this.list.GetEnumerator(); }
    }

    public class SelectedTabChangedEventArgs : EventArgs
    {
        public SelectedTabChangedEventArgs(UltraTab previous, UltraTab tab) { this.PreviousSelectedTab = previous; this.Tab = tab; }
        public UltraTab PreviousSelectedTab { get; private set; }
        public UltraTab Tab { get; private set; }
    }

    public delegate void SelectedTabChangedEventHandler(object sender, SelectedTabChangedEventArgs e);

    /// <summary>Tabs shown as a row of buttons over the selected tab's page (the shared controls page is kept hidden).</summary>
    public class UltraTabControl : Control, ISupportInitialize
    {
        private readonly UltraTabsCollection tabs;
        private readonly FlowLayoutPanel header = new FlowLayoutPanel { Dock = DockStyle.Top, Height = 26, Name = "TabHeader", WrapContents = false };
        private UltraTab selectedTab;
        private UltraTabSharedControlsPage sharedControlsPage;

        public UltraTabControl()
        {
            this.tabs = new UltraTabsCollection(this);
            this.Controls.Add(this.header);
        }

        public UltraTabsCollection Tabs { get { return this.tabs; } }
        public DefaultableBoolean UseOsThemes { get; set; }

        public UltraTabSharedControlsPage SharedControlsPage
        {
            get { return this.sharedControlsPage; }
            set { this.sharedControlsPage = value; this.OnTabsChanged(); }
        }

        public event SelectedTabChangedEventHandler SelectedTabChanged;

        public UltraTab SelectedTab
        {
            get { return this.selectedTab; }
            set
            {
                if (this.selectedTab == value) return;
                UltraTab previous = this.selectedTab;
                this.selectedTab = value;
                this.ShowSelectedPage();
                SelectedTabChangedEventHandler h = this.SelectedTabChanged;
                if (h != null) h(this, new SelectedTabChangedEventArgs(previous, value));
            }
        }

        internal void OnTabsChanged()
        {
            this.header.Controls.Clear();
            foreach (UltraTab t in this.tabs)
            {
                // Each tab header here is a WinForms RadioButton in button look, placed in a
                // FlowLayoutPanel that is cleared and rebuilt on every tab change; the suite's tab
                // control draws its tab headers itself instead of adding child controls.
                RadioButton b = new RadioButton { Appearance = System.Windows.Forms.Appearance.Button, Text = t.Text, AutoSize = true, Visible = t.Visible, Name = "tab" + (t.Key ?? t.Text) };
                b.Click += delegate { this.SelectedTab = t; };
                this.header.Controls.Add(b);
            }
            if (this.selectedTab == null && this.tabs.Count > 0) this.selectedTab = this.tabs[0];
            this.ShowSelectedPage();
        }

        private void ShowSelectedPage()
        {
            foreach (UltraTab t in this.tabs)
            {
                if (t.TabPage == null) continue;
                if (t.TabPage.Parent != this) this.Controls.Add(t.TabPage);
                t.TabPage.Dock = DockStyle.Fill;
                t.TabPage.Visible = t == this.selectedTab;
                if (t == this.selectedTab) t.TabPage.BringToFront();
            }
            for (int i = 0; i < this.header.Controls.Count && i < this.tabs.Count; i++)
                ((RadioButton)this.header.Controls[i]).Checked = this.tabs[i] == this.selectedTab;
            if (this.sharedControlsPage != null) this.sharedControlsPage.Visible = false;
            this.header.SendToBack();
        }

        void ISupportInitialize.BeginInit() { }

        void ISupportInitialize.EndInit() { this.OnTabsChanged(); }
    }
}

namespace Infragistics.Win.UltraWinTree
{
    public class UltraTreeNode : TreeNode
    {
        public UltraTreeNode() { }
        public UltraTreeNode(string key, string text) : base(text) { this.Key = key; this.Name = key; }
        public string Key { get; set; }
    }

    public class SelectedNodesCollection : IEnumerable<UltraTreeNode>
    {
        private readonly UltraTree tree;
        internal SelectedNodesCollection(UltraTree tree) { this.tree = tree; }

        /// <summary>
        /// This stub rebuilds the selection on every read from TreeView.SelectedNode, so it holds
        /// at most one node, and none when the selected node is not an UltraTreeNode; the suite's
        /// tree can keep several nodes selected at once.
        /// </summary>
        private List<UltraTreeNode> Nodes
        {
            get
            {
                List<UltraTreeNode> l = new List<UltraTreeNode>();
                UltraTreeNode n = this.tree.SelectedNode as UltraTreeNode;
                if (n != null) l.Add(n);
                return l;
            }
        }

        public int Count { get { return this.Nodes.Count; } }
        public UltraTreeNode this[int index] { get { return this.Nodes[index]; } }
        public IEnumerator<UltraTreeNode> GetEnumerator() { return this.Nodes.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return this.Nodes.GetEnumerator(); }
    }

    /// <summary>A tree whose selection is read as SelectedNodes.</summary>
    public class UltraTree : TreeView
    {
        private readonly SelectedNodesCollection selectedNodes;
        public UltraTree() { this.selectedNodes = new SelectedNodesCollection(this); }
        public SelectedNodesCollection SelectedNodes { get { return this.selectedNodes; } }
    }
}
