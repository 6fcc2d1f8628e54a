/*
 * A WPF view model that runs one VideoGrabberWPF as the visible player and a second, paused
 * VideoGrabberWPF that renders seek-bar preview frames. The view invokes commands whose handlers
 * seek, play, pause, loop a clip range, widen that range in time-shift steps and mark a measured
 * interval, and each handler writes bound properties that the view displays. A 100 ms dispatcher
 * timer polls the player's frame position to refresh times, enforce the loop and light the shift
 * indicators, while a separate timer shows and hides the overlay. The Use* flags take effect when
 * VisibleVideoController or the matching handler next reads them. Once PrepareToClose sets
 * isClosing, nearly every member returns early.
 */
using GalmeVik.Commands;
using GalmeVik.Models;
using GalmeVik.Properties;
using GalmeVik.Views;
using EvderexLib;
using System;
using System.IO;
using System.Threading;
using System.Timers;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Input;
using System.Windows.Media;
using System.Windows.Threading;
using VidGrab;
using VidGrabWPF;

namespace GalmeVik.ViewModels
{
    public class VideoPlayerVgViewModel : ViewModelsBase ,IDisposable
    {
        #region "##### Declare #####"
        /*==================*/
        /* Const            */
        /*==================*/
        private const double TIME_SHIFT_OPACITY = 0.2;      // タイムシフトの表示インディケータの透明度情報（非アクティブ）
        private const double TIME_SHIFT_ACTIVE_OPACITY = 0.6; // タイムシフトの表示インディケータの透明度情報（アクティブ）
        /*==================*/
        /* Local Variable   */
        /*==================*/
        private bool isClosing = false;

        /// <summary>
        /// True from PlayCore until the next Pause or Stop. ChangePlay uses it to toggle.
        /// SetMediaElementPosition copies the position to the slider only while it is false,
        /// because the progress timer is stopped while paused.
        /// </summary>
        private bool isPlaying = false;

        /// <summary>
        /// True while a pointer is pressed on the overlay, from MouseDownOverlay until
        /// MouseUpOverlay or MouseLeaveOverlay. OnOverlayTimerEvent will not hide the overlay while
        /// it is set, and CanMouseMoveOverlay requires it.
        /// </summary>
        private bool isTouching = false;

        /// <summary>
        /// Mirrors SeekBarEventArgs.IsTouching from SeekBarTouchingChanged. While it is set,
        /// SeekBarValueChanged and the progress tick stop writing the player position into the
        /// view, so the user's drag is not overwritten; the seek happens once when the drag ends.
        /// </summary>
        private bool isSliderTouching = false;

        /// <summary>
        /// When true, the progress tick loops playback: reaching EndTime + ForwardShiftTime jumps
        /// back to StartTime + RewindShiftTime. Manual seek-bar use, overlay scrubbing and a
        /// measurement start clear it. SetPlayTime with a forced or nonzero end sets it again, as
        /// do the time-shift commands.
        /// </summary>
        private bool isRepeat = true;

        /// <summary>
        /// Set to true only in the player's opened handler. Most Can* checks and the public
        /// playback methods refuse to act until a file has opened.
        /// </summary>
        private bool isCanPlay = false;

        /// <summary>
        /// True while a pointer drag on the overlay is scrubbing. It is set by the first
        /// MouseMoveOverlay after a press and cleared on release or leave. While it is set, the
        /// preview is shown and MoviePos moves without seeking the player.
        /// </summary>
        private bool isManipulation = false;

        /// <summary>
        /// 計測モード中であることを示すフラグ
        /// </summary>
        private bool isMeasuring = false;

        /// <summary>
        /// 調整モード中であることを示すフラグ
        /// </summary>
        private bool isAdjusting = false;

        /// <summary>
        /// 計測モードのオーバーレイを常時表示する
        /// </summary>
        private bool isMeasuringHold = false;

        private System.Windows.Controls.Image MyPlayerImage;

        /// <summary>
        /// Cached ActualWidth of the preview control from ThumbSizeChanged. It is used to centre
        /// the preview over the slider thumb and to push the preview off-screen when hidden.
        /// </summary>
        private double thumbWidth = 0d;

        /// <summary>
        /// Cached player control width from PlayerSizeChanged; HiddenThumbnail places the preview
        /// beyond it.
        /// </summary>
        private double playerWidth = 0d;

        /// <summary>
        /// Cached seek bar width in pixels. Every rectangle (program, element, measurement) is
        /// seekBarWidth times a fraction of the total duration, and overlay drags turn pixels into
        /// progress by dividing by it. While it is 0, rectangles get zero size and overlay
        /// scrubbing is skipped.
        /// </summary>
        private double seekBarWidth = 0d;

        /// <summary>
        /// Signed sum of horizontal pointer movement since the current overlay drag began. Under 20
        /// px in total there is no scrubbing and no seek on release, which is what separates a tap
        /// from a drag.
        /// </summary>
        private double mouseMoveGap = 0d;

        /// <summary>
        /// Movement accumulated since the last applied scrub step. Once it passes 10 px a step is
        /// applied even if the latest move was small, and it is then zeroed.
        /// </summary>
        private double mouseMoveGapTmp = 0d;

        /// <summary>
        /// Pointer X at the previous MouseMoveOverlay call, used as the baseline for the next
        /// delta.
        /// </summary>
        private double lastMouseX = 0d;

        /// <summary>
        /// Element range in seconds, set by SetElementTime. Time-shift seeks and the arrow
        /// indicators are measured from these bounds, not from StartTime/EndTime.
        /// </summary>
        private double startElementTime = 0d;

        private double endElementTime = 0d;

        /// <summary>
        /// Program range in seconds, set by SetProgramTime. startProgramTime is the zero point for
        /// the current, total and preview time labels, so positions before it display with a minus
        /// sign.
        /// </summary>
        private double startProgramTime = 0d;

        private double endProgramTime = 0d;

        private string thumbnailVideoFile = "";

        /// <summary>
        /// オーバーレイのタイマ
        /// </summary>
        private System.Timers.Timer overlayTimer;

        /// <summary>
        /// 再生時のタイマー
        /// </summary>
        private DispatcherTimer progressTimer;

        /// <summary>
        /// サムネイル用のVideoGrabberWPF
        /// </summary>
        private VidGrabWPF.VideoGrabberWPF ThumbnailVG;

        /// <summary>
        /// プレイヤー用のVideoGrabberWPF
        /// </summary>
        private VidGrabWPF.VideoGrabberWPF PlayerVG;

        private ImageSource imgPlay;

        private ImageSource imgPause;

        /// <summary>
        /// One instance reused for every previous/following request. Only its Request field is
        /// rewritten before OnImmediateElement is raised, so subscribers receive the same object
        /// each time.
        /// </summary>
        private ImmediateElementEventArgs immdElmEventArgs = new ImmediateElementEventArgs(0, 0, 0);

        private System.Windows.Controls.UserControl MyPlayerControl;

        /// <summary>
        /// オーバーレイを使用するか
        /// </summary>
        private bool isUsedOverlay = false;

        /// <summary>
        /// Feature switches set by the Use* methods. The Can* checks read them, and
        /// VisibleVideoController turns them into visibility properties, so changing one affects
        /// the view only after those run.
        /// </summary>
        private bool isUsedMeasuring = false;

        private bool isUsedTimeShift = false;

        private bool isUsedPlayAndPause = false;

        private bool isUsedFastForward = false;

        private bool isUsedSeekBar = false;

        private bool isUsedTouchOperation = false;

        private bool isUsedThumbnail = false;

        private NextRequest nextRequest = NextRequest.Undefined;

        /// <summary>
        /// Creates both timers stopped, wires every command to its handler and CanExecute
        /// predicate, and loads the play/pause icons. It starts all time-shift arrows invisible
        /// with both shift buttons enabled, then builds the two grabbers last.
        /// </summary>
        public VideoPlayerVgViewModel()
        {
            // Overlay auto-hide timer: 2500 ms by default (OverlayTime overrides it),
            // auto-resetting, and disabled until an interaction enables it. As a
            // System.Timers.Timer, it raises Elapsed on a thread-pool thread.
            overlayTimer = new System.Timers.Timer();
            overlayTimer.Elapsed += new System.Timers.ElapsedEventHandler(this.OnOverlayTimerEvent);
            overlayTimer.Interval = 2500d;
            overlayTimer.AutoReset = true;
            overlayTimer.Enabled = false;

            // Progress poll every 100 ms on the dispatcher thread. PlayCore starts it, and Pause,
            // Stop and Play stop it.
            progressTimer = new DispatcherTimer();
            progressTimer.Interval = TimeSpan.FromMilliseconds(100d);
            progressTimer.Tick += new System.EventHandler(this.OnProgressTimerEvent);
            progressTimer.Stop();

            OverlayMouseDownCommand = new DelegateCommand(MouseDownOverlay, CanMouseDownOverlay);
            OverlayMouseUpCommand = new DelegateCommand(MouseUpOverlay, CanMouseUpOverlay);
            OverlayMouseLeaveCommand = new DelegateCommand(MouseLeaveOverlay, CanMouseLeaveOverlay);
            OverlayMouseMoveCommand = new DelegateCommand(MouseMoveOverlay, CanMouseMoveOverlay);
            OverlayManipulationDeltaCommand = new DelegateCommand(OverlayManipulationDelta, CanOverlayManipulationDelta);
            OverlayManipulationCompletedCommand = new DelegateCommand(OverlayManipulationCompleted, CanOverlayManipulationCompleted);
            PlayVideoCommand = new DelegateCommand(ChangePlay, CanPlayVideo);
            FastForwardCommand = new DelegateCommand(FastForward, CanFastForward);
            PreviousRequestCommand = new DelegateCommand(PreviousRequest, CanPreviousRequest);
            FollowingRequestCommand = new DelegateCommand(FollowingRequest, CanFollowingRequest);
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
            ThumbnailLoadedCommand = new DelegateCommand(ThumbnailLoaded, CanThumbnailLoaded);
            PlayerLoadedCommand = new DelegateCommand(PlayerLoaded, CanPlayerLoaded);

            // The play icon shows at first; PlayCore swaps in imgPause, and Pause/Stop swap back.
            imgPlay = BitmapExtensions.ToImageSource(Resources.Play);
            PlayBtnSource = imgPlay;
            imgPause = BitmapExtensions.ToImageSource(Resources.Pause);

            // The middle indicator starts dimmed and all six arrows start at opacity 0. An arrow
            // gains opacity only after a shift step has been taken in its direction.
            TimeShiftOpacity = TIME_SHIFT_OPACITY;
            Rewind1Opacity = 0d;
            Rewind2Opacity = 0d;
            Rewind3Opacity = 0d;
            Forward1Opacity = 0d;
            Forward2Opacity = 0d;
            Forward3Opacity = 0d;
            RewindTimeShiftOpacity = 1d;
            RewindTimeShiftEnabled = true;
            ForwardTimeShiftOpacity = 1d;
            ForwardTimeShiftEnabled = true;

            // Both grabbers exist from construction on, so PlayerVG stays non-null until
            // PrepareToClose clears it.
            InitializePlayerVG();
            InitializeThumbnailVG();
        }

        private string _MediaSource;
        /// <summary>
        /// mp4ファイルの設定
        /// </summary>
        public string MediaSource
        {
            get
            {
                return _MediaSource;
            }
            set
            {
                DebugWriteLine("Setting media source. : " + value);
                // Assigning the current value again is ignored, so there is no reopen and no
                // change notification.
                if (_MediaSource == value)
                    return;
                _MediaSource = value;

                // A non-empty path is opened on the player at once, and OnMediaFailed is raised if
                // OpenPlayer reports failure and the event has subscribers. Null or empty only
                // clears the player's file name. isCanPlay is set later by the player's opened
                // event, not here.
                if (this.PlayerVG != null) {
                    if (value != null && value != "") {
                        PlayerVG.PlayerFileName = value;
                        if (!PlayerVG.OpenPlayer() && this.OnMediaFailed != null) {
                            this.OnMediaFailed(this, EventArgs.Empty);
                        }
                    } else {
                        PlayerVG.PlayerFileName = null;
                    }
                }
                // The preview grabber gets the same path even when PlayerVG is null. It loads the
                // file only if UseThumbnail(true) was called beforehand.
                SetThumbnailVideoFile(value);

                OnPropertyChanged("MediaSource");
            }
        }

        private Visibility _PlayAndPauseVisivility;
        /// <summary>
        /// 再生／一時停止アイコンの表示状態
        /// </summary>
        public Visibility PlayAndPauseVisivility
        {
            get
            {
                return _PlayAndPauseVisivility;
            }
            set
            {
                _PlayAndPauseVisivility = value;
                OnPropertyChanged("PlayAndPauseVisivility");
            }
        }

        private Visibility _FastForwardVisivility;
        /// <summary>
        /// 早送りアイコンの表示状態
        /// </summary>
        public Visibility FastForwardVisivility
        {
            get
            {
                return _FastForwardVisivility;
            }
            set
            {
                _FastForwardVisivility = value;
                OnPropertyChanged("FastForwardVisivility");
            }
        }

        private ImageSource _PlayBtnSource;
        /// <summary>
        /// 再生ボタンのイメージソース
        /// </summary>
        public ImageSource PlayBtnSource
        {
            get
            {
                return _PlayBtnSource;
            }
            set
            {
                _PlayBtnSource = value;
                OnPropertyChanged("PlayBtnSource");
            }
        }

        private Visibility _PreviousBtnVisivility;
        /// <summary>
        /// 前ボタンの表示状態
        /// </summary>
        public Visibility PreviousBtnVisivility
        {
            get
            {
                return _PreviousBtnVisivility;
            }
            set
            {
                _PreviousBtnVisivility = value;
                OnPropertyChanged("PreviousBtnVisivility");
            }
        }

        private Visibility _FollowingBtnVisivility;
        /// <summary>
        /// 後ボタンの表示状態
        /// </summary>
        public Visibility FollowingBtnVisivility
        {
            get
            {
                return _FollowingBtnVisivility;
            }
            set
            {
                _FollowingBtnVisivility = value;
                OnPropertyChanged("FollowingBtnVisivility");
            }
        }

        private double _TotalDurationProperty = 0d;
        /// <summary>
        /// トータル再生時間
        /// </summary>
        public double TotalDurationProperty
        {
            get
            {
                return _TotalDurationProperty;
            }
            set
            {
                _TotalDurationProperty = value;
                OnPropertyChanged("TotalDurationProperty");
            }
        }

        /// <summary>
        /// Current position in seconds. SetCurrentPosition writes it from the player, and
        /// SetCurrentProgress writes it from a fraction during drags. Its setter raises no change
        /// notification; many handlers copy it into ChangedPositionProperty.
        /// </summary>
        private double _CurrentPositionProperty = 0d;
        /// <summary>
        /// 再生中の位置情報
        /// </summary>
        public double CurrentPositionProperty
        {
            get
            {
                return _CurrentPositionProperty;
            }
            set
            {
                _CurrentPositionProperty = value;
            }
        }

        private Visibility _OverlayVisivility;
        /// <summary>
        /// オーバーレイの表示状態
        /// </summary>
        public Visibility OverlayVisivility
        {
            get
            {
                return _OverlayVisivility;
            }
            // When the overlay feature is off, any assignment is forced to Hidden, so callers can
            // request Visible without checking isUsedOverlay.
            set
            {
                if (isUsedOverlay) {
                    _OverlayVisivility = value;
                    OnPropertyChanged("OverlayVisivility");
                } else {
                    _OverlayVisivility = Visibility.Hidden;
                    OnPropertyChanged("OverlayVisivility");
                }
            }
        }

        private int _OrverlayTime = 0;
        /// <summary>
        /// オーバーレイの表示時間
        /// </summary>
        public int OverlayTime
        {
            get
            {
                return _OrverlayTime;
            }
            // The value goes straight to overlayTimer.Interval in milliseconds.
            // System.Timers.Timer rejects an interval of zero or less with an exception.
            set
            {
                _OrverlayTime = value;
                overlayTimer.Interval = value;
                OnPropertyChanged("OverlayTime");
            }
        }

        private Visibility _SeekBarVisibility;
        /// <summary>
        /// シークバーの表示設定
        /// </summary>
        public Visibility SeekBarVisibility
        {
            get
            {
                return _SeekBarVisibility;
            }
            set
            {
                _SeekBarVisibility = value;
                OnPropertyChanged("SeekBarVisibility");
            }
        }

        /// <summary>
        /// Total length as TimeSpan ticks, truncated to whole seconds in the opened handler; for
        /// example, 125.7 s becomes 1,250,000,000 ticks.
        /// </summary>
        private long _Duration = 0;
        /// <summary>
        /// 再生時間の総時間
        /// </summary>
        public long Duration
        {
            get
            {
                return _Duration;
            }
            set
            {
                if (this._Duration == value) {
                    return; ;
                }

                _Duration = value;
                OnPropertyChanged("Duration");
            }
        }

        /// <summary>
        /// Current position as TimeSpan ticks. SetCurrentPosition truncates it to whole seconds,
        /// while SetCurrentProgress sets Duration times the fraction without truncating.
        /// </summary>
        private long _Position = 0;
        /// <summary>
        /// シークバーでの再生位置情報
        /// </summary>
        public long Position
        {
            get
            {
                return _Position;
            }
            set
            {
                if (this._Position == value) {
                    return;
                }

                _Position = value;
                OnPropertyChanged("Position");
            }
        }

        /// <summary>
        /// Progress fraction from 0 to 1. MouseUpOverlay and MouseLeaveOverlay multiply it by the
        /// total seconds to seek, and overlay scrubbing adds pixel-derived deltas to it.
        /// </summary>
        private double _MoviePos = 0d;
        /// <summary>
        /// 再生時間の割合情報(0～1)
        /// </summary>
        public double MoviePos
        {
            get
            {
                return _MoviePos;
            }
            set
            {
                if (this._MoviePos == value) {
                    return;
                }

                _MoviePos = value;
                OnPropertyChanged("MoviePos");
            }
        }

        /// <summary>
        /// Program rectangle position in seek bar pixels, set by SetProgramTimeRectangle.
        /// </summary>
        private double _ProgramTimeRectangleLeft = 0d;
        /// <summary>
        /// シークバーのプログラム枠情報
        /// </summary>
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

        private double _ProgramTimeRectangleWidth = 0d;
        /// <summary>
        /// シークバーのプログラム枠情報
        /// </summary>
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

        /// <summary>
        /// Element rectangle position in seek bar pixels, set by SetElementTime.
        /// </summary>
        private double _ElmRectangleLeft = 0d;
        /// <summary>
        /// シークバーのエレメント枠情報
        /// </summary>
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

        private double _ElmRectangleWidth = 0d;
        /// <summary>
        /// シークバーのエレメント枠情報
        /// </summary>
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

        /// <summary>
        /// Position pushed to the slider. The progress tick writes the player position every 100 ms
        /// unless an overlay drag is active, and seek handlers copy CurrentPositionProperty into it
        /// so the slider moves while paused.
        /// </summary>
        private double _ChangedPositionProperty = 0d;
        /// <summary>
        /// 調整開始・終了時刻変更の情報
        /// </summary>
        public double ChangedPositionProperty
        {
            get
            {
                return _ChangedPositionProperty;
            }
            set
            {
                _ChangedPositionProperty = value;
                OnPropertyChanged("ChangedPositionProperty");
            }
        }

        private bool _IsUsedSeekBarTouchOperation = false;
        /// <summary>
        /// シークバーのタッチ操作を使用するか
        /// </summary>
        public bool IsUsedSeekBarTouchOperation
        {
            get
            {
                return _IsUsedSeekBarTouchOperation;
            }
            set
            {
                _IsUsedSeekBarTouchOperation = value;
                OnPropertyChanged("IsUsedSeekBarTouchOperation");
            }
        }

        private string _CurrentThumbTime;
        /// <summary>
        /// 現在シークしている時刻の文字列情報
        /// </summary>
        public string CurrentThumbTime
        {
            get
            {
                return _CurrentThumbTime;
            }
            set
            {
                _CurrentThumbTime = value;
                OnPropertyChanged("CurrentThumbTime");
            }
        }

        private string _CurrentPlayTime;
        /// <summary>
        /// 現在の再生時刻の文字列情報
        /// </summary>
        public string CurrentPlayTime
        {
            get
            {
                return _CurrentPlayTime;
            }
            set
            {
                _CurrentPlayTime = value;
                OnPropertyChanged("CurrentPlayTime");
            }
        }

        private string _TotalPlayTime;
        /// <summary>
        /// 総再生時刻
        /// </summary>
        public string TotalPlayTime
        {
            get
            {
                return _TotalPlayTime;
            }
            set
            {
                _TotalPlayTime = value;
                OnPropertyChanged("TotalPlayTime");
            }
        }

        /// <summary>
        /// Loop start in seconds; the progress tick jumps back to StartTime + RewindShiftTime. It
        /// is written by SetPlayTime and, while looping, by SetElementTime.
        /// </summary>
        private double _StartTime = 0d;
        /// <summary>
        /// クリップ再生時の開始位置情報
        /// </summary>
        public double StartTime
        {
            get
            {
                return _StartTime;
            }
            set
            {
                _StartTime = value;
                OnPropertyChanged("StartTime");
            }
        }

        /// <summary>
        /// Loop end in seconds. A value of 0 disables the loop check in OnProgressTimerEvent even
        /// while isRepeat is true.
        /// </summary>
        private double _EndTime = 0d;
        /// <summary>
        /// クリップ再生時の終了位置情報
        /// </summary>
        public double EndTime
        {
            get
            {
                return _EndTime;
            }
            set
            {
                _EndTime = value;
                OnPropertyChanged("EndTime");
            }
        }

        private ImageSource _ThumbnailImageSource;
        /// <summary>
        /// サムネイル表示部分の表示イメージ情報
        /// </summary>
        public ImageSource ThumbnailImageSource
        {
            get
            {
                return _ThumbnailImageSource;
            }
            set
            {
                if (this._ThumbnailImageSource == value) {
                    return;
                }

                _ThumbnailImageSource = value;
                OnPropertyChanged("ThumbnailImageSource");
            }
        }

        /// <summary>
        /// Preview X in seek bar pixels. The seek bar handlers clamp it to [0, seekBarWidth −
        /// thumbWidth], and HiddenThumbnail moves it far to the right.
        /// </summary>
        private double _ThumbX = 0d;
        /// <summary>
        /// サムネイルの表示Ｘ位置情報
        /// </summary>
        public double ThumbX
        {
            get
            {
                return _ThumbX;
            }
            set
            {
                if (this._ThumbX == value) {
                    return;
                }

                _ThumbX = value;
                OnPropertyChanged("ThumbX");
            }
        }

        private Visibility _ThumbVisivility;
        /// <summary>
        /// サムネイルの表示状態
        /// </summary>
        public Visibility ThumbVisivility
        {
            get
            {
                return _ThumbVisivility;
            }
            set
            {
                _ThumbVisivility = value;
                OnPropertyChanged("ThumbVisivility");
            }
        }

        private ImageSource _PlayerImageSource;
        /// <summary>
        /// プレイヤーの表示イメージ
        /// </summary>
        public ImageSource PlayerImageSource
        {
            get
            {
                return _PlayerImageSource;
            }
            set
            {
                if (this._PlayerImageSource == value) {
                    return;
                }

                _PlayerImageSource = value;
                OnPropertyChanged("PlayerImageSource");
            }
        }

        private double _MeasuringHoldOpacity = 0;
        /// <summary>
        /// 計測モード中のオーバーレイが常時表示のときの透明度情報
        /// </summary>
        public double MeasuringHoldOpacity
        {
            get
            {
                return _MeasuringHoldOpacity;
            }
            set
            {
                _MeasuringHoldOpacity = value;
                OnPropertyChanged("MeasuringHoldOpacity");
            }
        }

        private Visibility _MeasuringModeVisibility;
        /// <summary>
        /// タイマ情報の表示状態
        /// </summary>
        public Visibility MeasuringModeVisibility
        {
            get
            {
                return _MeasuringModeVisibility;
            }
            set
            {
                _MeasuringModeVisibility = value;
                OnPropertyChanged("MeasuringModeVisibility");
            }
        }

        private Visibility _TimeMeasurementVisibility;
        /// <summary>
        /// 計測スタートボタンの表示状態
        /// </summary>
        public Visibility TimeMeasurementVisibility
        {
            get
            {
                return _TimeMeasurementVisibility;
            }
            set
            {
                _TimeMeasurementVisibility = value;
                OnPropertyChanged("TimeMeasurementVisibility");
            }
        }

        private Visibility _TimeAdjustmentVisibility;
        /// <summary>
        /// 調整ボタンの表示状態
        /// </summary>
        public Visibility TimeAdjustmentVisibility
        {
            get
            {
                return _TimeAdjustmentVisibility;
            }
            set
            {
                _TimeAdjustmentVisibility = value;
                OnPropertyChanged("TimeAdjustmentVisibility");
            }
        }

        /// <summary>
        /// Measured interval start in seconds. It takes the player position at measurement start
        /// and is then nudged in 0.1 s steps while adjusting.
        /// </summary>
        private double _MeasurementStartTime;
        /// <summary>
        /// 測定開始位置情報
        /// </summary>
        public double MeasurementStartTime
        {
            get
            {
                return _MeasurementStartTime;
            }
            set
            {
                _MeasurementStartTime = value;
                OnPropertyChanged("MeasurementStartTime");
            }
        }

        private double _MeasurementEndTime;
        /// <summary>
        /// 測定終了位置情報
        /// </summary>
        public double MeasurementEndTime
        {
            get
            {
                return _MeasurementEndTime;
            }
            set
            {
                _MeasurementEndTime = value;
                OnPropertyChanged("MeasurementEndTime");
            }
        }

        private double _MeasurementTimeRectangleLeftt;
        /// <summary>
        /// 測定の区間を表す左ポイント情報
        /// </summary>
        public double MeasurementTimeRectangleLeft
        {
            get
            {
                return _MeasurementTimeRectangleLeftt;
            }
            set
            {
                _MeasurementTimeRectangleLeftt = value;
                OnPropertyChanged("MeasurementTimeRectangleLeft");
            }
        }

        private double _MeasurementTimeRectangleWidth;
        /// <summary>
        /// 測定の区間を表す幅ポイント情報
        /// </summary>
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

        private string _MeasurementTime;
        /// <summary>
        /// 測定時刻情報
        /// </summary>
        public string MeasurementTime
        {
            get
            {
                return _MeasurementTime;
            }
            set
            {
                _MeasurementTime = value;
                OnPropertyChanged("MeasurementTime");
            }
        }
        
        private Visibility _RewindStartVisibility;
        /// <summary>
        /// start戻し時間表示
        /// </summary>
        public Visibility RewindStartVisibility
        {
            get
            {
                return _RewindStartVisibility;
            }
            set
            {
                _RewindStartVisibility = value;
                OnPropertyChanged("RewindStartVisibility");
            }
        }

        private Visibility _ForwardStartVisibility;
        /// <summary>
        /// start送り時間表示状態
        /// </summary>
        public Visibility ForwardStartVisibility
        {
            get
            {
                return _ForwardStartVisibility;
            }
            set
            {
                _ForwardStartVisibility = value;
                OnPropertyChanged("ForwardStartVisibility");
            }
        }

        private Visibility _RewindEndVisibility;
        /// <summary>
        /// end戻し時間表示状態
        /// </summary>
        public Visibility RewindEndVisibility
        {
            get
            {
                return _RewindEndVisibility;
            }
            set
            {
                _RewindEndVisibility = value;
                OnPropertyChanged("RewindEndVisibility");
            }
        }

        private Visibility _ForwardEndVisibility;
        /// <summary>
        /// end送り時間表示状態
        /// </summary>
        public Visibility ForwardEndVisibility
        {
            get
            {
                return _ForwardEndVisibility;
            }
            set
            {
                _ForwardEndVisibility = value;
                OnPropertyChanged("ForwardEndVisibility");
            }
        }

        private Visibility _TimeShiftVisibility;
        /// <summary>
        /// タイムシフトボタンの表示状態
        /// </summary>
        public Visibility TimeShiftVisibility
        {
            get
            {
                return _TimeShiftVisibility;
            }
            set
            {
                _TimeShiftVisibility = value;
                OnPropertyChanged("TimeShiftVisibility");
            }
        }

        private Visibility _RewindTimeShiftVisibility;
        /// <summary>
        /// Rewindタイムシフトボタンの表示状態
        /// </summary>
        public Visibility RewindTimeShiftVisibility
        {
            get
            {
                return _RewindTimeShiftVisibility;
            }
            set
            {
                _RewindTimeShiftVisibility = value;
                OnPropertyChanged("RewindTimeShiftVisibility");
            }
        }

        private Visibility _ForwardTimeShiftVisibility;
        /// <summary>
        /// Forwordタイムシフトボタンの表示状態
        /// </summary>
        public Visibility ForwardTimeShiftVisibility
        {
            get
            {
                return _ForwardTimeShiftVisibility;
            }
            set
            {
                _ForwardTimeShiftVisibility = value;
                OnPropertyChanged("ForwardTimeShiftVisibility");
            }
        }

        private double _RewindTimeShiftOpacity;
        /// <summary>
        /// Rewindタイムシフトボタンの透明度
        /// </summary>
        public double RewindTimeShiftOpacity
        {
            get
            {
                return _RewindTimeShiftOpacity;
            }
            set
            {
                _RewindTimeShiftOpacity = value;
                OnPropertyChanged("RewindTimeShiftOpacity");
            }
        }
        private double _ForwardTimeShiftOpacity;
        /// <summary>
        /// 早送りタイムシフトボタンの透明度
        /// </summary>
        public double ForwardTimeShiftOpacity
        {
            get
            {
                return _ForwardTimeShiftOpacity;
            }
            set
            {
                _ForwardTimeShiftOpacity = value;
                OnPropertyChanged("ForwardTimeShiftOpacity");
            }
        }

        private bool _RewindTimeShiftEnabled;
        /// <summary>
        /// Rewindタイムシフトボタンの有効状態
        /// </summary>
        public bool RewindTimeShiftEnabled
        {
            get
            {
                return _RewindTimeShiftEnabled;
            }
            set
            {
                _RewindTimeShiftEnabled = value;
                OnPropertyChanged("RewindTimeShiftEnabled");
            }
        }
        /// <summary>
        /// 早送りタイムシフトボタンの有効状態
        /// </summary>
        private bool _ForwardTimeShiftEnabled;
        public bool ForwardTimeShiftEnabled
        {
            get
            {
                return _ForwardTimeShiftEnabled;
            }
            set
            {
                _ForwardTimeShiftEnabled = value;
                OnPropertyChanged("ForwardTimeShiftEnabled");
            }
        }

        /// <summary>
        /// Seconds by which the loop start is extended backwards: zero or negative, dropping by
        /// TimeShiftSpan per RewindTimeShift press. SetElementTime and ResetTimeShiftCore zero it.
        /// </summary>
        private int _RewindShiftTime;
        /// <summary>
        /// Rewindタイムシフトの秒数
        /// </summary>
        public int RewindShiftTime
        {
            get
            {
                return _RewindShiftTime;
            }
            set
            {
                _RewindShiftTime = value;
                OnPropertyChanged("RewindShiftTime");
            }
        }

        /// <summary>
        /// Seconds by which the loop end is extended forwards, growing by TimeShiftSpan per
        /// ForwardTimeShift press.
        /// </summary>
        private int _ForwardShiftTime;
        /// <summary>
        /// 早送りタイムシフトの秒数
        /// </summary>
        public int ForwardShiftTime
        {
            get
            {
                return _ForwardShiftTime;
            }
            set
            {
                _ForwardShiftTime = value;
                OnPropertyChanged("ForwardShiftTime");
            }
        }

        private string _ElementTime;
        /// <summary>
        /// エレメントビューでの再生時刻
        /// </summary>
        public string ElementTime
        {
            get
            {
                return _ElementTime;
            }
            set
            {
                _ElementTime = value;
                OnPropertyChanged("ElementTime");
            }
        }

        /// <summary>
        /// Seconds per shift step. It starts at 0 and is the integer divisor in the Set*Shift*
        /// methods. SetTimeShiftSpan (which keeps it at least 1) must therefore run before any path
        /// reaches ResetTimeShiftCore or a shift command.
        /// </summary>
        private int _TimeShiftSpan;
        /// <summary>
        /// タイムシフトボタンの押下時の加算秒数
        /// </summary>
        public int TimeShiftSpan
        {
            get
            {
                return _TimeShiftSpan;
            }
            set
            {
                _TimeShiftSpan = value;
                OnPropertyChanged("TimeShiftSpan");
            }
        }

        /// <summary>
        /// Rewind arrows 1 to 3, with the Forward set below working the same way. 0 means the arrow
        /// is not shown, 0.2 means inactive, and 0.6 marks the arrow matching the current position;
        /// SetRewindShiftOpacity and SetForwardShiftOpacity assign these.
        /// </summary>
        private double _Rewind3Opacity;
        /// <summary>
        /// 重ね矢印の透明度（Rewind）
        /// </summary>
        public double Rewind3Opacity
        {
            get
            {
                return _Rewind3Opacity;
            }
            set
            {
                _Rewind3Opacity = value;
                OnPropertyChanged("Rewind3Opacity");
            }
        }

        private double _Rewind2Opacity;
        /// <summary>
        /// 重ね矢印の透明度（Rewind）
        /// </summary>
        public double Rewind2Opacity
        {
            get
            {
                return _Rewind2Opacity;
            }
            set
            {
                _Rewind2Opacity = value;
                OnPropertyChanged("Rewind2Opacity");
            }
        }

        private double _Rewind1Opacity;
        /// <summary>
        /// 重ね矢印の透明度（Rewind）
        /// </summary>
        public double Rewind1Opacity
        {
            get
            {
                return _Rewind1Opacity;
            }
            set
            {
                _Rewind1Opacity = value;
                OnPropertyChanged("Rewind1Opacity");
            }
        }

        /// <summary>
        /// Middle indicator opacity. With the time-shift feature on, SetCurrentTimeShift makes it
        /// 0.6 while playback is inside the element range and 0.2 otherwise.
        /// </summary>
        private double _TimeShiftOpacity;
        /// <summary>
        /// タイムシフトボタンの透明度
        /// </summary>
        public double TimeShiftOpacity
        {
            get
            {
                return _TimeShiftOpacity;
            }
            set
            {
                _TimeShiftOpacity = value;
                OnPropertyChanged("TimeShiftOpacity");
            }
        }

        private double _Forward3Opacity;
        /// <summary>
        /// 重ね矢印の透明度（Forward）
        /// </summary>
        public double Forward3Opacity
        {
            get
            {
                return _Forward3Opacity;
            }
            set
            {
                _Forward3Opacity = value;
                OnPropertyChanged("Forward3Opacity");
            }
        }

        private double _Forward2Opacity;
        /// <summary>
        /// 重ね矢印の透明度（Forward）
        /// </summary>
        public double Forward2Opacity
        {
            get
            {
                return _Forward2Opacity;
            }
            set
            {
                _Forward2Opacity = value;
                OnPropertyChanged("Forward2Opacity");
            }
        }

        private double _Forward1Opacity;
        /// <summary>
        /// 重ね矢印の透明度（Forward）
        /// </summary>
        public double Forward1Opacity
        {
            get
            {
                return _Forward1Opacity;
            }
            set
            {
                _Forward1Opacity = value;
                OnPropertyChanged("Forward1Opacity");
            }
        }

        /// <summary>
        /// オーバーレイに対して、マウスダウンが行われた場合の動作定義
        /// </summary>
        public ICommand OverlayMouseDownCommand
        {
            get;
            private set;
        }
        // eventArgs = MouseButtonEventArgs
        private void MouseDownOverlay(object param)
        {
            // A press cancels any pending auto-hide and keeps the overlay visible; isTouching
            // stays set until release or leave.
            overlayTimer.Enabled = false;
            isTouching = true;
            this.OverlayVisivility = System.Windows.Visibility.Visible;
        }
        /// <summary>
        /// Presses are ignored before a file has opened or when the overlay feature is off.
        /// </summary>
        private bool CanMouseDownOverlay(object param)
        {
            if (isClosing)
                return false;

            if (!isCanPlay)
                return false;

            if (!isUsedOverlay)
                return false;

            return true;
        }

        /// <summary>
        /// オーバーレイに対して、マウスアップが行われた場合の動作定義
        /// </summary>
        public ICommand OverlayMouseUpCommand
        {
            get;
            private set;
        }
        // eventArgs = MouseButtonEventArgs
        private void MouseUpOverlay(object param)
        {
            // Ends an overlay press. With touch operation on, a drag of more than 20 px in total
            // seeks the player to the scrubbed MoviePos; smaller movement counts as a tap and only
            // resets the drag state. Example: in a 120 s file, MoviePos 0.25 after scrubbing seeks
            // to 30 s.
            if (PlayerVG == null)
                return;
            if (PlayerVG.PlayerFileName == null)
                return;

            if (!isCanPlay)
                return;

            if (!isUsedOverlay)
                return;

            double totalSec = PlayerVG.PlayerFrameCount / PlayerVG.PlayerFrameRate;

            /* タッチ操作が使用中の場ごと */
            if (isUsedTouchOperation) {
                if (isManipulation) {
                    if (Math.Abs(mouseMoveGap) > 20d) {
                        SetMediaElementPosition(TimeSpan.FromSeconds(MoviePos * totalSec));
                        SetCurrentProgress(MoviePos);
                    }
                    HiddenThumbnail();
                    isManipulation = false;
                    mouseMoveGap = 0d;
                    mouseMoveGapTmp = 0d;
                    lastMouseX = 0d;
                }
            }

            // Auto-hide restarts only outside measuring. With the measuring feature on, or a
            // measurement or adjustment active, the overlay stays as it is.
            isTouching = false;

            if (!isUsedMeasuring) {
                if (!isMeasuring && !isAdjusting) {
                    overlayTimer.Enabled = true;
                }
            }
        }
        /// <summary>
        /// Release is accepted whenever the view model is not closing; the handler's own checks
        /// decide whether anything happens.
        /// </summary>
        private bool CanMouseUpOverlay(object param)
        {
            if (isClosing)
                return false;

            return true;
        }

        /// <summary>
        /// オーバーレイに対して、マウスをオーバーレイの外部に移動した場合の動作定義
        /// </summary>
        public ICommand OverlayMouseLeaveCommand
        {
            get;
            private set;
        }
        // eventArgs = MouseEventArgs
        private void MouseLeaveOverlay(object param)
        {
            if (PlayerVG == null)
                return;
            if (PlayerVG.PlayerFileName == null)
                return;

            // Same finish as MouseUpOverlay, so a drag that leaves the overlay still commits its
            // seek. CanMouseLeaveOverlay limits this path to touch operation being enabled.
            double totalSec = PlayerVG.PlayerFrameCount / PlayerVG.PlayerFrameRate;

            if (isManipulation) {
                if (Math.Abs(mouseMoveGap) > 20d) {
                    SetMediaElementPosition(TimeSpan.FromSeconds(MoviePos * totalSec));
                    SetCurrentProgress(MoviePos);
                }
                HiddenThumbnail();
                isManipulation = false;
                mouseMoveGapTmp = 0d;
                mouseMoveGap = 0d;
                lastMouseX = 0d;
            }

            isTouching = false;

            if (!isUsedMeasuring) {
                if (!isMeasuring && !isAdjusting) {
                    overlayTimer.Enabled = true;
                }
            }
        }
        private bool CanMouseLeaveOverlay(object param)
        {
            if (isClosing)
                return false;

            if (!isCanPlay)
                return false;

            if (!isUsedOverlay)
                return false;

            if (!isUsedTouchOperation)
                return false;

            return true;
        }

        /// <summary>
        /// オーバーレイに対して、マウスの移動が行われた場合の動作定義
        /// </summary>
        public ICommand OverlayMouseMoveCommand
        {
            get;
            set;
        }

        // eventArgs = MouseEventArgs
        public void MouseMoveOverlay(object param)
        {
            // param must be object[] {sender, MouseEventArgs}. Any other shape makes the cast
            // fail, and the move is ignored.
            object sender;
            MouseEventArgs eventArgs;

            try {
                object[] objs = (object[])param;
                sender = objs[0];
                eventArgs = (MouseEventArgs)objs[1];
            } catch {
                return;
            }

            // Position relative to the window root (GetPosition(null)); only the horizontal part
            // is used.
            Point p = eventArgs.GetPosition(null);

            // The first move after a press only records the baseline and marks a drag; scrubbing
            // starts from the next move.
            if (!isManipulation) {
                /*
                 * ドラッグ中はTOuchDeltaは発火しない
                 * タッチパネル搭載モニターでないと発火しない
                 */

                isManipulation = true;
                lastMouseX = p.X;

            } else {
                // x is the delta since the previous move, and both accumulators grow by it.
                // Scrubbing starts only after the total passes 20 px. From then on, a step is
                // applied when this move exceeds 6 px or the pending sum exceeds 10 px.
                double x = p.X - lastMouseX;
                mouseMoveGap += x;
                mouseMoveGapTmp += x;
                if (seekBarWidth > 0d) {
                    // Pixels become a fraction of the bar, added to MoviePos. Example: with a 400
                    // px bar and MoviePos 0.5, an 8 px move after 24 px in total gives a ratio of
                    // 0.52. Ratios outside 0 to 1 are skipped. Only the view state moves here; the
                    // player seeks on release. The ratio uses only this move's x, while
                    // mouseMoveGapTmp just decides when to apply and is zeroed afterwards.
                    double progress = x / seekBarWidth;
                    double ratio = MoviePos + progress;
                    if (Math.Abs(mouseMoveGap) > 20d) {
                        if (Math.Abs(x) > 6d || Math.Abs(mouseMoveGapTmp) > 10d) {
                            isRepeat = false;

                            /* 取得した移動量を元にした動作なのでどちらの方向でも-＞+＝0 */
                            if (0d <= ratio && ratio <= 1d)
                                SetCurrentProgress(ratio);
                            
                            mouseMoveGapTmp = 0d;
                        }
                    }
                }
                lastMouseX = p.X;
            }
        }
        /// <summary>
        /// Moves count only while the overlay is pressed, the seek bar is not being dragged, and
        /// both the overlay and touch operation features are on.
        /// </summary>
        private bool CanMouseMoveOverlay(object param)
        {
            if (isClosing)
                return false;

            if (!isTouching)
                return false;

            if (isSliderTouching)
                return false;

            if (!isUsedOverlay)
                return false;

            if (!isUsedTouchOperation)
                return false;

            return true;
        }

        /// <summary>
        /// オーバーレイに対して、制御された領域内を移動した場合の動作定義
        /// </summary>
        public ICommand OverlayManipulationDeltaCommand
        {
            get;
            set;
        }
        /*
         * wpf touchdeltaはタッチデバイスを使用していないと発火しない
         */

        public void OverlayManipulationDelta(object param)
        {
        }
        private bool CanOverlayManipulationDelta(object param)
        {
            if (isClosing)
                return false;

            if (!isUsedOverlay)
                return false;

            return true;
        }

        /// <summary>
        /// オーバーレイに対して、制御された操作が完了した場合の動作定義
        /// </summary>
        public ICommand OverlayManipulationCompletedCommand
        {
            get;
            set;
        }

        public void OverlayManipulationCompleted(object param)
        {
        }
        private bool CanOverlayManipulationCompleted(object param)
        {
            if (isClosing)
                return false;

            if (!isUsedOverlay)
                return false;

            return true;
        }

        /// <summary>
        /// 再生／一時停止の切り替えのコマンドラインバインド
        /// </summary>
        public ICommand PlayVideoCommand
        {
            get;
            private set;
        }
        /// <summary>
        /// Toggles playback. Resuming outside [StartTime, EndTime] drops looping and plays to the
        /// end. Inside the range, an active loop keeps its bounds through Play(now, EndTime);
        /// otherwise playback runs to the end. Example: with a 10 to 20 s loop, paused at 25 s,
        /// Play(25, 0) resets StartTime to 25 and EndTime to the total.
        /// </summary>
        private void ChangePlay(object param)
        {
            if (PlayerVG == null)
                return;
            if (PlayerVG.PlayerFileName == null)
                return;

            if (this.isPlaying) {
                Pause();
            } else {
                // Position in seconds is the frame index divided by the frame rate, the conversion
                // used throughout this class.
                double nowPosision = PlayerVG.PlayerFramePosition / PlayerVG.PlayerFrameRate;
                if (nowPosision < StartTime || EndTime < nowPosision) {
                    this.isRepeat = false;
                    Play(nowPosision, 0d, false);
                } else {
                    if (this.isRepeat) {
                        Play(nowPosision, EndTime);
                    } else {
                        Play(nowPosision, 0d);
                    }
                }
            }
        }
        private bool CanPlayVideo(object param)
        {
            if (isClosing)
                return false;

            bool isAvailable = false;

            if (this.PlayerVG != null && isCanPlay) {
                isAvailable = true;
            }
            return isAvailable;
        }

        /// <summary>
        /// 早送りのコマンドラインバインド
        /// </summary>
        public ICommand FastForwardCommand
        {
            get;
            private set;
        }
        private void FastForward(object param)
        {
            if (PlayerVG == null)
                return;
            if (PlayerVG.PlayerFileName == null)
                return;

            // Sets a fast-seek ratio of 8 before asking the player to fast-forward. It changes
            // neither isPlaying nor the progress timer.
            PlayerVG.PlayerFastSeekSpeedRatio = 8;
            PlayerVG.FastForwardPlayer();
        }
        private bool CanFastForward(object param)
        {
            if (isClosing)
                return false;

            bool isAvailable = false;

            if (this.PlayerVG != null && isCanPlay) {
                isAvailable = true;
            }
            return isAvailable;
        }

        /// <summary>
        /// 前コンテンツに切り替えのコマンドラインバインド
        /// </summary>
        public ICommand PreviousRequestCommand
        {
            get;
            private set;
        }
        private void PreviousRequest(object param)
        {
            // The shared args instance gets its Request set to its own Previous value, then
            // OnImmediateElement is raised so the host can switch content.
            this.immdElmEventArgs.Request = this.immdElmEventArgs.Previous;
            this.OnImmediateElement(this, this.immdElmEventArgs);
        }
        private bool CanPreviousRequest(object param)
        {
            if (isClosing)
                return false;

            return true;
        }

        /// <summary>
        /// 後コンテンツに切り替えのコマンドラインバインド
        /// </summary>
        public ICommand FollowingRequestCommand
        {
            get;
            private set;
        }
        private void FollowingRequest(object param)
        {
            // Same as PreviousRequest, using the Following value.
            this.immdElmEventArgs.Request = this.immdElmEventArgs.Following;
            this.OnImmediateElement(this, this.immdElmEventArgs);
        }
        private bool CanFollowingRequest(object param)
        {
            if (isClosing)
                return false;

            return true;
        }

        /// <summary>
        /// ソースを更新した時のコマンドラインバインド
        /// </summary>
        public ICommand SourceUpdatedCommand
        {
            get;
            set;
        }
        public void SourceUpdated(object param)
        {
        }
        private bool CanSourceUpdated(object param)
        {
            if (isClosing)
                return false;

            return true;
        }

        /// <summary>
        /// グリッドユーザーコントロールの初期化完了時のコマンドラインバインド
        /// </summary>
        public ICommand LoadedCommand
        {
            get;
            set;
        }
        public void Loaded(object param)
        {
        }
        private bool CanLoaded(object param)
        {
            if (isClosing)
                return false;

            return true;
        }

        /// <summary>
        /// シークバーのValueプロパティ値が変更された時のコマンドラインバインド
        /// </summary>
        public ICommand SeekBarValueChangedCommand
        {
            get;
            set;
        }

        public void SeekBarValueChanged(object param)
        {
            if (PlayerVG == null)
                return;
            if (PlayerVG.PlayerFileName == null)
                return;

            object sender;
            SeekBarEventArgs eventArgs;

            // param is object[] {sender, SeekBarEventArgs}, and a malformed param is ignored.
            // eventArgs.Value is a 0 to 1 fraction of the total length.
            try {
                object[] objs = (object[])param;
                sender = objs[0];
                eventArgs = (SeekBarEventArgs)objs[1];
            } catch {
                return;
            }

            double totalSec = PlayerVG.PlayerFrameCount / PlayerVG.PlayerFrameRate;

            // The player is seeked only when the change is not part of a slider or overlay drag.
            // Those seek once on release, so intermediate values do not each cause a seek.
            if (!isSliderTouching && !isManipulation) {
                SetMediaElementPosition(TimeSpan.FromSeconds(eventArgs.Value * totalSec));
            }
            // Labels and position properties are refreshed from the player in every case, so the
            // display follows any seek just made.
            SetCurrentPosition();

            /* PdateNowTimeThumbnail */
            double x = eventArgs.ThumbX - thumbWidth / 2d - eventArgs.ThumbWidth / 2d;
            // Centres the preview over the slider thumb and clamps it into the bar. Example: bar
            // 400, preview 120, ThumbX 200, thumb 20 gives x = 200 − 60 − 10 = 130, which lies
            // within [0, 280].
            double width = seekBarWidth - thumbWidth;
            if (x < 0d) {
                ThumbX = 0d;
            } else if (x > width) {
                ThumbX = width;
            } else {
                ThumbX = x;
            }
        }
        private bool CanSeekBarValueChanged(object param)
        {
            if (isClosing)
                return false;

            return true;
        }

        /// <summary>
        /// シークバーのドラッグ操作当たら時のコマンドラインバインド
        /// </summary>
        public ICommand SeekBarDragDeltaCommand
        {
            get;
            set;
        }
        /* シークバー上を移動中に発火する */
        /* マウス操作でもmouseMoveで検知できるので未使用 */
        public void SeekBarDragDelta(object param)
        {
            object sender;
            SeekBarEventArgs eventArgs;

            try {
                object[] objs = (object[])param;
                sender = objs[0];
                eventArgs = (SeekBarEventArgs)objs[1];
            } catch {
                return;
            }

            // Moves the displayed progress to the dragged fraction without seeking the player.
            SetCurrentProgress(eventArgs.Value);
        }
        private bool CanSeekBarDragDelta(object param)
        {
            if (isClosing)
                return false;

            return true;
        }

        /// <summary>
        /// シークバー上のドラッグ操作が開始・終了した時のコマンドラインバインド
        /// </summary>
        public ICommand SeekBarTouchingChangedCommand
        {
            get;
            set;
        }

        /* 呼ばれる条件はドラッグ操作ができている状態でのみ呼ばれる（マニピュレーションデルタに近い） */
        /* クリック直後は未算出なので動作に影響はない */
        public void SeekBarTouchingChanged(object param)
        {
            if (PlayerVG == null)
                return;
            if (PlayerVG.PlayerFileName == null)
                return;

            object sender;
            SeekBarEventArgs eventArgs;

            try {
                object[] objs = (object[])param;
                sender = objs[0];
                eventArgs = (SeekBarEventArgs)objs[1];
            } catch {
                return;
            }

            double totalSec = PlayerVG.PlayerFrameCount / PlayerVG.PlayerFrameRate;

            // IsTouching marks the start or end of a drag. Start shows the preview. End performs
            // the single seek for the whole drag (Value times total seconds) and hides the
            // preview. Looping is cleared either way.
            isSliderTouching = eventArgs.IsTouching;

            if (isSliderTouching) {
                VisibleThumbnail();
            } else {
                SetMediaElementPosition(TimeSpan.FromSeconds(eventArgs.Value * totalSec));
                HiddenThumbnail();
            }

            isRepeat = false;
        }
        private bool CanSeekBarTouchingChanged(object param)
        {
            if (isClosing)
                return false;

            return true;
        }

        /// <summary>
        /// シークバーのサムネイル表示コントロールのX情報が変更されたときのコマンドラインバインド
        /// </summary>
        public ICommand SeekBarThumbXChangedCommand
        {
            get;
            set;
        }

        public void SeekBarThumbXChanged(object param)
        {
            object sender;
            SeekBarEventArgs eventArgs;

            try {
                object[] objs = (object[])param;
                sender = objs[0];
                eventArgs = (SeekBarEventArgs)objs[1];
            } catch {
                return;
            }

            // Follows the thumb only while a drag is in progress. It adds ThumbWidth/2 where
            // SeekBarValueChanged subtracts it, then applies the same clamp. Example: ThumbX 200,
            // preview 120, thumb 20, bar 400 gives 150.
            if (isSliderTouching || isManipulation) {
                double x = eventArgs.ThumbX - thumbWidth / 2d + eventArgs.ThumbWidth / 2d;
                double width = seekBarWidth - thumbWidth;
                if (x < 0d) {
                    ThumbX = 0d;
                } else if (x > width) {
                    ThumbX = width;
                } else {
                    ThumbX = x;
                }
            }
        }
        private bool CanSeekBarThumbXChanged(object param)
        {
            if (isClosing)
                return false;

            return true;
        }

        public ICommand SeekBarMouseDownCommand
        {
            get;
            set;
        }
        public void SeekBarMouseDown(object param)
        {
            object sender;
            SeekBarEventArgs eventArgs;

            try {
                object[] objs = (object[])param;
                sender = objs[0];
                eventArgs = (SeekBarEventArgs)objs[1];
            } catch {
                return;
            }

            /* シークバーが使用されている場合はリピートフラグを解除 */
            isRepeat = false;
            // A press on the bar drops looping, jumps the displayed progress to the pressed
            // fraction and copies the resulting seconds into ChangedPositionProperty. This handler
            // does not seek the player.
            SetCurrentProgress(eventArgs.Value);

            ChangedPositionProperty = CurrentPositionProperty;
        }
        /// <summary>
        /// Bar presses are handled only with touch operation enabled.
        /// </summary>
        private bool CanSeekBarMouseDown(object param)
        {
            if (isClosing)
                return false;

            if (!isUsedTouchOperation)
                return false;

            return true;
        }

        public ICommand SeekBarMouseUpCommand
        {
            get;
            set;
        }
        public void SeekBarMouseUp(object param)
        {
            try {
                object sender;
                SeekBarEventArgs eventArgs;

                object[] objs = (object[])param;
                sender = objs[0];
                eventArgs = (SeekBarEventArgs)objs[1];
            } catch {
            }
        }
        private bool CanSeekBarMouseUp(object param)
        {
            if (isClosing)
                return false;

            if (!isUsedTouchOperation)
                return false;

            return true;
        }

        /// <summary>
        /// シークバー画面のサイズが変更された時のコマンドラインバインドの定義
        /// </summary>
        public ICommand SeekBarSizeChangedCommand
        {
            get;
            set;
        }
        public void SeekBarSizeChanged(object param)
        {
            // param must be the SeekBar itself; any other type throws InvalidCastException. Its
            // width feeds every rectangle and every pixel-to-progress conversion.
            SeekBar seekBar = (SeekBar)param;
            seekBarWidth = seekBar.ActualWidth;
        }
        private bool CanSeekBarSizeChanged(object param)
        {
            if (isClosing)
                return false;

            return true;
        }
        /// <summary>
        /// サムネイルのサイズが変更された時のコマンドラインバインドの定義
        /// </summary>
        public ICommand ThumbSizeChangedCommand
        {
            get;
            set;
        }
        public void ThumbSizeChanged(object param)
        {
            // param must be the preview Thumb; its width drives the centring and clamping of
            // ThumbX.
            Thumb thumb = (Thumb)param;
            thumbWidth = thumb.ActualWidth;
        }
        private bool CanThumbSizeChanged(object param)
        {
            if (isClosing)
                return false;

            return true;
        }
        /// <summary>
        /// プレイヤーのサイズが変更された時のコマンドラインバインドの定義
        /// </summary>
        public ICommand PlayerSizeChangedCommand
        {
            get;
            set;
        }
        public void PlayerSizeChanged(object param)
        {
            UserControl playerControl = (UserControl)param;
            this.MyPlayerControl = playerControl;
            playerWidth = playerControl.ActualWidth;
        }
        private bool CanPlayerSizeChanged(object param)
        {
            if (isClosing)
                return false;

            return true;
        }

        /// <summary>
        /// 計測中のオーバーレイ表示切り替えコマンドラインバインドの定義
        /// </summary>
        public ICommand MeasuringHoldChangedCommand
        {
            get;
            private set;
        }
        private void MeasuringHoldChanged(object param)
        {
            // Toggles the pinned overlay during measuring. Unpinning re-enables the auto-hide
            // timer and hides the overlay now; pinning stops the timer and shows it.
            if (this.isMeasuringHold) {
                overlayTimer.Enabled = true;
                isMeasuringHold = false;
                OverlayVisivility = Visibility.Hidden;
            } else {
                overlayTimer.Enabled = false;
                isMeasuringHold = true;
                OverlayVisivility = Visibility.Visible;
            }
        }
        private bool CanMeasuringHoldChanged(object param)
        {
            if (isClosing)
                return false;

            return true;
        }

        /// <summary>
        /// 計測中のオーバーレイを閉じるコマンドラインバインドの定義
        /// </summary>
        public ICommand MeasuringHoldClosedCommand
        {
            get;
            private set;
        }
        private void MeasuringHoldClosed(object param)
        {
            // Hides the overlay and stops the timer without changing isMeasuringHold, so the next
            // toggle still starts from the previous pinned state.
            overlayTimer.Enabled = false;
            OverlayVisivility = Visibility.Hidden;
        }
        private bool CanMeasuringHoldClosed(object param)
        {
            if (isClosing)
                return false;

            return true;
        }
        /// <summary>
        /// 計測スタートボタンのコマンドラインバインドの定義
        /// </summary>
        public ICommand TimeMeasurementStartCommand
        {
            get;
            private set;
        }
        private void TimeMeasurementStart(object param)
        {
            if (PlayerVG == null)
                return;
            if (PlayerVG.PlayerFileName == null)
                return;

            // Records the current second as the start and turns looping off, so playback can run
            // past the loop end. Until TimeMeasurementEnd, each SetCurrentPosition call shows
            // start-to-now as the measured time.
            MeasurementStartTime = PlayerVG.PlayerFramePosition / PlayerVG.PlayerFrameRate;
            isRepeat = false;
            isAdjusting = false;
            isMeasuring = true;
            overlayTimer.Enabled = false;
        }
        private bool CanTimeMeasurementStart(object param)
        {
            if (isClosing)
                return false;

            if (!isCanPlay)
                return false;

            return true;
        }

        /// <summary>
        /// 計測終了ボタンのコマンドラインバインドの定義
        /// </summary>
        public ICommand TimeMeasurementEndCommand
        {
            get;
            private set;
        }
        private void TimeMeasurementEnd(object param)
        {
            if (PlayerVG == null)
                return;
            if (PlayerVG.PlayerFileName == null)
                return;

            // Pauses first, then switches from measuring to adjusting and records the end at the
            // paused frame, swapping the start button for the adjustment buttons. The final
            // SetCurrentPosition shows the fixed start-to-end interval because isAdjusting is now
            // set.
            Pause();
            this.isMeasuring = false;
            this.isAdjusting = true;
            MeasurementEndTime = PlayerVG.PlayerFramePosition / PlayerVG.PlayerFrameRate;
            this.TimeMeasurementVisibility = System.Windows.Visibility.Hidden;
            this.TimeAdjustmentVisibility = System.Windows.Visibility.Visible;

            SetCurrentPosition();
        }
        private bool CanTimeMeasurementEnd(object param)
        {
            if (isClosing)
                return false;

            if (!isCanPlay)
                return false;

            // Ending is offered only while a measurement is running.
            if (!isMeasuring)
                return false;

            return true;
        }

        /// <summary>
        /// 測定するための開始位置情報を次コンテンツからの位置にスライドするのコマンドラインバインドの定義
        /// </summary>
        public ICommand MoveStartTimeCommand
        {
            get;
            private set;
        }
        private void MoveStartTime(object param)
        {
            if (PlayerVG == null)
                return;
            if (PlayerVG.PlayerFileName == null)
                return;

            // If the player is at or past the measured end, a new measurement starts here: the
            // measuring feature is switched on, adjusting ends, and the old end stays until the
            // next TimeMeasurementEnd. Otherwise the start moves to the current frame, and the
            // display and slider are refreshed.
            double nowPosition = PlayerVG.PlayerFramePosition / PlayerVG.PlayerFrameRate;
            if (MeasurementEndTime <= nowPosition) {
                UseMeasurementTime(true);
                TimeMeasurementStart(param);
            } else {
                MeasurementStartTime = PlayerVG.PlayerFramePosition / PlayerVG.PlayerFrameRate;
                SetMediaElementPosition(TimeSpan.FromSeconds(MeasurementStartTime));
                SetCurrentPosition();
                this.ChangedPositionProperty = CurrentPositionProperty;
            }
        }
        private bool CanMoveStartTime(object param)
        {
            if (isClosing)
                return false;

            if (!isCanPlay)
                return false;

            if (!isAdjusting)
                return false;

            return true;
        }

        /// <summary>
        /// 測定するための開始位置情報を一つ前のコンテンツからの位置にスライドするのコマンドラインバインドの定義
        /// </summary>
        public ICommand RewindStartTimeCommand
        {
            get;
            private set;
        }
        private void RewindStartTime(object param)
        {
            // Blocks the calling thread for 100 ms and pauses. It then moves the start back a
            // tenth of a second and seeks there, e.g. 12.3 s to 12.2 s. SetMeasurementTime hides
            // RewindStartVisibility once the start reaches 0 or less.
            System.Threading.Thread.Sleep(100);
            Pause();
            MeasurementStartTime -= 0.1;
            SetMediaElementPosition(TimeSpan.FromSeconds(MeasurementStartTime));
            SetCurrentPosition();
            this.ChangedPositionProperty = CurrentPositionProperty;
        }
        private bool CanRewindStartTime(object param)
        {
            if (isClosing)
                return false;

            if (!isCanPlay)
                return false;

            if (!isAdjusting)
                return false;

            return true;
        }

        /// <summary>
        /// 測定するための開始位置情報を保持するのコマンドラインバインドの定義
        /// </summary>
        public ICommand StopStartTimeCommand
        {
            get;
            private set;
        }
        private void StopStartTime(object param)
        {
            // Returns to the stored start without changing it, pausing first.
            Pause();
            SetMediaElementPosition(TimeSpan.FromSeconds(MeasurementStartTime));
            SetCurrentPosition();
            this.ChangedPositionProperty = CurrentPositionProperty;
        }
        private bool CanStopStartTime(object param)
        {
            if (isClosing)
                return false;

            if (!isCanPlay)
                return false;

            if (!isAdjusting)
                return false;

            return true;
        }

        /// <summary>
        /// 測定するための開始位置情報を後コンテンツからの位置にスライドするのコマンドラインバインドの定義
        /// </summary>
        public ICommand ForwardStartTimeCommand
        {
            get;
            private set;
        }
        private void ForwardStartTime(object param)
        {
            // Mirror of RewindStartTime, moving the start forward 0.1 s. CanForwardStartTime
            // blocks the step when it would reach the end.
            System.Threading.Thread.Sleep(100);
            Pause();
            MeasurementStartTime += 0.1;
            SetMediaElementPosition(TimeSpan.FromSeconds(MeasurementStartTime));
            SetCurrentPosition();
            this.ChangedPositionProperty = CurrentPositionProperty;
        }
        private bool CanForwardStartTime(object param)
        {
            if (isClosing)
                return false;

            if (PlayerVG == null)
                return false;
            if (PlayerVG.PlayerFileName == null)
                return false;

            if (!isCanPlay)
                return false;

            if (!isAdjusting)
                return false;

            // Disabled when one more step from the current frame would reach the end. Example: end
            // 15.0 with the player at 14.95 gives 15.05 ≥ 15.0, so false. The check uses the
            // player position, which equals the start after the start-adjust commands seek there.
            double nowPosition = PlayerVG.PlayerFramePosition / PlayerVG.PlayerFrameRate;
            if (MeasurementEndTime <= (nowPosition + 0.1))
                return false;

            return true;
        }

        /// <summary>
        /// 測定するための終了位置情報を次コンテンツからの位置にスライドするのコマンドラインバインドの定義
        /// </summary>
        public ICommand MoveEndTimeCommand
        {
            get;
            private set;
        }
        private void MoveEndTime(object param)
        {
            // Sets the end to the current frame. The seek targets that same position, so it mainly
            // refreshes the display and slider. CanMoveEndTime requires the frame to be after the
            // start.
            MeasurementEndTime = PlayerVG.PlayerFramePosition / PlayerVG.PlayerFrameRate;
            SetMediaElementPosition(TimeSpan.FromSeconds(MeasurementEndTime));
            SetCurrentPosition();
            this.ChangedPositionProperty = CurrentPositionProperty;
        }
        private bool CanMoveEndTime(object param)
        {
            if (isClosing)
                return false;

            if (PlayerVG == null)
                return false;
            if (PlayerVG.PlayerFileName == null)
                return false;

            if (!isCanPlay)
                return false;

            if (!isAdjusting)
                return false;

            double nowPosition = PlayerVG.PlayerFramePosition / PlayerVG.PlayerFrameRate;
            if (nowPosition <= MeasurementStartTime)
                return false;

            return true;
        }

        /// <summary>
        /// 測定するための終了位置情報を一つ前のコンテンツからの位置にスライドするのコマンドラインバインドの定義
        /// </summary>
        public ICommand RewindEndTimeCommand
        {
            get;
            private set;
        }
        private void RewindEndTime(object param)
        {
            // Moves the end back 0.1 s after a 100 ms block and a pause.
            System.Threading.Thread.Sleep(100);
            Pause();
            MeasurementEndTime -= 0.1;
            SetMediaElementPosition(TimeSpan.FromSeconds(MeasurementEndTime));
            SetCurrentPosition();
            this.ChangedPositionProperty = CurrentPositionProperty;
        }
        private bool CanRewindEndTime(object param)
        {
            if (isClosing)
                return false;

            if (PlayerVG == null)
                return false;
            if (PlayerVG.PlayerFileName == null)
                return false;

            if (!isCanPlay)
                return false;

            if (!isAdjusting)
                return false;

            // Disabled when stepping back 0.1 s from the current frame would reach the start.
            // Example: start 10.0 with the player at 10.1 gives 10.0 ≤ 10.0, so false.
            double nowPosition = PlayerVG.PlayerFramePosition / PlayerVG.PlayerFrameRate;
            if ((nowPosition - 0.1) <= MeasurementStartTime)
                return false;

            return true;
        }

        /// <summary>
        /// 測定するための終了位置情報を保持するのコマンドラインバインドの定義
        /// </summary>
        public ICommand StopEndTimeCommand
        {
            get;
            private set;
        }
        private void StopEndTime(object param)
        {
            Pause();
            SetMediaElementPosition(TimeSpan.FromSeconds(MeasurementEndTime));
            SetCurrentPosition();
            this.ChangedPositionProperty = CurrentPositionProperty;
        }
        private bool CanStopEndTime(object param)
        {
            if (isClosing)
                return false;

            if (!isCanPlay)
                return false;

            if (!isAdjusting)
                return false;

            return true;
        }

        /// <summary>
        /// 測定するための終了位置情報を後コンテンツからの位置にスライドするのコマンドラインバインドの定義
        /// </summary>
        public ICommand ForwardEndTimeCommand
        {
            get;
            private set;
        }
        private void ForwardEndTime(object param)
        {
            // Moves the end forward 0.1 s. CanForwardEndTime checks only the mode;
            // SetMeasurementTime hides ForwardEndVisibility once the end reaches the total
            // duration.
            System.Threading.Thread.Sleep(100);
            Pause();
            MeasurementEndTime += 0.1;
            SetMediaElementPosition(TimeSpan.FromSeconds(MeasurementEndTime));
            SetCurrentPosition();
            this.ChangedPositionProperty = CurrentPositionProperty;
        }
        private bool CanForwardEndTime(object param)
        {
            if (isClosing)
                return false;

            if (!isCanPlay)
                return false;

            if (!isAdjusting)
                return false;

            return true;
        }

        /// <summary>
        /// タイムシフトの開始位置情報を戻すコマンドラインバインドの定義
        /// </summary>
        public ICommand RewindTimeShiftCommand
        {
            get;
            private set;
        }
        private void RewindTimeShift(object param)
        {
            System.Threading.Thread.Sleep(100);
            // Extends the loop start back by one span and plays from the new start. Example:
            // element start 30 s, span 5: presses give RewindShiftTime −5, −10, −15 and seek to
            // 25, 20, 15 s. Looping is switched on, so the progress tick returns here after
            // EndTime + ForwardShiftTime.
            RewindShiftTime += -1 * this.TimeShiftSpan;
            SetMediaElementPosition(TimeSpan.FromSeconds(startElementTime + RewindShiftTime));
            SetCurrentPosition();
            ChangedPositionProperty = CurrentPositionProperty;
            isRepeat = true;
            PlayCore(); 
            // Recomputes the button from the step count, disabling it from three steps on. The
            // arrows are redrawn with none highlighted; the next progress tick highlights one by
            // position.
            SetRewindShiftEnabled();
            SetRewindShiftOpacity(0);
            // Also disabled once the extended start reaches 0 s, matching CanRewindTimeShift.
            if (startElementTime + RewindShiftTime <= 0d) {
                RewindTimeShiftOpacity = 0.4d;
                RewindTimeShiftEnabled = false;
            }
        }
        private bool CanRewindTimeShift(object param)
        {
            if (isClosing)
                return false;

            if (PlayerVG == null)
                return false;
            if (PlayerVG.PlayerFileName == null)
                return false;

            if (startElementTime + RewindShiftTime <= 0d)
                return false;

            return true;
        }

        /// <summary>
        /// タイムシフトの終了位置情報を進めるコマンドラインバインドの定義
        /// </summary>
        public ICommand ForwardTimeShiftCommand
        {
            get;
            private set;
        }
        private void ForwardTimeShift(object param)
        {
            System.Threading.Thread.Sleep(100);
            // Playback resumes at the previous extended end (endElementTime plus the old shift),
            // so the newly added span plays at once. Example: element end 60 s, span 5: the first
            // press seeks to 60 and the loop now ends at 65; the second seeks to 65 with the end
            // at 70.
            int back = ForwardShiftTime;
            this.ForwardShiftTime += this.TimeShiftSpan;
            this.SetMediaElementPosition(TimeSpan.FromSeconds(endElementTime + back));
            this.SetCurrentPosition();
            this.ChangedPositionProperty = this.CurrentPositionProperty;
            this.isRepeat = true;
            PlayCore();
            SetForwardShiftEnabled();
            SetForwardShiftOpacity(0);
            // Disabled once the extended end reaches the file length in seconds, as in
            // CanForwardTimeShift.
            if (endElementTime + ForwardShiftTime >= PlayerVG.PlayerFrameCount / PlayerVG.PlayerFrameRate) {
                ForwardTimeShiftOpacity = 0.4d;
                ForwardTimeShiftEnabled = false;
            }
        }
        private bool CanForwardTimeShift(object param)
        {
            if (isClosing)
                return false;

            if (PlayerVG == null)
                return false;
            if (PlayerVG.PlayerFileName == null)
                return false;

            if (endElementTime + ForwardShiftTime >= PlayerVG.PlayerFrameCount / PlayerVG.PlayerFrameRate)
                return false;

            return true;
        }

        public ICommand ResetTimeShiftCommand
        {
            get;
            private set;
        }
        private void ResetTimeShift(object param)
        {
            // Blocks 100 ms, then clears both shifts and returns to the element start.
            System.Threading.Thread.Sleep(100);
            ResetTimeShiftCore();
        }
        private bool CanResetTimeShift(object param)
        {
            if (isClosing)
                return false;

            if (PlayerVG == null)
                return false;
            if (PlayerVG.PlayerFileName == null)
                return false;

            return true;
        }

        public ICommand RepeartTimeShiftCommand
        {
            get;
            private set;
        }
        private void RepeartTimeShift(object param)
        {
            System.Threading.Thread.Sleep(100);
            // Turns looping back on and jumps to the loop start, including any rewind shift. The
            // playing or paused state is left unchanged.
            isRepeat = true;
            SetMediaElementPosition(TimeSpan.FromSeconds(StartTime + this.RewindShiftTime));
        }

        private bool CanRepeartTimeShift(object param)
        {
            if (isClosing)
                return false;

            if (PlayerVG == null)
                return false;
            if (PlayerVG.PlayerFileName == null)
                return false;

            return true;
        }

        public ICommand PlayerImageSizeChangedCommand
        {
            get;
            set;
        }
        public void PlayerImageSizeChanged(object param)
        {
            System.Windows.Controls.Image playerImage = (System.Windows.Controls.Image)param;
            this.MyPlayerImage = playerImage;
        }
        private bool CanPlayerImageSizeChanged(object param)
        {
            if (isClosing)
                return false;

            return true;
        }

        /// <summary>
        /// エレメントビューを使用する際に使用される
        /// /リソースからページに読み込みを行うために使用する
        /// </summary>
        public ICommand PlayerLoadedCommand
        {
            get;
            set;
        }
        /// <summary>
        /// Hosts the runtime-created player inside the view. param is object[] whose first item is
        /// the ContentControl to fill; malformed input is ignored.
        /// </summary>
        public void PlayerLoaded(object param)
        {
            System.Windows.Controls.ContentControl playerControl;

            try {
                object[] objs = (object[])param;
                playerControl = (System.Windows.Controls.ContentControl)objs[0];
            } catch (Exception) {
                return;
            }

            playerControl.Content = this.PlayerVG;
        }
        private bool CanPlayerLoaded(object param)
        {
            if (isClosing)
                return false;

            return true;
        }

        /// <summary>
        /// エレメントビューを使用する際に使用される
        /// /リソースからページに読み込みを行うために使用する
        /// </summary>
        public ICommand ThumbnailLoadedCommand
        {
            get;
            set;
        }
        /// <summary>
        /// Same hosting for the preview grabber.
        /// </summary>
        public void ThumbnailLoaded(object param)
        {
            System.Windows.Controls.ContentControl thumnailControl;

            try {
                object[] objs = (object[])param;
                thumnailControl = (System.Windows.Controls.ContentControl)objs[0];
            } catch (Exception) {
                return;
            }

            thumnailControl.Content = this.ThumbnailVG;
        }
        private bool CanThumbnailLoaded(object param)
        {
            if (isClosing)
                return false;

            return true;
        }
#endregion
        /// <summary>
        /// Runs on a thread-pool thread. From hidden, it shows the overlay and keeps ticking. From
        /// visible, it hides the overlay unless a press is active, then disables itself. Enabling
        /// the timer while visible therefore hides after one interval, and enabling it while hidden
        /// shows then hides one interval later.
        /// </summary>
        private void OnOverlayTimerEvent(object sender, ElapsedEventArgs e)
        {
            if (this.isClosing)
                return;
            
            if (OverlayVisivility == Visibility.Hidden) {
                OverlayVisivility = Visibility.Visible;
            } else {
                if (!isTouching) {
                    OverlayVisivility = Visibility.Hidden; 
                }
                overlayTimer.Enabled = false;
            }
        }

        /// <summary>
        /// Fires every 100 ms while the progress timer runs, from PlayCore until Pause, Stop or
        /// Play stops it.
        /// </summary>
        private void OnProgressTimerEvent(object sender, EventArgs e)
        {
            if (isClosing)
                return;

            // Position, labels and MoviePos follow the player only when no drag is in progress, so
            // the pointer's position is not overwritten.
            if (!this.isSliderTouching && !this.isManipulation) {
                SetCurrentPosition();
            }

            // Loop enforcement. Example: StartTime 30, EndTime 60, ForwardShiftTime 5,
            // RewindShiftTime −5: reaching 65 s seeks to 25 s. An EndTime of 0 skips the check.
            if (this.isRepeat) {
                if (EndTime != 0) {
                    if (this.CurrentPositionProperty >= this.EndTime + this.ForwardShiftTime) {
                        SetMediaElementPosition(TimeSpan.FromSeconds(StartTime + this.RewindShiftTime));
                    }
                }
            }

            // The slider value follows the raw player position, except during an overlay drag,
            // when the pointer drives MoviePos.
            double nowPosition = PlayerVG.PlayerFramePosition / PlayerVG.PlayerFrameRate;
            if (!isManipulation) {
                ChangedPositionProperty = nowPosition;
            }

            // Arrow and middle-indicator highlighting follow the position only when the time-shift
            // feature is on.
            if (isUsedTimeShift) {
                SetCurrentTimeShift(nowPosition);
            }
        }
#region "##### Private #####"
        /// <summary>
        /// Shows the preview only when both the overlay and thumbnail features are on. The preview
        /// grabber is positioned to CurrentPositionProperty (frame = rate × seconds, e.g. 30 fps ×
        /// 12.5 s = frame 375). It is labelled relative to the program start, so 12.5 s with a 2 s
        /// program start reads "00:10".
        /// </summary>
        private void VisibleThumbnail()
        {
            if (isClosing)
                return;

            if (isUsedOverlay && isUsedThumbnail) {
                //サムネイル設定
                ThumbVisivility = Visibility.Visible;
                ThumbnailVG.PlayerFramePosition = (long)(ThumbnailVG.PlayerFrameRate * this.CurrentPositionProperty);
                CurrentThumbTime = ConvertTimeToText(CurrentPositionProperty * 1000d - startProgramTime * 1000d);
            }
        }

        /// <summary>
        /// Hides the preview and moves ThumbX beyond the player and preview widths plus 100 px, so
        /// nothing remains over the bar.
        /// </summary>
        private void HiddenThumbnail()
        {
            if (isClosing)
                return;

            ThumbVisivility = Visibility.Hidden;
            ThumbX = playerWidth + thumbWidth + 100;
        }

        private void InitializeThumbnailVG()
        {
            // Both grabbers use the extra DLL directory returned by VideoUtility. The preview
            // refreshes its paused display at 10 frames per second, so a seek while paused renders
            // the requested frame, and its video stays visible when stopped.
            DirectoryInfo MyExtraDLLPath = VideoUtility.GetDatasteadRtspFilter();
            ThumbnailVG = new VideoGrabberWPF();
            ThumbnailVG.Name = "ThumbnailVG";
            ThumbnailVG.LicenseString = @"YOUR-LICENSE-KEY"; // Your Product Key Here

            ThumbnailVG.ExtraDLLPath = MyExtraDLLPath.FullName;

            /* デコード時のサムネイル */
            ThumbnailVG.PlayerRefreshPausedDisplay = true;
            ThumbnailVG.PlayerRefreshPausedDisplayFrameRate = 10;
            ThumbnailVG.VideoVisibleWhenStopped = true; 
        }

        // Creates the PlayerVG dynamically at Runtime!
        private void InitializePlayerVG()
        {
            // Player grabber setup. Each event handler below checks isClosing first, so nothing is
            // updated once PrepareToClose has begun.
            DirectoryInfo MyExtraDLLPath = VideoUtility.GetDatasteadRtspFilter();
            PlayerVG = new VideoGrabberWPF();
            PlayerVG.Name = "PlayerVG";
            PlayerVG.LicenseString = @"YOUR-LICENSE-KEY"; // Your Product Key Here

            PlayerVG.PlayerRefreshPausedDisplay = true;
            PlayerVG.PlayerRefreshPausedDisplayFrameRate = 10;
            PlayerVG.PlayerSpeedRatio = 1;
            // The speed ratio is 1 here and is set to 1 again in PlayCore. VideoGrabberToImage is
            // enabled on the player grabber only.
            PlayerVG.VideoGrabberToImage = true;
            PlayerVG.VideoVisibleWhenStopped = true;
            PlayerVG.OnPlayerOpened += (_, e) => {
                if (this.isClosing)
                    return;

                /* ロケーションの再生が停止している場合にシークバーの情報を表示するために制御 */
                isCanPlay = true;

                // After marking the file playable (SetPlayTime returns early without that), this
                // handler derives total seconds from frame count over frame rate. It resets the
                // loop, refreshes the position and stores Duration/Position as whole-second ticks.
                // It then pauses so the file waits at its start, and redraws labels and the
                // program rectangle before raising OnMediaOpened.
                double totalSec = PlayerVG.PlayerFrameCount / PlayerVG.PlayerFrameRate;

                TimeSpan ts = new TimeSpan(0, 0, (int)totalSec);
                TotalDurationProperty = totalSec;

                progressTimer.Stop();
                // With a nonzero total this takes the non-forced path: looping goes on and EndTime
                // becomes the total. StartTime becomes 0 unless looping was already on with
                // EndTime equal to the total.
                SetPlayTime(0d, totalSec);
                SetCurrentPosition();
                this.Position = new TimeSpan(0, 0, (int)(PlayerVG.PlayerFramePosition / PlayerVG.PlayerFrameRate)).Ticks;
                this.Duration = ts.Ticks;
                PlayerVG.PausePlayer();
                SetTotalPlayTime();
                SetProgramTimeRectangle(startProgramTime, endProgramTime);

                this.OnMediaOpened(this, e);
            };
            // Player state changes are forwarded only when the event has subscribers.
            PlayerVG.OnPlayerStateChanged += (_, e) => {
                if (this.isClosing)
                    return;

                if (this.OnPlayerStateChanged != null) {
                    this.OnPlayerStateChanged(this, e);
                }
            };
            PlayerVG.OnReinitializing += (_, e) => {
                if (this.isClosing)
                    return;
            };

            PlayerVG.OnFirstFrameReceived += (_, e) => {
                if (this.isClosing)
                    return;
            };
            PlayerVG.OnPlayerEndOfStream += (_, e) => {
                if (this.isClosing)
                    return;
            };
        }
        /// <summary>
        /// 視聴箇所(elementStart ~ elementEND)の表示
        /// </summary>
        /// <param name="startTime"></param>
        /// <param name="endTime"></param>
        public void SetElementTime(double startTime, double endTime)
        {
            // Ignored before the file opens or when the start is at or past the end. The start is
            // clamped to 0 and the end to the total.
            if (this.isClosing)
                return;

            if (this.isCanPlay == false) {
                return;
            }

            if (TotalDurationProperty <= startTime) {
                return;
            }

            if (startTime < 0d) {
                startTime = 0d;
            }

            if (TotalDurationProperty <= endTime) {
                endTime = TotalDurationProperty;
            }

            // Rectangle in seek bar pixels. Example: bar 400 px, total 200 s, range 50 to 100 s
            // gives left 100, width 100.
            this.ElmRectangleLeft = seekBarWidth * (startTime / TotalDurationProperty);
            this.ElmRectangleWidth = seekBarWidth * (endTime / TotalDurationProperty) - this.ElmRectangleLeft;

            // The element bounds drive time-shift seeks and indicators, and they become the loop
            // bounds only while looping. (0, 0), as InitializeTimeRectangle passes, gives an empty
            // rectangle and, when looping, EndTime 0, which turns off the loop check.
            this.startElementTime = startTime;
            this.endElementTime = endTime;

            if (this.isRepeat) {
                StartTime = startTime;
                EndTime = endTime;
            }

            // A new range discards earlier shifts and shows both shift buttons, without changing
            // whether they are enabled.
            this.RewindShiftTime = 0;
            this.ForwardShiftTime = 0;

            RewindTimeShiftVisibility = Visibility.Visible;
            ForwardTimeShiftVisibility = Visibility.Visible;
        }
        /// <summary>
        /// 本放送の表示
        /// </summary>
        /// <param name="startTime"></param>
        /// <param name="endTime"></param>
        public void SetProgramTime(double startTime = 0d, double endTime = 0d)
        {
            if (this.isClosing)
                return;

            if (this.isCanPlay == false) {
                return;
            }

            // Stores the program range. The start becomes the zero point for the current, total
            // and preview labels, which is why the total label is rebuilt here.
            this.startProgramTime = startTime;
            this.endProgramTime = endTime;

            this.SetTotalPlayTime();
            this.SetProgramTimeRectangle(startTime, endTime);
        }
        /// <summary>
        /// Sets the loop range and seeks to startTime. Forced: bounds are taken as given, looping
        /// goes on, no clamping. Otherwise a start at or past the end is ignored and the end is
        /// clamped to the total. An end of 0 means from startTime to the end without changing
        /// isRepeat. A nonzero end turns looping on and keeps an existing StartTime when looping
        /// was on and the end is unchanged.
        /// </summary>
        public void SetPlayTime(double startTime = 0, double endTime = 0, bool isForce = false)
        {
            if (this.isClosing)
                return;

            if (this.isCanPlay == false) {
                return;
            }

            if (isForce) {
                StartTime = startTime;
                EndTime = endTime;
                this.isRepeat = true;
            } else {
                if (this.TotalDurationProperty <= startTime) {
                    return;
                }

                if (this.TotalDurationProperty <= endTime) {
                    endTime = this.TotalDurationProperty;
                }

                if (endTime == 0) {
                    StartTime = startTime;
                    endTime = this.TotalDurationProperty;
                } else {
                    if (this.isRepeat) {
                        if (endTime != this.EndTime) {
                            StartTime = startTime;
                        }
                    } else {
                        StartTime = startTime;
                    }
                    this.isRepeat = true;
                }
                this.EndTime = endTime;
            }
            // Progress and player move to startTime even when StartTime was left unchanged; for
            // example, total 200 s and start 50 give progress 0.25.
            this.SetCurrentProgress(startTime / this.TotalDurationProperty);
            this.SetMediaElementPosition(TimeSpan.FromSeconds(startTime));
        }
        public void CueUp()
        {

        }

        /// <summary>
        /// Public play entry point. The progress timer is stopped first and restarted by PlayCore.
        /// </summary>
        public void Play(double startTime = 0d, double endTime = 0d, bool isForce = false)
        {
            if (isClosing)
                return;

            /* VideoGrabber起動してからプレイヤーにVideoFileParam設定する */
            if (PlayerVG == null)
                return;
            if (PlayerVG.PlayerFileName == null)
                return;

            if (this.isCanPlay == false) {
                return;
            }

            progressTimer.Stop();

            // A forced play starts fresh. It rewinds if parked on the last frame, pauses, and
            // clears the measurement display back to the start-measuring button. It also discards
            // time shifts; ResetTimeShiftCore seeks to the element start, and SetPlayTime then
            // seeks again to startTime.
            if (isForce) {
                if ((PlayerVG.PlayerFrameCount / PlayerVG.PlayerFrameRate) == (PlayerVG.PlayerFramePosition / PlayerVG.PlayerFrameRate)) {
                    SetMediaElementPosition(new TimeSpan());
                }

                /* 起動して1秒以内にアナライザー動作がおきる不具合対策 */
                PlayerVG.PausePlayer();

                this.SetMeasurementTime(0, 0);
                this.MeasurementTime = "";
                TimeAdjustmentVisibility = Visibility.Hidden;
                TimeMeasurementVisibility = Visibility.Visible;
                this.isAdjusting = false;
                this.isMeasuring = false;

                ResetTimeShiftCore();
            } else {
                // Without a loop, a play request while the labels show the end restarts from 0.
                // Labels are mm:ss, so for a 125.7 s file any position from 125.0 s reads "02:05"
                // and counts as the end.
                if (!this.isRepeat && this.CurrentPlayTime == this.TotalPlayTime) {
                    startTime = 0d;
                }
            }

            this.SetPlayTime(startTime, endTime, isForce);

            PlayCore();
        }

        /// <summary>
        /// Pauses playback. When an end is given, it first applies SetPlayTime(startTime, endTime),
        /// which also seeks; with the default arguments it only pauses.
        /// </summary>
        public void Pause(double startTime =0, double endTime = 0)
        {
            if (isClosing)
                return;

            if (PlayerVG == null)
                return;
            if (PlayerVG.PlayerFileName == null)
                return;

            if (isCanPlay == false) {
                return;
            }

            progressTimer.Stop();

            if (endTime > 0d) {
                this.SetPlayTime(startTime, endTime);
            }

            this.isPlaying = false;
            if (this.imgPlay != null) {
                this.PlayBtnSource = this.imgPlay;
            }

            PlayerVG.PausePlayer();
        }

        /// <summary>
        /// Stops playback after SetPlayTime(0, 0). The loop becomes the whole file from 0, and the
        /// player is seeked to 0 before StopPlayer.
        /// </summary>
        public void Stop()
        {
            if (isClosing)
                return;

            if (isCanPlay == false) {
                return;
            }

            progressTimer.Stop();

            this.SetPlayTime(0d, 0d);

            this.isPlaying = false;
            if (this.imgPlay != null) {
                this.PlayBtnSource = this.imgPlay;
            }

            PlayerVG.StopPlayer();
        }

        /// <summary>
        /// 動画再生時のGridレイアウトが動作を終了したあとに行うビデオグラバー等の後処理
        /// </summary>
        public void PrepareToClose()
        {
            // Shutdown. isClosing is set first, so every guarded handler, grabber event and timer
            // callback becomes a no-op. Each grabber is then cancelled, stopped and destroyed,
            // errors from destruction are swallowed, and the field is cleared. The final
            // MediaSource = null finds both grabber fields already null, so it changes only the
            // property. Timers are stopped by Dispose, not here.
            isClosing = true;
            this.nextRequest = NextRequest.Close;

            if (this.PlayerVG != null) {
                this.PlayerVG.Cancel();
                this.PlayerVG.Stop();
                try {
                    this.PlayerVG.DestroyVideoGrabber();
                } catch (Exception e) {
                    Exception e2 = e;
                }
                try {
                    this.PlayerVG = null;
                } catch (Exception e) {
                    Exception e2 = e;
                }
            }
            if (this.ThumbnailVG != null) {
                this.ThumbnailVG.Cancel();
                this.ThumbnailVG.Stop();
                try {
                    this.ThumbnailVG.DestroyVideoGrabber();
                } catch (Exception e) {
                    Exception e2 = e;
                }
                try {
                    this.ThumbnailVG = null;
                } catch (Exception e) {
                    Exception e2 = e;
                }
            }

            /* サムネイルVGの停止のためにメディアの操作を停止させる */
            this.MediaSource = null;
        }

        /// <summary>
        /// Applies the Use* flags to the bound visibility properties; call it after changing any of
        /// them. isOverlay asks for the overlay to be shown or hidden now, which is honoured only
        /// with the overlay feature on; hiding also stops auto-hide.
        /// </summary>
        public void VisibleVideoController(bool isOverlay)
        {
            if (this.isClosing)
                return;
            
            if (this.isUsedOverlay) {
                if (isOverlay) {
                    OverlayVisivility = Visibility.Visible;
                } else {
                    OverlayVisivility = Visibility.Hidden;
                    this.overlayTimer.Enabled = false;
                }
            } else {
                OverlayVisivility = Visibility.Hidden;
                this.overlayTimer.Enabled = false;
            }

            if (isUsedPlayAndPause) {
                PlayAndPauseVisivility = Visibility.Visible;
            } else {
                PlayAndPauseVisivility = Visibility.Hidden;
            }

            if (isUsedFastForward) {
                FastForwardVisivility = Visibility.Visible;
            } else {
                FastForwardVisivility = Visibility.Hidden;
            }

            // Measuring mode pins the overlay (hold on, auto-hide off, full opacity), shows the
            // measurement panel with all four nudge buttons, and hides the time-shift controls.
            // With the overlay feature on, this shows the overlay even if isOverlay asked to hide
            // it.
            if (isUsedMeasuring) {
                isMeasuringHold = true;
                overlayTimer.Enabled = false;
                MeasuringHoldOpacity = 1d;
                OverlayVisivility = Visibility.Visible;
                MeasuringModeVisibility = Visibility.Visible;
                TimeMeasurementVisibility = Visibility.Visible;
                TimeAdjustmentVisibility = Visibility.Hidden;
                RewindStartVisibility = Visibility.Visible;
                ForwardStartVisibility = Visibility.Visible;
                RewindEndVisibility = Visibility.Visible;
                ForwardEndVisibility = Visibility.Visible;
                TimeShiftVisibility = Visibility.Hidden;
            } else {
                // Outside measuring, the measurement panel is hidden and the time-shift buttons
                // follow their own flag.
                this.isMeasuringHold = false;
                MeasuringModeVisibility = Visibility.Hidden;
                TimeMeasurementVisibility = Visibility.Hidden;
                TimeAdjustmentVisibility = Visibility.Hidden;
                if (isUsedTimeShift) {
                    TimeShiftVisibility = Visibility.Visible;
                } else {
                    TimeShiftVisibility = Visibility.Hidden;
                }
            }

            if (isUsedSeekBar) {
                SeekBarVisibility = Visibility.Visible;
                IsUsedSeekBarTouchOperation = true;
            } else {
                SeekBarVisibility = Visibility.Hidden;
                IsUsedSeekBarTouchOperation = false;
            }
        }

        public void UseOverlay(bool isUsed)
        {
            isUsedOverlay = isUsed;
        }
        public void UseTimeShift(bool isUsed)
        {
            isUsedTimeShift = isUsed;
        }
        public void UsePlayAndPause(bool isUsed)
        {
            isUsedPlayAndPause = isUsed;
        }
        public void UseFastForward(bool isUsed)
        {
            isUsedFastForward = isUsed;
        }

        /// <summary>
        /// 計測モードの使用フラグを設定する
        /// </summary>
        /// <param name="isUsed"></param>
        public void UseMeasurementTime(bool isUsed)
        {
            // Only records the flag; VisibleVideoController applies it. MoveStartTime also sets it
            // to true.
            isUsedMeasuring = isUsed;
        }

        /// <summary>
        /// シークバーの使用フラグを設定する
        /// </summary>
        /// <param name="isUsed"></param>
        public void UseSeekBar(bool isUsed)
        {
            // This also updates the bound touch flag immediately.
            this.isUsedSeekBar = isUsed;
            this.IsUsedSeekBarTouchOperation = isUsed;
        }
        public void UseTouchOperation(bool isUsed)
        {
            isUsedTouchOperation = isUsed;
        }

        /// <summary>
        /// Must be true before MediaSource is assigned, because SetThumbnailVideoFile loads the
        /// preview file only when the flag is set.
        /// </summary>
        public void UseThumbnail(bool isUsed)
        {
            isUsedThumbnail = isUsed;
        }

        /// <summary>
        /// 表示時刻の描画情報を初期化する
        /// </summary>
        public void InitializeTimeRectangle()
        {
            // Clears measuring mode and its flags, and empties the element, measurement and
            // program ranges. SetElementTime and SetProgramTime return early before a file has
            // opened.
            if (this.isClosing)
                return;

            this.isMeasuring = false;
            this.isAdjusting = false;
            this.isUsedMeasuring = false;
            this.isMeasuringHold = false;

            this.SetElementTime(0, 0);
            this.MeasurementStartTime = 0d;
            this.MeasurementEndTime = 0d;
            this.SetMeasurementTime(0, 0);
            this.SetProgramTime(0, 0);
        }

        /// <summary>
        /// 動画情報を停止する
        /// </summary>
        public void InitializeVideo()
        {
            if (this.isClosing)
                return;

            // Stops the player and clears MediaSource, whose setter also clears the preview
            // grabber's file when the thumbnail feature is on. The second block handles a preview
            // grabber that still has a file.
            if (this.PlayerVG != null) {
                if (this.PlayerVG.PlayerFileName != null) {
                    this.PlayerVG.Stop();
                    this.MediaSource = null;
                }
            }

            if (this.ThumbnailVG != null) {
                if (this.ThumbnailVG.PlayerFileName != null) {
                    this.ThumbnailVG.Cancel();
                    this.ThumbnailVG.Stop();
                    this.ThumbnailVG.PlayerFileName = null;
                }
            }
        }

        /// <summary>
        /// サムネイル画像制御を行う動画ファイルをロードして操作を行うように設定する
        /// </summary>
        /// <param name="file">path</param>
        public void SetThumbnailVideoFile(string file)
        {
            // Stores the path. With the thumbnail feature on, it reloads the preview grabber:
            // stopped, opened and paused for a non-empty path, or cleared otherwise.
            thumbnailVideoFile = file;
            if (isUsedThumbnail) {
                if (this.ThumbnailVG != null) {
                    this.ThumbnailVG.Stop();
                    if (!string.IsNullOrEmpty(file)) {
                        this.ThumbnailVG.PlayerFileName = file;
                        this.ThumbnailVG.OpenPlayer();
                        this.ThumbnailVG.PausePlayer();
                    } else {
                        this.ThumbnailVG.Stop();
                        this.ThumbnailVG.PlayerFileName = null;
                    }
                }
            }
        }

        /// <summary>
        /// メディアコンテンツのトータル時刻をmsで返却する
        /// 文字変換-＞コントロール停止タイマーの調整目的
        /// </summary>
        /// <returns></returns>
        public double GetVideoTime()
        {
            // Returns −1 when no player exists; otherwise PlayerDuration divided by 10,000.
            if (PlayerVG == null) {
                 return -1;
            }

            return PlayerVG.PlayerDuration / 10000.0;
        }
        public void SetTimeShiftSpan(int span)
        {
            if (this.isClosing)
                return;

            // Stores the absolute value with a minimum of 1, so spans set here are positive and
            // usable as divisors. Examples: −3 becomes 3, and 0 becomes 1.
            int intval = Math.Abs(span);
            if (intval == 0) intval = 1;
            this.TimeShiftSpan = intval;
        }

        /// <summary>
        /// 現在の再生時刻をViewModelで計算して取得
        /// </summary>
        private void SetCurrentPosition()
        {
            if (this.isClosing)
                return;

            if (PlayerVG == null)
                return;
            if (PlayerVG.PlayerFileName == null)
                return;

            double totalSec = PlayerVG.PlayerFrameCount / PlayerVG.PlayerFrameRate;

            // Reads the player and refreshes every position-derived value: the labels first, then
            // seconds, whole-second ticks and the progress fraction.
            this.SetCurrentPlayTime();
            this.SetElementPlayTime();

            CurrentPositionProperty = PlayerVG.PlayerFramePosition / PlayerVG.PlayerFrameRate;
            TimeSpan ts = new TimeSpan(0, 0, (int)(PlayerVG.PlayerFramePosition / PlayerVG.PlayerFrameRate));
            Position = ts.Ticks;
            // This equals position over total, e.g. 30 s of 120 s gives 0.25.
            MoviePos = (PlayerVG.PlayerFramePosition / PlayerVG.PlayerFrameRate) * 1000 / totalSec / 1000;

            // Without a loop, reaching the end (equal labels) parks the player. It seeks 100 ms
            // before the end, pauses, then seeks to the total so the last frame stays displayed.
            if (!this.isRepeat) {
                if (this.CurrentPlayTime == this.TotalPlayTime) {
                    this.SetMediaElementPosition(TimeSpan.FromMilliseconds(totalSec * 1000 - 100));
                    this.Pause();
                    this.SetMediaElementPosition(TimeSpan.FromSeconds(totalSec));
                }
            }

            // While measuring, the interval runs from the recorded start to now. While adjusting,
            // it is start to end, skipped during a slider drag.
            if (this.isMeasuring) {
                this.SetMeasurementTime(MeasurementStartTime, (PlayerVG.PlayerFramePosition / PlayerVG.PlayerFrameRate));
            }

            if (this.isAdjusting) {
                if (!this.isSliderTouching) {
                    SetMeasurementTime(MeasurementStartTime, MeasurementEndTime);
                }
            }
        }

        /// <summary>
        /// Moves the displayed progress to a fraction without seeking. Position and
        /// CurrentPositionProperty are scaled from Duration and TotalDurationProperty, while the
        /// time labels still read the player's actual frame. The preview is shown during drags.
        /// </summary>
        private void SetCurrentProgress(double pos)
        {
            if (this.isClosing)
                return;

            this.MoviePos = pos;
            this.Position = (long)(this.Duration * pos);
            this.CurrentPositionProperty = (this.TotalDurationProperty * pos);

            this.SetCurrentPlayTime();
            this.SetElementPlayTime();
            if (this.isSliderTouching || this.isManipulation) {
                this.VisibleThumbnail();
            }
        }

        private void SetCurrentPlayTime()
        {
            if (this.isClosing)
                return;

            if (PlayerVG == null)
                return;
            if (PlayerVG.PlayerFileName == null)
                return;

            // Label relative to the program start; for example, position 95 s with a 30 s program
            // start gives "01:05".
            CurrentPlayTime = ConvertTimeToText(PlayerVG.PlayerFramePosition / PlayerVG.PlayerFrameRate * 1000 - startProgramTime * 1000);
        }
        private void SetTotalPlayTime()
        {
            if (this.isClosing)
                return;

            if (PlayerVG == null)
                return;
            if (PlayerVG.PlayerFileName == null)
                return;

            TotalPlayTime = ConvertTimeToText(PlayerVG.PlayerFrameCount / PlayerVG.PlayerFrameRate * 1000 - startProgramTime * 1000);
        }

        private void SetElementPlayTime()
        {
            if (this.isClosing)
                return;

            if (PlayerVG == null)
                return;
            if (PlayerVG.PlayerFileName == null)
                return;

            // Element label relative to the element start; before the start the text is negative.
            ElementTime = ConvertTimeToText(PlayerVG.PlayerFramePosition / PlayerVG.PlayerFrameRate * 1000 - startElementTime * 1000);
        }

        /// <summary>
        /// Formats milliseconds as mm:ss, with a leading minus for negatives. Only the Minutes and
        /// Seconds components are used, so hours are dropped and fractions truncated: 3,725,000 ms
        /// gives "02:05", and −65,000 ms gives "-01:05".
        /// </summary>
        private string ConvertTimeToText(double tgtMilliSec)
        {
            TimeSpan progressTime = TimeSpan.FromMilliseconds(Math.Abs(tgtMilliSec));
            string controlTime = string.Format("{0}:{1}", progressTime.Minutes.ToString("00"), progressTime.Seconds.ToString("00"));
            
            if (tgtMilliSec < 0) {
                controlTime = "-" + controlTime;
            }
            
            return controlTime;
        }

        // Seek to position
        private void SetMediaElementPosition(TimeSpan ts)
        {
            if (this.isClosing)
                return;

            if (PlayerVG != null) {

                // Seconds become a frame index, truncated: 10.5 s at 29.97 fps is 314.685, giving
                // frame 314.
                PlayerVG.PlayerFramePosition = (long)(PlayerVG.PlayerFrameRate * (ts.TotalMilliseconds / 1000.0)); // 1000 ms = 1 sec
                /* プレイヤーが停止中はタイムバー操作がスライダーに伝わらないのでここでスライダーを動かす */
                if (!isPlaying) {
                    // While paused, the slider is updated here from CurrentPositionProperty, which
                    // still holds the position from before this seek. Callers that need the new
                    // value call SetCurrentPosition and copy it again, as the measurement commands
                    // do.
                    this.ChangedPositionProperty = CurrentPositionProperty;
                }
            }
        }

        /// <summary>
        /// Both arguments zero draws an empty rectangle at the left edge. Otherwise the start is
        /// clamped to 0, and an end of 0 or less, or beyond the total, becomes the total. Example:
        /// (10, 0), total 100 s, bar 500 px gives left 50, width 450.
        /// </summary>
        private void SetProgramTimeRectangle(double startTime = 0d, double endTime = 0d)
        {
            if (this.isClosing)
                return;

            if (startTime != 0d || endTime != 0d) {
                if (startTime < 0d) startTime = 0d;
                if (endTime <= 0d) endTime = this.TotalDurationProperty;
                if (endTime > this.TotalDurationProperty) endTime = this.TotalDurationProperty;
            }

            this.ProgramTimeRectangleLeft = seekBarWidth * (startTime / TotalDurationProperty);
            this.ProgramTimeRectangleWidth = seekBarWidth * (endTime / TotalDurationProperty) - this.ProgramTimeRectangleLeft;
        }

        private void SetMeasurementTime(double startTime = 0d, double endTime = 0d)
        {
            if (this.isClosing)
                return;

            /* 時刻情報表示 */
            TimeSpan ts = TimeSpan.FromSeconds(endTime) - TimeSpan.FromSeconds(startTime);

            // The nudge buttons reflect limits. Rewind-start hides at or before 0 s, forward-start
            // and rewind-end hide when the interval is under 100 ms in either direction, and
            // forward-end hides at or past the total.
            if (startTime <= 0) {
                RewindStartVisibility = Visibility.Hidden;

            } else {
                RewindStartVisibility = Visibility.Visible;
            }

            if (Math.Floor(Math.Abs(ts.TotalMilliseconds / 100)).ToString("0") == "0") {
                ForwardStartVisibility = Visibility.Hidden;
                RewindEndVisibility = Visibility.Hidden;
            } else {
                ForwardStartVisibility = Visibility.Visible;
                RewindEndVisibility = Visibility.Visible;
            }

            if (endTime >= this.TotalDurationProperty) {
                ForwardEndVisibility = Visibility.Hidden;
            } else {
                ForwardEndVisibility = Visibility.Visible;
            }

            if (startTime != 0d || endTime != 0d) {
                // A nonzero start with an end of 0 returns here, leaving the text and rectangle
                // unchanged. Otherwise the values are clamped for the rectangle only, while the
                // text uses the unclamped difference.
                if (endTime == 0d) return;
                if (startTime < 0d) startTime = 0d;
                if (endTime < 0d) endTime = 0d;
                if (startTime > this.TotalDurationProperty) startTime = 0d;
                if (endTime > this.TotalDurationProperty) endTime = this.TotalDurationProperty;
            }

            // The text is sign, mm:ss and tenths: 75.43 s gives "01:15.4", and start 20 s with end
            // 18.5 s gives "-00:01.5".
            MeasurementTime = string.Format(@"{0}{1}:{2}.{3}",
                (ts >= TimeSpan.Zero) ? "" : "-",
                Math.Abs(ts.Minutes).ToString("00"),
                Math.Abs(ts.Seconds).ToString("00"),
                Math.Floor(Math.Abs(ts.Milliseconds / 100d)).ToString("0")
            );
            MeasurementTimeRectangleLeft = seekBarWidth * (startTime / TotalDurationProperty);
            MeasurementTimeRectangleWidth = seekBarWidth * (endTime / TotalDurationProperty) - MeasurementTimeRectangleLeft;
        }

        /// <summary>
        /// Writes the message to the console.
        /// </summary>
        private void DebugWriteLine(string msg)
        {
            Console.WriteLine(msg);
        }

        private void SetForwardShiftEnabled()
        {
            if (this.isClosing)
                return;

            // Step count is |ForwardShiftTime| / TimeShiftSpan in integer division, with the
            // double cast applied afterwards. Zero to two steps keep the button enabled at full
            // opacity, and three or more disable it at 0.4. Example: span 5 and shift 15 give 3,
            // so the button is disabled.
            switch (Math.Floor((double)(Math.Abs(this.ForwardShiftTime) / this.TimeShiftSpan))) {
                case 0:
                    this.ForwardTimeShiftOpacity = 1d;
                    this.ForwardTimeShiftEnabled = true;
                    break;
                case 1:
                    this.ForwardTimeShiftOpacity = 1d;
                    this.ForwardTimeShiftEnabled = true;
                    break;
                case 2:
                    this.ForwardTimeShiftOpacity = 1d;
                    this.ForwardTimeShiftEnabled = true;
                    break;
                case 3:
                    this.ForwardTimeShiftOpacity = 0.4d;
                    this.ForwardTimeShiftEnabled = false;
                    break;
                default:
                    this.ForwardTimeShiftOpacity = 0.4d;
                    this.ForwardTimeShiftEnabled = false;
                    break;
            }
        }

        private void SetForwardShiftOpacity(int currentPosition = 0)
        {
            if (this.isClosing)
                return;

            // Arrow k appears once k steps have been taken. The arrow whose number equals
            // currentPosition gets 0.6 and the others 0.2; past three steps, all three show at
            // 0.2. Example: two steps with currentPosition 2 give 0.2, 0.6 and 0, the third arrow
            // hidden.
            switch (Math.Floor((double)(Math.Abs(this.ForwardShiftTime) / this.TimeShiftSpan))) {
                case 0:
                    this.Forward1Opacity = 0d;
                    this.Forward2Opacity = 0d;
                    this.Forward3Opacity = 0d;
                    break;
                case 1:
                    this.Forward1Opacity = GetTimeShiftOpacity(currentPosition, 1);
                    this.Forward2Opacity = 0d;
                    this.Forward3Opacity = 0d;
                    break;
                case 2:
                    this.Forward1Opacity = GetTimeShiftOpacity(currentPosition, 1);
                    this.Forward2Opacity = GetTimeShiftOpacity(currentPosition, 2);
                    this.Forward3Opacity = 0d;
                    break;
                case 3:
                    this.Forward1Opacity = GetTimeShiftOpacity(currentPosition, 1);
                    this.Forward2Opacity = GetTimeShiftOpacity(currentPosition, 2);
                    this.Forward3Opacity = GetTimeShiftOpacity(currentPosition, 3);
                    break;
                default:
                    this.Forward1Opacity = VideoPlayerVgViewModel.TIME_SHIFT_OPACITY;
                    this.Forward2Opacity = VideoPlayerVgViewModel.TIME_SHIFT_OPACITY;
                    this.Forward3Opacity = VideoPlayerVgViewModel.TIME_SHIFT_OPACITY;
                    break;
            }

        }

        private void SetRewindShiftEnabled()
        {
            if (this.isClosing)
                return;

            // Same rule as SetForwardShiftEnabled, applied to the rewind button.
            switch (Math.Floor((double)(Math.Abs(this.RewindShiftTime) / this.TimeShiftSpan))) {
                case 0:
                    this.RewindTimeShiftOpacity = 1d;
                    this.RewindTimeShiftEnabled = true;
                    break;
                case 1:
                    this.RewindTimeShiftOpacity = 1d;
                    this.RewindTimeShiftEnabled = true;
                    break;
                case 2:
                    this.RewindTimeShiftOpacity = 1d;
                    this.RewindTimeShiftEnabled = true;
                    break;
                case 3:
                    this.RewindTimeShiftOpacity = 0.4d;
                    this.RewindTimeShiftEnabled = false;
                    break;
                default:
                    this.RewindTimeShiftOpacity = 0.4d;
                    this.RewindTimeShiftEnabled = false;
                    break;
            }
        }

        private void SetRewindShiftOpacity(int currentPosition = 0)
        {
            if (this.isClosing)
                return;

            // Same arrow rule as SetForwardShiftOpacity, applied to the rewind arrows.
            switch (Math.Floor((double)(Math.Abs(this.RewindShiftTime) / this.TimeShiftSpan))) {
                case 0:
                    this.Rewind1Opacity = 0d;
                    this.Rewind2Opacity = 0d;
                    this.Rewind3Opacity = 0d;
                    break;
                case 1:
                    this.Rewind1Opacity = GetTimeShiftOpacity(currentPosition, 1);
                    this.Rewind2Opacity = 0d;
                    this.Rewind3Opacity = 0d;
                    break;
                case 2:
                    this.Rewind1Opacity = GetTimeShiftOpacity(currentPosition, 1);
                    this.Rewind2Opacity = GetTimeShiftOpacity(currentPosition, 2);
                    this.Rewind3Opacity = 0d;
                    break;
                case 3:
                    this.Rewind1Opacity = GetTimeShiftOpacity(currentPosition, 1);
                    this.Rewind2Opacity = GetTimeShiftOpacity(currentPosition, 2);
                    this.Rewind3Opacity = GetTimeShiftOpacity(currentPosition, 3);
                    break;
                default:
                    this.Rewind1Opacity = VideoPlayerVgViewModel.TIME_SHIFT_OPACITY;
                    this.Rewind2Opacity = VideoPlayerVgViewModel.TIME_SHIFT_OPACITY;
                    this.Rewind3Opacity = VideoPlayerVgViewModel.TIME_SHIFT_OPACITY;
                    break;
            }
        }

        /// <summary>
        /// A currentPosition of 0 marks playback inside the element range and lights the middle
        /// indicator; any other value, such as −1, dims it.
        /// </summary>
        private void SetTimeShiftOpacity(int currentPosition = 0)
        {
            if (this.isClosing)
                return;

            this.TimeShiftOpacity = this.GetTimeShiftOpacity(currentPosition, 0);
        }

        private void ResetTimeShiftCore()
        {
            if (this.isClosing)
                return;

            // Discards both shifts and restores both buttons, then redraws the arrows (all hidden
            // with zero steps) and dims the middle indicator. It then seeks to the element start
            // and syncs the display and slider.
            this.RewindShiftTime = 0;
            this.ForwardShiftTime = 0;
            this.RewindTimeShiftVisibility = Visibility.Visible;
            this.ForwardTimeShiftVisibility = Visibility.Visible;
            this.RewindTimeShiftEnabled = true;
            this.ForwardTimeShiftEnabled = true;
            this.RewindTimeShiftOpacity = 1;
            this.ForwardTimeShiftOpacity = 1;
            this.SetForwardShiftEnabled();
            this.SetForwardShiftOpacity();
            this.SetRewindShiftEnabled();
            this.SetRewindShiftOpacity();
            this.SetTimeShiftOpacity(-1);
            this.SetMediaElementPosition(TimeSpan.FromSeconds(startElementTime + this.RewindShiftTime));
            this.SetCurrentPosition();
            this.ChangedPositionProperty = CurrentPositionProperty;
        }

        /// <summary>
        /// Returns 0.6 when the arrow number matches currentPosition, otherwise 0.2.
        /// </summary>
        private double GetTimeShiftOpacity(int currentPosition, int target)
        {
            return currentPosition == target ? TIME_SHIFT_ACTIVE_OPACITY : TIME_SHIFT_OPACITY;
        }

        private void SetCurrentTimeShift(double currentSec)
        {
            if (isClosing)
                return;

            // Classifies the position against the element range in steps of TimeShiftSpan. Before
            // the start, being within one span lights rewind arrow 1, within two arrow 2, within
            // three arrow 3, and further none. Example: start 30 s, span 5, position 22 s: 25 > 22
            // but 20 ≤ 22, so arrow 2. An arrow only shows if that many rewind steps were taken.
            if (currentSec < this.startElementTime) {
                if (this.startElementTime - this.TimeShiftSpan <= currentSec) {
                    this.SetRewindShiftOpacity(1);
                    this.SetForwardShiftOpacity(0);
                    this.SetTimeShiftOpacity(-1);
                } else if (this.startElementTime - (2 * this.TimeShiftSpan) <= currentSec) {
                    this.SetRewindShiftOpacity(2);
                    this.SetForwardShiftOpacity(0);
                    this.SetTimeShiftOpacity(-1);
                } else if (this.startElementTime - (3 * this.TimeShiftSpan) <= currentSec) {
                    this.SetRewindShiftOpacity(3);
                    this.SetForwardShiftOpacity(0);
                    this.SetTimeShiftOpacity(-1);
                } else {
                    this.SetRewindShiftOpacity(0);
                    this.SetForwardShiftOpacity(0);
                    this.SetTimeShiftOpacity(-1);
                }
            } else if (this.endElementTime < currentSec) {
                // After the end, the forward arrows are chosen the same way, with inclusive
                // boundaries.
                if (this.endElementTime + this.TimeShiftSpan >= currentSec) {
                    this.SetRewindShiftOpacity(0);
                    this.SetForwardShiftOpacity(1);
                    this.SetTimeShiftOpacity(-1);
                } else if (this.endElementTime + (2 * this.TimeShiftSpan) >= currentSec) {
                    this.SetRewindShiftOpacity(0);
                    this.SetForwardShiftOpacity(2);
                    this.SetTimeShiftOpacity(-1);
                } else if (this.endElementTime + (3 * this.TimeShiftSpan) >= currentSec) {
                    this.SetRewindShiftOpacity(0);
                    this.SetForwardShiftOpacity(3);
                    this.SetTimeShiftOpacity(-1);
                } else {
                    this.SetRewindShiftOpacity(0);
                    this.SetForwardShiftOpacity(0);
                    this.SetTimeShiftOpacity(-1);
                }
            } else {
                // Inside the range, bounds included, only the middle indicator is lit.
                this.SetRewindShiftOpacity(0);
                this.SetForwardShiftOpacity(0);
                this.SetTimeShiftOpacity(0);
            }
        }

        /// <summary>
        /// The only caller of RunPlayer. It sets isPlaying, shows the pause icon, forces speed
        /// ratio 1, runs the player and starts the progress poll; Play and the rewind/forward
        /// time-shift commands go through it.
        /// </summary>
        private void PlayCore()
        {
            if (isClosing)
                return;

            /* 起動直後に記載しているために有効との判断ができる */
            this.isPlaying = true;

            if (imgPause != null) {
                this.PlayBtnSource = this.imgPause;
            }

            /* VideoGrabberUWP・C#の挙動が異なることが発覚
             * もともとPlayerSpeedRatioは１の指定がされていなかった。（４の指定があったが）
             * →ViewModel側の挙動を見直し確認したところ異常があることがわかり、改めて実機での挙動を
             *   確認したところ無視されていることが確認できたので初期化時に１を指定する
             * だが、再生中の映像が不安定な挙動がある。4倍スピードで安定している状態があるのだ。
             * →さらに調査した結果：
             *   停止→再生した場合は映像が不安定になっている。
             *　  再生倍率も参照しているわけではない。
             *   C#側も１倍で安定しているときは４倍が設定されていた。
             *   挙動そのものはvg違いでかわらない。
             * */
            PlayerVG.PlayerSpeedRatio = 1.0;
            PlayerVG.RunPlayer();
            progressTimer.Start();
        }
        #endregion // END of MEDIA ELEMENT CONTROL

        #region IDisposable Support
        private bool disposedValue = false; // 重複する呼び出しを検出するには

        /// <summary>
        /// Stops both timers and detaches their handlers, and a second call does nothing. Removing
        /// with a new delegate instance works because delegates with the same target and method
        /// compare equal. The grabbers are released by PrepareToClose, not here.
        /// </summary>
        protected virtual void Dispose(bool disposing)
        {
            if (!this.disposedValue) {
                if (disposing) {
                    if (this.overlayTimer != null) {
                        this.overlayTimer.Enabled = false;
                        this.overlayTimer.Elapsed -= new System.Timers.ElapsedEventHandler(this.OnOverlayTimerEvent);
                    }
                    if (this.progressTimer != null) {
                        this.progressTimer.Stop();
                        this.progressTimer.Tick -= new System.EventHandler(this.OnProgressTimerEvent);
                    }
                }

                this.disposedValue = true;
            }
        }

        // このコードは、破棄可能なパターンを正しく実装できるように追加されました。
        public void Dispose()
        {
            // このコードを変更しないでください。クリーンアップ コードを上の Dispose(bool disposing) に記述します。
            this.Dispose(true);
        }
#endregion
        /// <summary>
        /// Delegate types for the events below. OnMediaOpened is raised from the player's opened
        /// handler and OnMediaFailed from the MediaSource setter. OnPlayerStateChanged forwards the
        /// player's state event, and OnImmediateElement carries previous/following requests.
        /// </summary>
        public delegate void MediaOpenedDelegate(object sender, System.EventArgs e);
        public delegate void PlayerStateChangedDelegate(object sender, TOnPlayerStateChangedEventArgs e);
        public delegate void ImmediateElementDelegate(object sender, ImmediateElementEventArgs e);
        public delegate void MediaFailedDelegate(object sender, System.EventArgs e);
        public event MediaOpenedDelegate OnMediaOpened;
        public event MediaFailedDelegate OnMediaFailed;
        public event PlayerStateChangedDelegate OnPlayerStateChanged;
        public event ImmediateElementDelegate OnImmediateElement;
    }
}
