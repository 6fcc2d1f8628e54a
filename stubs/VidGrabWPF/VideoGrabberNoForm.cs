// Stand-in for the video SDK's window-less player VidGrabNoForm.VideoGrabberWPF (used by
// GalmeVik's VideoPlayer): only the members GalmeVik calls. It plays a clip on the PlayerClock
// and hands each refresh a blank frame of the clip's size.
using System;
using System.Windows.Media;
using System.Windows.Media.Imaging;
using VidGrabWPF;

namespace VidGrabNoForm
{
    public class VideoGrabberWPF
    {
        public class TOn_WPF_FrameRefreshArgs : EventArgs
        {
            public TOn_WPF_FrameRefreshArgs(BitmapSource bitmapSource)
            {
                BitmapSource = bitmapSource;
            }

            public BitmapSource BitmapSource { get; private set; }
        }

        private readonly PlayerClock clock = new PlayerClock();
        private BitmapSource frame;

        public event EventHandler OnPlayerOpened;
        public event EventHandler OnFirstFrameReceived;
        public event EventHandler<TOn_WPF_FrameRefreshArgs> OnFrameRefresh;

        public VideoGrabberWPF()
        {
            clock.Opened += (s, e) => OnPlayerOpened?.Invoke(this, EventArgs.Empty);
            clock.FirstFrame += (s, e) => OnFirstFrameReceived?.Invoke(this, EventArgs.Empty);
            clock.Refreshed += (s, e) => OnFrameRefresh?.Invoke(this, new TOn_WPF_FrameRefreshArgs(Frame()));
        }

        public string LicenseString { get; set; }
        public double PlayerFastSeekSpeedRatio { get; set; } = 2d;
        public string PlayerFileName { get; set; }
        /// <summary>
        /// The size is fixed at 320 by 240 in this stub, whatever clip is open, unlike the SDK,
        /// which reports the size of the loaded video.
        /// </summary>
        public int VideoWidth { get { return 320; } }
        public int VideoHeight { get { return 240; } }

        public double PlayerFrameRate { get { return PlayerClock.FrameRate; } }
        public long PlayerFrameCount { get { return clock.FrameCount; } }
        public long PlayerFramePosition { get { return clock.Position; } set { clock.Position = value; } }

        public bool OpenPlayer()
        {
            return clock.Open(PlayerFileName);
        }

        public void RunPlayer() { clock.Run(1d); }
        public void FastForwardPlayer() { clock.Run(PlayerFastSeekSpeedRatio); }
        public void PausePlayer() { clock.Pause(); }
        public void StopPlayer() { clock.Stop(); }
        public void Stop() { clock.Stop(); }
        public void ClosePlayer() { clock.Close(); }

        private BitmapSource Frame()
        {
            if (frame == null) {
                frame = BitmapSource.Create(VideoWidth, VideoHeight, 96d, 96d, PixelFormats.Gray8, null,
                    new byte[VideoWidth * VideoHeight], VideoWidth);
                frame.Freeze();
            }
            return frame;
        }
    }
}
