// Stand-in for the video SDK's player engine (shared by the two VideoGrabberWPF stand-ins): no
// decoder and no renderer. A clip's length is read from the file; the position advances on a
// timer of the UI thread while the player runs.
using System;
using System.Diagnostics;
using System.IO;
using System.Windows.Threading;

namespace VidGrabWPF
{
    // The player states, numbered as the VidGrab stand-in numbers them.
    internal enum ClockState { Closed = 0, Stopped = 1, Paused = 5, Playing = 10 }

    internal sealed class PlayerClock
    {
        internal const double FrameRate = 25d;

        private readonly DispatcherTimer timer;
        private readonly Stopwatch watch = new Stopwatch();
        private double framePosition;

        internal long FrameCount;
        internal double SpeedRatio = 1d;
        internal ClockState State = ClockState.Closed;

        internal event EventHandler Opened;
        internal event EventHandler FirstFrame;
        internal event EventHandler EndOfStream;
        internal event EventHandler Refreshed;
        internal event Action<ClockState, ClockState> StateChanged;

        internal PlayerClock()
        {
            timer = new DispatcherTimer { Interval = TimeSpan.FromMilliseconds(40d) };
            timer.Tick += (s, e) => Advance();
        }

        internal long Position
        {
            get { Advance(); return (long)framePosition; }
            set
            {
                if (State == ClockState.Closed)
                    return;
                framePosition = Math.Max(0L, Math.Min(FrameCount, value));
                watch.Restart();
                Refreshed?.Invoke(this, EventArgs.Empty);
            }
        }

        /// <summary>Reads the clip length; false when there is no file to play.</summary>
        internal bool Open(string fileName)
        {
            Close();
            double seconds = ReadDurationSeconds(fileName);
            if (seconds <= 0d)
                return false;
            FrameCount = (long)Math.Round(seconds * FrameRate);
            framePosition = 0d;
            SetState(ClockState.Stopped);
            Opened?.Invoke(this, EventArgs.Empty);
            FirstFrame?.Invoke(this, EventArgs.Empty);
            Refreshed?.Invoke(this, EventArgs.Empty);
            return true;
        }

        internal void Run(double speedRatio)
        {
            if (State == ClockState.Closed)
                return;
            Advance();
            SpeedRatio = speedRatio;
            if (framePosition >= FrameCount)
                framePosition = 0d;
            watch.Restart();
            timer.Start();
            SetState(ClockState.Playing);
        }

        internal void Pause()
        {
            if (State == ClockState.Closed)
                return;
            Advance();
            timer.Stop();
            watch.Reset();
            SetState(ClockState.Paused);
        }

        internal void Stop()
        {
            if (State == ClockState.Closed)
                return;
            timer.Stop();
            watch.Reset();
            framePosition = 0d;
            SetState(ClockState.Stopped);
        }

        internal void Close()
        {
            timer.Stop();
            watch.Reset();
            framePosition = 0d;
            FrameCount = 0;
            SetState(ClockState.Closed);
        }

        private void Advance()
        {
            if (State != ClockState.Playing)
                return;
            framePosition += watch.Elapsed.TotalSeconds * FrameRate * SpeedRatio;
            watch.Restart();
            if (framePosition >= FrameCount) {
                framePosition = FrameCount;
                timer.Stop();
                watch.Reset();
                SetState(ClockState.Paused);
                EndOfStream?.Invoke(this, EventArgs.Empty);
            }
            Refreshed?.Invoke(this, EventArgs.Empty);
        }

        private void SetState(ClockState state)
        {
            if (State == state)
                return;
            ClockState old = State;
            State = state;
            StateChanged?.Invoke(old, state);
        }

        /// <summary>
        /// A clip's length in seconds from the "duration=" line (100-ns units) that the VidGrab
        /// stand-in's recorder writes into each segment file; 0 when the file holds none.
        /// </summary>
        internal static double ReadDurationSeconds(string fileName)
        {
            if (string.IsNullOrEmpty(fileName) || !File.Exists(fileName))
                return 0d;
            long ticks = 0;
            foreach (string line in File.ReadAllLines(fileName)) {
                if (line.StartsWith("duration="))
                    long.TryParse(line.Substring(9), out ticks);
            }
            return ticks / 10000000d;
        }
    }
}
