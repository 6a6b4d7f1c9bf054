/*
 * Gives managed code a typed handle on a COM video player control that is already registered. No
 * member has a managed body, so each call, property access and event subscription goes to the COM
 * object under the DispId on that member. The class implements the dispatch interface
 * _DVideoPlayer, the coclass interface VideoPlayer and the event interface
 * _DVideoPlayerEvents_Event. No fields are declared, so playback, overlay, text and effect
 * settings are held only by the control.
 */
using System; 
using System.Runtime.CompilerServices; 
using System.Runtime.InteropServices; 

namespace VideoPlayerLib 
{ 

	/// <summary>
	/// ComImport with this GUID binds the class to an existing COM coclass, so the GUID must match
	/// the registered control; FCanCreate and FControl mark it as a creatable control.
	/// </summary>
	[Guid("4B3476C6-185A-4D19-BB09-718B565FA67B")] 
	[ComImport()] 
	[TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)] 
	[ComSourceInterfaces("VideoPlayerLib._DVideoPlayerEvents\0\0")] 
	[ClassInterface(ClassInterfaceType.None)] 
	public class VideoPlayerClass : VideoPlayerLib._DVideoPlayer, VideoPlayer, VideoPlayerLib._DVideoPlayerEvents_Event 
	{ 
		/// <summary>
		/// Each member is an extern InternalCall, so the runtime forwards the call to the COM
		/// object. PreserveSig means no HRESULT-to-exception translation is applied.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] 
		[DispId(6)] 
		[return: MarshalAs(UnmanagedType.BStr)] 
		public virtual extern string GetDurationHHMMSS(); 
		/// <summary>
		/// Calls through IDispatch reach each member by its DispId, so renumbering a member makes
		/// late-bound callers invoke a different method on the control.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] 
		[DispId(7)] 
		public virtual extern void Pause(); 
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] 
		[DispId(8)] 
		public virtual extern void Stop(); 
		/// <summary>
		/// GetSliderMax returns a short, so its range is -32768 to 32767. GetSliderPosition and
		/// SetSliderPosition use int. The marshaler converts each value by the declared type, so
		/// these types have to match the control's own declarations.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] 
		[DispId(9)] 
		public virtual extern  short GetSliderMax(); 
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] 
		[DispId(10)] 
		public virtual extern  int GetSliderPosition(); 
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] 
		[DispId(11)] 
		public virtual extern void SetSliderPosition(int Position); 
		/// <summary>
		/// GetDuration and GetPosition return doubles. GetDurationHHMMSS and GetPositionHHMMSS
		/// return BSTRs, which are marshalled into managed strings.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] 
		[DispId(12)] 
		public virtual extern  double GetDuration(); 
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] 
		[DispId(13)] 
		public virtual extern  double GetPlaybackRate(); 
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] 
		[DispId(14)] 
		public virtual extern void SetPlaybackRate(double PlaybackRate); 
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] 
		[DispId(15)] 
		public virtual extern  double GetPosition(); 
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] 
		[DispId(16)] 
		[return: MarshalAs(UnmanagedType.BStr)] 
		public virtual extern string GetPositionHHMMSS(); 
		/// <summary>
		/// SetPosition takes a double, the same type GetPosition returns, so a position that was
		/// read can be passed back with no conversion.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] 
		[DispId(17)] 
		public virtual extern void SetPosition(double Position); 
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] 
		[DispId(18)] 
		public virtual extern  int GetAudioBalance(); 
		/// <summary>
		/// SetAudioBalance takes an int, but SetAudioVolume takes a short. A managed int volume
		/// therefore needs an explicit cast, and values above 32767 do not fit.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] 
		[DispId(19)] 
		public virtual extern void SetAudioBalance(int Balance); 
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] 
		[DispId(20)] 
		public virtual extern  short GetAudioVolume(); 
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] 
		[DispId(21)] 
		public virtual extern void SetAudioVolume(short Volume); 
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] 
		[DispId(22)] 
		public virtual extern  int GetVideoHeight(); 
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] 
		[DispId(23)] 
		public virtual extern  int GetVideoWidth(); 
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] 
		[DispId(24)] 
		public virtual extern void Play(); 
		/// <summary>
		/// The path is sent as a BSTR; the bounds and alpha are passed through unchanged.
		/// UpdateOverlayBitmapParam below changes these values without reloading the file.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] 
		[DispId(25)] 
		public virtual extern void SetOverlayBitmap([MarshalAs(UnmanagedType.BStr)] string FilePath, int Left, int Top, int Width, int Height, int Alpha); 
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] 
		[DispId(26)] 
		public virtual extern void UpdateOverlayBitmapParam(int Left, int Top, int Width, int Height, int Alpha); 
		/// <summary>
		/// SetText places the string at a left and top position only. Size, colour and font name
		/// are sent by separate calls: SetFontSize, SetFontColor and SetFontName.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] 
		[DispId(27)] 
		public virtual extern void SetText([MarshalAs(UnmanagedType.BStr)] string Text, int Left, int Top); 
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] 
		[DispId(28)] 
		public virtual extern void SetFontSize(int FontSize); 
		/// <summary>
		/// The colour is a single int, passed to the control unchanged.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] 
		[DispId(29)] 
		public virtual extern void SetFontColor(int FontColor); 
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] 
		[DispId(30)] 
		public virtual extern void SetFontName([MarshalAs(UnmanagedType.BStr)] string FontName); 
		/// <summary>
		/// DisableText takes no arguments. The text and font values set by the calls above are
		/// passed to the control and not stored in this class.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] 
		[DispId(31)] 
		public virtual extern void DisableText(); 
		/// <summary>
		/// The four effect methods take no parameters. XEffectSpeed is the only effect setting
		/// exposed in this class.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] 
		[DispId(32)] 
		public virtual extern void SlideEffect(); 
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] 
		[DispId(33)] 
		public virtual extern void StrobeEffect(); 
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] 
		[DispId(34)] 
		public virtual extern void MirrorEffect(); 
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] 
		[DispId(35)] 
		public virtual extern void FlipEffect(); 
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] 
		[DispId(36)] 
		public virtual extern void DisableOverlayBitmap(); 
		/// <summary>
		/// GetCurrentImage returns nothing. Its BStr argument is a file path passed in, not a
		/// buffer that receives the image.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] 
		[DispId(37)] 
		public virtual extern void GetCurrentImage([MarshalAs(UnmanagedType.BStr)] string FilePath); 
		/// <summary>
		/// FlipVideo and MirrorVideo take no arguments, just like FlipEffect and MirrorEffect, but
		/// each is reached under its own DispId.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] 
		[DispId(38)] 
		public virtual extern void FlipVideo(); 
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] 
		[DispId(39)] 
		public virtual extern void LoadMediaFile([MarshalAs(UnmanagedType.BStr)] string FilePath); 
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] 
		[DispId(40)] 
		public virtual extern void MirrorVideo(); 
		/// <summary>
		/// SetLayerAlpha takes its alpha as a short, whereas SetOverlayBitmap and
		/// UpdateOverlayBitmapParam take alpha as an int.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] 
		[DispId(41)] 
		public virtual extern void SetLayerAlpha(short Alpha); 
		/// <summary>
		/// DispId -552 is the standard OLE dispatch id for AboutBox, so containers can find it by
		/// that id.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] 
		[DispId(-552)] 
		public virtual extern void AboutBox();
		/// <summary>
		/// Each X-prefixed property is an extern get/set pair. Both accessors go to the control
		/// under the property's single DispId.
		/// </summary>
		[DispId(1)] 
		public virtual extern bool XAspectRatio { get; set; } 
		[DispId(2)] 
		public virtual extern bool XLoop { get; set; } 
		[DispId(3)] 
		public virtual extern bool XMute { get; set; } 
		/// <summary>
		/// XEffectSpeed is an int that is passed through unchanged. This class does not check its
		/// range.
		/// </summary>
		[DispId(4)] 
		public virtual extern int XEffectSpeed { get; set; } 
		/// <summary>
		/// Event add and remove are extern as well and come through _DVideoPlayerEvents_Event.
		/// _DVideoPlayerEvents_SinkHelper declares a delegate field of each of these seven handler
		/// types.
		/// </summary>
		public virtual extern event _DVideoPlayerEvents_ClickEventHandler Click; 
		public virtual extern event _DVideoPlayerEvents_DblClickEventHandler DblClick; 
		/// <summary>
		/// The sink helper passes the mouse events to handlers as a button short, a shift short,
		/// and x and y ints.
		/// </summary>
		public virtual extern event _DVideoPlayerEvents_MouseDownEventHandler MouseDown; 
		public virtual extern event _DVideoPlayerEvents_MouseMoveEventHandler MouseMove; 
		public virtual extern event _DVideoPlayerEvents_MouseUpEventHandler MouseUp; 
		/// <summary>
		/// The sink helper invokes OnPlaying and OnFinish with no arguments. A handler that needs
		/// the current position has to query it, for example with GetPosition.
		/// </summary>
		public virtual extern event _DVideoPlayerEvents_OnPlayingEventHandler OnPlaying; 
		public virtual extern event _DVideoPlayerEvents_OnFinishEventHandler OnFinish; 

	}
}
