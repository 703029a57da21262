Imports System.Runtime.InteropServices
Imports Norrabex.ADIO32
Imports Norrabex.DIO_TC

Public Class LibraryTests
    <Fact>
    Public Sub APortUnionShowsItsWordAsTheResourceBytes()
        ' Checks that the port structure's union lays its byte and word views over the same four
        ' bytes.
        Dim io As New ADIO_IOCTL.TDIO_PORTIO With {.BlockNumber = 1}
        io.u.DataWord = &H12345678UI
        Assert.Equal(12, Marshal.SizeOf(io))
        ' With DataWord 0x12345678 stored little-endian, PortType reads the low byte 0x78, PortIRQ
        ' the next byte 0x56, and PortBase the upper 16 bits 0x1234.
        Assert.Equal(CByte(&H78), io.u.Resource.PortType)
        Assert.Equal(CByte(&H56), io.u.Resource.PortIRQ)
        Assert.Equal(CUShort(&H1234), io.u.Resource.PortBase)
        Dim mem = Marshal.AllocHGlobal(12)
        Marshal.StructureToPtr(io, mem, False)
        ' The union starts at byte offset 8 of the 12-byte structure, after the block number.
        Assert.Equal(&H12345678, Marshal.ReadInt32(mem, 8))
        Dim back = CType(Marshal.PtrToStructure(mem, GetType(ADIO_IOCTL.TDIO_PORTIO)), ADIO_IOCTL.TDIO_PORTIO)
        Marshal.FreeHGlobal(mem)
        ' Copying to unmanaged memory and back keeps the word, so the layout holds in both
        ' directions.
        Assert.Equal(&H12345678UI, back.u.DataWord)
    End Sub

    <Fact>
    Public Sub ABlockCopiedIntoABufferComesBackOut()
        Dim hL = DIO_TC_legacy.allocateLongBuf(4), hI = DIO_TC_legacy.allocateIntegerBuf(4)
        Try
            ' 70000 exceeds a 16-bit value, so the long buffer must keep full 32-bit entries.
            Assert.Equal(DIO_TC.OK, DIO_TC_legacy.copyToLongBuf(hL, 0, 4, {1, -2, 70000, 4}))
            Dim longs(3) As Integer
            ' Reads three entries starting at index 1, so the fourth array slot keeps its initial
            ' 0.
            Assert.Equal(DIO_TC.OK, DIO_TC_legacy.copyFromLongBuf(hL, 1, 3, longs))
            Assert.Equal({-2, 70000, 4, 0}, longs)
            Assert.Equal(DIO_TC.OK, DIO_TC_legacy.copyToIntegerBuf(hI, 0, 4, New Short() {5, -6, 7, 8}))
            Dim shorts(3) As Short
            Assert.Equal(DIO_TC.OK, DIO_TC_legacy.copyFromIntegerBuf(hI, 0, 4, shorts))
            Assert.Equal(New Short() {5, -6, 7, 8}, shorts)
        Finally
            ' Frees both buffers even when an assertion fails.
            DIO_TC_legacy.freeLongBuf(hL)
            DIO_TC_legacy.freeIntegerBuf(hI)
        End Try
    End Sub
End Class
