/*
 * Builds and drives the right-click and quick-customize menus of the explorer bar, and carries out
 * the actions chosen from them. The item, navigation and "other" menu managers are created once on
 * first access and then kept; the quick-customize manager is cleared and rebuilt on every access.
 * Menu entries are told apart by their MergeOrder: fixed entries use values mapped from
 * ContextMenuItemType, and per-group entries use a base constant plus the group's index. Handlers
 * act on the group or item stored in LastContextMenuGroup or LastContextMenuItem, so those must be
 * set before the menu is shown. Each getter also copies the control's touch-metrics and
 * RightToLeft settings onto the manager, so a reused menu follows the control's current state.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

using Infragistics.Shared;
using Infragistics.Win;
using Infragistics.Shared.Serialization;
using Infragistics.Win.IGControls;
using Infragistics.Win.UltraMessageBox;
using Infragistics.Win.Touch;
using Infragistics.Win.Notifications;
using System.Configuration;

namespace Infragistics.Win.UltraWinExplorerBar
{
	#region UltraExplorerBar Class

	public partial class UltraExplorerBar : UltraControlBase,
									  Infragistics.Shared.IUltraLicensedComponent,
									  IImageListProvider,
									  System.ComponentModel.ISupportInitialize,
									  Infragistics.Shared.Serialization.ICodeDomSerializableEX,
									  Infragistics.Shared.Serialization.ICodeDomSerializable,
                                      ISelectionManager,
                                      IItemContainer,
                                      IPersistComponentSettings,
                                      IValidatorClient,
                                      IGestureConsumer,
                                      INotificationBadgeSettingsOwner
	{

        #region Context Menus

            #region ItemContextMenuManager

        /// <summary>
        /// Returns the menu for an item. The manager and its Remove and Rename entries are built on
        /// the first read only, but the Enabled state of each entry is worked out again on every
        /// read from the current LastContextMenuItem. Read this property after LastContextMenuItem
        /// is set, so the menu matches the item that was clicked.
        /// </summary>
        internal Infragistics.Win.IGControls.ContextMenuManager ItemContextMenuManager
        {
            get
            {
                #region Lazy create the context menu manager for group header and items

                // Lazy creation means the two entries are added exactly once; a second read finds
                // the manager in place and skips straight to the Enabled update.
                if (this.itemContextMenuManager == null)
                {
                    this.itemContextMenuManager = new Infragistics.Win.IGControls.ContextMenuManager();

                    #region Remove Item context menu item

                    Infragistics.Win.IGControls.ContextMenuItem contextMenuItemRemoveItem = null;
                    contextMenuItemRemoveItem = new Infragistics.Win.IGControls.ContextMenuItem(SR.GetString("ContextMenu_RemoveItem"),
                        new System.EventHandler(this.OnContextMenuRemoveItem));

                    // The MergeOrder value is the only tag the update loop below uses to find this
                    // entry again, so it must stay distinct from the Rename entry's value.
                    contextMenuItemRemoveItem.MergeOrder = UltraExplorerBarUtility.ContextMenuItemTypeToMergeOrder(ContextMenuItemType.RemoveItem);

                    itemContextMenuManager.MenuItems.Add(contextMenuItemRemoveItem);
                    #endregion // Remove Item context menu item
                    #region Rename Item context menu item

                    Infragistics.Win.IGControls.ContextMenuItem contextMenuItemRenameItem = null;
                    contextMenuItemRenameItem = new Infragistics.Win.IGControls.ContextMenuItem(SR.GetString("ContextMenu_RenameItem"),
                        new System.EventHandler(this.OnContextMenuRenameItem));

                    contextMenuItemRenameItem.MergeOrder = UltraExplorerBarUtility.ContextMenuItemTypeToMergeOrder(ContextMenuItemType.RenameItem);

                    itemContextMenuManager.MenuItems.Add(contextMenuItemRenameItem);
                    #endregion // Rename Item context menu item
                #endregion // Lazy create the context menu manager for group header and items
                }

                #region Update context menu item's Enabled property

                // Entries are matched by MergeOrder rather than by position or text, so the order
                // of the entries or their localized captions can change without breaking this
                // update.
                foreach (Infragistics.Win.IGControls.ContextMenuItem contextMenuItem in this.itemContextMenuManager.MenuItems)
                {
                    if (contextMenuItem.MergeOrder == UltraExplorerBarUtility.ContextMenuItemTypeToMergeOrder(ContextMenuItemType.RemoveItem))
                    {
                        // Remove needs a current item that is not being edited. If the item has
                        // become disabled, the LastContextMenuItem getter returns null, so the
                        // entry is disabled as well.
                        contextMenuItem.Enabled = this.LastContextMenuItem != null && !this.LastContextMenuItem.IsInEditMode;
                    }

                    if (contextMenuItem.MergeOrder == UltraExplorerBarUtility.ContextMenuItemTypeToMergeOrder(ContextMenuItemType.RenameItem))
                    {
                        // Rename needs an item whose resolved settings allow editing, that is not
                        // styled as a separator, and that is not already in edit mode. If any of
                        // these checks fails, the entry is greyed out.
                        contextMenuItem.Enabled = this.LastContextMenuItem != null && this.LastContextMenuItem.SettingsResolved.AllowEdit
                            && this.LastContextMenuItem.SettingsResolved.Style != ItemStyle.Separator && !this.LastContextMenuItem.IsInEditMode;
                    }
                }
                #endregion // Update context menu item's Enabled property

                // Copied on every read, not only at creation, so a change to the control's touch
                // setting after the first use still reaches the cached menu.
                this.itemContextMenuManager.TouchMetricsEnabled = this.AreTouchMetricsEnabled;

                this.itemContextMenuManager.RightToLeft = this.RightToLeft;

                return this.itemContextMenuManager;
            }
        }

            #endregion // ItemContextMenuManager
            #region LastContextMenuGroup

        /// <summary>
        /// Holds the group the last group menu was opened for. Reading it clears the stored group
        /// once the group is no longer EnabledResolved, so every later read returns null until a
        /// new group is assigned.
        /// </summary>
        internal UltraExplorerBarGroup LastContextMenuGroup
        {
            get
            {
                // The clearing persists: if a group is disabled and then enabled again, it does
                // not come back here, because the field was already set to null.
                if (this.lastContextMenuGroup != null
                    && !this.lastContextMenuGroup.EnabledResolved)
                {
                    this.lastContextMenuGroup = null;
                }

                return this.lastContextMenuGroup;
            }

            set
            {
                // The setter stores any value without checks; the checks happen only on read.
                this.lastContextMenuGroup = value;
            }

        }

            #endregion // LastContextMenuGroup
            #region LastContextMenuItem

        /// <summary>
        /// Holds the item the last item menu was opened for. It works like LastContextMenuGroup,
        /// but checks the item's SettingsResolved.Enabled in place of EnabledResolved.
        /// </summary>
        internal UltraExplorerBarItem LastContextMenuItem
        {
            get
            {
                // Once a read finds the item disabled, the field is set to null, and both the
                // Remove and Rename handlers then do nothing.
                if (this.lastContextMenuItem != null
                    && !this.lastContextMenuItem.SettingsResolved.Enabled)
                {
                    this.lastContextMenuItem = null;
                }

                return this.lastContextMenuItem;
            }

            set
            {
                this.lastContextMenuItem = value;
            }

        }

            #endregion // LastContextMenuItem
            #region NavigationContextMenuManager

        /// <summary>
        /// Gets the context menu manager for the groups touch navigation overflow area.
        /// </summary>
        internal Infragistics.Win.IGControls.ContextMenuManager NavigationContextMenuManager
        {
            // The two entries, "open in new window" and pane options, are added only when the
            // manager is first created. Neither entry has its Enabled state updated here.
            get
            {
                if (this.navigationContextMenuManager == null)
                {
                    this.navigationContextMenuManager = new Infragistics.Win.IGControls.ContextMenuManager();

                    Infragistics.Win.IGControls.ContextMenuItem contextMenuItem = null;

                    contextMenuItem = new Infragistics.Win.IGControls.ContextMenuItem(SR.GetString("NavigationContextMenu_OpenInNewWindow"), new System.EventHandler(this.OnNavigationContextMenuOpenInNewWindow));
                    contextMenuItem.MergeOrder = UltraExplorerBarUtility.ContextMenuItemTypeToMergeOrder(ContextMenuItemType.OpenInNewWindow);

                    this.navigationContextMenuManager.MenuItems.Add(contextMenuItem);

                    contextMenuItem = new Infragistics.Win.IGControls.ContextMenuItem(SR.GetString("NavigationContextMenu_NavigationPaneOptions"), new System.EventHandler(this.OnNavigationContextMenuNavigationPaneOptions));
                    contextMenuItem.MergeOrder = UltraExplorerBarUtility.ContextMenuItemTypeToMergeOrder(ContextMenuItemType.NavigationPaneOptions);

                    this.navigationContextMenuManager.MenuItems.Add(contextMenuItem);
                }

                // Refreshed on every read so that a cached manager still picks up later changes to
                // touch metrics and layout direction.
                this.navigationContextMenuManager.TouchMetricsEnabled = this.AreTouchMetricsEnabled;

                this.navigationContextMenuManager.RightToLeft = this.RightToLeft;

                return this.navigationContextMenuManager;
            }
        }

            #endregion // NavigationContextMenuManager

            #region NavigationOverflowAreaQuickCustomizeMenuManager

        /// <summary>
        /// Unlike the other managers, this one is emptied and filled again by
        /// PopulateQuickCustomizeMenu on every read. Each read therefore shows the groups,
        /// visibility and enabled states as they are at that moment.
        /// </summary>
        internal Infragistics.Win.IGControls.ContextMenuManager NavigationOverflowAreaQuickCustomizeMenuManager
        {
            get
            {
                if (this.navigationOverflowAreaQuickCustomizeMenuManager == null)
                {
                    this.navigationOverflowAreaQuickCustomizeMenuManager = new Infragistics.Win.IGControls.ContextMenuManager();
                }

                this.navigationOverflowAreaQuickCustomizeMenuManager.TouchMetricsEnabled = this.AreTouchMetricsEnabled;

                this.navigationOverflowAreaQuickCustomizeMenuManager.RightToLeft = this.RightToLeft;

                // Clear the menu since we're going to repopulate it
                this.navigationOverflowAreaQuickCustomizeMenuManager.MenuItems.Clear();
                // Filling runs after Clear, so the entries from the previous read are never kept,
                // and their stale group indexes cannot reach the click handlers.
                this.PopulateQuickCustomizeMenu(this.navigationOverflowAreaQuickCustomizeMenuManager);

                return this.navigationOverflowAreaQuickCustomizeMenuManager;
            }
        }

            #endregion // NavigationOverflowAreaQuickCustomizeMenuManager

            #region OnContextMenuAddGroup

        /// <summary>
        /// Groups.Add may return null. The new group is scrolled into view only when one was
        /// actually created.
        /// </summary>
        private void OnContextMenuAddGroup(object sender, System.EventArgs e)
        {
            UltraExplorerBarGroup group = this.Groups.Add();
            if (group != null)
                group.EnsureGroupInView();
        }

            #endregion // OnContextMenuAddGroup

            #region OnContextMenuRemoveGroup

        /// <summary>
        /// Removes the group the menu was opened for, after asking the user to confirm. The IndexOf
        /// check makes sure the group is still in this control's Groups collection.
        /// </summary>
        private void OnContextMenuRemoveGroup(object sender, System.EventArgs e)
        {
            if (this.LastContextMenuGroup != null &&
                this.Groups.IndexOf(this.LastContextMenuGroup) > -1)
            {
                // MessageBoxDefaultButton.Button2 makes "No" the default, so pressing Enter does
                // not remove the group.
                DialogResult ret = UltraMessageBoxManager.Show( this,
                    SR.GetString("ConfirmGroupRemove", new object[] { this.LastContextMenuGroup.Text }),
                    SR.GetString("ConfirmGroupRemoveTitle"),
                    MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2);

                if (ret == DialogResult.Yes)
                {
                    this.Groups.Remove(this.LastContextMenuGroup);
                    // The cached list of visible groups is marked dirty so that it is rebuilt
                    // without the removed group. The child UI elements are dirtied as well, so
                    // that the next paint lays them out again.
                    this.VisibleGroupsManager.VisibleGroupsDirty = true;

                    if (this.UIElement != null)
                        this.UIElement.DirtyChildElements(true);
                }
            }
        }

            #endregion // OnContextMenuRemoveGroup

            #region OnContextMenuRenameGroup

        private void OnContextMenuRenameGroup(object sender, System.EventArgs e)
        {
            // Renaming goes ahead only if the group is still attached to an explorer bar and is
            // still in this control's collection.
            if (this.LastContextMenuGroup != null &&
                this.LastContextMenuGroup.ExplorerBar != null &&
                this.Groups.IndexOf(this.LastContextMenuGroup) > -1)
            {
                this.LastContextMenuGroup.Rename();
            }
        }

            #endregion // OnContextMenuRenameGroup

            #region OnContextMenuAddItem

        /// <summary>
        /// Adds a new item to the group the menu was opened for and scrolls it into view. Nothing
        /// happens if that group is gone, or if Items.Add returns null.
        /// </summary>
        private void OnContextMenuAddItem(object sender, System.EventArgs e)
        {
            if (this.LastContextMenuGroup != null &&
                this.Groups.IndexOf(this.LastContextMenuGroup) > -1)
            {
                UltraExplorerBarItem item = this.LastContextMenuGroup.Items.Add();
                if (item != null)
                    item.EnsureItemInView(true);
            }
        }

            #endregion // OnContextMenuAddItem

            #region OnContextMenuSmallImages

        /// <summary>
        /// The five style handlers follow the same pattern. They check that the group is still
        /// present, and then change the style only if the clicked entry was not already checked.
        /// </summary>
        private void OnContextMenuSmallImages(object sender, System.EventArgs e)
        {
            if (this.LastContextMenuGroup != null &&
                this.Groups.IndexOf(this.LastContextMenuGroup) > -1)
            {
                ContextMenuItem menuItem = sender as ContextMenuItem;
                // PrepareGroupContextMenuEntries checks the entry that matches the group's
                // resolved style. Clicking the style that is already active therefore leaves
                // Settings.Style unchanged, for example a group already showing small images.
                if (menuItem != null && !menuItem.Checked)
                {
                    this.LastContextMenuGroup.Settings.Style = GroupStyle.SmallImages;
                }
            }
        }

            #endregion // OnContextMenuSmallImages

            #region OnContextMenuSmallImagesWithText

        private void OnContextMenuSmallImagesWithText(object sender, System.EventArgs e)
        {
            if (this.LastContextMenuGroup != null &&
                this.Groups.IndexOf(this.LastContextMenuGroup) > -1)
            {
                ContextMenuItem menuItem = sender as ContextMenuItem;
                if (menuItem != null && !menuItem.Checked)
                {
                    this.LastContextMenuGroup.Settings.Style = GroupStyle.SmallImagesWithText;
                }
            }
        }

            #endregion // OnContextMenuSmallImagesWithText

            #region OnContextMenuLargeImages

        private void OnContextMenuLargeImages(object sender, System.EventArgs e)
        {
            if (this.LastContextMenuGroup != null &&
                this.Groups.IndexOf(this.LastContextMenuGroup) > -1)
            {
                ContextMenuItem menuItem = sender as ContextMenuItem;
                if (menuItem != null && !menuItem.Checked)
                {
                    this.LastContextMenuGroup.Settings.Style = GroupStyle.LargeImages;
                }
            }
        }

            #endregion // OnContextMenuLargeImages

            #region OnContextMenuLargeImagesWithText

        private void OnContextMenuLargeImagesWithText(object sender, System.EventArgs e)
        {
            if (this.LastContextMenuGroup != null &&
                this.Groups.IndexOf(this.LastContextMenuGroup) > -1)
            {
                ContextMenuItem menuItem = sender as ContextMenuItem;
                if (menuItem != null && !menuItem.Checked)
                {
                    this.LastContextMenuGroup.Settings.Style = GroupStyle.LargeImagesWithText;
                }
            }
        }

            #endregion // OnContextMenuLargeImagesWithText

            #region OnContextMenuLargeImagesWithTextBelow

        private void OnContextMenuLargeImagesWithTextBelow(object sender, System.EventArgs e)
        {
            if (this.LastContextMenuGroup != null &&
                this.Groups.IndexOf(this.LastContextMenuGroup) > -1)
            {
                ContextMenuItem menuItem = sender as ContextMenuItem;
                if (menuItem != null && !menuItem.Checked)
                {
                    this.LastContextMenuGroup.Settings.Style = GroupStyle.LargeImagesWithTextBelow;
                }
            }
        }

            #endregion // OnContextMenuLargeImagesWithTextBelow

            #region OnContextMenuRemoveItem

        /// <summary>
        /// Removes the item the menu was opened for, after confirmation. "No" is the default button
        /// here too.
        /// </summary>
        private void OnContextMenuRemoveItem(object sender, System.EventArgs e)
        {
            if (this.LastContextMenuItem != null &&
                this.LastContextMenuItem.ExplorerBar != null)
            {
                DialogResult ret = UltraMessageBoxManager.Show( this,
                    SR.GetString("ConfirmItemRemove", new object[] { this.LastContextMenuItem.Text }),
                    SR.GetString("ConfirmItemRemoveTitle"),
                    MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2);

                if (ret == DialogResult.Yes)
                {
                    // The item is removed through its own Group's Items collection. The group the
                    // menu was opened for is not used.
                    this.LastContextMenuItem.Group.Items.Remove(this.LastContextMenuItem);
                }
            }
        }

            #endregion // OnContextMenuRemoveItem

            #region OnContextMenuRenameItem

        private void OnContextMenuRenameItem(object sender, System.EventArgs e)
        {
            // ExplorerBar being non-null shows the item is still attached to a control. Otherwise
            // Rename is not called.
            if (this.LastContextMenuItem != null &&
                this.LastContextMenuItem.ExplorerBar != null)
            {
                this.LastContextMenuItem.Rename();
            }
        }

            #endregion // OnContextMenuRenameItem

            #region OnNavigationContextMenuNavigationPaneOptions

        private void OnNavigationContextMenuNavigationPaneOptions(object sender, System.EventArgs e)
        {
            this.DisplayNavigationPaneOptionsDialog();
        }

            #endregion // OnNavigationContextMenuNavigationPaneOptions

            #region OnNavigationContextMenuOpenInNewWindow

        private void OnNavigationContextMenuOpenInNewWindow(object sender, System.EventArgs e)
        {
            // Reads the lastNavigationContextMenuGroup field directly, not through a property, so
            // no enabled check is applied before the group is passed in the event arguments.
            OpenInNewWindowEventArgs args = new OpenInNewWindowEventArgs(lastNavigationContextMenuGroup);
            this.FireEvent(UltraExplorerBarEventIds.OpenInNewWindow, args);
        }

            #endregion // OnNavigationContextMenuOpenInNewWindow

            #region OnQuickCustomizeGroupClicked

        /// <summary>
        /// Handles a click on a group inside the "add or remove buttons" submenu. The entry's
        /// MergeOrder minus GROUP_MENUITEM_ID_BASE gives the group's index in Groups.
        /// </summary>
        private void OnQuickCustomizeGroupClicked(object sender, System.EventArgs e)
        {
            ContextMenuItem contextMenuItem = sender as ContextMenuItem;

            if (contextMenuItem == null)
                return;

            // Entries below the base value belong to other menu entries and are ignored.
            if (contextMenuItem.MergeOrder < GROUP_MENUITEM_ID_BASE ||
                contextMenuItem.MergeOrder > contextMenuItem.MergeOrder + this.Groups.Count)
                return;

            // Example: PopulateQuickCustomizeMenu gave the group at Groups index 2 the MergeOrder
            // GROUP_MENUITEM_ID_BASE + 2, so a click on it toggles the visibility of Groups[2].
            this.ToggleGroupVisibility(this.Groups[contextMenuItem.MergeOrder - GROUP_MENUITEM_ID_BASE]);
        }

            #endregion // OnQuickCustomizeGroupClicked

            #region OnQuickCustomizeNavigationPaneOptions

        private void OnQuickCustomizeNavigationPaneOptions(object sender, System.EventArgs e)
        {
            this.DisplayNavigationPaneOptionsDialog();
        }

            #endregion // OnQuickCustomizeNavigationPaneOptions

            #region OnQuickCustomizeShowFewerButtons

        /// <summary>
        /// Does nothing unless the control is in the Outlook navigation pane style, and nothing
        /// unless fewer buttons are allowed.
        /// </summary>
        private void OnQuickCustomizeShowFewerButtons(object sender, System.EventArgs e)
        {
            if (false == this.IsOutlookNavigationPaneStyle)
                return;

            if (this.CanShowFewerNavigationButtons)
                this.NavigationMaxGroupHeaders = this.Metrics.NavigationPane.NavigationGroupHeaderCount - 1;
        }

            #endregion // OnQuickCustomizeShowFewerButtons

            #region OnQuickCustomizeShowMoreButtons

        /// <summary>
        /// Shows one more navigation group header, but only in the Outlook navigation pane style
        /// and only while more buttons are allowed.
        /// </summary>
        private void OnQuickCustomizeShowMoreButtons(object sender, System.EventArgs e)
        {
            if (false == this.IsOutlookNavigationPaneStyle)
                return;

            if (this.CanShowMoreNavigationButtons)
            {
                int maxVisibleGroups = this.Metrics.NavigationPane.NavigationGroupHeaderCount + 1;
                // When one more header would cover every visible group, the limit is set to -1
                // rather than to the count. For example, 4 headers with 5 visible groups gives -1,
                // while 4 headers with 7 visible groups gives 5.
                if (maxVisibleGroups == this.VisibleGroups.Count)
                {
                    this.NavigationMaxGroupHeaders = -1;
                }
                else
                {
                    this.NavigationMaxGroupHeaders = maxVisibleGroups;
                }
            }
        }

            #endregion // OnQuickCustomizeShowMoreButtons

            #region OnQuickCustomizeBumpedGroupClicked

        /// <summary>
        /// Handles a click on a group that has been pushed out of both the header area and the
        /// overflow area. The MergeOrder minus BUMPED_GROUP_MENUITEM_ID_BASE is an index into the
        /// visible groups, not into Groups.
        /// </summary>
        private void OnQuickCustomizeBumpedGroupClicked(object sender, System.EventArgs e)
        {
            ContextMenuItem contextMenuItem = sender as ContextMenuItem;

            if (contextMenuItem == null)
                return;

            if (contextMenuItem.MergeOrder < BUMPED_GROUP_MENUITEM_ID_BASE ||
                contextMenuItem.MergeOrder > contextMenuItem.MergeOrder + this.VisibleGroups.Count)
                return;

            // This indexes VisibleGroupsManager.VisibleGroups, the same list
            // PopulateQuickCustomizeMenu used when it assigned the index. The "as" cast gives null
            // for any other kind of entry, and that case is then skipped.
            UltraExplorerBarGroup group = this.VisibleGroupsManager.VisibleGroups[contextMenuItem.MergeOrder - BUMPED_GROUP_MENUITEM_ID_BASE] as UltraExplorerBarGroup;
            // A group that has been disabled since the menu was built is not selected.
            if (group != null && group.EnabledResolved)
            {
                this.SelectedGroup = group;
            }
        }

            #endregion // OnQuickCustomizeBumpedGroupClicked

            #region OtherContextMenuManager

        /// <summary>
        /// Returns the menu used when the click is on neither a group nor an item. It has a single
        /// Add Group entry, built on first read. Unlike the item menu, its Enabled state is never
        /// recomputed.
        /// </summary>
        internal Infragistics.Win.IGControls.ContextMenuManager OtherContextMenuManager
        {
            get
            {
                #region Lazy create the context menu manager UltraExplorerBar only tools

                if (this.otherContextMenuManager == null)
                {
                    this.otherContextMenuManager = new Infragistics.Win.IGControls.ContextMenuManager();

                    #region Add Group context menu item

                    Infragistics.Win.IGControls.ContextMenuItem contextMenuItemAddGroup = null;
                    contextMenuItemAddGroup = new Infragistics.Win.IGControls.ContextMenuItem(SR.GetString("ContextMenu_AddGroup"),
                        new System.EventHandler(this.OnContextMenuAddGroup));

                    contextMenuItemAddGroup.MergeOrder = UltraExplorerBarUtility.ContextMenuItemTypeToMergeOrder(ContextMenuItemType.AddGroup);

                    this.otherContextMenuManager.MenuItems.Add(contextMenuItemAddGroup);
                    #endregion // Add Group context menu item

                #endregion // Lazy create the context menu manager UltraExplorerBar only tools
                }

                this.otherContextMenuManager.TouchMetricsEnabled = this.AreTouchMetricsEnabled;

                this.otherContextMenuManager.RightToLeft = this.RightToLeft;

                return this.otherContextMenuManager;
            }
        }

            #endregion // OtherContextMenuManager

            #region PopulateGroupMenuWithStandardItems

        /// <summary>
        /// Appends the full set of group entries to the given manager, in this order: add, remove
        /// and rename group; a separator; add item; a separator; then the five image styles. Each
        /// entry is given its MergeOrder, but its Enabled and Checked state is left to
        /// PrepareGroupContextMenuEntries.
        /// </summary>
        private void PopulateGroupMenuWithStandardItems(Infragistics.Win.IGControls.ContextMenuManager contextMenuManager)
        {
            #region Add Group context menu item

            Infragistics.Win.IGControls.ContextMenuItem contextMenuItem = null;
            contextMenuItem = new Infragistics.Win.IGControls.ContextMenuItem(SR.GetString("ContextMenu_AddGroup"),
                new System.EventHandler(this.OnContextMenuAddGroup));

            contextMenuItem.MergeOrder = UltraExplorerBarUtility.ContextMenuItemTypeToMergeOrder(ContextMenuItemType.AddGroup);

            contextMenuManager.MenuItems.Add(contextMenuItem);
            #endregion // Add Group context menu item
            #region Remove Group context menu item

            contextMenuItem = new Infragistics.Win.IGControls.ContextMenuItem(SR.GetString("ContextMenu_RemoveGroup"),
                new System.EventHandler(this.OnContextMenuRemoveGroup));

            contextMenuItem.MergeOrder = UltraExplorerBarUtility.ContextMenuItemTypeToMergeOrder(ContextMenuItemType.RemoveGroup);

            contextMenuManager.MenuItems.Add(contextMenuItem);
            #endregion // Remove Group context menu item
            #region Rename Group context menu item

            contextMenuItem = new Infragistics.Win.IGControls.ContextMenuItem(SR.GetString("ContextMenu_RenameGroup"),
                new System.EventHandler(this.OnContextMenuRenameGroup));

            contextMenuItem.MergeOrder = UltraExplorerBarUtility.ContextMenuItemTypeToMergeOrder(ContextMenuItemType.RenameGroup);

            contextMenuManager.MenuItems.Add(contextMenuItem);
            #endregion // Rename Group context menu item
            #region Tools Separator context menu item

            // Separators get no MergeOrder from ContextMenuItemTypeToMergeOrder, so none of the
            // checks in PrepareGroupContextMenuEntries is meant to match them.
            contextMenuItem = Infragistics.Win.IGControls.ContextMenuManager.CreateSeparator();
            contextMenuManager.MenuItems.Add(contextMenuItem);
            #endregion // Tools Separator context menu item
            #region Add Item context menu item

            contextMenuItem = new Infragistics.Win.IGControls.ContextMenuItem(SR.GetString("ContextMenu_AddItem"),
                new System.EventHandler(this.OnContextMenuAddItem));

            contextMenuItem.MergeOrder = UltraExplorerBarUtility.ContextMenuItemTypeToMergeOrder(ContextMenuItemType.AddItem);

            contextMenuManager.MenuItems.Add(contextMenuItem);
            #endregion // Add Item context menu item
            #region Images Separator context menu item

            contextMenuItem = Infragistics.Win.IGControls.ContextMenuManager.CreateSeparator();
            contextMenuManager.MenuItems.Add(contextMenuItem);
            #endregion // Images Separator context menu item
            #region Small Images context menu item

            contextMenuItem = new Infragistics.Win.IGControls.ContextMenuItem(SR.GetString("ContextMenu_SmallImages"),
                new System.EventHandler(this.OnContextMenuSmallImages));

            contextMenuItem.MergeOrder = UltraExplorerBarUtility.ContextMenuItemTypeToMergeOrder(ContextMenuItemType.SmallImages);

            contextMenuManager.MenuItems.Add(contextMenuItem);
            #endregion // Small Images context menu item
            #region Small Images With Text context menu item

            contextMenuItem = new Infragistics.Win.IGControls.ContextMenuItem(SR.GetString("ContextMenu_SmallImagesWithText"),
                new System.EventHandler(this.OnContextMenuSmallImagesWithText));

            contextMenuItem.MergeOrder = UltraExplorerBarUtility.ContextMenuItemTypeToMergeOrder(ContextMenuItemType.SmallImagesWithText);

            contextMenuManager.MenuItems.Add(contextMenuItem);
            #endregion // Small Images With Text context menu item
            #region Large Images context menu item

            contextMenuItem = new Infragistics.Win.IGControls.ContextMenuItem(SR.GetString("ContextMenu_LargeImages"),
                new System.EventHandler(this.OnContextMenuLargeImages));

            contextMenuItem.MergeOrder = UltraExplorerBarUtility.ContextMenuItemTypeToMergeOrder(ContextMenuItemType.LargeImages);

            contextMenuManager.MenuItems.Add(contextMenuItem);
            #endregion // Large Images context menu item
            #region Large Images With Text context menu item

            contextMenuItem = new Infragistics.Win.IGControls.ContextMenuItem(SR.GetString("ContextMenu_LargeImagesWithText"),
                new System.EventHandler(this.OnContextMenuLargeImagesWithText));

            contextMenuItem.MergeOrder = UltraExplorerBarUtility.ContextMenuItemTypeToMergeOrder(ContextMenuItemType.LargeImagesWithText);

            contextMenuManager.MenuItems.Add(contextMenuItem);
            #endregion // Large Images With Text context menu item
            #region Large Images With Text Below context menu item

            contextMenuItem = new Infragistics.Win.IGControls.ContextMenuItem(SR.GetString("ContextMenu_LargeImagesWithTextBelow"),
                new System.EventHandler(this.OnContextMenuLargeImagesWithTextBelow));

            contextMenuItem.MergeOrder = UltraExplorerBarUtility.ContextMenuItemTypeToMergeOrder(ContextMenuItemType.LargeImagesWithTextBelow);

            contextMenuManager.MenuItems.Add(contextMenuItem);
            #endregion // Large Images With Text Below context menu item
        }

            #endregion // PopulateGroupMenuWithStandardItems

            #region PrepareGroupContextMenuEntries

        /// <summary>
        /// Sets Enabled and Checked on a group menu from the current LastContextMenuGroup. Call it
        /// after that property is set and before the menu is shown. Entries this method does not
        /// match, such as Add Group, keep whatever state they already had.
        /// </summary>
        private void PrepareGroupContextMenuEntries(Infragistics.Win.IGControls.ContextMenuManager groupContextMenu)
        {
            #region Loop over the context menu items and enable them based on the last cmg group and context menu item type

            foreach (Infragistics.Win.IGControls.ContextMenuItem contextMenuItem in groupContextMenu.MenuItems)
            {
                if (contextMenuItem.MergeOrder == UltraExplorerBarUtility.ContextMenuItemTypeToMergeOrder(ContextMenuItemType.RemoveGroup))
                {
                    // Remove is allowed for any current group that is not being renamed at the
                    // moment.
                    contextMenuItem.Enabled = this.LastContextMenuGroup != null && !this.LastContextMenuGroup.IsInEditMode;
                }

                if (contextMenuItem.MergeOrder == UltraExplorerBarUtility.ContextMenuItemTypeToMergeOrder(ContextMenuItemType.RenameGroup))
                {
                    // Rename also requires the group's resolved AllowEdit setting to be true.
                    contextMenuItem.Enabled = this.LastContextMenuGroup != null && (this.LastContextMenuGroup.SettingsResolved.AllowEdit && !this.LastContextMenuGroup.IsInEditMode);
                }

                if (contextMenuItem.MergeOrder == UltraExplorerBarUtility.ContextMenuItemTypeToMergeOrder(ContextMenuItemType.AddItem) ||
                    contextMenuItem.MergeOrder == UltraExplorerBarUtility.ContextMenuItemTypeToMergeOrder(ContextMenuItemType.SmallImages) ||
                    contextMenuItem.MergeOrder == UltraExplorerBarUtility.ContextMenuItemTypeToMergeOrder(ContextMenuItemType.SmallImagesWithText) ||
                    contextMenuItem.MergeOrder == UltraExplorerBarUtility.ContextMenuItemTypeToMergeOrder(ContextMenuItemType.LargeImages) ||
                    contextMenuItem.MergeOrder == UltraExplorerBarUtility.ContextMenuItemTypeToMergeOrder(ContextMenuItemType.LargeImagesWithText) ||
                    contextMenuItem.MergeOrder == UltraExplorerBarUtility.ContextMenuItemTypeToMergeOrder(ContextMenuItemType.LargeImagesWithTextBelow))
                {
                    // Adding items and choosing an image style are disabled for a group that hosts
                    // a control, and also when no group is current.
                    contextMenuItem.Enabled = this.LastContextMenuGroup != null && !this.LastContextMenuGroup.IsControlContainer;
                }

                // Exactly one style entry is checked at a time: the one equal to the group's
                // resolved Style. With no current group, all five are unchecked. The style
                // handlers depend on this to ignore clicks on the style already in use.
                if (contextMenuItem.MergeOrder == UltraExplorerBarUtility.ContextMenuItemTypeToMergeOrder(ContextMenuItemType.SmallImages))
                {
                    contextMenuItem.Checked = this.LastContextMenuGroup != null && this.LastContextMenuGroup.SettingsResolved.Style == GroupStyle.SmallImages;
                }
                else if (contextMenuItem.MergeOrder == UltraExplorerBarUtility.ContextMenuItemTypeToMergeOrder(ContextMenuItemType.SmallImagesWithText))
                {
                    contextMenuItem.Checked = this.LastContextMenuGroup != null && this.LastContextMenuGroup.SettingsResolved.Style == GroupStyle.SmallImagesWithText;
                }
                else if (contextMenuItem.MergeOrder == UltraExplorerBarUtility.ContextMenuItemTypeToMergeOrder(ContextMenuItemType.LargeImages))
                {
                    contextMenuItem.Checked = this.LastContextMenuGroup != null && this.LastContextMenuGroup.SettingsResolved.Style == GroupStyle.LargeImages;
                }
                else if (contextMenuItem.MergeOrder == UltraExplorerBarUtility.ContextMenuItemTypeToMergeOrder(ContextMenuItemType.LargeImagesWithText))
                {
                    contextMenuItem.Checked = this.LastContextMenuGroup != null && this.LastContextMenuGroup.SettingsResolved.Style == GroupStyle.LargeImagesWithText;
                }
                else if (contextMenuItem.MergeOrder == UltraExplorerBarUtility.ContextMenuItemTypeToMergeOrder(ContextMenuItemType.LargeImagesWithTextBelow))
                {
                    contextMenuItem.Checked = this.LastContextMenuGroup != null && this.LastContextMenuGroup.SettingsResolved.Style == GroupStyle.LargeImagesWithTextBelow;
                }
            }
            #endregion // Loop over the context menu items and enable them based on the last cmg group and context menu item type
        }

            #endregion // PrepareGroupContextMenuEntries

            #region PopulateQuickCustomizeMenu

        /// <summary>
        /// Fills the quick-customize menu in three parts. First come the show-more and show-fewer
        /// entries, plus pane options when allowed. Next comes a submenu listing every group that
        /// may be hidden. Last come the visible groups that fit in neither the header area nor the
        /// overflow area.
        /// </summary>
        private void PopulateQuickCustomizeMenu(Infragistics.Win.IGControls.ContextMenuManager contextMenuManager)
        {
            ContextMenuItem contextMenuItem = null;

            contextMenuItem = new ContextMenuItem(SR.GetString("NavigationQuickCustomizeMenu_ShowMoreButtons"), new System.EventHandler(this.OnQuickCustomizeShowMoreButtons));
            contextMenuItem.MergeOrder = UltraExplorerBarUtility.ContextMenuItemTypeToMergeOrder(ContextMenuItemType.ShowMoreButtons);
            // Enabled uses the same checks that the click handlers test again before they act.
            contextMenuItem.Enabled = this.CanShowMoreNavigationButtons;
            contextMenuItem.Image = this.QuickCustomizeMenuShowMoreButtonsImage;
            contextMenuManager.MenuItems.Add(contextMenuItem);

            contextMenuItem = new ContextMenuItem(SR.GetString("NavigationQuickCustomizeMenu_ShowFewerButtons"), new System.EventHandler(this.OnQuickCustomizeShowFewerButtons));
            contextMenuItem.MergeOrder = UltraExplorerBarUtility.ContextMenuItemTypeToMergeOrder(ContextMenuItemType.ShowFewerButtons);
            contextMenuItem.Enabled = this.CanShowFewerNavigationButtons;
            contextMenuItem.Image = this.QuickCustomizeMenuShowFewerButtonsImage;
            contextMenuManager.MenuItems.Add(contextMenuItem);

            // The pane options entry is offered only when groups can be reordered, or when at
            // least one group allows hiding.
            if (this.NavigationAllowGroupReorder || this.TotalGroupsThatAllowHiding > 0)
            {
                contextMenuItem = new ContextMenuItem(SR.GetString("NavigationQuickCustomizeMenu_NavigationPaneOptions"), new System.EventHandler(this.OnQuickCustomizeNavigationPaneOptions));
                contextMenuItem.MergeOrder = UltraExplorerBarUtility.ContextMenuItemTypeToMergeOrder(ContextMenuItemType.NavigationPaneOptions);
                contextMenuManager.MenuItems.Add(contextMenuItem);
            }

            #region Groups

            // This parent entry has no click handler; its submenu entries do the work. It is added
            // to the menu only if at least one group qualifies.
            ContextMenuItem hideGroupMenuItem = new ContextMenuItem(SR.GetString("NavigationQuickCustomizeMenu_AddOrRemoveButtons"));
            hideGroupMenuItem.MergeOrder = UltraExplorerBarUtility.ContextMenuItemTypeToMergeOrder(ContextMenuItemType.AddOrRemoveButtons);

            int validGroups = 0;
            // The index i runs over all of Groups, not only the groups that can be hidden, so gaps
            // are possible. For example, if only groups 1 and 2 allow hiding, their entries get
            // GROUP_MENUITEM_ID_BASE + 1 and + 2, and the click handler maps them straight back to
            // Groups[1] and Groups[2].
            for (int i = 0; i < this.Groups.Count; i++)
            {
                if (true == this.Groups[i].SettingsResolved.NavigationAllowHide)
                {
                    contextMenuItem = new ContextMenuItem(this.Groups[i].Text, new System.EventHandler(this.OnQuickCustomizeGroupClicked));
                    contextMenuItem.MergeOrder = GROUP_MENUITEM_ID_BASE + i;

                    AppearanceData appData = new AppearanceData();
                    // Only the Image property is asked for, so resolving the header appearance
                    // fills appData.Image and nothing else of interest here.
                    AppearancePropFlags flags = AppearancePropFlags.Image;
                    this.Groups[i].ResolveHeaderAppearance(ref appData, ref flags,
                        false, false,
                        false, false, false, false);

                    System.Drawing.Image image = null;

                    // An image found in the appearance is drawn from the group's overflow button
                    // image list. With no image, the control's default overflow button image is
                    // used.
                    if (appData.Image != null)
                        image = appData.GetImage(this.Groups[i].NavigationOverflowButtonImageList);
                    else
                        image = this.DefaultNavigationOverflowButtonImage;

                    // The check mark shows whether the group is visible now. Clicking the entry
                    // toggles it through ToggleGroupVisibility.
                    contextMenuItem.Checked = this.Groups[i].Visible;
                    contextMenuItem.Image = image;

                    hideGroupMenuItem.MenuItems.Add(contextMenuItem);

                    validGroups++;
                }
            }

            if (validGroups > 0)
                contextMenuManager.MenuItems.Add(hideGroupMenuItem);

            #endregion // Groups

            #region BumpedGroups

            int validBumpedGroups = 0;

            // Starts at the number of headers shown, because visible groups before that index have
            // a header of their own and never need an entry here.
            for (int i = this.Metrics.NavigationPane.NavigationGroupHeaderCount; i < this.VisibleGroups.Count; i++)
            {
                UltraExplorerBarGroup group = this.VisibleGroupsManager.VisibleGroups[i] as UltraExplorerBarGroup;

                // A group that has an overflow button or a header rectangle can already be reached
                // in the pane, so it is skipped. Only groups with both rectangles empty are
                // listed.
                if (false == group.VirtualRectNavigationOverflowButtonArea.IsEmpty)
                    continue;

                if (false == group.VirtualRectNavigationGroupHeaderArea.IsEmpty)
                    continue;

                contextMenuItem = new ContextMenuItem(group.Text, new System.EventHandler(this.OnQuickCustomizeBumpedGroupClicked));
                // i is the group's index in VisibleGroups, which is the list
                // OnQuickCustomizeBumpedGroupClicked indexes after subtracting
                // BUMPED_GROUP_MENUITEM_ID_BASE.
                contextMenuItem.MergeOrder = BUMPED_GROUP_MENUITEM_ID_BASE + i;

                {
                    AppearanceData appData = new AppearanceData();
                    AppearancePropFlags flags = AppearancePropFlags.Image;
                    group.ResolveHeaderAppearance(ref appData, ref flags,
                        false, false,
                        false, false, false, false);

                    System.Drawing.Image image = null;

                    if (appData.Image != null)
                        image = appData.GetImage(group.NavigationOverflowButtonImageList);
                    else
                        image = this.DefaultNavigationOverflowButtonImage;

                    contextMenuItem.Image = image;
                }

                // A single separator goes in before the first listed group, and only if earlier
                // entries exist, so the menu never begins with a separator.
                if (0 == validBumpedGroups &&
                    0 < contextMenuManager.MenuItems.Count)
                {
                    contextMenuManager.MenuItems.AddSeparator();
                }

                // A disabled group still appears in the list, but greyed out. The check mark marks
                // the group that is currently selected.
                contextMenuItem.Enabled = group.EnabledResolved;
                contextMenuItem.Checked = group == this.SelectedGroup;

                contextMenuManager.MenuItems.Add(contextMenuItem);

                validBumpedGroups++;
            }

            #endregion // BumpedGroups
        }

        #endregion // PopulateQuickCustomizeMenu

        #endregion // Context Menus
	}

	#endregion //UltraExplorerBar Class
}
