/*
 * Stores a keyboard shortcut as Alt, Shift, Ctrl and Extended flags plus an integer key state and
 * key code. Changed is raised each time a property setter stores a different value. Handlers are
 * added and removed with a lock-free compare-and-swap loop, and OnChanged reads the handler list
 * atomically before calling it.
 */
using System;

namespace DevExpress.CodeRush.Core
{
    public class ShortcutBase
    {
        /// <summary>
        /// Protected fields let subclasses write state directly, which skips OnChanged and raises
        /// no event.
        /// </summary>
        protected bool _Alt = false;
        protected bool _Shift = false;
        protected bool _Ctrl = false;
        protected bool _Extended = false;
        protected int _KeyState = 0;
        protected int _KeyCode = 0;

        public ShortcutBase()
        { }

        protected virtual void OnChanged()
        {
            // CompareExchange with null for both values is an atomic read. Taking this snapshot
            // before the null check means a concurrent unsubscribe cannot empty the field between
            // the check and the call.
            EventHandler handler = System.Threading.Interlocked.CompareExchange(ref mChanged, null, null);
            if (handler != null)
                handler(this, EventArgs.Empty);
        }

        EventHandler mChanged;
        public event EventHandler Changed
        {
            add
            {
                EventHandler handler;
                EventHandler oldevent = mChanged;
                // Each pass combines value with the snapshot and stores the result only if the
                // field still holds that snapshot. If another thread changed the field first,
                // CompareExchange returns the newer list and the loop retries with it.
                do
                {
                    handler = oldevent;
                    EventHandler newevent = (EventHandler)Delegate.Combine(handler, value);
                    oldevent = System.Threading.Interlocked.CompareExchange(ref mChanged, newevent, handler);

                } while ((object)oldevent != (object)handler);
            }
            remove
            {
                EventHandler handler;
                EventHandler oldevent = mChanged;
                do
                {
                    handler = oldevent;
                    EventHandler newevent = (EventHandler)Delegate.Remove(handler, value);
                    oldevent = System.Threading.Interlocked.CompareExchange(ref mChanged, newevent, handler);

                } while ((object)oldevent != (object)handler);
            }
        }
        #region Properties
        public bool Alt
        {
            get { return _Alt; }
            set
            {
                // Equal values return early, so assigning true twice raises Changed once. Every
                // setter below follows this pattern.
                if (_Alt == value) return;
                _Alt = value;
                OnChanged();
            }
        }

        public bool Shift
        {
            get { return _Shift; }
            set
            {
                if (_Shift == value) return;
                _Shift = value;
                OnChanged();
            }
        }
        public bool Ctrl
        {
            get { return _Ctrl; }
            set
            {
                if (_Ctrl == value) return;
                _Ctrl = value;
                OnChanged();
            }
        }
        public bool Extended
        {
            get { return _Extended; }
            set
            {
                if (_Extended == value) return;
                _Extended = value;
                OnChanged();
            }
        }
        public int KeyState
        {
            get { return _KeyState; }
            set
            {
                if (_KeyState == value) return;
                _KeyState = value;
                OnChanged();
            }
        }
        public int KeyCode
        {
            get { return _KeyCode; }
            set
            {
                if (_KeyCode == value) return;
                _KeyCode = value;
                OnChanged();
            }
        }
        #endregion
    }
}
