/*
 * Drives a WPF video player view through two VideoGrabberWPF instances. VgPlayer renders frames
 * into PlayerImageSource, and VgThumbnail is seeked to show a preview frame while the seek bar or
 * overlay is dragged. Setting MediaSource opens the file; the player's OnPlayerOpened event then
 * runs MediaOpened, which sets isCanPlay and makes the whole file the loop range, and most
 * commands and public methods do nothing until that flag is set. PlayCore starts a 100 ms
 * DispatcherTimer that refreshes position, time texts and bar rectangles and, while isRepeat is
 * set, jumps back to StartTime (widened by time shifts) once EndTime is reached. A measuring mode
 * and a time-shift mode sit on top, and the Use* methods only store flags, so they must run before
 * MediaSource and SetVideoController read them.
 */
using System;
using System.Windows.Media;
using System.Windows;
using System.Windows.Input;
using GalmeVik.Commands;
using VidGrabNoForm;
using System.Timers;
using System.Windows.Controls.Primitives;
using System.Windows.Threading;
using GalmeVik.Models;
using GalmeVik.Views;
using System.Windows.Controls;
using System.Threading;

namespace GalmeVik.ViewModels
{
    public class VideoPlayerViewModel : ViewModelsBase
    {

        #region 0.定義

// ----------------------------------------
// 定義
// ----------------------------------------

        private const double TIME_SHIFT_OPACITY = 0.2;
        /// <summary>
        /// Opacity pair for time-shift markers: GetTimeShiftOpacity returns this 0.6 for the marker
        /// matching the current band and TIME_SHIFT_OPACITY (0.2) for every other lit marker and
        /// for the dimmed center marker.
        /// </summary>
        private const double TIME_SHIFT_ACTIVE_OPACITY = 0.6;

        /// <summary>
        /// True between PlayCore and the next Pause or Stop. ChangePlay toggles on it, and
        /// SetMediaElementPosition copies the position into ChangedPositionProperty only while it
        /// is false.
        /// </summary>
        private bool isPlaying;
        /// <summary>
        /// Set by an overlay mouse-down and cleared on mouse up or leave. While true, overlay mouse
        /// moves are accepted and an overlay timer tick will not hide the overlay.
        /// </summary>
        private bool isTouching;
        /// <summary>
        /// Mirrors SeekBarEventArgs.IsTouching. While true, seek-bar value changes and progress
        /// ticks leave the player position alone so the drag drives the displayed time, overlay
        /// drags are refused, and the adjusting range is not redrawn.
        /// </summary>
        private bool isSliderTouching;
        /// <summary>
        /// Loop flag checked by OnProgressTimerEvent. User seeks (slider, bar click, overlay drag,
        /// measurement start, play from outside the range) clear it; SetPlayTime with a real end,
        /// forced Play and the time-shift commands set it again. When false, reaching the final
        /// displayed second pauses at the end instead of looping.
        /// </summary>
        private bool isRepeat;
        /// <summary>
        /// Set by MediaOpened and cleared by MediaFailed; gates SetPlayTime, Play, Pause, Stop,
        /// SetElementTime, SetProgramTime and the Can* checks of most commands.
        /// </summary>
        private bool isCanPlay;
        /// <summary>
        /// True from the first overlay mouse move of a press until mouse up or leave. While set,
        /// progress ticks do not overwrite the dragged position or ChangedPositionProperty, and the
        /// preview thumbnail follows the drag.
        /// </summary>
        private bool isManipulation;
        /// <summary>
        /// Measuring phases: isMeasuring runs from TimeMeasurementStart to TimeMeasurementEnd and
        /// makes each position refresh draw start-to-current; isAdjusting follows it and enables
        /// the 0.1 s nudge commands for the stored start and end. Either phase keeps mouse up and
        /// leave from restarting the overlay timer.
        /// </summary>
        private bool isMeasuring;
        private bool isAdjusting;
        /// <summary>
        /// Toggled by MeasuringHoldChanged and set by SetVideoController in measuring mode; while
        /// true the overlay timer is off and the overlay stays visible.
        /// </summary>
        private bool isMeasuringHold;

        /// <summary>
        /// Image captured by PlayerImageSizeChanged; VgPlayer_OnFirstFrameReceived sets its height
        /// from the video aspect ratio and does nothing while this is still null.
        /// </summary>
        private Image MyPlayerImage;
        /// <summary>
        /// Layout widths captured by the size-changed commands. seekBarWidth turns time fractions
        /// into rectangle pixels and mouse pixels into position fractions; it is 0 until
        /// SeekBarSizeChanged runs, which leaves drags inert and rectangles zero wide. thumbWidth
        /// centers and clamps the preview, and playerWidth is used to park it off to the right.
        /// </summary>
        private double thumbWidth;
        private double playerWidth;
        private double seekBarWidth;

        /// <summary>
        /// Overlay drag accounting in pixels: mouseMoveGap is total horizontal travel since the
        /// press began and decides whether the gesture counts as a seek (more than 20 px);
        /// mouseMoveGapTmp is travel not yet applied to the progress; lastMouseX is the previous X.
        /// All three are zeroed when the drag ends.
        /// </summary>
        private double mouseMoveGap ;
        private double mouseMoveGapTmp ;
        private double lastMouseX;

        /// <summary>
        /// Element range in seconds set by SetElementTime. The time-shift commands seek relative to
        /// it, SetElementPlayTime measures ElementTime from its start, and SetCurrentTimeShift
        /// compares the current time against both ends.
        /// </summary>
        private double startElementTime;
        private double endElementTime;
        /// <summary>
        /// Program range in seconds set by SetProgramTime. startProgramTime is subtracted from the
        /// current, total and thumbnail time texts, so positions before it read negative; both
        /// values feed the program rectangle.
        /// </summary>
        private double startProgramTime;
        private double endProgramTime;

        /// <summary>
        /// overlayTimer is a System.Timers.Timer, so Elapsed runs on a thread-pool thread;
        /// progressTimer is a DispatcherTimer whose Tick runs on the dispatcher thread that created
        /// it.
        /// </summary>
        private System.Timers.Timer overlayTimer;
        private System.Windows.Threading.DispatcherTimer progressTimer;
        /// <summary>
        /// Two grabbers on the same file: VgPlayer plays and renders, VgThumbnail is opened, paused
        /// and only seeked by frame to produce preview images.
        /// </summary>
        private VideoGrabberWPF VgThumbnail;
        private VideoGrabberWPF VgPlayer;

        /// <summary>
        /// Button images swapped into PlayBtnSource: PlayCore shows imgPause, while Pause and Stop
        /// show imgPlay.
        /// </summary>
        private ImageSource imgPlay;
        private ImageSource imgPause;

        /// <summary>
        /// One args instance reused by PreviousRequest and FollowingRequest; only its Request
        /// member is changed before each raise of OnImmediateElement.
        /// </summary>
        private ImmediateElementEventArgs immdElmEventArgs;
        private UserControl MyPlayerControl;

        /// <summary>
        /// Feature flags written by the Use* methods (and, for measuring, by
        /// InitializeTimeRectangle and MoveStartTime). They are read when their feature runs, so a
        /// change shows up on the next MediaSource set, SetVideoController call, command check or
        /// timer tick rather than at once.
        /// </summary>
        private bool isUsedOverlay;
        private bool isUsedMeasuring;
        private bool isUsedTimeShift;
        private bool isUsedPlayAndPause;
        private bool isUsedFastForward;
        private bool isUsedSeekBar;
        private bool isUsedTouchOperation;
        private bool isUsedThumbnail;
        #endregion

        /// <summary>
        /// VideoPlayerViewModelコンストラクタ
        /// </summary>
        public VideoPlayerViewModel()
        {

            #region 1.動画操作の初期化

// ----------------------------------------
// 動画操作の初期化
// ----------------------------------------

            isPlaying = false;
            isTouching = false;
            isSliderTouching = false;
            isRepeat = true;
            isCanPlay = false;
            isManipulation = false;
            isMeasuring = false;
            isAdjusting = false;
            isMeasuringHold = false;
            
            /// サムネイル用動画
            VgThumbnail = new VideoGrabberWPF();
            VgThumbnail.LicenseString = "YOUR-VIDEOGRABBER-LICENSE-KEY";
            // Thumbnail frames are pushed into ThumbnailImageSource by VgThumbnail_OnFrameRefresh;
            // the first-frame handler does nothing.
            VgThumbnail.OnFrameRefresh += VgThumbnail_OnFrameRefresh;
            VgThumbnail.OnFirstFrameReceived += VgThumbnail_OnFirstFrameReceived;

            /// 動画再生用動画
            VgPlayer = new VideoGrabberWPF();
            VgPlayer.LicenseString = "YOUR-VIDEOGRABBER-LICENSE-KEY";
            // Each refreshed frame becomes PlayerImageSource, the first frame sizes MyPlayerImage,
            // and OnPlayerOpened runs MediaOpened, which is how a successful OpenPlayer in the
            // MediaSource setter completes.
            VgPlayer.OnFrameRefresh += VgPlayer_OnFrameRefresh;
            VgPlayer.OnFirstFrameReceived += VgPlayer_OnFirstFrameReceived; 
            VgPlayer.OnPlayerOpened += VgPlayer_OnPlayerOpened;

            thumbWidth = 0;
            playerWidth = 0;
            seekBarWidth = 0;

            mouseMoveGap = 0;
            mouseMoveGapTmp = 0;
            lastMouseX = 0;
            startProgramTime = 0;
            endProgramTime = 0;

            immdElmEventArgs = new ImmediateElementEventArgs(0, 0, 0);

            isUsedOverlay = false;
            isUsedMeasuring = false;
            isUsedTimeShift = false;
            isUsedPlayAndPause = false;
            isUsedFastForward = false;
            isUsedSeekBar = false;
            isUsedTouchOperation = false;
            isUsedThumbnail = false;

            #endregion

            #region 2.オーバーレイタイマーの初期化
                     
// ----------------------------------------
// オーバーレイタイマーの初期化
// ----------------------------------------

            overlayTimer = new System.Timers.Timer();
            // Auto-hide timer, off until an overlay interaction ends. AutoReset stays true so that
            // a tick which reveals a hidden overlay is followed by a tick that hides it; the
            // hiding tick disables the timer. 2500 ms is the default, replaceable through
            // OverlayTime.
            overlayTimer.Elapsed += OnOverlayTimerEvent;
            overlayTimer.Interval = 2500;
            overlayTimer.AutoReset = true;
            overlayTimer.Enabled = false;

            // Position refresh every 100 ms. Started only by PlayCore and stopped by Pause, Stop,
            // Play and MediaOpened.
            progressTimer = new DispatcherTimer();
            progressTimer.Interval = TimeSpan.FromMilliseconds(100);
            progressTimer.Tick += OnProgressTimerEvent;
            progressTimer.Stop();

            #endregion

            #region 3.コマンドの定義

// ----------------------------------------
// コマンドの定義
// ----------------------------------------

            OverlayMouseDownCommand = new DelegateCommand(MouseDownOverlay, CanMouseDownOverlay);
            // Each command pairs an action with a Can* predicate that reads the current mode
            // flags; several actions repeat those checks themselves.
            OverlayMouseUpCommand = new DelegateCommand(MouseUpOverlay, CanMouseUpOverlay);
            OverlayMouseLeaveCommand = new DelegateCommand(MouseLeaveOverlay, CanMouseLeaveOverlay);
            OverlayMouseMoveCommand = new DelegateCommand(MouseMoveOverlay, CanMouseMoveOverlay);

            OverlayManipulationDeltaCommand = new DelegateCommand(OverlayManipulationDelta, CanOverlayManipulationDelta);
            OverlayManipulationCompletedCommand = new DelegateCommand(OverlayManipulationCompleted, CanOverlayManipulationCompleted);

            PlayVideoCommand = new DelegateCommand(ChangePlay, CanPlayVideo);
            FastForwardCommand = new DelegateCommand(FastForward, CanFastForward);
            PreviousRequestCommand = new DelegateCommand(PreviousRequest, CanPreviousRequest);
            FollowingRequestCommand = new DelegateCommand(FollowingRequest, CanFollowingRequest);

            MediaOpenedCommand = new DelegateCommand(MediaOpened, CanMediaOpened);
            MediaFailedCommand = new DelegateCommand(MediaFailed, CanMediaFailed);
            SourceUpdatedCommand = new DelegateCommand(SourceUpdated, CanSourceUpdated);
            LoadedCommand = new DelegateCommand(Loaded, CanLoaded);

            SeekBarValueChangedCommand = new DelegateCommand(SeekBarValueChanged, CanSeekBarValueChanged);
            SeekBarDragDeltaCommand = new DelegateCommand(SeekBarDragDelta, CanSeekBarDragDelta);
            SeekBarTouchingChangedCommand = new DelegateCommand(SeekBarTouchingChanged, CanSeekBarTouchingChanged);
            SeekBarThumbXChangedCommand = new DelegateCommand(SeekBarThumbXChanged, CanSeekBarThumbXChanged);
            SeekBarMouseDownCommand = new DelegateCommand(SeekBarMouseDown, CanSeekBarMouseDown);
            SeekBarMouseUpCommand = new DelegateCommand(SeekBarMouseUp, CanSeekBarMouseUp);
            SeekBarSizeChangedCommand = new DelegateCommand(SeekBarSizeChanged, CanSeekBarSizeChanged);

            ThumbSizeChangedCommand = new DelegateCommand(ThumbSizeChanged, CanThumbSizeChanged);
            PlayerSizeChangedCommand = new DelegateCommand(PlayerSizeChanged, CanPlayerSizeChanged);
            PlayerImageSizeChangedCommand = new DelegateCommand(PlayerImageSizeChanged, CanPlayerImageSizeChanged);

            MeasuringHoldChangedCommand = new DelegateCommand(MeasuringHoldChanged, CanMeasuringHoldChanged);
            MeasuringHoldClosedCommand = new DelegateCommand(MeasuringHoldClosed, CanMeasuringHoldClosed);
            TimeMeasurementStartCommand = new DelegateCommand(TimeMeasurementStart, CanTimeMeasurementStart);
            TimeMeasurementEndCommand = new DelegateCommand(TimeMeasurementEnd, CanTimeMeasurementEnd);
            MoveStartTimeCommand = new DelegateCommand(MoveStartTime, CanMoveStartTime);
            RewindStartTimeCommand = new DelegateCommand(RewindStartTime, CanRewindStartTime);
            StopStartTimeCommand = new DelegateCommand(StopStartTime, CanStopStartTime);
            ForwardStartTimeCommand = new DelegateCommand(ForwardStartTime, CanForwardStartTime);
            MoveEndTimeCommand = new DelegateCommand(MoveEndTime, CanMoveEndTime);
            RewindEndTimeCommand = new DelegateCommand(RewindEndTime, CanRewindEndTime);
            StopEndTimeCommand = new DelegateCommand(StopEndTime, CanStopEndTime);
            ForwardEndTimeCommand = new DelegateCommand(ForwardEndTime, CanForwardEndTime);

            RewindTimeShiftCommand = new DelegateCommand(RewindTimeShift, CanRewindTimeShift);
            ForwardTimeShiftCommand = new DelegateCommand(ForwardTimeShift, CanForwardTimeShift);
            ResetTimeShiftCommand = new DelegateCommand(ResetTimeShift, CanResetTimeShift);
            RepeartTimeShiftCommand = new DelegateCommand(RepeartTimeShift, CanRepeartTimeShift);
            #endregion

            #region 4.再生/一時停止ボタンのImageSourceを作成

// ----------------------------------------
// 再生/一時停止ボタンのImageSourceを作成
// ----------------------------------------

            imgPlay = Properties.Resources.Play.ToImageSource();
            // The play image is shown first because nothing plays until PlayCore runs.
            PlayBtnSource = imgPlay;
            imgPause = Properties.Resources.Pause.ToImageSource();

            #endregion
            
            #region 6.タイムシフト用の初期化
            
// ----------------------------------------
// タイムシフト用の初期化
// ----------------------------------------

            TimeShiftOpacity = TIME_SHIFT_OPACITY;

            // All six side markers start invisible; SetRewindShiftOpacity and
            // SetForwardShiftOpacity light them as shifts accumulate.
            Rewind1Opacity = 0;
            Rewind2Opacity = 0;
            Rewind3Opacity = 0;
            Forward1Opacity = 0;
            Forward2Opacity = 0;
            Forward3Opacity = 0;

            // Both shift buttons start usable at full opacity; SetRewindShiftEnabled and
            // SetForwardShiftEnabled drop them to 0.4 and disabled after three shifts.
            RewindTimeShiftOpacity = 1;
            RewindTimeShiftEnabled = true;

            ForwardTimeShiftOpacity = 1;
            ForwardTimeShiftEnabled = true;
            #endregion

        }


        #region 対象のメディア

// ----------------------------------------
// 対象のメディア
// ----------------------------------------
        private string _MediaSource;
        /// <summary>
        /// Setting the path reinitialises both grabbers. VgPlayer is stopped and, for a non-empty
        /// path, opened; success arrives later through OnPlayerOpened and MediaOpened, while a
        /// false OpenPlayer runs MediaFailedCommand at once. A null or empty path leaves
        /// PlayerFileName null, which makes most handlers return early.
        /// </summary>
        public string MediaSource
        {
            get { return _MediaSource; }
            set
            {
                DebugWriteLine("Setting media source. : " + value);
                _MediaSource = value;

                /// 動画再生用動画を初期化
                if (VgPlayer != null)
                {
                    // Stop first so the previous file is not running when PlayerFileName changes.
                    VgPlayer.Stop();
                    if (value != null && value != "")
                    {
                        VgPlayer.PlayerFileName = value;
                        if (!VgPlayer.OpenPlayer())
                            MediaFailedCommand.Execute(VgPlayer);
                    }
                    else
                    {
                        VgPlayer.PlayerFileName = null;
                    }
                }

                /// サムネイル用動画を初期化
                if(isUsedThumbnail){
                    if (VgThumbnail != null)
                    {

                        VgThumbnail.Stop();
                        if (value != null && value != "")
                        {
                            VgThumbnail.PlayerFileName = value;
                            VgThumbnail.OpenPlayer();
                            VgThumbnail.PausePlayer();
                        }
                    }
                }

                OnPropertyChanged("MediaSource");
            }
        }
        #endregion


        #region 再生/一時停止ボタンの表示/非表示/画像

// ----------------------------------------
// 再生/一時停止ボタンの表示/非表示/画像
// ----------------------------------------
        private Visibility _PlayAndPauseVisivility;
        public Visibility PlayAndPauseVisivility
        {
            get { return _PlayAndPauseVisivility; }
            set
            {
                _PlayAndPauseVisivility = value;
                OnPropertyChanged("PlayAndPauseVisivility");
            }
        }

        private Visibility _FastForwardVisivility;
        public Visibility FastForwardVisivility
        {
            get { return _FastForwardVisivility; }
            set
            {
                _FastForwardVisivility = value;
                OnPropertyChanged("FastForwardVisivility");
            }
        }


        private ImageSource _PlayBtnSource;
        public ImageSource PlayBtnSource
        {
            get { return _PlayBtnSource; }
            set
            {
                _PlayBtnSource = value;
                OnPropertyChanged("PlayBtnSource");
            }
        }

        private Visibility _PreviousBtnVisivility;

        public Visibility PreviousBtnVisivility
        {
            get { return _PreviousBtnVisivility; }
            set
            {
                _PreviousBtnVisivility = value;
                OnPropertyChanged("PreviousBtnVisivility");
            }
        }

        private Visibility _FollowingBtnVisivility;

        public Visibility FollowingBtnVisivility
        {
            get { return _FollowingBtnVisivility; }
            set
            {
                _FollowingBtnVisivility = value;
                OnPropertyChanged("FollowingBtnVisivility");
            }
        }


        #endregion
        #region オーバーレイの表示/非表示
// ----------------------------------------
// オーバーレイの表示/非表示
// ----------------------------------------
        private double _TotalDurationProperty;
        /// <summary>
        /// Media length in seconds set by MediaOpened; divisor for the rectangle and progress
        /// conversions and upper clamp for the loop, element, program and measurement ranges.
        /// </summary>
        public double TotalDurationProperty
        {
            get { return _TotalDurationProperty; }
            set
            {
                _TotalDurationProperty = value;
                OnPropertyChanged("TotalDurationProperty");
            }
        }

        private double _CurrentPositionProperty;
        /// <summary>
        /// Current time in seconds. The setter does not call OnPropertyChanged; the value is read
        /// by the repeat check, the thumbnail seek and SetMediaElementPosition, and published
        /// through ChangedPositionProperty.
        /// </summary>
        public double CurrentPositionProperty
        {
            get { return _CurrentPositionProperty; }
            set
            {
                _CurrentPositionProperty = value;
            }
        }

        private Visibility _OverlayVisivility;
        public Visibility OverlayVisivility
        {
            get { return _OverlayVisivility; }
            set
            {
                // With overlays disabled the requested value is ignored and Hidden is stored, so
                // callers such as the timer and the hold commands can ask for Visible without
                // checking the flag.
                if (isUsedOverlay)
                {
                    _OverlayVisivility = value;
                    OnPropertyChanged("OverlayVisivility");
                }
                else
                {
                    _OverlayVisivility = Visibility.Hidden;
                    OnPropertyChanged("OverlayVisivility");
                }
            }
        }

        private int _OrverlayTime;

        /// <summary>
        /// Milliseconds, written straight into overlayTimer.Interval, so it is the auto-hide and
        /// auto-reveal delay. System.Timers.Timer throws for an interval of zero or less.
        /// </summary>
        public int OverlayTime
        {
            get { return _OrverlayTime; }
            set
            {
                _OrverlayTime = value;
                overlayTimer.Interval = value;
                OnPropertyChanged("OverlayTime");
            }
        }
        #endregion

        #region 動画のスライダー

// ----------------------------------------
// 動画のスライダー
// ----------------------------------------
        private Visibility _SeekBarVisibility;

        public Visibility SeekBarVisibility
        {
            get { return _SeekBarVisibility; }
            set
            {
                _SeekBarVisibility = value;
                OnPropertyChanged("SeekBarVisibility");
            }
        }

        private long _Duration;

        /// <summary>
        /// Length as TimeSpan ticks of whole seconds, set in MediaOpened; equal values skip
        /// notification. SetCurrentProgress scales it by a fraction to get Position.
        /// </summary>
        public long Duration
        {
            get { return _Duration; }
            set
            {
                if (_Duration == value)
                    return;
                _Duration = value;
                OnPropertyChanged("Duration");
            }
        }

        private long _Position;
        /// <summary>
        /// Current time as TimeSpan ticks truncated to whole seconds, e.g. 12.7 s becomes 12 s,
        /// 120,000,000 ticks.
        /// </summary>
        public long Position
        {
            get { return _Position; }
            set
            {
                if (_Position == value)
                    return;
                _Position = value;
                OnPropertyChanged("Position");
            }
        }

        private double _MoviePos;
        /// <summary>
        /// Position as a 0–1 fraction of the length, e.g. 25 s of 100 s is 0.25. Overlay drags add
        /// pixel steps to it, and the seek on release multiplies it back by the length.
        /// </summary>
        public double MoviePos
        {
            get { return _MoviePos; }
            set
            {
                if (_MoviePos == value)
                    return;
                _MoviePos = value;
                OnPropertyChanged("MoviePos");
            }
        }

        private double _ProgramTimeRectangleLeft;
        /// <summary>
        /// Left/width pairs in seek-bar pixels for the program, element and measurement ranges;
        /// each left is seekBarWidth × start / length and each width is seekBarWidth × end / length
        /// minus that left.
        /// </summary>
        public double ProgramTimeRectangleLeft
        {
            get { return _ProgramTimeRectangleLeft; }
            set
            {
                _ProgramTimeRectangleLeft = value;
                OnPropertyChanged("ProgramTimeRectangleLeft");
            }
        }

        private double _ProgramTimeRectangleWidth;
        public double ProgramTimeRectangleWidth
        {
            get { return _ProgramTimeRectangleWidth; }
            set
            {
                _ProgramTimeRectangleWidth = value;
                OnPropertyChanged("ProgramTimeRectangleWidth");
            }
        }


        private double _ElmRectangleLeft;
        public double ElmRectangleLeft
        {
            get { return _ElmRectangleLeft; }
            set
            {
                _ElmRectangleLeft = value;
                OnPropertyChanged("ElmRectangleLeft");
            }
        }

        private double _ElmRectangleWidth;
        public double ElmRectangleWidth
        {
            get { return _ElmRectangleWidth; }
            set
            {
                _ElmRectangleWidth = value;
                OnPropertyChanged("ElmRectangleWidth");
            }
        }

        private double _ChangedPositionProperty;
        /// <summary>
        /// Published current time in seconds. Progress ticks set it from the player except during
        /// an overlay drag, and the seek helpers copy CurrentPositionProperty into it after moving.
        /// </summary>
        public double ChangedPositionProperty
        {
            get { return _ChangedPositionProperty; }
            set
            {
                _ChangedPositionProperty = value;
                OnPropertyChanged("ChangedPositionProperty");
            }
        }

        private bool _IsUsedSeekBarTouchOperation;
        /// <summary>
        /// Follows isUsedSeekBar once SetVideoController runs.
        /// </summary>
        public bool IsUsedSeekBarTouchOperation
        {
            get { return _IsUsedSeekBarTouchOperation; }
            set
            {
                _IsUsedSeekBarTouchOperation = value;
                OnPropertyChanged("IsUsedSeekBarTouchOperation");
            }
        }

        private string _CurrentThumbTime;
        /// <summary>
        /// mm:ss texts from ConvertTimeToText; the thumbnail and current play times are offset by
        /// startProgramTime.
        /// </summary>
        public string CurrentThumbTime
        {
            get { return _CurrentThumbTime; }
            set
            {
                _CurrentThumbTime = value;
                OnPropertyChanged("CurrentThumbTime");
            }
        }


        private string _CurrentPlayTime;
        public string CurrentPlayTime
        {
            get { return _CurrentPlayTime; }
            set
            {
                _CurrentPlayTime = value;
                OnPropertyChanged("CurrentPlayTime");
            }
        }

        private string _TotalPlayTime;
        public string TotalPlayTime
        {
            get { return _TotalPlayTime; }
            set
            {
                _TotalPlayTime = value;
                OnPropertyChanged("TotalPlayTime");
            }
        }

        private double _StartTime;
        /// <summary>
        /// Loop range in seconds. OnProgressTimerEvent jumps to StartTime + RewindShiftTime once
        /// the position reaches EndTime + ForwardShiftTime; an EndTime of 0 disables the jump.
        /// </summary>
        public double StartTime
        {
            get { return _StartTime; }
            set
            {
                _StartTime = value;
                OnPropertyChanged("StartTime");
            }
        }


        private double _EndTime;
        public double EndTime
        {
            get { return _EndTime; }
            set
            {
                _EndTime = value;
                OnPropertyChanged("EndTime");
            }
        }


        #endregion


        #region サムネイル画像

// ----------------------------------------
// サムネイル画像
// ----------------------------------------

        private ImageSource _ThumbnailImageSource;
        public ImageSource ThumbnailImageSource
        {
            get { return _ThumbnailImageSource; }
            set
            {
                if (_ThumbnailImageSource == value)
                    return;
                _ThumbnailImageSource = value;
                OnPropertyChanged("ThumbnailImageSource");
            }
        }

        /// <summary>
        /// Left offset of the preview thumbnail in pixels, clamped by the seek-bar handlers to 0 …
        /// seekBarWidth − thumbWidth and parked past the player by HiddenThumbnail.
        /// </summary>
        private double _ThumbX;
        public double ThumbX
        {
            get { return _ThumbX; }
            set
            {
                if (_ThumbX == value)
                    return;
                _ThumbX = value;
                OnPropertyChanged("ThumbX");
            }
        }

        private Visibility _ThumbVisivility;
        public Visibility ThumbVisivility
        {
            get { return _ThumbVisivility; }
            set
            {
                _ThumbVisivility = value;
                OnPropertyChanged("ThumbVisivility");
            }
        }

        #endregion


        #region 動画

// ----------------------------------------
// 動画
// ----------------------------------------

        private ImageSource _PlayerImageSource;
        public ImageSource PlayerImageSource
        {
            get { return _PlayerImageSource; }
            set
            {
                if (_PlayerImageSource == value)
                    return;
                _PlayerImageSource = value;
                OnPropertyChanged("PlayerImageSource");
            }
        }

        #endregion

        #region 計測モード

// ----------------------------------------
// 計測モード
// ----------------------------------------

        private double _MeasuringHoldOpacity = 0;
        /// <summary>
        /// Starts at 0 and becomes 1 when SetVideoController enables measuring.
        /// </summary>
        public double MeasuringHoldOpacity
        {
            get { return _MeasuringHoldOpacity; }
            set
            {
                _MeasuringHoldOpacity = value;
                OnPropertyChanged("MeasuringHoldOpacity");
            }
        }

        private Visibility _MeasuringModeVisibility;

        public Visibility MeasuringModeVisibility
        {
            get { return _MeasuringModeVisibility; }
            set
            {
                _MeasuringModeVisibility = value;
                OnPropertyChanged("MeasuringModeVisibility");
            }
        }


        private Visibility _TimeMeasurementVisibility;

        public Visibility TimeMeasurementVisibility
        {
            get { return _TimeMeasurementVisibility; }
            set
            {
                _TimeMeasurementVisibility = value;
                OnPropertyChanged("TimeMeasurementVisibility");
            }
        }

        private Visibility _TimeAdjustmentVisibility;
        public Visibility TimeAdjustmentVisibility
        {
            get { return _TimeAdjustmentVisibility; }
            set
            {
                _TimeAdjustmentVisibility = value;
                OnPropertyChanged("TimeAdjustmentVisibility");
            }
        }
        /// <summary>
        /// Measured range in seconds, captured from the player position by TimeMeasurementStart and
        /// TimeMeasurementEnd and moved in 0.1 s steps by the nudge commands.
        /// </summary>
        private double _MeasurementStartTime;

        public double MeasurementStartTime
        {
            get { return _MeasurementStartTime; }
            set
            {
                _MeasurementStartTime = value;
                OnPropertyChanged("MeasurementStartTime");
            }
        }

        private double _MeasurementEndTime;
        public double MeasurementEndTime
        {
            get { return _MeasurementEndTime; }
            set
            {
                _MeasurementEndTime = value;
                OnPropertyChanged("MeasurementEndTime");
            }
        }

        private double _MeasurementTimeRectangleLeftt;

        public double MeasurementTimeRectangleLeft
        {
            get { return _MeasurementTimeRectangleLeftt; }
            set
            {
                _MeasurementTimeRectangleLeftt = value;
                OnPropertyChanged("MeasurementTimeRectangleLeft");
            }
        }

        private double _MeasurementTimeRectangleWidth;
        public double MeasurementTimeRectangleWidth
        {
            get { return _MeasurementTimeRectangleWidth; }
            set
            {
                _MeasurementTimeRectangleWidth = value;
                OnPropertyChanged("MeasurementTimeRectangleWidth");
            }
        }

        /// <summary>
        /// Length text in mm:ss.t form produced by SetMeasurementTime.
        /// </summary>
        private string _MeasurementTime;
        public string MeasurementTime
        {
            get { return _MeasurementTime; }
            set
            {
                _MeasurementTime = value;
                OnPropertyChanged("MeasurementTime");
            }
        }


        /// <summary>
        /// Nudge-button visibilities, recomputed by SetMeasurementTime from the current start and
        /// end and switched on together by SetVideoController.
        /// </summary>
        private Visibility _RewindStartVisibility;

        public Visibility RewindStartVisibility
        {
            get { return _RewindStartVisibility; }
            set
            {
                _RewindStartVisibility = value;
                OnPropertyChanged("RewindStartVisibility");
            }
        }
        private Visibility _ForwardStartVisibility;

        public Visibility ForwardStartVisibility
        {
            get { return _ForwardStartVisibility; }
            set
            {
                _ForwardStartVisibility = value;
                OnPropertyChanged("ForwardStartVisibility");
            }
        }

        private Visibility _RewindEndVisibility;

        public Visibility RewindEndVisibility
        {
            get { return _RewindEndVisibility; }
            set
            {
                _RewindEndVisibility = value;
                OnPropertyChanged("RewindEndVisibility");
            }
        }

        private Visibility _ForwardEndVisibility;

        public Visibility ForwardEndVisibility
        {
            get { return _ForwardEndVisibility; }
            set
            {
                _ForwardEndVisibility = value;
                OnPropertyChanged("ForwardEndVisibility");
            }
        }

        #endregion

        #region タイムシフト

// ----------------------------------------
// タイムシフト
// ----------------------------------------
        private Visibility _TimeShiftVisibility;

        public Visibility TimeShiftVisibility
        {
            get { return _TimeShiftVisibility; }
            set
            {
                _TimeShiftVisibility = value;
                OnPropertyChanged("TimeShiftVisibility");
            }
        }

        private Visibility _RewindTimeShiftVisibility;

        public Visibility RewindTimeShiftVisibility
        {
            get { return _RewindTimeShiftVisibility; }
            set
            {
                _RewindTimeShiftVisibility = value;
                OnPropertyChanged("RewindTimeShiftVisibility");
            }
        }

        private Visibility _ForwardTimeShiftVisibility;

        public Visibility ForwardTimeShiftVisibility
        {
            get { return _ForwardTimeShiftVisibility; }
            set
            {
                _ForwardTimeShiftVisibility = value;
                OnPropertyChanged("ForwardTimeShiftVisibility");
            }
        }

        private double _RewindTimeShiftOpacity;
        public double RewindTimeShiftOpacity
        {
            get { return _RewindTimeShiftOpacity; }
            set
            {
                _RewindTimeShiftOpacity = value;
                OnPropertyChanged("RewindTimeShiftOpacity");
            }
        }

        private double _ForwardTimeShiftOpacity;
        public double ForwardTimeShiftOpacity
        {
            get { return _ForwardTimeShiftOpacity; }
            set
            {
                _ForwardTimeShiftOpacity = value;
                OnPropertyChanged("ForwardTimeShiftOpacity");
            }
        }

        private bool _RewindTimeShiftEnabled;
        public bool RewindTimeShiftEnabled
        {
            get { return _RewindTimeShiftEnabled; }
            set
            {
                _RewindTimeShiftEnabled = value;
                OnPropertyChanged("RewindTimeShiftEnabled");
            }
        }

        private bool _ForwardTimeShiftEnabled;
        public bool ForwardTimeShiftEnabled
        {
            get { return _ForwardTimeShiftEnabled; }
            set
            {
                _ForwardTimeShiftEnabled = value;
                OnPropertyChanged("ForwardTimeShiftEnabled");
            }
        }

        /// <summary>
        /// Shift offsets in whole seconds: RewindShiftTime is zero or negative and moves by
        /// −TimeShiftSpan per rewind, ForwardShiftTime moves by +TimeShiftSpan per forward. Both
        /// widen the loop in OnProgressTimerEvent and return to 0 with a new element range or a
        /// reset.
        /// </summary>
        private int _RewindShiftTime;

        public int RewindShiftTime
        {
            get { return _RewindShiftTime; }
            set
            {
                _RewindShiftTime = value;
                OnPropertyChanged("RewindShiftTime");
            }
        }

        private int _ForwardShiftTime;

        public int ForwardShiftTime
        {
            get { return _ForwardShiftTime; }
            set
            {
                _ForwardShiftTime = value;
                OnPropertyChanged("ForwardShiftTime");
            }
        }

        /// <summary>
        /// Current time relative to startElementTime, negative before it.
        /// </summary>
        private string _ElementTime;

        public string ElementTime
        {
            get { return _ElementTime; }
            set
            {
                _ElementTime = value;
                OnPropertyChanged("ElementTime");
            }
        }

        /// <summary>
        /// Shift step in seconds; SetTimeShiftSpan keeps it at least 1, and the shift-count
        /// calculations divide by it.
        /// </summary>
        private int _TimeShiftSpan;

        public int TimeShiftSpan
        {
            get { return _TimeShiftSpan; }
            set
            {
                _TimeShiftSpan = value;
                OnPropertyChanged("TimeShiftSpan");
            }
        }

        /// <summary>
        /// Three markers per side: marker n is lit once n shifts have been taken that way, at 0.6
        /// when the current time falls in band n and 0.2 otherwise. TimeShiftOpacity is the center
        /// marker for the element range itself.
        /// </summary>
        private double _Rewind3Opacity;

        public double Rewind3Opacity
        {
            get { return _Rewind3Opacity; }
            set
            {
                _Rewind3Opacity = value;
                OnPropertyChanged("Rewind3Opacity");
            }
        }

        private double _Rewind2Opacity;

        public double Rewind2Opacity
        {
            get { return _Rewind2Opacity; }
            set
            {
                _Rewind2Opacity = value;
                OnPropertyChanged("Rewind2Opacity");
            }
        }

        private double _Rewind1Opacity;

        public double Rewind1Opacity
        {
            get { return _Rewind1Opacity; }
            set
            {
                _Rewind1Opacity = value;
                OnPropertyChanged("Rewind1Opacity");
            }
        }

        private double _TimeShiftOpacity;

        public double TimeShiftOpacity
        {
            get { return _TimeShiftOpacity; }
            set
            {
                _TimeShiftOpacity = value;
                OnPropertyChanged("TimeShiftOpacity");
            }
        }

        private double _Forward3Opacity;

        public double Forward3Opacity
        {
            get { return _Forward3Opacity; }
            set
            {
                _Forward3Opacity = value;
                OnPropertyChanged("Forward3Opacity");
            }
        }

        private double _Forward2Opacity;

        public double Forward2Opacity
        {
            get { return _Forward2Opacity; }
            set
            {
                _Forward2Opacity = value;
                OnPropertyChanged("Forward2Opacity");
            }
        }

        private double _Forward1Opacity;

        public double Forward1Opacity
        {
            get { return _Forward1Opacity; }
            set
            {
                _Forward1Opacity = value;
                OnPropertyChanged("Forward1Opacity");
            }
        }

        #endregion


        #region スライダーのマウス処理を定義

// ----------------------------------------
// イベントハンドラ
// ----------------------------------------

        public ICommand OverlayMouseDownCommand
        {
            get;
            private set;
        }
        /// <summary>
        /// Start of an overlay press: stops the auto-hide timer so the overlay cannot disappear
        /// under the pointer, marks touching (which enables MouseMoveOverlay) and shows the
        /// overlay.
        /// </summary>
        private void  MouseDownOverlay(object param)
        {
            overlayTimer.Enabled = false;
            isTouching = true;
            OverlayVisivility = Visibility.Visible;
        }
        /// <summary>
        /// Accepted only after media has opened and with overlays enabled.
        /// </summary>
        private bool  CanMouseDownOverlay(object param)
        {
            if (!isCanPlay) return false;
            if (!isUsedOverlay) return false; 
            return true;
        }

        public ICommand OverlayMouseUpCommand
        {
            get;
            private set;
        }
        /// <summary>
        /// Ends an overlay press. With touch operation on, a drag whose total travel passed 20 px
        /// commits MoviePos as a seek, e.g. 0.406 of a 100 s file seeks to 40.6 s; shorter movement
        /// counts as a tap and leaves the player where it was. The drag state is then cleared and,
        /// outside measuring mode and both its phases, the auto-hide timer is restarted.
        /// </summary>
        private void  MouseUpOverlay(object param)
        {
            if (VgPlayer.PlayerFileName == null) return;
            if (!isCanPlay) return;
            if (!isUsedOverlay) return;
            Double lengthTime = VgPlayer.PlayerFrameCount / VgPlayer.PlayerFrameRate;

            if (isUsedTouchOperation)
            {
                if (isManipulation)
                {
                    if (Math.Abs(mouseMoveGap) > 20)
                    {
                        SetMediaElementPosition(TimeSpan.FromSeconds(MoviePos * lengthTime));
                        SetCurrentProgress(MoviePos);

                    }
                    HiddenThumbnail();
                    isManipulation = false;
                    mouseMoveGap = 0;
                    mouseMoveGapTmp = 0;
                    lastMouseX = 0;
                }
            }
          
            isTouching = false;

            if (!isUsedMeasuring)
            {
                if (!isMeasuring && !isAdjusting)
                {
                    overlayTimer.Enabled = true;
                }
            }
        }
        /// <summary>
        /// Returns true unconditionally; MouseUpOverlay does its own file, play and overlay checks.
        /// </summary>
        private bool  CanMouseUpOverlay(object param)
        {
            return true;
        }

        public ICommand OverlayMouseLeaveCommand
        {
            get;
            private set;
        }
        /// <summary>
        /// Leaving the overlay ends a drag the same way as mouse up: commit when travel exceeded 20
        /// px, hide the thumbnail and zero the counters, then restart the auto-hide timer outside
        /// measuring.
        /// </summary>
        private void  MouseLeaveOverlay(object param)
        {
            if (VgPlayer.PlayerFileName == null) return;
            Double lengthTime = VgPlayer.PlayerFrameCount / VgPlayer.PlayerFrameRate;
            
            if (isManipulation)
            {
                if (Math.Abs(mouseMoveGap) > 20)
                {
                    SetMediaElementPosition(TimeSpan.FromSeconds(MoviePos * lengthTime));
                    SetCurrentProgress(MoviePos);

                }
                HiddenThumbnail();
                isManipulation = false;
                mouseMoveGap = 0;
                mouseMoveGapTmp = 0;
                lastMouseX = 0;
            }
            
            isTouching = false;

            if (!isUsedMeasuring)
            {
                if (!isMeasuring && !isAdjusting)
                {
                    overlayTimer.Enabled = true;
                }
            }
        }
        private bool  CanMouseLeaveOverlay(object param)
        {
            if (!isCanPlay) return false;
            if (!isUsedOverlay) return false;
            if (!isUsedTouchOperation) return false;
            return true;
        }

        public ICommand OverlayMouseMoveCommand
        {
            get;
            set;
        }
        public void MouseMoveOverlay(object param)
        {

            // The parameter is expected to be an object[] of sender and MouseEventArgs; any other
            // shape is ignored through the catch.
            object sender;
            MouseEventArgs e;
            try
            {
                object[] obj = (object[])param;
                sender = obj[0];
                e = ((MouseEventArgs)obj[1]);
            }
            catch
            {
                return;
            }

            // Position relative to the window root, since GetPosition is given null; only the X
            // coordinate is used.
            Point pos = e.GetPosition(null);
            // The first move of a press only records the starting X, so the initial contact
            // produces no seek.
            if (!isManipulation)
            {
                isManipulation = true;
                lastMouseX = pos.X;
            }
            else
            {
                // Each later move adds its step to both counters. Nothing moves until total travel
                // exceeds 20 px; after that a step is applied when it alone exceeds 6 px or
                // unapplied travel exceeds 10 px. Only the current step is converted: with
                // seekBarWidth 500 and MoviePos 0.4, a 3 px step gives m = 0.4 + 3/500 = 0.406.
                // Targets outside 0–1 are dropped, and an applied step turns repeat off.
                double gapMouseX = pos.X - lastMouseX;
                mouseMoveGap += gapMouseX;
                mouseMoveGapTmp += gapMouseX;
                if (seekBarWidth > 0)
                {

                    double t = gapMouseX / seekBarWidth;
                    double m = MoviePos + t;

                    if (Math.Abs(mouseMoveGap) > 20 )
                    {
                        if (Math.Abs(gapMouseX) > 6 || Math.Abs(mouseMoveGapTmp) > 10)
                        {
                            isRepeat = false;
                            if (m >= 0 && m <= 1) SetCurrentProgress(m);
                            mouseMoveGapTmp = 0;

                        }
                    }

                }

                lastMouseX = pos.X;
            }
        }
        /// <summary>
        /// Moves count only during an overlay press that is not a seek-bar drag, with overlays and
        /// touch operation enabled.
        /// </summary>
        private bool  CanMouseMoveOverlay(object param)
        {
            if (!isTouching) return false;
            if (isSliderTouching) return false;
            if (!isUsedOverlay) return false;
            if (!isUsedTouchOperation) return false;
            return true;
        }

        public ICommand OverlayManipulationDeltaCommand
        {
            get;
            set;
        }
        public void OverlayManipulationDelta(object param)
        {

        }
        private bool  CanOverlayManipulationDelta(object param)
        {
            if (!isUsedOverlay) return false;
            return true;
        }

        public ICommand OverlayManipulationCompletedCommand
        {
            get;
            set;
        }
        public void OverlayManipulationCompleted(object param)
        {

        }
        private bool  CanOverlayManipulationCompleted(object param)
        {
            if (!isUsedOverlay) return false;
            return true;
        }

        public ICommand PlayVideoCommand
        {
            get;
            private set;
        }
        /// <summary>
        /// Toggles playback. When paused, the choice depends on where the player stands: outside
        /// StartTime..EndTime repeat is dropped and play runs from here to the end; inside, repeat
        /// keeps EndTime. Example: range 10–20 s, paused at 15 s with repeat on, calls Play(15,
        /// 20); SetPlayTime keeps StartTime 10 because EndTime is unchanged, playback resumes at 15
        /// and jumps back to 10 at 20.
        /// </summary>
        private void  ChangePlay(object param)
        {
            if (VgPlayer.PlayerFileName == null) return;
            if (isPlaying)
            {
                Pause();
            }
            else
            {
                // Current time in seconds from the frame position, e.g. frame 450 at 30 fps is 15
                // s.
                double cTime = VgPlayer.PlayerFramePosition / VgPlayer.PlayerFrameRate;
                if (cTime < StartTime || EndTime < cTime)
                {
                    isRepeat = false;
                    Play(cTime, 0, false);
                }
                else
                {
                    if (isRepeat)
                    {
                        Play(cTime, EndTime, false);
                    }
                    else
                    {
                        Play(cTime, 0, false);
                    }
                }
            }
        }
        private bool  CanPlayVideo(object param)
        {
            bool rtn = false;
            if (VgPlayer != null && isCanPlay)
            {
                rtn = true;
            }
            return rtn;
        }

        public ICommand FastForwardCommand
        {
            get;
            private set;
        }
        /// <summary>
        /// Sets the fast-seek speed ratio before asking the grabber to fast-forward; no timer, flag
        /// or range in this class changes.
        /// </summary>
        private void  FastForward(object param)
        {
            if (VgPlayer.PlayerFileName == null) return;
            VgPlayer.PlayerFastSeekSpeedRatio = 8;
            VgPlayer.FastForwardPlayer();
        }
        private bool  CanFastForward(object param)
        {
            bool rtn = false;
            if (VgPlayer != null && isCanPlay)
            {
                rtn = true;
            }
            return rtn;
        }

        public ICommand PreviousRequestCommand
        {
            get;
            private set;
        }
        /// <summary>
        /// Raises OnImmediateElement with Request set to the args' Previous value; the event is
        /// invoked without a null check, so a handler must be attached before this command runs.
        /// </summary>
        private void  PreviousRequest(object param)
        {
            immdElmEventArgs.Request = immdElmEventArgs.Previous;
            OnImmediateElement(this, immdElmEventArgs);
        }
        private bool  CanPreviousRequest(object param)
        {
            return true;
        }

        public ICommand FollowingRequestCommand
        {
            get;
            private set;
        }
        /// <summary>
        /// Same as PreviousRequest with the args' Following value.
        /// </summary>
        private void  FollowingRequest(object param)
        {
            immdElmEventArgs.Request = immdElmEventArgs.Following;
            OnImmediateElement(this, immdElmEventArgs);
        }
        private bool  CanFollowingRequest(object param)
        {
            return true;
        }

        public ICommand MediaOpenedCommand
        {
            get;
            set;
        }
        /// <summary>
        /// Completion of a successful open. isCanPlay must be set first because SetPlayTime returns
        /// early without it. SetPlayTime(0, length) makes the whole file the loop range, e.g. 3000
        /// frames at 30 fps gives TotalDurationProperty and EndTime of 100 with repeat on, and
        /// seeks to 0. The player is then paused, the total-time text and program rectangle are
        /// recomputed from the stored program range, and OnMediaOpened is raised last.
        /// </summary>
        public void MediaOpened(object param)
        {
            DebugWriteLine("Media open is success.");
            isCanPlay = true;

            Double lengthTime = VgPlayer.PlayerFrameCount / VgPlayer.PlayerFrameRate;
            // Whole seconds only: the (int) cast drops the fraction before the ticks are taken.
            TimeSpan ts = new TimeSpan(0, 0, (int)lengthTime);

            TotalDurationProperty = lengthTime;
            progressTimer.Stop();
            SetPlayTime(0, lengthTime);
            SetCurrentPosition();

            Position = new TimeSpan(0, 0, (int) (VgPlayer.PlayerFramePosition / VgPlayer.PlayerFrameRate)).Ticks;
            Duration = ts.Ticks;

            VgPlayer.PausePlayer();
            SetTotalPlayTime();
            SetProgramTimeRectangle(startProgramTime, endProgramTime);
            OnMediaOpened(this, new EventArgs());
        }
        private bool  CanMediaOpened(object param)
        {
            return true;
        }

        public ICommand MediaFailedCommand
        {
            get;
            set;
        }
        /// <summary>
        /// Clearing isCanPlay disables most commands and the public playback methods until another
        /// file opens. The overlay and thumbnail are hidden and OnMediaFailed is raised only if
        /// something subscribed.
        /// </summary>
        public void MediaFailed(object param)
        {
            DebugWriteLine("Media open is failed.");
            isCanPlay = false;
            OverlayVisivility = Visibility.Hidden;
            ThumbVisivility = Visibility.Hidden;
            if (this.OnMediaFailed != null) {
                OnMediaFailed(this, new EventArgs());
            }
        }
        private bool  CanMediaFailed(object param)
        {
            return true;
        }

        public ICommand SourceUpdatedCommand
        {
            get;
            set;
        }
        public void SourceUpdated(object param)
        {

        }
        private bool  CanSourceUpdated(object param)
        {
            return true;
        }

        public ICommand LoadedCommand
        {
            get;
            set;
        }
        public void Loaded(object param)
        {

        }
        private bool  CanLoaded(object param)
        {
            return true;
        }

        public ICommand SeekBarValueChangedCommand
        {
            get;
            set;
        }
        /// <summary>
        /// Reacts to a seek-bar value given as a 0–1 fraction. When neither a slider drag nor an
        /// overlay drag is active, the player moves to Value × length, e.g. 0.3 of 100 s is 30 s;
        /// during a drag the seek waits for the release handlers. The position texts are refreshed
        /// either way, and the thumbnail left edge is recomputed from the bar thumb's X and
        /// clamped.
        /// </summary>
        public void SeekBarValueChanged(object param)
        {
            if (VgPlayer.PlayerFileName == null) return;
            object sender;
            SeekBarEventArgs e;
            double thumbCenterPosX, x;

            try
            {
                object[] obj = (object[])param;
                sender = obj[0];
                e = ((SeekBarEventArgs)obj[1]);
            }
            catch
            {
                return;
            }
            double maxLength = VgPlayer.PlayerFrameCount / VgPlayer.PlayerFrameRate;
            if (!isSliderTouching)
            {
                if (!isManipulation)
                {
                    /// 動画の再生位置を変更
                    SetMediaElementPosition(TimeSpan.FromSeconds(e.Value * maxLength));
                }
            }

            SetCurrentPosition();

            // Example: e.ThumbX 200, thumbWidth 120, e.ThumbWidth 20 gives 200 − 60 − 10 = 130;
            // with seekBarWidth 500 the upper limit is 380.
            thumbCenterPosX = e.ThumbX - thumbWidth / 2 - e.ThumbWidth / 2;
            x = seekBarWidth - thumbWidth;
            if (thumbCenterPosX < 0)
            {
                ThumbX = 0;
            }
            else if (thumbCenterPosX > x)
            {
                ThumbX = x;
            }
            else
            {
                ThumbX = thumbCenterPosX;
            }
          
        }
        private bool  CanSeekBarValueChanged(object param)
        {
            return true;
        }

        public ICommand SeekBarDragDeltaCommand
        {
            get;
            set;
        }
        /// <summary>
        /// During a slider drag only the displayed progress moves; the player is seeked when
        /// SeekBarTouchingChanged reports the release.
        /// </summary>
        public void SeekBarDragDelta(object param)
        {
            object sender;
            SeekBarEventArgs e;
            try
            {
                object[] obj = (object[])param;
                sender = obj[0];
                e = (SeekBarEventArgs)obj[1];
            }
            catch
            {
                return;
            }
            SetCurrentProgress(e.Value);
        }
        private bool  CanSeekBarDragDelta(object param)
        {
            return true;
        }

        public ICommand SeekBarTouchingChangedCommand
        {
            get;
            set;
        }
        /// <summary>
        /// A press shows the preview thumbnail; a release commits the seek to Value × length and
        /// hides it. Either way repeat is turned off, so a seek outside the loop range is not
        /// pulled back by the next tick.
        /// </summary>
        public void SeekBarTouchingChanged(object param)
        {
            if (VgPlayer.PlayerFileName == null) return;
            object sender;
            SeekBarEventArgs e;
            double maxLength;
            try
            {
                object[] obj = (object[])param;
                sender = obj[0];
                e = (SeekBarEventArgs)obj[1];
            }
            catch
            {
                return;
            }
            maxLength = VgPlayer.PlayerFrameCount / VgPlayer.PlayerFrameRate;
            isSliderTouching = e.IsTouching;
            if (isSliderTouching)
            {
                VisibleThumbnail();
            }
            else
            {
                SetMediaElementPosition(TimeSpan.FromSeconds(e.Value * maxLength));

                HiddenThumbnail();
            }

            isRepeat = false;
        }
        private bool  CanSeekBarTouchingChanged(object param)
        {
            return true;
        }

        public ICommand SeekBarThumbXChangedCommand
        {
            get;
            set;
        }
        /// <summary>
        /// Repositions the preview only while a slider or overlay drag is active. Here half the bar
        /// thumb's width is added, e.g. 200 − 60 + 10 = 150, then clamped to 0 … seekBarWidth −
        /// thumbWidth.
        /// </summary>
        public void SeekBarThumbXChanged(object param)
        {
            object sender;
            SeekBarEventArgs e;
            try
            {
                object[] obj = (object[])param;
                sender = obj[0];
                e = (SeekBarEventArgs)obj[1];
            }
            catch
            {
                return;
            }
            if (isSliderTouching || isManipulation)
            {
                /// サムネイルの位置を調整

                double thumbCenterPosX = e.ThumbX - thumbWidth / 2 + e.ThumbWidth / 2;

                double x = seekBarWidth - thumbWidth;
                if (thumbCenterPosX < 0)
                {
                    ThumbX = 0;
                }

                else if (thumbCenterPosX > x)
                {
                    ThumbX = x;
                }
                else
                {
                    ThumbX = thumbCenterPosX;
                }
            }
        }
        private bool  CanSeekBarThumbXChanged(object param)
        {
            return true;
        }

        public ICommand SeekBarMouseDownCommand
        {
            get;
            set;
        }
        /// <summary>
        /// A click on the bar drops repeat and moves the displayed progress and
        /// ChangedPositionProperty to the clicked fraction; the player itself is not seeked here.
        /// </summary>
        public void SeekBarMouseDown(object param)
        {
            object sender;
            SeekBarEventArgs e;
            try
            {
                object[] obj = (object[])param;
                sender = obj[0];
                e = (SeekBarEventArgs)obj[1];
            }
            catch
            {
                return;
            }
            isRepeat = false;
            SetCurrentProgress(e.Value);
            ChangedPositionProperty = CurrentPositionProperty;
        }
        /// <summary>
        /// Bar clicks are ignored unless touch operation is enabled.
        /// </summary>
        private bool  CanSeekBarMouseDown(object param)
        {
            if (!isUsedTouchOperation) return false;
            return true;
        }

        public ICommand SeekBarMouseUpCommand
        {
            get;
            set;
        }
        public void SeekBarMouseUp(object param)
        {
            try
            {
                object sender;
                SeekBarEventArgs e;
                object[] obj = (object[])param;
                sender = obj[0];
                e = (SeekBarEventArgs)obj[1];
            }catch{
                return;
            }
        }
        private bool  CanSeekBarMouseUp(object param)
        {
            if (!isUsedTouchOperation) return false;
            return true;
        }

        public ICommand SeekBarSizeChangedCommand
        {
            get;
            set;
        }
        /// <summary>
        /// Widths recorded here apply to rectangles and drags computed afterwards; existing
        /// rectangles keep their old pixel values until their setters run again.
        /// </summary>
        public void SeekBarSizeChanged(object param)
        {
            SeekBar seekBar = (SeekBar)param;
            seekBarWidth = seekBar.ActualWidth;
        }
        private bool  CanSeekBarSizeChanged(object param)
        {
            return true;
        }

        public ICommand ThumbSizeChangedCommand
        {
            get;
            set;
        }
        /// <summary>
        /// Width used to center and clamp the preview thumbnail and to park it when hidden.
        /// </summary>
        public void ThumbSizeChanged(object param)
        {
            Thumb thumb = (Thumb)param;
            thumbWidth = thumb.ActualWidth;
        }
        private bool  CanThumbSizeChanged(object param)
        {
            return true;
        }

        public ICommand PlayerSizeChangedCommand
        {
            get;
            set;
        }
        /// <summary>
        /// Keeps the control as well; its width is used to park the hidden thumbnail off to the
        /// right.
        /// </summary>
        public void PlayerSizeChanged(object param)
        {
            UserControl myControl = (UserControl)param;
            MyPlayerControl = myControl;
            playerWidth = myControl.ActualWidth;
        }
        private bool  CanPlayerSizeChanged(object param)
        {
            return true;
        }

        public ICommand MeasuringHoldChangedCommand
        {
            get;
            private set;
        }
        /// <summary>
        /// Toggles hold. Turning it on stops the auto-hide timer and pins the overlay. Turning it
        /// off hides the overlay at once and restarts the timer, whose next tick finds it hidden
        /// and shows it again, and the tick after that hides it and stops the timer: with 2500 ms,
        /// visible again at 2.5 s and hidden at 5 s.
        /// </summary>
        private void  MeasuringHoldChanged(object param)
        {
            if (isMeasuringHold)
            {
                overlayTimer.Enabled = true;
                isMeasuringHold = false;
                OverlayVisivility = Visibility.Hidden;
            }
            else
            {
                overlayTimer.Enabled = false;
                isMeasuringHold = true;
                OverlayVisivility = Visibility.Visible;
            }
            
        }
        private bool  CanMeasuringHoldChanged(object param)
        {
            return true;
        }

        public ICommand MeasuringHoldClosedCommand
        {
            get;
            private set;
        }
        /// <summary>
        /// Hides the overlay and stops the timer without changing isMeasuringHold.
        /// </summary>
        private void  MeasuringHoldClosed(object param)
        {
            overlayTimer.Enabled = false;
            OverlayVisivility = Visibility.Hidden;
        }
        private bool  CanMeasuringHoldClosed(object param)
        {
            return true;
        }

        public ICommand TimeMeasurementStartCommand
        {
            get;
            private set;
        }
        /// <summary>
        /// Captures the start from the current frame and enters the measuring phase; while
        /// isMeasuring is set, each SetCurrentPosition redraws the range from this start to the
        /// live position. Repeat is cleared so the loop does not jump the position mid-measurement,
        /// and the overlay timer is stopped.
        /// </summary>
        private void  TimeMeasurementStart(object param)
        {
            if (VgPlayer.PlayerFileName == null) return;
            MeasurementStartTime = VgPlayer.PlayerFramePosition / VgPlayer.PlayerFrameRate;
            isRepeat = false;

            isAdjusting = false;
            isMeasuring = true;
            overlayTimer.Enabled = false;
        }
        private bool  CanTimeMeasurementStart(object param)
        {
            if (!isCanPlay) return false;
            return true;
        }

        public ICommand TimeMeasurementEndCommand
        {
            get;
            private set;
        }
        /// <summary>
        /// Pauses first so the end read from the player is the frame where it stopped, then
        /// switches from measuring to adjusting, swaps the measurement panel for the adjustment
        /// panel and redraws the stored range.
        /// </summary>
        private void  TimeMeasurementEnd(object param)
        {
            if (VgPlayer.PlayerFileName == null) return;
            Pause();
            isMeasuring = false;
            isAdjusting = true;
            MeasurementEndTime = VgPlayer.PlayerFramePosition / VgPlayer.PlayerFrameRate;
            TimeMeasurementVisibility = Visibility.Hidden;
            TimeAdjustmentVisibility = Visibility.Visible;
            SetCurrentPosition();

        }
        /// <summary>
        /// Valid only during the measuring phase.
        /// </summary>
        private bool  CanTimeMeasurementEnd(object param)
        {
            if (!isCanPlay) return false;
            if (!isMeasuring) return false;
            return true;
        }

        public ICommand MoveStartTimeCommand
        {
            get;
            private set;
        }
        /// <summary>
        /// Makes the current frame the new start. When the player is at or past the stored end,
        /// measuring is switched back on and a fresh measurement starts from here, leaving the
        /// adjusting phase; otherwise the start moves here and the player is re-seeked to it.
        /// </summary>
        private void  MoveStartTime(object param)
        {
            if (VgPlayer.PlayerFileName == null) return;
            Double cTime = VgPlayer.PlayerFramePosition / VgPlayer.PlayerFrameRate;
            if (MeasurementEndTime <= cTime)
            {
                UseMeasurementTime(true);
                TimeMeasurementStart(param);
            }
            else
            {
                MeasurementStartTime = VgPlayer.PlayerFramePosition / VgPlayer.PlayerFrameRate;
                SetMediaElementPosition(TimeSpan.FromSeconds(MeasurementStartTime));
                SetCurrentPosition();
                ChangedPositionProperty = CurrentPositionProperty;
            }
            
        }
        private bool  CanMoveStartTime(object param)
        {
            if (!isCanPlay) return false;
            if (!isAdjusting) return false; 
            return true;
        }

        public ICommand RewindStartTimeCommand
        {
            get;
            private set;
        }
        /// <summary>
        /// Blocks the calling thread for 100 ms, pauses, moves the start back 0.1 s and seeks
        /// there, e.g. 12.3 s becomes 12.2 s. SetMeasurementTime hides this button once the start
        /// reaches 0 or below.
        /// </summary>
        private void  RewindStartTime(object param)
        {
            Thread.Sleep(100);
            Pause();
            MeasurementStartTime -= 0.1;
            SetMediaElementPosition(TimeSpan.FromSeconds(MeasurementStartTime));
            SetCurrentPosition();
            ChangedPositionProperty = CurrentPositionProperty;
        }
        private bool  CanRewindStartTime(object param)
        {
            if (!isCanPlay) return false;
            if (!isAdjusting) return false; 
            return true;
        }

        public ICommand StopStartTimeCommand
        {
            get;
            private set;
        }
        /// <summary>
        /// Pauses and returns the player to the stored start without changing it.
        /// </summary>
        private void  StopStartTime(object param)
        {
            Pause();
            SetMediaElementPosition(TimeSpan.FromSeconds(MeasurementStartTime));
            SetCurrentPosition();
            ChangedPositionProperty = CurrentPositionProperty;
        }
        private bool  CanStopStartTime(object param)
        {
            if (!isCanPlay) return false;
            if (!isAdjusting) return false; 
            return true;
        }

        public ICommand ForwardStartTimeCommand
        {
            get;
            private set;
        }
        /// <summary>
        /// Same sequence as RewindStartTime with the start moved 0.1 s later.
        /// </summary>
        private void  ForwardStartTime(object param)
        {
            Thread.Sleep(100);
            Pause();
            MeasurementStartTime += 0.1;
            SetMediaElementPosition(TimeSpan.FromSeconds(MeasurementStartTime));
            SetCurrentPosition();
            ChangedPositionProperty = CurrentPositionProperty;
        }
        /// <summary>
        /// Enabled only while the player's time plus 0.1 s is still before the stored end, e.g. end
        /// 20.0 s and current 19.95 s disables it. After StopStartTime or a start nudge the player
        /// sits on the start, so this limits the start.
        /// </summary>
        private bool  CanForwardStartTime(object param)
        {
            if (VgPlayer.PlayerFileName == null) return false;
            if (!isCanPlay) return false; 
            if (!isAdjusting) return false;
            Double cTime = VgPlayer.PlayerFramePosition / VgPlayer.PlayerFrameRate;
            if (MeasurementEndTime <= cTime + 0.1) return false; 
            return true;
        }

        public ICommand MoveEndTimeCommand
        {
            get;
            private set;
        }
        /// <summary>
        /// Makes the current frame the new end and seeks to it; CanMoveEndTime requires it to lie
        /// after the start.
        /// </summary>
        private void  MoveEndTime(object param)
        {
            MeasurementEndTime = VgPlayer.PlayerFramePosition / VgPlayer.PlayerFrameRate;

            SetMediaElementPosition(TimeSpan.FromSeconds(MeasurementEndTime));
            SetCurrentPosition();
            ChangedPositionProperty = CurrentPositionProperty;
        }
        private bool  CanMoveEndTime(object param)
        {
            if (VgPlayer.PlayerFileName == null) return false;
            if (!isCanPlay) return false;
            if (!isAdjusting) return false;
            Double cTime = VgPlayer.PlayerFramePosition / VgPlayer.PlayerFrameRate;
            if (cTime <= MeasurementStartTime) return false; 
            return true;
        }

        public ICommand RewindEndTimeCommand
        {
            get;
            private set;
        }
        /// <summary>
        /// Moves the end back 0.1 s after a 100 ms block and a pause, then seeks to it.
        /// </summary>
        private void  RewindEndTime(object param)
        {
            Thread.Sleep(100);
            Pause();
            MeasurementEndTime -= 0.1;
            SetMediaElementPosition(TimeSpan.FromSeconds(MeasurementEndTime));
            SetCurrentPosition();
            ChangedPositionProperty = CurrentPositionProperty;
        }
        private bool  CanRewindEndTime(object param)
        {
            if (VgPlayer.PlayerFileName == null) return false;
            if (!isCanPlay) return false;
            if (!isAdjusting) return false;
            Double cTime = VgPlayer.PlayerFramePosition / VgPlayer.PlayerFrameRate;
            // Enabled only while one more 0.1 s step keeps the current time after the start, e.g.
            // start 12.0 and current 12.05 gives 11.95 ≤ 12.0 and disables it.
            if (cTime - 0.1 <= MeasurementStartTime) return false; 
            return true;
        }

        public ICommand StopEndTimeCommand
        {
            get;
            private set;
        }
        private void  StopEndTime(object param)
        {
            Pause();
            SetMediaElementPosition(TimeSpan.FromSeconds(MeasurementEndTime));
            SetCurrentPosition();
            ChangedPositionProperty = CurrentPositionProperty;
        }
        private bool  CanStopEndTime(object param)
        {
            if (!isCanPlay) return false;
            if (!isAdjusting) return false;
            return true;
        }

        public ICommand ForwardEndTimeCommand
        {
            get;
            private set;
        }
        /// <summary>
        /// Moves the end 0.1 s later after a 100 ms block and a pause; SetMeasurementTime hides the
        /// button once the end reaches TotalDurationProperty.
        /// </summary>
        private void  ForwardEndTime(object param)
        {
            Thread.Sleep(100);
            Pause();
            MeasurementEndTime += 0.1;
            SetMediaElementPosition(TimeSpan.FromSeconds(MeasurementEndTime));
            SetCurrentPosition();
            ChangedPositionProperty = CurrentPositionProperty;
        }
        private bool  CanForwardEndTime(object param)
        {
            if (!isCanPlay) return false;
            if (!isAdjusting) return false;
            return true;
        }

        public ICommand RewindTimeShiftCommand
        {
            get;
            private set;
        }
        /// <summary>
        /// Extends the loop start one TimeShiftSpan earlier and plays from there. Example: element
        /// start 30 s, span 5: presses seek to 25, 20 and 15 s; after the third, three shifts are
        /// counted and SetRewindShiftEnabled disables the button. Repeat is turned on so
        /// OnProgressTimerEvent jumps back to StartTime + RewindShiftTime. If the shifted start is
        /// at or before 0 the button is disabled as well, overriding SetRewindShiftEnabled.
        /// </summary>
        private void  RewindTimeShift(object param)
        {

            Thread.Sleep(100);
            RewindShiftTime += -1 * TimeShiftSpan;
            SetMediaElementPosition(TimeSpan.FromSeconds(startElementTime + RewindShiftTime));
            SetCurrentPosition();
            ChangedPositionProperty = CurrentPositionProperty;
            isRepeat = true;
            PlayCore();
            SetRewindShiftEnabled();
            SetRewindShiftOpacity();

            if (startElementTime + RewindShiftTime <= 0)
            {
                RewindTimeShiftOpacity = 0.4;
                RewindTimeShiftEnabled = false;
            }


        }
        /// <summary>
        /// Disabled when the current shifted element start is at or before 0 s.
        /// </summary>
        private bool  CanRewindTimeShift(object param)
        {
            if (VgPlayer.PlayerFileName == null) return false;
            if (startElementTime + RewindShiftTime <= 0) return false;
            return true;
        }

        public ICommand ForwardTimeShiftCommand
        {
            get;
            private set;
        }
        /// <summary>
        /// Extends the loop end by one TimeShiftSpan and seeks to the previous shifted end, so each
        /// press plays the newly added stretch. Example: element end 40 s, span 5: the first press
        /// seeks to 40 and sets ForwardShiftTime 5, the second seeks to 45 and sets 10. After three
        /// presses, or once the shifted end reaches the file length, the button is disabled.
        /// </summary>
        private void  ForwardTimeShift(object param)
        {
            Thread.Sleep(100);
            int old = ForwardShiftTime;
            ForwardShiftTime += TimeShiftSpan;
            SetMediaElementPosition(TimeSpan.FromSeconds(endElementTime + old));
            SetCurrentPosition();
            ChangedPositionProperty = CurrentPositionProperty;
            isRepeat = true;
            PlayCore();
            SetForwardShiftEnabled();
            SetForwardShiftOpacity();
            if (endElementTime + ForwardShiftTime >= VgPlayer.PlayerFrameCount / VgPlayer.PlayerFrameRate)
            {
                ForwardTimeShiftOpacity = 0.4;
                ForwardTimeShiftEnabled = false;
            }
            
        }
        private bool  CanForwardTimeShift(object param)
        {
            if (VgPlayer.PlayerFileName == null) return false;
            if (endElementTime + ForwardShiftTime >= VgPlayer.PlayerFrameCount / VgPlayer.PlayerFrameRate) return false;
            return true;
        }

        public ICommand ResetTimeShiftCommand
        {
            get;
            private set;
        }
        /// <summary>
        /// Blocks 100 ms, then ResetTimeShiftCore clears both shifts and returns to the element
        /// start.
        /// </summary>
        private void  ResetTimeShift(object param)
        {

            Thread.Sleep(100);
            ResetTimeShiftCore();

        }
        private bool  CanResetTimeShift(object param)
        {
            if (VgPlayer.PlayerFileName == null) return false;
            return true;
        }

        public ICommand RepeartTimeShiftCommand
        {
            get;
            private set;
        }
        /// <summary>
        /// Re-enables repeat and jumps to the shifted loop start, StartTime + RewindShiftTime;
        /// playing or paused state is left as it is.
        /// </summary>
        private void  RepeartTimeShift(object param)
        {
            Thread.Sleep(100);
            isRepeat = true;
            SetMediaElementPosition(TimeSpan.FromSeconds(StartTime + RewindShiftTime));

        }
        private bool  CanRepeartTimeShift(object param)
        {
            if (VgPlayer.PlayerFileName == null) return false;
            return true;
        }

        public ICommand PlayerImageSizeChangedCommand
        {
            get;
            set;
        }
        /// <summary>
        /// Keeps the Image so the first decoded frame can set its height from the video aspect
        /// ratio.
        /// </summary>
        public void PlayerImageSizeChanged(object param)
        {
            Image myImage = (Image)param;
            MyPlayerImage = myImage;
        }
        private bool  CanPlayerImageSizeChanged(object param)
        {
            return true;
        }


        #endregion

        #region 独自処理の定義

// ----------------------------------------
// 独自処理の定義
// ----------------------------------------

        /// <summary>
        /// オーバーレイタイマーのイベント処理
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void OnOverlayTimerEvent(object sender, ElapsedEventArgs e)
        {
            /// 非表示なら表示、表示ならば個別処理
            if (OverlayVisivility == Visibility.Hidden)
            {
                // A hidden overlay is shown and the timer keeps running because of AutoReset, so
                // the next tick hides it; with the default interval the overlay appears after 2.5
                // s and disappears 2.5 s later.
                OverlayVisivility = Visibility.Visible;
            }
            else
            {
                // A held pointer keeps the overlay up, but the timer is still disabled, so it
                // stays up until mouse up or leave restarts the timer.
                if (!isTouching)
                {
                    /// 非表示に変更
                    OverlayVisivility = Visibility.Hidden;
                }
                overlayTimer.Enabled = false;
            }
        }

        /// <summary>
        /// プログレスタイマーのイベント処理
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void OnProgressTimerEvent(object sender, EventArgs e)
        {
            // Refreshes position from the player unless a slider or overlay drag owns the
            // displayed position.
            if (!isSliderTouching)
            {
                if (!isManipulation)
                {
                    SetCurrentPosition();
                }
            }

            // Loop check, e.g. StartTime 10, EndTime 20, one rewind and one forward shift of 5:
            // reaching 25 s jumps to 5 s. EndTime 0 means no range is set.
            if (isRepeat)
            {
                if (EndTime != 0)
                {
                    if (CurrentPositionProperty >= EndTime + ForwardShiftTime)
                    {
                        SetMediaElementPosition(TimeSpan.FromSeconds(StartTime + RewindShiftTime));
                    }
                }
            }

            // ChangedPositionProperty follows the player except during an overlay drag; time-shift
            // markers are recomputed each tick only when time shift is enabled.
            Double cTime = VgPlayer.PlayerFramePosition / VgPlayer.PlayerFrameRate;
            if (!isManipulation)
            {
                ChangedPositionProperty = cTime;
            }
            if (isUsedTimeShift)
            {
                SetCurrentTimeShift(cTime);
            }
        }

        /// <summary>
        /// サムネイル画像の表示
        /// </summary>
        private void VisibleThumbnail()
        {
            // Seeks the paused thumbnail grabber by frame, e.g. 30 fps at 12.5 s is frame 375; the
            // frame arrives through VgThumbnail_OnFrameRefresh. The time text is offset by the
            // program start, so 12.5 s with program start 20 s reads -00:07.
            if (isUsedOverlay && isUsedThumbnail)
            {
                ThumbVisivility = Visibility.Visible;
                VgThumbnail.PlayerFramePosition = (long)(VgThumbnail.PlayerFrameRate * CurrentPositionProperty);
                CurrentThumbTime = ConvertTimeToText((CurrentPositionProperty * 1000) - (startProgramTime * 1000));
            }
        }

        /// <summary>
        /// サムネイル画像の非表示
        /// </summary>
        private void HiddenThumbnail()
        {
            // Besides hiding, parks ThumbX past the right edge, e.g. player 800 + thumbnail 120 +
            // 100 = 1020.
            ThumbVisivility = Visibility.Hidden;
            ThumbX = playerWidth + thumbWidth + 100;
        }

        /// <summary>
        /// サムネイル用動画の初回受信後の処理
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void VgThumbnail_OnFirstFrameReceived(object sender, EventArgs e)
        {
            /// 何もしない
        }

        /// <summary>
        /// サムネイル用動画の取得フレームの更新処理
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void VgThumbnail_OnFrameRefresh(object sender, VideoGrabberWPF.TOn_WPF_FrameRefreshArgs e)
        {
            // Preview frames are dropped while overlays are off.
            if (isUsedOverlay)
            {
                ThumbnailImageSource = e.BitmapSource;
            }
        }

        /// <summary>
        /// 動画再生用動画の動画読み込み後処理
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void VgPlayer_OnPlayerOpened(object sender, EventArgs e)
        {
            // Routes the grabber's open notification into MediaOpened; the sender becomes the
            // unused parameter.
            MediaOpened(sender);
        }

        /// <summary>
        /// 動画再生用動画の初回受信後の処理
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void VgPlayer_OnFirstFrameReceived(object sender, EventArgs e)
        {
            if (MyPlayerImage == null) return;
            // Height = width × videoHeight / videoWidth, e.g. an image 640 wide for 1920×1080
            // video gets 360; the double cast keeps the ratio fractional.
            double rate = (double)VgPlayer.VideoHeight / VgPlayer.VideoWidth;
            MyPlayerImage.Height = MyPlayerImage.Width * rate;
        }

        /// <summary>
        /// 動画再生用動画の取得フレームの更新処理
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void VgPlayer_OnFrameRefresh(object sender, VideoGrabberWPF.TOn_WPF_FrameRefreshArgs e)
        {
            // Every decoded frame replaces PlayerImageSource; the setter skips notification when
            // the same reference arrives.
            PlayerImageSource = e.BitmapSource;
        }




        #endregion

        #region 公開メソッド

// ----------------------------------------
// 公開メソッド
// ----------------------------------------

        public delegate void MediaOpenedDelegate(object sender, EventArgs e);
        /// <summary>
        /// Raised at the end of MediaOpened without a null check, so a handler must be attached
        /// before MediaSource is set.
        /// </summary>
        public event MediaOpenedDelegate OnMediaOpened;

        public delegate void MediaFailedDelegate(object sender, EventArgs e);
        /// <summary>
        /// Raised by MediaFailed only when a handler is attached.
        /// </summary>
        public event MediaFailedDelegate OnMediaFailed;

        public delegate void ImmediateElementDelegate(object sender, ImmediateElementEventArgs e);
        /// <summary>
        /// Raised by the previous and following commands with the shared args instance.
        /// </summary>
        public event ImmediateElementDelegate OnImmediateElement;

        /// <summary>
        /// 再生可能範囲の設定
        /// </summary>
        /// <param name="startTime">開始時間 sec</param>
        /// <param name="endTime">終了時間 sec</param>
        public void SetElementTime(double startTime, double endTime)
        {
            // Marks the element range on the bar and resets time shifts; needs opened media. A
            // start at or past the file end is ignored, a negative start becomes 0 and an end past
            // the file becomes the length. Example: seekBarWidth 500, length 100, range 20–50 s
            // gives left 100 px and width 150 px; SetElementTime(0, 0) collapses it to nothing.
            if (!isCanPlay) return;

            if (TotalDurationProperty <= startTime)
            {
                return;
            }
            if (startTime < 0)
            {
                startTime = 0;
            }
            if (TotalDurationProperty <= endTime)
            {
                endTime = TotalDurationProperty;
            }
            ElmRectangleLeft = seekBarWidth * (startTime / TotalDurationProperty);
            ElmRectangleWidth = seekBarWidth * (endTime / TotalDurationProperty) - ElmRectangleLeft;

            startElementTime = startTime;
            endElementTime = endTime;
            // A new range, so both shift offsets restart and both shift buttons are shown.
            RewindShiftTime = 0;
            ForwardShiftTime = 0;
            RewindTimeShiftVisibility = Visibility.Visible;
            ForwardTimeShiftVisibility = Visibility.Visible;
  
        }

        /// <summary>
        /// 環境を変更した際の時間
        /// </summary>
        /// <param name="startTime"></param>
        /// <param name="endTime"></param>
        public void SetProgramTime(double startTime = 0, double endTime = 0)
        {
            // Stores the program range, re-renders TotalPlayTime offset by the new start and
            // redraws the program rectangle; (0, 0) clears both the rectangle and the offset.
            if (!isCanPlay) return;
            startProgramTime = startTime;
            endProgramTime = endTime;
            SetTotalPlayTime();
            SetProgramTimeRectangle(startTime, endTime);
            
        }

        /// <summary>
        /// 再生開始位置から終了位置までを動画に設定
        /// </summary>
        /// <param name="startTime"></param>
        /// <param name="endTime"></param>
        /// <param name="isForce"></param>
        public void SetPlayTime(double startTime = 0, double endTime = 0, Boolean isForce = false)
        {
            // Sets the loop range and seeks to startTime. Forced: StartTime and EndTime are taken
            // as given and repeat is on. Otherwise a start at or past the file end is ignored and
            // an end past it is clamped; an end of 0 means play to the end with StartTime = start
            // and repeat left as it was; a real end turns repeat on but, when repeat was already
            // on and the end is unchanged, keeps the old StartTime so resuming inside a loop keeps
            // its start.
            if (!isCanPlay) return;

            if (isForce)
            {
                StartTime = startTime;
                EndTime = endTime;
                isRepeat = true;
            }
            else
            {

                // Example with length 100: (30, 150) becomes 30–100; (120, 0) returns without
                // changing the range or seeking.
                if (TotalDurationProperty <= startTime)
                {
                    return;
                }
                if (TotalDurationProperty <= endTime)
                {
                    endTime = TotalDurationProperty ;
                }
                
                /// 終了時間がセットされていない場合
                if (endTime == 0)
                {
                    StartTime = startTime;
                    endTime = TotalDurationProperty;
                }
                else
                {

                    /// 前回の終了時間と今回の終了時間が違っていたら開始時間更新（し、リピートは維持）
                    /// 前回の終了時間と今回の終了時間が同じなら上記処理せずリピートも維持
                    if (isRepeat)
                    {
                        if (endTime == EndTime)
                        {
                            /// なにもしない
                        }
                        else
                        {
                            /// 新しく設定
                            StartTime = startTime;
                        }
                    }
                    else
                    {
                        StartTime = startTime;
                    }
                    /// 開始/終了時間が設定された場合、リピートを有効
                    isRepeat = true;
                }
                // EndTime for the non-forced path: either the clamped end or the file length.
                EndTime = endTime;
            }
            /// スライダにも反映
            SetCurrentProgress(startTime / TotalDurationProperty);

            /// 現在地から再生可能範囲の先頭へ移動
            SetMediaElementPosition(TimeSpan.FromSeconds(startTime));
            

        }

        /// <summary>
        /// 動画の再生
        /// </summary>
        /// <param name="startTime"></param>
        /// <param name="endTime"></param>
        /// <param name="isForce"></param>
        public void Play(double startTime = 0, double endTime = 0, Boolean isForce = false)
        {

            // Stops the timer, optionally prepares a fresh forced run, applies the range through
            // SetPlayTime (which also seeks to startTime), and PlayCore then starts playback and
            // the timer.
            if (VgPlayer.PlayerFileName == null) return;
            if (!isCanPlay) return;
            progressTimer.Stop();

            if (!isForce)
            {
                /// 通常再生の場合は、最後までリピートしていないときのみ開始地点を最初に上書き
                if (!isRepeat && (CurrentPlayTime == TotalPlayTime))
                {
                    // A normal play at the end of the file without repeat starts over from 0. The
                    // test compares mm:ss texts, so it holds anywhere in the final displayed
                    // second.
                    startTime = 0;
                }
            }
            else
            {
                // Forced play clears measurement and time-shift state; a player exactly on the
                // last frame is first rewound to 0. ResetTimeShiftCore seeks to the element start,
                // which SetPlayTime below then replaces with startTime.
                if (VgPlayer.PlayerFrameCount / VgPlayer.PlayerFrameRate == VgPlayer.PlayerFramePosition / VgPlayer.PlayerFrameRate)
                {
                    SetMediaElementPosition(new TimeSpan());
                }
                VgPlayer.PausePlayer();
                SetMeasurementTime(0, 0);
                MeasurementTime = "";
                TimeAdjustmentVisibility = Visibility.Hidden;
                TimeMeasurementVisibility = Visibility.Visible;
                isAdjusting = false;
                isMeasuring = false;

                ResetTimeShiftCore();
            }

            SetPlayTime(startTime, endTime, isForce);
            PlayCore();

        }

        /// <summary>
        /// 動画の停止
        /// </summary>
        public void Pause(double startTime = 0, double endTime = 0)
        {
            // Stops the progress timer before pausing so no tick refreshes or loops in between; a
            // positive endTime also re-applies a range through SetPlayTime, which seeks to
            // startTime.
            if (VgPlayer.PlayerFileName == null) return;
            if (!isCanPlay) return;
            progressTimer.Stop();

            if (endTime > 0)
            {
                SetPlayTime(startTime, endTime);
            }

            isPlaying = false;
            if (imgPlay != null)
            {
                PlayBtnSource = imgPlay;
            }
            
            VgPlayer.PausePlayer();

        }

        /// <summary>
        /// 動画のストップ
        /// </summary>
        public void Stop()
        {
            // Resets the range to the full file through SetPlayTime(0, 0), which also seeks to 0,
            // then stops the grabber rather than pausing it.
            if (!isCanPlay) return;
            progressTimer.Stop();
            SetPlayTime(0, 0);
            isPlaying = false;
            if (imgPlay != null)
            {
                PlayBtnSource = imgPlay;
            }
            VgPlayer.StopPlayer();
        }
        /// <summary>
        /// コントローラ設定
        /// </summary>
        /// <param name="isOverlay">オーバーレイ表示</param>
        public void SetVideoController(Boolean isOverlay)
        {
            #region オーバーレイ処理

// ----------------------------------------
// オーバーレイ処理
// ----------------------------------------

            if (isUsedOverlay)
            {
                // Applies the Use* flags to the bound visibilities, so it must run after them.
                // With overlays on, isOverlay picks visible or hidden, and hidden also stops the
                // auto-hide timer; with overlays off the setter forces Hidden anyway.
                if (isOverlay)
                {
                    OverlayVisivility = Visibility.Visible;
                }
                else
                {
                    OverlayVisivility = Visibility.Hidden;
                    overlayTimer.Enabled = false;
                }
            }
            else
            {
                OverlayVisivility = Visibility.Hidden;
                overlayTimer.Enabled = false;
            }
            #endregion

            #region プレイ＆ポーズ&早送り処理

// ----------------------------------------
// プレイ＆ポーズ&早送り処理
// ----------------------------------------
            if (isUsedPlayAndPause)
            {
                PlayAndPauseVisivility = Visibility.Visible;
            }
            else
            {
                PlayAndPauseVisivility = Visibility.Hidden;
            }

            if (isUsedFastForward)
            {
                FastForwardVisivility = Visibility.Visible;
            }
            else
            {
                FastForwardVisivility = Visibility.Hidden;
            }
            #endregion

            #region 計測 / タイムシフト処理

// ----------------------------------------
// 計測 / タイムシフト処理
// ----------------------------------------
            if (isUsedMeasuring)
            {
                // Measuring mode pins the overlay (hold on, timer off) and starts in the
                // measurement panel with all four nudge buttons shown; time shift is hidden even
                // if it is enabled.
                isMeasuringHold = true;
                overlayTimer.Enabled = false;
                /// 計測モードならば計測モードの表示
                MeasuringHoldOpacity = 1;
                OverlayVisivility = Visibility.Visible;

                MeasuringModeVisibility = Visibility.Visible;
                TimeMeasurementVisibility = Visibility.Visible;
                TimeAdjustmentVisibility = Visibility.Hidden;

                RewindStartVisibility = Visibility.Visible;
                ForwardStartVisibility = Visibility.Visible;
                RewindEndVisibility = Visibility.Visible;
                ForwardEndVisibility = Visibility.Visible;

                TimeShiftVisibility = Visibility.Hidden;
            }
            else
            {

                // Without measuring, the hold is released and time shift is shown only if enabled.
                isMeasuringHold = false;
                /// 計測モードでないなら表示をしない
                MeasuringModeVisibility = Visibility.Hidden;
                TimeMeasurementVisibility = Visibility.Hidden;
                TimeAdjustmentVisibility = Visibility.Hidden;

                /// 計測モードでないなら、タイムシフトモードかを判定し、タイムシフトモードならタイムシフトモードを表示
                if (isUsedTimeShift)
                {
                    TimeShiftVisibility = Visibility.Visible;
                }
                else
                {
                    TimeShiftVisibility = Visibility.Hidden;
                }
                
            }
            #endregion

            #region シークバー処理

            // IsUsedSeekBarTouchOperation follows the seek-bar flag, not isUsedTouchOperation.
            if (isUsedSeekBar)
            {
                SeekBarVisibility = Visibility.Visible;
                IsUsedSeekBarTouchOperation = true;
            }
            else
            {
                SeekBarVisibility = Visibility.Hidden;
                IsUsedSeekBarTouchOperation = false;
            }


            #endregion
        }

        /// <summary>
        /// オーバレイを使用するかの設定
        /// </summary>
        /// <param name="isUsed"></param>
        public void UseOverlay(bool isUsed)
        {
            // Only stores the flag; OverlayVisivility, the overlay command checks and the
            // thumbnail handlers read it later.
            isUsedOverlay = isUsed;
        }

        /// <summary>
        /// タイムシフトを使用するかの設定
        /// </summary>
        /// <param name="isUsed"></param>
        public void UseTimeShift(bool isUsed)
        {
            // Read on each progress tick to decide whether to recompute time-shift markers, and by
            // SetVideoController.
            isUsedTimeShift = isUsed;
        }


        /// <summary>
        /// 再生＆一時停止を使用するかの設定
        /// </summary>
        /// <param name="isUsed"></param>
        public void UsePlayAndPause(bool isUsed)
        {
            isUsedPlayAndPause = isUsed;
        }

        /// <summary>
        /// 早送りを使用するかの設定
        /// </summary>
        /// <param name="isUsed"></param>
        public void UseFastForward(bool isUsed)
        {
            isUsedFastForward = isUsed;
        }

        /// <summary>
        /// 計測モードを使用するかの設定
        /// </summary>
        /// <param name="isUsed"></param>
        public void UseMeasurementTime(bool isUsed)
        {
            // Also set by MoveStartTime to re-enter measuring; InitializeTimeRectangle clears the
            // flag directly.
            isUsedMeasuring = isUsed;
        }

        /// <summary>
        /// シークバーを使用するかの設定
        /// </summary>
        /// <param name="isUsed"></param>
        public void UseSeekBar(bool isUsed)
        {
            isUsedSeekBar = isUsed;
        }

        /// <summary>
        /// タッチ操作を使用するかの設定
        /// </summary>
        /// <param name="isUsed"></param>
        public void UseTouchOperation(bool isUsed)
        {
            // Read by the overlay drag and leave checks and by the seek-bar mouse commands.
            isUsedTouchOperation = isUsed;
        }
        /// <summary>
        /// サムネイル画像生成を使用するかの設定
        /// </summary>
        /// <param name="isUsed"></param>
        public void UseThumbnail(bool isUsed)
        {
            // Must be set before MediaSource, whose setter opens the thumbnail grabber only when
            // this is true.
            isUsedThumbnail = isUsed;
        }



        /// <summary>
        /// タイムバーの初期化
        /// </summary>
        public void InitializeTimeRectangle()
        {
            // Leaves measuring entirely and collapses the element, measurement and program
            // rectangles. SetElementTime and SetProgramTime do nothing until media has opened,
            // while SetMeasurementTime runs regardless.
            isMeasuring = false;
            isAdjusting = false;
            isUsedMeasuring = false;
            isMeasuringHold = false;
            SetElementTime(0, 0);
            MeasurementStartTime = 0;
            MeasurementEndTime = 0;
            SetMeasurementTime(0, 0);
            SetProgramTime(0, 0);
        }

        /// <summary>
        /// 動画の初期化
        /// </summary>
        public void InitializeVideo()
        {
            // Clearing MediaSource nulls PlayerFileName (its setter stops the grabber again), so
            // later handlers return early; the thumbnail grabber is stopped, closed and cleared
            // whether or not a file was set.
            if (VgPlayer.PlayerFileName != null)
            {                
                VgPlayer.Stop();
                MediaSource = null;
            }

            VgThumbnail.StopPlayer();
            VgThumbnail.ClosePlayer();
            VgThumbnail.PlayerFileName = null;

        }
        
        /// <summary>
        /// シフトの時間設定
        /// </summary>
        /// <param name="span"></param>
        public void SetTimeShiftSpan(int span)
        {
            // The sign is dropped and 0 becomes 1, e.g. -5 gives 5.
            int result = Math.Abs(span);
            /// シフト時間の判定
            if (result == 0) result = 1;
            TimeShiftSpan = result;
        }

        #endregion

        #region 独自の公開メソッド

// ----------------------------------------
// 独自の公開メソッド
// ----------------------------------------

        /// <summary>
        /// 動画のコントローラの可動域の更新処理
        /// </summary>
        private void SetCurrentPosition()
        {
            // Central refresh from the player position: texts, CurrentPositionProperty, Position
            // ticks, MoviePos, end-of-file handling and measurement ranges.
            if (VgPlayer.PlayerFileName == null) return;
            Double lengthTime = VgPlayer.PlayerFrameCount / VgPlayer.PlayerFrameRate;
            /// 動画内の時間
            SetCurrentPlayTime();
            SetElementPlayTime();
            /// プログレスバーの値にも反映
            CurrentPositionProperty = VgPlayer.PlayerFramePosition / VgPlayer.PlayerFrameRate;
            /// 動画の再生
            TimeSpan ts = new TimeSpan(0, 0, (int) (VgPlayer.PlayerFramePosition / VgPlayer.PlayerFrameRate));
            Position = ts.Ticks;
            // Reduces to position / length because the ×1000 and ÷1000 cancel; 25 s of 100 s gives
            // 0.25.
            MoviePos = (VgPlayer.PlayerFramePosition / VgPlayer.PlayerFrameRate * 1000) / lengthTime / 1000;
            /// 動画内の時間を超えた場合
            if (!isRepeat)
            {
                // Without repeat, reaching the final displayed second stops playback: a seek to
                // 100 ms before the end, Pause (which also stops this timer), then a seek to the
                // exact length, e.g. 99.9 s and then 100 s.
                if (CurrentPlayTime == TotalPlayTime)
                {
                    /// 再生を戻す
                    SetMediaElementPosition(TimeSpan.FromMilliseconds((lengthTime * 1000) - 100));
                    Pause();
                    SetMediaElementPosition(TimeSpan.FromSeconds(lengthTime));
                }
            }
            /// 計測時間の更新
            if (isMeasuring)
            {
                // While measuring, the range runs from the stored start to the live frame; while
                // adjusting, the stored range is redrawn unless the slider is being dragged.
                SetMeasurementTime(MeasurementStartTime, VgPlayer.PlayerFramePosition / VgPlayer.PlayerFrameRate);
            }
            /// 調整時間も更新
            if (isAdjusting && !isSliderTouching)
            {
                SetMeasurementTime(MeasurementStartTime, MeasurementEndTime);
            }


        }

        /// <summary>
        /// シークバーの更新に合わせて動画の位置も更新
        /// </summary>
        /// <param name="pos"></param>
        private void SetCurrentProgress(double pos)
        {
            // Moves only the displayed values to a 0–1 fraction, not the player: 0.25 of 100 s
            // sets CurrentPositionProperty to 25 and Position to a quarter of Duration. The play
            // and element texts still read the player's frame. During a drag the preview thumbnail
            // follows.
            MoviePos = pos;
            Position = (long)(Duration * pos);
            CurrentPositionProperty = TotalDurationProperty * pos;
            SetCurrentPlayTime();
            SetElementPlayTime();
            if (isSliderTouching || isManipulation)
            {
                VisibleThumbnail();
            }
        }

        /// <summary>
        /// 動画内の現在の再生位置を設定
        /// </summary>
        private void SetCurrentPlayTime()
        {
            if (VgPlayer.PlayerFileName == null) return;
            // Example: at 45 s with program start 30 s the text is 00:15.
            CurrentPlayTime = ConvertTimeToText((VgPlayer.PlayerFramePosition / VgPlayer.PlayerFrameRate)*1000 - (startProgramTime * 1000));
        }

        /// <summary>
        /// 動画の合計時間を設定
        /// </summary>
        private void SetTotalPlayTime()
        {
            if (VgPlayer.PlayerFileName == null) return;
            // Length minus program start, e.g. 100 s with start 30 s shows 01:10.
            TotalPlayTime = ConvertTimeToText((VgPlayer.PlayerFrameCount / VgPlayer.PlayerFrameRate) * 1000 - (startProgramTime * 1000));
        }

        /// <summary>
        /// 要素（判定）内の現在の再生位置を設定
        /// </summary>
        private void SetElementPlayTime()
        {
            if (VgPlayer.PlayerFileName == null) return;

            // Relative to the element start, negative before it: 18 s with element start 20 s
            // shows -00:02.
            ElementTime = ConvertTimeToText((VgPlayer.PlayerFramePosition / VgPlayer.PlayerFrameRate) * 1000 - startElementTime * 1000);
        }

        /// <summary>
        /// ミリ秒を（-）分秒に変換する
        /// </summary>
        /// <param name="tgtMilliSec"></param>
        /// <returns></returns>
        private string ConvertTimeToText(double tgtMilliSec)
        {
            TimeSpan timeSpan;
            // Formats the absolute value and prefixes '-' for negative input. Only the Minutes and
            // Seconds components are used, so fractions are dropped and minutes wrap at 60:
            // 3,725,000 ms (1 h 2 min 5 s) gives 02:05.
            timeSpan = TimeSpan.FromMilliseconds(Math.Abs(tgtMilliSec));
            string time = string.Format("{0}:{1}", timeSpan.Minutes.ToString("00"), timeSpan.Seconds.ToString("00"));
            if (tgtMilliSec < 0)
            {
                time = "-" + time;
            }
            return time;
        }
        /// <summary>
        /// 動画を指定時間から再生する
        /// </summary>
        /// <param name="ts"></param>
        private void SetMediaElementPosition(TimeSpan ts)
        {
            if (VgPlayer != null)
            {
                // Seconds to frame index, truncated: 12.5 s at 30 fps is frame 375. When paused,
                // ChangedPositionProperty gets CurrentPositionProperty as it stands, which still
                // holds the pre-seek value unless the caller refreshed it; several callers run
                // SetCurrentPosition and assign ChangedPositionProperty again afterwards.
                VgPlayer.PlayerFramePosition = (long)(VgPlayer.PlayerFrameRate * (ts.TotalMilliseconds / 1000));
                if (!isPlaying)
                {
                    ChangedPositionProperty = CurrentPositionProperty;
                }
            }
        }

        /// <summary>
        /// プログラムタイムバーの可動域の更新処理
        /// </summary>
        private void SetProgramTimeRectangle(double startTime = 0, double endTime = 0)
        {
            // (0, 0) leaves both at 0 and collapses the rectangle; otherwise the start is floored
            // at 0 and an end of 0 or less, or past the file, becomes the length. Example: width
            // 500, length 100, start 30, end 0 gives left 150 and width 350.
            if (startTime != 0 || endTime !=0)
            {
                if (startTime < 0) startTime = 0;
                if (endTime <= 0) endTime = TotalDurationProperty;
                if (endTime > TotalDurationProperty) endTime = TotalDurationProperty;
            }
            ProgramTimeRectangleLeft = seekBarWidth * (startTime / TotalDurationProperty);
            ProgramTimeRectangleWidth = seekBarWidth * (endTime / TotalDurationProperty) - ProgramTimeRectangleLeft;
        }

        /// <summary>
        /// 計測モードの可動域の更新処理
        /// </summary>
        /// <param name="startTime"></param>
        /// <param name="endTime"></param>
        private void SetMeasurementTime(double startTime = 0, double endTime = 0)
        {
            // The span comes from the unclamped inputs, so the text can be negative when the end
            // precedes the start, while the rectangle uses the clamped values.
            TimeSpan measureTimeSpan = TimeSpan.FromSeconds(endTime) - TimeSpan.FromSeconds(startTime);

            /// 計測の表示設定
            /// 計測開始の前になるため、計測開始の巻き戻しを表示しない
            if (startTime <= 0)
            {
                // Rewind-start is hidden when the start is at or before 0 s.
                RewindStartVisibility = Visibility.Hidden;
            }
            else
            {
                RewindStartVisibility = Visibility.Visible;
            }
            // Hides the inner nudge buttons when start and end are less than 100 ms apart: 50 ms
            // gives floor(0.5) = 0.
            if (Math.Floor(Math.Abs(measureTimeSpan.TotalMilliseconds / 100)).ToString("0") == "0")
            {
                /// 計測開始と計測終了が同じ位置にあった場合、計測開始の早送りと計測開始の巻き戻りを非表示にする
                ForwardStartVisibility = Visibility.Hidden;
                RewindEndVisibility = Visibility.Hidden;
            }
            else
            {
                ForwardStartVisibility = Visibility.Visible;
                RewindEndVisibility = Visibility.Visible;
            }
            if (endTime >= TotalDurationProperty)
            {
                /// 動画終末を超えた場合、計測終了の早送りを表示しない
                ForwardEndVisibility = Visibility.Hidden;

            }
            else
            {
                ForwardEndVisibility = Visibility.Visible;
            }

            // Clamping runs only when a range is given. An end of 0 with a non-zero start returns
            // here, leaving text and rectangle as they were, and a start past the file length
            // resets to 0.
            if (startTime != 0 || endTime != 0)
            {
                if (endTime == 0) return;
                if (startTime < 0) startTime = 0;
                if (endTime < 0) endTime = 0;
                if (startTime > TotalDurationProperty) startTime = 0;
                if (endTime > TotalDurationProperty) endTime = TotalDurationProperty;
            }

            /// 計測時間の更新
            MeasurementTime =
                string.Format(
                    "{0}{1}:{2}.{3}",
                    measureTimeSpan >= TimeSpan.Zero ? "" : "-",
                    Math.Abs(measureTimeSpan.Minutes).ToString("00"),
                    Math.Abs(measureTimeSpan.Seconds).ToString("00"),
                    Math.Floor(Math.Abs(measureTimeSpan.Milliseconds / 100d)).ToString("0")
                    );
            // The text above shows mm:ss.t with tenths truncated: 12.3–75.68 s is 63.38 s, shown
            // as 01:03.3. The rectangle spans the clamped range in seek-bar pixels.
            MeasurementTimeRectangleLeft = seekBarWidth * (startTime / TotalDurationProperty);
            MeasurementTimeRectangleWidth = seekBarWidth * (endTime / TotalDurationProperty) - MeasurementTimeRectangleLeft;
        
        }
        private void DebugWriteLine(String msg)
        {
            Console.WriteLine(msg);
        }
        #endregion

        #region タイムシフト特有の処理

// ----------------------------------------
// タイムシフト特有の処理
// ----------------------------------------

        /// <summary>
        /// 進むタイムシフトの設定
        /// </summary>
        private void SetForwardShiftEnabled()
        {
            /// 進むタイムシフト回数の算出
            double page = Math.Floor((double)(Math.Abs(ForwardShiftTime) / TimeShiftSpan));
            // Counts shifts with integer division before the cast, e.g. 15 / 5 = 3, so Math.Floor
            // leaves the value unchanged. Up to two shifts keep the button enabled at full
            // opacity; three or more disable it at 0.4.
            switch (page)
            {
                case 0:
                case 1:
                case 2:
                    ForwardTimeShiftOpacity = 1;
                    ForwardTimeShiftEnabled = true;
                    break;
                case 3:
                    ForwardTimeShiftOpacity = 0.4;
                    ForwardTimeShiftEnabled = false;
                    break;
                default:
                    ForwardTimeShiftOpacity = 0.4;
                    ForwardTimeShiftEnabled = false;
                    break;
            }

        }

        /// <summary>
        /// 進むタイムシフトの透過度設定
        /// </summary>
        private void SetForwardShiftOpacity(int currentPosition = 0)
        {
            
            /// 進むタイムシフト回数の算出
            double page = Math.Floor((double)(Math.Abs(ForwardShiftTime) / TimeShiftSpan));
            // Lights as many markers as shifts taken; currentPosition names the band drawn at 0.6,
            // and the default 0 highlights none. Past three shifts all three are drawn at 0.2.
            switch (page)
            {
                case 0:
                    Forward1Opacity = 0;
                    Forward2Opacity = 0;
                    Forward3Opacity = 0;
                    break;
                case 1:
                    Forward1Opacity = GetTimeShiftOpacity(currentPosition, 1);
                    Forward2Opacity = 0;
                    Forward3Opacity = 0;
                    break;
                case 2:
                    Forward1Opacity = GetTimeShiftOpacity(currentPosition, 1);
                    Forward2Opacity = GetTimeShiftOpacity(currentPosition, 2);
                    Forward3Opacity = 0;
                    break;
                case 3:
                    Forward1Opacity = GetTimeShiftOpacity(currentPosition, 1);
                    Forward2Opacity = GetTimeShiftOpacity(currentPosition, 2);
                    Forward3Opacity = GetTimeShiftOpacity(currentPosition, 3);
                    break;
                default:
                    Forward1Opacity = TIME_SHIFT_OPACITY;
                    Forward2Opacity = TIME_SHIFT_OPACITY;
                    Forward3Opacity = TIME_SHIFT_OPACITY;
                    break;
            }
        }

        /// <summary>
        /// 戻すタイムシフトの設定
        /// </summary>
        private void SetRewindShiftEnabled()
        {
            /// 戻すタイムシフト回数の算出
            double page = Math.Floor((double)(Math.Abs(RewindShiftTime) / TimeShiftSpan));
            // Same rule for rewind, using |RewindShiftTime| because that offset is negative.
            switch (page)
            {
                case 0:
                case 1:
                case 2:
                    RewindTimeShiftOpacity = 1;
                    RewindTimeShiftEnabled = true;
                    break;
                case 3:
                    RewindTimeShiftOpacity = 0.4;
                    RewindTimeShiftEnabled = false;
                    break;
                default:
                    RewindTimeShiftOpacity = 0.4;
                    RewindTimeShiftEnabled = false;
                    break;
            }

        }

        /// <summary>
        /// 巻き戻すタイムシフトの透過度設定
        /// </summary>
        private void SetRewindShiftOpacity(int currentPosition = 0)
        {
            /// 戻すタイムシフト回数の算出
            double page = Math.Floor((double)(Math.Abs(RewindShiftTime) / TimeShiftSpan));
            // Mirror of SetForwardShiftOpacity for the rewind markers.
            switch (page)
            {
                case 0:
                    Rewind1Opacity = 0;
                    Rewind2Opacity = 0;
                    Rewind3Opacity = 0;
                    break;
                case 1:
                    Rewind1Opacity = GetTimeShiftOpacity(currentPosition, 1);
                    Rewind2Opacity = 0;
                    Rewind3Opacity = 0;
                    break;
                case 2:
                    Rewind1Opacity = GetTimeShiftOpacity(currentPosition, 1);
                    Rewind2Opacity = GetTimeShiftOpacity(currentPosition, 2);
                    Rewind3Opacity = 0;
                    break;
                case 3:
                    Rewind1Opacity = GetTimeShiftOpacity(currentPosition, 1);
                    Rewind2Opacity = GetTimeShiftOpacity(currentPosition, 2);
                    Rewind3Opacity = GetTimeShiftOpacity(currentPosition, 3);
                    break;
                default:
                    Rewind1Opacity = TIME_SHIFT_OPACITY;
                    Rewind2Opacity = TIME_SHIFT_OPACITY;
                    Rewind3Opacity = TIME_SHIFT_OPACITY;
                    break;
            }
        }

        /// <summary>
        /// 現在地点としてのタイムシフトの透過度設定
        /// </summary>
        private void SetTimeShiftOpacity(int currentPosition = 0)
        {
            // The center marker is target 0, so 0 highlights it and -1 dims it.
            TimeShiftOpacity = GetTimeShiftOpacity(currentPosition, 0);
        }

        /// <summary>
        /// タイムシフトを初期状態に戻すための共通処理
        /// </summary>
        private void ResetTimeShiftCore()
        {
            // Zeroes both offsets and re-enables both buttons, then recomputes from zero counts
            // (side markers cleared, center dimmed), seeks to the element start and refreshes the
            // position.
            RewindShiftTime = 0;
            ForwardShiftTime = 0;
            RewindTimeShiftVisibility = Visibility.Visible;
            ForwardTimeShiftVisibility = Visibility.Visible;
            RewindTimeShiftEnabled = true;
            ForwardTimeShiftEnabled = true;
            RewindTimeShiftOpacity = 1;
            ForwardTimeShiftOpacity = 1;
            SetForwardShiftEnabled();
            SetForwardShiftOpacity();
            SetRewindShiftEnabled();
            SetRewindShiftOpacity();
            SetTimeShiftOpacity(-1);
            SetMediaElementPosition(TimeSpan.FromSeconds(startElementTime + RewindShiftTime));
            SetCurrentPosition();
            ChangedPositionProperty = CurrentPositionProperty;
        }

        /// <summary>
        /// タイムシフトの透過度取得
        /// </summary>
        /// <param name="currentPosition"></param>
        /// <param name="target"></param>
        /// <returns></returns>
        private double GetTimeShiftOpacity(int currentPosition, int target)
        {
            if (currentPosition == target)
                return TIME_SHIFT_ACTIVE_OPACITY;
            return TIME_SHIFT_OPACITY;
        }

        /// <summary>
        /// 現在地点の取得
        /// </summary>
        /// <param name="currentSec"></param>
        private void SetCurrentTimeShift(double currentSec)
        {

            // Assigns the current time to a band. Before the element start it falls into rewind
            // band 1, 2 or 3 by spans, e.g. start 20, span 5, time 13 is band 2 (10 ≤ 13 < 15);
            // past the end into forward bands; inside the range the center marker is highlighted.
            // Times beyond three spans highlight nothing, and a band's marker shows only if that
            // many shifts were taken.
            if (currentSec < startElementTime)
            {
                if (startElementTime - TimeShiftSpan <= currentSec)
                {
                    SetRewindShiftOpacity(1);
                    SetForwardShiftOpacity();
                    SetTimeShiftOpacity(-1);
                }
                else
                {
                    if (startElementTime - 2 * TimeShiftSpan <= currentSec)
                    {
                        SetRewindShiftOpacity(2);
                        SetForwardShiftOpacity();
                        SetTimeShiftOpacity(-1);
                    }
                    else
                    {
                        if (startElementTime - 3 * TimeShiftSpan <= currentSec)
                        {
                            SetRewindShiftOpacity(3);
                            SetForwardShiftOpacity();
                            SetTimeShiftOpacity(-1);
                        }
                        else
                        {
                            SetRewindShiftOpacity();
                            SetForwardShiftOpacity();
                            SetTimeShiftOpacity(-1);
                        }
                    }
                }
            }
            else
            {
                // Past the end, bands count upward: end 40, span 5, time 47 is band 2 (45 < 47 ≤
                // 50).
                if (endElementTime < currentSec)
                {
                    if (endElementTime + TimeShiftSpan >= currentSec)
                    {
                        SetRewindShiftOpacity();
                        SetForwardShiftOpacity(1);
                        SetTimeShiftOpacity(-1);
                    }
                    else
                    {
                        if (endElementTime + 2 * TimeShiftSpan >= currentSec)
                        {
                            SetRewindShiftOpacity();
                            SetForwardShiftOpacity(2);
                            SetTimeShiftOpacity(-1);
                        }
                        else
                        {
                            if (endElementTime + 3 * TimeShiftSpan >= currentSec)
                            {
                                SetRewindShiftOpacity();
                                SetForwardShiftOpacity(3);
                                SetTimeShiftOpacity(-1);
                            }
                            else
                            {
                                SetRewindShiftOpacity();
                                SetForwardShiftOpacity();
                                SetTimeShiftOpacity(-1);
                            }
                        }
                    }
                }
                else
                {
                    SetRewindShiftOpacity();
                    SetForwardShiftOpacity();
                    SetTimeShiftOpacity(0);
                }
            }
        }
        #endregion

        /// <summary>
        /// 再生処理のコアロジック
        /// </summary>
        private void PlayCore()
        {
            // Shared start of playback: sets the flag, shows the pause image, runs the grabber and
            // starts the progress timer, which nothing else starts; callers that need a range call
            // SetPlayTime first.
            isPlaying = true;
            if (imgPause != null)
            {
                PlayBtnSource = imgPause;
            }
            VgPlayer.RunPlayer();
            progressTimer.Start();
        }

    }
}
