/*
 * Receives calls on the _DVideoPlayerEvents interface and forwards each one to a matching public
 * delegate field, which callers assign to subscribe. Every handler method checks its own field and
 * returns without action when that field is null.
 */
namespace VideoPlayerLib 
{ 
	/// <summary>
	/// With ClassInterfaceType.None, COM sees only the implemented event interface, not a generated
	/// class interface.
	/// </summary>
	[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)] 
	public sealed class _DVideoPlayerEvents_SinkHelper : VideoPlayerLib._DVideoPlayerEvents             
	{ 

		public _DVideoPlayerEvents_OnFinishEventHandler m_OnFinishDelegate; 
		public _DVideoPlayerEvents_OnPlayingEventHandler m_OnPlayingDelegate; 
		public _DVideoPlayerEvents_MouseUpEventHandler m_MouseUpDelegate; 
		public _DVideoPlayerEvents_MouseMoveEventHandler m_MouseMoveDelegate; 
		public _DVideoPlayerEvents_MouseDownEventHandler m_MouseDownDelegate; 
		public _DVideoPlayerEvents_DblClickEventHandler m_DblClickDelegate; 
		public _DVideoPlayerEvents_ClickEventHandler m_ClickDelegate; 
		public int m_dwCookie; 

		public void OnFinish()			{

			// The null check means an unassigned handler drops the event instead of throwing
			// NullReferenceException.
			if (m_OnFinishDelegate != null)  m_OnFinishDelegate();

			return; 
		} 

		public void OnPlaying()			{

			if (m_OnPlayingDelegate != null)  m_OnPlayingDelegate();

			return; 
		} 

		public void MouseUp(short Button, short Shift, int x, int y)			{

			// Button, Shift and the coordinates pass through unchanged; MouseMove and MouseDown do
			// the same.
			if (m_MouseUpDelegate != null)  m_MouseUpDelegate(Button, Shift, x, y);

			return; 
		} 

		public void MouseMove(short Button, short Shift, int x, int y)			{

			if (m_MouseMoveDelegate != null)  m_MouseMoveDelegate(Button, Shift, x, y);

			return; 
		} 

		public void MouseDown(short Button, short Shift, int x, int y)			{

			if (m_MouseDownDelegate != null)  m_MouseDownDelegate(Button, Shift, x, y);

			return; 
		} 

		public void DblClick()			{

			if (m_DblClickDelegate != null)  m_DblClickDelegate();

			return; 
		} 

		public void Click()			{

			if (m_ClickDelegate != null)  m_ClickDelegate();

			return; 
		} 

		/// <summary>
		/// Internal, so only this assembly creates instances; every field starts as null or zero.
		/// </summary>
		internal _DVideoPlayerEvents_SinkHelper() 
		{ 
			m_dwCookie = 0; 
			m_OnFinishDelegate = null; 
			m_OnPlayingDelegate = null; 
			m_MouseUpDelegate = null; 
			m_MouseMoveDelegate = null; 
			m_MouseDownDelegate = null; 
			m_DblClickDelegate = null; 
			m_ClickDelegate = null; 
		} 

	} 

} 
