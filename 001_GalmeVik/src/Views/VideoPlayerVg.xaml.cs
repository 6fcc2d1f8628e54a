/*
 * Wires a video player user control to a VideoPlayerVgViewModel, in the same way as the plain
 * player. The constructor builds the view model with its starting display state and sets it as
 * data context after InitializeComponent. Every handler forwards its event to a view model command
 * through ViewCommand.Run. Unlike the plain player, it forwards no image size change. Instead it
 * reports two more Loaded events, for the player container and the thumbnail host, each as a
 * sender and args pair.
 */
using GalmeVik.ViewModels;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Input;

namespace GalmeVik.Views
{
    /// <summary>
    /// Interaction logic for VideoPlayerVg.xaml
    /// </summary>
    public partial class VideoPlayerVg : UserControl
    {
        /// <summary>
        /// Public field holding the view model. Handlers read it at each event, so assigning
        /// another instance later sends commands to that instance while bindings stay on the one
        /// set as DataContext.
        /// </summary>
        public VideoPlayerVgViewModel CustomProperty;
        public VideoPlayerVg()
        {
            InitializeComponent();

            // Same starting state as the plain player: thumb at x 0, thumbnail, overlay,
            // navigation buttons and all measuring, adjustment and time shift panels hidden. The
            // rewind and forward buttons stay visible, with hold opacity 0.4 and a time shift span
            // of 1.
            CustomProperty = new VideoPlayerVgViewModel()
            {
               
                MediaSource = "",
                ThumbX = 0,
                ThumbVisivility = Visibility.Hidden,
                OverlayVisivility = Visibility.Hidden,
                PreviousBtnVisivility = Visibility.Hidden,
                FollowingBtnVisivility = Visibility.Hidden,
                MeasuringHoldOpacity = 0.4,
                MeasuringModeVisibility = Visibility.Hidden,
                TimeMeasurementVisibility = Visibility.Hidden,
                TimeAdjustmentVisibility = Visibility.Hidden,
                RewindStartVisibility = Visibility.Visible,
                ForwardStartVisibility = Visibility.Visible,
                RewindEndVisibility = Visibility.Visible,
                ForwardEndVisibility = Visibility.Visible,
                TimeShiftVisibility = Visibility.Hidden,
                RewindTimeShiftVisibility = Visibility.Visible,
                ForwardTimeShiftVisibility = Visibility.Visible,
                TimeShiftSpan = 1
            };

           // Assigned only after every initial value is in place, so the first binding pass reads
           // this state.
           this.DataContext = CustomProperty;
        }

        // The view's events go to the view model's commands: sender and event args as an
        // object[] where the command reads them, the element itself where it measures it.
        private void PlayerControl_Loaded(object sender, RoutedEventArgs e) { ViewCommand.Run(CustomProperty.LoadedCommand, new object[] { sender, e }); }
        /// <summary>
        /// Passes the control itself rather than sender, so the command gets the whole player to
        /// measure.
        /// </summary>
        private void PlayerControl_SizeChanged(object sender, SizeChangedEventArgs e) { ViewCommand.Run(CustomProperty.PlayerSizeChangedCommand, this); }
        private void VideoOverlayGrid_MouseDown(object sender, MouseButtonEventArgs e) { ViewCommand.Run(CustomProperty.OverlayMouseDownCommand, new object[] { sender, e }); }
        private void VideoOverlayGrid_MouseUp(object sender, MouseButtonEventArgs e) { ViewCommand.Run(CustomProperty.OverlayMouseUpCommand, new object[] { sender, e }); }
        private void VideoOverlayGrid_MouseLeave(object sender, MouseEventArgs e) { ViewCommand.Run(CustomProperty.OverlayMouseLeaveCommand, new object[] { sender, e }); }
        private void VideoOverlayGrid_MouseMove(object sender, MouseEventArgs e) { ViewCommand.Run(CustomProperty.OverlayMouseMoveCommand, new object[] { sender, e }); }
        private void VideoOverlayGrid_ManipulationDelta(object sender, ManipulationDeltaEventArgs e) { ViewCommand.Run(CustomProperty.OverlayManipulationDeltaCommand, new object[] { sender, e }); }
        private void VideoOverlayGrid_ManipulationCompleted(object sender, ManipulationCompletedEventArgs e) { ViewCommand.Run(CustomProperty.OverlayManipulationCompletedCommand, new object[] { sender, e }); }
        private void SeekBar_ValueChanged(object sender, SeekBarEventArgs e) { ViewCommand.Run(CustomProperty.SeekBarValueChangedCommand, new object[] { sender, e }); }
        private void SeekBar_DragDelta(object sender, SeekBarEventArgs e) { ViewCommand.Run(CustomProperty.SeekBarDragDeltaCommand, new object[] { sender, e }); }
        private void SeekBar_TouchingChanged(object sender, SeekBarEventArgs e) { ViewCommand.Run(CustomProperty.SeekBarTouchingChangedCommand, new object[] { sender, e }); }
        private void SeekBar_ThumbXChanged(object sender, SeekBarEventArgs e) { ViewCommand.Run(CustomProperty.SeekBarThumbXChangedCommand, new object[] { sender, e }); }
        private void SeekBar_MouseDown(object sender, SeekBarEventArgs e) { ViewCommand.Run(CustomProperty.SeekBarMouseDownCommand, new object[] { sender, e }); }
        private void SeekBar_MouseUp(object sender, SeekBarEventArgs e) { ViewCommand.Run(CustomProperty.SeekBarMouseUpCommand, new object[] { sender, e }); }
        /// <summary>
        /// Size handlers send only the resized element and drop the event args; the command takes
        /// the new size from the element.
        /// </summary>
        private void SeekBar_SizeChanged(object sender, SizeChangedEventArgs e) { ViewCommand.Run(CustomProperty.SeekBarSizeChangedCommand, sender); }
        private void Thumbnail_SizeChanged(object sender, SizeChangedEventArgs e) { ViewCommand.Run(CustomProperty.ThumbSizeChangedCommand, sender); }
        /// <summary>
        /// Routed to its own command, separate from LoadedCommand for the whole control, so the
        /// view model receives the container element as sender.
        /// </summary>
        private void PlayerContainer_Loaded(object sender, RoutedEventArgs e) { ViewCommand.Run(CustomProperty.PlayerLoadedCommand, new object[] { sender, e }); }
        /// <summary>
        /// Like the container, the thumbnail host reports its own Loaded event, giving the view
        /// model that element as sender.
        /// </summary>
        private void ThumbnailHost_Loaded(object sender, RoutedEventArgs e) { ViewCommand.Run(CustomProperty.ThumbnailLoadedCommand, new object[] { sender, e }); }
    }
}
