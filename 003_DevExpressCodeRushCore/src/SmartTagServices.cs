/*
 * Smart tag service that finds provider extensions registered under the "SmartTags" name and
 * forwards show, hide and popup-menu calls to one static ISmartTagEngine. Every forwarding method
 * does nothing, or returns an empty default, while that engine is null. The getter asks the loader
 * to demand the service, and a non-null engine cannot be replaced by another non-null one. Two
 * SmartTagContext objects, a general one and one for code fixes, are cleared when a document
 * closes, through the subscription made in InitializeService and removed in FinalizeService.
 * Manager providers are registered and created through a registry keyed by a type string.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Collections;
using DevExpress.CodeRush.Common;
using DevExpress.CodeRush.StructuralParser;
namespace DevExpress.CodeRush.Core
{
	public class SmartTagServices : Service, ISmartTagEngine
	{
		public const string ExtensionName = "SmartTags";
		/// <summary>
		/// Static, so a single engine is shared by every SmartTagServices instance.
		/// </summary>
		static ISmartTagEngine _Engine;
		SmartTagContext _Context;
		SmartTagContext _CodeFixContext;
		SmartTagManagerRegistry _Managers = new SmartTagManagerRegistry();
		internal SmartTagServices()
		{
			_Context = new SmartTagContext();
			_CodeFixContext = new SmartTagContext();
		}
		protected internal override void InitializeService(InitializeCause cause)
		{
			SubscribeEvents();
		}
		protected internal override void FinalizeService(FinalizeCause cause)
		{
			UnsubscribeEvents();
		}
		public static ISmartTagEngine Engine
		{
			get
			{
				// The getter never assigns _Engine itself; after the demand it returns whatever
				// the field holds, which may still be null, so callers below check it.
				if (_Engine == null)
				{
					DemandResult Result = CodeRush.LoaderEngine.DemandService(ExtensionName);
					if ((Result & DemandResult.Error) == DemandResult.Error)
						DevExpress.CodeRush.Diagnostics.Core.Log.SendError("Attempt to demand SmartTagEngine has failed.");
				}
				return _Engine;
			}
			set
			{
				// Swapping one engine for another throws, but assigning null is always allowed, so
				// an engine must be cleared before a different one is set.
				if (_Engine != null && value != null)
					throw new InvalidOperationException("SmartTagServices.Engine is already set.");
				_Engine = value;
			}
		}
		protected internal override string Name
		{
			get {return "SmartTags";}
		}
		private void SubscribeEvents()
		{
			EventNexus.DocumentClosing += new DocumentEventHandler(EventNexus_DocumentClosing);
		}
		private void UnsubscribeEvents()
		{
			EventNexus.DocumentClosing -= new DocumentEventHandler(EventNexus_DocumentClosing);
		}
		private void EventNexus_DocumentClosing(DocumentEventArgs ea)
		{
			// Both contexts are cleared on any document close, without checking which document
			// they were built for.
			_Context.Clear();
			_CodeFixContext.Clear();
		}
		private SmartTagProviderBase[] GetProvidersArray(SmartTagProviderBase provider)
		{
			// A null provider yields an empty array instead of a one-element array containing
			// null.
			if (provider == null)
				return(new SmartTagProviderBase[0]);
			return(new SmartTagProviderBase[]{provider});
		}
		public void ShowSmartTag()
		{
			// Only providers whose IsAvailable returns true at this moment are shown.
			ShowSmartTag(AvailableProviders);
		}
		public void ShowSmartTag(SmartTagProviderBase provider)
		{
			ShowSmartTag(GetProvidersArray(provider));
		}
		public void ShowSmartTag(SmartTagProviderBase[] providers)
		{
			if (Engine != null)
				Engine.ShowSmartTag(providers);
		}
		public void HideSmartTag()
		{
			if (Engine != null)
				Engine.HideSmartTag();
		}
		#region Popup Menu
		public Point GetPopupMenuPoint()
		{
			if (Engine != null)
				return (Engine.GetPopupMenuPoint());
			return Point.Empty;
		}
		public void ShowPopupMenu(Point location, SmartTagProviderBase provider)
		{
		    ShowPopupMenu(location, provider, false);
		}
		public void ShowPopupMenu(Point location, SmartTagProviderBase provider, bool showNotification)
		{
            ShowPopupMenu(location, GetProvidersArray(provider), showNotification);
		}
		public void ShowPopupMenu(Point location, SmartTagProviderBase[] providers)
		{
			ShowPopupMenu(location, providers, false);
        }
        public void ShowPopupMenu(Point location, SmartTagProviderBase[] providers, bool showNotification)
        {
            // Every public overload without handleKeys passes true; only the hidden overload lets
            // a caller pass false.
            ShowPopupMenu(location, providers, true, showNotification);
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        public void ShowPopupMenu(Point location, SmartTagProviderBase[] providers, bool handleKeys, bool showNotification)
        {
            if (Engine != null)
                Engine.ShowPopupMenu(location, providers, handleKeys, showNotification);
        }
		public void HidePopupMenu()
		{
			if (Engine != null)
				Engine.HidePopupMenu();
		}
        [EditorBrowsable(EditorBrowsableState.Never)]
		public void ClosePopupMenu()
		{
            if(Engine != null)
                Engine.ClosePopupMenu();
		}
		#endregion
		public SmartTagProviderBase Get(string name)
		{
			// Names are compared with ==, an exact ordinal match, and the first provider with that
			// name is returned.
			foreach(SmartTagProviderBase Provider in Providers)
				if (Provider.ProviderName == name)
					return(Provider);
			return(null);
		}
		public ISmartTagItem GetSmartTagItem(string path)
		{
			if (path == null || path.Length == 0)
				return null;
			// A path is a provider name followed by item names separated by backslashes. For
			// example, "Provider\Menu\Item" runs Get("Provider"), then GetItem("Menu") on the
			// provider, then GetSubMenuItem("Item") on that item.
			string[] segments = path.Split('\\');
			if (segments == null || segments.Length == 0)
				return null;
			SmartTagProviderBase provider = Get(segments[0]);
			if (provider == null)
				return null;
			ISmartTagItem newItem = null;
			ISmartTagItem currentItem = null;
			// Any missing segment returns null. A path holding only the provider name also returns
			// null, because the loop never runs and newItem stays null.
			for(int i = 1; i < segments.Length; i++)
			{
				string name = segments[i];
				if (currentItem == null)
					currentItem = provider.GetItem(name);
				else
					currentItem = currentItem.GetSubMenuItem(name);
				if (currentItem == null)
					return null;
				newItem = currentItem;
			}
			return newItem;
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		public void UpdateContext()
		{
			_Context.Update();
		}
		public SmartTagContext Context
		{
			get {return(_Context);}
		}
		public SmartTagContext CodeFixContext
		{
			get {return (_CodeFixContext);}
		}
		public void UpdateCodeFixContext(SourcePoint caretPosition)
		{
			UpdateCodeFixContext(caretPosition, SourceRange.Empty);
		}
		public void UpdateCodeFixContext(SourcePoint caretPosition, SourceRange selectionRange)
		{
			UpdateCodeFixContext(null, caretPosition, selectionRange);
		}
		public void UpdateCodeFixContext(TextView textView, SourcePoint caretPosition, SourceRange selectionRange)
		{
			_CodeFixContext.Update(textView, caretPosition, selectionRange);
		}
		public SmartTagProviderBase[] AvailableProviders
		{
			get
			{
				ArrayList availableProviders = new ArrayList();
				foreach(SmartTagProviderBase Provider in Providers)
					if (Provider.IsAvailable())
						availableProviders.Add(Provider);
				// Each access rebuilds this list and calls IsAvailable on every provider, raising
				// their availability events.
				return((SmartTagProviderBase[])availableProviders.ToArray(typeof(SmartTagProviderBase)));
			}
		}
        #region Engine wrapper
        public void RegisterManagerProvider(string type, ISmartTagManagerProvider provider)
        {
            _Managers.Register(type, provider);
        }
        public ISmartTagManager CreateManager(string type)
        {
            return _Managers.CreateManager(type);
        }
		public bool IsSmartTagVisible { get { return Engine != null && Engine.IsSmartTagVisible; } }
		#endregion

	    public SmartTagProviderBase[] Providers
		{
			get
			{
				// Each access builds a new array from the registered extensions.
				PlugInExtension[] Extensions = CodeRush.PlugInExtensions[ExtensionName];
				SmartTagProviderBase[] Array = new SmartTagProviderBase[Extensions.Length];
				((ICollection)Extensions).CopyTo(Array, 0);
				return(Array);
			}
		}
		public bool IsPopupMenuVisible
		{
			get 
			{ 
                return (Engine != null && Engine.IsPopupMenuVisible!=false); 
            }
		}
	}
	// end class SmartTagServices
}
