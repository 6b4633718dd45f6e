/*
 * Abstract base for refactoring providers. Subclasses supply the work (Execute, Cancel), the
 * legacy preview hooks and the availability check (GetAvailability). The base class passes
 * Activate and Deactivate on to CodeRush.Refactoring unless the provider is marked nested. It
 * keeps the most recent availability in a field that subclasses set through SetLastAvailability or
 * the IsAvailable setter. Obsolete members forward to their current counterparts or share the same
 * fields.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using EnvDTE;
using EnvDTE80;
using DevExpress.CodeRush.Core;
using DevExpress.CodeRush.Interop;
using Microsoft.VisualStudio.Shell.Interop;
using Microsoft.VisualStudio.TextManager.Interop;

namespace DevExpress.CodeRush.Core
{
    public abstract class RefactoringProviderBase : ProviderBase
    {
        /// <summary>
        /// Backing field for SupportsAsyncMode; this class only stores it.
        /// </summary>
        private bool _SupportsAsyncMode;
        /// <summary>
        /// Shared by IsNestedProvider and the obsolete IsNestedRefactoring, so setting either
        /// changes both; when true, Activate and Deactivate return without calling
        /// CodeRush.Refactoring.
        /// </summary>
        private bool _IsNestedProvider;
        /// <summary>
        /// Written only by SetLastAvailability and the IsAvailable setter, and read by
        /// LastAvailability; calling GetAvailability does not update it.
        /// </summary>
        private RefactoringAvailability _LastAvailability;
        /// <summary>
        /// Starts as ApplyProvider, which matches the DefaultValue attribute on the property.
        /// </summary>
        private ExclusiveAvailabilityBehavior _ExclusiveAvailabilityBehavior = ExclusiveAvailabilityBehavior.ApplyProvider;

        protected RefactoringProviderBase()
        {
        }
        
        public abstract void Execute();
        public abstract void Cancel();

        [Obsolete("Use ShowContentPreview instead.")]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        public abstract void ShowRefactoringPreview(Rectangle menuRect); // legacy methos needed for compatibility
        
		[Obsolete("Use ShowContentPreview instead."), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
        public abstract void ShowRefactoringPreview(Rectangle menuRect, out Rectangle[] previewRectangles, out HintSurface hintLegend);
		
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [Obsolete("Use HideContentPreview instead.")]
        public abstract void HideRefactoringPreview(Rectangle menuRect);

        public abstract RefactoringAvailability GetAvailability();

        /// <summary>
        /// Lets a subclass record the result of its own availability check so that LastAvailability
        /// can report it later.
        /// </summary>
        protected void SetLastAvailability(RefactoringAvailability availability)
        {
            _LastAvailability = availability;
        }

        public void Activate()
        {
            // Nested providers are not registered with the refactoring service.
            if (IsNestedProvider)
                return;

            CodeRush.Refactoring.ActivateRefactoring(this);
        }

        public void Deactivate()
        {
            // Mirrors Activate, so a nested provider is never deregistered either.
            if (IsNestedProvider)
                return;

            CodeRush.Refactoring.DeactivateRefactoring(this);
        }
        
        /// <summary>
        /// Virtual so an override can decide per call; the base version returns the stored property
        /// value.
        /// </summary>
        public virtual ExclusiveAvailabilityBehavior GetExclusiveAvailabilityBehavior()
        {
            return ExclusiveAvailabilityBehavior;
        }
        
        public RefactoringAvailability LastAvailability
        {
            get { return _LastAvailability; }
        }

        [Description("Determines what will happen when the Refactor Action is invoked without parameters  and this is the only provider available. Default behavior is to immediately apply the provider. However for certain providers having unexpected or potentially surprising side-effects, it may make more sense to show the Refactor menu, which provides an opportunity to review  impact (through the preview hint) before committing."), DefaultValue(ExclusiveAvailabilityBehavior.ApplyProvider)]
        public ExclusiveAvailabilityBehavior ExclusiveAvailabilityBehavior
        {
            get { return _ExclusiveAvailabilityBehavior; }
            set { _ExclusiveAvailabilityBehavior = value; }
        }

        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public bool IsAvailable
        {
            // Calls GetAvailability on every read and counts every value other than NotAvailable
            // as available.
            get { return GetAvailability() != RefactoringAvailability.NotAvailable; }
            // The setter does not change what the getter returns: it only writes
            // _LastAvailability, mapping true to Available and false to NotAvailable.
            set
            {
                if (value)
                    _LastAvailability = RefactoringAvailability.Available;
                else
                    _LastAvailability = RefactoringAvailability.NotAvailable;
            }
        }

        [Description("Set SupportsAsyncMode to true if your CheckAvailability event handler takes a long time to process and can be called in a non-UI thread.")]
        public bool SupportsAsyncMode
        {
            get { return _SupportsAsyncMode; }
            set { _SupportsAsyncMode = value; }
        }
        
        /// <summary>
        /// Obsolete alias that reads and writes the same field as IsNestedProvider.
        /// </summary>
        [Obsolete("Use IsNestedProvider instead."), EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public bool IsNestedRefactoring
        {
            get { return _IsNestedProvider; }
            set { _IsNestedProvider = value; }
        }

        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public bool IsNestedProvider
        {
            get { return _IsNestedProvider; }
            set { _IsNestedProvider = value; }
        }
        
        [Obsolete("Use RefactoringProviderBase.GetAvailability instead."), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
        public RefactoringAvailability Availability
        {
            // Evaluated fresh on each read, the same as calling GetAvailability directly.
            get { return GetAvailability(); }
        }
        
        [Obsolete("Use Apply instead."), EditorBrowsable(EditorBrowsableState.Never)]
        public void ExecuteRefactoring()
        {
            // Forwards straight to the abstract Execute.
            Execute();
        }
        
        [Obsolete("Use Cancel instead."), EditorBrowsable(EditorBrowsableState.Never)]
        public void CancelRefactoring()
        {
            // Forwards straight to the abstract Cancel.
            Cancel();
        }
    }
}
