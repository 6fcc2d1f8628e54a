/*
 * Keeps the position state of a seek bar for data binding, with each property raising a change
 * notification when set. SetValue is the one place that derives values: it clamps a fraction of
 * the clip and turns it into the thumb offset and the progress length in pixels, reading
 * ThumbWidth as it does so. The three Left and Width rectangle pairs are stored and announced but
 * never computed here.
 */
namespace GalmeVik.ViewModels
{
    public class SeekBarViewModel : ViewModelsBase
	{
        /// <summary>
        /// HPos holds the thumb's left offset in pixels as SetValue computes it, so it stays at 0
        /// until SetValue has been called with a positive bar width.
        /// </summary>
        double _HPos;
        double _ThumbWidth;
        double _SliderValue;
        double _ProgressPosition;
        double _ElmRectangleWidth;
        double _ElmRectangleLeft;
        double _ProgramTimeRectangleWidth;
        double _ProgramTimeRectangleLeft;
        double _MeasurementTimeRectangleWidth;
        double _MeasurementTimeRectangleLeft;

        /// <summary>
        /// The name passed to OnPropertyChanged is a literal string, so renaming a property means
        /// changing that string as well.
        /// </summary>
        public double HPos
        {
            get
            {
                return _HPos;
            }
            set
            {
                _HPos = value;
                OnPropertyChanged("HPos");
            }
        }

        /// <summary>
        /// SetValue reads ThumbWidth, so it should be set first; changing it afterwards leaves HPos
        /// where it was until SetValue runs again.
        /// </summary>
        public double ThumbWidth
		{
            get 
            { 
                return _ThumbWidth; 
            }
            set
            {
                _ThumbWidth = value;
                OnPropertyChanged("ThumbWidth");
            }
        }
        public double SliderValue
        {
            get
            {
                return _SliderValue;
            }
            set
            {
                _SliderValue = value;
                OnPropertyChanged("SliderValue");
            }
        }

        public double ProgressPosition
        {
            get
            {
                return _ProgressPosition;
            }
            set
            {
                _ProgressPosition = value+0.01;
                OnPropertyChanged("ProgressPosition");
            }
        }

        public double ElmRectangleWidth
        {
            get
            {
                return _ElmRectangleWidth;
            }
            set
            {
                _ElmRectangleWidth = value;
                OnPropertyChanged("ElmRectangleWidth");
            }
        }

        public double ElmRectangleLeft
        {
            get
            {
                return _ElmRectangleLeft;
            }
            set
            {
                _ElmRectangleLeft = value;
                OnPropertyChanged("ElmRectangleLeft");
            }
        }

        public double ProgramTimeRectangleWidth
        {
            get
            {
                return _ProgramTimeRectangleWidth;
            }
            set
            {
                _ProgramTimeRectangleWidth = value;
                OnPropertyChanged("ProgramTimeRectangleWidth");
            }
        }

        public double ProgramTimeRectangleLeft
        {
            get
            {
                return _ProgramTimeRectangleLeft;
            }
            set
            {
                _ProgramTimeRectangleLeft = value;
                OnPropertyChanged("ProgramTimeRectangleLeft");
            }
        }

        public double MeasurementTimeRectangleWidth
        {
            get
            {
                return _MeasurementTimeRectangleWidth;
            }
            set
            {
                _MeasurementTimeRectangleWidth = value;
                OnPropertyChanged("MeasurementTimeRectangleWidth");
            }
        }

        public double MeasurementTimeRectangleLeft
        {
            get
            {
                return _MeasurementTimeRectangleLeft;
            }
            set
            {
                _MeasurementTimeRectangleLeft = value;
                OnPropertyChanged("MeasurementTimeRectangleLeft");
            }
        }

        /// <summary>
        /// Places the slider at value (0 to 1 of the clip, kept within that range) on a bar
        /// barWidth pixels wide: the thumb's left edge moves over barWidth - ThumbWidth, the
        /// progress line reaches value * barWidth.
        /// </summary>
        public void SetValue(double value, double barWidth)
        {
            // NaN fails every comparison, so it is checked first and treated as 0; for example,
            // 1.5 becomes 1 and -0.2 becomes 0.
            if (double.IsNaN(value) || value < 0d)
                value = 0d;
            else if (value > 1d)
                value = 1d;

            // The three setters each raise their notification, in this order.
            SliderValue = value;
            // With value 0.5, barWidth 200 and ThumbWidth 20, HPos is 0.5 * 180 = 90; a bar
            // narrower than the thumb gives Max 0, so HPos stays 0 rather than going negative.
            HPos = value * System.Math.Max(0d, barWidth - ThumbWidth);
            // This uses the full barWidth: in the example above it gives 100, which is the thumb's
            // centre (90 + 20 / 2).
            ProgressPosition = value * barWidth;
        }

    }
}
