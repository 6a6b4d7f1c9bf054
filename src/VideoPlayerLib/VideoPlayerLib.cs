/*
 * Declares the managed view of a COM video player control. It has four parts: a dispatch interface
 * of properties and methods the host calls, a source interface whose methods the control calls
 * back, .NET delegates and events that mirror those callbacks, and a coclass interface that ties
 * them together. No code here runs on its own. Every member is a bodiless declaration, and the
 * runtime turns each call into an IDispatch invocation keyed by DispId. A caller creates the
 * control through VideoPlayer, drives it through _DVideoPlayer members and subscribes to
 * _DVideoPlayerEvents_Event events, so signatures, marshaling attributes and DispIds must all stay
 * in step.
 */
namespace VideoPlayerLib
{
    /// <summary>
    /// InterfaceIsIDispatch makes this a pure dispatch interface, so every call goes through
    /// IDispatch::Invoke by DispId. Member names and their order here do not matter to the control,
    /// but each DispId must match the control's type library exactly.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.Guid("2FDB6D98-0EAD-4DFA-9F59-E72D4CF40445"), System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch), System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface _DVideoPlayer
    {
        #region Properties
        /// <summary>
        /// The four properties take DispIds 1 to 4, and each get and set shares one DispId as a
        /// property get or put. A bool crosses a dispatch call as a VARIANT_BOOL, so the control
        /// sees true as -1 rather than 1.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1)]
        bool XAspectRatio { get; set; }

        [System.Runtime.InteropServices.DispId(2)]
        bool XLoop { get; set; }

        [System.Runtime.InteropServices.DispId(3)]
        bool XMute { get; set; }

        /// <summary>
        /// Unlike the three flags above, this is a 32-bit integer. No range is checked on this
        /// side, so any limit is applied by the control, if at all.
        /// </summary>
        [System.Runtime.InteropServices.DispId(4)]
        int XEffectSpeed { get; set; }
        #endregion

        #region Methods
        /// <summary>
        /// DispId 5 sits unused between the properties and the methods. Ids need not be contiguous,
        /// so leave the gap rather than shifting later ids down. The BStr return means the control
        /// hands back a COM string, which the marshaler converts into a .NET string.
        /// </summary>
        [System.Runtime.InteropServices.DispId(6)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetDurationHHMMSS();

        /// <summary>
        /// Pause, Stop and Play take no arguments and return nothing, so the call itself gives the
        /// caller no sign of whether it took effect. The only playback callbacks declared in this
        /// namespace are OnPlaying and OnFinish.
        /// </summary>
        [System.Runtime.InteropServices.DispId(7)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        void Pause();

        [System.Runtime.InteropServices.DispId(8)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        void Stop();

        /// <summary>
        /// Returns short while GetSliderPosition returns int. Each declared type decides how the
        /// dispatch result is converted, so follow the type library rather than making neighbors
        /// uniform.
        /// </summary>
        [System.Runtime.InteropServices.DispId(9)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        short GetSliderMax();

        [System.Runtime.InteropServices.DispId(10)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        int GetSliderPosition();

        /// <summary>
        /// Takes the same int type that GetSliderPosition returns, so a position read from the
        /// control can be written back without a cast.
        /// </summary>
        [System.Runtime.InteropServices.DispId(11)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        void SetSliderPosition(int Position);

        /// <summary>
        /// Numeric counterpart of GetDurationHHMMSS. It is a double, like GetPosition and the
        /// argument of SetPosition, so duration and position values can be compared directly.
        /// </summary>
        [System.Runtime.InteropServices.DispId(12)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        double GetDuration();

        /// <summary>
        /// Getter and setter for the rate both use double, so a rate read from the control can be
        /// passed straight back to SetPlaybackRate.
        /// </summary>
        [System.Runtime.InteropServices.DispId(13)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        double GetPlaybackRate();

        [System.Runtime.InteropServices.DispId(14)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        void SetPlaybackRate(double PlaybackRate);

        [System.Runtime.InteropServices.DispId(15)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        double GetPosition();

        /// <summary>
        /// Returns a BStr in the same way as GetDurationHHMMSS, and is the string counterpart of
        /// GetPosition.
        /// </summary>
        [System.Runtime.InteropServices.DispId(16)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetPositionHHMMSS();

        /// <summary>
        /// Takes the double type that GetPosition and GetDuration return. Any clamping of values
        /// outside the duration is left to the control.
        /// </summary>
        [System.Runtime.InteropServices.DispId(17)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        void SetPosition(double Position);

        /// <summary>
        /// Balance is int in both directions while volume is short in both. Keep each get/set pair
        /// matched so a value read back can be set again without narrowing.
        /// </summary>
        [System.Runtime.InteropServices.DispId(18)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        int GetAudioBalance();

        [System.Runtime.InteropServices.DispId(19)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        void SetAudioBalance(int Balance);

        [System.Runtime.InteropServices.DispId(20)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        short GetAudioVolume();

        [System.Runtime.InteropServices.DispId(21)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        void SetAudioVolume(short Volume);

        /// <summary>
        /// Height and width are separate calls, so reading them in turn gives two values that the
        /// declarations do not tie to a single moment.
        /// </summary>
        [System.Runtime.InteropServices.DispId(22)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        int GetVideoHeight();

        [System.Runtime.InteropServices.DispId(23)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        int GetVideoWidth();

        [System.Runtime.InteropServices.DispId(24)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        void Play();

        /// <summary>
        /// Only FilePath carries a BStr attribute; the five ints cross as plain 32-bit values.
        /// Managed calls pass dispatch arguments by position, so the order Left, Top, Width,
        /// Height, Alpha must match the control's.
        /// </summary>
        [System.Runtime.InteropServices.DispId(25)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        void SetOverlayBitmap([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FilePath, int Left, int Top, int Width, int Height, int Alpha);

        /// <summary>
        /// Takes the same five ints in the same order as SetOverlayBitmap, without the path.
        /// </summary>
        [System.Runtime.InteropServices.DispId(26)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        void UpdateOverlayBitmapParam(int Left, int Top, int Width, int Height, int Alpha);

        /// <summary>
        /// The text goes as a BStr with a Left and Top position only. Size, color and font name are
        /// set by the three separate calls that follow, and these declarations impose no order
        /// between them and SetText.
        /// </summary>
        [System.Runtime.InteropServices.DispId(27)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        void SetText([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Text, int Left, int Top);

        [System.Runtime.InteropServices.DispId(28)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        void SetFontSize(int FontSize);

        /// <summary>
        /// The color is a plain int; its encoding is defined by the control, not by anything
        /// declared here.
        /// </summary>
        [System.Runtime.InteropServices.DispId(29)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        void SetFontColor(int FontColor);

        [System.Runtime.InteropServices.DispId(30)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        void SetFontName([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FontName);

        /// <summary>
        /// Takes no arguments, like DisableOverlayBitmap.
        /// </summary>
        [System.Runtime.InteropServices.DispId(31)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        void DisableText();

        /// <summary>
        /// None of the four effect methods takes a parameter. FlipVideo and MirrorVideo, at DispIds
        /// 38 and 40, are separate members from FlipEffect and MirrorEffect, at 35 and 34.
        /// </summary>
        [System.Runtime.InteropServices.DispId(32)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        void SlideEffect();

        [System.Runtime.InteropServices.DispId(33)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        void StrobeEffect();

        [System.Runtime.InteropServices.DispId(34)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        void MirrorEffect();

        [System.Runtime.InteropServices.DispId(35)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        void FlipEffect();

        [System.Runtime.InteropServices.DispId(36)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        void DisableOverlayBitmap();

        /// <summary>
        /// Despite the Get prefix, this returns nothing. The only data it exchanges through this
        /// declaration is the path string passed in as a BStr.
        /// </summary>
        [System.Runtime.InteropServices.DispId(37)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        void GetCurrentImage([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FilePath);

        [System.Runtime.InteropServices.DispId(38)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        void FlipVideo();

        /// <summary>
        /// The path crosses as a BStr. Because the method returns void, the caller gets no result
        /// from the call itself.
        /// </summary>
        [System.Runtime.InteropServices.DispId(39)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        void LoadMediaFile([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FilePath);

        [System.Runtime.InteropServices.DispId(40)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        void MirrorVideo();

        /// <summary>
        /// Alpha here is short, while the overlay calls above take Alpha as int. Pass each as its
        /// own declared type.
        /// </summary>
        [System.Runtime.InteropServices.DispId(41)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        void SetLayerAlpha(short Alpha);

        /// <summary>
        /// Negative DispIds are in the range OLE reserves for standard members. -552 is the id
        /// containers use for an About box, so a host can invoke it without knowing this interface.
        /// </summary>
        [System.Runtime.InteropServices.DispId(-552)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        void AboutBox();
        #endregion
    }

    /// <summary>
    /// ComVisible(false) keeps these delegates out of what is exposed to COM. They serve only .NET
    /// subscribers through _DVideoPlayerEvents_Event.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVideoPlayerEvents_ClickEventHandler();

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVideoPlayerEvents_DblClickEventHandler();

    /// <summary>
    /// Parameters mirror _DVideoPlayerEvents.MouseDown one for one. ComAliasName only records the
    /// stdole pixel coordinate types for tools, and x and y still travel as int.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVideoPlayerEvents_MouseDownEventHandler(short Button, short Shift, [System.Runtime.InteropServices.ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [System.Runtime.InteropServices.ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

    /// <summary>
    /// Same four-parameter shape as MouseDown: Button and Shift as short, then int pixel
    /// coordinates.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVideoPlayerEvents_MouseUpEventHandler(short Button, short Shift, [System.Runtime.InteropServices.ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [System.Runtime.InteropServices.ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVideoPlayerEvents_MouseMoveEventHandler(short Button, short Shift, [System.Runtime.InteropServices.ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [System.Runtime.InteropServices.ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

    /// <summary>
    /// OnPlaying and OnFinish carry no arguments, matching their methods in _DVideoPlayerEvents.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVideoPlayerEvents_OnPlayingEventHandler();

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVideoPlayerEvents_OnFinishEventHandler();

    /// <summary>
    /// This is the control's outgoing event dispinterface. A sink implementing it receives calls by
    /// DispId, so changing any DispId below silently stops that event from arriving. It is
    /// dispatchable but not hidden.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.Guid("1F2A3148-3211-48EF-BCCA-5DB8D182EE5E"), System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable), System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DVideoPlayerEvents
    {
        #region Methods
        /// <summary>
        /// Click, DblClick and the three mouse events use negative stock DispIds, which containers
        /// recognize as standard events. The control's own two events start at 1.
        /// </summary>
        [System.Runtime.InteropServices.DispId(-600)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        void Click();

        [System.Runtime.InteropServices.DispId(-601)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        void DblClick();

        /// <summary>
        /// MouseDown, MouseMove and MouseUp share one signature: two shorts followed by an x and y
        /// pair in pixels.
        /// </summary>
        [System.Runtime.InteropServices.DispId(-605)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        void MouseDown(short Button, short Shift, [System.Runtime.InteropServices.ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [System.Runtime.InteropServices.ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

        [System.Runtime.InteropServices.DispId(-606)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        void MouseMove(short Button, short Shift, [System.Runtime.InteropServices.ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [System.Runtime.InteropServices.ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

        [System.Runtime.InteropServices.DispId(-607)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        void MouseUp(short Button, short Shift, [System.Runtime.InteropServices.ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [System.Runtime.InteropServices.ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

        /// <summary>
        /// Reusing DispIds 1 and 2 is valid because ids are scoped per interface. In _DVideoPlayer
        /// the same numbers name XAspectRatio and XLoop.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        void OnPlaying();

        [System.Runtime.InteropServices.DispId(2)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        void OnFinish();
        #endregion
    }

    /// <summary>
    /// The coclass interface: it joins the control's dispinterface and its events under the Guid
    /// of _DVideoPlayer, so "new VideoPlayer()" creates VideoPlayerClass.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.Guid("2FDB6D98-0EAD-4DFA-9F59-E72D4CF40445"), System.Runtime.InteropServices.CoClass(typeof(VideoPlayerClass))]
    public interface VideoPlayer : _DVideoPlayer, _DVideoPlayerEvents_Event
    {
    }

    /// <summary>
    /// The .NET events of _DVideoPlayerEvents, one per delegate above.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public interface _DVideoPlayerEvents_Event
    {
        /// <summary>
        /// Each event name matches the method of the same name in _DVideoPlayerEvents and uses the
        /// delegate with the matching signature. Renaming one side alone leaves them out of step.
        /// </summary>
        event _DVideoPlayerEvents_ClickEventHandler Click;
        event _DVideoPlayerEvents_DblClickEventHandler DblClick;
        /// <summary>
        /// The three mouse events take their delegates' four arguments, so a handler gets the same
        /// Button, Shift, x and y values the control passes.
        /// </summary>
        event _DVideoPlayerEvents_MouseDownEventHandler MouseDown;
        event _DVideoPlayerEvents_MouseMoveEventHandler MouseMove;
        event _DVideoPlayerEvents_MouseUpEventHandler MouseUp;
        /// <summary>
        /// OnPlaying and OnFinish are the only non-stock events, bound to DispIds 1 and 2 of the
        /// source interface.
        /// </summary>
        event _DVideoPlayerEvents_OnPlayingEventHandler OnPlaying;
        event _DVideoPlayerEvents_OnFinishEventHandler OnFinish;
    }
}
