/*
 * Declares an event sink class that implements the component's event interface, and a further COM
 * interface that repeats the same six members and DispIds as the dual interface. The sink's only
 * data is a public integer cookie field.
 */
namespace hCipher
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    #pragma warning disable 1591

    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None), System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public sealed class __CipherControl_SinkHelper : __CipherControl
    {
        /// <summary>
        /// Public and set to zero by the constructor; it is the only state the sink holds.
        /// </summary>
        public int m_dwCookie;
        /// <summary>
        /// Internal, so only code in this assembly can create a sink.
        /// </summary>
        internal __CipherControl_SinkHelper()
        {
            this.m_dwCookie = 0;
        }
    }

    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.Guid("97FD558F-667C-4394-91B4-875BDD421D67"), System.Runtime.InteropServices.TypeLibType((short) 16)]
    public interface CipherControl___v0
    {
        /// <summary>
        /// These DispIds match those in _CipherControl, so a dispatch call by id reaches the same
        /// member through either interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020000)][return: MarshalAs(UnmanagedType.BStr)]
        string RndString([In, Out, Optional, DefaultParameterValue(0xff)] ref int Length);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020001)]
        void RndStringB([In, Out] ref Array bData, [In] int Length = 0xff);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020002)]
        byte RndByte();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020003)][return: MarshalAs(UnmanagedType.BStr)]
        string toCipher([In, MarshalAs(UnmanagedType.BStr)] string str);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020004)][return: MarshalAs(UnmanagedType.BStr)]
        string reCipher([In, MarshalAs(UnmanagedType.BStr)] string str);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020005)]
        void RndBytes([In, Out] ref Array byt, [In] int Length = 0xff);
    }
}
