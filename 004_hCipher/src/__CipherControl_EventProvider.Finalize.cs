/*
 * Detaches the event provider from the control's connection point while holding the provider's own
 * monitor.
 */
namespace hCipher
{
    using System.Threading;
    using System.Runtime.InteropServices;

    internal sealed partial class __CipherControl_EventProvider
    {
        // Unadvises every sink helper and releases the connection point. Dispose calls it; it
        // does nothing when Init never ran.
        public void Finalize()
        {
            bool lockTaken = false;
            try
            {
                // Passing lockTaken by ref lets the finally block release the monitor only if it
                // was actually taken.
                Monitor.Enter(this, ref lockTaken);
                if (m_ConnectionPoint == null)
                {
                    return;
                }
                foreach (__CipherControl_SinkHelper helper in m_aEventSinkHelpers)
                {
                    // If any Unadvise throws, the release below is skipped, m_ConnectionPoint
                    // stays set and the empty catch swallows the exception.
                    m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                }
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
            }
            catch (System.Exception)
            {
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }
    }
}
