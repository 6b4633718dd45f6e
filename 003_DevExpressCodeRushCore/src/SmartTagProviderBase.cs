/*
 * Base class for smart tag providers that get their menu items, colors and availability from
 * events rather than overrides. Each GetItems call raises GetSmartTagItems, stamps every returned
 * item with this provider and stores the array in a field that ClearMenuItems resets. Show and
 * hide calls are forwarded to CodeRush.SmartTags along with this instance. Availability checks
 * return false while Enabled is false; otherwise they return true unless a subscribed handler says
 * no. The On methods let the host raise the context-menu and item-execution notifications.
 */
using System;
using System.Drawing;
using System.ComponentModel;
namespace DevExpress.CodeRush.Core
{
	public abstract class SmartTagProviderBase : ProviderBase
	{
		public SmartTagProviderBase(){}
		TransparentBitmap _Image = new TransparentBitmap();
		/// <summary>
		/// Holds the array from the most recent load; it is overwritten on every load and set to
		/// null by ClearMenuItems.
		/// </summary>
		private ISmartTagItem[] _SmartTagItems;
		private bool _ShowInContextMenu;
		private bool _ShowInPopupMenu;
		private int _MenuOrder;
		private GetSmartTagItemsEventHandler EventGetSmartTagItems;
		private GetSmartTagItemColorsEventHandler EventGetSmartTagItemColors;
		private CheckSmartTagAvailabilityEventHandler EventCheckSmartTagAvailability;
		private CheckSmartTagAvailabilityAsyncEventHandler EventCheckSmartTagAvailabilityAsync;
		private CanShowInContextMenuEventHandler EventCanShowInContextMenu;
		private EventHandler EventContextMenuShow;
		private EventHandler EventContextMenuInvalidate;
		private EventHandler EventItemExecute;
		private ISmartTagItem[] LoadSmartTagItems()
		{
			return LoadSmartTagItems(false);
		}
		/// <summary>
		/// breakOnFirstAvailable is only handed to the event args; how it is honored depends on the
		/// handlers.
		/// </summary>
		private ISmartTagItem[] LoadSmartTagItems(bool breakOnFirstAvailable)
		{
			_SmartTagItems = OnGetSmartTagItems(breakOnFirstAvailable);
			return _SmartTagItems;
		}
		private void SetProvider(ISmartTagItem[] items)
		{
			// Handlers may leave Items null or empty, so stamping is skipped in that case.
			if (items == null || items.Length == 0)
				return;
			foreach (ISmartTagItem Item in items)
				Item.Provider = this;
		}
		#region OnGetSmartTagItems
		protected ISmartTagItem[] OnGetSmartTagItems(bool breakOnFirstAvailable)
		{
			// With no subscribers this returns an empty array, but if handlers leave ea.Items null
			// the null is passed back, which is why GetItem checks for it.
			if (EventGetSmartTagItems == null)
				return new ISmartTagItem[0];
			GetSmartTagItemsEventArgs ea = new GetSmartTagItemsEventArgs(breakOnFirstAvailable);
			EventGetSmartTagItems(this, ea);
			// Items are stamped before the array is returned, so every item handed out already
			// points at its owning provider.
			SetProvider(ea.Items);
			return (ea.Items);
		}
		#endregion
		public void ShowSmartTag()
		{
			CodeRush.SmartTags.ShowSmartTag(this);
		}
		public void HideSmartTag()
		{
			CodeRush.SmartTags.HideSmartTag();
		}
		public void ShowPopupMenu(Point location)
		{
			CodeRush.SmartTags.ShowPopupMenu(location, this);
		}
		public void ShowPopupMenu(Point location, bool showNotification)
		{
			CodeRush.SmartTags.ShowPopupMenu(location, this, showNotification);
		}
		public void HidePopupMenu()
		{
			CodeRush.SmartTags.HidePopupMenu();
		}
		public ISmartTagItem GetItem(string name)
		{
			// Raises the items event again rather than reading the stored array, so each lookup
			// sees what the handlers supply now.
			ISmartTagItem[] Items = GetItems(false);
			if (Items == null)
				return null;
			foreach (ISmartTagItem Item in Items)
				if (String.Compare(Item.Name, name, false) == 0)
					return Item;
			return null;
		}
		public ISmartTagItem[] GetItems()
		{
			return GetItems(false);
		}
		public ISmartTagItem[] GetItems(bool breakOnFirstAvailable)
		{
			return LoadSmartTagItems(breakOnFirstAvailable);
		}
		public SmartTagPopupMenuColors GetItemColors()
		{
			GetSmartTagItemColorsEventArgs ea = new GetSmartTagItemColorsEventArgs();
			// Without a handler, the returned colors are whatever the args object holds after
			// construction.
			if (EventGetSmartTagItemColors != null)
				EventGetSmartTagItemColors(this, ea);
			return (ea.PopupMenuColors);
		}
		public bool IsAvailable()
		{
			if (Enabled == false)
				return false;
			if (EventCheckSmartTagAvailability == null)
				return true;
			// With several subscribers on this delegate, only the last handler's return value is
			// used.
			return (EventCheckSmartTagAvailability(this, new EventArgs()));
		}
	   [EditorBrowsable(EditorBrowsableState.Never)]
		public bool IsAvailableAsync(AsyncAvailabilityEventArgs args)
		{
			if (Enabled == false)
				return false;
		   // After the same Enabled check as IsAvailable, a missing async handler means available;
		   // otherwise the handler's result decides.
		   return ((EventCheckSmartTagAvailabilityAsync == null) || (EventCheckSmartTagAvailabilityAsync(this, args)));
		}
		public void ClearMenuItems()
		{
			_SmartTagItems = null;
		}
		#region Events
		public event GetSmartTagItemsEventHandler GetSmartTagItems
		{
			add { EventGetSmartTagItems += value; }
			remove { EventGetSmartTagItems -= value; }
		}
		public event GetSmartTagItemColorsEventHandler GetSmartTagItemColors
		{
			add { EventGetSmartTagItemColors += value; }
			remove { EventGetSmartTagItemColors -= value; }
		}
		public event CheckSmartTagAvailabilityEventHandler CheckSmartTagAvailability
		{
			add { EventCheckSmartTagAvailability += value; }
			remove { EventCheckSmartTagAvailability -= value; }
		}

	    [EditorBrowsable(EditorBrowsableState.Never)]
		public event CheckSmartTagAvailabilityAsyncEventHandler CheckSmartTagAvailabilityAsync
		{
			add { EventCheckSmartTagAvailabilityAsync += value; }
			remove { EventCheckSmartTagAvailabilityAsync -= value; }
		}
        [EditorBrowsable(EditorBrowsableState.Never)]
		public bool SupportsAsyncMode { get { return EventCheckSmartTagAvailabilityAsync != null; } }

        [EditorBrowsable(EditorBrowsableState.Never)]
		public event CanShowInContextMenuEventHandler CanShowInContextMenu
		{
			add { EventCanShowInContextMenu += value; }
			remove { EventCanShowInContextMenu -= value; }
		}
		public event EventHandler ContextMenuShow
		{
			add { EventContextMenuShow += value; }
			remove { EventContextMenuShow -= value; }
		}
		public event EventHandler ContextMenuInvalidate
		{
			add { EventContextMenuInvalidate += value; }
			remove { EventContextMenuInvalidate -= value; }
		}
		public event EventHandler ItemExecute
		{
			add { EventItemExecute += value; }
			remove { EventItemExecute -= value; }
		}
		#endregion
		[EditorBrowsable(EditorBrowsableState.Never)]
		public void OnContextMenuShow()
		{
			if (EventContextMenuShow != null)
				EventContextMenuShow(this, EventArgs.Empty);
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		public void OnContextMenuInvalidate()
		{
			if (EventContextMenuInvalidate != null)
				EventContextMenuInvalidate(this, EventArgs.Empty);
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		public void OnItemExecute(ISmartTagItem item)
		{
			if (EventItemExecute != null)
				EventItemExecute(item, EventArgs.Empty);
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		public bool OnCanShowInContextMenu()
		{
			// No subscriber means the provider may appear in the context menu; with several
			// subscribers, the last handler's result counts.
			if (EventCanShowInContextMenu == null)
				return true;
			return (EventCanShowInContextMenu(this, EventArgs.Empty));
		}
		#region Menu Properties
		public int MenuOrder
		{
			get	{return _MenuOrder;}
			set
			{
				if (_MenuOrder == value)
					return;
				_MenuOrder = value;
			}
		}
		public bool ShowInContextMenu
		{
			get	{return _ShowInContextMenu;}
			set	{_ShowInContextMenu = value;}
		}
		public bool ShowInPopupMenu
		{
			get	{return _ShowInPopupMenu;}
			set	{_ShowInPopupMenu = value;}
		}
		#endregion
		#region Public Properties
		[Category("UI")]
		[Description("Sets the bitmap image for this this provider. Action images are optional, but can " +
			"be useful for displaying in the context menu.")]
		public virtual Bitmap Image
		{
			// Image and ImageBackColor both read and write the one TransparentBitmap instance,
			// which is also exposed directly by the TransparentBitmap property.
			get	{return(_Image.Bitmap);}
			set	{ _Image.Bitmap = value; }
		}
		[Category("UI")]
		[Description("Sets the image background color for this provider. It is used to determine " +
			"which color is to be treated as transparent in the bitmap assigned to the Image " +
			"property.")]
		public virtual Color ImageBackColor
		{
			get	{return(_Image.TransparentColor);}
			set
			{
				_Image.TransparentColor = value;
			}
		}
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual TransparentBitmap TransparentBitmap
		{
			get{return(_Image);}
		}
		#endregion
	}
}
