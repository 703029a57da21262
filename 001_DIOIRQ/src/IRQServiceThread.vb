''' <summary>
''' Serves one non-callback user interrupt from a background thread: it waits for the driver with
''' TCwaitNCBufferReady and serves it with TCdriveNCBufferUserInterrupt. The write thread hands the
''' driver the straight or bounce pattern; the read thread, the one given LEDS, shows the low 16
''' bits of the data read on them. It ends when the wait answers an error, once the board or the
''' interrupt is freed.
''' </summary>
Public Class IRQServiceThread
    Public CardHandle As Int16
    Public UserIntHandle As Int16
    Public timeout As UInt32
    Public LEDS() As System.Windows.Forms.Label
    Private Straight As Boolean = True
    Private Worker As System.Threading.Thread

    ''' <summary>
    ''' The 16 entries exchanged with the driver. TCdriveNCBufferUserInterrupt marshals its buffer
    ''' "as any", which takes a formatted class on every runtime.
    ''' </summary>
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential)>
    Private Class DriverBuffer
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=16)>
        Public Data(15) As Int32
    End Class

    Public Sub ChangeDirection(ByVal straight As Boolean)
        Me.Straight = straight
    End Sub

    ''' <summary>Starts the thread; a thread already started goes on as it is.</summary>
    Public Sub Start()
        If Worker Is Nothing Then
            Worker = New System.Threading.Thread(AddressOf Serve)
            Worker.IsBackground = True
            Worker.Start()
        End If
    End Sub

    Private Sub Serve()
        Dim buffer As New DriverBuffer
        Dim length As UInt32
        Dim result As Int16 = Norrabex.DIO_TC.DIO_TC.OK
        Dim threadsafe As New SetControlPropertyThreadSafeClass

        ' A positive result is a timeout: the thread waits again.
        While result >= 0
            result = Norrabex.DIO_TC.DIO_TC.TCwaitNCBufferReady(CardHandle, UserIntHandle, timeout)
            If result = Norrabex.DIO_TC.DIO_TC.OK Then
                If LEDS Is Nothing Then
                    ' Straight lights one bit per entry, 2^i; bounce lights the mirrored pair
                    ' 2^i + 2^(15-i), as TCProcessWriteTimerEvent does.
                    For i As Integer = 0 To 15
                        buffer.Data(i) = If(Straight, 1 << i, (1 << i) Or (1 << (15 - i)))
                    Next
                    Norrabex.DIO_TC.DIO_TC.TCdriveNCBufferUserInterrupt(CardHandle, UserIntHandle, buffer, length)
                ElseIf Norrabex.DIO_TC.DIO_TC.TCdriveNCBufferUserInterrupt(CardHandle, UserIntHandle, buffer, length) = Norrabex.DIO_TC.DIO_TC.OK AndAlso length > 0 Then
                    For bit As Integer = 0 To 15
                        threadsafe.SetControlPropertyThreadSafe(LEDS(bit), "ImageIndex", (buffer.Data(CInt(length) - 1) >> bit) And 1)
                    Next
                End If
            End If
        End While
    End Sub
End Class
