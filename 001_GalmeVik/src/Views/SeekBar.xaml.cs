/*
 * Keeps one slider in step with two sources: the player's bound Position and Duration, and the
 * user's clicks and drags. Every bound property runs one change callback. The six range values go
 * to the SeekBarViewModel that LayoutRoot binds to, and Position and Duration move the slider
 * through Follow. Two flags keep the sources apart: isTouching stops Follow during a drag, and
 * isFollowing stops Follow's own slider update from being reported as a user move.
 */
using GalmeVik.ViewModels;
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Input;

namespace GalmeVik.Views
{
    /// <summary>
    /// The player's seek bar: a slider over the clip (value 0 to 1) with the program, element and
    /// measurement ranges drawn under it. The player binds Position/Duration (seconds) and the
    /// ranges (pixels); the bar reports the user's moves through its events.
    /// </summary>
    public partial class SeekBar : UserControl
    {
        /// <summary>
        /// Each is a double with default 0, built by Register below, so a change to any of them
        /// runs OnBoundChanged.
        /// </summary>
        public static readonly DependencyProperty PositionProperty = Register("Position");
        public static readonly DependencyProperty DurationProperty = Register("Duration");
        public static readonly DependencyProperty ElmRectangleLeftProperty = Register("ElmRectangleLeft");
        public static readonly DependencyProperty ElmRectangleWidthProperty = Register("ElmRectangleWidth");
        public static readonly DependencyProperty ProgramTimeRectangleLeftProperty = Register("ProgramTimeRectangleLeft");
        public static readonly DependencyProperty ProgramTimeRectangleWidthProperty = Register("ProgramTimeRectangleWidth");
        public static readonly DependencyProperty MeasurementTimeRectangleLeftProperty = Register("MeasurementTimeRectangleLeft");
        public static readonly DependencyProperty MeasurementTimeRectangleWidthProperty = Register("MeasurementTimeRectangleWidth");

        /// <summary>
        /// ValueChanged fires only when the slider's value changes other than through Follow, so a
        /// handler that seeks the player is not sent the player's own position back.
        /// </summary>
        public event EventHandler<SeekBarEventArgs> ValueChanged;
        public event EventHandler<SeekBarEventArgs> DragDelta;
        public event EventHandler<SeekBarEventArgs> TouchingChanged;
        public event EventHandler<SeekBarEventArgs> ThumbXChanged;
        public event EventHandler<SeekBarEventArgs> SeekBarMouseDown;
        public event EventHandler<SeekBarEventArgs> SeekBarMouseUp;

        private readonly SeekBarViewModel model = new SeekBarViewModel();
        /// <summary>
        /// isTouching is true from drag start to drag end; isFollowing is true only while Follow
        /// updates the slider.
        /// </summary>
        private bool isTouching;
        private bool isFollowing;

        public SeekBar()
        {
            InitializeComponent();
            LayoutRoot.DataContext = model;
            SizeChanged += (s, e) => {
                // The template may not be applied yet, so Track and Thumb are looked up with null
                // checks; the thumb width feeds the model's thumb placement, and Follow then
                // re-places the thumb for the new ActualWidth.
                Track track = Slider.Template == null ? null : Slider.Template.FindName("PART_Track", Slider) as Track;
                if (track != null && track.Thumb != null)
                    model.ThumbWidth = track.Thumb.ActualWidth;
                Follow();
            };
        }

        public double Position { get { return (double)GetValue(PositionProperty); } set { SetValue(PositionProperty, value); } }
        public double Duration { get { return (double)GetValue(DurationProperty); } set { SetValue(DurationProperty, value); } }
        public double ElmRectangleLeft { get { return (double)GetValue(ElmRectangleLeftProperty); } set { SetValue(ElmRectangleLeftProperty, value); } }
        public double ElmRectangleWidth { get { return (double)GetValue(ElmRectangleWidthProperty); } set { SetValue(ElmRectangleWidthProperty, value); } }
        public double ProgramTimeRectangleLeft { get { return (double)GetValue(ProgramTimeRectangleLeftProperty); } set { SetValue(ProgramTimeRectangleLeftProperty, value); } }
        public double ProgramTimeRectangleWidth { get { return (double)GetValue(ProgramTimeRectangleWidthProperty); } set { SetValue(ProgramTimeRectangleWidthProperty, value); } }
        public double MeasurementTimeRectangleLeft { get { return (double)GetValue(MeasurementTimeRectangleLeftProperty); } set { SetValue(MeasurementTimeRectangleLeftProperty, value); } }
        public double MeasurementTimeRectangleWidth { get { return (double)GetValue(MeasurementTimeRectangleWidthProperty); } set { SetValue(MeasurementTimeRectangleWidthProperty, value); } }

        private static DependencyProperty Register(string name)
        {
            // The callback passes the property's name, so one switch in OnBoundChanged serves all
            // eight properties.
            return DependencyProperty.Register(name, typeof(double), typeof(SeekBar),
                new PropertyMetadata(0d, (d, e) => ((SeekBar)d).OnBoundChanged(e.Property.Name, (double)e.NewValue)));
        }

        private void OnBoundChanged(string name, double value)
        {
            switch (name) {
                case "ElmRectangleLeft": model.ElmRectangleLeft = value; break;
                case "ElmRectangleWidth": model.ElmRectangleWidth = value; break;
                case "ProgramTimeRectangleLeft": model.ProgramTimeRectangleLeft = value; break;
                case "ProgramTimeRectangleWidth": model.ProgramTimeRectangleWidth = value; break;
                case "MeasurementTimeRectangleLeft": model.MeasurementTimeRectangleLeft = value; break;
                case "MeasurementTimeRectangleWidth": model.MeasurementTimeRectangleWidth = value; break;
                // Position and Duration land here, so a change to either one re-places the slider.
                default: Follow(); break;
            }
        }

        // The player's position moves the slider; while the user holds the thumb it is left alone.
        private void Follow()
        {
            // During a drag the user's value wins; DragCompleted does not call Follow, so the
            // slider catches up on the next Position or Duration change.
            if (isTouching)
                return;
            isFollowing = true;
            // For example, Position 30 and Duration 120 give 0.25; a Duration of 0 gives 0 instead
            // of a division by zero.
            model.SetValue(Duration > 0d ? Position / Duration : 0d, ActualWidth);
            // SetCurrentValue raises the slider's ValueChanged at once, which isFollowing turns
            // away; unlike a plain assignment, it keeps any binding on Value.
            Slider.SetCurrentValue(RangeBase.ValueProperty, model.SliderValue);
            isFollowing = false;
            Raise(ThumbXChanged);
        }

        private void Slider_ValueChanged(object sender, RoutedPropertyChangedEventArgs<double> e)
        {
            if (isFollowing)
                return;
            // A user change updates the model first, so ThumbXChanged and then ValueChanged both
            // carry the new value.
            model.SetValue(e.NewValue, ActualWidth);
            Raise(ThumbXChanged);
            Raise(ValueChanged);
        }

        private void Slider_DragStarted(object sender, DragStartedEventArgs e)
        {
            // The flag is set before raising, so TouchingChanged reports true; OriginalSource is
            // the dragged Thumb, and the thumb position depends on its width.
            isTouching = true;
            model.ThumbWidth = ((FrameworkElement)e.OriginalSource).ActualWidth;
            Raise(TouchingChanged);
        }

        private void Slider_DragDelta(object sender, DragDeltaEventArgs e)
        {
            Raise(DragDelta);
        }

        private void Slider_DragCompleted(object sender, DragCompletedEventArgs e)
        {
            // The flag is cleared before raising, so TouchingChanged reports false.
            isTouching = false;
            Raise(TouchingChanged);
        }

        private void Slider_PreviewMouseLeftButtonDown(object sender, MouseButtonEventArgs e)
        {
            // Preview events tunnel, so this fires before the slider handles the press.
            Raise(SeekBarMouseDown);
        }

        private void Slider_PreviewMouseLeftButtonUp(object sender, MouseButtonEventArgs e)
        {
            Raise(SeekBarMouseUp);
        }

        private void Raise(EventHandler<SeekBarEventArgs> handler)
        {
            // Each call builds a new args object, so a handler sees the values as they were when
            // the event was raised.
            handler?.Invoke(this, new SeekBarEventArgs(model.SliderValue, model.HPos, model.ThumbWidth, isTouching));
        }
    }
}
