// Stand-in for the video SDK's WPF control VidGrabWPF.VideoGrabberWPF (the player that
// GalmeVik's VideoPlayerVg shows in its content host): only the members GalmeVik calls. It plays
// a clip on the PlayerClock; it draws no picture.
using System;
using System.Windows.Controls;
using VidGrab;

namespace VidGrabWPF
{
    public class VideoGrabberWPF : Image
    {
        private readonly PlayerClock clock = new PlayerClock();

        public event EventHandler OnPlayerOpened;
        public event EventHandler OnFirstFrameReceived;
        public event EventHandler OnPlayerEndOfStream;
        public event EventHandler OnReinitializing;
        public event EventHandler<TOnPlayerStateChangedEventArgs> OnPlayerStateChanged;

        public VideoGrabberWPF()
        {
            clock.Opened += (s, e) => OnPlayerOpened?.Invoke(this, EventArgs.Empty);
            clock.FirstFrame += (s, e) => OnFirstFrameReceived?.Invoke(this, EventArgs.Empty);
            clock.EndOfStream += (s, e) => OnPlayerEndOfStream?.Invoke(this, EventArgs.Empty);
            clock.StateChanged += (oldState, newState) =>
                OnPlayerStateChanged?.Invoke(this, new TOnPlayerStateChangedEventArgs((int)oldState, (int)newState));
        }

        public string LicenseString { get; set; }
        public string ExtraDLLPath { get; set; }
        public bool PlayerRefreshPausedDisplay { get; set; }
        public double PlayerRefreshPausedDisplayFrameRate { get; set; }
        public bool VideoGrabberToImage { get; set; }
        public bool VideoVisibleWhenStopped { get; set; }
        public double PlayerSpeedRatio { get; set; } = 1d;
        public double PlayerFastSeekSpeedRatio { get; set; } = 2d;
        public string PlayerFileName { get; set; }

        public double PlayerFrameRate { get { return PlayerClock.FrameRate; } }
        public long PlayerFrameCount { get { return clock.FrameCount; } }
        public long PlayerFramePosition { get { return clock.Position; } set { clock.Position = value; } }

        /// <summary>Length of the clip in 100-ns units.</summary>
        public long PlayerDuration { get { return (long)(clock.FrameCount / PlayerClock.FrameRate * 10000000d); } }

        public bool OpenPlayer()
        {
            return clock.Open(PlayerFileName);
        }

        public void RunPlayer() { clock.Run(PlayerSpeedRatio); }
        public void FastForwardPlayer() { clock.Run(PlayerFastSeekSpeedRatio); }
        public void PausePlayer() { clock.Pause(); }
        public void StopPlayer() { clock.Stop(); }

        /// <summary>Stops everything the grabber runs: here, the player.</summary>
        public void Stop() { clock.Stop(); }

        /// <summary>Cancels a pending open or seek: the stand-in has none.</summary>
        public void Cancel() { }

        public void DestroyVideoGrabber()
        {
            clock.Close();
        }
    }
}
