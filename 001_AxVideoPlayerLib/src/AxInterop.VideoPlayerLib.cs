using System;
using System.Security.Permissions;
using AxHost = System.Windows.Forms.AxHost;

namespace AxVideoPlayerLib
{
    /// <summary>
    /// Receives the player's calls through _DVideoPlayerEvents and re-raises each one as an event
    /// on the wrapper.
    /// </summary>
    public class AxVideoPlayerEventMulticaster : VideoPlayerLib._DVideoPlayerEvents
    {
    
        private AxVideoPlayer parent;
    
        /// <summary>
        /// parent must not be null, because every handler dereferences it without a check.
        /// </summary>
        public AxVideoPlayerEventMulticaster(AxVideoPlayer parent) {
            this.parent = parent;
        }
    
        public virtual void OnFinish() {
            System.EventArgs e = new System.EventArgs();
            // The wrapper, not this sink, is passed as sender, so form handlers see the control
            // they subscribed to.
            parent.RaiseOnOnFinish(parent, e);
        }
    
        public virtual void OnPlaying() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnPlaying(parent, e);
        }
    
        public virtual void MouseUp(short button, short shift, int x, int y) {
            // Button, shift and coordinates are passed through unchanged.
            _DVideoPlayerEvents_MouseUpEvent e = new _DVideoPlayerEvents_MouseUpEvent(button, shift, x, y);
            parent.RaiseOnMouseUpEvent(parent, e);
        }
    
        public virtual void MouseMove(short button, short shift, int x, int y) {
            _DVideoPlayerEvents_MouseMoveEvent e = new _DVideoPlayerEvents_MouseMoveEvent(button, shift, x, y);
            parent.RaiseOnMouseMoveEvent(parent, e);
        }
    
        public virtual void MouseDown(short button, short shift, int x, int y) {
            _DVideoPlayerEvents_MouseDownEvent e = new _DVideoPlayerEvents_MouseDownEvent(button, shift, x, y);
            parent.RaiseOnMouseDownEvent(parent, e);
        }
    
        public virtual void DblClick() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnDblClick(parent, e);
        }
    
        public virtual void Click() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnClickEvent(parent, e);
        }
    }
}
