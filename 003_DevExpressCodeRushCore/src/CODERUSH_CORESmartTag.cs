using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Collections;
using System.Drawing;

using DevExpress.CodeRush.Common;
using DevExpress.CodeRush.StructuralParser;
using DevExpress.CodeRush.Core.Replacement;

namespace DevExpress.CodeRush.Core
{
	/// <summary>
	/// Provides paramters to the <see cref="CodeIssueProviderBase.GetSmartTagItemColors"/> method.
	/// </summary>
	public class GetSmartTagItemColorsEventArgs : System.EventArgs
	{
		SmartTagPopupMenuColors _PopupMenuColors;

		/// <summary>
		/// Create a new instance of the <see cref="GetSmartTagItemColorsEventArgs"/> class.
		/// </summary>
		/// <remarks>
		/// Called by CodeRush Core. You cannot create an instance of this class by yourself.
		/// </remarks>
		public GetSmartTagItemColorsEventArgs()
		{
		}

		/// <summary>
		/// Gets and sets a <see cref="SmartTagPopupMenuColors"/> instance that defines the colors to apply to the code action menu.
		/// </summary>
		/// <remarks>
		/// If you need to set only <see cref="System.Drawing.Color.Transparent"/> properties in the SmartTagPopupMenuColors intance, you need not to override the <see cref="CodeIssueProviderBase.GetSmartTagItemColors"/> method.
		/// </remarks>
		public SmartTagPopupMenuColors PopupMenuColors
		{
			get {return _PopupMenuColors;}
			set
			{
				// Null assignments are ignored, so once colors are set they can be replaced but
				// never cleared back to null.
				if (value == null)
					return;

				_PopupMenuColors = value;
			}
		}
	}

	/// <summary>
	/// Provides parameters to the <see cref="CodeIssueProviderBase.GetSmartTagItems"/> method.
	/// </summary>
	public class GetSmartTagItemsEventArgs : System.EventArgs
	{
		private bool _BreakOnFirstAvailable;
		private System.Collections.ArrayList _Items;

		/// <summary>
		/// Creates a new instance of the <see cref="GetSmartTagItemsEventArgs"/> class.
		/// </summary>
		/// <remarks>
		/// Called by CodeRush Core. You cannot create an instance of this class by yourself.
		/// </remarks>
		public GetSmartTagItemsEventArgs() : this(false)
		{
		}

		/// <summary>
		/// Creates a new instance of the <see cref="GetSmartTagItemsEventArgs"/> class specifying whether new execution is forbidden if there are at least one provider returns items.
		/// </summary>
		/// <param name="breakOnFirstAvailable">Specifies whether new execution is forbidden if there are at least one provider returns items.</param>
		/// <remarks>
		/// Called by CodeRush Core. You cannot create an instance of this class by yourself.
		/// </remarks>
		public GetSmartTagItemsEventArgs(bool breakOnFirstAvailable)
		{
			// The list starts empty, so Items returns an empty array, never null, when no provider
			// added anything.
			_Items = new System.Collections.ArrayList();
			_BreakOnFirstAvailable = breakOnFirstAvailable;
		}

		/// <summary>
		/// Adds an item of the <see cref="ISmartTagItem"/> type to the code action menu.
		/// </summary>
		/// <param name="item">An item of the <see cref="ISmartTagItem"/> interface that defines a code action.</param>
		/// <returns>The position of the item, added to the end of the code action menu.</returns>
		/// <remarks>
		/// Provides the ability to add an <see cref="ISmartTagItem"/> instance to the code action menu returned to CodeRush Core.
		/// </remarks>
		/// <seealso cref="CodeIssueProviderBase.GetSmartTagItems"/>
		public int Add(ISmartTagItem item)
		{
			// ArrayList.Add returns the zero-based position, so the third item added returns 2.
			// Duplicates are kept.
			return _Items.Add(item);
		}

		/// <summary>
		/// Adds an array of <see cref="ISmartTagItem"/> objects to the end of the code action menu.
		/// </summary>
		/// <param name="items">An array of the <see cref="ISmartTagItem"/> objects.</param>
		/// <remarks>
		/// Unlike the <see cref="Add"/> method, this method allows you to add multiple <see cref="ISmartTagItem"/> objects at once.
		/// The objects from the array are added to the end of he code action menu right after the existing objects in the collection.
		/// </remarks>
		public void AddRange(ISmartTagItem[] items)
		{
			// ArrayList.AddRange throws ArgumentNullException for a null array. The items keep
			// their array order.
			_Items.AddRange(items);
		}

		/// <summary>
		/// Removes the first occurence of a code action q from the collection of the code action items returned to CodeRush Core.
		/// </summary>
		/// <param name="item">An item of the <see cref="ISmartTagItem"/> interface that defines a code action.</param>
		public void Remove(ISmartTagItem item)
		{
			// Only the first item equal to the argument is removed; nothing happens if it is
			// absent.
			_Items.Remove(item);
		}

		/// <summary>
		/// Removes the code action menu item at the specified index.
		/// </summary>
		/// <param name="index">The zero-based index of the item to remove.</param>
		public void RemoveAt(int index)
		{
			// Throws ArgumentOutOfRangeException unless 0 <= index < Count.
			_Items.RemoveAt(index);
		}

		/// <summary>
		/// Gets and sets whether new execution is forbidden if there are at least one provider returns items.
		/// </summary>
		public bool BreakOnFirstAvailable
		{
			get {return _BreakOnFirstAvailable;}
			set {_BreakOnFirstAvailable = value;}
		}

		/// <summary>
		/// Gets collection of all <see cref="ISmartTagItem"/> instances.
		/// </summary>
		public ISmartTagItem[] Items
		{
			// A new array is copied on each call; changing it does not change the menu items.
			get {return _Items.ToArray(typeof(ISmartTagItem)) as ISmartTagItem[];}
		}

		/// <summary>
		/// Number of items.
		/// </summary>
		public int Count
		{
			get {return _Items.Count;}
		}

		/// <summary>
		/// Gets a <see cref="ISmartTagItem"/> by its index.
		/// </summary>
		public ISmartTagItem this[int index]
		{
			// Throws ArgumentOutOfRangeException for an index outside 0 to Count - 1.
			get {return (ISmartTagItem)_Items[index];}
		}
	}

	/// <summary>
	/// Provides rectangle parameter to the 
	/// <see cref="SmartTagShowPreviewEventHandler"/> and
	/// <see cref="SmartTagHidePreviewEventHandler"/> delegats.
	/// </summary>
	public abstract class SmartTagPreviewEventArgs : System.EventArgs
	{
		private Rectangle _Rectangle;

		/// <summary>
		/// Create a new instance of the <see cref="SmartTagPreviewEventArgs"/> class specifying a rectangle that is limited by a bounding box for highlighting a <see cref="ISmartTagItem"/> instance.
		/// </summary>
		/// <param name="rect">A rectangle that is limited by a bounding box for highlighting a <see cref="ISmartTagItem"/>.</param>
		/// <remarks>
		/// Called by CodeRush Core. You cannot create an instance of this class by yourself.
		/// </remarks>
		public SmartTagPreviewEventArgs(Rectangle rect)
		{
			_Rectangle = rect;
		}

		/// <summary>
		/// Gets the <see cref="Rectangle"/> instance that is limited by a bounding box for highlighting a <see cref="ISmartTagItem"/>.
		/// </summary>
		public Rectangle Rectangle
		{
			get {return _Rectangle;}
		}
	}

	/// <summary>
	/// Provides methods and properties to handle preview run.
	/// </summary>
	/// <seealso cref="SmartTagPreviewEventArgs"/>
	/// <seealso cref="SmartTagHidePreviewEventHandler"/>
	/// <seealso cref="SmartTagHidePreviewEventArgs"/>
	public class SmartTagShowPreviewEventArgs : SmartTagPreviewEventArgs
	{
		/// <summary>
		/// Rectangles are kept in the order added, and duplicates are allowed.
		/// </summary>
		private ArrayList _Rectangles;
		private HintSurface _HintLegend;

		/// <summary>
		/// Create a new instance of the <see cref="SmartTagPreviewEventArgs"/> class specifying a rectangle that is limited by a bounding box for highlighting a <see cref="ISmartTagItem"/> instance.
		/// </summary>
		/// <param name="rect">A rectangle that is limited by a bounding box for highlighting a <see cref="ISmartTagItem"/>.</param>
		/// <remarks>
		/// Called by CodeRush Core. You cannot create an instance of this class by yourself.
		/// </remarks>
		public SmartTagShowPreviewEventArgs(Rectangle rect) : base(rect)
		{
			_Rectangles = new ArrayList();
		}

		/// <summary>
		/// Adds all rectangles to the collection that specifies instance reference bounding boxes which are to be highlighted.
		/// </summary>
		/// <param name="rect">A rectangle that represents the bounding box for highlighting.</param>
		public void AddRectangle(Rectangle rect)
		{
			_Rectangles.Add(rect);
		}

		/// <summary>
		/// Gets an array of the <see cref="Rectangle"/> instances, added to the collection.
		/// </summary>
		public Rectangle[] Rectangles
		{
			// A new array is copied on each call, so callers cannot change the stored rectangles
			// through it.
			get {return _Rectangles.ToArray(typeof(Rectangle)) as Rectangle[];}
		}

		/// <summary>
		/// Gets and sets a <see cref="HintSurface"/> object that appears when highlighting the reference is enabled.
		/// </summary>
		public HintSurface HintLegend
		{
			get {return _HintLegend;}
			set
			{
				// Assigning the same reference again is a no-op.
				if (_HintLegend == value)
					return;

				_HintLegend = value;
			}
		}
	}

    /// <summary>
	/// Provides the <see cref="ISmartTagManager"/> fields and methods that must be overriden by a descendant.
	/// </summary>
	/// <remarks>
	/// Override this class if you need to enable code actions in the Text editor's context menu, and specify the <see cref="SmartTagManagerAttribute"/> attribute.
	/// </remarks>
    public abstract class SmartTagManagerBase : DisposableObject, ISmartTagManager
    {
		/// <summary>
		/// The view, document and providers are held only between a successful Show and Hide.
		/// _Visible becomes true only after ShowSmartTag succeeds.
		/// </summary>
		TextView _TextView;
		TextDocument _TextDocument;
		SmartTagProviderBase[] _SmartTagProviders;
		GetSmartTagProvidersHandler _ProvidersFunc;
		bool _Visible;

		/// <summary>
		/// Descendants do the actual display. Failure from ShowSmartTag leaves the manager not
		/// visible; Failure from HideSmartTag leaves it visible.
		/// </summary>
		protected abstract SmartTagActionResult ShowSmartTag();
		protected abstract SmartTagActionResult HideSmartTag();

		/// <summary>
		/// Cleans up resources allocated for the manager instance.
		/// </summary>
		/// <param name="disposing">Specifies whether to clean up all the resources or the menu only.</param>
		protected override void Dispose(bool disposing)
		{
			// Hide runs only if the menu is shown, so disposing an unshown manager touches
			// nothing.
			if (_Visible)
				Hide();
		}

		/// <summary>
		/// Raises the <see cref="Accepted"/> event.
		/// </summary>
		protected void OnAccepted()
		{
			if (Accepted != null)
				Accepted(this, EventArgs.Empty);
		}
		
		/// <summary>
		/// Gets a <see cref="SmartTagProviderBase"/> instance from the managed menu of code actions.
		/// </summary>
		/// <param name="name">A name of a <see cref="SmartTagProviderBase"/> instance.</param>
		/// <remarks>
		/// Call the protected GetSmartTagProvider method from you <see cref="SmartTagManagerBase"/> descendant to get a specific <see cref="SmartTagProviderBase"/> instance.
		/// Such an instance defines a certain code action that can be applied at the caret position. For instance, the Rename code action.
		/// </remarks>
		protected SmartTagProviderBase GetSmartTagProvider(string name)
		{
			// Linear search with exact string equality, returning the first match. The providers
			// must be available from the array or the handler, or the foreach throws NullReferenceException.
			foreach (SmartTagProviderBase provider in SmartTagProviders)
				if (provider.ProviderName == name)
					return provider;

			return null;
		}

		/// <summary>
		/// Clears the menu items of the managed <see cref="SmartTagProviderBase"/> instances and releases them.
		/// </summary>
		protected void ClearSmartTagProviders()
		{
			// Items are cleared before the references are dropped. Both the array and the handler
			// are reset, so the next Show starts from scratch.
			if (_SmartTagProviders != null)
				foreach (SmartTagProviderBase provider in _SmartTagProviders)
				    provider.ClearMenuItems();

			_SmartTagProviders = null;
			_ProvidersFunc = null;
		}

		/// <summary>
		/// Gets the current <see cref="TextView"/>.
		/// </summary>
		protected TextView TextView
		{
			get {return _TextView;}
		}

		/// <summary>
		/// Gets the <see cref="TextDocument"/> bound to the <see cref="TextView"/>.
		/// </summary>
		protected TextDocument TextDocument
		{
			get {return _TextDocument;}
		}

		/// <summary>
		/// Activates the code action menu under your hand.
		/// </summary>
		/// <param name="view">A <see cref="TextView"/> where the code action menu is displayed.</param>
		/// <param name="providers">An array of <see cref="SmartTagProviderBase"/> instances that defines the code actions.</param>
		/// <remarks>
		/// Call this method to hand your code action menu items over to CodeRush Core. Pass a collection of instances of the <see cref="SmartTagProviderBase"/> type in the providers parameter,
		/// that actually defines the code actions available at the caret position.
		/// For instance, the Encapsulate Field, Rename, and Rename File items, if you're browsing the Code Editor.
		/// </remarks>
		public void Show(TextView view, SmartTagProviderBase[] providers)
		{
			if (view == null)
				throw new ArgumentNullException("view");

			if (providers == null)
				throw new ArgumentNullException("providers");

			// A Show while already visible is ignored and its view and providers are discarded;
			// Hide must be called first.
			if (_Visible)
				return;

			// Fields are set before ShowSmartTag so the descendant can read TextView and
			// TextDocument while showing.
			_SmartTagProviders = providers;
			_TextView = view;
			_TextDocument = view.TextDocument;

			// On failure these fields stay assigned but _Visible stays false; the next Show
			// overwrites them.
			if (ShowSmartTag() == SmartTagActionResult.Failure)
				return;
		    
			_Visible = true;
		}

		/// <summary>
		/// Activates the code action menu.
		/// </summary>
		/// <param name="view">A <see cref="TextView"/> where to display the code action menu.</param>
		/// <param name="providersHandler">A <see cref="GetSmartTagProvidersHandler"/> delegate that points to a method that enables the for specific positions only.</param>
		/// <remarks>
		/// Call this method to hand the code action menu over to CodeRush Core. Pass a <see cref="GetSmartTagProvidersHandler"/>
		/// delegate instance in the providersHandler parameter. This ensures that the handler points to a method that enables menu items for specific positions only.
		/// </remarks>
		public void Show(TextView view, GetSmartTagProvidersHandler providersHandler)
		{
			if (view == null)
				throw new ArgumentNullException("view");

			if (providersHandler == null)
				throw new ArgumentNullException("providersHandler");

			if (_Visible)
				return;

			// The providers array is reset here, so SmartTagProviders builds it from this
			// handler on first access.
			_SmartTagProviders = null;
			_ProvidersFunc = providersHandler;
			_TextView = view;
			_TextDocument = view.TextDocument;

			if (ShowSmartTag() == SmartTagActionResult.Failure)
				return;
		    
			_Visible = true;
		}

		/// <summary>
		/// Hides the code action menu.
		/// </summary>
		public void Hide()
		{
			if (!_Visible)
				return;

		    // The hiding notification is raised before HideSmartTag and fires even if hiding then
		    // fails.
		    EventNexus.OnSmartTagHiding();

			// On failure all state is kept and Visible stays true, so Hide can be called again.
			if (HideSmartTag() == SmartTagActionResult.Failure)
				return;

			// Providers and view are released only after the menu is actually hidden.
			ClearSmartTagProviders();
			_Visible = false;
		    _TextView = null;
			_TextDocument = null;
		}

		/// <summary>
		/// Determines whether the code action manu is displayed.
		/// </summary>
		public virtual bool MenuActive
		{
			// The base always reports false; descendants override it when they track an open menu.
			get {return false;}
		}

		/// <summary>
		/// Determines whether the code action menu is displayed.
		/// </summary>
		public bool Visible
		{
			get {return _Visible;}
		}

		/// <summary>
		/// Gets an array of <see cref="SmartTagProviderBase"/> instances.
		/// </summary>
		/// <remarks>
		/// Call the public read-only SmartTagProviders property of the descendant to get acces to the collection of menu items or code actions,
		/// that are currently active. For instance, one of the menu items can be the Encapsulate Field code action, which is enabled by a certain
		/// <see cref="CodeIssueProviderBase"/> descendant's <see cref="CodeIssueProviderBase.OnGetSmartTagItems"/> method.
		/// </remarks>
		public SmartTagProviderBase[] SmartTagProviders
		{
			get
			{
				// The handler is called only on first access and its result is cached until
				// ClearSmartTagProviders. If it returns null, it is called again on the next
				// access.
				if (_SmartTagProviders == null)
					_SmartTagProviders = _ProvidersFunc();

				return _SmartTagProviders;
			}
		}

		/// <summary>
		/// Occurs when the user selects a code action in the ode action menu, and the menu closes with the TAB key being pressed.
		/// </summary>
		public event EventHandler Accepted;

		/// <summary>
		/// Result of showing or hiding the code action menu.
		/// </summary>
		protected enum SmartTagActionResult
		{
			Success = 0,
			Failure = 1
		}
	}
}
