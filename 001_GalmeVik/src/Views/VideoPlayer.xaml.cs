using GalmeVik.ViewModels;
using System.Windows;
using System.Windows.Controls;

namespace GalmeVik.Views
{
    /// <summary>
    /// Interaction logic for VideoPlayer.xaml
    /// </summary>
    public partial class VideoPlayer : UserControl
    {
        public VideoPlayerViewModel CustomProperty;
        public VideoPlayer()
        {
            InitializeComponent();

            // Each player builds its own view model, so settings never leak between instances; the
            // rewind and forward buttons start Visible while their groups start Hidden.
            CustomProperty = new VideoPlayerViewModel()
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

           // Assigned last so bindings see the filled-in values; this replaces any DataContext
           // inherited from the parent, so callers change settings through CustomProperty.
           this.DataContext = CustomProperty;
        }
    }
}
