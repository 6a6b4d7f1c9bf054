// A stand-in for the VideoPlayer ActiveX control, which is a video renderer outside this project
// and cannot be had here. It renders no video: it keeps the player's state (file information,
// position, rate, loop, volume, text, flip and mirror), advances the position while playing, raises
// the control's events on its advised sinks, and writes a black frame with the text when asked
// for the current image.
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Drawing;
using System.Drawing.Imaging;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;
using VideoPlayerLib;

namespace VideoPlayerStub
{
    [ProgId("VIDEOPLAYER.VideoPlayerCtrl.1")]
    public class VideoPlayerCtrl : _DVideoPlayer, IConnectionPointContainer, IConnectionPoint
    {
        private const short SliderMax = 1000;

        private readonly Dictionary<int, _DVideoPlayerEvents> sinks = new Dictionary<int, _DVideoPlayerEvents>();
        private readonly System.Windows.Forms.Timer timer = new System.Windows.Forms.Timer();
        private readonly Stopwatch clock = new Stopwatch();
        private int nextCookie = 1;

        private double duration;
        private int width;
        private int height;
        private double position;
        private double rate = 1;
        private short volume = 100;
        private int balance;

        private string text;
        private int textLeft;
        private int textTop;
        private bool textShown;
        private string fontName = "Arial";
        private int fontSize = 12;
        private int fontColor;
        private bool flip;
        private bool mirror;

        public VideoPlayerCtrl()
        {
            timer.Interval = 50;
            timer.Tick += delegate { Advance(); };
        }

        public bool XAspectRatio { get; set; }
        public bool XLoop { get; set; }
        public bool XMute { get; set; }
        public int XEffectSpeed { get; set; }

        public void LoadMediaFile(string FilePath)
        {
            Stop();
            duration = 0;
            width = 0;
            height = 0;
            try
            {
                using (TagLib.File file = TagLib.File.Create(FilePath))
                {
                    duration = file.Properties.Duration.TotalSeconds;
                    width = file.Properties.VideoWidth;
                    height = file.Properties.VideoHeight;
                }
            }
            catch (Exception)
            {
                // A file TagLib cannot read loads as an empty medium.
            }
        }

        public double GetDuration() { return duration; }
        public double GetPosition() { return position; }
        public string GetDurationHHMMSS() { return HHMMSS(duration); }
        public string GetPositionHHMMSS() { return HHMMSS(position); }
        public int GetVideoWidth() { return width; }
        public int GetVideoHeight() { return height; }

        private static string HHMMSS(double seconds)
        {
            int s = (int)seconds;
            return string.Format("{0:00}:{1:00}:{2:00}", s / 3600, s / 60 % 60, s % 60);
        }

        public short GetSliderMax() { return SliderMax; }

        public int GetSliderPosition()
        {
            return duration > 0 ? (int)(position / duration * SliderMax) : 0;
        }

        public void SetSliderPosition(int Position)
        {
            SetPosition(Position * duration / SliderMax);
        }

        public void SetPosition(double Position)
        {
            position = Math.Max(0, Math.Min(Position, duration));
        }

        public void SetPlaybackRate(double PlaybackRate) { rate = PlaybackRate; }

        public void Play()
        {
            clock.Restart();
            timer.Start();
        }

        public void Pause()
        {
            timer.Stop();
        }

        public void Stop()
        {
            timer.Stop();
            position = 0;
        }

        private void Advance()
        {
            double elapsed = clock.Elapsed.TotalSeconds;
            clock.Restart();
            position += elapsed * rate;
            bool finished = false;
            if (position >= duration)
            {
                if (XLoop)
                {
                    position = 0;
                }
                else
                {
                    position = duration;
                    timer.Stop();
                    finished = true;
                }
            }
            foreach (_DVideoPlayerEvents sink in new List<_DVideoPlayerEvents>(sinks.Values))
            {
                sink.OnPlaying();
                if (finished) sink.OnFinish();
            }
        }

        public short GetAudioVolume() { return volume; }
        public void SetAudioVolume(short Volume) { volume = Volume; }
        public int GetAudioBalance() { return balance; }
        public void SetAudioBalance(int Balance) { balance = Balance; }

        public void SetText(string Text, int Left, int Top)
        {
            text = Text;
            textLeft = Left;
            textTop = Top;
            textShown = true;
        }

        public void DisableText() { textShown = false; }
        public void SetFontName(string FontName) { fontName = FontName; }
        public void SetFontSize(int FontSize) { fontSize = FontSize; }
        public void SetFontColor(int FontColor) { fontColor = FontColor; }
        public void FlipEffect() { flip = !flip; }
        public void MirrorEffect() { mirror = !mirror; }
        // The stand-in draws no slide or strobe effect; only flip and mirror change the captured frame.
        public void SlideEffect() { }
        public void StrobeEffect() { }

        public void GetCurrentImage(string FilePath)
        {
            // With no video there is no frame: the call fails, as a control reports a failure to COM.
            if (width == 0 || height == 0) throw new COMException("No video is loaded, so there is no frame to capture.");
            // 24-bit, as a video frame has no alpha; libgdiplus also flips 32-bit bitmaps on one axis wrongly.
            using (Bitmap frame = new Bitmap(width, height, PixelFormat.Format24bppRgb))
            {
                using (Graphics g = Graphics.FromImage(frame))
                {
                    g.Clear(Color.Black);
                    if (textShown)
                    {
                        using (Font font = new Font(fontName, fontSize))
                        using (Brush brush = new SolidBrush(ColorTranslator.FromOle(fontColor)))
                        {
                            g.DrawString(text, font, brush, textLeft, textTop);
                        }
                    }
                }
                if (flip) frame.RotateFlip(RotateFlipType.RotateNoneFlipY);
                if (mirror) frame.RotateFlip(RotateFlipType.RotateNoneFlipX);
                frame.Save(FilePath, ImageFormat.Bmp);
            }
        }

        public void FindConnectionPoint(ref Guid riid, out IConnectionPoint ppCP)
        {
            // In this stub, an interface other than the event interface gives a null connection
            // point and the call succeeds. The IConnectionPointContainer contract instead has the
            // call fail with CONNECT_E_NOCONNECTION.
            ppCP = riid == typeof(_DVideoPlayerEvents).GUID ? this : null;
        }

        public void Advise(object pUnkSink, out int pdwCookie)
        {
            pdwCookie = nextCookie++;
            // In this stub, a sink that does not implement the event interface makes this cast
            // throw InvalidCastException after a cookie has already been used up. The
            // IConnectionPoint contract instead has Advise fail with CONNECT_E_CANNOTCONNECT.
            sinks.Add(pdwCookie, (_DVideoPlayerEvents)pUnkSink);
        }

        /// <summary>
        /// In this stub, a cookie that was never advised or was already removed is silently
        /// ignored. IConnectionPoint.Unadvise instead reports CONNECT_E_NOCONNECTION for it.
        /// </summary>
        public void Unadvise(int dwCookie) { sinks.Remove(dwCookie); }

        public void EnumConnectionPoints(out IEnumConnectionPoints ppEnum) { throw new NotImplementedException(); }
        public void GetConnectionInterface(out Guid pIID) { throw new NotImplementedException(); }
        public void GetConnectionPointContainer(out IConnectionPointContainer ppCPC) { throw new NotImplementedException(); }
        public void EnumConnections(out IEnumConnections ppEnum) { throw new NotImplementedException(); }
        public double GetPlaybackRate() { throw new NotImplementedException(); }
        public void SetOverlayBitmap(string FilePath, int Left, int Top, int Width, int Height, int Alpha) { throw new NotImplementedException(); }
        public void UpdateOverlayBitmapParam(int Left, int Top, int Width, int Height, int Alpha) { throw new NotImplementedException(); }
        public void DisableOverlayBitmap() { throw new NotImplementedException(); }
        public void FlipVideo() { throw new NotImplementedException(); }
        public void MirrorVideo() { throw new NotImplementedException(); }
        public void SetLayerAlpha(short Alpha) { throw new NotImplementedException(); }
        public void AboutBox() { throw new NotImplementedException(); }
    }
}
