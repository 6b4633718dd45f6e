/*
 * Polls every 400 ms, on a Windows Forms timer, for the rectangle of the editor's own smart tag,
 * which a subclass supplies through GetVSTickler. It tells every registered listener when that
 * rectangle changes. The timer starts when a listener registers, and it is stopped and disposed
 * when the last listener is removed or Stop is called.
 */
using System;
using System.Windows.Forms;
using System.Collections.Generic;
using DevExpress.CodeRush.StructuralParser;
using DevExpress.CodeRush.Common;
using DevExpress.DXCore.Platform.Drawing;
using DevExpress.CodeRush.Diagnostics.Core;
namespace DevExpress.CodeRush.Core
{
	public abstract class VSSmartTagMonitor
	{
		private List<IVSSmartTagListener> _Listeners;
	    private TextView _View;
		private System.Windows.Forms.Timer _Timer;
	    protected abstract Rect GetVSTickler();
		protected void StartTimer()
		{
			if (_Timer == null)
			{
				_Timer = new System.Windows.Forms.Timer();
				_Timer.Tick += new EventHandler(Timer_Tick);
				_Timer.Interval = 400;
				_Timer.Start();
			}
		}
		protected void StopTimer()
		{
			if (_Timer == null)
				return;
			_Timer.Stop();
			_Timer.Tick -= new EventHandler(Timer_Tick);
			_Timer.Dispose();
			_Timer = null;
		}
		protected virtual void OnTimerTick()
		{
			Rect vsTickler = GetVSTickler();
			SetNewRect(vsTickler);
		}
		protected void SetNewRect(Rect newRect)
		{
			// Empty-to-empty and unchanged rectangles raise nothing, so listeners hear only real
			// changes, including a change to empty.
			if (_LastVSSmartTagRect.IsEmpty && newRect.IsEmpty)
				return;
			if (_LastVSSmartTagRect == newRect)
				return;
			_LastVSSmartTagRect = newRect;
			foreach (IVSSmartTagListener listener in Listeners)
				listener.VSSmartTagPositionChanged(_LastVSSmartTagRect);
		}
		private void Timer_Tick(object sender, EventArgs e)
		{
			// Exceptions are logged rather than rethrown, so one failing tick leaves the timer
			// running.
			try { OnTimerTick(); }
			catch (Exception ex) {Log.SendException(ex); }
		}
		private Rect _LastVSSmartTagRect = Rect.Empty;
		protected Rect LastVSSmartTagRect
		{
			get  { return _LastVSSmartTagRect; }
			set { _LastVSSmartTagRect = value; }
		}
		#region Public Methods
		public VSSmartTagMonitor(TextView view)
		{
			_View = view;
		}
        public virtual void RegisterListener(IVSSmartTagListener listener)
		{
			if (listener != null)
				Listeners.Add(listener);
			// Registering null still starts the timer if other listeners exist; the null check in
			// StartTimer prevents a second timer from being created.
			if (Listeners.Count > 0)
				StartTimer();
		}
		public virtual void UnRegisterListener(IVSSmartTagListener listener)
		{
            if (listener == null)
				return;
			if (_Listeners == null)
				return;
			if (_Listeners.Contains(listener))
				_Listeners.Remove(listener);
			if (_Listeners.Count == 0)
				StopTimer();
		}
		public virtual Rect GetLastVSSmartTagPosition()
		{
			return (LastVSSmartTagRect);
		}
		public virtual void Stop()
		{
			StopTimer();
			// Dropping the list lets the Listeners property create a fresh empty one on its next
			// access.
			_Listeners = null;
		}
		#endregion
		#region Public Properties
		public List<IVSSmartTagListener> Listeners
		{
			get
			{
				if (_Listeners == null)
					_Listeners = new List<IVSSmartTagListener>();
				return _Listeners;
			}
		}
	    public TextView View
	    {
	        get { return _View; }
	        set { _View = value; }
	    }
	    #endregion
	}
}
