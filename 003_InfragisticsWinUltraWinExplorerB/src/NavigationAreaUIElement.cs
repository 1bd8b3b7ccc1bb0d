/*
 * Lays out the navigation pane's UI elements. The area element stacks a group header area and,
 * when visible, an overflow button area from the top, using heights from NavigationPaneMetrics.
 * The header area element places one GroupUIElement for each visible group that has a navigation
 * header rectangle.
 */
using System.Drawing;

namespace Infragistics.Win.UltraWinExplorerBar
{
	#region NavigationAreaUIElement Class

	public class NavigationAreaUIElement : UIElement 
	{
		public NavigationAreaUIElement( UIElement parent ) : base( parent ) {}

		protected override void PositionChildElements()
		{
			UIElementsCollection elements = this.ChildElements;

			// Clearing the collection makes the children rebuild on each pass. Elements from the
			// previous pass, held in elements, are reused when one of the needed type exists;
			// otherwise a new one is created.
			this.childElementsCollection = null;
            
			Rectangle rect = this.RectInsideBorders;

			// create the group header area element if required
			NavigationGroupHeaderAreaUIElement groupHeaderArea = 
				(NavigationGroupHeaderAreaUIElement)UIElement.ExtractExistingElement( elements, 
				typeof( NavigationGroupHeaderAreaUIElement ), true );

			if ( groupHeaderArea == null )
			{
				groupHeaderArea = new NavigationGroupHeaderAreaUIElement( this );
			}

			Rectangle groupHeaderAreaRect = rect;
			groupHeaderAreaRect.Height = this.ExplorerBar.Metrics.NavigationPane.NavigationGroupHeaderAreaHeight;
			groupHeaderArea.Rect = groupHeaderAreaRect;

			base.ChildElements.Add( groupHeaderArea  );

			// The overflow button area is only added when it is visible.
			//
			if ( this.ExplorerBar.NavigationOverflowButtonAreaVisible )
			{
				// create the overflow button area element if required
				NavigationOverflowButtonAreaUIElement OverflowButtonArea = 
					(NavigationOverflowButtonAreaUIElement)UIElement.ExtractExistingElement( elements, 
					typeof( NavigationOverflowButtonAreaUIElement ), true );

				if ( OverflowButtonArea == null )
				{
					OverflowButtonArea = new NavigationOverflowButtonAreaUIElement( this );
				}

				Rectangle OverflowButtonAreaRect = rect;
                // The overflow row starts directly under the group header area.
                OverflowButtonAreaRect.Y += this.ExplorerBar.Metrics.NavigationPane.NavigationGroupHeaderAreaHeight;
				OverflowButtonAreaRect.Height = this.ExplorerBar.Metrics.NavigationPane.NavigationOverflowButtonAreaHeight;
				OverflowButtonArea.Rect = OverflowButtonAreaRect;
                
				base.ChildElements.Add( OverflowButtonArea  );
			}
		}

		public UltraExplorerBar ExplorerBar
		{
			get
			{
				return this.Control as UltraExplorerBar;
			}		
		}


	}

	#endregion

	#region NavigationGroupHeaderAreaUIElement Class

	public class NavigationGroupHeaderAreaUIElement : UIElement
	{
		public NavigationGroupHeaderAreaUIElement( UIElement parent ) : base( parent ) {}

		protected override void PositionChildElements()
		{
			UIElementsCollection elements = this.ChildElements;

			this.childElementsCollection = null;
            
			Rectangle rect = this.RectInsideBorders;

			UltraExplorerBarGroup group = null;
			for ( int i = 0; i < this.ExplorerBar.VisibleGroups.Count; i++ )
			{
				group = this.ExplorerBar.VisibleGroupsManager.VisibleGroups[i] as UltraExplorerBarGroup;

				// Groups whose navigation header rectangle is empty get no element.
				if ( group.VirtualRectNavigationGroupHeaderArea == Rectangle.Empty )
					continue;

				GroupUIElement groupElem = UIElement.ExtractExistingElement( elements, 
					typeof( GroupUIElement ), true ) as GroupUIElement;

				// A reused element is pointed at this group with InitializeElement.
				if ( groupElem == null )
					groupElem = new GroupUIElement( this, group );
				else
					groupElem.InitializeElement( group );

				Rectangle boundsRect = group.VirtualRectNavigationGroupHeaderArea;
				// The group's rectangle is relative to this area, so it is offset by the area's
				// inner top-left corner.
				boundsRect.Offset( rect.Left, rect.Top );

				groupElem.Rect = boundsRect;
                
				base.ChildElements.Add( groupElem );
			}
		}

		public UltraExplorerBar ExplorerBar
		{
			get
			{
				return this.Control as UltraExplorerBar;
			}		
		}
	}

	#endregion
}
