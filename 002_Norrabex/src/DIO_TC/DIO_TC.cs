using System;
using System.Text;
using System.Linq;
using System.Runtime.InteropServices;
using Norrabex.ADIO32;

namespace Norrabex.DIO_TC
{
    public class DIO_TC
    {
        [DllImport("dio_tc.dll")]
        public static extern short DIO_TC_dllVersion();
        [DllImport("dio_tc.dll")]
        public static extern short DIO_TC_driverVersion(short h, out UInt32 version);
        [DllImport("dio_tc.dll")]
        public static extern short DIO_TC_hardwareVersion(short h, out UInt32 version);
        [DllImport("dio_tc.dll")]
        public static extern short DIO_TC_realHardwareVersion(short h, out UInt32 version);

        public const short DIO_TC_VERSION_MAJOR = 6;
        public const short DIO_TC_VERSION_MINOR = 13;
        /// <summary>
        /// Major version in the high byte and minor in the low byte: (6 &lt;&lt; 8) + 13 = 1549 =
        /// 0x060D.
        /// </summary>
        public const short DIO_TC_VERSION = ((DIO_TC_VERSION_MAJOR << 8) + DIO_TC_VERSION_MINOR);
        /// <summary>
        /// Returns the version this wrapper was built against, without calling the native DLL;
        /// compare it with DIO_TC_dllVersion to find a mismatch.
        /// </summary>
        public static Int16 DIO_TC_NET_dllVersion() { return DIO_TC_VERSION; }                /* Returns the DLL version number */

        /* General status codes */
        public const short NOTAVAILABLE = 0;
        public const short ISAVAILABLE = 1;

        /* Error codes */
        public const short OK = 0;
        public const short ERRSUPPORT = -1;
        public const short ERRBASE = -2;
        public const short ERRIRQ = -3;
        public const short ERRHANDLE = -4;
        public const short ERRCHAN = -5;
        public const short ERRDATA = -6;
        public const short ERRRANGE = -7;
        public const short ERRMEMORY = -8;
        public const short ERRBUFFER = -9;

        /* New fix for PC226E! */
        public const short ERRPC226 = -10;

        /* Common definitions */
        public const short NUMBER_CARD_SUPPORTED = 256; /* number of cards supported */
        public const short PC212E = 212;                /* for PC212E */
        public const short PC214E = 214;                /* for PC214E */
        public const short PC215E = 215;                /* for PC215E */
        public const short PC218E = 218;                /* for PC218E */
        public const short PC272E = 272;                /* for PC272E */
        public const short PC36AT = 36;                 /* for PC36AT */
        public const short PC263 = 263;                 /* for PC263 */
        public const short PC24E = 24;                  /* for PC24E */
        /// <summary>
        /// PC25E shares the value 24 with PC24E, so a model number alone cannot tell them apart.
        /// </summary>
        public const short PC25E = 24;                  /* for PC25E */
        public const short PC27E = 27;                  /* for PC27E */
        public const short PC26AT = 26;                 /* for PC26AT */
        public const short PC30AT = 30;                 /* for PC30AT */
        public const short PCI230 = 230;                /* for PCI230 */
        public const short PCI260 = 260;                /* for PCI260 */
        public const short PCI224 = 224;                /* for PCI224 */
        public const short PCI234 = 234;                /* for PCI234 */
        /// <summary>
        /// PCI236 and PCIE236 share 36 with PC36AT; use the alt numbers to tell them apart.
        /// </summary>
        public const short PCI236 = 36;                 /* for PCI236 */
        /// <summary>
        /// Alternative number for when the value 36 is ambiguous.
        /// </summary>
        public const short PCI236alt = 236;             /* for PCI236 (alt number for clash with PC36AT) */
        /// <summary>
        /// PCI215, PCIE215 and USB215 all share 215 with PC215E.
        /// </summary>
        public const short PCI215 = 215;                /* for PCI215 */
        public const short PCI272 = 272;                /* for PCI272 */
        public const short PCI263 = 263;                /* for PCI263 */
        public const short PCIE236 = 36;                /* for PCIE236 */
        /// <summary>
        /// Alternative number for when the value 36 is ambiguous between PCI and PCIe cards.
        /// </summary>
        public const short PCIE236alt = 3236;           /* for PCIE236 (alt number for clash with PCI236) */
        public const short PCIE215 = 215;               /* for PCIE215 */
        public const short PCIE215alt = 3215;           /* for PCIE215 (alt number for clash with PCI215) */
        public const short PCIE272 = 272;               /* for PCIE272 */
        public const short PCIE272alt = 3272;           /* for PCIE272 (alt number for clash with PCI272) */
        public const short PCIE296 = 296;               /* for PCIE296 */
        public const short USB215 = 215;                /* for USB215 */
        public const short NOEXBOARD = 0;               /* for non existant board */
        public const short EX213 = 213;                 /* for EX 213 */
        public const short EX221 = 221;                 /* for EX 221 */
        public const short EX230 = 230;                 /* for EX 230 */
        public const short EX233 = 233;                 /* for EX 233 */

        /* For registration */
        public const short BLOCK0 = 0x00;             /* Base address offset for block 0 */
        public const short BLOCK1 = 0x04;             /* Base address offset for block 1 */
        public const short BLOCK2 = 0x08;             /* Base address offset for block 2 */
        public const short BLOCK3 = 0x0C;             /* Base address offset for block 3 */
        public const short BLOCK4 = 0x10;             /* Base address offset for block 4 */
        public const short BLOCK5 = 0x14;             /* Base address offset for block 5 */

        /// <summary>
        /// The driver reports this value from GetBoardIRQ when a board has no interrupt;
        /// GetBoardDetails relies on it.
        /// </summary>
        public const short IRQ_NONE = 255;            /* for no interrupt setting */
        /// <summary>
        /// Matches any interrupt level.
        /// </summary>
        public const short IRQ_ANY = -1;              /* for any interrupt level */

        public const short NOMATCH = 0;               /* For address/irq registration */
        public const short MATCH = 1;                 /* For address/irq registration */

        /// <summary>
        /// Each block spans four bytes, matching the BLOCKn offsets above (block 2 starts at 2 × 4
        /// = 0x08).
        /// </summary>
        public const short IOBLKSIZE = 4;					/* For block size */

        public const short CTRLPORT = 3;						/* Control Port Offset */

        /* Constants for the counter/timers -----------------------------------------------------------------*/
        public const short MAXCHANNELS = 3;					/* Maximum number of channels in a CTC block */
        /// <summary>
        /// Clock and gate configuration share block ID 0x06.
        /// </summary>
        public const short CTC_CLK_BLOCK = 0x06;			/* CTC clock input configuration block ID */
        public const short CTC_GAT_BLOCK = 0x06;			/* CTC gate input configuration block ID */
        public const short IE_BLOCK = 0x07;					/* Interrupt Enable configuration block ID */

        public const short PPIX = 0x0;						/* X port for mode 0,1 */
        public const short PPIY = 0x08;						/* Y port for mode 0,1 */
        public const short PPIZ = 0x10;						/* Z port for mode 0,1 */

        public const short PPIX1 = 0x0;						/* Low X port for mode 2 */
        public const short PPIX2 = 0x4;						/* High X port for mode 2 */
        public const short PPIY1 = 0x8;						/* Low Y port for mode 2 */
        public const short PPIY2 = 0xC;						/* High Y port for mode 2 */
        public const short PPIZ1 = 0x10;					/* Low Z port for mode 2 */
        public const short PPIZ2 = 0x14;					/* High Z port for mode 2 */

        public const short PORTA = 0;							/* For PC28 10H */
        public const short PORTB = 1;							/* For PC28 10H */
        public const short PORTC = 2;							/* For PC28 10H */
        public const short PORTC_L = 2;						/* For upper/lower */
        public const short PORTC_U = 3;						/* For upper/lower */

        public const short OUTPUT = 0;						/* For PC212E, PC215E, PC218E, PC272E */
        public const short AMPL_OUTPUT = 0;				/* For PC212E, PC215E, PC218E, PC272E */
        public const short AMPL_INPUT = 1;				/* For PC212E, PC215E, PC218E, PC272E */

        public const short PPI_TRISA = 0x0010;	/* DIO Port A direction */
        public const short PPI_TRISC_H = 0x0008;/* DIO Port CH direction */
        public const short PPI_TRISB = 0x0002;	/* DIO Port B direction */
        public const short PPI_TRISC_L = 0x0001;/* DIO Port CL direction  */
        public const short PPI_CMD = 0x80;    	/* DIO commands */
        public const short PPI_AMODE_MASK = 0x60;/* DIO command port A mode select */
        public const short PPI_AMODE2 = 0x40;   /* DIO command port A mode select */
        public const short PPI_AMODE1 = 0x20;   /* DIO command port A mode select */
        public const short PPI_AMODE0 = 0x00;   /* DIO command port A mode select */
        public const short PPI_BMODE_MASK = 0x04;/* DIO command port B mode select */
        public const short PPI_BMODE1 = 0x04;   /* DIO command port B mode select */
        public const short PPI_BMODE0 = 0x00;   /* DIO command port B mode select */

        public const short X1 = 0x0;					/* PPI chip X */
        public const short X2 = 0x4;					/* PPI chip X */
        public const short Y1 = 0x8;					/* PPI chip Y */
        public const short Y2 = 0xC;					/* PPI chip Y */
        public const short Z1 = 0x10;					/* PPI chip Z */
        public const short Z2 = 0x14;					/* PPI chip Z */

        public const short MODE0 = 0x00;			/* 82C54 timer mode 0 */
        public const short MODE1 = 0x01;			/* 82C54 timer mode 1 */
        public const short MODE2 = 0x02;			/* 82C54 timer mode 2 */
        public const short MODE3 = 0x03;			/* 82C54 timer mode 3 */
        public const short MODE4 = 0x04;			/* 82C54 timer mode 4 */
        public const short MODE5 = 0x05;			/* 82C54 timer mode 5 */

        public const short CHAN_0 = 0x00;			/* 82C54 counter 0 */
        public const short CHAN_1 = 0x01;			/* 82C54 counter 1 */
        public const short CHAN_2 = 0x02;			/* 82C54 counter 2 */
        public const short READBACK = 0x03;		/* 82C54 read back command */
        public const short LATCHSTATUS = 0x02;/* 82C54 latch status of counter */
        public const short LATCHCOUNT = 0x01;	/* 82C54 latch count of counter */
        public const short LATCHBOTH = 0x00;	/* 82C54 latch count and status of counter */
        /// <summary>
        /// Mask value is 0xF1.
        /// </summary>
        public const short CTRDCHANMASK = 0xF1;/* 82C54 mask to extract counter channel */

        public const short LATCHED = 0x00;		/* Counter is latched */
        public const short LOWBYTEONLY = 0x01;/* Read/write of low byte only */
        public const short HIGHBYTEONLY = 0x02;/* Read/write of high byte only */
        public const short LOWHIGHBYTE = 0x03;/* Read/write of low byte followed by high byte */

        public const short BCD = 0x01;				/* Counter decoded in BCD */
        public const short BINARY = 0x00;			/* Counter decoded as 16-bit binary */

        /// <summary>
        /// Clock sources are selector codes 0 to 11, not frequencies.
        /// </summary>
        public const short CLK_CLK = 0;				/* Internal counter clock running at nominal rate (10/8 MHz) */
        public const short CLK_10MHZ = 1;			/* Internal clock at 10MHz */
        public const short CLK_1MHZ = 2;			/* Internal clock at 1MHz */
        public const short CLK_100KHZ = 3;			/* Internal clock at 100KHz */
        public const short CLK_10KHZ = 4;			/* Internal clock at 10KHz */
        public const short CLK_1KHZ = 5;			/* Internal clock at 1KHz */
        public const short CLK_OUTN_1 = 6;		/* Output of counter N-1 */
        public const short CLK_EXT = 7;			/* External clock */
        public const short CLK_VCC = 8;			/* Clock line connected to VCC */
        public const short CLK_GND = 9;			/* Clock line connected to GND */
        public const short CLK_PAT_PRESENT = 10;	/* Clock on condition of the pattern being present */
        public const short CLK_20MHZ = 11;			/* Internal counter clock running at 20 MHz */

        /// <summary>
        /// These PERIOD_ codes have the same values as CLK_10MHZ through CLK_1KHZ; a 10 MHz clock
        /// gives a 100 ns period.
        /// </summary>
        public const short PERIOD_100ns = 1;	/* Internal clock at 10MHz generating 100ns pulses */
        public const short PERIOD_1us = 2;		/* Internal clock at 1MHz generating 1us pulses */
        public const short PERIOD_10us = 3;		/* Internal clock at 100KHz generating 10us pulses */
        public const short PERIOD_100us = 4;	/* Internal clock at 10KHz generating 100us pulses */
        public const short PERIOD_1ms = 5;		/* Internal clock at 1KHz generating 1ms pulses */

        public const short GAT_VCC = 0;				/* Gate line connected to VCC */
        public const short GAT_GND = 1;				/* Gate line connected to GND */
        public const short GAT_EXT = 2;				/* External gating (physical input) */
        public const short GAT_OUTN_2 = 3;		/* Gate line is OUT(n-2) */
        public const short GAT_LATCHED_EXT = 4;/* External gating, latched (physical input) */
        public const short GAT_LATCHED_NOT_EXT = 5;/* Inverse of external gating, latched (physical input) */
        public const short GAT_NOT_EXT = 6;		/* Inverse of external gating (physical input) */
        public const short GAT_UNINV_OUTN_2 = 7;/* Uninverted output of 82C54 counter/timer n-2 */
        public const short GAT_PAT_PRESENT = 8;/* Pattern Present */
        public const short GAT_PAT_OCCURRED = 9;/* Pattern Occurred */
        public const short GAT_PAT_GONE = 10;	/* Pattern Gone */
        /// <summary>
        /// Value 11 is not used in this list.
        /// </summary>
        public const short GAT_NOT_PAT_PRESENT = 12;/* Inverse of pattern present */
        public const short GAT_NOT_PAT_OCCURRED = 13;/* Inverse of pattern occurred */
        public const short GAT_NOT_PAT_GONE = 14;/* Inverse of pattern gone */

        public const short OUTENH_DEFAULT = 0;	/* Default configuration */
        public const short OUTENH_DISABLED = 1;/* Enhanced output disabled */
        public const short OUTENH_HIGH = 2;		/* Enhanced output = high */
        public const short OUTENH_PAT_PRESENT = 3;/* Enhanced output = pattern present */
        public const short OUTENH_PAT_OCCURRED = 4;/* Enhanced output = pattern occurred */
        public const short OUTENH_Z1_OUT0 = 5;	/* Enhanced output = Z1:OUT0 */
        public const short OUTENH_Z1_OUT1 = 6;	/* Enhanced output = Z1:OUT1 */
        public const short OUTENH_Z1_OUT2 = 7;	/* Enhanced output = Z1:OUT2 */
        public const short OUTENH_Z2_OUT0 = 8;	/* Enhanced output = Z2:OUT0 */
        public const short OUTENH_Z2_OUT1 = 9;	/* Enhanced output = Z2:OUT1 */
        public const short OUTENH_Z2_OUT2 = 10;/* Enhanced output = Z2:OUT2 */

        /* Constants for DIOgetModeEx and DIOsetModeEx */
        public const short SIG_TC_CLK0 = 0;		/* Mode signal on /CLK0 */
        public const short SIG_TC_CLK1 = 1;		/* Mode signal on /CLK1 */
        public const short SIG_TC_CLK2 = 2;		/* Mode signal on /CLK2 */
        public const short SIG_TC_CLK_EXT = 3;/* Mode signal on external CLK line */
        public const short SIG_TC_GAT0 = 4;		/* Mode signal on /GAT0 */
        public const short SIG_TC_GAT1 = 5;		/* Mode signal on /GAT1 */
        public const short SIG_TC_GAT2 = 6;		/* Mode signal on /GAT2 */
        public const short SIG_TC_NOUT0 = 7;	/* Mode signal on NOUT0 line */
        public const short SIG_TC_OUT0 = 8;		/* Mode signal on /OUT0 */
        public const short SIG_TC_OUT1 = 9;		/* Mode signal on /OUT1 */
        public const short SIG_TC_OUT2 = 10;	/* Mode signal on /OUT2 */
        /// <summary>
        /// SIG_PPI_ numbers share the value range 0 to 10 with SIG_TC_; which set applies depends
        /// on the chip passed.
        /// </summary>
        public const short SIG_PPI_0 = 0;			/* Mode signal on line PPI0X0 */
        public const short SIG_PPI_1 = 1;			/* Mode signal on line PPI0X1 */
        public const short SIG_PPI_2 = 2;			/* Mode signal on line PPI0X2 */
        public const short SIG_PPI_3 = 3;			/* Mode signal on line PPI0X3 */
        public const short SIG_PPI_4 = 4;			/* Mode signal on line PPI0X4 */
        public const short SIG_PPI_5 = 5;			/* Mode signal on line PPI0X5 */
        public const short SIG_PPI_6 = 6;			/* Mode signal on line PPI0X6 */
        public const short SIG_PPI_7 = 7;			/* Mode signal on line PPI0X7 */
        public const short SIG_PPI_8 = 8;			/* Mode signal on line PPI0Y0 */
        public const short SIG_PPI_9 = 9;			/* Mode signal on line PPI0Y1 */
        public const short SIG_PPI_10 = 10;		/* Mode signal on line PPI0Y2 */
        public const short SIG_PPI_11 = 11;		/* Mode signal on line PPI0Y3 */
        public const short SIG_PPI_12 = 12;		/* Mode signal on line PPI0Y4 */
        public const short SIG_PPI_13 = 13;		/* Mode signal on line PPI0Y5 */
        public const short SIG_PPI_14 = 14;		/* Mode signal on line PPI0Y6 */
        public const short SIG_PPI_15 = 15;		/* Mode signal on line PPI0Y7 */
        public const short SIG_PPI_16 = 16;		/* Mode signal on line PPI0Z0 */
        public const short SIG_PPI_17 = 17;		/* Mode signal on line PPI0Z1 */
        public const short SIG_PPI_18 = 18;		/* Mode signal on line PPI0Z2 */
        public const short SIG_PPI_19 = 19;		/* Mode signal on line PPI0Z3 */
        public const short SIG_PPI_20 = 20;		/* Mode signal on line PPI0Z4 */
        public const short SIG_PPI_21 = 21;		/* Mode signal on line PPI0Z5 */
        public const short SIG_PPI_22 = 22;		/* Mode signal on line PPI0Z6 */
        public const short SIG_PPI_23 = 23;		/* Mode signal on line PPI0Z7 */
        /* Shorthand for mode signals on PPI */
        public const short SIG_PPI_A0 = 0;		/* Mode signal on line PPI0X0 */
        public const short SIG_PPI_A1 = 1;		/* Mode signal on line PPI0X1 */
        public const short SIG_PPI_A2 = 2;		/* Mode signal on line PPI0X2 */
        public const short SIG_PPI_A3 = 3;		/* Mode signal on line PPI0X3 */
        public const short SIG_PPI_A4 = 4;		/* Mode signal on line PPI0X4 */
        public const short SIG_PPI_A5 = 5;		/* Mode signal on line PPI0X5 */
        public const short SIG_PPI_A6 = 6;		/* Mode signal on line PPI0X6 */
        public const short SIG_PPI_A7 = 7;		/* Mode signal on line PPI0X7 */
        public const short SIG_PPI_B0 = 8;		/* Mode signal on line PPI0Y0 */
        public const short SIG_PPI_B1 = 9;		/* Mode signal on line PPI0Y1 */
        public const short SIG_PPI_B2 = 10;		/* Mode signal on line PPI0Y2 */
        public const short SIG_PPI_B3 = 11;		/* Mode signal on line PPI0Y3 */
        public const short SIG_PPI_B4 = 12;		/* Mode signal on line PPI0Y4 */
        public const short SIG_PPI_B5 = 13;		/* Mode signal on line PPI0Y5 */
        public const short SIG_PPI_B6 = 14;		/* Mode signal on line PPI0Y6 */
        public const short SIG_PPI_B7 = 15;		/* Mode signal on line PPI0Y7 */
        public const short SIG_PPI_C0 = 16;		/* Mode signal on line PPI0Z0 */
        public const short SIG_PPI_C1 = 17;		/* Mode signal on line PPI0Z1 */
        public const short SIG_PPI_C2 = 18;		/* Mode signal on line PPI0Z2 */
        public const short SIG_PPI_C3 = 19;		/* Mode signal on line PPI0Z3 */
        public const short SIG_PPI_C4 = 20;		/* Mode signal on line PPI0Z4 */
        public const short SIG_PPI_C5 = 21;		/* Mode signal on line PPI0Z5 */
        public const short SIG_PPI_C6 = 22;		/* Mode signal on line PPI0Z6 */
        public const short SIG_PPI_C7 = 23;		/* Mode signal on line PPI0Z7 */
        /* Aliases for internal interconnect on PC218E/PC272E */
        public const short SIG_PPI_TC1_CLK0 = 6;			/* Previous PPI port C bit meanings */
        public const short SIG_PPI_TC1_CLK1 = 1;
        public const short SIG_PPI_TC1_CLK2 = 22;
        public const short SIG_PPI_TC1_CLK_EXT = 7;
        public const short SIG_PPI_TC1_GAT0 = 21;
        public const short SIG_PPI_TC1_GAT1 = 0;
        public const short SIG_PPI_TC1_GAT2 = 5;
        public const short SIG_PPI_TC2_CLK0 = 18;
        public const short SIG_PPI_TC2_CLK1 = 14;
        public const short SIG_PPI_TC2_CLK2 = 11;
        public const short SIG_PPI_TC2_CLK_EXT = 19;
        public const short SIG_PPI_TC2_GAT0 = 10;
        public const short SIG_PPI_TC2_GAT1 = 13;
        public const short SIG_PPI_TC2_GAT2 = 17;

        /* Constants for DIOgetConditionedInputs */
        public const uint PM_TC_CLK0 = (1 << 0);/* Conditioned mode signal on /CLK0 */
        public const uint PM_TC_CLK1 = (1 << 1);/* Conditioned mode signal on /CLK1 */
        public const uint PM_TC_CLK2 = (1 << 2);/* Conditioned mode signal on /CLK2 */
        public const uint PM_TC_CLK_EXT = (1 << 3);	/* Conditioned mode signal on external CLK line */
        public const uint PM_TC_GAT0 = (1 << 4);		/* Conditioned mode signal on /GAT0 */
        public const uint PM_TC_GAT1 = (1 << 5);		/* Conditioned mode signal on /GAT1 */
        public const uint PM_TC_GAT2 = (1 << 6);		/* Conditioned mode signal on /GAT2 */
        public const uint PM_TC_OUT0 = (1 << 8);		/* Conditioned mode signal on /OUT0 */
        public const uint PM_TC_OUT1 = (1 << 9);		/* Conditioned mode signal on /OUT1 */
        public const uint PM_TC_OUT2 = (1 << 10);		/* Conditioned mode signal on /OUT2 */
        /// <summary>
        /// PM_PPI_ and PM_TC_ bits overlap; read them according to the chip that was queried. Bit n
        /// matches SIG_PPI_n.
        /// </summary>
        public const uint PM_PPI_0 = (1 << 0);		/* Conditioned mode signal on line PPI0X0 */
        public const uint PM_PPI_1 = (1 << 1);		/* Conditioned mode signal on line PPI0X1 */
        public const uint PM_PPI_2 = (1 << 2);		/* Conditioned mode signal on line PPI0X2 */
        public const uint PM_PPI_3 = (1 << 3);		/* Conditioned mode signal on line PPI0X3 */
        public const uint PM_PPI_4 = (1 << 4);		/* Conditioned mode signal on line PPI0X4 */
        public const uint PM_PPI_5 = (1 << 5);		/* Conditioned mode signal on line PPI0X5 */
        public const uint PM_PPI_6 = (1 << 6);		/* Conditioned mode signal on line PPI0X6 */
        public const uint PM_PPI_7 = (1 << 7);		/* Conditioned mode signal on line PPI0X7 */
        public const uint PM_PPI_8 = (1 << 8);		/* Conditioned mode signal on line PPI0Y0 */
        public const uint PM_PPI_9 = (1 << 9);		/* Conditioned mode signal on line PPI0Y1 */
        public const uint PM_PPI_10 = (1 << 10);		/* Conditioned mode signal on line PPI0Y2 */
        public const uint PM_PPI_11 = (1 << 11);		/* Conditioned mode signal on line PPI0Y3 */
        public const uint PM_PPI_12 = (1 << 12);		/* Conditioned mode signal on line PPI0Y4 */
        public const uint PM_PPI_13 = (1 << 13);		/* Conditioned mode signal on line PPI0Y5 */
        public const uint PM_PPI_14 = (1 << 14);		/* Conditioned mode signal on line PPI0Y6 */
        public const uint PM_PPI_15 = (1 << 15);		/* Conditioned mode signal on line PPI0Y7 */
        public const uint PM_PPI_16 = (1 << 16);		/* Conditioned mode signal on line PPI0Z0 */
        public const uint PM_PPI_17 = (1 << 17);		/* Conditioned mode signal on line PPI0Z1 */
        public const uint PM_PPI_18 = (1 << 18);		/* Conditioned mode signal on line PPI0Z2 */
        public const uint PM_PPI_19 = (1 << 19);		/* Conditioned mode signal on line PPI0Z3 */
        public const uint PM_PPI_20 = (1 << 20);		/* Conditioned mode signal on line PPI0Z4 */
        public const uint PM_PPI_21 = (1 << 21);		/* Conditioned mode signal on line PPI0Z5 */
        public const uint PM_PPI_22 = (1 << 22);		/* Conditioned mode signal on line PPI0Z6 */
        public const uint PM_PPI_23 = (1 << 23);		/* Conditioned mode signal on line PPI0Z7 */
        /* Shorthand for conditioned mode signals on PPI */
        public const uint PM_PPI_A0 = (1 << 0);		/* Conditioned mode signal on line PPI0X0 */
        public const uint PM_PPI_A1 = (1 << 1);		/* Conditioned mode signal on line PPI0X1 */
        public const uint PM_PPI_A2 = (1 << 2);		/* Conditioned mode signal on line PPI0X2 */
        public const uint PM_PPI_A3 = (1 << 3);		/* Conditioned mode signal on line PPI0X3 */
        public const uint PM_PPI_A4 = (1 << 4);		/* Conditioned mode signal on line PPI0X4 */
        public const uint PM_PPI_A5 = (1 << 5);		/* Conditioned mode signal on line PPI0X5 */
        public const uint PM_PPI_A6 = (1 << 6);		/* Conditioned mode signal on line PPI0X6 */
        public const uint PM_PPI_A7 = (1 << 7);		/* Conditioned mode signal on line PPI0X7 */
        public const uint PM_PPI_B0 = (1 << 8);		/* Conditioned mode signal on line PPI0Y0 */
        public const uint PM_PPI_B1 = (1 << 9);		/* Conditioned mode signal on line PPI0Y1 */
        public const uint PM_PPI_B2 = (1 << 10);	/* Conditioned mode signal on line PPI0Y2 */
        public const uint PM_PPI_B3 = (1 << 11);	/* Conditioned mode signal on line PPI0Y3 */
        public const uint PM_PPI_B4 = (1 << 12);	/* Conditioned mode signal on line PPI0Y4 */
        public const uint PM_PPI_B5 = (1 << 13);	/* Conditioned mode signal on line PPI0Y5 */
        public const uint PM_PPI_B6 = (1 << 14);	/* Conditioned mode signal on line PPI0Y6 */
        public const uint PM_PPI_B7 = (1 << 15);	/* Conditioned mode signal on line PPI0Y7 */
        public const uint PM_PPI_C0 = (1 << 16);	/* Conditioned mode signal on line PPI0Z0 */
        public const uint PM_PPI_C1 = (1 << 17);	/* Conditioned mode signal on line PPI0Z1 */
        public const uint PM_PPI_C2 = (1 << 18);	/* Conditioned mode signal on line PPI0Z2 */
        public const uint PM_PPI_C3 = (1 << 19);	/* Conditioned mode signal on line PPI0Z3 */
        public const uint PM_PPI_C4 = (1 << 20);	/* Conditioned mode signal on line PPI0Z4 */
        public const uint PM_PPI_C5 = (1 << 21);	/* Conditioned mode signal on line PPI0Z5 */
        public const uint PM_PPI_C6 = (1 << 22);	/* Conditioned mode signal on line PPI0Z6 */
        public const uint PM_PPI_C7 = (1 << 23);	/* Conditioned mode signal on line PPI0Z7 */
        /// <summary>
        /// Bits 24 to 29 flag which PPI channels are present, above the 24 line bits.
        /// </summary>
        public const uint PM_PRESENT_X1 = (1 << 24);/* Conditioned mode signal indicated channel is present */
        public const uint PM_PRESENT_X2 = (1 << 25);/* Conditioned mode signal indicated channel is present */
        public const uint PM_PRESENT_Y1 = (1 << 26);/* Conditioned mode signal indicated channel is present */
        public const uint PM_PRESENT_Y2 = (1 << 27);/* Conditioned mode signal indicated channel is present */
        public const uint PM_PRESENT_Z1 = (1 << 28);/* Conditioned mode signal indicated channel is present */
        public const uint PM_PRESENT_Z2 = (1 << 29);/* Conditioned mode signal indicated channel is present */

        public const uint PAT_STATUS_PRESENT = (1 << 0);	/* Pattern condition satisfied */
        public const uint PAT_STATUS_OCCURRED = (1 << 1);	/* Pattern condition has occurred */
        public const uint PAT_STATUS_WENT = (1 << 2);		/* Pattern condition has ceased being satisfied */
        public const uint PAT_STATUS_REOCCURRED = (1 << 3);	/* Pattern condition transition from unsatisfied to satisfied has recurred */
        public const uint PAT_STATUS_TS_WRAPPED = (1 << 4);		/* Timestamp wrapped (once) */
        public const uint PAT_STATUS_TS_WENT_OVERFLOW = (1 << 5);	/* Timestamps overflowed for 'went' buffer */
        public const uint PAT_STATUS_TS_REOCCURRED_OVERFLOW = (1 << 6);	/* Timestamps overflowed for 'reoccurred' buffer */

        /// <summary>
        /// One tick code for each unit, in the order ns, us, ms.
        /// </summary>
        public const short TSTICK_NS = 0;		/* Timestamp timer ticks in ns */
        public const short TSTICK_US = 1;		/* Timestamp timer ticks in us */
        public const short TSTICK_MS = 2;		/* Timestamp timer ticks in ms */

        /* Interrupt enhancement source constants */
        public const short INTENH_NORMAL = 0;	/* Normal operation, no interrupt enhancement */
        public const short INTENH_PAT_PRESENT = 1;/* Pattern condition is present */
        public const short INTENH_PAT_WENT = 2;	/* Transition of the pattern condition from satisfied to unsatisfied has occurred */
        public const short INTENH_PAT_REOCCURRED = 3;/* Transition of the pattern condition from unsatisfied to satisfied has recurred */

        /* Analogue I/O specific constants */
        public const short ALLBIPOLAR = 0;
        /// <summary>
        /// The unipolar code is -1, which sets every bit of a mask.
        /// </summary>
        public const short ALLUNIPOLAR = -1;
        public const short CNV_NONE = 0; //!< Do not use ADC conversion source
        public const short CNV_SW = 1; //!< Place chip-under-test in software convert mode
        public const short CNV_EXT_P = 2; //!< Trigger a convert with rising edge on /CONVSTIN
        public const short CNV_EXT_N = 3; //!< Trigger a convert with falling edge on /CONVSTIN
        public const short CNV_CT0 = 4; //!< Trigger a convert with rising edge on /GATE0
        public const short CNV_CT1 = 5; //!< Trigger a convert with rising edge on /GATE1
        public const short CNV_CT2 = 6; //!< Trigger a convert with rising edge on /GATE2

        /* ADC configuration (PCI-230) */
        public const uint PCI230_ADC_SE = 0x00000000u;
        public const uint PCI230_ADC_DIFF = 0x00000001u;

        /* ADC range configurations (PCI-230) */
        public const uint PCI230_ADC_RANGE20 = 0x00000000u;
        public const uint PCI230_ADC_RANGE10 = 0x00000001u;
        public const uint PCI230_ADC_RANGE5 = 0x00000002u;
        public const uint PCI230_ADC_RANGE2PT5 = 0x00000003u;

        public const uint PCI230_ADC_ALLRANGE20 = 0x00000000u;
        /// <summary>
        /// Two range bits per channel repeated over 16 channels: 0x5555 is RANGE10 (01) in every
        /// pair, 0xAAAA is RANGE5 (10), 0xFFFF is RANGE2PT5 (11).
        /// </summary>
        public const uint PCI230_ADC_ALLRANGE10 = 0x00005555u;
        public const uint PCI230_ADC_ALLRANGE5 = 0x0000AAAAu;
        public const uint PCI230_ADC_ALLRANGE2PT5 = 0x0000FFFFu;

        /* Number of bits configured by a single PCI230_AdcSetChanGain operation */
        public const uint PCI230_ADC_GAINGROUPSIZE = 2;

        /* Gain masks for different gain groups (PCI-230) */
        public const uint PCI230_ADC_GAINGROUPMASK_0_1 = 0x00000003u; /* Channels 0, 1 */
        public const uint PCI230_ADC_GAINGROUPMASK_2_3 = 0x0000000Cu; /* Channels 2, 3 */
        public const uint PCI230_ADC_GAINGROUPMASK_4_5 = 0x00000030u; /* Channels 4, 5 */
        public const uint PCI230_ADC_GAINGROUPMASK_6_7 = 0x000000C0u; /* Channels 6, 7 */
        public const uint PCI230_ADC_GAINGROUPMASK_8_9 = 0x00000300u; /* Channels 8, 9 */
        public const uint PCI230_ADC_GAINGROUPMASK_10_11 = 0x00000C00u; /* Channels 10, 11 */
        public const uint PCI230_ADC_GAINGROUPMASK_12_13 = 0x00003000u; /* Channels 12, 13 */
        public const uint PCI230_ADC_GAINGROUPMASK_14_15 = 0x0000C000u; /* Channels 14, 15 */

        public const short TRIG_NOW = 0; /* Trigger immediately at start of acquisition */
        public const short TRIG_NEVER = 1; /* Wait indefinitely for trigger */
        public const short TRIG_EXT_LTOH = 2; /* External TTL input - low to high transition */
        public const short TRIG_EXT_HTOL = 3; /* External TTL input - high to low transition */
        public const short TRIG_EXT_LOW = 4; /* External TTL input - low */
        public const short TRIG_EXT_HIGH = 5; /* External TTL input - high */
        public const short TRIG_ANA_LTOH = 6; /* Analogue multiplexer low-high threshold */
        public const short TRIG_ANA_HTOL = 7; /* Analogue multiplexer high-low threshold */
        public const short TRIG_ANA_LOW = 8; /* Analogue multiplexer threshold low */
        public const short TRIG_ANA_HIGH = 9; /* Analogue multiplexer threshold high */

        public const short START_NOW = 0; /* Start acquisition immediately */
        public const short START_TRIG = 1; /* Start acquisition upon trigger event */

        public const uint PCI224_DAC_RANGE1PT25 = 0x00000000u;
        public const uint PCI224_DAC_RANGE2PT5 = 0x00000001u;
        public const uint PCI224_DAC_RANGE5 = 0x00000002u;
        public const uint PCI224_DAC_RANGE10 = 0x00000003u;

        /* The following constants are used for the 
         * interrupt enhancement capabilites (where available)
         */

        /* NUMIRQEVENTS = number of sources for ints and mask, see HTM */
        public const short NUMIRQEVENTS = 6;

        /// <summary>
        /// Masks all event bits: (1 &lt;&lt; 6) - 1 = 63 = 0x3F.
        /// </summary>
        public const short VALIDEVENTMASK = ((1 << NUMIRQEVENTS) - 1);

        /* Constants for UI functions */
        public const short PPIXC0 = 0x0;		/* X port bit 0 for mode 2 */
        public const short PPIXC3 = 0x4;		/* X port bit 3 for mode 2 */
        public const short PPIYC0 = 0x8;		/* Y port bit 0 for mode 2 */
        public const short PPIYC3 = 0xC;		/* Y port bit 3 for mode 2 */
        public const short PPIZC0 = 0x10;	/* Z port bit 0 for mode 2 */
        public const short PPIZC3 = 0x14;	/* Z port bit 3 for mode 2 */
        public const short PPIYC7 = 0x08;	/* Y port bit 7 for mode 0,1 */

        public const short EXT0 = 0;		/* External ITC ISR source */
        public const short ADC0 = 0;		/* ADC ISR source on slot 0 */
        public const short ADC2 = 8;		/* ADC ISR source on slot 2 */
        public const short DAC2 = 8;		/* DAC ISR source on slot 2 */
        public const short DAC4 = 16;		/* DAC ISR source on slot 4 */
        public const short SATRIG = 12;  /* Start ADC trigger */

        /* IOCTL index definitions */
        public const short ISR_NODATA            = -1;
        public const short ISR_READ_16COUNT      = (0);     /* Read   8254's 16 bit counter upon interrupt. */
        public const short ISR_READ_32COUNT      = (1);     /* Read   2 8254's 32 bit counter upon interrupt */
        public const short ISR_READ_PPIABC       = (5);     /* Read   digital channel input upon interrupt */
        public const short ISR_READ_PPIC         = (6);     /* Read   digital channel input from line 7 upon interrupt */
        public const short ISR_PC27              = (7);     /* Read   PC27 counter upon interrupt */
        public const short ISR_READ_DATA8        = (8);     /* Read  8-bit digital channel data upon interrupt */
        public const short ISR_READ_DATA16       = (9);     /* Read  16-bit digital channel data upon interrupt */
        public const short ISR_READ_ADCS         = (10);    /* Read  ADC sample FIFO upon interrupt */
        public const short ISR_READ_ADCSNOFIFO   = (11);    /* Read  ADC sample directly upon interrupt */
        public const short ISR_READ_ADCSFIFO     = (12);    /* Read  ADC sample directly upon interrupt */
        public const short ISR_READ_2PPIABC      = (13);    /* Read  Two PPIs upon interrupt */
        public const short ISR_READ_3PPIABC      = (14);    /* Read  Three PPIs upon interrupt */
        public const short ISR_READ_ADCSASAP     = (15);    /* Read a single sample using an SASAP (PCI-230) */
        public const short ISR_READ_16COUNTSTAT  = (16);    /* Read  82C54 status & least significant count */
        public const short ISR_READ_32COUNTSTAT  = (17);    /* Read  Two 82C54 statuses & least significant counts */
        public const short ISR_READ_TIMESTAMP    = (18);    /* Read  Timestamp and reset tick timer */
        public const short ISR_READ_PATSTATUS    = (19);    /* Conditioned Pattern Status ISR handling */
        public const short ISR_WRITE_DATA8       = (32);    /* Write 8-bit digital data upon interrupt */
        public const short ISR_WRITE_DATA16      = (33);    /* Write 16-bit digital data upon interrupt */
        public const short ISR_WRITE_PPIABC      = (34);    /* Write two 8-bit digital data upon interrupt */
        public const short ISR_WRITE_DACS        = (35);    /* Write single D-A output upon interrupt */
        public const short ISR_WRITE_2DACS       = (36);    /* Write two D-A outputs upon interrupt */
        public const short ISR_WRITE_DACSNOFIFO  = (37);    /* Write single D-A output direct upon interrupt */
        public const short ISR_WRITE_DACSFIFO    = (38);    /* Write single D-A output upon interrupt */
        public const short ISR_WRITE_16COUNT     = (39);    /* Write latch command of 8254 counter upon interrupt */
        public const short ISR_WRITE_32COUNT     = (40);    /* Write 32 bit latch command of two 8254 counters upon interrupt */
        public const short ISR_WRITE_2PPIABC     = (41);    /* Write digital channel output upon interrupt */
        public const short ISR_WRITE_3PPIABC     = (42);    /* Write digital channel output upon interrupt */

        /* Callback types */
        public delegate void TTCBCALLBACK(short h, IntPtr wParam, uint sizeOfBuffer, IntPtr Buffer);
        public delegate void TTCCALLBACK(short h, IntPtr wParam, uint data);
        public delegate void TTCUUSERCOCALLBACK(short h, IntPtr wParam, uint data);

        /* For registerBoard (and default base path) and registerBoardPci */
        [DllImport("dio_tc.dll")]
        public static extern short registerBoardEx(short cardNo);
        [DllImport("dio_tc.dll")]
        public static extern short registerBoard(short model, short baseAddr, short irq);
        [DllImport("dio_tc.dll")]
        public static extern short registerBoardPci(short model, short bus, short slot);

        [DllImport("dio_tc.dll")]
        public static extern short GetBoardModel(short h);           /* Returns board model */
        [DllImport("dio_tc.dll")]
        public static extern short GetBoardIRQ(short h);             /* Returns board irq level */
        [DllImport("dio_tc.dll")]
        public static extern short GetBoardBase(short h);            /* Returns board base address */
        [DllImport("dio_tc.dll")]
        public static extern short GetBoardPciPosition(short h, out short PciBus, out short PciSlot);	/* Returns BUS and SLOT if PCI card */

        [DllImport("dio_tc.dll")]
        public static extern short FreeBoard(short h);               /* Free the specified board from the registered list */

        /* Extension functions */
        [DllImport("dio_tc.dll")]
        public static extern short GetBoardType(short h);
        [DllImport("dio_tc.dll")]
        public static extern short BoardTypeMatchesModel(short boardtype, short model);
        [DllImport("dio_tc.dll")]
        public static extern short DIO_TC_GetResetOnRegister();
        /// <summary>
        /// Library-wide flag that applies to all later registrations, not just one board.
        /// </summary>
        [DllImport("dio_tc.dll")]
        public static extern void DIO_TC_SetResetOnRegister(short fROR);

        [DllImport("dio_tc.dll")]
        public static extern short DIOisAvailable(short h, short chip);
        [DllImport("dio_tc.dll")]
        public static extern short DIOsetMode(short h, short chip, short port, short isInput);
        [DllImport("dio_tc.dll")]
        public static extern short DIOgetMode(short h, short chip, short port, out short isInput);
        [DllImport("dio_tc.dll")]
        public static extern short DIOsetChanWidth(short h, short chip, short numBits);
        [DllImport("dio_tc.dll")]
        public static extern short DIOsetData(short h, short chip, short chan, Int32 data);
        [DllImport("dio_tc.dll")]
        public static extern short DIOgetData(short h, short chip, short chan, out Int32 data);

        [DllImport("dio_tc.dll")]
        public static extern short DIOsetSwitchMatrix(short h, short order);
        [DllImport("dio_tc.dll")]
        public static extern short DIOgetSwitchStatus(short h, short xcoord, short ycoord);
        [DllImport("dio_tc.dll")]
        public static extern short DIOfreeSwitchMatrix(short h);

        /* Extension functions */
        [DllImport("dio_tc.dll")]
        public static extern short DIOsetDataEx(short h, short chip, short chan, short data);
        [DllImport("dio_tc.dll")]
        public static extern short DIOgetDataEx(short h, short chip, short chan, out short data);
        [DllImport("dio_tc.dll")]
        public static extern short DIOsetModeEx(short h, short chip, short data);
        [DllImport("dio_tc.dll")]
        public static extern short DIOgetModeEx(short h, short chip, out short data);

        /* General getter/setter functions */
        [DllImport("dio_tc.dll")]
        public static extern short DIOgetInputConfig(short h, short chip, short signal, out short invert, out int deglitch);
        [DllImport("dio_tc.dll")]
        public static extern short DIOsetInputConfig(short h, short chip, short signal, short invert, int deglitch);
        [DllImport("dio_tc.dll")]
        public static extern short DIOgetOutputConfig(short h, short chip, short signal, out short invert, out short source);
        [DllImport("dio_tc.dll")]
        public static extern short DIOsetOutputConfig(short h, short chip, short signal, short invert, short source);
        [DllImport("dio_tc.dll")]
        public static extern short DIOgetRawInputs(short h, short chip, out uint sigBits);
        [DllImport("dio_tc.dll")]
        public static extern short DIOgetConditionedInputs(short h, short chip, out uint sigBits);
        [DllImport("dio_tc.dll")]
        public static extern short DIOgetMaxInputDeglitch(short h, short chip, out int maxDeglitch);

        [DllImport("dio_tc.dll")]
        public static extern short DIOgetPatternConfig(short h, short chip, out uint staticMask, out uint staticPattern, out uint rising, out uint falling);
        [DllImport("dio_tc.dll")]
        public static extern short DIOsetPatternConfig(short h, short chip, uint staticMask, uint staticPattern, uint rising, uint falling);
        [DllImport("dio_tc.dll")]
        public static extern short DIOgetPatternStatus(short h, short chip, out short status, out uint stateNow, out uint timeOccurred, out uint stateOccurred, out uint timeWent, out uint stateWent, out uint timeReoccurred, out uint stateReoccurred);
        [DllImport("dio_tc.dll")]
        public static extern short DIOclearPatternStatus(short h, short chip);

        [DllImport("dio_tc.dll")]
        public static extern short TCisAvailable(short h, short chip, short chan);
        [DllImport("dio_tc.dll")]
        public static extern short TCfreeResource(short h, short chip, short chan);
        [DllImport("dio_tc.dll")]
        public static extern short TCgetLinkedClockChannel(short h, short chip, short chan, out short clkChip, out short clkChan);
        [DllImport("dio_tc.dll")]
        public static extern short TCgetLinkedGateChannel(short h, short chip, short chan, out short gateChip, out short gateChan);
        [DllImport("dio_tc.dll")]
        public static extern short TCsetClock(short h, short chip, short chan, short clk);
        [DllImport("dio_tc.dll")]
        public static extern short TCgetClock(short h, short chip, short chan, out short clk);
        [DllImport("dio_tc.dll")]
        public static extern short TCsetGate(short h, short chip, short chan, short gate);
        [DllImport("dio_tc.dll")]
        public static extern short TCgetGate(short h, short chip, short chan, out short gate);
        [DllImport("dio_tc.dll")]
        public static extern short TCsetMode(short h, short chip, short chan, short mode);
        [DllImport("dio_tc.dll")]
        public static extern short TCgetMode(short h, short chip, short chan, out short mode);
        [DllImport("dio_tc.dll")]
        public static extern short TCgetStatus(short h, short chip, short chan);

        [DllImport("dio_tc.dll")]
        public static extern short TCsetCount(short h, short chip, short chan, Int32 count);
        [DllImport("dio_tc.dll")]
        public static extern short TCsetCounts(short h, short chip1, short chan1, Int32 count1, short chip2, short chan2, Int32 count2);
        [DllImport("dio_tc.dll")]
        public static extern short TCgetCount(short h, short chip, short chan, out Int32 count);
        [DllImport("dio_tc.dll")]
        public static extern short TCgetCounts(short h, short chip1, short chan1, out Int32 count1, short chip2, short chan2, out Int32 count2);
        [DllImport("dio_tc.dll")]
        public static extern short TCgetUpCount(short h, short chip, short chan, out Int32 count);
        [DllImport("dio_tc.dll")]
        public static extern short TCgetInitialCount(short h, short chip, short chan, out Int32 count);

        [DllImport("dio_tc.dll")]
        public static extern short TCsetDiffCounters(short h, short chip1, short chan1, short clk1, short gat1, short chip2, short chan2, short clk2, short gat2);
        [DllImport("dio_tc.dll")]
        public static extern short TCgetDiffCount(short h, short hDiff, out Int32 diff);
        [DllImport("dio_tc.dll")]
        public static extern short TCgetRatio(short h, short hDiff, out float ratio);
        [DllImport("dio_tc.dll")]
        public static extern short TCfreeDiffCounters(short h, short hDiff);

        [DllImport("dio_tc.dll")]
        public static extern short TCsetMonoShot(short h, short chip, short chan, float duration);
        [DllImport("dio_tc.dll")]
        public static extern short TCsetAstable(short h, short chip1, short chan1, short chip2, short chan2, float freq, float msratio);
        [DllImport("dio_tc.dll")]
        public static extern short TCfreeAstable(short h, short hAstable);

        [DllImport("dio_tc.dll")]
        public static extern short TCgetExtPeriod(short h, short chip1, short chan1, out float period);
        [DllImport("dio_tc.dll")]
        public static extern short TCgetExtFreq(short h, short chip, short chan, out float freq);

        /* Extension functions */
        [DllImport("dio_tc.dll")]
        public static extern short TCgetExtFreqRestricted(short h, short chip, short chan, double gateWidth, out double freq, out short overflow);

        [DllImport("dio_tc.dll")]
        public static extern short TCgenerateFreq(short h, short chip1, short chan1, float freq);
        [DllImport("dio_tc.dll")]
        public static extern short TCgeneratePulse(short h, short chip1, short chan1, float freq);
        [DllImport("dio_tc.dll")]
        public static extern short TCgenerateAccFreq(short h, short chip1, short chan1, float freq);

        [DllImport("dio_tc.dll")]
        public static extern short TCmultiplyFreq(short h, short ipChip, short ipChan, short opChip, short opChan, float factor);
        [DllImport("dio_tc.dll")]
        public static extern short TCdivideFreq(short h, short ipChip, short ipChan, short opChip, short opChan, float divisor);

        [DllImport("dio_tc.dll")]
        public static extern short TCsetStopwatch(short h, short chip, short chan);
        [DllImport("dio_tc.dll")]
        public static extern short TCstartStopwatch(short h, short hS);
        [DllImport("dio_tc.dll")]
        public static extern short TCgetElapsedTime(short h, short hS, out Int32 count);
        [DllImport("dio_tc.dll")]
        public static extern short TCfreeStopwatch(short h, short hS);
        /// <summary>
        /// The StringBuilder must be given enough capacity before the call; the driver writes into
        /// its buffer.
        /// </summary>
        [DllImport("dio_tc.dll")]
        public static extern short TCgetTimeStr(Int32 ms, [MarshalAs(UnmanagedType.LPStr)] StringBuilder str);

        [DllImport("dio_tc.dll")]
        public static extern short TCsetEventCounter(short h, short chip1, short chan1, short evck);
        [DllImport("dio_tc.dll")]
        public static extern short TCresetEventCounter(short h, short hE);
        [DllImport("dio_tc.dll")]
        public static extern short TCgetEventCount(short h, short hE, out uint data);
        [DllImport("dio_tc.dll")]
        public static extern short TCfreeEventCounter(short h, short hE);

        [DllImport("dio_tc.dll")]
        public static extern short TCsetPWPulse(short h, short chip, short chan, short clock, double dutyCycle, double period);
        [DllImport("dio_tc.dll")]
        public static extern short TCcontrolPWPulse(short h, short hPWP, short run);
        [DllImport("dio_tc.dll")]
        public static extern short TCchangePWPulseDutyCycle(short h, short hPWP, double dutyCycle);
        [DllImport("dio_tc.dll")]
        public static extern short TCchangePWPulsePeriod(short h, short hPWP, double period);
        [DllImport("dio_tc.dll")]
        public static extern short TCfreePWPulse(short h, short hPWP);

        [DllImport("dio_tc.dll")]
        public static extern short TCsetPWMTrain(short h, short pulseChip, short pulseChan, short pulseClock, short trainClock, short trainGate, double dutyCycle, double trainFreq);
        [DllImport("dio_tc.dll")]
        public static extern short TCcontrolPWMTrain(short h, short hPWMT, short runPulse, short runTrain);
        [DllImport("dio_tc.dll")]
        public static extern short TCchangePWMTrainGate(short h, short hPWMT, short trainGate);
        [DllImport("dio_tc.dll")]
        public static extern short TCchangePWMTrainFreq(short h, short hPWMT, double trainFreq);
        [DllImport("dio_tc.dll")]
        public static extern short TCchangePWMTrainDutyCycle(short h, short hPWMT, double dutyCycle);
        [DllImport("dio_tc.dll")]
        public static extern short TCfreePWMTrain(short h, short hPWMT);

        [DllImport("dio_tc.dll")]
        public static extern short TCsetQuadTrain(short h, short chip_A, short chan_A, short clock, short gate_B, double freq, short direction);
        [DllImport("dio_tc.dll")]
        public static extern short TCcontrolQuadTrain(short h, short hQT, short run);
        [DllImport("dio_tc.dll")]
        public static extern short TCchangeQuadTrainGate(short h, short hQT, short gate_B);
        [DllImport("dio_tc.dll")]
        public static extern short TCchangeQuadTrainFreq(short h, short hQT, double freq);
        [DllImport("dio_tc.dll")]
        public static extern short TCchangeQuadTrainDirection(short h, short hQT, short direction);
        [DllImport("dio_tc.dll")]
        public static extern short TCfreeQuadTrain(short h, short hQT);

        [DllImport("dio_tc.dll")]
        public static extern short TCsetUserInterrupt(short h, TTCCALLBACK pfn, IntPtr wParam, short chip, short ISRDATA, short chip1, short chan1, short chip2, short chan2);
        [DllImport("dio_tc.dll")]
        public static extern short TCsetUserInterrupt2(short h, TTCCALLBACK pfn, IntPtr wParam, short chip, short ISRDATA, uint block1, uint port1, uint block2, uint port2);
        [DllImport("dio_tc.dll")]
        public static extern short TCsetUserInterruptAIO(short h, TTCCALLBACK pfn, IntPtr wParam, short chip, short ISRDATA, short group, uint chanMask);
        [DllImport("dio_tc.dll")]
        public static extern short TCfreeUserInterrupt(short h, short hUserInt);

        [DllImport("dio_tc.dll")]
        public static extern short TCsetBufferUserInterrupt(short h, TTCBCALLBACK pfn, IntPtr wParam, short chip, uint sizeRequired, short fContinuous, short ISRDATA, short chip1, short chan1, short chip2, short chan2);
        [DllImport("dio_tc.dll")]
        public static extern short TCsetBufferUserInterrupt2(short h, TTCBCALLBACK pfn, IntPtr wParam, short chip, uint sizeRequired, short fContinuous, short ISRDATA, uint block1, uint port1, uint block2, uint port2);
        [DllImport("dio_tc.dll")]
        public static extern short TCsetBufferUserInterruptAIO(short h, TTCBCALLBACK pfn, IntPtr wParam, short chip, uint sizeRequired, short fContinuous, short ISRDATA, short group, uint chanMask);

        [DllImport("dio_tc.dll")]
        public static extern short TCsetNCBufferUserInterrupt(short h, short chip, uint sizeRequired, short fContinuous, short ISRDATA, short chip1, short chan1, short chip2, short chan2);
        [DllImport("dio_tc.dll")]
        public static extern short TCsetNCBufferUserInterrupt2(short h, short chip, uint sizeRequired, short fContinuous, short ISRDATA, uint block1, uint port1, uint block2, uint port2);
        [DllImport("dio_tc.dll")]
        public static extern short TCsetNCBufferUserInterruptAIO(short h, short chip, uint sizeRequired, short fContinuous, short ISRDATA, short group, uint chanMask);
        [DllImport("dio_tc.dll")]
        public static extern short TCwaitNCBufferReady(short h, short hUserInt, UInt32 timeout);
        /// <summary>
        /// Both arrays must hold at least NumPairs entries; element i of each is one
        /// board/interrupt pair.
        /// </summary>
        [DllImport("dio_tc.dll")]
        public static extern short TCwaitMultiNCBufferReady(UInt32 NumPairs, Int16[] hBoardsIn, Int16[] hUserIntsIn, out Int16 hBoardOut, out Int16 hUserIntOut, UInt32 Timeout);
        /// <summary>
        /// The buffer is marshalled in and out as whatever object is passed, and RetLength reports
        /// how much was returned.
        /// </summary>
        [DllImport("dio_tc.dll")]
        public static extern short TCdriveNCBufferUserInterrupt(short h, short hUserInt, [In, Out, MarshalAs(UnmanagedType.AsAny)] object Buffer, out uint RetLength);

        [DllImport("dio_tc.dll")]
        public static extern short TCcheckUserInterruptError(short h, short hUserInt);
        [DllImport("dio_tc.dll")]
        public static extern short TCgetInterruptThreadPriority(short h, short hUserInt, out int Priority);
        [DllImport("dio_tc.dll")]
        public static extern short TCsetInterruptThreadPriority(short h, short hUserInt, int Priority);
        [DllImport("dio_tc.dll")]
        public static extern short TCflushUserInterrupt(short h, short hUserInt);
        [DllImport("dio_tc.dll")]
        public static extern short TCexpediteReadUserInterrupt(short h, short hUserInt);
        [DllImport("dio_tc.dll")]
        public static extern short TCcheckUserInterruptDataAvailable(short h, short hUserInt, out uint DataAvail);
        [DllImport("dio_tc.dll")]
        public static extern short TCenableUserInterrupt(short h, short hUserInt);
        [DllImport("dio_tc.dll")]
        public static extern short TCdisableUserInterrupt(short h, short hUserInt);
        [DllImport("dio_tc.dll")]
        public static extern short TCenableInterruptChip(short h, short chip);
        [DllImport("dio_tc.dll")]
        public static extern short TCdisableInterruptChip(short h, short chip);

        [DllImport("dio_tc.dll")]
        public static extern short TCsetEventRecorder(short h, short hS, short chip, short hlB);
        [DllImport("dio_tc.dll")]
        public static extern short TCfreeEventRecorder(short h, short hE);

        [DllImport("dio_tc.dll")]
        public static extern short TCsetDCO(short h, short diChip, short diChan, short opChip, short opChan, float udFreq, short udChip, float MinF, float MaxF);
        [DllImport("dio_tc.dll")]
        public static extern short TCsetUserCO(short h, TTCUUSERCOCALLBACK pfn, short opChip, short opChan, float udFreq, short udChip, float MinF, float MaxF);
        [DllImport("dio_tc.dll")]
        public static extern short TCsetUserCOLevel(short h, short hCO, uint value);
        [DllImport("dio_tc.dll")]
        public static extern short TCfreeDCO(short h, short hO);

        /* Extension functions */
        [DllImport("dio_tc.dll")]
        public static extern short TCsetRestrictedPulseTrain(short h, short pulseChip, short pulseChan, short pulseClock, short pulseCount, short pulseShape, short trainClock, short trainGate, double trainFreq);
        [DllImport("dio_tc.dll")]
        public static extern short TCcontrolRestrictedPulseTrain(short h, short hRPT, short runPulse, short runTrain);
        [DllImport("dio_tc.dll")]
        public static extern short TCchangeRestrictedPulseTrainGate(short h, short hRPT, short trainGate);
        [DllImport("dio_tc.dll")]
        public static extern short TCchangeRestrictedPulseTrainFreq(short h, short hRPT, double trainFreq);
        [DllImport("dio_tc.dll")]
        public static extern short TCchangeRestrictedPulseTrainCount(short h, short hRPT, short pulseCount);
        [DllImport("dio_tc.dll")]
        public static extern short TCfreeRestrictedPulseTrain(short h, short hRPT);

        [DllImport("dio_tc.dll")]
        public static extern short TCsetOneShotPulseTrain(short h, short pulseChip, short pulseChan, short pulseClock, short pulseCount, short pulseShape, short oneshotClock, short oneshotTrigger, double oneshotTime);
        [DllImport("dio_tc.dll")]
        public static extern short TCcontrolOneShotPulseTrain(short h, short hOSPT, short runPulse, short runOneshot);
        [DllImport("dio_tc.dll")]
        public static extern short TCchangeOneShotPulseTrainTrigger(short h, short hOSPT, short oneshotTrigger);
        [DllImport("dio_tc.dll")]
        public static extern short TCchangeOneShotPulseTrainCount(short h, short hOSPT, short pulseCount);
        [DllImport("dio_tc.dll")]
        public static extern short TCchangeOneShotPulseTrainDuration(short h, short hOSPT, double oneshotTime);
        [DllImport("dio_tc.dll")]
        public static extern short TCfreeOneShotPulseTrain(short h, short hOSPT);

        [DllImport("dio_tc.dll")]
        public static extern short TCsetPeriodicPulseTrain(short h, short pulseChip, short pulseChan, short pulseClock, short pulseCount, short pulseShape, short oneshotClock, double oneshotTime, short trainClock, short trainGate, double trainFreq);
        [DllImport("dio_tc.dll")]
        public static extern short TCcontrolPeriodicPulseTrain(short h, short hPPT, short runPulse, short runOneshot, short runTrain);
        [DllImport("dio_tc.dll")]
        public static extern short TCchangePeriodicPulseTrainGate(short h, short hPPT, short trainGate);
        [DllImport("dio_tc.dll")]
        public static extern short TCchangePeriodicPulseTrainFreq(short h, short hPPT, double trainFreq);
        [DllImport("dio_tc.dll")]
        public static extern short TCchangePeriodicPulseTrainCount(short h, short hPPT, short pulseCount);
        [DllImport("dio_tc.dll")]
        public static extern short TCchangePeriodicPulseTrainDuration(short h, short hPPT, double oneshotTime);
        [DllImport("dio_tc.dll")]
        public static extern short TCfreePeriodicPulseTrain(short h, short hPPT);

        [DllImport("dio_tc.dll")]
        public static extern short TCgetInterruptSourceConfig(short h, short chip, out short enhSource);
        [DllImport("dio_tc.dll")]
        public static extern short TCsetInterruptSourceConfig(short h, short chip, short enhSource);

        /* Timestamp functions */
        [DllImport("dio_tc.dll")]
        public static extern short TSgetConfig(short h, out short tickCode);
        [DllImport("dio_tc.dll")]
        public static extern short TSsetConfig(short h, short tickCode, short reset);
        [DllImport("dio_tc.dll")]
        public static extern short TSgetCount(short h, out uint count);

        /* Derived driver functions */
        [DllImport("dio_tc.dll")]
        public static extern short TCgetResource(short h, short chip, short chan);
        [DllImport("dio_tc.dll")]
        public static extern short TCsetSoftTrig(short h, short chip, short chan, float delay);
        [DllImport("dio_tc.dll")]
        public static extern short TCsetHardTrig(short h, short chip, short chan, float delay);
        [DllImport("dio_tc.dll")]
        public static extern short TCsetTerminalPeriod(short h, short chip, short chan, float delay);

        /* NET only functions */
        [DllImport("dio_tc.dll")]
        public static extern short TCVgetRatio(short h, short hDiff, out double ratio);
        [DllImport("dio_tc.dll")]
        public static extern short TCVsetMonoShot(short h, short chip, short chan, double duration);
        [DllImport("dio_tc.dll")]
        public static extern short TCVsetAstable(short h, short chip1, short chan1, short chip2, short chan2, double freq, double msratio);
        [DllImport("dio_tc.dll")]
        public static extern short TCVgetExtPeriod(short h, short chip1, short chan1, out double period);
        [DllImport("dio_tc.dll")]
        public static extern short TCVgetExtFreq(short h, short chip, short chan, out double freq);
        [DllImport("dio_tc.dll")]
        public static extern short TCVgenerateFreq(short h, short chip1, short chan1, double freq);
        [DllImport("dio_tc.dll")]
        public static extern short TCVgeneratePulse(short h, short chip1, short chan1, double freq);
        [DllImport("dio_tc.dll")]
        public static extern short TCVgenerateAccFreq(short h, short chip1, short chan1, double freq);
        [DllImport("dio_tc.dll")]
        public static extern short TCVmultiplyFreq(short h, short ipChip, short ipChan, short opChip, short opChan, double factor);
        [DllImport("dio_tc.dll")]
        public static extern short TCVdivideFreq(short h, short ipChip, short ipChan, short opChip, short opChan, double divisor);
        [DllImport("dio_tc.dll")]
        public static extern short TCVsetDCO(short h, short diChip, short diChan, short opChip, short opChan, double udFreq, short udChip, double MinF, double MaxF);
        [DllImport("dio_tc.dll")]
        public static extern short TCVsetUserCO(short h, TTCUUSERCOCALLBACK pfn, short opChip, short opChan, double udFreq, short udChip, double MinF, double MaxF);
        [DllImport("dio_tc.dll")]
        public static extern short TCVsetSoftTrig(short h, short chip, short chan, double delay);
        [DllImport("dio_tc.dll")]
        public static extern short TCVsetHardTrig(short h, short chip, short chan, double delay);
        [DllImport("dio_tc.dll")]
        public static extern short TCVsetTerminalPeriod(short h, short chip, short chan, double delay);

        /* Analogue I/O functions */
        [DllImport("dio_tc.dll")]
        public static extern short AIOADCisAvailable(short h, short chip);
        [DllImport("dio_tc.dll")]
        public static extern short AIODACisAvailable(short h, short chip);
        [DllImport("dio_tc.dll")]
        public static extern short AIOcountADCgroups(short h);
        [DllImport("dio_tc.dll")]
        public static extern short AIOcountDACgroups(short h);
        [DllImport("dio_tc.dll")]
        public static extern short AIOcountADCchans(short h, short group);
        [DllImport("dio_tc.dll")]
        public static extern short AIOcountDACchans(short h, short group);
        [DllImport("dio_tc.dll")]
        public static extern short AIOsetADCchanMode(short h, short group, uint chanMask, uint modeBits);
        [DllImport("dio_tc.dll")]
        public static extern short AIOsetDACchanMode(short h, short group, uint chanMask, uint modeBits);

        /* Extension functions */
        [DllImport("dio_tc.dll")]
        public static extern short AIOgetADCchanMode(short h, short group, out uint ModeMask);
        [DllImport("dio_tc.dll")]
        public static extern short AIOgetDACchanMode(short h, short group, out uint ModeMask);
        [DllImport("dio_tc.dll")]
        public static extern short AIOsetDACchanData(short h, short group, uint mask, Int32[] data);
        [DllImport("dio_tc.dll")]
        public static extern short AIOsetDACchanWaveform(short h, short group, uint mask, Int32[] data, uint dLen);
        [DllImport("dio_tc.dll")]
        public static extern short AIOstartDACconversion(short h, short group);
        [DllImport("dio_tc.dll")]
        public static extern short AIOgetADCdata(short h, short group, out Int32 data);
        [DllImport("dio_tc.dll")]
        public static extern short AIOsetADCmultiplexer(short h, short group, short chan);
        [DllImport("dio_tc.dll")]
        public static extern short AIOstartADCconversion(short h, short group);
        [DllImport("dio_tc.dll")]
        public static extern short AIOsetADCconvSource(short h, short group, short cnv);
        [DllImport("dio_tc.dll")]
        public static extern short AIOsetDACconvSource(short h, short group, short cnv);
        [DllImport("dio_tc.dll")]
        public static extern short AIOsetADCstartAcquisitionTrigger(short h, short group, short trigSource, short startType, short chan, Int32 threshold, Int32 hysteresis, UInt32 holdOff);
        [DllImport("dio_tc.dll")]
        public static extern short AIOgetADCpretriggerCount(short h, short group, out UInt32 count);
        [DllImport("dio_tc.dll")]
        public static extern short AIOsetHWADCchanMode(short h, short group, uint modeVal);
        [DllImport("dio_tc.dll")]
        public static extern short AIOsetHWDACchanMode(short h, short group, uint modeVal);
        [DllImport("dio_tc.dll")]
        public static extern short AIOgetHWADCchanMode(short h, short group, out uint modeVal);
        [DllImport("dio_tc.dll")]
        public static extern short AIOgetHWDACchanMode(short h, short group, out uint modeVal);
        [DllImport("dio_tc.dll")]
        public static extern short AIOsetHWADCchanDiff(short h, short group, uint diffVal);
        [DllImport("dio_tc.dll")]
        public static extern short AIOgetHWADCchanDiff(short h, short group, out uint diffVal);
        [DllImport("dio_tc.dll")]
        public static extern short AIOsetHWADCchanGain(short h, short group, uint chanMask, uint gainBits);
        [DllImport("dio_tc.dll")]
        public static extern short AIOgetHWADCchanGain(short h, short group, out uint gainBits);
        [DllImport("dio_tc.dll")]
        public static extern short AIOsetHWDACchanRange(short h, short group, uint chanMask, uint rangeBits);
        [DllImport("dio_tc.dll")]
        public static extern short AIOgetHWDACchanRange(short h, short group, out uint rangeBits);
        [DllImport("dio_tc.dll")]
        public static extern short AIOsetAllADCchanMode(short h, short group, short modeVal);
        [DllImport("dio_tc.dll")]
        public static extern short AIOsetAllDACchanMode(short h, short group, short modeVal);
        [DllImport("dio_tc.dll")]
        public static extern short AIOADCgroupHasFIFO(short h, short group);
        [DllImport("dio_tc.dll")]
        public static extern short AIODACgroupHasFIFO(short h, short group);
        [DllImport("dio_tc.dll")]
        public static extern short AIOgetADCgroupFIFOsize(short h, short group, out uint size);
        [DllImport("dio_tc.dll")]
        public static extern short AIOgetDACgroupFIFOsize(short h, short group, out uint size);
        [DllImport("dio_tc.dll")]
        public static extern short AIOADCgroupIntChip(short h, short group);
        [DllImport("dio_tc.dll")]
        public static extern short AIODACgroupIntChip(short h, short group);

        /* Derived driver functions */
        [DllImport("dio_tc.dll")]
        public static extern short setIntMask(short h, short mask);
        [DllImport("dio_tc.dll")]
        public static extern short getIntMask(short h);
        [DllImport("dio_tc.dll")]
        public static extern short getIntStat(short h);
        [DllImport("dio_tc.dll")]
        public static extern short enableInterrupts(short h);
        [DllImport("dio_tc.dll")]
        public static extern short disableInterrupts(short h);
        [DllImport("dio_tc.dll")]
        public static extern short interruptsEnabledP(short h);

        /* Realtime for controlling use of THREAD_PRIORITY_TIME_CRITICAL which can cause the system to lock */
        [DllImport("dio_tc.dll")]
        public static extern bool DIO_TC_getrealtimepriority();
        [DllImport("dio_tc.dll")]
        public static extern bool DIO_TC_restorenormalpriority();

        /* Error messages */
        public static String GetErrorMessage(short code)
        {
            String rstr;

            switch (code)
            {
                // OK and NOTAVAILABLE are both 0, so a zero status always reads as success here.
                case OK:
                    rstr = "Error code 0: OK!";
                    break;
                case ERRSUPPORT:
                    rstr = "Error code -1: Board/feature not supported";
                    break;
                case ERRBASE:
                    rstr = "Error Code -2: Address already registered";
                    break;
                case ERRIRQ:
                    rstr = "Error Code -3: IRQ level already registered";
                    break;
                case ERRHANDLE:
                    rstr = "Error Code -4: Board/resource not registered";
                    break;
                case ERRCHAN:
                    rstr = "Error Code -5: Invalid channel";
                    break;
                case ERRDATA:
                    rstr = "Error Code -6: Invalid data";
                    break;
                case ERRRANGE:
                    rstr = "Error Code -7: Out of range";
                    break;
                case ERRMEMORY:
                    rstr = "Error Code -8: Insufficient memory";
                    break;
                case ERRBUFFER:
                    rstr = "Error Code -9: Buffer not registered";
                    break;
                case ERRPC226:
                    rstr = "Error Code = -10: PC226E not found";
                    break;
                default:
                    rstr = "Error Code " + code.ToString() + ": Undefined code.";
                    break;
            }
            return rstr;
        }

        /* Details */
        /* A structure to define detail about a single board. */
        public enum BusTypes { ISA, PCI, USB };

        /// <summary>
        /// Snapshot of one board filled by GetBoardDetails. baseAddr and irq are the driver's short
        /// values; cardName and cardDesc are built text, not driver data.
        /// </summary>
        public struct Board_Details_T
        {
            public short model;
            public short boardtype;
            public short baseAddr;
            public short irq;
            public BusTypes busType;
            public short BusNo;
            public short SlotNo;
            /// <summary>
            /// A value above zero adds the "+" to cardName.
            /// </summary>
            public UInt32 hwVersion;
            public UInt32 hwVersReal;
            public String cardName;
            public String cardDesc;
            public short cardNo;
        }

        /// <summary>
        /// Fills Board from an already registered handle. On a negative model code every field is
        /// set to an error placeholder and that code is returned; otherwise returns OK. cardNo is
        /// not touched.
        /// </summary>
        public static short GetBoardDetails(short hBoard, ref Board_Details_T Board)
        {
            short RetVal = ERRSUPPORT;

            // The model is the gate: a negative value is an error code from the driver, and no
            // other query is made for that handle.
            Board.model = GetBoardModel(hBoard);
            if (Board.model < 0)
            {
                /* error */
                Board.boardtype = ERRSUPPORT;
                Board.baseAddr = 0;
                Board.irq = ERRSUPPORT;
                // PCI is set even in the error case so busType always holds a defined value, but
                // BusNo and SlotNo are ERRSUPPORT there, so callers must check the return value
                // before trusting them.
                Board.busType = BusTypes.PCI;
                Board.BusNo = ERRSUPPORT;
                Board.SlotNo = ERRSUPPORT;
                Board.hwVersion = 0;
                Board.hwVersReal = 0;
                Board.cardName = "error";
                Board.cardDesc = "error";
                // The model error code is passed back to the caller as the method's result.
                RetVal = Board.model;
            }
            else
            {
                /* interogate the board */
                Board.baseAddr = GetBoardBase(hBoard);
                Board.irq = GetBoardIRQ(hBoard);
                Board.boardtype = GetBoardType(hBoard);
                // A card counts as PCI only if the PCI-position query succeeds; any failure,
                // including boards on other buses, is reported as ISA, so USB is never chosen
                // here.
                if (GetBoardPciPosition(hBoard, out Board.BusNo, out Board.SlotNo) == OK)
                {
                    Board.busType = BusTypes.PCI;
                }
                else
                {
                    Board.busType = BusTypes.ISA;
                }
                // The return codes of both version queries are ignored; the fields keep whatever
                // the out parameters hold after the call.
                DIO_TC_hardwareVersion(hBoard, out Board.hwVersion);
                DIO_TC_realHardwareVersion(hBoard, out Board.hwVersReal);
                /* find the card name from the board type */
                switch (Board.boardtype)
                {
                    case ADIO_IOCTL.DIO_PC218E: Board.cardName = "PC218E"; break;
                    case ADIO_IOCTL.DIO_PC212E: Board.cardName = "PC212E"; break;
                    case ADIO_IOCTL.DIO_PC215E: Board.cardName = "PC215E"; break;
                    case ADIO_IOCTL.DIO_PC214E: Board.cardName = "PC214E"; break;
                    case ADIO_IOCTL.DIO_PC272E: Board.cardName = "PC272E"; break;
                    case ADIO_IOCTL.DIO_PC36AT: Board.cardName = "PC36AT"; break;
                    case ADIO_IOCTL.DIO_PC263: Board.cardName = "PC263"; break;
                    case ADIO_IOCTL.DIO_PC24E: Board.cardName = "PC24E/PC25E"; break;
                    case ADIO_IOCTL.DIO_PC27E: Board.cardName = "PC27E"; break;
                    case ADIO_IOCTL.DIO_PC30AT: Board.cardName = "PC30AT"; break;
                    case ADIO_IOCTL.DIO_PC26AT: Board.cardName = "PC26AT"; break;
                    case ADIO_IOCTL.DIO_PCI230: Board.cardName = "PCI230"; break;
                    case ADIO_IOCTL.DIO_PCI260: Board.cardName = "PCI260"; break;
                    case ADIO_IOCTL.DIO_PCI224: Board.cardName = "PCI224"; break;
                    case ADIO_IOCTL.DIO_PCI234: Board.cardName = "PCI234"; break;
                    case ADIO_IOCTL.DIO_PCI236: Board.cardName = "PCI236"; break;
                    case ADIO_IOCTL.DIO_PCI215: Board.cardName = "PCI215"; break;
                    case ADIO_IOCTL.DIO_PCI272: Board.cardName = "PCI272"; break;
                    case ADIO_IOCTL.DIO_PCI263: Board.cardName = "PCI263"; break;
                    case ADIO_IOCTL.DIO_USB215: Board.cardName = "USB215"; break;
                    case ADIO_IOCTL.DIO_PCIE236: Board.cardName = "PCIe236"; break;
                    case ADIO_IOCTL.DIO_PCIE215: Board.cardName = "PCIe215"; break;
                    case ADIO_IOCTL.DIO_PCIE272: Board.cardName = "PCIe272"; break;
                    case ADIO_IOCTL.DIO_PCIE296: Board.cardName = "PCIe296"; break;

                    // An unknown board type falls back to the model number, e.g. model 230 with an
                    // unlisted type gives "Model230".
                    default:
                        Board.cardName = "Model" + Board.model;
                        break;
                }
                // A "+" marks any card whose reported hardware version is above zero.
                if (Board.hwVersion > 0) Board.cardName += "+";
                /* find the card description */
                Board.cardDesc = Board.cardName + " (base=" + Board.baseAddr.ToString("X") + "h irq=";
                // IRQ_NONE (255) is the driver's value for no interrupt and is shown as "None"
                // instead of the number.
                if (Board.irq == IRQ_NONE)
                {
                    Board.cardDesc += "None";
                }
                else
                {
                    Board.cardDesc += Board.irq;
                }
                // Bus and slot are only appended for PCI, since for ISA they hold whatever the
                // failed position query left.
                if (Board.busType.Equals(BusTypes.PCI))
                {
                    Board.cardDesc += " pcibus=" + Board.BusNo + " pcislot=" + Board.SlotNo;
                }
                Board.cardDesc += ")";

                RetVal = OK;
            }
            return RetVal;
        }

        /// <summary>
        /// Looks up a card by its card number rather than an existing handle: registers it
        /// temporarily, fills Board, then frees it. Returns OK, the error from GetBoardDetails, or
        /// ERRSUPPORT if registration failed.
        /// </summary>
        public static short GetBoardDetailsEx(short cardNo, ref Board_Details_T Board)
        {
            short save;
            short RetVal = ERRSUPPORT;
            short hBoard = -1;

            // cardNo is only set here; GetBoardDetails never writes it, so callers using a handle
            // directly keep whatever cardNo the struct already held.
            Board.cardNo = cardNo;
            // The current reset-on-register flag is saved first because it is a library-wide
            // setting that this method changes only for the duration of one registration.
            save = DIO_TC_GetResetOnRegister();
            // Registration is forced not to reset so that merely reading details leaves the card's
            // outputs and counters as they are; the caller's setting is restored below on every
            // path.
            DIO_TC_SetResetOnRegister(0);   /* by default, don't reset! */
            hBoard = registerBoardEx(cardNo);
            // registerBoardEx returns a negative error code on failure; that case leaves RetVal at
            // ERRSUPPORT and Board untouched apart from cardNo.
            if (hBoard >= 0)
            {
                RetVal = GetBoardDetails(hBoard, ref Board);
                // The handle exists only to read details, so it is freed straight away; a failed
                // registration (negative handle) is never freed.
                FreeBoard(hBoard);
            }
            // Restored even when registration failed, so a bad card number does not leave resets
            // switched off for later callers.
            DIO_TC_SetResetOnRegister(save);
            return RetVal;
        }
    }
}
