/*
 * Declares the managed side of a native printer SDK: structs laid out to match native buffers,
 * P/Invoke entry points into one DLL at a fixed install path, and the integer constants passed to
 * or returned by those calls. Nothing here runs on its own. Callers allocate unmanaged buffers,
 * pass them with by-reference strings and lengths to the static extern methods, and read the
 * results back through the structs. Every struct layout depends on field order and default
 * packing, so reordering fields or changing a field type shifts each later offset the native side
 * reads. Several constant groups reuse the same values, so a constant only has meaning next to the
 * parameter it is passed to.
 */
using System;
using System.Runtime.InteropServices;
using Microsoft.VisualBasic;

namespace Program05
{
    /// <summary>
    /// Holds only nested types, static extern methods and constants, so nothing here is created as
    /// an instance and every member is reached through the type name.
    /// </summary>
    public class EpsonNetSDK
    {
        /// <summary>
        /// The default StructLayout CharSet is Ansi, so each char of Jobname marshals as one byte:
        /// 4 bytes of JobID, then 64 name bytes, for 68 bytes in all.
        /// </summary>
        [StructLayout(LayoutKind.Sequential)]
        public struct JOBNAMEINFO
        {
            public Int32 JobID;
            /// <summary>
            /// A default struct leaves this array null. It must have exactly 64 elements before the
            /// struct is marshaled into native memory.
            /// </summary>
            [MarshalAs(UnmanagedType.ByValArray, SizeConst = 64), VBFixedString(64)]
            public char[] Jobname;
        }

        /// <summary>
        /// Two 16-bit fields, 4 bytes in all. STATUSHEADER and INKSIDMSTATUS_02 both place it right
        /// after their leading Int32.
        /// </summary>
        [StructLayout(LayoutKind.Sequential)]
        public struct STATUSVERSION
        {
            public short MajorVersion;
            public short MinorVersion;
        }

        /// <summary>
        /// Two bytes with 1-byte alignment, so it adds no padding wherever it is embedded.
        /// </summary>
        [StructLayout(LayoutKind.Sequential)]
        public struct PAPERPATHINFO
        {
            public byte Type;
            public byte Path;
        }

        /// <summary>
        /// Default packing pads after Version. Version sits at 0, then 3 pad bytes, StartDate at 4,
        /// TotalPrintedLine at 8 and the five shorts at 12 through 20. That ends at 22, which
        /// rounds up to 24 bytes.
        /// </summary>
        [StructLayout(LayoutKind.Sequential)]
        public struct CHARASTATUSINFO01
        {
            public byte Version;
            public Int32 StartDate;
            public Int32 TotalPrintedLine;
            public short TotalTime;
            public short CSFBin1PaperSize;
            public short CSFBin2PaperSize;
            public short CSFBin3PaperSize;
            public short SeriesPaperWidth;
        }

        /// <summary>
        /// Version at 0, StartDate at 4, TotalPrintedLine at 8, TotalTime at 12, then 2 pad bytes
        /// so that ChangeRibbonLine lands at 16. The total is 20 bytes.
        /// </summary>
        [StructLayout(LayoutKind.Sequential)]
        public struct CHARASTATUSINFO02
        {
            public byte Version;
            public Int32 StartDate;
            public Int32 TotalPrintedLine;
            public short TotalTime;
            public Int32 ChangeRibbonLine;
        }

        /// <summary>
        /// The shorts align to 2: Version at 0, one pad byte, CSFBin1PaperSize at 2, two bytes at 4
        /// and 5, CSFBin2PaperSize at 6, then three bytes at 8 through 10. That ends at 11, which
        /// rounds up to 12 bytes.
        /// </summary>
        [StructLayout(LayoutKind.Sequential)]
        public struct CHARASTATUSINFO03
        {
            public byte Version;
            public short CSFBin1PaperSize;
            public byte CSFBin1PaperType;
            public byte CSFBin1PaperRest;
            public short CSFBin2PaperSize;
            public byte CSFBin2PaperType;
            public byte CSFBin2PaperRest;
            public byte SIMMVolume;
        }

        /// <summary>
        /// Four bytes with no padding, because TRAYFIELDINFO holds only bytes. The eight-element
        /// PaperType array in INKSIDMSTATUS_02 therefore spans 32 bytes.
        /// </summary>
        [StructLayout(LayoutKind.Sequential)]
        public struct PAPERTRAYINFO
        {
            public byte TrayType;
            public byte TrayVolume;
            public TRAYFIELDINFO TrayField;
        }

        /// <summary>
        /// It is declared after PAPERTRAYINFO uses it. C# does not depend on declaration order, but
        /// the field order inside each struct does matter.
        /// </summary>
        [StructLayout(LayoutKind.Sequential)]
        public struct TRAYFIELDINFO
        {
            public byte FieldType;
            public byte Position;
        }

        /// <summary>
        /// CartridgeType at 0, 3 pad bytes, ColorType at 4, InkRest at 8 and InkDimension at 9.
        /// That ends at 10, which rounds up to 12 bytes, so the 16-entry CartridgeInk array spans
        /// 192 bytes.
        /// </summary>
        [StructLayout(LayoutKind.Sequential)]
        public struct CARTRIDGEANDINKINFO
        {
            public byte CartridgeType;
            public Int32 ColorType;
            public byte InkRest;
            public byte InkDimension;
        }

        /// <summary>
        /// Eight bytes: an Int32 followed by STATUSVERSION. INKSIDMSTATUS_02 starts with the same
        /// two fields, so its first 8 bytes have this exact layout.
        /// </summary>
        [StructLayout(LayoutKind.Sequential)]
        public struct STATUSHEADER
        {
            public Int32 Size;
            public STATUSVERSION Version;
        }

        /// <summary>
        /// Ten single-byte fields with no padding, so the order of the fields is the whole layout.
        /// </summary>
        [StructLayout(LayoutKind.Sequential)]
        public struct HEATERTEMPERATUREINFO
        {
            public byte TemperatureUnit;
            public byte TemperatureSetForPreHeater;
            public byte PreHeaterTemperature;
            public byte PreHeaterInfo;
            public byte TemperatureSetForPlatenHeater;
            public byte PlatenHeaterTemperature;
            public byte PlatenHeaterInfo;
            public byte TemperatureSetForAfterHeater;
            public byte AfterHeaterTemperature;
            public byte AfterHeaterInfo;
        }

        /// <summary>
        /// Each array field is null in a default struct. Every one must hold exactly its SizeConst
        /// count before this struct is marshaled into native memory, because each is an inline
        /// block and not a pointer. When the struct is read back from native memory, the marshaler
        /// creates the arrays with those lengths.
        /// </summary>
        [StructLayout(LayoutKind.Sequential)]
        public struct INKSIDMSTATUS_02
        {
            public Int32 StatusSize;
            public STATUSVERSION Version;
            public byte StatusCode;
            public byte ErrorCode;
            public byte SelfPrintCode;
            /// <summary>
            /// StatusSize sits at 0, Version at 4 and the three code bytes at 8 to 10. One pad byte
            /// follows, so these two Int32 values occupy bytes 12 through 19.
            /// </summary>
            [MarshalAs(UnmanagedType.ByValArray, SizeConst = 2), VBFixedString(2)]
            public Int32[] WarmingCode;
            [MarshalAs(UnmanagedType.ByValArray, SizeConst = 4), VBFixedString(4)]
            public byte[] RestCSFPaper;
            [MarshalAs(UnmanagedType.ByValArray, SizeConst = 4), VBFixedString(4)]
            public byte[] ReserveRestCSFPaper;
            public PAPERPATHINFO PaperPath;
            public short PaperSizeError;
            public byte PaperTypeError;
            public PAPERPATHINFO PaperPathError;
            public CHARASTATUSINFO01 CharaStatus01;
            public CHARASTATUSINFO02 CharaStatus02;
            public CHARASTATUSINFO03 CharaStatus03;
            public short CopyPrintNumber;
            public byte InkColorNumber;
            public byte MicroWeaveInfo;
            public short CleaningTime;
            [MarshalAs(UnmanagedType.ByValArray, SizeConst = 11), VBFixedString(11)]
            public byte[] PaperSelectStatus;
            [MarshalAs(UnmanagedType.ByValArray, SizeConst = 5), VBFixedString(5)]
            public byte[] ReservePaperSelectStatus;
            /// <summary>
            /// Embedded struct arrays repeat their element layout inline, so this block is 16 times
            /// the 12-byte CARTRIDGEANDINKINFO, or 192 bytes.
            /// </summary>
            [MarshalAs(UnmanagedType.ByValArray, SizeConst = 16), VBFixedString(16)]
            public CARTRIDGEANDINKINFO[] CartridgeInk;
            [MarshalAs(UnmanagedType.ByValArray, SizeConst = 8), VBFixedString(8)]
            public PAPERTRAYINFO[] PaperType;
            public byte PrintTec;
            public Int32 ReplaceCartridge;
            public byte RomCode;
            [MarshalAs(UnmanagedType.ByValArray, SizeConst = 3), VBFixedString(3)]
            public byte[] InkRemainInfo;
            [MarshalAs(UnmanagedType.ByValArray, SizeConst = 5), VBFixedString(5)]
            public byte[] ReserveInkRemainInfo;
            public byte CancelCode;
            public byte CutterInfo;
            public byte PaperJamInfo;
            public byte RouteChangeLeverInfo;
            public JOBNAMEINFO JobNameInfo;
            public Int32 ColorimetricCalibrationIDSize;
            /// <summary>
            /// A fixed 260-byte inline block. The Int32 field just before it is a separate value,
            /// and the marshaler does not use it to size this array.
            /// </summary>
            [MarshalAs(UnmanagedType.ByValArray, SizeConst = 260),VBFixedString(260)]
            public byte[] ColorimetricCalibrationID;
            public byte PaperRestUnit;
            public Int32 PaperRestValue;
            public short PaperWidth;
            public byte PaperInfoType;
            public byte PaperInfoValue;
            public byte InkSelect;
            public HEATERTEMPERATUREINFO HeaterTemperature;
            public byte AvailableWarningCode2;
            [MarshalAs(UnmanagedType.ByValArray, SizeConst = 16), VBFixedString(16)]
            public byte[] WarningCode2;
            public byte PrinterMachineInfo2SetFlag;
            [MarshalAs(UnmanagedType.ByValArray, SizeConst = 4), VBFixedString(4)]
            public byte[] PrinterMachineInfo2;
            public byte FatalErrorCodeSetFlag;
            public byte FatalErrorCode;
            /// <summary>
            /// Fills out the tail of the struct. Changing its length changes the total size that
            /// gets marshaled.
            /// </summary>
            [MarshalAs(UnmanagedType.ByValArray, SizeConst = 477), VBFixedString(477)]
            public byte[] Reserved;
        }

        /// <summary>
        /// The length of each DEVICEID01 text block below, in both its MarshalAs and VBFixedString
        /// attributes.
        /// </summary>
        private const Int32 LENGTH = 256;

        /// <summary>
        /// Four Int32 fields plus four ANSI blocks of LENGTH bytes each: 4 + 4 + 4 × 256 + 4 = 1036
        /// bytes. Editing LENGTH resizes all four blocks at once.
        /// </summary>
        [StructLayout(LayoutKind.Sequential)]
        public struct DEVICEID01
        {
            public Int32 Size;
            public Int32 Version;
            [MarshalAs(UnmanagedType.ByValArray, SizeConst = LENGTH), VBFixedString(LENGTH)]
            public char[] MFG;
            [MarshalAs(UnmanagedType.ByValArray, SizeConst = LENGTH), VBFixedString(LENGTH)]
            public char[] CMD;
            [MarshalAs(UnmanagedType.ByValArray, SizeConst = LENGTH), VBFixedString(LENGTH)]
            public char[] MDL;
            [MarshalAs(UnmanagedType.ByValArray, SizeConst = LENGTH), VBFixedString(LENGTH)]
            public char[] CLS;
            public Int32 PrnType;
        }

        /// <summary>
        /// Four Int32 fields at offsets 0, 4, 8 and 12, which gives 16 bytes with no padding.
        /// </summary>
        [StructLayout(LayoutKind.Sequential)]
        public struct PRNALERTNOTICEDATA01
        {
            public Int32 Size;
            public Int32 Version;
            public Int32 AlertLevel;
            public Int32 AlertCode;
        }

        /// <summary>
        /// ParamValue aligns to pointer size. The struct is 8 bytes in a 32-bit process and 16
        /// bytes in a 64-bit process, where 4 pad bytes follow ParamType. Six of them therefore
        /// take 48 or 96 bytes.
        /// </summary>
        [StructLayout(LayoutKind.Sequential)]
        public struct SPECIFIEDINFOPARAM
        {
            public Int32 ParamType;
            public SPECIFIEDINFOPARAMVAL ParamValue;
        }

        /// <summary>
        /// All four members start at offset 0, so the union is as wide as IntPtr. Writing a
        /// narrower member overwrites only its own leading bytes and leaves the rest as they were.
        /// Reading ParamValueDWORD after setting ParamValuePointer returns the pointer's first 4
        /// bytes.
        /// </summary>
        [StructLayout(LayoutKind.Explicit)]
        public struct SPECIFIEDINFOPARAMVAL
        {
            [FieldOffset(0)]
            public IntPtr ParamValuePointer;
            [FieldOffset(0)]
            public Int32 ParamValueDWORD;
            [FieldOffset(0)]
            public Int16 ParamValueWORD;
            [FieldOffset(0)]
            public byte ParamValueBYTE;
        }

        [StructLayout(LayoutKind.Sequential)]
        public struct SPECIFIEDINFOOPTION
        {
            public Int32 Version;
            /// <summary>
            /// A string field in a sequential Ansi struct marshals as a pointer to an ANSI copy
            /// that the marshaler allocates. It is not stored inline.
            /// </summary>
            public string InfoID;
            public Int32 ParamNum;
            [MarshalAs(UnmanagedType.ByValArray, SizeConst = 6), VBFixedString(6)]
            public SPECIFIEDINFOPARAM[] Param;
             [MarshalAs(UnmanagedType.ByValArray, SizeConst = 4), VBFixedString(4)]
            public byte[] Reserved;

            /// <summary>
            /// Call this on the variable itself, not on a copy of the struct. The arrays it creates
            /// match the declared sizes of 6 and 4, which the inline marshaling of Param and
            /// Reserved requires.
            /// </summary>
            public void Initialize()
            {
                Param = new SPECIFIEDINFOPARAM[6];
                Reserved = new byte[4];
            }
        }

        /// <summary>
        /// Every import names the same absolute path. The library loads on the first call, and
        /// DllNotFoundException is thrown if nothing is found there. ExactSpelling stops any A or W
        /// suffix search, and SetLastError lets callers read Marshal.GetLastWin32Error right after
        /// each call.
        /// </summary>
        [DllImport("C:\\Program Files\\EpsonNet\\EpsonNetSDK\\EpsonNetSDK.dll", EntryPoint = "ENSInitialize", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern Int32 ENSInitialize();
        [DllImport("C:\\Program Files\\EpsonNet\\EpsonNetSDK\\EpsonNetSDK.dll", EntryPoint = "ENSRelease", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern Int32 ENSRelease();
        /// <summary>
        /// VBByRefStr sends PrnPath as an ANSI buffer and copies back any change the native code
        /// makes to it. IdBuff is unmanaged memory that the caller allocates and frees. BuffLen is
        /// passed by reference, so the native side can read it and write it.
        /// </summary>
        [DllImport("C:\\Program Files\\EpsonNet\\EpsonNetSDK\\EpsonNetSDK.dll", EntryPoint = "ENSGetDeviceID", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern Int32 ENSGetDeviceID(Int32 PathType, [MarshalAs(UnmanagedType.VBByRefStr)] ref string PrnPath, IntPtr IdBuff, ref Int32 BuffLen, Int32 StructVersion);
        /// <summary>
        /// On return PrnHandle holds the handle value. That same IntPtr is what
        /// ENSCloseCommunication, ENSGetInformation, ENSSetNotification and ENSGetNoticeData take
        /// as their first argument.
        /// </summary>
        [DllImport("C:\\Program Files\\EpsonNet\\EpsonNetSDK\\EpsonNetSDK.dll", EntryPoint = "ENSOpenCommunication", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern Int32 ENSOpenCommunication(Int32 PathType, [MarshalAs(UnmanagedType.VBByRefStr)] ref string PrnPath, IntPtr IdBuff, ref IntPtr PrnHandle);
        [DllImport("C:\\Program Files\\EpsonNet\\EpsonNetSDK\\EpsonNetSDK.dll", EntryPoint = "ENSCloseCommunication", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern Int32 ENSCloseCommunication(IntPtr PrnHandle);
        /// <summary>
        /// Command goes through the same by-reference ANSI buffer as PrnPath. GetParm and GetBuff
        /// are raw pointers, so the caller converts any struct to and from unmanaged memory itself.
        /// </summary>
        [DllImport("C:\\Program Files\\EpsonNet\\EpsonNetSDK\\EpsonNetSDK.dll", EntryPoint = "ENSGetInformation", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern Int32 ENSGetInformation(IntPtr PrnHandle, [MarshalAs(UnmanagedType.VBByRefStr)] ref string Command, IntPtr GetParm, IntPtr GetBuff, ref Int32 BuffLen);
        /// <summary>
        /// Both strings are passed by reference as ANSI buffers. ResultLength is a pointer-sized
        /// value returned by reference.
        /// </summary>
        [DllImport("C:\\Program Files\\EpsonNet\\EpsonNetSDK\\EpsonNetSDK.dll", EntryPoint = "ENSStartDiscovery", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern Int32 ENSStartDiscovery([MarshalAs(UnmanagedType.VBByRefStr)] ref string ProtocolType, [MarshalAs(UnmanagedType.VBByRefStr)] ref string DiscoveryKey, Int32 DiscoveryType, Int32 OptionCommand, IntPtr OptionData, ref IntPtr ResultLength);
        /// <summary>
        /// A byte array is blittable, so it is pinned for the call and native writes land in it
        /// directly. The signature passes no length for it, so its size is set only by how the
        /// caller allocates it.
        /// </summary>
        [DllImport("C:\\Program Files\\EpsonNet\\EpsonNetSDK\\EpsonNetSDK.dll", EntryPoint = "ENSGetDiscoveryResult", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern Int32 ENSGetDiscoveryResult(Int32 DiscoveryHandle, Int32 Timeout, ref UInt32 DeviceType, byte[] ResultBuffer);
        [DllImport("C:\\Program Files\\EpsonNet\\EpsonNetSDK\\EpsonNetSDK.dll", EntryPoint = "ENSTerminateDiscovery", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern Int32 ENSTerminateDiscovery(Int32 DiscoveryHandle);
        /// <summary>
        /// NtcCondition is passed by reference as a single Int32, so the native side can read and
        /// write it.
        /// </summary>
        [DllImport("C:\\Program Files\\EpsonNet\\EpsonNetSDK\\EpsonNetSDK.dll", EntryPoint = "ENSSetNotification", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern Int32 ENSSetNotification(IntPtr PrnHandle, Int32 NtcType, Int32 Command, ref Int32 NtcCondition, Int32 NtcMethod, IntPtr NtcRcvParm);
        /// <summary>
        /// NoticeData is unmanaged memory owned by the caller. NoticeDataLen is updated through its
        /// reference.
        /// </summary>
        [DllImport("C:\\Program Files\\EpsonNet\\EpsonNetSDK\\EpsonNetSDK.dll", EntryPoint = "ENSGetNoticeData", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern Int32 ENSGetNoticeData(IntPtr PrnHandle, Int32 NtcType, IntPtr NoticeData, ref Int32 NoticeDataLen, Int32 StructVersion);

        /* const type */
        public const Int32 ERR_BASE = 0;
        /// <summary>
        /// The error values run from -1 to -31 without gaps, and each value appears only once.
        /// </summary>
        public const Int32 ERR_PARAMETER = -1;
        public const Int32 ERR_INITIALIZE = -2;
        public const Int32 ERR_NOTSUPPORT = -3;
        public const Int32 ERR_PRINTER = -4;
        public const Int32 ERR_NOTFOUND = -5;
        public const Int32 ERR_BUFFERSIZE = -6;
        public const Int32 ERR_TEMPORARY = -7;
        public const Int32 ERR_COMMUNICATION = -8;
        public const Int32 ERR_INVALIDDATA = -9;
        public const Int32 ERR_CHANNEL = -10;
        public const Int32 ERR_HANDLE = -11;
        public const Int32 ERR_BUSY = -12;
        public const Int32 ERR_LOADDLL = -13;
        public const Int32 ERR_DEVICEID = -14;
        public const Int32 ERR_PRNHANDLE = -15;
        public const Int32 ERR_PORT = -16;
        public const Int32 ERR_TIMEOUT = -17;
        public const Int32 ERR_JOB1 = -18;
        public const Int32 ERR_JOB2 = -19;
        public const Int32 ERR_JOB3 = -20;
        public const Int32 ERR_INVALIDHANDLE = -21;
        public const Int32 ERR_USERCANCEL = -22;
        public const Int32 ERR_THREADSTART = -23;
        public const Int32 ERR_TRAPRESOURCE = -24;
        public const Int32 ERR_SERVICE = -25;
        public const Int32 ERR_JOBNOTSUPPORT = -26;
        public const Int32 ERR_TRAPNOTSUPPORT = -27;
        public const Int32 ERR_SETTRAP = -28;
        public const Int32 ERR_NOTRAPDATA = -29;
        public const Int32 ERR_GSTNOTSUPPORT = -30;
        public const Int32 ERR_OTHER = -31;
        /// <summary>
        /// This group reuses values: TYPE_PORT and TYPE_EJL are both 0, and TYPE_PRINTER and
        /// TYPE_REMOTE are both 1. A value alone cannot tell these constants apart.
        /// </summary>
        public const Int32 TYPE_PORT = 0;
        public const Int32 TYPE_PRINTER = 1;
        public const Int32 TYPE_IPX = 2;
        public const Int32 TYPE_EJL = 0;
        public const Int32 TYPE_REMOTE = 1;
        public const Int32 TYPE_UNKNOWN = 100;
        public const Int32 OPT_NOCOMMAND = 0;
        public const Int32 OPT_COMMUNITYNAME = 5;
        /// <summary>
        /// 32768 is 0x8000, the Windows WM_APP base. The four message values below are therefore
        /// 33018, 33019, 33020 and 33021.
        /// </summary>
        public const Int32 WM_APP = 32768;
        public const Int32 WM_ENSMSG = WM_APP + 250;
        public const Int32 WM_GETJOBINFO = WM_APP + 251;
        public const Int32 WM_JOBSTATUSNOTICE = WM_APP + 252;
        public const Int32 WM_PRINTERALERTNOTICE = WM_APP + 253;
        /// <summary>
        /// The job states are 1, 2 and 3, with JOBSTATE_UNKNOWN set apart at 99.
        /// </summary>
        public const Int32 JOBSTATE_PRINTING = 1;
        public const Int32 JOBSTATE_COMPLETED = 2;
        public const Int32 JOBSTATE_CANCELED = 3;
        public const Int32 JOBSTATE_UNKNOWN = 99;
        /// <summary>
        /// NTCTYPE, NTCCMD, ALERTLV and NTCMETHOD values overlap with each other and with TYPE_, so
        /// each one is meaningful only at its own parameter.
        /// </summary>
        public const Int32 NTCTYPE_JOBSTATUS = 0;
        public const Int32 NTCTYPE_PRINTERALERT = 1;
        public const Int32 NTCCMD_START = 0;
        public const Int32 NTCCMD_END = 1;
        public const Int32 ALERTLV_ERROR = 1;
        public const Int32 ALERTLV_WARNING = 2;
        public const Int32 NTCMETHOD_WINMSG = 0;
        /// <summary>
        /// The alert codes fall into bands: 1–8, 501–504, 801–808, 901–903, 1001–1002, 1101–1114,
        /// 1301–1303 and 1501–1507. No value repeats across bands.
        /// </summary>
        public const Int32 ALCD_OTHER = 1;
        public const Int32 ALCD_UNKNOWN = 2;
        public const Int32 ALCD_COVEROPEN = 3;
        public const Int32 ALCD_COVERCLOSED = 4;
        public const Int32 ALCD_INTERLOCKOPEN = 5;
        public const Int32 ALCD_INTERLOCKCLOSED = 6;
        public const Int32 ALCD_CONFIGURATIONCHANGE = 7;
        public const Int32 ALCD_JAM = 8;
        public const Int32 ALCD_DOOROPEN = 501;
        public const Int32 ALCD_DOORCLOSED = 502;
        public const Int32 ALCD_POWERUP = 503;
        public const Int32 ALCD_POWERDOWN = 504;
        public const Int32 ALCD_INPUTMEDIATRAYMISSING = 801;
        public const Int32 ALCD_INPUTMEDIASIZECHANGE = 802;
        public const Int32 ALCD_INPUTMEDIAWEIGHTCHANGE = 803;
        public const Int32 ALCD_INPUTMEDIATYPECHANGE = 804;
        public const Int32 ALCD_INPUTMEDIACOLORCHANGE = 805;
        public const Int32 ALCD_INPUTFORMPARTSCHANGE = 806;
        public const Int32 ALCD_INPUTMEDIASUPPLYLOW = 807;
        public const Int32 ALCD_INPUTMEDIASUPPYEMPTY = 808;
        public const Int32 ALCD_OUTPUTMEDIATRAYMISSING = 901;
        public const Int32 ALCD_OUTPUTMEDIATRAYALMOSTFULL = 902;
        public const Int32 ALCD_OUTPUTMEDIATRAYFULL = 903;
        public const Int32 ALCD_MARKERFUSERUNDERTEMPERATURE = 1001;
        public const Int32 ALCD_MARKERFUSEROVERTEMPERATURE = 1002;
        public const Int32 ALCD_MARKERTONERENPTY = 1101;
        public const Int32 ALCD_MARKERINKEMPTY = 1102;
        public const Int32 ALCD_MARKERPRINTRIBBONEMPTY = 1103;
        public const Int32 ALCD_MARKERTONERALMOSTEMPTY = 1104;
        public const Int32 ALCD_MARKERINKALMOSTEMPTY = 1105;
        public const Int32 ALCD_MARKERPRINTRIBBONALMOSTEMPTY = 1106;
        public const Int32 ALCD_MARKERWASTETONERRECEPTACLEALMOSTFULL = 1107;
        public const Int32 ALCD_MARKERWASTEINKRECEPTACLEALMOSTFULL = 1108;
        public const Int32 ALCD_MARKERWASTETONERRECEPTACLEFULL = 1109;
        public const Int32 ALCD_MARKERWASTEINKRECEPTACLEFULL = 1110;
        public const Int32 ALCD_MARKEROPCLIFEALMOSTOVER = 1111;
        public const Int32 ALCD_MARKEROPCLIFEOVER = 1112;
        public const Int32 ALCD_MARKERDEVELOPERALMOSTEMPTY = 1113;
        public const Int32 ALCD_MARKERDEVELOPEREMPTY = 1114;
        public const Int32 ALCD_MEDIAPATHMEDIATRAYMISSING = 1301;
        public const Int32 ALCD_MEDIAPATHMEDIATRAYALMOSTFULL = 1302;
        public const Int32 ALCD_MEDIAPATHMEDIATRAYFULL = 1303;
        public const Int32 ALCD_INTERPRETERMEMORYINCREASE = 1501;
        public const Int32 ALCD_INTERPRETERMEMORYDECREASE = 1502;
        public const Int32 ALCD_INTERPRETERCARTRIDGEADDED = 1503;
        public const Int32 ALCD_INTERPRETERCARTRIDGEDELETED = 1504;
        public const Int32 ALCD_INTERPRETERRESOURCEADDED = 1505;
        public const Int32 ALCD_INTERPRETERRESOURCEDELETED = 1506;
        public const Int32 ALCD_INTERPRETERRESOURCEUNAVAILABLE = 1507;
    }

}
