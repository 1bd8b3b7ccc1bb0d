using System;
using System.Reflection;
using System.Text;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.ComponentModel.Design.Serialization;
using System.Drawing.Design;
using System.Drawing;
using System.Threading;

using System.Windows.Forms;
using System.Runtime.Serialization.Formatters.Soap;
using System.Configuration;

using Infragistics.Shared;
using Infragistics.Win;
using Infragistics.Win.AppStyling;
using Infragistics.Win.IGControls;
using Infragistics.Win.UltraWinToolbars;
using Infragistics.Win.Layout;
using Infragistics.Win.UltraWinTabs;

namespace Infragistics.Win.UltraWinTabbedMdi
{
	#region UltraTabbedMdiManager class

	/// <summary>
	/// The component used to display tabs for the MdiChildren of an MdiParent window.
	/// </summary>
	public partial class UltraTabbedMdiManager : UltraComponentControlManagerBase, IUltraLicensedComponent, IImageListProvider, ISupportInitialize, ITabbedMdiManager, IPersistComponentSettings
	{
        #region RefreshSplitterIntersections

        /// <summary>
        /// Recomputes where splitter bars cross each other so each bar can draw those crossings.
        /// Every bar's old intersections are cleared first, and new ones are added only when nested
        /// groups exist and the resolved border has a nonzero width.
        /// </summary>
        private void RefreshSplitterIntersections()
        {
            // Store whether or not there are any splitters
            bool hasSplitters = this.HasNestedTabGroups;

            // Use a method to resolve the border style
            UIElementBorderStyle splitterResolvedBorderStyle = this.SplitterBorderStyleResolved;

            // Cached the calculated splitter thickness so we can use its value later
            int splitterThickness = DrawUtility.CalculateBorderWidths(splitterResolvedBorderStyle, Border3DSide.All, null).Left;

            int penWidth;
            switch (splitterResolvedBorderStyle)
            {
                case UIElementBorderStyle.Dotted:
                case UIElementBorderStyle.Dashed:
                case UIElementBorderStyle.Solid:
                    // For line styles the pen width is the negative thickness, so the splitter
                    // rectangle shrinks across its short side instead of growing; other styles
                    // keep that side unchanged.
                    penWidth = -splitterThickness;
                    break;
                default:
                    penWidth = 0;
                    break;
            }

            foreach (MdiTabGroup tabGroup in this.TabGroups.GetNestedTabGroups(false))
            {
                SplitterBarControl splitterControl = this.SplitterControls[tabGroup] as SplitterBarControl;

                if (splitterControl != null)
                {
                    //might not be visible in the bar
                    splitterControl.RemoveIntersections();

                    if (hasSplitters && splitterThickness > 0)
                    {
                        Rectangle splitterRect = this.TabGroupManager.GetSplitterControlRectangle(tabGroup);

                        if (splitterControl.Orientation == Orientation.Vertical)
                        {
                            // A vertical splitter is extended by one thickness at top and bottom
                            // so it reaches into any crossing splitter, and narrowed or kept
                            // across its width by the pen width.
                            splitterRect.Inflate(penWidth, splitterThickness);
                        }
                        else
                        {
                            // A horizontal splitter is extended by one thickness at left and right
                            // so it reaches into any crossing splitter, and narrowed or kept
                            // across its height by the pen width.
                            splitterRect.Inflate(splitterThickness, penWidth);
                        }

                        MdiTabGroup parentGroup = tabGroup.Parent;

                        MdiTabGroup foundV = null;
                        MdiTabGroup foundH = null;

                        // The walk up the tree stops once an intersection has been recorded on
                        // both sides, or when the root is passed; only ancestors whose orientation
                        // differs from this splitter can cross it.
                        while (parentGroup != null && (foundV == null || foundH == null))
                        {
                            //  If the orientation is different we can have splitter intersections
                            if (parentGroup.ParentOrientation != splitterControl.Orientation)
                            {
                                if (null == foundV)
                                {
                                    foundV = AddSplitterIntersection(parentGroup, RelativePosition.BeforeBegin, splitterRect);
                                }

                                if (null == foundH)
                                {
                                    foundH = AddSplitterIntersection(parentGroup, RelativePosition.AfterEnd, splitterRect);
                                }
                            }

                            //  Move up the hierarchy.
                            parentGroup = parentGroup.Parent;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Records splitterRect as an intersection on the splitter of the group before tabGroup
        /// (BeforeBegin) or of tabGroup itself (AfterEnd). Returns null when no such splitter
        /// exists, so the caller keeps looking higher up the tree; otherwise returns the group that
        /// was examined, even if the rectangles did not overlap.
        /// </summary>
        private MdiTabGroup AddSplitterIntersection(MdiTabGroup tabGroup, RelativePosition relativePosition, Rectangle splitterRect)
        {
            MdiTabGroup tabGroupToAdjust;

            if (relativePosition == RelativePosition.BeforeBegin) // Top or Left
            {
                tabGroupToAdjust = this.TabGroupFromPosition(tabGroup, MdiTabGroupPosition.Previous);

                // TabGroupFromPosition hands back the same group when there is no previous
                // sibling, and in that case there is no splitter before it.
                if (tabGroupToAdjust == tabGroup)
                    return null;
            }
            else // Bottom or Right
            {
                if (TabGroupManager.NeedsSplitter(tabGroup) == false)
                    return null;

                tabGroupToAdjust = tabGroup;
            }

            Rectangle rect = this.TabGroupManager.GetSplitterControlRectangle(tabGroupToAdjust);

            // An empty rectangle means the group has no splitter placed at the moment, so nothing
            // is added.
            if (rect.IsEmpty == false && splitterRect.IntersectsWith(rect))
            {
                SplitterBarControl child = this.SplitterControls[tabGroupToAdjust] as SplitterBarControl;

                child.AddIntersection(splitterRect);
            }

            return tabGroupToAdjust;
        }

        #endregion RefreshSplitterIntersections	

        #region InvalidateControls

        /// <summary>
        /// Shared helper for the invalidate and dirty overrides. The flags choose which controls
        /// are touched (tab group controls, splitter controls or both) and whether elements are
        /// re-dirtied or only repainted.
        /// </summary>
        private void InvalidateControls(bool dirtyChildElements, bool invalidate, bool splitterControls, bool tabGroupControls)
        {
            if (tabGroupControls)
            {
                foreach (MdiTabGroupControl control in this.TabGroupControls.Values)
                {
                    UIElement uielement = ((IUltraControlElement)control).MainUIElement;
                    if (uielement != null)
                    {
                        if (dirtyChildElements)
                        {
                            // An element that is drawing right now, or whose control has no handle
                            // yet, is only dirtied and not invalidated, so a paint is never
                            // requested in the middle of a paint or before the window exists.
                            bool invalidateElement = invalidate && uielement.Control.IsHandleCreated && !uielement.IsDrawing;
                            uielement.DirtyChildElements(invalidateElement);
                        }
                        else
                        {
                            if (invalidate && uielement.Control.IsHandleCreated)
                                uielement.Invalidate(false);
                        }
                    }
                }
            }

            if (splitterControls)
            {
                foreach (SplitterBarControl control in this.SplitterControls.Values)
                {
                    UIElement uielement = ((IUltraControlElement)control).MainUIElement;
                    if (uielement != null)
                    {
                        if (dirtyChildElements)
                        {
                            bool invalidateElement = invalidate && uielement.Control.IsHandleCreated && !uielement.IsDrawing;
                            uielement.DirtyChildElements(invalidateElement);
                        }
                        else
                        {
                            if (invalidate && uielement.Control.IsHandleCreated)
                                uielement.Invalidate(false);
                        }
                    }
                }
            }
        }
        #endregion InvalidateControls

        /// <summary>
        /// This method initializes the context menu for a tab.
        /// </summary>
        /// <param name="tab">The tab to create the context menu for.</param>
        /// <param name="menuType">The type of context menu to create, this will define which items are available.</param>
        private void InitializeTabContextMenu(MdiTab tab, MdiTabContextMenu menuType)
        {
            // Clear the old menu item in all cases, don't need another branch for it.
            this.TabContextMenuManager.MenuItems.Clear();

            // Because the items were cleared above, a tab with no group ends up with an empty menu
            // and nothing is shown.
            if (null == tab || null == tab.TabGroup)
                return;

            MdiTabGroup tabGroup = tab.TabGroup;

            // Get the adjacent tab groups
            MdiTabGroup nextGroup = tabGroup.NextLeafTabGroup;
            MdiTabGroup previousGroup = tabGroup.PreviousLeafTabGroup;

            // Cache the rules on what we can do
            bool canCreateHorizontalGroup = this.CanCreateHorizontalGroup;
            bool canCreateVerticalGroup = this.CanCreateVerticalGroup;

            bool moveToNextGroup = (nextGroup != null);
            bool moveToPreviousGroup = (previousGroup != null);
            bool canCloseTab = tab.SettingsResolved.AllowClose;
            bool canMaximize = this.AllowMaximize;

            // If there are no other tabs, there is no reason to make a new vertical of horizontal tab group.
            if (tabGroup.Tabs.Count == 1)
            {
                canCreateVerticalGroup = false;
                canCreateHorizontalGroup = false;
            }

            // If the current tab cannot be moved show no move menu items.
            if (tab.SettingsResolved.AllowDrag != MdiTabDragStyle.WithinAndAcrossGroups)
            {
                moveToNextGroup = false;
                moveToPreviousGroup = false;
                canCreateVerticalGroup = false;
                canCreateHorizontalGroup = false;
            }

            // Check if the next/previous groups allow dropping
            if (moveToNextGroup && nextGroup.SettingsResolved.AllowDrop == false)
                moveToNextGroup = false;
            if (moveToPreviousGroup && previousGroup.SettingsResolved.AllowDrop == false)
                moveToPreviousGroup = false;

            // Now decide what to show (if anything)
            switch (menuType)
            {
                case MdiTabContextMenu.Default:
                    {
                        // Add any menu items in the correct order

                        if (canCloseTab)
                        {
                            this.TabContextMenuManager.MenuItems.Add(this.GetMenuItem(MdiTabMenuItems.Close));

                            // The separator after Close is added only when at least one move or
                            // new-group item follows it, so the menu never ends with a separator.
                            if (canCreateHorizontalGroup || canCreateVerticalGroup || moveToNextGroup || moveToPreviousGroup)
                                this.TabContextMenuManager.MenuItems.Add(this.GetMenuItem(MdiTabMenuItems.CloseSeparator));
                        }

                        if (canCreateHorizontalGroup)
                            this.TabContextMenuManager.MenuItems.Add(this.GetMenuItem(MdiTabMenuItems.NewHorizontalGroup));

                        if (canCreateVerticalGroup)
                            this.TabContextMenuManager.MenuItems.Add(this.GetMenuItem(MdiTabMenuItems.NewVerticalGroup));

                        if (moveToNextGroup)
                            this.TabContextMenuManager.MenuItems.Add(this.GetMenuItem(MdiTabMenuItems.MoveToNextGroup));

                        if (moveToPreviousGroup)
                            this.TabContextMenuManager.MenuItems.Add(this.GetMenuItem(MdiTabMenuItems.MoveToPreviousGroup));

                        if (canMaximize)
                        {
                            // The separator goes in only when items come before Maximize, so a
                            // menu that holds only Maximize does not start with a separator.
                            if (this.TabContextMenuManager.MenuItems.Count > 0)
                                this.TabContextMenuManager.MenuItems.Add(this.GetMenuItem(MdiTabMenuItems.MaximizeSeparator));

                            this.TabContextMenuManager.MenuItems.Add(this.GetMenuItem(MdiTabMenuItems.Maximize));
                        }

                        break;
                    }
                case MdiTabContextMenu.Reposition:
                    {
                        // Add any menu items in the correct order

                        if (canCreateHorizontalGroup)
                            this.TabContextMenuManager.MenuItems.Add(this.GetMenuItem(MdiTabMenuItems.NewHorizontalGroup));

                        if (canCreateVerticalGroup)
                            this.TabContextMenuManager.MenuItems.Add(this.GetMenuItem(MdiTabMenuItems.NewVerticalGroup));

                        if (moveToNextGroup)
                            this.TabContextMenuManager.MenuItems.Add(this.GetMenuItem(MdiTabMenuItems.MoveToNextGroup));

                        if (moveToPreviousGroup)
                            this.TabContextMenuManager.MenuItems.Add(this.GetMenuItem(MdiTabMenuItems.MoveToPreviousGroup));

                        // The Cancel separator is left out when Cancel is the only item.
                        if (canCreateHorizontalGroup || canCreateVerticalGroup || moveToNextGroup || moveToPreviousGroup)
                            this.TabContextMenuManager.MenuItems.Add(this.GetMenuItem(MdiTabMenuItems.CancelSeparator));

                        this.TabContextMenuManager.MenuItems.Add(this.GetMenuItem(MdiTabMenuItems.Cancel));
                        break;
                    }
            }
        }

        /// <summary>
        /// Returns the MdiTabMenuItem enumeration value for the MenuItem instance
        /// </summary>
        /// <param name="menuItem">The MenuItem instance to find The MdiTabMenuItem for.</param>
        /// <returns></returns>
        internal MdiTabMenuItems GetMenuType(MenuItem menuItem)
        {
            // Indexes in menuItems line up with MdiTabMenuItems values, so the array position
            // found is the enum value. -1 is returned when nothing matches; it is not a defined
            // value.
            if (this.menuItems != null && menuItem != null)
            {
                for (int i = 0; i < this.menuItems.Length; ++i)
                {
                    if (this.menuItems[i] != null && this.menuItems[i].View == menuItem)
                        return (MdiTabMenuItems)i;
                }
            }

            return (MdiTabMenuItems)(-1);
        }

        /// <summary>
        /// Returns the MdiTabMenuItem enumeration value for the ContextMenuItem instance
        /// </summary>
        /// <param name="menuItem">The ContextMenuItem to find the &quot;MdiTabMenuItem&quot; for.</param>
        /// <returns></returns>
        internal MdiTabMenuItems GetMenuType(Infragistics.Win.IGControls.ContextMenuItem menuItem)
        {
            // The comparison here is by reference against the cached items, while the overload
            // above compares against each item's View.
            if (this.menuItems != null && menuItem != null)
            {
                for (int i = 0; i < this.menuItems.Length; ++i)
                {
                    if (this.menuItems[i] == menuItem)
                        return (MdiTabMenuItems)i;
                }
            }

            return (MdiTabMenuItems)(-1);
        }

        /// <summary>
        /// Gets the ContextMenuItem instance for the specified MdiTabMenuItem.
        /// </summary>
        /// <param name="menuItem">The UltraTabbedMdiManager specific menu item enum value.</param>
        /// <returns>The ContextMenuItem instance.</returns>
        private Infragistics.Win.IGControls.ContextMenuItem GetMenuItem(MdiTabMenuItems menuItem)
        {
            // Create the array if necessary.
            if (this.menuItems == null)
                this.menuItems = new Infragistics.Win.IGControls.ContextMenuItem[Enum.GetValues(typeof (MdiTabMenuItems)).Length];

            int itemIndex = (int)menuItem;

            // Items are created lazily and then reused. The text is read again on every call so it
            // stays in step with the current localized resources, and the Maximize check mark
            // follows the current maximized state.
            if (this.menuItems[itemIndex] == null)
            {
                // Create any items that haven't been created yet.
                switch (menuItem)
                {
                    case MdiTabMenuItems.Close:
                        this.menuItems[itemIndex] = new Infragistics.Win.IGControls.ContextMenuItem(SR.GetString("MenuItemClose"), this.MenuItemClickHandler);
                        break;
                    case MdiTabMenuItems.CloseSeparator:
                        this.menuItems[itemIndex] = IGControls.ContextMenuManager.CreateSeparator();
                        break;
                    case MdiTabMenuItems.NewHorizontalGroup:
                        this.menuItems[itemIndex] = new Infragistics.Win.IGControls.ContextMenuItem(SR.GetString("MenuItemNewHorizontalGroup"), this.MenuItemClickHandler);
                        this.menuItems[itemIndex].Image = this.NewHorizontalGroupImage;
                        break;
                    case MdiTabMenuItems.NewVerticalGroup:
                        this.menuItems[itemIndex] = new Infragistics.Win.IGControls.ContextMenuItem(SR.GetString("MenuItemNewVerticalGroup"), this.MenuItemClickHandler);
                        this.menuItems[itemIndex].Image = this.NewVerticalGroupImage;
                        break;
                    case MdiTabMenuItems.MoveToNextGroup:
                        this.menuItems[itemIndex] = new Infragistics.Win.IGControls.ContextMenuItem(SR.GetString("MenuItemMoveToNextGroup"), this.MenuItemClickHandler);
                        break;
                    case MdiTabMenuItems.MoveToPreviousGroup:
                        this.menuItems[itemIndex] = new Infragistics.Win.IGControls.ContextMenuItem(SR.GetString("MenuItemMoveToPreviousGroup"), this.MenuItemClickHandler);
                        break;
                    case MdiTabMenuItems.CancelSeparator:
                        this.menuItems[itemIndex] = IGControls.ContextMenuManager.CreateSeparator();
                        break;
                    case MdiTabMenuItems.Cancel:
                        this.menuItems[itemIndex] = new Infragistics.Win.IGControls.ContextMenuItem(SR.GetString("MenuItemCancel"), this.MenuItemClickHandler);
                        break;
                    case MdiTabMenuItems.Maximize:
                        this.menuItems[itemIndex] = new Infragistics.Win.IGControls.ContextMenuItem(SR.GetString("MenuItemMaximize"), this.MenuItemClickHandler);
                        this.menuItems[itemIndex].Checked = this.IsActiveTabGroupMaximized;
                        break;
                    case MdiTabMenuItems.MaximizeSeparator:
                        this.menuItems[itemIndex] = IGControls.ContextMenuManager.CreateSeparator();
                        break;
                }

                // Hooking disposal lets the cache slot be cleared when the item goes away, so a
                // new item is created on the next request.
                this.menuItems[itemIndex].SubObjectDisposed += this.MenuItemDisposedHandler;
            }
            else
            {
                // Update any items that already exist and don't need to be recreated.
                switch (menuItem)
                {
                    case MdiTabMenuItems.Close:
                        this.menuItems[itemIndex].Text = SR.GetString("MenuItemClose");
                        break;
                    case MdiTabMenuItems.NewHorizontalGroup:
                        this.menuItems[itemIndex].Text = SR.GetString("MenuItemNewHorizontalGroup");
                        break;
                    case MdiTabMenuItems.NewVerticalGroup:
                        this.menuItems[itemIndex].Text = SR.GetString("MenuItemNewVerticalGroup");
                        break;
                    case MdiTabMenuItems.MoveToNextGroup:
                        this.menuItems[itemIndex].Text = SR.GetString("MenuItemMoveToNextGroup");
                        break;
                    case MdiTabMenuItems.MoveToPreviousGroup:
                        this.menuItems[itemIndex].Text = SR.GetString("MenuItemMoveToPreviousGroup");
                        break;
                    case MdiTabMenuItems.Cancel:
                        this.menuItems[itemIndex].Text = SR.GetString("MenuItemCancel");
                        break;
                    case MdiTabMenuItems.Maximize:
                        {
                            this.menuItems[itemIndex].Text = SR.GetString("MenuItemMaximize");
                            this.menuItems[itemIndex].Checked = this.IsActiveTabGroupMaximized;
                            break;
                        }
                }
            }

            return this.menuItems[itemIndex];
        }

        /// <summary>
        /// Event handler that listens to the Popup event of the System.Windows.Forms.ContextMenu's we're using for our popup menus.
        /// </summary>
        private void OnContextMenuPopup(object sender, EventArgs e)
        {
            // This flag is set when we don't want to handle the popup event.
            // We cannot simply atttach and detach to the event because some controls
            // trigger the ShowContextMenuHelper multiple times.
            if (this.ignoreContextMenuPopup)
                return;

            if (sender == this.tabContextMenuManager)
            {
                // The tab is found from the current mouse position and not from the sender,
                // because one menu manager serves all tabs.
                MdiTab tab = this.TabFromPoint(Control.MousePosition);

                if (tab == null)
                {
                    // Clear the items in the collction so nothing will show up.
                    this.tabContextMenuManager.MenuItems.Clear();
                    return;
                }
                else
                {
                    // Create the menu
                    this.InitializeTabContextMenu(tab, MdiTabContextMenu.Default);

                    // Allow the ICustomMdiTab instance to initialize the popup.
                    ICustomMdiTab customMdiTab = tab.CustomMdiTab;
                    if (customMdiTab != null)
                        customMdiTab.InitializeMenu(this.TabContextMenuManager);

                    // Cache the tab we're getting the context menu for.
                    this.tabForContextMenu = tab;

                    // Let the developer decide the whether to show the menu, and if so, what items to display.
                    MdiTabContextMenuEventArgs eventArgs = new MdiTabContextMenuEventArgs(this, tab, this.TabContextMenuManager.ContextMenu, MdiTabContextMenu.Default);
                    this.InvokeEvent(TabbedMdiEventIds.InitializeContextMenu, eventArgs);

                    // Cancelling clears every item, including any the handler added, so the menu
                    // shows nothing.
                    if (eventArgs.Cancel)
                        this.TabContextMenuManager.MenuItems.Clear();
                }
            }
            else
            {
                this.tabForContextMenu = null;
            }
        }

        /// <summary>
        /// Event handler that handles the Click event for a MenuItem contained in the ContextMenu's we're using for the tab popup menus.
        /// </summary>
        private void OnMenuItemClick(Object sender, EventArgs e)
        {
            // A click is ignored unless a popup for a tab came first.
            if ( this.tabForContextMenu == null )
                return;

            MdiTabMenuItems type = this.GetMenuType(sender as Infragistics.Win.IGControls.ContextMenuItem);

            MdiTab tab = this.tabForContextMenu;

            if (tab == null)
                return;

            switch (type)
            {
                // Cancel only closes the menu; the return skips the activation step that the other
                // cases share.
                case MdiTabMenuItems.Cancel:
                    return;
                case MdiTabMenuItems.Close:
                    tab.Close(MdiTabCloseReason.CloseMenuItem);
                    break;
                case MdiTabMenuItems.MoveToNextGroup:
                    this.MoveToGroup(tab, tab.TabGroup.NextLeafTabGroup);

                    // Also check the CanActivate property on the tab before activating it
                    if (tab.CanActivate)
                        tab.Activate();
                    break;
                case MdiTabMenuItems.MoveToPreviousGroup:
                    this.MoveToGroup(tab, tab.TabGroup.PreviousLeafTabGroup);

                    // Also check the CanActivate property on the tab before activating it
                    if (tab.CanActivate)
                        tab.Activate();
                    break;
                case MdiTabMenuItems.NewHorizontalGroup:
                    {
                        // Both new-group items place the new group after the tab's current group.
                        // The horizontal and vertical choices differ only in the orientation that
                        // is passed.
                        this.MoveToNewGroup(tab, tab.TabGroup, RelativePosition.AfterEnd, Orientation.Horizontal);

                        // Also check the CanActivate property on the tab before activating it
                        if (tab.CanActivate)
                            tab.Activate();
                        break;
                    }
                case MdiTabMenuItems.NewVerticalGroup:
                    {
                        this.MoveToNewGroup(tab, tab.TabGroup, RelativePosition.AfterEnd, Orientation.Vertical);

                        // Also check the CanActivate property on the tab before activating it
                        if (tab.CanActivate)
                            tab.Activate();
                        break;
                    }
                case MdiTabMenuItems.Maximize:
                    {
                        this.IsActiveTabGroupMaximized = !this.IsActiveTabGroupMaximized;
                        break;
                    }
            }
        }

        /// <summary>
        /// Called when one of our ContextMenuItems gets disposed.
        /// </summary>
        /// <param name="notifier"></param>
        private void OnMenuItemDisposed(SubObjectBase notifier)
        {
            // make sure that we don't provoke an exception
            // here if a non-menuitem is passed in...
            // We do this because when we set the ContextMenu
            // to null, it tells us to dispose it - but we do
            // not own it, so we do not want to dispose it here
            // in such a scenario...
            Infragistics.Win.IGControls.ContextMenuItem menuItem = notifier as Infragistics.Win.IGControls.ContextMenuItem;

            if (menuItem == null)
                return;

            // The handler is unhooked first, so the slot is cleared once for this item.
            menuItem.SubObjectDisposed -= this.MenuItemDisposedHandler;

            // The click handler is left alone while the manager itself is being disposed.
            if (this.IsDisposing == false)
            {
                try
                {
                    menuItem.Click -= this.MenuItemClickHandler;
                }
                catch (System.NullReferenceException)
                {
                    // The menu item may already have released its event storage,
                    // in which case unhooking the handler throws.
                }
            }

            MdiTabMenuItems type = this.GetMenuType(menuItem);
            // Only slots for items found in the cache are cleared; a menu item that is not cached
            // maps to -1 and is skipped.
            if (Enum.IsDefined(typeof(MdiTabMenuItems), type))
                this.menuItems[(int)type] = null;
        }

        #region CanSetAllowDrop

        /// <summary>
        /// Setting AllowDrop needs an STA thread, because OLE drag and drop registration requires
        /// one; at design time it is never set.
        /// </summary>
        private bool CanSetAllowDrop
        {
            get
            {
                // Check for sta compliance for following property setting.
                // Exception: The 'ApartmentState' property can be set only
                // when the thread is unstarted or running
                return !this.DesignMode && Thread.CurrentThread.GetApartmentState() == ApartmentState.STA;
            }
        }

        #endregion CanSetAllowDrop

        #region InitializeAllowDrop

        /// <summary>
        /// This method sets the AllowDrop property of each tab group control.
        /// </summary>
        private void InitializeAllowDrop(bool value)
        {
            // The flag is not stored here, so calls made during initialization or at design time
            // have no effect on the controls.
            if (this.IsInitializing || this.DesignMode)
                return;

            if (!this.CanSetAllowDrop)
                return;

            // Iterate the collection and reset the Control values as necessary.
            foreach (MdiTabGroupControl control in this.TabGroupControls.Values)
                ((Control)control).AllowDrop = value;
        } 
        #endregion InitializeAllowDrop

        #region ViewStyleChangeDirtyHelper

        // Created a helper method so this code can be reused
        private void ViewStyleChangeDirtyHelper()
        {
            // clear cached property values in the style providers
            StyleUtils.DirtyCachedPropertyVals(this);

            // Changing the view style can change fonts and every metric, so all tab groups are
            // fully re-measured before anything is repainted.
            this.DirtyTabGroups(MdiTabGroup.TabManagerChangeType.AllMetrics | MdiTabGroup.TabManagerChangeType.Font);
            this.InvalidateControls();

            this.NotifyPropChange(TabbedMdiPropertyIds.ViewStyle);
        } 
        #endregion // ViewStyleChangeDirtyHelper

        #region OnOffice2007ColorSchemeChanged

        private void OnOffice2007ColorSchemeChanged(object sender, EventArgs e)
        {
            // A color scheme change matters only when the resolved view style is Office2007.
            if (this.ViewStyleResolved == ViewStyle.Office2007)
                this.ViewStyleChangeDirtyHelper();
        } 
        #endregion OnOffice2007ColorSchemeChanged
        
        #region IImageListProvider Members

        ImageList IImageListProvider.ImageList
        {
            get { return this.imageList; }
        }

        #endregion

        #region ISupportInitialize Members

        void ISupportInitialize.BeginInit()
        {
            this.isInitializing = true;

            this.OnBeginInit();
        }

        void ISupportInitialize.EndInit()
        {
            // Initialization is marked finished before the MDI parent is hooked, so code that
            // checks IsInitializing during hooking sees the component as ready.
            this.isInitializing = false;

            this.HookMdiParent();

            this.OnEndInit();
        }

        #endregion

        #region About

        [DesignOnly(true)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [LocalizedDescription("LD_MenuItemInfo_P_About")]
        [LocalizedCategory("LC_Design")]
        [ParenthesizePropertyName(true)]
        [Editor(typeof(AboutDialogEditor), typeof(UITypeEditor))]
        [MergableProperty(false)]
        public object About
        {
            get
            {
                // The property exists only so the designer can open the about dialog; it holds no
                // value.
                return null;
            }
        }
        #endregion

        #region IUltraLicensedComponent Members

        UltraLicense IUltraLicensedComponent.License
        {
            get { return this.license; }
        }
        #endregion //IUltraLicensedComponent

        #region ITabbedMdiManager Members

        bool ITabbedMdiManager.Enabled
        {
            get { return base.Enabled; }
            set { base.Enabled = value; }
        }

        Form ITabbedMdiManager.MdiParent
        {
            get { return this.MdiParent; }
        }

        // Returns the image, text and tooltip a tab shows for an mdi child form.
        //
        Image ITabbedMdiManager.GetFormImage( Form mdiChildForm )
        {
            MdiTab tab = this.GetTabFromForm( mdiChildForm );
            // A form that has no tab gives a null image and empty text and tooltip, never null
            // strings.
            return null != tab ? tab.GetResolvedImage( ) : null;
        }

        string ITabbedMdiManager.GetFormText( Form mdiChildForm )
        {
            MdiTab tab = this.GetTabFromForm( mdiChildForm );
            return null != tab ? tab.TextResolved : string.Empty;
        }

        string ITabbedMdiManager.GetFormToolTipText( Form mdiChildForm )
        {
            MdiTab tab = this.GetTabFromForm( mdiChildForm );
            return null != tab ? tab.ToolTipResolved : string.Empty;
        }

        IToolbarsManager ITabbedMdiManager.ToolbarsManager
        {
            get
            {
                return this.toolbarsManager;
            }
            set
            {
                if ( this.toolbarsManager != value )
                {
                    this.toolbarsManager = value;
                }
            }
        }
        #endregion

        #region EventEnabledChanging

        /// <summary>
        /// Occurs before the enabled state of the manager changes.
        /// </summary>
        event EventHandler ITabbedMdiManager.EnabledChanging
        {
            add { base.Events.AddHandler(EventEnabledChanging, value); }
            remove { base.Events.RemoveHandler(EventEnabledChanging, value); }
        }

        #endregion //EventEnabledChanging

        #region EventEnabledChanged

        /// <summary>
        /// Occurs after the enabled state of the manager has changed.
        /// </summary>
        event EventHandler ITabbedMdiManager.EnabledChanged
        {
            add { base.Events.AddHandler(EventEnabledChanged, value); }
            remove { base.Events.RemoveHandler(EventEnabledChanged, value); }
        }

        #endregion //EventEnabledChanged

        #region LoadComponentSettings

        /// <summary>
        /// Loads the component settings from the underlying settings storage, provided the SaveSettings property is set to true. Automaitically called on initialization of the component if the SaveSettings property is set to true.
        /// </summary>
        public void LoadComponentSettings()
        {
            bool loaded = false;
            bool triedBinary = false;
            bool triedXml = false;

            bool isBinary = true;
            // Binary is the default format for any value other than Xml.
            switch (this.saveSettingsFormat)
            {
                case SaveSettingsFormat.Binary:
                    isBinary = true;
                    break;

                case SaveSettingsFormat.Xml:
                    isBinary = false;
                    break;
            }

            if (isBinary == true)
            {
                triedBinary = true;
                loaded = this.LoadComponentSettingsFromBinary();

                // When the chosen format holds no data that can be read, the other format is tried
                // once. The tried flags make sure each loader runs at most once.
                if (loaded == false && triedXml == false)
                    this.LoadComponentSettingsFromXml();
            }
            else
            {
                triedXml = true;
                loaded = this.LoadComponentSettingsFromXml();

                if (loaded == false && triedBinary == false)
                    this.LoadComponentSettingsFromBinary();
            }
        }

        private bool LoadComponentSettingsFromBinary()
        {
            // Load from BinaryData
            bool isLoaded = false;

            byte[] data = this.Settings.BinaryData;
            // Stored data that is empty or missing counts as not loaded, so the caller falls back
            // to the other format.
            if (data != null && data.Length > 0)
            {
                using (System.IO.MemoryStream stream = new System.IO.MemoryStream())
                {
                    stream.Write(data, 0, data.Length);
                    stream.Position = 0;

                    try
                    {
                        this.LoadFromBinary(stream);
                        isLoaded = true;
                    }
                    catch
                    {
                    }
                }
            }

            return isLoaded;
        }
        #endregion

        #region ResetComponentSettings

        /// <summary>
        /// Resets the component settings that are contained in the underlying settings storage. Automatically performs a Save operation after the reset.
        /// </summary>
        public void ResetComponentSettings()
        {
            this.Settings.Reset();
        }
        #endregion

        #region SaveComponentSettings

        /// <summary>
        /// Saves the component settings in the underlying persistence storage. Prior to saving the settings, the component will check if the SaveSettings property is set to true. Automaitically called on disposal of the therad static instance of the component.
        /// </summary>
        public void SaveComponentSettings()
        {
            using (System.IO.MemoryStream memoryStream = new System.IO.MemoryStream())
            {
                // Decide on the format to save in
                bool isBinary = true;
                SaveSettingsFormat format = this.saveSettingsFormat;

                switch (format)
                {
                    case SaveSettingsFormat.Binary:
                        isBinary = true;
                        break;

                    case SaveSettingsFormat.Xml:
                        isBinary = false;
                        break;
                }

                if (isBinary == true)
                {
                    // The stream is rewound after writing so its whole contents can be read back
                    // out.
                    this.SaveAsBinary(memoryStream);
                    memoryStream.Position = 0;

                    Byte[] data = new Byte[memoryStream.Length];
                    memoryStream.Read(data, 0, (int)memoryStream.Length);

                    this.Settings.BinaryData = data;
                    this.Settings.Save();
                }
                else
                {
                    // Only the selected format is written. The other stored value is left as it
                    // was, which is why loading can still fall back to it.
                    this.SaveAsXml(memoryStream);
                    memoryStream.Position = 0;

                    System.IO.StreamReader xmlReader = new System.IO.StreamReader(memoryStream);
                    this.Settings.XmlData = xmlReader.ReadToEnd();
                    this.Settings.Save();
                }
            }
        }
        #endregion

        #region SaveSettings

        /// <summary>
        /// Gets/sets whether the component should save and read its settings from the settings storage.
        /// </summary>
        [DefaultValue(false)]
        [LocalizedDescription("LD_UltraTabbedMdiManager_P_SaveSettings")]
        [LocalizedCategory("LC_Serialization")]
        public bool SaveSettings
        {
            get { return this.saveSettings; }
            set { this.saveSettings = value; }
        }
        #endregion // SaveSettings

        #region SettingsKey

        /// <summary>
        /// Gets/sets the unique key for this component instance. The component will use this key to list its settings within the underlying settings storage.
        /// </summary>
        [LocalizedDescription("LD_UltraTabbedMdiManager_P_SettingsKey")]
        [LocalizedCategory("LC_Serialization")]
        public string SettingsKey
        {
            get { return this.settingsKey; }
            set { this.settingsKey = value; }
        }
        #endregion 

        #region Visible

        /// <summary>
        /// Use the Enabled property to programmatically turn the manager on and off.
        /// </summary>
        [Browsable(false),
        EditorBrowsable(EditorBrowsableState.Never)]
        public override bool Visible
        {
            get
            {
                return base.Visible;
            }
            set
            {
                // Use Enabled to turn the manager on and off; setting Visible always throws.
                throw new NotSupportedException(SR.GetString("LE_V2_Exception_48"));
            }
        }
        #endregion //Visible

        #region InvalidateControls method overrides
        /// <summary>
        /// Invalidates the manager
        /// </summary>
        protected override void InvalidateControls()
        {
            this.InvalidateControls(false, true, true, true);
        }

        /// <summary>
        /// Dirties the elements of the manager
        /// </summary>
        protected override void DirtyChildElements()
        {
            this.InvalidateControls(true, true, true, true);
        }

        /// <summary>
        /// Changes the visibility of all the controls in the collection.
        /// </summary>
        protected override void ChangeControlsVisibleState()
        {
            throw new NotSupportedException(SR.GetString("LE_V2_Exception_48"));
        }

        /// <summary>
		/// Toggles the manager instance between enabled and disabled states.
		/// </summary>
		protected override void ChangeControlsEnabledState()
		{
			// Enabling and disabling are ignored during initialization; EndInit does the hooking
			// for the state in effect.
			if (this.IsInitializing) 
				return;

            EventHandler handler;

			// Invoke the PreEnabled event
			handler = (EventHandler)base.Events[EventEnabledChanging];
			if (handler != null)
				handler(this, new EventArgs());

			// Iterate each tab group and "initialize" the MdiChildForm(s) in each tab.
			if (this.Enabled)
				this.InitializeMdiTabForms(false);
			else
				this.InitializeMdiTabForms(true);

			// When enabling, the tab group controls are created before the splitters, and when
			// disabling the splitters are removed first, so splitters never exist without the
			// group controls they sit between.
			if (this.Enabled)
			{
				this.CreateTabGroupControls();
				this.CreateSplitterControls();
			}
			else
			{
				this.RemoveSplitterControls();
				this.RemoveTabGroupControls();
			}

			// Invoke the Enabled Changed event
			handler = (EventHandler)base.Events[EventEnabledChanged];
			if (handler != null)
				handler(this, new EventArgs());

            this.UpdateBorderStyle();

			// The groups are laid out only after both kinds of control exist and the border style
			// has been updated.
			if (this.Enabled)
				this.PositionAndSizeTabGroups();

			// When the manager is disabled, the child forms are arranged in cascade.
			if (!this.Enabled)
				mdiClient.LayoutMdi(MdiLayout.Cascade);
		}
        #endregion //InvalidateControls method overrides

        #region EndUpdate
        ///<summary>
		/// Signals the object that manager updates are concluded. Optionally invalidates all controls associated with this instance.
		/// </summary>
		/// <param name="invalidate">A flag indicating if the controls should be invalidated.</param>
		/// <seealso cref="BeginUpdate"/>
		public override void EndUpdate(bool invalidate)
        {
            base.EndUpdate(invalidate);

            // Changes made during the update may have left the tab group
            // controls outdated, so position and size them now.
            this.PositionAndSizeTabGroups();
        }

		#endregion //EndUpdate

		#region OnPropertyChanged
		/// <summary>
		/// Invoked when a property changes on the any of the objects that this manager is providing UI for.
		/// Derived classes also override this method to maintain correct UI with objects that the
		/// derived classes are providing UI for.
		/// </summary>
		/// <param name="e">The detailed information on the property change</param>
		/// <seealso cref="PropertyChangedEventArgs"/>
		/// <seealso cref="PropChangeInfo"/>
		/// <seealso cref="ControlUIElementBase"/>
		protected override void OnPropertyChanged( PropertyChangedEventArgs e )
		{
            if (e.ChangeInfo.PropId is TabbedMdiPropertyIds)
            {
                TabbedMdiPropertyIds prop = (TabbedMdiPropertyIds)e.ChangeInfo.PropId;
                switch (prop)
                {
                    case TabbedMdiPropertyIds.ImageSize:
                        {
                            if (this.HasTabGroups)
                            {
                                // Group tabs and hidden tabs both drop their cached icon images,
                                // so the images are built again at the new size.
                                foreach (MdiTabGroup tabGroup in this.TabGroups.GetNestedTabGroups(true))
                                {
                                    // Use the for loop instead to include new tabs.
                                    for (int i = 0; i < tabGroup.Tabs.Count; i++)
                                    {
                                        MdiTab tab = tabGroup.Tabs[i];

                                        tab.DisposeIconImage();
                                    }
                                }
                            }

                            foreach (MdiTab tab in this.HiddenTabs)
                            {
                                tab.DisposeIconImage();
                            }                        
                            
                            break;
                        }
                    case TabbedMdiPropertyIds.SplitterAppearance:
                        {
                            // A splitter appearance change repaints only the splitter controls and
                            // leaves the tab group controls alone.
                            this.InvalidateControls(false, true, true, false);

                            break;
                        }
                }
            }

			base.OnPropertyChanged( e );
		}
		#endregion //OnPropertyChanged

        #region CreateComponentRole

        /// <summary>
        /// Creates the component role that is used for applying styles for the current AppStyling.ThemeManager.ActiveTheme.
        /// </summary>
        /// <returns>The newly created component role.</returns>
        protected override Infragistics.Win.AppStyling.ComponentRole CreateComponentRole()
        {
            return new Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManagerRole(this);
        }
        #endregion CreateComponentRole

        #region InitializeContextMenu
        /// <summary>
		/// Occurs when the context menu is about to be displayed.
		/// </summary>
		[LocalizedDescription("LD_UltraTabbedMdiManager_E_InitializeContextMenu")]
		[LocalizedCategory("LC_Behavior")]
		public event MdiTabContextMenuEventHandler InitializeContextMenu
		{
			add    { base.Events.AddHandler(EventInitializeContextMenu, value); }
			remove { base.Events.RemoveHandler(EventInitializeContextMenu, value); }
		}
		#endregion //InitializeContextMenu

		#region InitializeTab
		/// <summary>
		/// Occurs when a tab is initialized.
		/// </summary>
		[LocalizedDescription("LD_UltraTabbedMdiManager_E_InitializeTab")]
		[LocalizedCategory("LC_Appearance")]
		public event MdiTabEventHandler InitializeTab
		{
			add    { base.Events.AddHandler(EventInitializeTab, value); }
			remove { base.Events.RemoveHandler(EventInitializeTab, value); }
		}
		#endregion //InitializeTab

		#region InitializeTabGroup
		/// <summary>
		/// Occurs when a tab group is initialized.
		/// </summary>
		[LocalizedDescription("LD_UltraTabbedMdiManager_E_InitializeTabGroup")]
		[LocalizedCategory("LC_Appearance")]
		public event MdiTabGroupEventHandler InitializeTabGroup
		{
			add    { base.Events.AddHandler(EventInitializeTabGroup, value); }
			remove { base.Events.RemoveHandler(EventInitializeTabGroup, value); }
		}
		#endregion //InitializeTabGroup
    }
	#endregion UltraTabbedMdiManager class
}
