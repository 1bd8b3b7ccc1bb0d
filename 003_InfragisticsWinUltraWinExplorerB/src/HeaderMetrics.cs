/*
 * Computes and caches the pixel sizes used to lay out an explorer bar: group header paddings and
 * heights, item paddings and heights, and the navigation pane split between group headers, the
 * current group area and the overflow buttons. Each metrics class holds the owning
 * UltraExplorerBar and builds most of its padding values lazily from the bar's view style, theme
 * and touch mode. It keeps those values until its ResetCachedMetrics clears them. Header heights
 * feed the navigation pane layout, which walks the visible groups and measures each header.
 * Padding is a small read-only four-sided value shared by all three classes.
 */
using System;
using System.Text;
using System.Drawing;
using System.Drawing.Design;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinExplorerBar
{
	#region HeaderMetrics Class

	/// <summary>
	/// Lazily builds group header paddings and sizes from the bar's style and theme, and measures
	/// header heights. Cached values stay fixed until ResetCachedMetrics clears them, so a later
	/// style or theme change is not picked up before then.
	/// </summary>
	internal class HeaderMetrics
	{
		private UltraExplorerBar explorerBar = null;

		// ----------------------------------------------------------------------
		private System.Drawing.Size expandButtonSize		= System.Drawing.Size.Empty;
		/// <summary>
		/// Shared zero values returned whenever the bar is not in explorer bar style, so those
		/// callers get no expand button, button padding or header border, and the lazily built
		/// fields are left untouched.
		/// </summary>
		private System.Drawing.Size expandButtonSizeZero	= new System.Drawing.Size( 0, 0 );
		/// <summary>
		/// A null Padding in these fields means not yet built; each getter fills it on first use
		/// and ResetCachedMetrics sets it back to null.
		/// </summary>
		private Padding expandButtonPadding					= null;
		private Padding expandButtonPaddingZero				= new Padding( 0, 0, 0, 0 );
		private Padding borderThickness						= null;
		private Padding borderThicknessZero					= new Padding( 0, 0, 0, 0 );
		
		// ----------------------------------------------------------------------
		
		Padding focusRectPadding		= null;
		Padding imagePadding			= null;
		Padding textPadding				= null;
		Padding paddingBetweenTextAndImage	= null;

		Padding textPaddingNavigationPaneHeader = null;

		internal HeaderMetrics( UltraExplorerBar explorerBar )
		{
			this.explorerBar = explorerBar;
		}

		/// <summary>
		/// Header border thickness: zero outside explorer bar style, otherwise read once from the
		/// themed header border margins, or 1 on each side without themes.
		/// </summary>
		internal Padding BorderThickness
		{
			get
			{
				if ( ! this.explorerBar.IsExplorerBarStyle )
					return this.borderThicknessZero;

				if ( null == this.borderThickness )
				{
					if ( this.explorerBar.ThemesActive )
					{
						Margins margins = XPThemes.Explorer.GetHeaderBorderThicknesses( ThemedExplorer.HeaderType.Normal );
						this.borderThickness = new Padding(  margins.Left, margins.Top, margins.Right, margins.Bottom );
					}
					else
					{
						this.borderThickness = new Padding( 1, 1, 1, 1 );
					}
				}
				
				return this.borderThickness;
			}
		}

		/// <summary>
		/// Expand/collapse button size, which is zero outside explorer bar style.
		/// </summary>
		internal System.Drawing.Size ExpandButtonSize
		{
			get
			{
				if ( ! this.explorerBar.IsExplorerBarStyle )
					return this.expandButtonSizeZero;

				// Size.Empty is the not-yet-measured sentinel, so the measurement runs on first
				// use after construction or after ResetCachedMetrics.
				if ( System.Drawing.Size.Empty == this.expandButtonSize )
				{
					if ( this.explorerBar.ThemesActive )
					{
						System.Drawing.Graphics g = DrawUtility.GetCachedGraphics( this.explorerBar );
						if ( null != g )
						{
							// Both glyphs are measured and the larger width and the larger height
							// are kept, so the header reserves room for the button in either
							// state; for example 17x17 and 19x18 give 19x18.
							System.Drawing.Size sizeCollapsed = XPThemes.Explorer.GetButtonSize( this.explorerBar,
								ThemedExplorer.ExplorerButtonType.ColExpandNode, 
								ThemedExplorer.ExplorerButtonState.Normal, g );

							System.Drawing.Size sizeExpanded = XPThemes.Explorer.GetButtonSize( this.explorerBar,
								ThemedExplorer.ExplorerButtonType.ColCollapseNode,
								ThemedExplorer.ExplorerButtonState.Normal, g );

							// The cached graphics is released right after both measurements,
							// before the size is stored.
							DrawUtility.ReleaseCachedGraphics( g );
							g = null;

							this.expandButtonSize = new Size( Math.Max( sizeCollapsed.Width, sizeExpanded.Width ),
								Math.Max( sizeCollapsed.Height, sizeExpanded.Height ) );
						}
						else
						{
							// Without a graphics object, or without themes, a fixed 19x19 is used.
							this.expandButtonSize = new System.Drawing.Size( 19, 19 );
						}
					}
					else
					{
						this.expandButtonSize = new System.Drawing.Size( 19, 19 );
					}
				}

				return this.expandButtonSize;
			}
		}

		/// <summary>
		/// Space around the expand button: the themed header padding margins when themes are
		/// active, otherwise 1, 2, 4, 2 as left, top, right, bottom.
		/// </summary>
		internal Padding ExpandButtonPadding
		{
			get
			{
				if ( ! this.explorerBar.IsExplorerBarStyle )
					return this.expandButtonPaddingZero;

				if ( null == this.expandButtonPadding )
				{
					if ( this.explorerBar.ThemesActive )
					{
						Margins margins = XPThemes.Explorer.GetHeaderPadding( ThemedExplorer.HeaderType.Normal );
						this.expandButtonPadding = new Padding( margins.Left, margins.Top, margins.Right, margins.Bottom );
					}
					else
					{
						// Button padding in the group header is kept consistent whether themes
						// are used or not.
						//
						this.expandButtonPadding = new Padding( 1, 2, 4, 2 );
					}
				}

				return this.expandButtonPadding;
			}
		}

		/// <summary>
		/// Sum of the left and right expand button padding, which is 5 (1 + 4) in the unthemed
		/// case.
		/// </summary>
		internal int ExpandButtonPaddingHorzTotal
		{
			get
			{
				return this.ExpandButtonPadding.Left + this.ExpandButtonPadding.Right;
			}
		}

		/// <summary>
		/// Inset of the focus rectangle, chosen by view style on first use: 2,2,2,0 for the
		/// explorer bar view style and 3,3,3,2 otherwise. Unlike the three metrics above, this
		/// property and the paddings below do not check IsExplorerBarStyle.
		/// </summary>
		internal Padding FocusRectPadding
		{
			get
			{
				if (this.focusRectPadding==null)
				{
					if(this.explorerBar.IsViewStyleExplorerBar)
						this.focusRectPadding = new Padding(2,2,2,0);
					else
						this.focusRectPadding = new Padding(3,3,3,2);
				}

				return this.focusRectPadding;
			}		
		}

		internal Padding ImagePadding
		{
			get
			{
				if (this.imagePadding == null)
				{
					// The group header metrics are specific to the view style rather than to
					// the style of explorer bar.
					//
					if(this.explorerBar.IsViewStyleExplorerBar)
						this.imagePadding = new Padding(1, 1, 1, 1);
					else
						this.imagePadding = new Padding(3, 3, 3, 3);
				}

				return this.imagePadding;
			}
		}

		/// <summary>
		/// The horizontal and vertical totals are recomputed from ImagePadding on every read, so
		/// they follow a reset without a cache of their own; with the explorer bar view style each
		/// total is 2.
		/// </summary>
		internal int ImagePaddingHorzTotal
		{
			get
			{
				return this.ImagePadding.Left + this.ImagePadding.Right;
			}		
		}

		internal int ImagePaddingVertTotal
		{
			get
			{
				return this.ImagePadding.Top + this.ImagePadding.Bottom;
			}		
		}

		/// <summary>
		/// Fixed gap of 3 on each side, independent of style.
		/// </summary>
		internal Padding PaddingBetweenTextAndImage
		{
			get
			{
				if (this.paddingBetweenTextAndImage == null)
				{
					this.paddingBetweenTextAndImage = new Padding(3,3,3,3);
				}

				return this.paddingBetweenTextAndImage;
			}
		}


		/// <summary>
		/// Text inset taken from the first matching style in this order. Toolbox style is checked
		/// before the view styles, so a toolbox bar gets 3,1,3,1 even under the explorer bar view
		/// style.
		/// </summary>
		internal Padding TextPadding
		{
			get
			{
				if (this.textPadding==null)
				{
					if ( this.explorerBar.IsToolboxStyle )
						this.textPadding = new Padding(3, 1, 3, 1);
					else if ( this.explorerBar.IsViewStyleExplorerBar )
						this.textPadding = new Padding(11, 5, 1, 4);
					else if ( this.explorerBar.IsViewStyleOffice2003 )
						this.textPadding = new Padding(3, 5, 3, 5);
					else if ( this.explorerBar.IsViewStyleVisualStudio2005 )
						this.textPadding = new Padding(3,1,0,0 );
					else
						this.textPadding = new Padding(3,3,3,3);
				}

				return this.textPadding;
			}
		}

		/// <summary>
		/// Navigation pane headers use their own fixed inset of 1 on each side, so GetHeight adds
		/// only 2 vertically for them.
		/// </summary>
		internal Padding TextPaddingNavigationPaneHeader
		{
			get
			{
				if (this.textPaddingNavigationPaneHeader==null)
				{
					this.textPaddingNavigationPaneHeader = new Padding(1,1,1,1);
				}
				return this.textPaddingNavigationPaneHeader;
			}		
		}

		internal int TextPaddingHorzTotal
		{
			get
			{
				return this.TextPadding.Left + this.TextPadding.Right;
			}		
		}

		internal int TextPaddingHorzTotalNavigationPaneHeader
		{
			get
			{
				return this.TextPaddingNavigationPaneHeader.Left + this.TextPaddingNavigationPaneHeader.Right;
			}		
		}

		internal int TextPaddingVertTotal
		{
			get
			{
				return this.TextPadding.Top + this.TextPadding.Bottom;
			}		
		}
	
		internal int TextPaddingVertTotalNavigationPaneHeader
		{
			get
			{
				return this.TextPaddingNavigationPaneHeader.Top + this.TextPaddingNavigationPaneHeader.Bottom;
			}		
		}

		/// <summary>
		/// Side of the expansion indicator: 9 pixels passed through DPI scaling on every read, not
		/// cached.
		/// </summary>
		internal int ExpansionIndicatorWidthAndHeight
		{
			get
			{
				return DpiUtilities.ConvertToScaledDpi( this.explorerBar, 9 );
			}
		}

		/// <summary>
		/// Horizontal offset of the indicator: 5 pixels, scaled the same way.
		/// </summary>
		internal int ExpansionIndicatorHorizontalOffset
		{
			get
			{
				return DpiUtilities.ConvertToScaledDpi( this.explorerBar, 5 );
			}
		}

		/// <summary>
		/// Height of a regular group header, not the navigation pane's current group header.
		/// </summary>
		internal int GetHeight( UltraExplorerBarGroup group, int width )
		{
			return this.GetHeight( group, width, false );
		}

		/// <summary>
		/// Measures a header from text height (one line, or wrapped up to MaxLines) plus text
		/// padding. The result is raised to the image height when an image counts, then button
		/// border widths are added. In explorer bar style it is then raised to the minimum the
		/// expand button needs, and finally touch mode adjusts it. Returns 0 when the group has no
		/// bar, its header is hidden, or a navigation pane header is requested while that header is
		/// hidden. A null group throws ArgumentException.
		/// </summary>
		internal int GetHeight( UltraExplorerBarGroup group, int width, bool isNavigationPaneHeader )
		{
			if ( group == null )
				throw new ArgumentException( Shared.SR.GetString("LE_V2_Exception_22"));

			UltraExplorerBar expBar = group.ExplorerBar;

			if ( null == expBar )
				return 0;
            
			if ( group.SettingsResolved.HeaderVisible == false )
				return 0;

			if ( isNavigationPaneHeader && !expBar.NavigationCurrentGroupAreaHeaderVisible )
				return 0;

			int textHeight	= 0;

			// Only font and image are resolved, since they are the only appearance parts the
			// height depends on.
			AppearanceData appdata = new AppearanceData( );
			AppearancePropFlags flags = AppearancePropFlags.FontData | AppearancePropFlags.Image;
			group.ResolveHeaderAppearance( 
				ref appdata, 
				ref flags, 
				group.IsInEditMode,
				group.IsHeaderHotTracking,
				group.Active,
				group.Selected,
				group.IsDisplayingLargeHeaderImages,
				isNavigationPaneHeader );

			System.Drawing.Font font = expBar.Font;
			System.Drawing.Font clonedFont = null;
			// A font built from the appearance data replaces the control font for measuring. That
			// clone is disposed after measuring; the control's own font is left alone.
			if ( appdata.HasFontData )
			{
				clonedFont = appdata.CreateFont( font );
				if ( null != clonedFont )
					font = clonedFont;
			}

			// Use GetCachedGraphics because we will be freeing the graphics down below using
			// ReleaseCachedGraphics.
			//
			System.Drawing.Graphics g = DrawUtility.GetCachedGraphics( expBar );
			// Null or empty text is measured with a sample string, so an empty header still gets
			// one line's height.
			string str = null == group.Text || group.Text.Length == 0 ? "Wj" : group.Text;
			System.Drawing.Size textExtentTmp =
				DrawUtility.MeasureString( g, str, font, DrawUtility.GetGdiDrawStringFlags( expBar ) ).ToSize();
			
			// Wrapping applies only when MaxLines is above 1 and there is real text, and the
			// wrapped height is capped at MaxLines single-line heights. Example: a line height of
			// 13, MaxLines 3 and a wrapped extent of 52 give min(39, 52) = 39.
			if ( group.SettingsResolved.MaxLines > 1 
				&& null != group.Text && group.Text.Length > 0 )
			{
				// We need to take away the 4 pixels of sides that have images.
				//
				int textWidth = UltraExplorerBarUtility.GetWidthAvailableForHeaderText( group, 
					width, ref appdata, isNavigationPaneHeader ) - 4;
                
				System.Drawing.Size textExtent =
					DrawUtility.MeasureString( g, group.Text, font, 
					textWidth, DrawUtility.GetGdiDrawStringFlags( expBar ) ).ToSize();

				textHeight = Math.Min( textExtentTmp.Height * group.SettingsResolved.MaxLines, textExtent.Height );
			}
			else
			{
				textHeight = textExtentTmp.Height;
			}

			// Continuing the example with the explorer bar view style (and not toolbox), text
			// padding adds 5 + 4, giving 48.
			if (isNavigationPaneHeader)
				textHeight += expBar.Metrics.Header.TextPaddingVertTotalNavigationPaneHeader;
			else
				textHeight += expBar.Metrics.Header.TextPaddingVertTotal;

			// The graphics is released and the cloned font disposed only after both measurements
			// are done.
			DrawUtility.ReleaseCachedGraphics( g );
			if ( null != clonedFont )
				clonedFont.Dispose( );


			int imageHeight = 0;
			if ( null != appdata.Image )
			{
				// The image counts toward the height unless all three hold: explorer bar style,
				// explorer bar view style and large group header images. Example: a 16-pixel image
				// plus explorer bar view image padding of 2 gives 18, which loses to the 48 text
				// height.
				if ( ! expBar.IsExplorerBarStyle 
					|| ! expBar.IsViewStyleExplorerBar
					|| ! expBar.UseLargeGroupHeaderImagesResolved )
				{
					imageHeight = expBar.GroupHeaderImageSize.Height 
						+ expBar.Metrics.Header.ImagePaddingVertTotal;
				}
			}

			textHeight = Math.Max( textHeight, imageHeight );

			int borderWidths = 0;
			int headerButtonBorderWidths_Top = 0, headerButtonBorderWidths_Bottom = 0;
			// Button border widths come from the hot-tracked state of the header button style.
			// They are skipped only when the explorer bar view style is drawn with themes.
			if ( ! expBar.IsViewStyleExplorerBar || ! expBar.ThemesActive )
			{
				UIElementBorderWidths borderWidthsObj = 
					DrawUtility.CalculateButtonBorderWidths( group.SettingsResolved.HeaderButtonStyle, 
					UIElementButtonState.HotTracked );
				headerButtonBorderWidths_Top    = borderWidthsObj.Top;
				headerButtonBorderWidths_Bottom = borderWidthsObj.Bottom;

				borderWidths = borderWidthsObj.Top + borderWidthsObj.Bottom;
			}

			// Take into account the minimum height the group header must be in order to 
			// accomodate the expand/collapse indicator.
			// 
			int totalHeight;
			if ( this.explorerBar.IsExplorerBarStyle )
			{
				// The minimum is the expand button height plus its vertical padding, plus either
				// the button border widths when any are non-zero, or the header BorderThickness.
				// Unthemed with no button borders that is 19 + 2 + 2 + 1 + 1 = 25, so a short
				// header still fits the button.
				int minHeight = this.ExpandButtonSize.Height + this.ExpandButtonPadding.Top
					+ this.ExpandButtonPadding.Bottom;
				if ( headerButtonBorderWidths_Top > 0 || headerButtonBorderWidths_Bottom > 0 )
					minHeight += headerButtonBorderWidths_Top + headerButtonBorderWidths_Bottom;
				else
					minHeight += this.BorderThickness.Top + this.BorderThickness.Bottom;

				totalHeight = Math.Max( textHeight + borderWidths, minHeight );
			}
			else
				totalHeight = textHeight + borderWidths;

			// The touch mode adjustment comes last, so it applies to the final height.
			totalHeight = expBar.AdjustForTouchMode( totalHeight, false, 0 );

			return totalHeight;
		}

		/// <summary>
		/// Clears every cached header metric so the next read rebuilds it from the bar's current
		/// style and theme. It then marks the groups' cached header heights dirty, since those were
		/// computed from the old values.
		/// </summary>
		internal void ResetCachedMetrics()
		{
			this.imagePadding				= null;
			this.textPadding				= null;
			this.paddingBetweenTextAndImage	= null;
			this.focusRectPadding = null;

			this.textPaddingNavigationPaneHeader = null;

			this.expandButtonSize			= System.Drawing.Size.Empty;
			this.expandButtonPadding		= null;
			this.borderThickness			= null;
			
			this.explorerBar.Groups.DirtyCachedHeaderHeights( );
		}
	}

	#endregion

	#region Padding Class

	internal class Padding
	{
		private int left;
		private int top;
		private int right;
		private int bottom;

		internal Padding(int left, int top, int right, int bottom)
		{
			this.left = left;
			this.top = top;
			this.right = right;
			this.bottom = bottom;
		}

		internal int Left
		{
			get
			{
				return this.left;
			}		
		}

		internal int Top
		{
			get
			{
				return this.top;
			}		
		}

		internal int Right
		{
			get
			{
				return this.right;
			}		
		}

		internal int Bottom
		{
			get
			{
				return this.bottom;
			}		
		}
	}

	#endregion

	#region ItemMetrics Class

	/// <summary>
	/// Item layout metrics: cached paddings plus per-item height measurement based on the item's
	/// editor size.
	/// </summary>
	internal class ItemMetrics
	{
		/// <summary>
		/// Shared small image paddings of 5, 3 and 2 on each side, kept as static read-only
		/// instances.
		/// </summary>
		internal static readonly Padding ItemSmallImagePaddingFive = new Padding( 5, 5, 5, 5 );
		internal static readonly Padding ItemSmallImagePaddingThree = new Padding( 3, 3, 3, 3 );
		internal static readonly Padding ItemSmallImagePaddingTwo = new Padding( 2, 2, 2, 2 );

		/// <summary>
		/// Height of a horizontal separator item before DPI scaling.
		/// </summary>
		private static readonly int DEFAULT_SEPARATOR_HEIGHT = 5;
		
		UltraExplorerBar explorerBar = null;
		Padding imagePaddingLarge = null;
		Padding textPadding = null;
		Padding paddingBetweenTextAndImage = null;

		internal ItemMetrics( UltraExplorerBar explorerBar )
		{
			this.explorerBar = explorerBar;
		}


		internal Padding ImagePaddingLarge
		{
			get
			{
				if (this.imagePaddingLarge == null)
				{
					this.imagePaddingLarge = new Padding(2, 2, 2, 2);
				}

				return this.imagePaddingLarge;
			}
		}

		internal int ImagePaddingLargeVertTotal
		{
			get
			{
				return this.ImagePaddingLarge.Top + this.ImagePaddingLarge.Bottom;
			}		
		}

		internal Padding PaddingBetweenTextAndImage
		{
			get
			{
				if (this.paddingBetweenTextAndImage == null)
				{
					this.paddingBetweenTextAndImage = new Padding(0, 2, 0, 2);
				}

				return this.paddingBetweenTextAndImage;
			}
		}

		/// <summary>
		/// Item text inset: 2,1,2,1 under the explorer bar view style, otherwise 3,1,3,1; built
		/// once until ResetCachedMetrics.
		/// </summary>
		internal Padding TextPadding
		{
			get
			{
				if (this.textPadding==null)
				{
					if ( this.explorerBar.IsViewStyleExplorerBar )
						this.textPadding = new Padding(2, 1, 2, 1);
					else
						this.textPadding = new Padding(3, 1, 3, 1);
				}

				return this.textPadding;
			}
		}

		internal int TextPaddingHorzTotal
		{
			get
			{
				return this.TextPadding.Left + this.TextPadding.Right;
			}		
		}

		internal int TextPaddingVertTotal
		{
			get
			{
				return this.TextPadding.Top + this.TextPadding.Bottom;
			}		
		}

		/// <summary>
		/// Measures the item's editor for the given text width. For items with MaxLines of 2 or
		/// fewer, the bar's IgnoreTouchMode is set for the call and restored in the finally block,
		/// even if GetSize throws.
		/// </summary>
		internal static System.Drawing.Size GetEditorSize( UltraExplorerBarItem item, int maxTextWidth )
		{
			UltraExplorerBar expBar = item.ExplorerBar;

			// Items of at most two lines are measured ignoring the touch mode.
			// 
			bool originalIgnoreTouchMode = expBar.IgnoreTouchMode;

			try
			{
				if ( item.SettingsResolved.MaxLines <= 2 )
					expBar.IgnoreTouchMode = true;

				// Make the call to calculate the size of the editor preferrably from Editor object directly
				// so that the unnecessary editor instances are not created.
				//
				return item.SettingsResolved.Editor.GetSize( expBar.EditorOwner, item
					, false, true, false, maxTextWidth );
			}
			finally
			{
				expBar.IgnoreTouchMode = originalIgnoreTouchMode;
			}
		}

		/// <summary>
		/// Horizontal separators get a fixed scaled height before any other check. Items without a
		/// bar or group, hidden items and items in ControlContainer groups get 0, and LargeImages
		/// and SmallImages groups use only image height plus image padding. Other styles combine
		/// editor text height, image height and hot-track border widths by group style, never going
		/// below the editor height measured at the width left for text. A null item throws
		/// ArgumentException.
		/// </summary>
		internal int GetHeight( UltraExplorerBarItem item )
		{
			if ( item == null )
				throw new ArgumentException( Shared.SR.GetString("LE_V2_Exception_23"));

			UltraExplorerBar expBar = item.ExplorerBar;

			if ( item.SettingsResolved.Style == ItemStyle.Separator
				&& item.SettingsResolved.SeparatorStyle == SeparatorStyle.Horizontal )
				return DpiUtilities.ConvertToScaledDpi( expBar, DEFAULT_SEPARATOR_HEIGHT );

			UltraExplorerBarGroup group = item.Group;
			if ( expBar == null ||  null == group)
				return 0;

			int maxTextWidth = group.ItemAreaWidth;

			if ( false == item.VisibleResolved )
				return 0;

			Padding imagePadding = this.GetImagePadding( item );

			if ( group.SettingsResolved.Style == GroupStyle.ControlContainer ) 
				return 0;
			else if ( group.SettingsResolved.Style == GroupStyle.LargeImages )
				return item.ImageSize.Height + imagePadding.Top + imagePadding.Bottom;
			else if ( group.SettingsResolved.Style == GroupStyle.SmallImages )
			{
				return item.ImageSize.Height + imagePadding.Top + imagePadding.Bottom;
			}

			int textHeight	= 0;
			int imageHeight = 0;

			AppearanceData appdata = new AppearanceData();
			AppearancePropFlags flags = AppearancePropFlags.FontData | AppearancePropFlags.Image;
			item.ResolveAppearance( ref appdata, ref flags );

			// This first measurement uses the group's whole item area width.
			System.Drawing.Size editorSize = ItemMetrics.GetEditorSize( item, maxTextWidth ); 
			textHeight = editorSize.Height;
			Padding txtPadding = expBar.Metrics.Item.GetTextPadding( item );
			textHeight += txtPadding.Top + txtPadding.Bottom;

			// Image height is reserved whenever there is an image, the default image is used, or
			// image space is reserved, even if the item has no image of its own.
			if ( null != appdata.Image || item.SettingsResolved.UseDefaultImage 
				|| item.SettingsResolved.ReserveImageSpace )
			{
				// Always size to actual image
				//
				imageHeight = item.ImageSize.Height;

				// Large images add the shared large padding total of 4; small images add the
				// item's own small image padding.
				if ( item.IsDisplayingLargeImages )
					imageHeight += this.ImagePaddingLargeVertTotal;
				else
					imageHeight += imagePadding.Top + imagePadding.Bottom;
			}

			// Border widths are those of the hot-track border style on all sides, so the height
			// leaves room for that border.
			UIElementBorderWidths tempObj = DrawUtility.CalculateBorderWidths( 
				item.SettingsResolved.GetHotTrackBorderStyle( true ), Border3DSide.All );
			int borderWidths = tempObj.Top + tempObj.Bottom;
			Padding paddingBetweenTextAndImage;

			int totalHeight = 0;
			// Styles with text beside the image take the larger of image and text height.
			// Text-below stacks them and adds the 2-pixel bottom gap: a 32-pixel image plus
			// padding 4 is 36, text 15 + 2 is 17, and borders add 2, so 36 + 17 + 2 + 2 = 57.
			// Other styles leave totalHeight at 0 here.
			if ( item.Group.SettingsResolved.Style == GroupStyle.LargeImagesWithText 
				|| item.Group.SettingsResolved.Style == GroupStyle.SmallImagesWithText)
			{
				totalHeight = Math.Max(imageHeight, textHeight) + borderWidths;
			}
			else if ( item.Group.SettingsResolved.Style == GroupStyle.LargeImagesWithTextBelow )
			{
				paddingBetweenTextAndImage = this.PaddingBetweenTextAndImage;
				totalHeight = imageHeight + textHeight + borderWidths
					+ paddingBetweenTextAndImage.Bottom;
			}

			// For small images the editor fille the remaining portion of the item
			// which is the height of the item won't be the image height or text height but
			// height accomodating the text editor height and padding and borders of the item.
			//
			int remainingAreaWidth = UltraExplorerBarUtility.GetWidthAvailableForItemText( item, ref appdata );
			Size remainingSize = GetEditorSize( item, remainingAreaWidth );
			// The editor measured at the narrower width left for text, plus 4, text padding and
			// borders, is a floor on the height. With a 15-pixel editor, padding 2 and borders 2
			// that floor is 23, so the 57 above stands.
			int remainingHeight = remainingSize.Height + 4;

			Padding pad = expBar.Metrics.Item.GetTextPadding( item );
			remainingHeight += pad.Top + pad.Bottom;

			remainingHeight += borderWidths;
			
			totalHeight = Math.Max ( totalHeight, remainingHeight );

			return totalHeight;
		}

		/// <summary>
		/// Returns a new zero padding for a null item, the shared large padding when the item shows
		/// large images, and otherwise the item's own small image padding.
		/// </summary>
		internal Padding GetImagePadding(UltraExplorerBarItem item)
		{
			if (item == null)
				return new Padding(0, 0, 0, 0);

			Padding imagePadding;
			if (item.IsDisplayingLargeImages)
			{
				imagePadding = this.ImagePaddingLarge;
			}
			else
			{
				imagePadding = item.ImagePaddingSmall;
			}

			return imagePadding;
		}

		/// <summary>
		/// Label items in Office 2003 view style get a new 5,3,0,3 instance on every call; all
		/// other items share the cached TextPadding.
		/// </summary>
		internal Padding GetTextPadding(UltraExplorerBarItem item)
		{
			// Special case for label items in Office 2003 mode.
			//
			if ( item.IsLabel && null != item.ExplorerBar 
				&& item.ExplorerBar.IsViewStyleOffice2003 )
				return new Padding(5, 3, 0, 3);

			return this.TextPadding;
		}

		/// <summary>
		/// Indentation is 0 unless the group style is LargeImagesWithText or SmallImagesWithText.
		/// In that case, Office 2003 with Outlook navigation pane style indents ordinary items by
		/// 10 and labels and separators by 0, listbar style indents by 1, and every other style by
		/// 0.
		/// </summary>
		internal int GetDefaultIndentation( UltraExplorerBarItem item )
		{
			if ( item.ExplorerBar == null || item.Group == null )
				return 0;
			else if ( item.Group.SettingsResolved.Style != GroupStyle.LargeImagesWithText 
				&& item.Group.SettingsResolved.Style != GroupStyle.SmallImagesWithText )
				return 0;
			else if ( item.ExplorerBar.IsViewStyleOffice2003
				&& item.ExplorerBar.IsOutlookNavigationPaneStyle )
				return ( !item.IsLabelStyle && !item.IsSeparatorStyle ) ? 10 : 0;
			else if ( item.ExplorerBar.IsListbarStyle )
				return 1;

			return 0;
		}

		/// <summary>
		/// Also has the bar reset every group's small image padding, since GetImagePadding reads
		/// those values for small images.
		/// </summary>
		internal void ResetCachedMetrics()
		{
			if ( null != this.explorerBar )
				this.explorerBar.ResetAllGroupImagePaddingSmall();

			this.imagePaddingLarge			= null;
			this.textPadding				= null;
			this.paddingBetweenTextAndImage	= null;
		}
	}

	#endregion

	#region NavigationPaneMetrics Class

	/// <summary>
	/// Splits the navigation pane height among group headers, the current group area, the splitter
	/// and the overflow button row, and counts how many overflow buttons fit. Counts and heights
	/// are recomputed lazily by VerifyMetrics.
	/// </summary>
	internal class NavigationPaneMetrics
	{
		/// <summary>
		/// Splitter height before DPI scaling and the touch mode adjustment.
		/// </summary>
		private static readonly int DEFAULT_SPLITTER_HEIGHT = 7;
		
		UltraExplorerBar	explorerBar					= null;
		/// <summary>
		/// True until VerifyMetrics runs; ResetCachedMetrics sets it again, so the next read of a
		/// count or height recomputes the layout.
		/// </summary>
		private bool		metricsDirty				= true;

		private int			currentGroupAreaHeight		= 0;
		private int			navigationGroupHeaderAreaHeight	= 0;
		private int			navigationGroupHeaderCount	= 0;
		private int			navigationOverflowButtonCount	= 0;

		private Padding	navigationOverflowButtonPadding	= null;
		private Padding navigationOverflowButtonImagePadding = null;
		private Padding navigationOverflowQuickCustomizeButtonPadding = null;

		internal NavigationPaneMetrics( UltraExplorerBar explorerBar )
		{
			this.explorerBar = explorerBar;
		}

		/// <summary>
		/// These getters call VerifyMetrics first, so a read after ResetCachedMetrics triggers a
		/// full layout pass.
		/// </summary>
		internal int CurrentGroupAreaHeight
		{
			get
			{
				this.VerifyMetrics();
				return this.currentGroupAreaHeight;
			}
		}

		internal int NavigationGroupHeaderAreaHeight
		{
			get
			{
				this.VerifyMetrics();
				return this.navigationGroupHeaderAreaHeight;
			}
		}

		internal int NavigationGroupHeaderCount
		{
			get
			{
				this.VerifyMetrics();
				return this.navigationGroupHeaderCount;
			}
		}

		/// <summary>
		/// Height of the overflow button row, 0 when the row is hidden; it is neither cached nor
		/// routed through VerifyMetrics. Example outside Office 2000, at a scale that leaves values
		/// unchanged: padding 7 + 7, image padding 0 and a 24-pixel image give 38 before the touch
		/// adjustment.
		/// </summary>
		internal int NavigationOverflowButtonAreaHeight
		{
			get
			{
				if (!explorerBar.NavigationOverflowButtonAreaVisible)
					return 0;

				int borderStyleSmallHeight = explorerBar.IsViewStyleOffice2000 ? 2 : 0;
					
				// We need to take into account the outermost border thickness.
				//
				int height = borderStyleSmallHeight + this.NavigationOverflowButtonPaddingVertTotal
					+ this.NavigationOverflowButtonImagePaddingVertTotal
					+ explorerBar.MaxNavigationOverflowButtonImageSizeResolved.Height;

				height = explorerBar.AdjustForTouchMode( height, false, 0 );
				
				return height;
			}
		}

		internal int NavigationOverflowButtonCount
		{
			get
			{
				this.VerifyMetrics();
				return this.navigationOverflowButtonCount;
			}
		}

		/// <summary>
		/// Chosen by view style on first use, then each side is scaled with DpiUtilities.
		/// VerifyMetrics nulls the field, so every layout pass rebuilds it.
		/// </summary>
		internal Padding NavigationOverflowButtonPadding
		{
			get
			{
				if (navigationOverflowButtonPadding == null)
				{
					if ( this.explorerBar.IsViewStyleOffice2000 )
						navigationOverflowButtonPadding = new Padding( 2, 4, 2, 4 );
					else
						navigationOverflowButtonPadding = new Padding( 2, 7, 2, 7 );

					// Padding must always be in high dpi units.
					// 
					this.navigationOverflowButtonPadding = new Padding(
						DpiUtilities.ConvertToScaledDpi( this.explorerBar, this.navigationOverflowButtonPadding.Left ),
						DpiUtilities.ConvertToScaledDpi( this.explorerBar, this.navigationOverflowButtonPadding.Top ),
						DpiUtilities.ConvertToScaledDpi( this.explorerBar, this.navigationOverflowButtonPadding.Right ),
						DpiUtilities.ConvertToScaledDpi( this.explorerBar, this.navigationOverflowButtonPadding.Bottom ) );
				}

				return this.navigationOverflowButtonPadding;
			}		
		}

		internal int NavigationOverflowButtonPaddingHorzTotal
		{
			get
			{
				return this.NavigationOverflowButtonPadding.Left 
					+ this.NavigationOverflowButtonPadding.Right;
			}		
		}

		internal int NavigationOverflowButtonPaddingVertTotal
		{
			get
			{
				return this.NavigationOverflowButtonPadding.Top 
					+ this.NavigationOverflowButtonPadding.Bottom;
			}		
		}

		internal Padding NavigationOverflowButtonImagePadding
		{
			get
			{
				if (navigationOverflowButtonImagePadding == null)
				{
					if ( this.explorerBar.IsViewStyleOffice2000 || this.explorerBar.IsViewStyleXP )
						navigationOverflowButtonImagePadding = new Padding( 2, 2, 2, 2 );
					else
						navigationOverflowButtonImagePadding = new Padding( 0, 0, 0, 0 );

					// Padding must always be in high dpi units.
					// 
					this.navigationOverflowButtonImagePadding = new Padding(
						DpiUtilities.ConvertToScaledDpi( this.explorerBar, this.navigationOverflowButtonImagePadding.Left ),
						DpiUtilities.ConvertToScaledDpi( this.explorerBar, this.navigationOverflowButtonImagePadding.Top ),
						DpiUtilities.ConvertToScaledDpi( this.explorerBar, this.navigationOverflowButtonImagePadding.Right ),
						DpiUtilities.ConvertToScaledDpi( this.explorerBar, this.navigationOverflowButtonImagePadding.Bottom ) );
				}

				return this.navigationOverflowButtonImagePadding;
			}		
		}

		internal int NavigationOverflowButtonImagePaddingHorzTotal
		{
			get
			{
				return this.NavigationOverflowButtonImagePadding.Left 
					+ this.NavigationOverflowButtonImagePadding.Right;
			}		
		}

		internal int NavigationOverflowButtonImagePaddingVertTotal
		{
			get
			{
				return this.NavigationOverflowButtonImagePadding.Top 
					+ this.NavigationOverflowButtonImagePadding.Bottom;
			}		
		}

		/// <summary>
		/// Width of one overflow button: the large or small image width plus the button and image
		/// padding totals, adjusted for touch mode; 0 without a bar.
		/// </summary>
		internal int NavigationOverflowButtonWidth
		{
			get
			{
				int width = 0;

				if ( null != this.explorerBar )
				{
					if( this.explorerBar.UseLargeNavigationOverflowButtonImages )
						width = this.explorerBar.ImageSizeLarge.Width
							+ this.NavigationOverflowButtonPaddingHorzTotal
							+ this.NavigationOverflowButtonImagePaddingHorzTotal;
					else
						width = this.explorerBar.ImageSizeSmall.Width
							+ this.NavigationOverflowButtonPaddingHorzTotal
							+ this.NavigationOverflowButtonImagePaddingHorzTotal;

					width = this.explorerBar.AdjustForTouchMode( width );
				}
				else
					width = 0;

				return width;
			}
		}

		/// <summary>
		/// Quick customize button padding, chosen by view style; VerifyMetrics also nulls it on
		/// each pass.
		/// </summary>
		internal Padding NavigationOverflowQuickCustomizeButtonPadding
		{
			get
			{
				if (navigationOverflowQuickCustomizeButtonPadding == null)
				{
					if ( this.explorerBar.IsViewStyleOffice2000 )
						navigationOverflowQuickCustomizeButtonPadding = new Padding( 2, 4, 2, 4 );
					else
						// Move the quick customize button's image over 1 pixel to the right.
						navigationOverflowQuickCustomizeButtonPadding = new Padding( 1, 7, 1, 7 );
				}

				return this.navigationOverflowQuickCustomizeButtonPadding;
			}		
		}

		internal int NavigationOverflowQuickCustomizeButtonPaddingHorzTotal
		{
			get
			{
				return this.NavigationOverflowQuickCustomizeButtonPadding.Left 
					+ this.NavigationOverflowQuickCustomizeButtonPadding.Right;
			}		
		}

		internal int NavigationOverflowQuickCustomizeButtonPaddingVertTotal
		{
			get
			{
				return this.NavigationOverflowQuickCustomizeButtonPadding.Top 
					+ this.NavigationOverflowQuickCustomizeButtonPadding.Bottom;
			}		
		}

		/// <summary>
		/// The quick customize button width combines its own padding with the overflow button image
		/// padding, then applies the touch adjustment.
		/// </summary>
		internal int NavigationQuickCustomizeButtonWidth
		{
			get
			{
				int width = this.explorerBar.NavigationOverflowQuickCustomizeImageResolved.Width 
					+ this.NavigationOverflowQuickCustomizeButtonPaddingHorzTotal
					+ this.NavigationOverflowButtonImagePaddingHorzTotal;

				width = this.explorerBar.AdjustForTouchMode( width );

				return width;
			}
		}
		
		internal int SplitterHeight
		{
			get
			{
				int h = DEFAULT_SPLITTER_HEIGHT;
				h = DpiUtilities.ConvertToScaledDpi( this.explorerBar, h );

				h = this.explorerBar.AdjustForTouchMode( h, false, 0 );

				return h;
			}
		}

		/// <summary>
		/// Only marks the layout dirty; the work waits for the next read.
		/// </summary>
		internal void ResetCachedMetrics()
		{
			this.metricsDirty = true;
		}

		/// <summary>
		/// Recomputes the layout when it is dirty, and on every call while the visible groups
		/// manager is verifying visible groups.
		/// </summary>
		private void VerifyMetrics()
		{
			if ( !this.metricsDirty && !this.explorerBar.VisibleGroupsManager.IsVerifyingVisibleGroups )
				return;

			this.metricsDirty = false;

			this.currentGroupAreaHeight		= 0;
			this.navigationGroupHeaderAreaHeight	= 0;
			this.navigationGroupHeaderCount	= 0;
			this.navigationOverflowButtonCount	= 0;

			// Paddings are cleared so the heights and widths computed below use values rebuilt for
			// the current style.
			this.navigationOverflowButtonPadding = null;
			this.navigationOverflowButtonImagePadding = null;
			this.navigationOverflowQuickCustomizeButtonPadding = null;

			// Make sure we always paint the nav pane using the correct margins
			//
			Rectangle boundsInsideMargins = 
				UltraExplorerBarUtility.RectMinusMargins(
				this.explorerBar.UIElement.RectInsideBorders,
				this.explorerBar.MarginsResolved );

			int availableHeight = boundsInsideMargins.Height;

			// Take into account the splitter of the current group area and the
			// overflow button area height.
			//
			availableHeight -= this.SplitterHeight + this.NavigationOverflowButtonAreaHeight;

			// Make sure we always have the NavigationCurrentGroupAreaMinHeight for the 
			// current group area height.
			//
			if (availableHeight <= this.explorerBar.NavigationCurrentGroupAreaMinHeight )
				availableHeight = this.explorerBar.NavigationCurrentGroupAreaMinHeight;

			// A NavigationMaxGroupHeaders of -1 means no limit beyond the visible group count;
			// otherwise the smaller of the two is used.
			int maxGroupHeaders = -1 == this.explorerBar.NavigationMaxGroupHeaders
				? this.explorerBar.VisibleGroups.Count
				: Math.Min( this.explorerBar.NavigationMaxGroupHeaders, this.explorerBar.VisibleGroups.Count );

			// Example: 361 pixels left after the splitter and overflow row, a 100-pixel minimum
			// and 30-pixel headers. Eight headers fit (361 - 240 = 121); the ninth would leave 91
			// and ends the loop, so the header area is 240 and the current group area 121.
			for ( int i = 0; i < maxGroupHeaders; i++ )
			{
				UltraExplorerBarGroup g = this.explorerBar.VisibleGroups[i];
				int headerHeight = this.explorerBar.Metrics.Header.GetHeight( g, boundsInsideMargins.Width );
				// To force scrolling when there is not enough space for some group headers to be shown
				// in the nav pane.
				if ( this.explorerBar.IsViewStyleExplorerBar )
					headerHeight++;

				// If the available height after take away the header height of this group is less than the
				// min height any group should be, then we can't accomodate this group'h header in the nav
				// pane. Break out of the loop in that case.
				//
				if ( availableHeight - headerHeight <= this.explorerBar.NavigationCurrentGroupAreaMinHeight )
					break;
				
				// Headers are taken in visible order, and the loop stops at the first one that
				// does not fit, so later groups are not tried.
				this.navigationGroupHeaderCount++;
				this.navigationGroupHeaderAreaHeight += headerHeight;
				availableHeight -= headerHeight;
			}

			// The current group area gets the height left over by the group headers.
			//
			this.currentGroupAreaHeight = availableHeight;

			// Groups whose headers did not fit become overflow buttons, as many as fit in the
			// width left after the quick customize button. Example: width 200, a 20-pixel quick
			// customize button and 40-pixel buttons give four buttons (160), since a fifth would
			// reach 200 > 180.
			if ( this.navigationGroupHeaderCount < this.explorerBar.VisibleGroups.Count )
			{
				int totalControlWidth = boundsInsideMargins.Width - this.NavigationQuickCustomizeButtonWidth;
				int tempWidth = 0;

				for ( int i = this.navigationGroupHeaderCount; 
					i < this.explorerBar.VisibleGroups.Count; 
					i++ )
				{
					if ( tempWidth + this.NavigationOverflowButtonWidth > totalControlWidth )
						break;

					tempWidth += this.NavigationOverflowButtonWidth;

					this.navigationOverflowButtonCount++;
				}
			}
		}
	}

	#endregion
}
