/*
 * Declares the card-type numbers, limits, IOCTL codes and buffer layouts used with DIO_TC_IOCTL in
 * dio_tc.dll. That native call takes a card handle, an IOCTL code, a pointer to an unmanaged
 * buffer and the buffer's byte size, and returns a short. Because the buffer is an IntPtr, a
 * struct declared here must first be placed in unmanaged memory, for example with
 * Marshal.AllocHGlobal and Marshal.StructureToPtr. Anything the native side writes there has to be
 * copied back afterwards with Marshal.PtrToStructure.
 */
using System;
using System.Runtime.InteropServices;

namespace Norrabex.ADIO32
{
    public class ADIO_IOCTL
    {
        #region "Constants"

        // ==========================================
        // SUPPORTED DEVICES
        // ==========================================

        public const short NUMBER_CARDTYPES_SUPPORTED = 25;
        /// <summary>
        /// Card types are numbered 0 to 24 with no gaps, so NUMBER_CARDTYPES_SUPPORTED (25) is one
        /// above the highest value and can size an array indexed by card type.
        /// </summary>
        public const short DIO_PC218E       = 0;
        public const short DIO_PC212E       = 1;
        public const short DIO_PC215E       = 2;
        public const short DIO_PC214E       = 3;
        public const short DIO_PC272E       = 4;
        public const short DIO_PC36AT       = 5;
        public const short DIO_PC263        = 6;
        public const short DIO_PC24E        = 7;
        public const short DIO_PC27E        = 8;
        public const short DIO_PC30AT       = 9;
        public const short DIO_PC26AT       = 10;
        public const short DIO_PCI230       = 11;
        public const short DIO_PCI260       = 12;
        public const short DIO_PCI224       = 13;
        public const short DIO_PCI234       = 14;
        public const short DIO_PCI236       = 15;
        public const short DIO_PCI215       = 16;
        public const short DIO_PCI272       = 17;
        public const short DIO_PCI263       = 18;
        public const short DIO_USB215       = 19;
        public const short DIO_PCIE236      = 20;
        public const short DIO_PCIE215      = 21;
        public const short DIO_PCIE272      = 22;
        public const short DIO_PCIE296      = 23;
        public const short DIO_USB236       = 24;

        public const short NUMBER_IO_BLOCKS_SUPPORTED   = 8;
        public const short NUMBER_CT_DIO                = 6;
        public const short NUMBER_ADC_GROUPS_SUPPORTED  = 1;
        public const short NUMBER_DAC_GROUPS_SUPPORTED  = 1;
        public const short MAX_CHANS_PER_ADC_GROUP      = 16;
        public const short MAX_CHANS_PER_DAC_GROUP      = 16;
          

        // ==========================================
        // READ/WRITE PERMISSIONS
        // ==========================================

        public const uint METHOD_BUFFERED = 0;
        /// <summary>
        /// These values match the standard Windows transfer types, from METHOD_BUFFERED (0) to
        /// METHOD_NEITHER (3).
        /// </summary>
        public const uint METHOD_IN_DIRECT = 1;
        public const uint METHOD_OUT_DIRECT = 2;
        public const uint METHOD_NEITHER = 3;

        /// <summary>
        /// These values match the standard Windows access values, where 0 means any access, 1 read
        /// and 2 write.
        /// </summary>
        public const uint FILE_ANY_ACCESS = 0;
        public const uint FILE_READ_ACCESS = 1;
        public const uint FILE_WRITE_ACCESS = 2;

        // ==========================================
        // IOCTRL
        // ==========================================

        public const uint DIO_TYPE = 40000;

        // ==========================================
        // QUERIES
        // ==========================================

        public const uint IOCTL_QUERY_VERSION = 2621464576;

        /// <summary>
        /// Every IOCTL code here is above int.MaxValue (2147483647), but DIO_TC_IOCTL takes an int,
        /// so callers need an unchecked cast. For example, unchecked((int)2621465600) becomes
        /// -1673501696.
        /// </summary>
        public const uint IOCTL_QUERY_RESOURCE = 2621465600;

        public const uint IOCTL_ENABLE_IRQEVENT = 2621481988;
        public const uint IOCTL_DISABLE_IRQEVENT = 2621481992;

        public const uint IOCTL_GET_INTSTATUS           = 2621465612;
        public const uint IOCTL_WAIT_INTEVENT           = 2621498384;

        public const uint IOCTL_SET_CTDATA              = 2621482112;
        public const uint IOCTL_GET_CTDATA              = 2621465732;

        public const uint IOCTL_SET_CTCONTROL           = 2621482120;
        public const uint IOCTL_SET_CTCLK               = 2621482128;
        public const uint IOCTL_SET_CTGATE              = 2621482132;

        public const uint IOCTL_SET_PPIDATA             = 2621482176;
        public const uint IOCTL_GET_PPIDATA             = 2621465796;

        public const uint IOCTL_SET_PPICONTROL          = 2621482184;

        public const uint IOCTL_GET_PPISTATUS           = 2621465804;

        public const uint IOCTL_GET_IODATA              = 2621465808;
        public const uint IOCTL_SET_IODATA              = 2621482196;

        public const uint IOCTL_SET_PPIABC              = 2621482200;
        public const uint IOCTL_GET_PPIABC              = 2621465820;

        public const uint IOCTL_SET_CTDATA16            = 2621482208;
        public const uint IOCTL_GET_CTDATA16            = 2621465828;

        public const uint IOCTL_SET_CTDATA32            = 2621482216;
        public const uint IOCTL_GET_CTDATA32            = 2621465836;

        public const uint IOCTL_SET_PPIABX              = 2621482224;
        public const uint IOCTL_SET_PPIXBC              = 2621482228;
        public const uint IOCTL_SET_PPIAXC              = 2621482232;

        /// <summary>
        /// The six numbered wait codes rise in steps of 4. They start 4 above IOCTL_WAIT_INTEVENT,
        /// so _0 is 2621498388 and _5 is 2621498408.
        /// </summary>
        public const uint IOCTL_WAIT_INTEVENT_0         = 2621498388;
        public const uint IOCTL_WAIT_INTEVENT_1         = 2621498392;
        public const uint IOCTL_WAIT_INTEVENT_2         = 2621498396;
        public const uint IOCTL_WAIT_INTEVENT_3         = 2621498400;
        public const uint IOCTL_WAIT_INTEVENT_4         = 2621498404;
        public const uint IOCTL_WAIT_INTEVENT_5         = 2621498408;
          
        public const uint IOCTL_QUERY_PCIPOS   = 2621465644;
        public const uint IOCTL_GET_IRQEVENT_ERROR = 2621465648;
        public const uint IOCTL_FLUSH_IRQEVENT = 2621482036;
        public const uint IOCTL_EXPEDITE_READ_IRQEVENT = 2621465664;
        public const uint IOCTL_GET_IRQEVENT_AVAILABLE_TO_READ = 2621465668;

        public const uint IOCTL_QUERY_HWVERSION = 2621466112;
        public const uint IOCTL_QUERY_REALHWVERSION = 2621466116;
          

            // === ad card 

        public const uint IOCTL_QUERY_ADCNUMGROUPS = 2621465920;
        public const uint IOCTL_QUERY_DACNUMGROUPS = 2621465924;
        public const uint IOCTL_QUERY_ADCNUMCHANS = 2621465928;
        public const uint IOCTL_QUERY_DACNUMCHANS = 2621465932;

        public const uint IOCTL_QUERY_ADCCHANMODE = 2621465936;
        public const uint IOCTL_QUERY_DACCHANMODE = 2621465940;

        public const uint IOCTL_SET_ADCCHANMODE = 2621482328;
        public const uint IOCTL_SET_DACCHANMODE = 2621482332;

        public const uint IOCTL_SET_ADCCONVSRCE = 2621482368;
        public const uint IOCTL_SET_ADCMUX = 2621482372;
        public const uint IOCTL_START_ADCCONV = 2621482376;
        public const uint IOCTL_GET_ADC = 2621465996;

        public const uint IOCTL_SET_DACCHANS = 2621482384;
        public const uint IOCTL_SET_DACCONVSRCE = 2621482388;
        public const uint IOCTL_SET_DACFIFOWAVE = 2621482392;
        public const uint IOCTL_START_DACCONV = 2621482396;

        public const uint IOCTL_SET_ADCSTARTACQTRIG = 2621482400;
        public const uint IOCTL_GET_ADCSTARTACQTRIGGERED = 2621466020;

        public const uint IOCTL_QUERY_HWADCCHANMODE = 2621466048;
        public const uint IOCTL_QUERY_HWDACCHANMODE = 2621466052;
        public const uint IOCTL_QUERY_HWADCDIFFMODE = 2621466056;
        public const uint IOCTL_QUERY_HWADCCHANGAIN = 2621466064;

        public const uint IOCTL_SET_HWADCCHANMODE = 2621482464;
        public const uint IOCTL_SET_HWDACCHANMODE = 2621482468;
        public const uint IOCTL_SET_HWADCDIFFMODE = 2621482472;
        public const uint IOCTL_SET_HWADCCHANGAIN = 2621482480;

        public const uint IOCTL_QUERY_HWDACCHANRANGE = 2621466068;
        public const uint IOCTL_SET_HWDACCHANRANGE = 2621482484;

            // === enhanced interface IOCTLs ====

        public const uint IOCTL_GET_ENH_INPUT_CONFIG = 2621466176;
        public const uint IOCTL_SET_ENH_INPUT_CONFIG = 2621482564;
        public const uint IOCTL_GET_ENH_OUTPUT_CONFIG = 2621466184;
        public const uint IOCTL_SET_ENH_OUTPUT_CONFIG = 2621482572;
        public const uint IOCTL_GET_ENH_RAW_INPUT_DATA = 2621466192;
        public const uint IOCTL_GET_ENH_CONDITIONED_INPUT_DATA = 2621466196;
        public const uint IOCTL_GET_ENH_TIMESTAMP_CONFIG = 2621466200;
        public const uint IOCTL_SET_ENH_TIMESTAMP_CONFIG = 2621482588;
        public const uint IOCTL_GET_ENH_TIMESTAMP_COUNT = 2621466208;
        public const uint IOCTL_GET_ENH_PATTERN_CONFIG = 2621466212;
        public const uint IOCTL_SET_ENH_PATTERN_CONFIG = 2621482600;
        public const uint IOCTL_GET_ENH_PATTERN_STATUS = 2621466220;
        public const uint IOCTL_CLEAR_ENH_PATTERN_STATUS = 2621482608;
        public const uint IOCTL_GET_ENH_INTERRUPT_SOURCE = 2621466228;
        public const uint IOCTL_SET_ENH_INTERRUPT_SOURCE = 2621482616;
        public const uint IOCTL_GET_ENH_MAX_INPUT_DEGLITCH = 2621466236;


        /// <summary>
        /// This equals the number of UInt32 fields in TDIO_PATTERN_STATUS_ISR, which is eight.
        /// </summary>
        public const uint LEN_PATTERN_STATUS_ISR = 8;


        #endregion

        #region Commands

            // ioctl

        [DllImport("dio_tc.dll", EntryPoint="DIO_TC_IOCTL")]
        public static extern short DIO_TC_IOCTL(short h, int code, IntPtr pIOBuffer, uint SizeOfBuffer);


        #endregion

        #region Data Structures

        /// <summary>
        /// Explicit layout puts all three fields at offset 0, so they share the same 4 bytes and
        /// writing any one of them changes the other two. The fixed buffer means the struct needs
        /// an unsafe context.
        /// </summary>
        [StructLayout(LayoutKind.Explicit)]
        public unsafe struct TPORTDIOUNION
        {
            [FieldOffset(0)] public uint DataWord;
            /// <summary>
            /// On little-endian x86 or x64, DataWord 0x12345678 reads back as DataByte[0] = 0x78
            /// and DataByte[3] = 0x12.
            /// </summary>
            [FieldOffset(0)] public fixed byte DataByte[4];
            /// <summary>
            /// Reads the same 4 bytes as PortType (byte 0), PortIRQ (byte 1) and PortBase (bytes 2
            /// and 3).
            /// </summary>
            [FieldOffset(0)] public DIO_PORTRESOURCE Resource;
        }

        /// <summary>
        /// With C#'s default sequential layout, the two bytes take offsets 0 and 1 and the ushort
        /// sits aligned at 2. That gives exactly 4 bytes, the size of the union's DataWord.
        /// </summary>
        public struct DIO_PORTRESOURCE
        {
            public byte PortType;
            public byte PortIRQ;
            public ushort PortBase;
        }

        /// <summary>
        /// This layout has four uints at offsets 0 to 12 and then the 4-byte union at offset 16,
        /// for 20 bytes in all.
        /// </summary>
        public struct TDIO_2PORTIO
        {
            public uint BlockNumber1;
            public uint PortNumber1;
            public uint BlockNumber2;
            public uint PortNumber2;
            public TPORTDIOUNION u;
        }


        /// <summary>
        /// Offset and length come first, with the union at offset 8, for a 12-byte buffer.
        /// </summary>
        public struct TDIO_BLKPORTIO
        {
            public uint Offset;
            public uint length;
            public TPORTDIOUNION u;
        }


        /// <summary>
        /// Under default marshalling a bool becomes a 4-byte value, so the marshalled size is 28
        /// bytes. A direct memory copy would not give this layout.
        /// </summary>
        public struct TDIO_IRQCHANSETUP
        {
            public uint EventNumber;
            public Int32 DataRequired;
            /// <summary>
            /// ChanGroup and ChanMask sit at the same offsets as BlockNumber1 and PortNumber1 in
            /// TDIO_IRQSETUP.
            /// </summary>
            public uint ChanGroup;
            public uint ChanMask;
            /// <summary>
            /// unusedB2 and unusedP2 fill the places of BlockNumber2 and PortNumber2 in
            /// TDIO_IRQSETUP. They keep fContinuous at the same offset, 24, in both structs.
            /// </summary>
            public uint unusedB2;
            public uint unusedP2;
            public bool fContinuous;
        }


        /// <summary>
        /// This has the same seven-field, 28-byte marshalled shape as TDIO_IRQCHANSETUP, but it
        /// names two block/port pairs where that struct names a channel group and mask.
        /// </summary>
        public struct TDIO_IRQSETUP
        {
            public uint EventNumber;
            public System.Int32 DataRequired;
            public uint BlockNumber1;
            public uint PortNumber1;
            public uint BlockNumber2;
            public uint PortNumber2;
            public bool fContinuous;
        }
          
        /// <summary>
        /// Five UInt32 fields at offsets 0 to 16 make 20 bytes, with BlockNumber first.
        /// </summary>
        public struct TDIO_PATTERN_CONFIG
        {
            public System.UInt32 BlockNumber; 
            public System.UInt32 StaticMask;     
            public System.UInt32 Static;         
            public System.UInt32 Rising;         
            public System.UInt32 Falling;        
        }

        /// <summary>
        /// BlockNumber comes first, then the same eight fields in the same order as
        /// TDIO_PATTERN_STATUS_ISR. That gives 36 bytes, against 32 for the ISR form.
        /// </summary>
        public struct TDIO_PATTERN_STATUS
        {
            public System.UInt32 BlockNumber; 
            public System.UInt32 Status;         
            public System.UInt32 StateNow;       
            public System.UInt32 TimeOccurred;   
            public System.UInt32 StateOccurred;  
            public System.UInt32 TimeWent;       
            public System.UInt32 StateWent;      
            public System.UInt32 TimeReoccurred; 
            public System.UInt32 StateReoccurred;
        }

        /// <summary>
        /// This is TDIO_PATTERN_STATUS without its leading BlockNumber, so field n here lines up
        /// with field n+1 there.
        /// </summary>
        public struct TDIO_PATTERN_STATUS_ISR
        {                                      
            public System.UInt32 Status;         
            public System.UInt32 StateNow;       
            public System.UInt32 TimeOccurred;   
            public System.UInt32 StateOccurred;  
            public System.UInt32 TimeWent;       
            public System.UInt32 StateWent;      
            public System.UInt32 TimeReoccurred; 
            public System.UInt32 StateReoccurred;
        }      

          

        /// <summary>
        /// Two bytes and a ushort make 4 bytes, with reserved filling offsets 2 and 3.
        /// </summary>
        public struct TDIO_PCIPOS
        {
            public byte PciSlot;
            public byte PciBus;
            public ushort reserved;
        }


        /// <summary>
        /// BlockNumber and PortNumber are at offsets 0 and 4, and the union is at 8, for 12 bytes
        /// in all.
        /// </summary>
        public struct TDIO_PORTIO
        {
            public uint BlockNumber;
            public uint PortNumber;
            public TPORTDIOUNION u;
        }


        /// <summary>
        /// Threshold and Hysteresis are signed Int32 fields, while the other five are uint. The
        /// struct is 28 bytes, with HoldOff last at offset 24.
        /// </summary>
        public struct TDIO_STARTACQ
        {
            public uint Group;
            public uint TrigSource;
            public uint StartType;
            public uint Channel;
            public Int32 Threshold;
            public Int32 Hysteresis;
            public uint HoldOff;
        }


        #endregion








    }
}
