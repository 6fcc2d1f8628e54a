/*
 * Carries one double as event data, fixed at construction because Value has no setter.
 */
using System;

namespace GalmeVik.ViewModels
{
    public class SliderValueChangedEventArgs : EventArgs
    {
        private double _Value;
        public SliderValueChangedEventArgs(double value)
        {
            _Value = value;
        }

        public double Value { get { return _Value; } }
    }
}
