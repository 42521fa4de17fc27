/*
 * Declares a constant pair and the value types that MTDLL passes by reference to the native
 * MTDLL.dll exports. C# structs default to sequential layout, so field order together with the
 * MarshalAs sizes fixes the byte layout the native side sees, and reordering or retyping a field
 * changes it.
 */
using System;
using System.Runtime.InteropServices;

public static class Define
{
    /// <summary>
    /// Declared as Int32, so storing either value in a byte field needs an explicit cast; 0xFF is
    /// 255 and still fits.
    /// </summary>
    public const Int32 SLED_ON = 0xFF;
    public const Int32 SLED_OFF = 0x00;
}

public struct FANSPEED
{
    [MarshalAs(UnmanagedType.U2)]
    public ushort usFan1;
    [MarshalAs(UnmanagedType.U2)]
    public ushort usFan2;
}

public struct LEDSTATUS
{
    [MarshalAs(UnmanagedType.U1)]
    public byte ucSLED;
    [MarshalAs(UnmanagedType.U1)]
    public byte ucL1;
    [MarshalAs(UnmanagedType.U1)]
    public byte ucL2;
    /// <summary>
    /// ByValArray marshals exactly 13 bytes inline, making the structure 3 + 13 = 16 bytes.
    /// </summary>
    [MarshalAs(UnmanagedType.ByValArray, SizeConst = 13)]
    public byte[] ucReserved;
}

public struct MTSTATUS
{
    /// <summary>
    /// A bool with no MarshalAs marshals as a 4-byte Win32 BOOL, not one byte.
    /// </summary>
    public bool bSmart;
    TEMPVAL temp;
    FANSPEED fan;
    public Int32 dwStatus;
    SYSTEMTIME systime;
    public Int32 hMonitorThread;
    public Int32 dwScanCount;
    public Boolean bRTCInit;
    public Int32 hEV;
}

public struct RTCTIME
{
    public byte ucSec;
    public byte ucMinute;
    public byte ucHour;
    public byte ucDay;
    public byte ucDate;
    public byte ucMonth;
    public byte usYear;
}

/// <summary>
/// Eight UInt16 fields in the same order as the Win32 SYSTEMTIME structure, 16 bytes in all.
/// </summary>
public struct SYSTEMTIME
{
    public UInt16 wYear;
    public UInt16 wMonth;
    public UInt16 wDayOfWeek;
    public UInt16 wDay;
    public UInt16 wHour;
    public UInt16 wMinute;
    public UInt16 wSecond;
    public UInt16 wMilliseconds;
}

public struct TEMPVAL
{
    [MarshalAs(UnmanagedType.U1)]
    public byte ucCPU;
    [MarshalAs(UnmanagedType.U1)]
    public byte ucMB;
}

public struct VOLTAGEEX
{
    [MarshalAs(UnmanagedType.I4)]
    public Int32 lVCore;
    [MarshalAs(UnmanagedType.I4)]
    public Int32 lV33;
    [MarshalAs(UnmanagedType.I4)]
    public Int32 lV5;
    [MarshalAs(UnmanagedType.I4)]
    public Int32 lV12;
    [MarshalAs(UnmanagedType.I4)]
    public Int32 lVM12;
    [MarshalAs(UnmanagedType.I4)]
    public Int32 lVM5;
    [MarshalAs(UnmanagedType.I4)]
    public Int32 lV5SB;
    [MarshalAs(UnmanagedType.I4)]
    public Int32 lVBat;
    
    [MarshalAs(UnmanagedType.I4)]
    public Int32 lV1_5;
    [MarshalAs(UnmanagedType.I4)]
    public Int32 lV1_8;
    [MarshalAs(UnmanagedType.I4)]
    public Int32 lV1_05;
    [MarshalAs(UnmanagedType.I4)]
    public Int32 lV3VSB;
    /// <summary>
    /// Inline array of 15 Int32 values after the twelve named fields, giving 27 values and 108
    /// bytes in total.
    /// </summary>
    [MarshalAs(UnmanagedType.ByValArray, SizeConst = 15)]
    public Int32[] lVExt;
}

public struct WDTVAL
{
    public Int32 dwTimeOut;
    public Int32 dwTickOut;
}
