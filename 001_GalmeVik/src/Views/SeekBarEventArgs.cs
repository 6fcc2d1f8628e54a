using System;

namespace GalmeVik.Views
{
    /// <summary>
    /// What the seek bar reports to the player's view model: the value (0 to 1 of the clip), the
    /// slider thumb's left edge and width in pixels, and whether the thumb is being dragged.
    /// </summary>
    public class SeekBarEventArgs : EventArgs
    {
        public SeekBarEventArgs(double value, double thumbX, double thumbWidth, bool isTouching)
        {
            Value = value;
            ThumbX = thumbX;
            ThumbWidth = thumbWidth;
            IsTouching = isTouching;
        }

        public double Value { get; private set; }
        public double ThumbX { get; private set; }
        public double ThumbWidth { get; private set; }
        public bool IsTouching { get; private set; }
    }
}
