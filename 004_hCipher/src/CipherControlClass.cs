/*
 * Declares a COM-imported coclass and its dual dispatch interface, through which managed code
 * reaches six members of an unmanaged component; nothing here has a managed body. Each method is
 * extern with InternalCall, so the runtime forwards every call to the COM object, marshalling
 * strings as BSTRs and arrays by reference. The class and the interface give each member the same
 * DispId, so early-bound and late-bound calls reach the same implementation.
 */
namespace hCipher
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    #pragma warning disable 1591

    /// <summary>
    /// The short 0 is ClassInterfaceType.None, so no extra class interface is generated and callers
    /// reach the members through the implemented interfaces. ComSourceInterfaces names the event
    /// interface as a double-null-terminated string.
    /// </summary>
    [ComImport, TypeLibType((short) 0x20), Guid("2F0B4EA8-DEF5-4388-B425-8ABDDED8C016"), ComSourceInterfaces("hCipher.__CipherControl\0\0"), ClassInterface((short) 0)]
    public class CipherControlClass : _CipherControl, CipherControl, __CipherControl_Event
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020000)][return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RndString([In, Out, Optional, DefaultParameterValue(0xff)] ref int Length);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020001)]
        public virtual extern void RndStringB([In, Out] ref Array bData, [In] int Length = 0xff);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020002)]
        public virtual extern byte RndByte();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020003)][return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string toCipher([In, MarshalAs(UnmanagedType.BStr)] string str);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020004)][return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string reCipher([In, MarshalAs(UnmanagedType.BStr)] string str);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020005)]
        public virtual extern void RndBytes([In, Out] ref Array byt, [In] int Length = 0xff);
    }

    [ComImport, Guid("3443A851-53FD-4217-942E-3D3BD44B6492"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface _CipherControl
    {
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
