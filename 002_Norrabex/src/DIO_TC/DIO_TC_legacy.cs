using System.Runtime.InteropServices;

namespace Norrabex.DIO_TC
{
    /// <summary>
    /// Static P/Invoke entry points into dio_tc.dll. Buffers are referred to by the short handle
    /// the allocate calls return, and each call returns a short status code.
    /// </summary>
    public class DIO_TC_legacy
    {
                // allocation functions

        [DllImport("dio_tc.dll", EntryPoint="allocateIntegerBuf")]
        public static extern short allocateIntegerBuf(int nItems);

        /// <summary>
        /// Returns a short buffer handle. That handle is the hiB argument of every read, write,
        /// copy and free call on the long-element buffer.
        /// </summary>
        [DllImport("dio_tc.dll", EntryPoint="allocateLongBuf")]
        public static extern short allocateLongBuf(int nItems);

        /// <summary>
        /// Frees the buffer behind hiB. Don't pass the handle to any other call after this one.
        /// </summary>
        [DllImport("dio_tc.dll", EntryPoint="freeIntegerBuf")]
        public static extern short freeIntegerBuf(short hiB);

        /// <summary>
        /// Pass only handles from allocateLongBuf here; integer-buffer handles go to
        /// freeIntegerBuf.
        /// </summary>
        [DllImport("dio_tc.dll", EntryPoint="freeLongBuf")]
        public static extern short freeLongBuf(short hiB);


            // read/write data

        [DllImport("dio_tc.dll", EntryPoint = "readIntegerBuf")]
        public static extern short readIntegerBuf(short hiB, int item, [Out][MarshalAs(UnmanagedType.U2)] object Result);

        /// <summary>
        /// Typed overload with the same entry point as the object overload above. The 16-bit value
        /// marshals straight into a short out parameter.
        /// </summary>
        [DllImport("dio_tc.dll", EntryPoint = "readIntegerBuf")]
        public static extern short readIntegerBuf(short hiB, int item, out short result);

        /// <summary>
        /// The object overload marshals Result as a 4-byte unsigned value. Prefer the typed out int
        /// overload below to get the value back.
        /// </summary>
        [DllImport("dio_tc.dll", EntryPoint="readLongBuf")]
        public static extern short readLongBuf(short hiB, int item, [Out][MarshalAs(UnmanagedType.U4)] object Result);

        /// <summary>
        /// Same native entry point as above, with a typed 32-bit out parameter.
        /// </summary>
        [DllImport("dio_tc.dll", EntryPoint="readLongBuf")]
        public static extern short readLongBuf(short hiB, int item, out int result);

        /// <summary>
        /// item indexes an element inside the buffer identified by hiB.
        /// </summary>
        [DllImport("dio_tc.dll", EntryPoint="writeIntegerBuf")]
        public static extern short writeIntegerBuf(short hiB, int item, short data);

        /// <summary>
        /// data is 32-bit here, matching the long-element buffer.
        /// </summary>
        [DllImport("dio_tc.dll", EntryPoint="writeLongBuf")]
        public static extern short writeLongBuf(short hiB, int item, int data);


            // block data manipulation

        [DllImport("dio_tc.dll", EntryPoint = "copyToIntegerBuf")]
        public static extern short copyToIntegerBuf(short hiB, int start, int nItems, [In][MarshalAs(UnmanagedType.I2)]  object Src);

        /// <summary>
        /// Typed overload. The short[] marshals as an array of 16-bit elements, and nItems should
        /// not exceed src.Length.
        /// </summary>
        [DllImport("dio_tc.dll", EntryPoint = "copyToIntegerBuf")]
        public static extern short copyToIntegerBuf(short hiB, int start, int nItems, short[] src);

        /// <summary>
        /// The object overload marshals Src as a single I4 value rather than an array. Use the
        /// int[] overload below for block copies.
        /// </summary>
        [DllImport("dio_tc.dll", EntryPoint = "copyToLongBuf")]
        public static extern short copyToLongBuf(short hiB, int start, int nItems, [In][MarshalAs(UnmanagedType.I4)] object Src);

        /// <summary>
        /// nItems elements are copied into the buffer starting at element start; nItems should not
        /// exceed src.Length.
        /// </summary>
        [DllImport("dio_tc.dll", EntryPoint = "copyToLongBuf")]
        public static extern short copyToLongBuf(short hiB, int start, int nItems, int[] src);

        /// <summary>
        /// Dest is marshalled as a single I2 value, so this overload cannot return an array of
        /// elements to managed code. Use the short[] overload below for block copies.
        /// </summary>
        [DllImport("dio_tc.dll", EntryPoint = "copyFromIntegerBuf")]
        public static extern short copyFromIntegerBuf(short hiB, int start, int nItems, [Out][MarshalAs(UnmanagedType.I2)] object Dest);

        /// <summary>
        /// Typed overload. nItems 16-bit elements, from element start, are copied into dest;
        /// nItems should not exceed dest.Length.
        /// </summary>
        [DllImport("dio_tc.dll", EntryPoint = "copyFromIntegerBuf")]
        public static extern short copyFromIntegerBuf(short hiB, int start, int nItems, [Out] short[] dest);

        /// <summary>
        /// Dest is marshalled as a single I4 value, with the same limit as copyFromIntegerBuf. Use
        /// the int[] overload below for block copies.
        /// </summary>
        [DllImport("dio_tc.dll", EntryPoint = "copyFromLongBuf")]
        public static extern short copyFromLongBuf(short hiB, int start, int nItems, [Out][MarshalAs(UnmanagedType.I4)] object Dest);

        /// <summary>
        /// Typed overload. nItems 32-bit elements, from element start, are copied into dest;
        /// nItems should not exceed dest.Length.
        /// </summary>
        [DllImport("dio_tc.dll", EntryPoint = "copyFromLongBuf")]
        public static extern short copyFromLongBuf(short hiB, int start, int nItems, [Out] int[] dest);


           // "slack" functions

        [DllImport("dio_tc.dll", EntryPoint="getIntegerIntItem")]
        public static extern short getIntegerIntItem(short hiB, out int item);

        /// <summary>
        /// The handle parameter is named hlB here but plays the same role as hiB elsewhere.
        /// </summary>
        [DllImport("dio_tc.dll", EntryPoint="getLongIntItem")]
        public static extern short getLongIntItem(short hlB, out int item);

        /// <summary>
        /// data is a short here, unlike setLongIntItem, which takes an int.
        /// </summary>
        [DllImport("dio_tc.dll", EntryPoint="setIntegerIntItem")]
        public static extern short setIntegerIntItem(short hiB, short data);

        /// <summary>
        /// Takes a 32-bit value for long-element buffers.
        /// </summary>
        [DllImport("dio_tc.dll", EntryPoint="setLongIntItem")]
        public static extern short setLongIntItem(short hiB, int data);

        /// <summary>
        /// Counterpart of setIntegerIntItem for the same handle.
        /// </summary>
        [DllImport("dio_tc.dll", EntryPoint="resetIntegerIntItem")]
        public static extern short resetIntegerIntItem(short hiB);

        /// <summary>
        /// Counterpart of setLongIntItem for the same handle.
        /// </summary>
        [DllImport("dio_tc.dll", EntryPoint="resetLongIntItem")]
        public static extern short resetLongIntItem(short hiB);

        // functions for PC27E

        [DllImport("dio_tc.dll", EntryPoint = "PC27SetMultiplexer")]
        public static extern short PC27SetMultiplexer(short h, short data);

        /// <summary>
        /// Call after PC27SetMultiplexer has selected a channel, then read the result with
        /// PC27getData.
        /// </summary>
        [DllImport("dio_tc.dll", EntryPoint = "PC27StartConversion")]
        public static extern short PC27StartConversion(short h);

        /// <summary>
        /// h is a board handle, not a buffer handle.
        /// </summary>
        [DllImport("dio_tc.dll", EntryPoint = "PC27getData")]
        public static extern short PC27getData(short h, out short data);


        // functions for PC24E

        [DllImport("dio_tc.dll", EntryPoint = "PC24setData")]
        public static extern short PC24setData(short h, short chan, short data);

    }
}
