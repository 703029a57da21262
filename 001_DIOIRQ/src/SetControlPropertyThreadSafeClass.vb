''' <summary>
''' Sets a named property of a control. A caller on another thread, such as the interrupt callback
''' or a service thread, has it set through the control's own thread without waiting for it.
''' </summary>
Public Class SetControlPropertyThreadSafeClass
    Private Delegate Sub SetControlPropertyThreadSafeDelegate(ByVal control As Control, ByVal propertyName As String, ByVal propertyValue As Object)

    Public Sub SetControlPropertyThreadSafe(ByVal control As Control, ByVal propertyName As String, ByVal propertyValue As Object)
        If control.InvokeRequired Then
            If Not control.IsDisposed Then
                control.BeginInvoke(New SetControlPropertyThreadSafeDelegate(AddressOf SetControlPropertyThreadSafe), control, propertyName, propertyValue)
            End If
        Else
            control.GetType().InvokeMember(propertyName, Reflection.BindingFlags.SetProperty, Nothing, control, New Object() {propertyValue})
        End If
    End Sub
End Class
