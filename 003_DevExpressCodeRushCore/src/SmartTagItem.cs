using System;
using System.ComponentModel;
using System.Drawing;

using DevExpress.CodeRush.Common;
using DevExpress.CodeRush.Core;

namespace DevExpress.CodeRush.Core
{
	/// <summary>
	/// Exposes methods and properties to manage a code action menu item.
	/// </summary>
	/// <remarks>
	/// <para>
	/// Use the <see cref="SmartTagItem"/> class to allow a certain <see cref="CodeIssueProviderBase"/> instance to perform and preview a code action.
	/// The instance of the class must be added to the code action menu using the <see cref="CodeIssueProviderBase.OnGetSmartTagItems"/> method.
	/// </para>
	/// </remarks>
	/// <seealso cref="CodeIssueProviderBase.OnGetSmartTagItems"/>
	/// <seealso cref="SmartTagShowPreviewEventHandler"/>
	/// <seealso cref="SmartTagHidePreviewEventHandler"/>
	public class SmartTagItem : ISmartTagItem
	{
		string _Name;
		string _Caption;
		string _HintCaption;
		string _HintText;
		SmartTagItemType _ItemType;
		SmartTagItemCollection _Items;
		SmartTagProviderBase _Provider;

		/// <summary>
		/// Creates a new instance of the <see cref="SmartTagItem"/> class.
		/// </summary>
		public SmartTagItem() : this(string.Empty)
		{
		}

		/// <summary>
		/// The image is created at field level so both constructors start with a non-null bitmap
		/// holder, and Image and ImageBackColor never need a null check.
		/// </summary>
		TransparentBitmap _Image = new TransparentBitmap();

		/// <summary>
		/// Creates a new instance of the <see cref="SmartTagItem"/> class specifying the menu item name.
		/// </summary>
		/// <param name="name">A string that determines the menu item name.</param>
		public SmartTagItem(string name)
		{
			_Name = name;
			// The caption defaults to the name, so an item built only from a name still shows
			// text; the parameterless constructor gives both an empty string.
			_Caption = name;
			_Items = new SmartTagItemCollection();
		}

		#region ISmartTagItem Members

		ISmartTagItem[] ISmartTagItem.GetSubMenuItems()
		{
			// The cast relies on the collection's ToArray; each call returns a new array, so
			// callers cannot change the sub-items through it.
			return (ISmartTagItem[])_Items.ToArray();
		}

		ISmartTagItem ISmartTagItem.GetSubMenuItem(string name)
		{
			return FindItem(name);
		}

		void ISmartTagItem.ShowPreview(Rectangle rect)
		{
			OnShowPreview(new SmartTagShowPreviewEventArgs(rect));
		}

		/// <summary>
		/// The outputs are set to null first so they have a value on every path out of the method.
		/// </summary>
		void ISmartTagItem.ShowPreview(Rectangle rect, out Rectangle[] previewRectangles, out HintSurface hintLegend)
		{
			previewRectangles = null;
			hintLegend = null;

			SmartTagShowPreviewEventArgs args = new SmartTagShowPreviewEventArgs(rect);

			// The finally block copies out whatever rectangles and legend the handlers had set
			// before a throw; the exception itself still reaches the caller.
			try
			{
				OnShowPreview(args);
			}
			finally
			{
				previewRectangles = args.Rectangles;
				hintLegend = args.HintLegend;
			}
		}

		void ISmartTagItem.HidePreview(Rectangle rect)
		{
			OnHidePreview(new SmartTagHidePreviewEventArgs(rect));
		}

		void ISmartTagItem.SelectMenuItem(ISmartTagItem item)
		{
			// The "as" cast means an ISmartTagItem that is not a SmartTagItem reaches ItemSelected
			// handlers as null.
			OnItemSelected(item as SmartTagItem);
		}

		void ISmartTagItem.Execute()
		{
			OnExecute();
		}

		string ISmartTagItem.GetContextString()
		{
			// This base item never supplies a context string.
			return string.Empty;
		}

		bool ISmartTagItem.HasSubMenuItems
		{
			get {return HasSubItems;}
		}

		#endregion

		/// <summary>
		/// Raises the <see cref="ShowPreview"/> event.
		/// </summary>
		/// <param name="args">A <see cref="SmartTagShowPreviewEventArgs"/> instance containing event data.</param>
		protected virtual void OnShowPreview(SmartTagShowPreviewEventArgs args)
		{
			// With no subscribers, previewing, hiding, selecting and executing do nothing.
			if (ShowPreview == null)
				return;

			ShowPreview(this, args);
		}

		/// <summary>
		/// Raises the <see cref="HidePreview"/> event.
		/// </summary>
		/// <param name="args">A <see cref="SmartTagHidePreviewEventArgs"/> instance containing event data.</param>
		protected virtual void OnHidePreview(SmartTagHidePreviewEventArgs args)
		{
			if (HidePreview == null)
				return;

			HidePreview(this, args);
		}

		/// <summary>
		/// Raises the <see cref="ItemSelected"/> event.
		/// </summary>
		/// <param name="item">A <see cref="SmartTagItem"/> instance that corresponds the item that is being selected.</param>
		protected virtual void OnItemSelected(SmartTagItem item)
		{
			if (ItemSelected == null)
				return;

			ItemSelected(this, item);
		}

		/// <summary>
		/// Raises the <see cref="Execute"/> event.
		/// </summary>
		protected virtual void OnExecute()
		{
			if (Execute == null)
				return;

			Execute(this, EventArgs.Empty);
		}

		/// <summary>
		/// Adds a new <see cref="SmartTagItem"/> instance to the end of collection.
		/// </summary>
		/// <param name="item">An <see cref="SmartTagItem"/> instance to be added to the end of collection.</param>
		public void AddItem(SmartTagItem item)
		{
			_Items.Add(item);
		}

		/// <summary>
		/// Finds a <see cref="SmartTagItem"/> instance in collection by name.
		/// </summary>
		/// <param name="name">A name of the <see cref="SmartTagItem"/> instance.</param>
		/// <returns>An instance of the <see cref="SmartTagItem"/> class.</returns>
		public SmartTagItem FindItem(string name)
		{
			// Returns null without enumerating when there are no sub-items.
			if (!HasSubItems)
				return null;

			// The comparison is case-sensitive and returns the first match; only direct children
			// are searched, not nested sub-menus.
			foreach (SmartTagItem item in _Items)
				if (string.Compare(item.Name, name, false) == 0)
					return item;

			return null;
		}

		/// <summary>
		/// Gets and sets the code action name.
		/// </summary>
		public string Name
		{
			get {return _Name;}
			set {_Name = value;}
		}

		/// <summary>
		/// Gets and sets the code action item as it appears in its context menu.
		/// </summary>
		public string Caption
		{
			get {return _Caption;}
			set {_Caption = value;}
		}

		/// <summary>
		/// Gets and sets the code action item as it appears in the code editor's editor hint.
		/// </summary>
		public string HintCaption
		{
			get {return _HintCaption;}
			set {_HintCaption = value;}
		}

		/// <summary>
		/// Gets and sets the code action item description as it appears in the code editor's editor hint.
		/// </summary>
		public string HintText
		{
			get {return _HintText;}
			set {_HintText = value;}
		}

		/// <summary>
		/// Determines whether the object reference has sub-items.
		/// </summary>
		private bool HasSubItems
		{
			get {return _Items != null && _Items.Count > 0;}
		}

		/// <summary>
		/// Gets sub-items of the <see cref="ISmartTagItem"/> instance.
		/// </summary>
		public ReadOnlySmartTagItemCollection Items
		{
			// A new read-only wrapper is built on each call, so callers cannot add or remove
			// sub-items through it.
			get {return new ReadOnlySmartTagItemCollection(_Items);}
		}

		/// <summary>
		/// Gets and sets an action item type that corresponds the <see cref="ISmartTagItem"/> instance.
		/// </summary>
		public SmartTagItemType ItemType
		{
			get {return _ItemType;}
			set {_ItemType = value;}
		}

		/// <summary>
		/// Gers and sets an icon that appears in the Code Action menu.
		/// </summary>
		public Bitmap Image
		{
			get {return _Image.Bitmap;}
			set { _Image.Bitmap = value; }
		}

		/// <summary>
		/// Gets and sets a transparent color of the <see cref="ISmartTagItem"/> icon.
		/// </summary>
		public Color ImageBackColor
		{
			get { return _Image.TransparentColor; }
			set { _Image.TransparentColor = value; }
		}

		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public TransparentBitmap TransparentBitmap
		{
			get { return _Image; }
		}

		/// <summary>
		/// Occurs when a <see cref="CodeActionMenu"/> item's preview is being displayed.
		/// </summary>
		public event SmartTagShowPreviewEventHandler ShowPreview;

		/// <summary>
		/// Occurs when a <see cref="CodeActionMenu"/> item's preview is being hidden.
		/// </summary>
		public event SmartTagHidePreviewEventHandler HidePreview;

		/// <summary>
		/// Occurs when the mouse cursor hovers a <see cref="CodeActionMenu"/> item.
		/// </summary>
		public event SmartTagItemSelectedEventHandler ItemSelected;

		/// <summary>
		/// Occurs when a <see cref="CodeActionMenu"/> item is clicked.
		/// </summary>
		public event EventHandler Execute;

		/// <summary>
		/// Gets a <see cref="SmartTagProviderBase"/> instance that defines a code action.
		/// </summary>
		public SmartTagProviderBase Provider
		{
			get {return _Provider;}
			set {_Provider = value;}
		}
	}
}
