/*
 * Wraps a COM video player control for Windows Forms by subclassing AxHost, forwarding each
 * property and method to the control's _DVideoPlayer interface held in ocx. Events go the other
 * way: the control calls an AxVideoPlayerEventMulticaster sink, which calls an internal Raise
 * method on the wrapper, which invokes the matching public event if anyone subscribed. On Win32NT,
 * AxHost creation sets ocx through AttachInterfaces and connects the sink through CreateSink.
 * Elsewhere, CreateHandle makes the control itself. ocx must be set before any forwarded member
 * runs, or that member throws NullReferenceException.
 */
using System;
using System.Security.Permissions;
using System.Runtime.InteropServices.ComTypes;
using AxHost = System.Windows.Forms.AxHost;
using Interaction = Microsoft.VisualBasic.Interaction;

namespace AxVideoPlayerLib
{
    /// <summary>
    /// Receives the player's calls through _DVideoPlayerEvents and re-raises each one as an event
    /// on the wrapper.
    /// </summary>
    public class AxVideoPlayerEventMulticaster : VideoPlayerLib._DVideoPlayerEvents
    {
    
        /// <summary>
        /// The wrapper whose internal Raise methods receive every call, and which each event
        /// reports as its sender.
        /// </summary>
        private AxVideoPlayer parent;
    
        /// <summary>
        /// parent must not be null, because every handler dereferences it without a check.
        /// </summary>
        public AxVideoPlayerEventMulticaster(AxVideoPlayer parent) {
            this.parent = parent;
        }
    
        public virtual void OnFinish() {
            // The wrapper, not this sink, is passed as sender, so form handlers see the control
            // they subscribed to.
            parent.RaiseOnOnFinish(parent, new System.EventArgs());
        }
    
        public virtual void OnPlaying() {
            parent.RaiseOnOnPlaying(parent, new System.EventArgs());
        }
    
        public virtual void MouseUp(short button, short shift, int x, int y) {
            // Button, shift and coordinates are passed through unchanged.
            parent.RaiseOnMouseUpEvent(parent, new _DVideoPlayerEvents_MouseUpEvent(button, shift, x, y));
        }
    
        /// <summary>
        /// Each call builds a new args object, so a handler that keeps one is not affected by the
        /// next move.
        /// </summary>
        public virtual void MouseMove(short button, short shift, int x, int y) {
            parent.RaiseOnMouseMoveEvent(parent, new _DVideoPlayerEvents_MouseMoveEvent(button, shift, x, y));
        }
    
        public virtual void MouseDown(short button, short shift, int x, int y) {
            parent.RaiseOnMouseDownEvent(parent, new _DVideoPlayerEvents_MouseDownEvent(button, shift, x, y));
        }
    
        public virtual void DblClick() {
            parent.RaiseOnDblClick(parent, new System.EventArgs());
        }
    
        /// <summary>
        /// Raises the wrapper's ClickEvent, not the Click event it inherits from Control.
        /// </summary>
        public virtual void Click() {
            parent.RaiseOnClickEvent(parent, new System.EventArgs());
        }
    }

    /// <summary>
    /// The Windows Forms wrapper of the VideoPlayer control: Form1 places it, calls the control
    /// through it and handles its events.
    /// </summary>
    public class AxVideoPlayer : AxHost
    {

        /// <summary>
        /// Read by every forwarding member. It stays null until AttachInterfaces or the non-Windows
        /// branch of CreateHandle assigns it.
        /// </summary>
        private VideoPlayerLib._DVideoPlayer ocx;

        /// <summary>
        /// The sink handed to Advise. CreateSink replaces it with a new instance each time it runs.
        /// </summary>
        private AxVideoPlayerEventMulticaster eventMulticaster;

        /// <summary>
        /// Found in CreateSink and used again by DetachSink, so DetachSink needs CreateSink to have
        /// run first.
        /// </summary>
        private IConnectionPoint connectionPoint;

        /// <summary>
        /// Returned by Advise. DetachSink passes it back to Unadvise to end that same connection.
        /// </summary>
        private int cookie;

        /// <summary>
        /// AxHost uses this class id to create the COM control when it runs on Windows.
        /// </summary>
        public AxVideoPlayer() :
                base("4b3476c6-185a-4d19-bb09-718b565fa67b") {
        }

        public event System.EventHandler OnPlaying;

        public event System.EventHandler OnFinish;

        public event System.EventHandler ClickEvent;

        public event System.EventHandler DblClick;

        public event _DVideoPlayerEvents_MouseDownEventHandler MouseDownEvent;

        public event _DVideoPlayerEvents_MouseMoveEventHandler MouseMoveEvent;

        public event _DVideoPlayerEvents_MouseUpEventHandler MouseUpEvent;

        /// <summary>
        /// Each get and set is a direct COM call, and the wrapper keeps no copy of the value.
        /// </summary>
        public virtual bool XAspectRatio {
            get { return this.ocx.XAspectRatio; }
            set { this.ocx.XAspectRatio = value; }
        }

        public virtual bool XLoop {
            get { return this.ocx.XLoop; }
            set { this.ocx.XLoop = value; }
        }

        public virtual bool XMute {
            get { return this.ocx.XMute; }
            set { this.ocx.XMute = value; }
        }

        /// <summary>
        /// Passed to the control unchanged, with no range check in the wrapper.
        /// </summary>
        public virtual int XEffectSpeed {
            get { return this.ocx.XEffectSpeed; }
            set { this.ocx.XEffectSpeed = value; }
        }

        /// <summary>
        /// The slider maximum is a short, while the position is read and written as an int.
        /// </summary>
        public virtual short GetSliderMax() {
            return this.ocx.GetSliderMax();
        }

        public virtual int GetSliderPosition() {
            return this.ocx.GetSliderPosition();
        }

        public virtual void SetSliderPosition(int position) {
            this.ocx.SetSliderPosition(position);
        }

        public virtual void LoadMediaFile(string filePath) {
            this.ocx.LoadMediaFile(filePath);
        }

        /// <summary>
        /// The string form and the double form of the duration both come from the control; the
        /// wrapper converts neither.
        /// </summary>
        public virtual string GetDurationHHMMSS() {
            return this.ocx.GetDurationHHMMSS();
        }

        public virtual double GetDuration() {
            return this.ocx.GetDuration();
        }

        public virtual string GetPositionHHMMSS() {
            return this.ocx.GetPositionHHMMSS();
        }

        public virtual double GetPosition() {
            return this.ocx.GetPosition();
        }

        /// <summary>
        /// Takes the same double type that GetPosition returns, so a read position can be written
        /// back directly.
        /// </summary>
        public virtual void SetPosition(double position) {
            this.ocx.SetPosition(position);
        }

        public virtual int GetVideoWidth() {
            return this.ocx.GetVideoWidth();
        }

        public virtual int GetVideoHeight() {
            return this.ocx.GetVideoHeight();
        }

        /// <summary>
        /// Volume travels as a short and balance as an int, with no checks here.
        /// </summary>
        public virtual short GetAudioVolume() {
            return this.ocx.GetAudioVolume();
        }

        public virtual void SetAudioVolume(short volume) {
            this.ocx.SetAudioVolume(volume);
        }

        public virtual int GetAudioBalance() {
            return this.ocx.GetAudioBalance();
        }

        public virtual void SetAudioBalance(int balance) {
            this.ocx.SetAudioBalance(balance);
        }

        public virtual void SetPlaybackRate(double playbackRate) {
            this.ocx.SetPlaybackRate(playbackRate);
        }

        public virtual void Play() {
            this.ocx.Play();
        }

        public virtual void Pause() {
            this.ocx.Pause();
        }

        public virtual void Stop() {
            this.ocx.Stop();
        }

        /// <summary>
        /// Text and its left/top placement go straight to the control; DisableText is the separate
        /// call that turns it off.
        /// </summary>
        public virtual void SetText(string text, int left, int top) {
            this.ocx.SetText(text, left, top);
        }

        public virtual void SetFontName(string fontName) {
            this.ocx.SetFontName(fontName);
        }

        public virtual void SetFontSize(int fontSize) {
            this.ocx.SetFontSize(fontSize);
        }

        /// <summary>
        /// The color is a plain int passed through without conversion.
        /// </summary>
        public virtual void SetFontColor(int fontColor) {
            this.ocx.SetFontColor(fontColor);
        }

        public virtual void DisableText() {
            this.ocx.DisableText();
        }

        public virtual void FlipEffect() {
            this.ocx.FlipEffect();
        }

        public virtual void MirrorEffect() {
            this.ocx.MirrorEffect();
        }

        public virtual void SlideEffect() {
            this.ocx.SlideEffect();
        }

        public virtual void StrobeEffect() {
            this.ocx.StrobeEffect();
        }

        /// <summary>
        /// Returns nothing; filePath is handed to the control as given.
        /// </summary>
        public virtual void GetCurrentImage(string filePath) {
            this.ocx.GetCurrentImage(filePath);
        }

        /// <summary>
        /// The else branch runs only while ocx is null, so a repeated call off Windows creates no
        /// second control and no second sink.
        /// </summary>
        protected override void CreateHandle() {
            if (Environment.OSVersion.Platform == PlatformID.Win32NT) {
                base.CreateHandle();
            }
            else if (this.ocx == null) {
                // Off Windows AxHost hosts no ActiveX control: the control is made by its ProgId
                // and joined here, and it gets no window of its own.
                this.ocx = (VideoPlayerLib._DVideoPlayer)Interaction.CreateObject("VIDEOPLAYER.VideoPlayerCtrl.1");
                // Connects events here because the base creation path, which would do it, is
                // skipped on this branch.
                this.CreateSink();
            }
        }

        /// <summary>
        /// Looks up the connection point by the GUID of the events interface. The cast throws
        /// InvalidCastException if the control is not an IConnectionPointContainer.
        /// </summary>
        protected override void CreateSink() {
            this.eventMulticaster = new AxVideoPlayerEventMulticaster(this);
            Guid events = typeof(VideoPlayerLib._DVideoPlayerEvents).GUID;
            ((IConnectionPointContainer)this.ocx).FindConnectionPoint(ref events, out this.connectionPoint);
            // The sink exists before Advise, so any event the control sends once it is advised has
            // a target.
            this.connectionPoint.Advise(this.eventMulticaster, out this.cookie);
        }

        protected override void DetachSink() {
            this.connectionPoint.Unadvise(this.cookie);
        }

        protected override void AttachInterfaces() {
            // The cast throws InvalidCastException if the created object does not implement
            // _DVideoPlayer.
            this.ocx = (VideoPlayerLib._DVideoPlayer)this.GetOcx();
        }

        /// <summary>
        /// With no subscriber the event field is null and the call from the sink is dropped without
        /// error.
        /// </summary>
        internal void RaiseOnOnPlaying(object sender, System.EventArgs e) {
            if (this.OnPlaying != null) {
                this.OnPlaying(sender, e);
            }
        }

        internal void RaiseOnOnFinish(object sender, System.EventArgs e) {
            if (this.OnFinish != null) {
                this.OnFinish(sender, e);
            }
        }

        internal void RaiseOnClickEvent(object sender, System.EventArgs e) {
            if (this.ClickEvent != null) {
                this.ClickEvent(sender, e);
            }
        }

        internal void RaiseOnDblClick(object sender, System.EventArgs e) {
            if (this.DblClick != null) {
                this.DblClick(sender, e);
            }
        }

        internal void RaiseOnMouseDownEvent(object sender, _DVideoPlayerEvents_MouseDownEvent e) {
            if (this.MouseDownEvent != null) {
                this.MouseDownEvent(sender, e);
            }
        }

        internal void RaiseOnMouseMoveEvent(object sender, _DVideoPlayerEvents_MouseMoveEvent e) {
            if (this.MouseMoveEvent != null) {
                this.MouseMoveEvent(sender, e);
            }
        }

        internal void RaiseOnMouseUpEvent(object sender, _DVideoPlayerEvents_MouseUpEvent e) {
            if (this.MouseUpEvent != null) {
                this.MouseUpEvent(sender, e);
            }
        }
    }

    /// <summary>
    /// Handlers get the wrapper as sender and the mouse data as a separate object.
    /// </summary>
    public delegate void _DVideoPlayerEvents_MouseDownEventHandler(object sender, _DVideoPlayerEvents_MouseDownEvent e);

    /// <summary>
    /// A single instance is passed to every subscriber of one call, so a change one handler makes
    /// to its public fields is seen by the handlers after it.
    /// </summary>
    public class _DVideoPlayerEvents_MouseDownEvent {

        public short button;

        public short shift;

        public int x;

        public int y;

        /// <summary>
        /// Fields are copied in the order the sink passes them: button, shift, x, y.
        /// </summary>
        public _DVideoPlayerEvents_MouseDownEvent(short button, short shift, int x, int y) {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public delegate void _DVideoPlayerEvents_MouseMoveEventHandler(object sender, _DVideoPlayerEvents_MouseMoveEvent e);

    /// <summary>
    /// Holds the same four values as the down event, for a move reported by the control.
    /// </summary>
    public class _DVideoPlayerEvents_MouseMoveEvent {

        public short button;

        public short shift;

        public int x;

        public int y;

        public _DVideoPlayerEvents_MouseMoveEvent(short button, short shift, int x, int y) {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public delegate void _DVideoPlayerEvents_MouseUpEventHandler(object sender, _DVideoPlayerEvents_MouseUpEvent e);

    /// <summary>
    /// Holds the same four values as the down event, for a button release reported by the control.
    /// </summary>
    public class _DVideoPlayerEvents_MouseUpEvent {

        public short button;

        public short shift;

        public int x;

        public int y;

        public _DVideoPlayerEvents_MouseUpEvent(short button, short shift, int x, int y) {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
}
