/*
 * Checks SeekBarViewModel's placement arithmetic and clamping, and how DelegateCommand passes its
 * parameter to its delegates.
 */
using System.Collections.Generic;
using GalmeVik.Commands;
using GalmeVik.ViewModels;
using Xunit;

namespace GalmeVik.Tests
{
    // Only the classes that load without WPF: the player view models hold WPF fields and
    // cannot be loaded under Mono.
    public class SeekBarViewModelTests
    {
        [Fact]
        public void SetValue_PlacesThumbAndProgressOnTheBar()
        {
            var model = new SeekBarViewModel { ThumbWidth = 20d };

            model.SetValue(0.25d, 800d);

            Assert.Equal(0.25d, model.SliderValue);
            Assert.Equal(195d, model.HPos, 6);              // 0.25 of the 780 px the thumb travels
            Assert.Equal(200.01d, model.ProgressPosition, 6); // 0.25 of 800 px, plus the 0.01 offset
        }

        /// <summary>
        /// Values outside the clip are clamped: 1.5 gives 1 and an HPos of 780, while -0.2 and NaN
        /// give 0 and an HPos of 0.
        /// </summary>
        [Theory]
        [InlineData(1.5d, 1d)]
        [InlineData(-0.2d, 0d)]
        [InlineData(double.NaN, 0d)]
        public void SetValue_KeepsValueWithinTheClip(double value, double expected)
        {
            var model = new SeekBarViewModel { ThumbWidth = 20d };

            model.SetValue(value, 800d);

            Assert.Equal(expected, model.SliderValue);
            Assert.Equal(expected * 780d, model.HPos, 6);
        }

        [Fact]
        public void SetValue_NotifiesAgainForAnUnchangedValue()
        {
            var model = new SeekBarViewModel();
            model.SetValue(0.5d, 400d);
            var changed = new List<string>();
            // The handler is added after the first SetValue, so only the repeated call's
            // notifications are collected.
            model.PropertyChanged += (s, e) => changed.Add(e.PropertyName);

            model.SetValue(0.5d, 400d);

            // The same value still raises all three notifications, in this order.
            Assert.Equal(new[] { "SliderValue", "HPos", "ProgressPosition" }, changed);
        }
    }

    public class DelegateCommandTests
    {
        [Fact]
        public void CanExecute_AsksTheViewModelWithTheParameter()
        {
            object seen = null;
            // The can-execute delegate records its argument, proving that CanExecute passes the
            // caller's parameter through unchanged.
            var command = new DelegateCommand(p => { }, p => { seen = p; return p is string; });

            Assert.True(command.CanExecute("x"));
            Assert.Equal("x", seen);
            Assert.False(command.CanExecute(1));
        }

        [Fact]
        public void WithoutCanExecute_IsAlwaysExecutable_AndExecutePassesTheParameter()
        {
            object ran = null;
            // With a null canExecute, CanExecute is true for any parameter, null included.
            var command = new DelegateCommand(p => ran = p, null);
            var args = new object[] { "sender", "eventArgs" };

            Assert.True(command.CanExecute(null));
            command.Execute(args);

            // Assert.Same checks that the very array reached the delegate, not an equal copy.
            Assert.Same(args, ran);
        }
    }
}
