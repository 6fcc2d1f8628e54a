/*
 * Packages three integers as event data, and each one defaults to zero when the constructor omits
 * it.
 */
using System;

namespace GalmeVik.ViewModels
{
    public class ImmediateElementEventArgs : EventArgs
    {
        private int _Previous;
        private int _Following;
        private int _Request;


        public ImmediateElementEventArgs(int previous = 0, int following = 0, int request = 0)
        {
            _Previous = previous;
            _Following = following;
            _Request = request;
        }

        /// <summary>
        /// Public setters let any code holding the instance change all three values after
        /// construction.
        /// </summary>
        public int Previous { get => _Previous; set => _Previous = value; }
        public int Following { get => _Following; set => _Following = value; }
        public int Request { get => _Request; set => _Request = value; }
    }
}
