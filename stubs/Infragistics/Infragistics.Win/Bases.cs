// Stand-in for the control suite's base classes of controls and component managers, its property-change
// notification, the style roles and the interfaces other parts implement. Written from parts 003 and 005.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win
{
    /// <summary>Names the property that changed.</summary>
    public class PropChangeInfo
    {
        public PropChangeInfo(object source, object propId) { this.Source = source; this.PropId = propId; }
        public object Source { get; private set; }
        public object PropId { get; private set; }
    }

    public class PropertyChangedEventArgs : EventArgs
    {
        public PropertyChangedEventArgs(PropChangeInfo changeInfo) { this.ChangeInfo = changeInfo; }
        public PropChangeInfo ChangeInfo { get; private set; }
    }

    public delegate void PropertyChangedEventHandler(object sender, PropertyChangedEventArgs e);

    /// <summary>Base of the suite's controls: a WinForms control with a main UI element.</summary>
    public abstract class UltraControlBase : Control, IUltraControlElement
    {
        private ControlUIElementBase mainElement;

        protected UltraControlBase()
        {
            this.SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer | ControlStyles.AllPaintingInWmPaint, true);
        }

        /// <summary>The element covering the control.</summary>
        public ControlUIElementBase UIElement
        {
            get
            {
                if (this.mainElement == null)
                    this.mainElement = this.CreateControlUIElement();
                this.mainElement.Rect = this.ClientRectangle;
                return this.mainElement;
            }
        }

        Infragistics.Win.UIElement IUltraControlElement.MainUIElement { get { return this.UIElement; } }

        protected virtual ControlUIElementBase CreateControlUIElement() { return new ControlUIElementBase(this); }

        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            this.UIElement.LastElementEntered = this.UIElement.ElementFromPoint(e.Location);
        }

        protected override void OnResize(EventArgs e)
        {
            base.OnResize(e);
            if (this.mainElement != null) this.mainElement.DirtyChildElements(true);
        }

        public event PropertyChangedEventHandler PropertyChanged;

        protected void NotifyPropChange(object propId)
        {
            this.OnPropertyChanged(new PropertyChangedEventArgs(new PropChangeInfo(this, propId)));
        }

        protected virtual void OnPropertyChanged(PropertyChangedEventArgs e)
        {
            PropertyChangedEventHandler h = this.PropertyChanged;
            if (h != null) h(this, e);
        }
    }

    /// <summary>Base of the suite's components that manage controls of a container (here: the tabbed MDI manager).</summary>
    public abstract class UltraComponentControlManagerBase : Component
    {
        private bool enabled = true;
        private bool visible = true;
        private bool isDisposing;
        private int updateCount;

        protected UltraComponentControlManagerBase() { }

        protected UltraComponentControlManagerBase(IContainer container) { if (container != null) container.Add(this); }

        public bool IsDisposing { get { return this.isDisposing; } }

        public bool IsUpdating { get { return this.updateCount > 0; } }

        public bool Enabled
        {
            get { return this.enabled; }
            set
            {
                if (this.enabled == value) return;
                this.enabled = value;
                this.ChangeControlsEnabledState();
            }
        }

        public virtual bool Visible
        {
            get { return this.visible; }
            set
            {
                if (this.visible == value) return;
                this.visible = value;
                this.ChangeControlsVisibleState();
            }
        }

        public void BeginUpdate() { this.updateCount++; }

        public void EndUpdate() { this.EndUpdate(true); }

        public virtual void EndUpdate(bool invalidate)
        {
            if (this.updateCount > 0) this.updateCount--;
            if (invalidate && this.updateCount == 0) this.InvalidateControls();
        }

        protected abstract void InvalidateControls();
        protected abstract void DirtyChildElements();
        protected abstract void ChangeControlsVisibleState();
        protected abstract void ChangeControlsEnabledState();

        protected virtual AppStyling.ComponentRole CreateComponentRole() { return null; }

        public event PropertyChangedEventHandler PropertyChanged;

        protected void NotifyPropChange(object propId)
        {
            this.OnPropertyChanged(new PropertyChangedEventArgs(new PropChangeInfo(this, propId)));
        }

        protected virtual void OnPropertyChanged(PropertyChangedEventArgs e)
        {
            PropertyChangedEventHandler h = this.PropertyChanged;
            if (h != null) h(this, e);
        }

        protected override void Dispose(bool disposing)
        {
            this.isDisposing = true;
            try { base.Dispose(disposing); }
            finally { this.isDisposing = false; }
        }
    }

    /// <summary>Marks a control that keeps a selection; nothing is called on it here.</summary>
    public interface ISelectionManager { }

    /// <summary>Marks a control that contains items; nothing is called on it here.</summary>
    public interface IItemContainer { }

    /// <summary>Marks a control a validator can watch; nothing is called on it here.</summary>
    public interface IValidatorClient { }

    /// <summary>What a tabbed MDI manager offers to others (the toolbars manager among them).</summary>
    public interface ITabbedMdiManager
    {
        bool Enabled { get; set; }
        Form MdiParent { get; }
        Image GetFormImage(Form mdiChildForm);
        string GetFormText(Form mdiChildForm);
        string GetFormToolTipText(Form mdiChildForm);
        Infragistics.Win.UltraWinToolbars.IToolbarsManager ToolbarsManager { get; set; }
        event EventHandler EnabledChanging;
        event EventHandler EnabledChanged;
    }
}

namespace Infragistics.Win.AppStyling
{
    /// <summary>The role under which a component would take styles from an application style library; the stand-in loads none.</summary>
    public class ComponentRole
    {
        public ComponentRole(Component component, string roleName) { this.Component = component; this.RoleName = roleName; }
        public Component Component { get; private set; }
        public string RoleName { get; private set; }
    }
}
