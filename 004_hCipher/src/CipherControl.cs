namespace hCipher
{
    using System;
    using System.Runtime.InteropServices;

    #pragma warning disable 1591

    /// <summary>
    /// The control's source (event) interface. It declares no events. Its GUID is the connection
    /// point that __CipherControl_EventProvider.Init looks up.
    /// </summary>
    [ComImport, Guid("92F0D1CB-53D3-4CC3-8F40-72DE22E0BD52"), InterfaceType((short) 2), TypeLibType((short) 0x1010)]
    public interface __CipherControl
    {
    }

    /// <summary>
    /// The managed event interface of __CipherControl, served by __CipherControl_EventProvider.
    /// </summary>
    [ComEventInterface(typeof(__CipherControl), typeof(__CipherControl_EventProvider)), TypeLibType((short) 16), ComVisible(false)]
    public interface __CipherControl_Event
    {
    }

    /// <summary>
    /// The coclass interface: it carries _CipherControl's GUID, and "new CipherControl()" creates
    /// a CipherControlClass.
    /// </summary>
    [ComImport, Guid("3443A851-53FD-4217-942E-3D3BD44B6492"), CoClass(typeof(CipherControlClass))]
    public interface CipherControl : _CipherControl, __CipherControl_Event
    {
    }
}
