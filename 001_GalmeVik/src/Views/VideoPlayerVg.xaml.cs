using GalmeVik.ViewModels;
using System.Windows;
using System.Windows.Controls;

namespace GalmeVik.Views
{
    /// <summary>
    /// Interaction logic for VideoPlayerVg.xaml
    /// </summary>
    public partial class VideoPlayerVg : UserControl
    {
        public VideoPlayerVgViewModel CustomProperty;
        public VideoPlayerVg()
        {
            InitializeComponent();

            // Same start state as VideoPlayer, but with the VideoGrabber view model; each instance
            // gets its own copy.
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

           // Assigned after InitializeComponent and after the values are set, so bindings resolve
           // once against a complete model and the parent's DataContext does not flow in.
           this.DataContext = CustomProperty;
        }
    }
}
